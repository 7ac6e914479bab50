Namespace NETCore.Warehouse
''' <summary>Typ skladoveho dokladu (DOKLADY_Prijemky.ID_Typ), jak ho cte seznam vydejek (052 ctlVydejky).</summary>
Public Enum enPrijemkaTyp
    Prijemka = Enums.DruhPohybu.Prijem
    Vydejka = Enums.DruhPohybu.Vydej
    PrevodNaSklad = Enums.DruhPohybu.PrevodNaSklad
End Enum
End Namespace
