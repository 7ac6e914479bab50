''' <summary>
''' Import source formats with explicit values that are not in order: CSVSemiColonEquateDelimiter is
''' 10, while CSVTabDelimiter is 6.
''' </summary>
Public Enum ImportType
    Excel2007 = 1
    Excel2003 = 2
    Access = 3
    Dbase = 4
    CSVSemiColonDelimiter = 5
    CSVSemiColonEquateDelimiter = 10
    CSVTabDelimiter = 6
End Enum
