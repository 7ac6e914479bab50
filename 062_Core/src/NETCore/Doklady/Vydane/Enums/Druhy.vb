Namespace NETCore.Doklady.Vydane.Enums
''' <summary>Druhy dokladu (DOKLADY.ID_DruhDokladu), jak je porovnava UniversalController.Druh.</summary>
Public Enum Druhy
    dobropisc = 8
End Enum
End Namespace
