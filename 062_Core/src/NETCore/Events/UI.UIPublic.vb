Namespace NETCore.Events
Partial Public Class UI
    ''' <summary>
    ''' Udalosti pro vsechny klienty: AddEvent ji zapise do _Sysevents (ostatni klienti ji prijmou
    ''' hlidacem jako Receive) a tomuto klientu ji hned ohlasi jako Fire.
    ''' </summary>
    Public Class UIPublic
        Friend Shared Event PublicEventRaised(ByVal IDEvent As Enums.Events, ByVal ReceiveType As Enums.EventReceiveType)

        Public Shared Sub AddEvent(ByVal IDEvent As Enums.Events)
            AddEvent(IDEvent, New List(Of Integer))
        End Sub

        ''' <summary>
        ''' Users: ID uzivatelu, kterym udalost patri (prazdny seznam: vsem).
        ''' </summary>
        Public Shared Sub AddEvent(ByVal IDEvent As Enums.Events, ByVal Users As List(Of Integer))
            Core.[Shared].Events.UI.AddEvent(CInt(IDEvent), Users)
            RaiseEvent PublicEventRaised(IDEvent, Enums.EventReceiveType.Fire)
        End Sub

        ''' <summary>Udalost jen uzivatelum Users (053 prevzeti polozek e-shopu); prazdny seznam s JenUzivatelum nikomu.</summary>
        Public Shared Sub AddEvent(ByVal IDEvent As Enums.Events, ByVal Users As List(Of Integer), ByVal JenUzivatelum As Boolean)
            If JenUzivatelum AndAlso (Users Is Nothing OrElse Users.Count = 0) Then Exit Sub
            AddEvent(IDEvent, Users)
        End Sub

    End Class
End Class
End Namespace
