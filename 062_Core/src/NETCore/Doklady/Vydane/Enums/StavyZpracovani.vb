Namespace NETCore.Doklady.Vydane.Enums
''' <summary>
''' Stavy zpracovani dokladu (podpisy DOKLADY.Podpis_LEVELn): cislo stavu je uroven podpisu,
''' stavy rostou v poradi schvalovani.
''' </summary>
Public Enum StavyZpracovani
    Podpis_Level1 = 1
    Podpis_Level2 = 2
    Podpis_Level3 = 3
    Uz1_Formalni_Spravnost = 4
    Uz2_Likvidace = 5
    Uz3_Zauctovani = 6
    Uz4_Schvaleni_Uhrady = 7
End Enum
End Namespace
