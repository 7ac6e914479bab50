Namespace NETCore.Communicator.Enums
''' <summary>
''' Priorita zpravy komunikatoru (NETCOM_Messages.Priorita).
''' </summary>
Public Enum MessagePriority
    DefaultPriority = 0
End Enum
End Namespace
