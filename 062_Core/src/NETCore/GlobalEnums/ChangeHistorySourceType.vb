Namespace NETCore.GlobalEnums
''' <summary>Odkud prisla zmena minima a maxima skladove karty (SKLAD_Karty_ChangeHistory.ID_Zpusob).</summary>
Public Enum ChangeHistorySourceType
    Rucne = 0
    Manual = 0
    Import = 1
    System = 2
    Zakaznik = 8
End Enum
End Namespace
