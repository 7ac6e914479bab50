Namespace AccountingResults
''' <summary>
''' Rozsah vypocetu uzaverky
''' </summary>
Public Enum AccountingResultRange
    ''' <summary>
    ''' Starts at 1, so an unset value, 0, names no range.
    ''' </summary>
    Year = 1
    Month = 2
    DateRange = 3
End Enum
End Namespace
