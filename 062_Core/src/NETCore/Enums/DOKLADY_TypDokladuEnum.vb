Namespace NETCore
''' <summary>Druhy dokladu (DOKLADY.ID_DruhDokladu), jak je jmenuji seznamy dokladu.</summary>
Public Enum DOKLADY_TypDokladuEnum
    Faktury_Factoring = Core.[Shared].DocumentSeries.Enums.DocumentType.Factoring
End Enum
End Namespace
