Namespace NETCore.DocumentSeries.Enums
''' <summary>
''' Druh dokladu, podle ktereho se vybira ciselna rada (DOKLADY_CiselneRady.DruhDokladu).
''' </summary>
Public Enum DocumentType
    NakladoveListDoprava = 800001
    Code_NakladovyListPokladnySkladovy = 800002
    Synaptic_Prevod = Core.[Shared].DocumentSeries.Enums.DocumentType.SD_Prevod
    ' Majetek (039) a obchodni pripady (051): rady, jak je vede 038.
    Majetek = Core.[Shared].DocumentSeries.Enums.DocumentType.majetek
    MAJ_Majetek = Majetek
    MajetekFirma = Majetek
    ObchodniPripad = Core.[Shared].DocumentSeries.Enums.DocumentType.ObchodniPripad
    Pripad = ObchodniPripad
End Enum
End Namespace
