Namespace NETCore.ThreadProcessing.Enums
''' <summary>
''' Narocnost lokalniho procesu (LocalProcess); jmena podle volajicich.
''' </summary>
Public Enum ProcessExpensiveLevels As Integer
    Low = 0
    Normal = 1
    Moderate = 2
    Medium = 2
    High = 3
    Expensive = 4
    veryExpensive = 5
    VeryIntensiveNoPriority = 6
    ExpensiveLevelUrget = 7
    Dlouhy_proces_s_moznosti_zruseni = 8
    cTax = 9
End Enum
End Namespace
