Namespace NETCore.Events.Enums
''' <summary>
''' Odkud udalost prisla: Fire ji vyvolal tento klient, Receive ji prinesl hlidac _Sysevents od
''' jineho klienta.
''' </summary>
Public Enum EventReceiveType
    Fire = 0
    Receive = 1
End Enum
End Namespace
