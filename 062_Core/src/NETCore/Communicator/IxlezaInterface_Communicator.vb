' Contract for the communicator that Controller.SetNew stores; the second SendMessage overload
' also takes an Events.Enums.Events value.
Namespace NETCore.Communicator
''' <summary>
''' Odesilani zprav komunikatorem (030 Comunicator.PCL).
''' </summary>
Public Interface IxlezaInterface_Communicator
    Sub SendMessage(ByVal IDPrijemce As Integer, ByVal Text As String, ByVal Priorita As Enums.MessagePriority)
    Sub SendMessage(ByVal IDPrijemce As Integer, ByVal Text As String, ByVal Priorita As Enums.MessagePriority, ByVal EventType As Events.Enums.Events)
End Interface
End Namespace
