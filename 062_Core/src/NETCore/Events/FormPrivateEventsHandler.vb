' Relays the shared events of UI.UIPublic, UI.UIPrivate and the UI watcher to one listener as
' instance events, filtered by EventsEnabled. The constructor subscribes to all four shared events
' and Dispose unsubscribes them. Until Dispose, the shared events keep a reference to the
' instance, so an undisposed handler stays alive and keeps relaying.
Namespace NETCore.Events
''' <summary>
''' Prijimac udalosti pro jeden formular nebo ovladaci prvek: GlobalEventHandled nese udalosti
''' mezi klienty (UI.UIPublic a hlidac _Sysevents), PrivateEventHandled udalosti tohoto klienta
''' (UI.UIPrivate). Dokud EventsEnabled neni True, nic nehlasi. Udalosti z hlidace prichazeji
''' ve vlakne, ve kterem byl prijimac vytvoren.
''' </summary>
Public Class FormPrivateEventsHandler
    Implements IDisposable

    Public Event GlobalEventHandled(ByVal IDEvent As Enums.Events, ByVal ReceiveType As Enums.EventReceiveType)
    Public Event PrivateEventHandled(ByVal IDEvent As Enums.EventsPrivate, ByVal EventText As String)
    ''' <summary>Seznam s danym ListHandle ma znovu nacist data (UI.UIPrivate.AddEventListChange).</summary>
    Public Event PrivateAddEventListChange(ByVal ListHandle As String)

    ''' <summary>Prijimac zacal obsluhovat udalosti (EventsEnabled se zapnulo).</summary>
    Public Event GlobalStartHandling()

    Private iEventsEnabled As Boolean
    Public Property EventsEnabled As Boolean
        Get
            Return iEventsEnabled
        End Get
        Set(value As Boolean)
            ' GlobalStartHandling is raised only on a change from False to True; setting True
            ' again raises nothing.
            Dim Starting As Boolean = value AndAlso Not iEventsEnabled
            iEventsEnabled = value
            If Starting Then RaiseEvent GlobalStartHandling()
        End Set
    End Property

    Private ReadOnly iContext As System.Threading.SynchronizationContext
    Private iDisposed As Boolean

    Public Sub New(ByVal EventsEnabled As Boolean)
        ' This runs before any caller can attach handlers, so passing True raises
        ' GlobalStartHandling with no listener; enabling it later raises it.
        Me.EventsEnabled = EventsEnabled
        ' Captured on the creating thread; where that thread has no context this is Nothing, and
        ' watched events are then raised on the timer thread.
        iContext = System.Threading.SynchronizationContext.Current
        AddHandler UI.UIPublic.PublicEventRaised, AddressOf OnPublic
        AddHandler UI.UIPrivate.PrivateEventRaised, AddressOf OnPrivate
        AddHandler UI.UIPrivate.ListChangeRaised, AddressOf OnListChange
        AddHandler UI.GlobalEventHandled, AddressOf OnWatched
    End Sub

    ''' <summary>
    ''' Called directly by UIPublic on the raising thread for Fire events, and through OnWatched for
    ''' Receive events.
    ''' </summary>
    Private Sub OnPublic(ByVal IDEvent As Enums.Events, ByVal ReceiveType As Enums.EventReceiveType)
        If EventsEnabled Then RaiseEvent GlobalEventHandled(IDEvent, ReceiveType)
    End Sub

    Private Sub OnPrivate(ByVal IDEvent As Enums.EventsPrivate, ByVal EventText As String)
        If EventsEnabled Then RaiseEvent PrivateEventHandled(IDEvent, EventText)
    End Sub

    Private Sub OnListChange(ByVal ListHandle As String)
        If EventsEnabled Then RaiseEvent PrivateAddEventListChange(ListHandle)
    End Sub

    Private Sub OnWatched(ByVal IDEvent As Integer)
        If iContext Is Nothing Then
            OnPublic(CType(IDEvent, Enums.Events), Enums.EventReceiveType.Receive)
        Else
            ' Post queues the call asynchronously, so EventsEnabled is checked when it runs, and
            ' an event queued just before Dispose is dropped.
            iContext.Post(Sub(s) OnPublic(CType(IDEvent, Enums.Events), Enums.EventReceiveType.Receive), Nothing)
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If iDisposed Then Return
        iDisposed = True
        ' Disabled before unhooking so callbacks already posted to the context report nothing.
        EventsEnabled = False
        RemoveHandler UI.UIPublic.PublicEventRaised, AddressOf OnPublic
        RemoveHandler UI.UIPrivate.PrivateEventRaised, AddressOf OnPrivate
        RemoveHandler UI.UIPrivate.ListChangeRaised, AddressOf OnListChange
        RemoveHandler UI.GlobalEventHandled, AddressOf OnWatched
    End Sub
End Class
End Namespace
