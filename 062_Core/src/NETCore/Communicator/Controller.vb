' Holds the communicator handed in through SetNew and reads and writes NETCOM_Messages rows
' directly for the signed-in user. The sending methods first collect recipient user IDs: one given
' ID, all active users except the sender, or the active users of a branch. InsertMessage then
' writes one row per recipient with the current user as sender, and afterwards a UI event is
' raised. UnreadMessages groups the unread rows into a MessagesStatsInfo, while MarkAsRead and
' MarkAllAsRead set IsReaded. Each query reads CurrentConnection.mdCurrent.User.ID and uses the
' shared Database.Connection.
Namespace NETCore.Communicator
''' <summary>
''' Drzi komunikator, ktery program preda pri startu (MapClasses: SetNew), a obsluhuje zpravy
''' prihlaseneho uzivatele v NETCOM_Messages: odeslani, precteni a pocty neprectenych.
''' </summary>
Public Class Controller
    ''' <summary>
    ''' Stays Nothing until SetNew is called; GetNew returns whatever was set last.
    ''' </summary>
    Private Shared iCommunicator As IxlezaInterface_Communicator

    Public Shared Sub SetNew(ByVal Communicator As IxlezaInterface_Communicator)
        iCommunicator = Communicator
    End Sub

    Public Shared ReadOnly Property GetNew() As IxlezaInterface_Communicator
        Get
            Return iCommunicator
        End Get
    End Property

#Region "Typy"
    ''' <summary>
    ''' Smer zpravy podle ID_Typ: vseobecna (vsem) a osobni; vyssi typy jsou systemove.
    ''' </summary>
    Public Enum eMessageDirectionType
        ''' <summary>
        ''' The values equal the MessageType codes, so they compare directly with ID_Typ.
        ''' </summary>
        [Public] = Enums.MessageType.MessagePublic
        [Private] = Enums.MessageType.MessagePrivate
    End Enum

    ''' <summary>
    ''' Neprectene zpravy prihlaseneho uzivatele podle typu a priority.
    ''' </summary>
    Public Class MessagesStatsInfo
        ''' <summary>
        ''' The key is "type_priority"; for example, type 1 with priority 2 gives "1_2". Add writes
        ''' the key, and UnreadByPriority rebuilds the same string from the enum values.
        ''' </summary>
        Private ReadOnly iCounts As New Dictionary(Of String, Integer)

        Friend Sub Add(ByVal Typ As Integer, ByVal Priorita As Integer, ByVal Count As Integer)
            ' This assigns rather than adds, because the GROUP BY yields each type and priority
            ' pair once, while the three totals below add up across priorities.
            iCounts(Typ & "_" & Priorita) = Count
            If Typ = Enums.MessageType.MessagePrivate Then
                UnreadPrivate += Count
            ElseIf Typ = Enums.MessageType.MessagePublic Then
                UnreadPublic += Count
            Else
                ' Any type other than 0 and 1 counts as system here, including -1, which
                ' UnreadMessages substitutes for NULL.
                UnreadSystem += Count
            End If
        End Sub

        Public Property UnreadPrivate As Integer
        Public Property UnreadPublic As Integer
        Public Property UnreadSystem As Integer

        Public Function UnreadByPriority(ByVal Priorita As Enums.MessagePriority, ByVal Typ As Enums.MessageType) As Integer
            Dim n As Integer
            ' A type and priority pair with no unread rows was never added and reads as 0.
            If iCounts.TryGetValue(CInt(Typ) & "_" & CInt(Priorita), n) Then Return n
            Return 0
        End Function
    End Class
#End Region

