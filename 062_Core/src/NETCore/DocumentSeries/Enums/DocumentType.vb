Namespace NETCore.DocumentSeries.Enums
''' <summary>
''' Druh dokladu, podle ktereho se vybira ciselna rada (DOKLADY_CiselneRady.DruhDokladu).
''' </summary>
Public Enum DocumentType
    NakladoveListDoprava = 800001
    Code_NakladovyListPokladnySkladovy = 800002
    Synaptic_Prevod = Core.[Shared].DocumentSeries.Enums.DocumentType.SD_Prevod
    ' Pokladni doklady (017): prijmove a vydajove.
    IncomeSaleDoc = Core.[Shared].DocumentSeries.Enums.DocumentType.doklad_PokladniPrijmovy
    IncomeSaleInvoice = Core.[Shared].DocumentSeries.Enums.DocumentType.doklad_PokladniPrijmovy
    D11_9 = Core.[Shared].DocumentSeries.Enums.DocumentType.doklad_PokladniVydajovy
End Enum
End Namespace
