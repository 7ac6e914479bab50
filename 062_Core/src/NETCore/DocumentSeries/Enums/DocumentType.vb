Namespace NETCore.DocumentSeries.Enums
''' <summary>Druhy dokladu, ktere maji vlastni ciselnou radu (DOKLADY_CiselneRady.DruhDokladu).</summary>
Public Enum DocumentType
    Synaptic_Prevod = Core.[Shared].DocumentSeries.Enums.DocumentType.SD_Prevod
End Enum
End Namespace