#Region "Zpravy"
    ''' <summary>
    ''' Pocty neprectenych zprav prihlaseneho uzivatele za poslednich sedm dni (okno seznamu zprav).
    ''' </summary>
    Public Shared ReadOnly Property UnreadMessages As MessagesStatsInfo
        Get
            Dim ret As New MessagesStatsInfo
            ' A NULL type becomes -1 and a NULL priority becomes 0, so such rows still group and
            ' count as system messages at low priority. The seven-day window is measured from the
            ' server's clock.
            Dim cm As New SqlCommand("SELECT isnull(ID_Typ,-1) as Typ, isnull(Priorita,0) as Priorita, count(*) as Pocet " &
                                     "FROM NETCOM_Messages with (nolock) " &
                                     "WHERE ID_Prijemce=@User AND isnull(IsReaded,0)=0 AND Datum >= DATEADD(day,-7,GetDate()) " &
                                     "GROUP BY isnull(ID_Typ,-1), isnull(Priorita,0)", Database.Connection)
            cm.Parameters.AddWithValue("@User", CurrentConnection.mdCurrent.User.ID)
            Dim rd As SqlDataReader = Nothing
            Try
                rd = cm.ExecuteReader
                While rd.Read
                    ret.Add(CInt(rd("Typ")), CInt(rd("Priorita")), CInt(rd("Pocet")))
                End While
            Catch ex As Exception
                ' Errors are reported rather than rethrown, so the caller gets whatever counts
                ' were read before the failure, possibly all zero.
                UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Finally
                Database.Close(rd, cm)
            End Try
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' Oznaci zpravu prihlaseneho uzivatele jako prectenou.
    ''' </summary>
    Public Shared Sub MarkAsRead(ByVal ID As Integer)
        ' Matching on ID_Prijemce as well means an ID of another user's message updates nothing.
        Dim cm As New SqlCommand("UPDATE NETCOM_Messages SET IsReaded=1 WHERE ID=@ID AND ID_Prijemce=@User", Database.Connection)
        cm.Parameters.AddWithValue("@ID", ID)
        cm.Parameters.AddWithValue("@User", CurrentConnection.mdCurrent.User.ID)
        cm.ExecuteNonQuery()
        Database.Close(cm)
    End Sub

    ''' <summary>
    ''' Oznaci jako prectene vsechny zpravy prihlaseneho uzivatele: SystemMessages True systemove
    ''' (typ jiny nez vseobecna a osobni), False uzivatelske.
    ''' </summary>
    Public Shared Sub MarkAllAsRead(ByVal SystemMessages As Boolean)
        ' With SystemMessages the NOT inverts the type test, so only rows whose type, with NULL
        ' read as -1, is neither public nor private are marked; without it, only those two types
        ' are marked.
        Dim cm As New SqlCommand("UPDATE NETCOM_Messages SET IsReaded=1 WHERE ID_Prijemce=@User AND isnull(IsReaded,0)=0 AND " &
                                 If(SystemMessages, "NOT ", "") & "(isnull(ID_Typ,-1) IN (@Public,@Private))", Database.Connection)
        cm.Parameters.AddWithValue("@User", CurrentConnection.mdCurrent.User.ID)
        cm.Parameters.AddWithValue("@Public", CInt(Enums.MessageType.MessagePublic))
        cm.Parameters.AddWithValue("@Private", CInt(Enums.MessageType.MessagePrivate))
        cm.ExecuteNonQuery()
        Database.Close(cm)
    End Sub

    ''' <summary>
    ''' Posle osobni zpravu uzivateli; prijemce ji dostane jako NewMessage.
    ''' </summary>
    Public Shared Sub SendMessageToUser(ByVal Text As String, ByVal IDUzivatel As Integer, Optional ByVal Priorita As Enums.MessagePriority = Enums.MessagePriority.normal)
        ' The row is written before the event is raised, so an exception from the insert stops the
        ' call before the recipient is notified.
        InsertMessage(Text, New List(Of Integer) From {IDUzivatel}, Priorita, Enums.MessageType.MessagePrivate)
        Events.UI.UIPublic.AddEvent(Events.Enums.Events.NewMessage, New List(Of Integer) From {IDUzivatel})
    End Sub

    ''' <summary>
    ''' Posle vseobecnou zpravu vsem aktivnim uzivatelum krome odesilatele.
    ''' </summary>
    Public Shared Sub SendMessageToAll(ByVal Text As String, ByVal Priorita As Enums.MessagePriority)
        Dim Users As New List(Of Integer)
        ' A NULL active flag counts as inactive, and a NULL archive flag counts as not archived.
        Dim cm As New SqlCommand("SELECT ID FROM UZIVATELE WHERE isnull(Je_Uzivatel_Aktivni,0)=1 AND isnull(Archivace,0)=0 AND ID<>@User", Database.Connection)
        cm.Parameters.AddWithValue("@User", CurrentConnection.mdCurrent.User.ID)
        Dim rd As SqlDataReader = Nothing
        Try
            rd = cm.ExecuteReader
            While rd.Read
                Users.Add(CInt(rd("ID")))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        ' All IDs are read and the reader closed first, because InsertMessage runs its commands on
        ' the same Database.Connection.
        InsertMessage(Text, Users, Priorita, Enums.MessageType.MessagePublic)
        ' PublicMessage is raised without a recipient list, unlike NewMessage.
        Events.UI.UIPublic.AddEvent(Events.Enums.Events.PublicMessage)
    End Sub

    ''' <summary>
    ''' Each recipient gets a separate INSERT. An empty list writes nothing, and if a later insert
    ''' fails, the rows already written stay.
    ''' </summary>
    Private Shared Sub InsertMessage(ByVal Text As String, ByVal Recipients As List(Of Integer), ByVal Priorita As Enums.MessagePriority, ByVal Typ As Enums.MessageType)
        For Each IDPrijemce As Integer In Recipients
            Dim cm As New SqlCommand("INSERT INTO NETCOM_Messages (Datum, ID_Odesilatel, ID_Prijemce, ID_Typ, Text, Priorita, IsReaded) " &
                                     "VALUES (GetDate(), @Odesilatel, @Prijemce, @Typ, @Text, @Priorita, 0)", Database.Connection)
            cm.Parameters.AddWithValue("@Odesilatel", CurrentConnection.mdCurrent.User.ID)
            cm.Parameters.AddWithValue("@Prijemce", IDPrijemce)
            cm.Parameters.AddWithValue("@Typ", CInt(Typ))
            ' Left keeps at most 999 characters; for example, a 1200-character text is stored as
            ' its first 999.
            cm.Parameters.AddWithValue("@Text", Left(Text, 999))
            cm.Parameters.AddWithValue("@Priorita", CInt(Priorita))
            cm.ExecuteNonQuery()
            Database.Close(cm)
        Next
    End Sub
