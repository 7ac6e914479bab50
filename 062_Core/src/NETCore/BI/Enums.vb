Namespace NETCore.BI.Enums
''' <summary>Jak dlazdice vybira obdobi: posledni obdobi (mesice zpet) nebo volne od-do.</summary>
Public Enum PeriodSelectionType
    LastPeriodSelection = 0
    LastPeriod = 0 : MonthsBack = 0 : Months = 0 : Month = 0 : FromToday = 0
    FreePeriodSelection = 1
    [Date] = 1 : Period = 1 : PeriodRange = 1 : UserPeriod = 1 : UserSpecified = 1
End Enum
End Namespace
