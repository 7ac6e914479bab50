Namespace NETCore.DocumentSeries.Enums
''' <summary>
''' Druh dokladu, podle ktereho se vybira ciselna rada (DOKLADY_CiselneRady.DruhDokladu).
''' </summary>
Public Enum DocumentType
    NakladoveListDoprava = 800001
    Code_NakladovyListPokladnySkladovy = 800002
    Synaptic_Prevod = Core.[Shared].DocumentSeries.Enums.DocumentType.SD_Prevod
    ''' <summary>Reklamace a zpetne listy (027).</summary>
    Reklamace = 270001
    ZpetnyList = 270002
End Enum
End Namespace
