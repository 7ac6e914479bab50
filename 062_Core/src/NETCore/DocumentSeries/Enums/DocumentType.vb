Namespace NETCore.DocumentSeries.Enums
''' <summary>
''' Druh dokladu, podle ktereho se vybira ciselna rada (DOKLADY_CiselneRady.DocumentType).
''' </summary>
Public Enum DocumentType
    NakladoveListDoprava = 800001
    Code_NakladovyListPokladnySkladovy = 800002
End Enum
End Namespace