#End Region

    ''' <summary>
    ''' Posle zpravu aktivnim uzivatelum strediska IDStredisko (UZIVATELE.set_ID_Stredisko); odesilateli
    ''' jen s VcetneOdesilatele.
    ''' </summary>
    Public Shared Sub SendMessageToBranch(ByVal Text As String, ByVal IDStredisko As Integer, ByVal Priorita As Enums.MessagePriority, ByVal Typ As Enums.MessageType, ByVal VcetneOdesilatele As Boolean)
        Dim Users As New List(Of Integer)
        ' @Vcetne=1 makes the ID<>@User test irrelevant, so the sender is included when
        ' VcetneOdesilatele is True and they are active in that branch.
        Dim cm As New SqlCommand("SELECT ID FROM UZIVATELE WHERE isnull(Je_Uzivatel_Aktivni,0)=1 AND isnull(Archivace,0)=0 AND set_ID_Stredisko=@Stredisko AND (ID<>@User OR @Vcetne=1)", Database.Connection)
        cm.Parameters.AddWithValue("@Stredisko", IDStredisko)
        cm.Parameters.AddWithValue("@User", CurrentConnection.mdCurrent.User.ID)
        cm.Parameters.AddWithValue("@Vcetne", If(VcetneOdesilatele, 1, 0))
        Dim rd As SqlDataReader = Nothing
        Try
            rd = cm.ExecuteReader
            While rd.Read
                Users.Add(CInt(rd("ID")))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        InsertMessage(Text, Users, Priorita, Typ)
        ' Raises NewMessage for exactly the collected IDs, whatever Typ was passed; an empty list
        ' still raises the event.
        Events.UI.UIPublic.AddEvent(Events.Enums.Events.NewMessage, Users)
    End Sub
End Class
End Namespace
