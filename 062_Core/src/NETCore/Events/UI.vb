Namespace NETCore.Events
''' <summary>
''' Systemove udalosti mezi klienty (_Sysevents). Zapis udalosti (AddEvent) drzi
''' Core.Shared.Events.UI (038); tato trida ho dedi a pridava hlidani udalosti a oznameni o
''' prihlaseni a odhlaseni uzivatele.
''' </summary>
Partial Public Class UI
    Inherits Core.[Shared].Events.UI

#Region "Prihlaseni"
    ''' <summary>
    ''' Oznami ostatnim klientum prihlaseni uzivatele.
    ''' </summary>
    Public Shared Sub LogInUser()
        UIUser.UserState = Enums.ConnectedUserState.Login
        AddEvent(InterfaceDefinition.Enums.Events.USER_Connect)
    End Sub

    ''' <summary>
    ''' Oznami ostatnim klientum odhlaseni uzivatele.
    ''' </summary>
    Public Shared Sub LogOutUser()
        UIUser.UserState = Enums.ConnectedUserState.Logout
        AddEvent(InterfaceDefinition.Enums.Events.USER_Disconnect)
    End Sub
#End Region

#Region "Hlidani udalosti"
    ''' <summary>
    ''' Vyvola se pro kazdou udalost, ktera se v _Sysevents objevi nebo zmeni po InitWatch.
    ''' </summary>
    Public Shared Event GlobalEventHandled(ByVal IDEvent As Integer)

    ''' <summary>
    ''' Jak casto (ms) hlidac cte _Sysevents.
    ''' </summary>
    Public Shared Property WatchInterval As Integer = 3000

    Private Shared iWatchTimer As System.Threading.Timer = Nothing
    Private Shared iLastSeen As New Dictionary(Of Integer, Date)
    Private Shared ReadOnly iWatchLock As New Object

    ''' <summary>
    ''' Zapamatuje si aktualni stav udalosti; hlidac pak hlasi jen to, co prijde pozdeji.
    ''' </summary>
    Public Shared Sub InitWatch()
        SyncLock iWatchLock
            iLastSeen = ReadEvents()
        End SyncLock
    End Sub

    Public Shared Sub StartWatch()
        StopWatch()
        iWatchTimer = New System.Threading.Timer(AddressOf Watch, Nothing, WatchInterval, WatchInterval)
    End Sub

    Public Shared Sub StopWatch()
        If iWatchTimer IsNot Nothing Then
            iWatchTimer.Dispose()
            iWatchTimer = Nothing
        End If
    End Sub

    Private Shared Sub Watch(ByVal State As Object)
        Dim Changed As New List(Of Integer)
        Try
            SyncLock iWatchLock
                Dim Current As Dictionary(Of Integer, Date) = ReadEvents()
                For Each kv As KeyValuePair(Of Integer, Date) In Current
                    If Not iLastSeen.ContainsKey(kv.Key) OrElse iLastSeen(kv.Key) <> kv.Value Then Changed.Add(kv.Key)
                Next
                iLastSeen = Current
            End SyncLock
        Catch
            ' Nedostupna databaze: zkusi se to pri dalsim cteni.
            Return
        End Try
        For Each ID As Integer In Changed
            RaiseEvent GlobalEventHandled(ID)
        Next
    End Sub

    Private Shared Function ReadEvents() As Dictionary(Of Integer, Date)
        Dim ret As New Dictionary(Of Integer, Date)
        Dim cm As New SqlCommand("SELECT ID_Event, max(Datum) as Datum FROM _Sysevents with (nolock) GROUP BY ID_Event", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            rd = cm.ExecuteReader
            While rd.Read
                If Not IsDBNull(rd("Datum")) Then ret(CInt(rd("ID_Event"))) = CDate(rd("Datum"))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Return ret
    End Function
#End Region

    ''' <summary>Udalost uvnitr tohoto klienta s textem (UIPrivate.AddEvent), napr. prubeh importu dodavatele (008).</summary>
    Public Shared Overloads Sub AddEvent(ByVal IDEvent As Enums.EventsPrivate, ByVal EventText As String)
        UIPrivate.AddEvent(IDEvent, EventText)
    End Sub
End Class
End Namespace
