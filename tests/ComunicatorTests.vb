' Drives the messaging centre form and the compose panel against the database. The constructor
' runs before each test: it logs in as user 1, sets the system state, installs a fresh
' communicator controller, makes sure a second user exists, and empties the messages table so
' every test starts with no messages. Message writes rows directly, and Open shows the centre and
' pumps the message loop so it loads. Grid, Texts and Click then read and drive the form by
' control name and caption. Tests that switch identity with LogInAs restore user 1 in Finally.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports IxleZa.Comunicator

''' <summary>
''' Menu key MAIN_MESSAGES (IxleZa.Comunicator.frmCommCenter) and the compose panel
''' (ctlSystemMessages) through 030's own code on the SQL Server stand-in: the centre lists the
''' user's unread messages and previews the chosen one; a message sent to another user arrives in
''' his centre and pops up an alert there; messages are marked read one by one or all at once.
''' </summary>
<Collection("Start")>
Public Class ComunicatorTests
    ''' <summary>
    ''' Admin is 1 to match the literal ID_Odesilatel=1 and ID_Prijemce=1 in the queries below, so
    ''' changing it alone breaks those assertions.
    ''' </summary>
    Private Const Admin As Integer = 1
    Private ReadOnly Recipient As Integer

    Public Sub New(Fixture As StartFixture)
        LogInAs(Admin)
        ' As the start does after login (IxlezaAppFramework: AP_WORKING, MapClasses).
        Core.CoreProperties.CoreInfo.State = Core.Enums.SystemState.AP_WORKING
        Core.NETCore.Communicator.Controller.SetNew(PCL.GetNew)
        ' A lookup that yields nothing converts to 0, which the next line takes as the user being
        ' absent.
        Recipient = CInt(Value("SELECT ID FROM UZIVATELE WHERE Jmeno=N'Petr' AND Prijmeni=N'Malý'"))
        ' The recipient is reused if it already exists, so repeated runs never add a duplicate
        ' user with the same name.
        If Recipient = 0 Then Recipient = CInt(Value("INSERT INTO UZIVATELE (Jmeno, Prijmeni, Archivace, Je_Uzivatel, Je_Uzivatel_Aktivni) VALUES (N'Petr', N'Malý', 0, 1, 1); SELECT SCOPE_IDENTITY()"))
        ' Every message is deleted, not just those of the two users, because the count at 467
        ' counts the whole table.
        Value("DELETE FROM NETCOM_Messages")
    End Sub

