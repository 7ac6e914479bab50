Namespace NETCore.DocumentSeries.Enums
''' <summary>
''' Druh dokladu, podle ktereho se vybira ciselna rada (DOKLADY_CiselneRady.DruhDokladu).
''' </summary>
Public Enum DocumentType
    NakladoveListDoprava = 800001
    Code_NakladovyListPokladnySkladovy = 800002
    Synaptic_Prevod = Core.[Shared].DocumentSeries.Enums.DocumentType.SD_Prevod
    Smlouvy = Core.[Shared].DocumentSeries.Enums.DocumentType.Smlouva
End Enum
End Namespace
