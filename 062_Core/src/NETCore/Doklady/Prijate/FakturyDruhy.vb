Namespace NETCore.Doklady.Prijate.Enums
''' <summary>
''' Druhy prijatych dokladu (DOKLADY.ID_DruhDokladu), ktere seznam prijatych dokladu (009) nevypisuje:
''' interni ucetni doklad a vyplaceni mezd.
''' </summary>
Public Enum FakturyDruhy
    Interni_uctovy_doklad = 90
    Vyplaceni_mezd = 91
End Enum
End Namespace
