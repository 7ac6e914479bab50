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

        Friend Shared Event ListChangeRaised(ByVal ListHandle As String)

        ''' <summary>Seznam s danym ListHandle ma znovu nacist data.</summary>
        Public Shared Sub AddEventListChange(ByVal ListHandle As String)
            RaiseEvent ListChangeRaised(ListHandle)
        End Sub
    End Class
End Class
End Namespace
