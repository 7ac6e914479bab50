' Names seven processing stages and adds three alias sets that reuse the same numbers 1 to 7, so
' every alias of a stage compares equal to it.
Namespace NETCore.Doklady.Vydane.Enums
''' <summary>
''' Stupne zpracovani dokladu; cislo je uroven podpisu (DOKLADY.Podpis_LEVELn), jako
''' LevelLock.LevelLockLevels.
''' </summary>
Public Enum StavyZpracovani
    ZAVEDENI_ZAKAZKY = 1
    Protokolace_Zakazky = 2
    Kalkulace_Zakazky = 3
    Formalni_Kontrola_Dokladu = 4
    Uhrada = 5
    Zauctovani_Dokladu = 6
    Schvaleni_Uhrady = 7
    ''' <summary>
    ''' Because these values repeat, ToString on a stage may return any alias that shares its
    ''' number.
    ''' </summary>
    Podpis_Level1 = 1
    Podpis_Level2 = 2
    Podpis_Level3 = 3
    Uz1_Formalni_Spravnost = 4
    Uz2_Likvidace = 5
    Uz3_Zauctovani = 6
    Uz4_Schvaleni_Uhrady = 7
    Level1_Uctovnictvi = 1
    Level2_FaKUv = 2
    Level3_Provozovatel = 3
    Level4_FormalniSpravnost = 4
    Level5_Likvidace = 5
    Level6_Zauctovani = 6
    Level7_SchvaleniUhrady = 7
End Enum
End Namespace
