Namespace NETCore.Communicator.Enums
''' <summary>
''' Priorita zpravy komunikatoru (NETCOM_Messages.Priorita): 0 a 1 bezna, 2 a 3 vysoka
''' (seznamy zprav jim davaji ikonu varovani).
''' </summary>
Public Enum MessagePriority
    low = 0
    normal = 1
    DefaultPriority = normal
    high = 2
    critical = 3
    VeryHigh = critical
    Urgent = critical
End Enum
End Namespace
