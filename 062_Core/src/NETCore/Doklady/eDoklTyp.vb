Namespace NETCore.Doklady
''' <summary>Druh dokladu (DOKLADY.ID_TypDokladu): 1 prijaty, 2 vydany doklad.</summary>
Public Enum eDoklTyp
    Přijatá_faktura = 1
    Vydaná_faktura = 2
End Enum
End Namespace
