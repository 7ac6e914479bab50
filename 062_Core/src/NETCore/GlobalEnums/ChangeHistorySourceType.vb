Namespace NETCore.GlobalEnums
''' <summary>Odkud prisla zmena hodnoty (rucne na obrazovce, importem).</summary>
Public Enum ChangeHistorySourceType
    Manual = 0
    Import = 1
End Enum
End Namespace
