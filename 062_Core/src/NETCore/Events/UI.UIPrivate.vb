Namespace NETCore.Events
Partial Public Class UI
    ''' <summary>
    ''' Udalosti uvnitr tohoto klienta: AddEvent je preda kazdemu zapnutemu
    ''' FormPrivateEventsHandler (PrivateEventHandled).
    ''' </summary>
    Public Class UIPrivate
        Friend Shared Event PrivateEventRaised(ByVal IDEvent As Enums.EventsPrivate, ByVal EventText As String)

        Public Shared Sub AddEvent(ByVal IDEvent As Enums.EventsPrivate, Optional ByVal EventText As String = "")
            RaiseEvent PrivateEventRaised(IDEvent, EventText)
        End Sub
    End Class
End Class
End Namespace
