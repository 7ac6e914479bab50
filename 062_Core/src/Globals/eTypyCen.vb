Namespace Globals
''' <summary>Typ ceny dokladu (DOKLADY.ID_TypCeny): s DPH 0, bez DPH 1 (jako Core.Shared TypCeny).</summary>
Public Enum eTypyCen
    CenaSDPH = 0
    CenaBezDPH = 1
End Enum
End Namespace