#Region "Helpers"
    Private Shared Sub LogInAs(ID As Integer)
        ' Only the ID changes between users; the name arguments stay the same, so the names the
        ' tests assert come from the user table.
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(ID, ID, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
    End Sub

    ''' <summary>
    ''' Precteno is stored in IsReaded, and the default 0 makes the message unread. The result is
    ''' the new row's identity from SCOPE_IDENTITY, which lets tests query that exact row later.
    ''' </summary>
    Private Shared Function Message(Odesilatel As Integer, Prijemce As Integer, Typ As Integer, Text As String, Optional Precteno As Integer = 0) As Integer
        Using cn = Core.NETCore.Database.Connection
            Dim cm As New SqlCommand("INSERT INTO NETCOM_Messages (ID_Typ, ID_Odesilatel, ID_Prijemce, Priorita, IsReaded, Datum, Text) VALUES (@Typ, @Od, @Pr, 1, @Read, getdate(), @Text); SELECT SCOPE_IDENTITY()", cn)
            cm.Parameters.AddWithValue("@Typ", Typ)
            cm.Parameters.AddWithValue("@Od", Odesilatel)
            cm.Parameters.AddWithValue("@Pr", Prijemce)
            cm.Parameters.AddWithValue("@Read", Precteno)
            cm.Parameters.AddWithValue("@Text", Text)
            Return CInt(cm.ExecuteScalar())
        End Using
    End Function

    ''' <summary>Opens the centre as MainFormV9's RunModuleInternal does for MAIN_MESSAGES.</summary>
    Private Shared Function Open() As frmCommCenter
        Dim F As New frmCommCenter
        F.Show()
        ' Pumping the loop lets the form's load and first grid fill run before the caller reads
        ' the grid.
        Application.DoEvents()
        Return F
    End Function

    Private Shared Function Grid(F As Control) As Core.IxleZaGrid
        Return Find(Of Core.IxleZaGrid)(F, "IxleZaGrid1")
    End Function

    Private Shared Function Texts(F As Control) As String()
        ' Returns the Zprava column in grid order, so the array assertions check order as well as
        ' content.
        Return Grid(F).Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Select(Function(r) CStr(r.Cells("Zprava").Value)).ToArray
    End Function

    ''' <summary>Clicks the toolbar item (or menu item) with this caption, as the user does.</summary>
    Private Shared Sub Click(F As Control, Caption As String)
        Dim Items As New List(Of ToolStripItem)
        ' Walk recurses into drop-down items, so captions inside menus are found as well as
        ' top-level buttons.
        Dim Walk As Action(Of ToolStripItemCollection) = Sub(col)
                                                              For Each i As ToolStripItem In col
                                                                  Items.Add(i)
                                                                  If TypeOf i Is ToolStripDropDownItem Then Walk(CType(i, ToolStripDropDownItem).DropDownItems)
                                                              Next
                                                          End Sub
        For Each s In AllControls(F).OfType(Of ToolStrip)()
            Walk(s.Items)
        Next
        ' Disabled items with the same caption are skipped. If no enabled item matches, First
        ' throws, and the test fails there.
        Dim Item = Items.First(Function(i) i.Text = Caption AndAlso i.Enabled)
        Item.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Yields depth first, each parent before its children, so nested toolbars are reached.
    ''' </summary>
    Private Shared Iterator Function AllControls(c As Control) As IEnumerable(Of Control)
        For Each ch As Control In c.Controls
            Yield ch
            For Each d In AllControls(ch)
                Yield d
            Next
        Next
    End Function
#End Region

    <Fact>
    Public Sub MAIN_MESSAGES_ListsUnreadMessagesAndShowsTheChosenOne()
        Dim Unread = Message(Recipient, Admin, 1, "Porada v 10:00")
        Message(Recipient, Admin, 1, "Už přečtená", 1)
        Message(Admin, Recipient, 1, "Pro Petra")
        Using F = Open()
            ' The read message and the one addressed to the other user are both absent, so only
            ' unread messages for the logged-in user are listed.
            Assert.Equal({"Porada v 10:00"}, Texts(F))
            ' The sender column shows the surname before the first name.
            Assert.Equal("Malý Petr", Grid(F).Rows(0).Cells("Odeslal").Value)

            Grid(F).Rows(0).Selected = True
            ' Pumping after the selection lets the form fill the preview box before the text is
            ' read.
            Application.DoEvents()
            Assert.Equal("Porada v 10:00", Find(Of Control)(F, "txtMsg").Text)

            ' The archive shows read messages too, newest first.
            Click(F, "Archív")
            Assert.Equal({"Už přečtená", "Porada v 10:00"}, Texts(F))
        End Using
    End Sub

    <Fact>
    Public Sub MessageSentToAnotherUserArrivesInHisCentre()
        Using Panel As New ctlSystemMessages, Host As New Form
            Host.Controls.Add(Panel)
            Host.Show()
            Panel.InitControl()
            Application.DoEvents()
            Dim Cbo = Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Panel, "CboUzivatel")
            Cbo.SelectedItem = Cbo.Items.Cast(Of Infragistics.Win.ValueListItem).Single(Function(i) i.DisplayText = "Malý Petr")
            Find(Of Control)(Panel, "TxtMessage").Text = "Sklad je zavřený"
            Find(Of Button)(Panel, "btnSend").PerformClick()
        End Using
        ' Counting exactly one row also fails the test if the send wrote the message twice.
        Assert.Equal(1, CInt(Value("SELECT count(*) FROM NETCOM_Messages WHERE ID_Prijemce=@ID AND ID_Odesilatel=1 AND ID_Typ=1 AND Text=N'Sklad je zavřený'", Recipient)))

        ' The recipient's view needs a new centre opened under his login. Finally logs back in as
        ' Admin even if an assertion fails.
        LogInAs(Recipient)
        Try
            Using F = Open()
                Assert.Equal({"Sklad je zavřený"}, Texts(F))
                Assert.Equal(1, Core.NETCore.Communicator.Controller.UnreadMessages.UnreadPrivate)
            End Using
        Finally
            LogInAs(Admin)
        End Try
    End Sub

    <Fact>
    Public Sub ChosenMessageIsMarkedRead()
        Dim First = Message(Recipient, Admin, 1, "První")
        Dim Second = Message(Recipient, Admin, 1, "Druhá")
        Using F = Open()
            Dim Row = Grid(F).Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) CStr(r.Cells("Zprava").Value) = "První")
            ' As a click on the row: it alone is selected.
            Grid(F).ClearSelection()
            Row.Selected = True
            Application.DoEvents()
            Click(F, "Označit jako přečtené")
            Assert.Equal({"Druhá"}, Texts(F))
        End Using
        Assert.Equal(1, CInt(Value("SELECT IsReaded FROM NETCOM_Messages WHERE ID=@ID", First)))
        Assert.Equal(0, CInt(Value("SELECT isnull(IsReaded,0) FROM NETCOM_Messages WHERE ID=@ID", Second)))
    End Sub

    <Fact>
    Public Sub ReadAllMarksOnlyTheUsersMessages()
        Message(Recipient, Admin, 1, "Osobní")
        ' Both types belong to Admin and must be cleared by the read-all command. The message to
        ' the other user must stay unread, as checked at 460.
        Message(Recipient, Admin, 7, "Systémová")
        Dim Foreign = Message(Admin, Recipient, 1, "Cizí")
        Using F = Open()
            Click(F, "Označit vše jako přečtené")
            Assert.Empty(Texts(F))
        End Using
        Assert.Equal(0, CInt(Value("SELECT count(*) FROM NETCOM_Messages WHERE ID_Prijemce=1 AND isnull(IsReaded,0)=0")))
        Assert.Equal(0, CInt(Value("SELECT isnull(IsReaded,0) FROM NETCOM_Messages WHERE ID=@ID", Foreign)))
    End Sub

    <Fact>
    Public Sub CommunicatorFillsTheRowItsNewIDMade()
        ' As 006 notifies users through the interface (Controller.GetNew).
        Core.NETCore.Communicator.Controller.GetNew.SendMessage(Recipient, "Byla přidána nová směrnice : BOZP", Core.NETCore.Communicator.Enums.MessagePriority.high)
        ' A total of 1 shows that one send writes one row, which relies on the constructor
        ' emptying the table.
        Assert.Equal(1, CInt(Value("SELECT count(*) FROM NETCOM_Messages")))
        Assert.Equal(1, CInt(Value("SELECT count(*) FROM NETCOM_Messages WHERE ID_Prijemce=@ID AND ID_Odesilatel=1 AND Priorita=2 AND ID_Typ IS NULL AND Text=N'Byla přidána nová směrnice : BOZP'", Recipient)))
        ' A message without type is a system message for the recipient's counters.
        LogInAs(Recipient)
        Try
            Dim Stats = Core.NETCore.Communicator.Controller.UnreadMessages
            Assert.Equal(1, Stats.UnreadSystem)
            Assert.Equal(0, Stats.UnreadPrivate)
        Finally
            LogInAs(Admin)
        End Try
    End Sub

    <Fact>
    Public Sub ConversationShowsBothDirectionsOfPrivateMessages()
        Message(Recipient, Admin, 1, "Kdy přijdeš?")
        Message(Admin, Recipient, 1, "Ve dvě.", 1)
        Message(Recipient, Admin, 0, "Všem: oběd")
        Using F = Open()
            Click(F, "Konverzace")
            ' The texts are sorted by length (7 before 12 characters) because only the set is
            ' asserted. Both directions of the private exchange appear, while the type-0 message
            ' is left out.
            Assert.Equal({"Ve dvě.", "Kdy přijdeš?"}, Texts(F).OrderBy(Function(t) t.Length).ToArray)
        End Using
    End Sub
    <Fact>
    Public Sub NewMessageFromAnotherClientPopsUpAnAlert()
        Core.NETCore.Events.UI.UIUser.UserState = Core.NETCore.Events.Enums.ConnectedUserState.Login
        ' The alert handler object is created before the watch starts and is disposed in Finally.
        Dim Alerts As New ShowLastMessage
        ' A short interval lets the watch see the event well within the five-second wait below.
        Core.NETCore.Events.UI.WatchInterval = 100
        Core.NETCore.Events.UI.InitWatch()
        Core.NETCore.Events.UI.StartWatch()
        Try
            ' What the sender's client writes: the message and the event for the recipient.
            Message(Recipient, Admin, 1, "Zavolej mi")
            ' The event is addressed to Admin, the user logged in here, so this client's watch
            ' reacts to it.
            Core.[Shared].Events.UI.AddEvent(CInt(Core.NETCore.Events.Enums.Events.NewMessage), New List(Of Integer) From {Admin})
            Dim Alert As Form = Nothing
            Dim Until = DateTime.Now.AddSeconds(5)
            While Alert Is Nothing AndAlso DateTime.Now < Until
                Application.DoEvents()
                Threading.Thread.Sleep(20)
                ' The alert is recognised by its title, which is the sender's display name.
                Alert = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Text = "Malý Petr")
            End While
            Assert.NotNull(Alert)
            Assert.Contains(Alert.Controls.OfType(Of Label), Function(l) l.Text = "Zavolej mi")
            Alert.Close()
        Finally
            ' The watch is stopped even on failure, so it does not keep polling during later
            ' tests.
            Core.NETCore.Events.UI.StopWatch()
            Alerts.Dispose()
        End Try
    End Sub
End Class
