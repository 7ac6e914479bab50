''' <summary>
''' Shows the current user's messages from the last seven days in a grid and lets the user send a
''' message to one online user or to everyone. PopulateMessages builds a nested SQL query from
''' MessageViewType and the Konverzace and Archiv toolbar buttons, then starts an asynchronous grid
''' load. When the load ends, IxleZaGrid1_OnAsyncLoadEnd raises OnMessage with unread counts,
''' applies grouping and calls SetTlacitka to enable or disable toolbar tools. Global events from
''' SystemEvents reload the grid when they match the view type, and sign-in, sign-out and
''' user-detail changes refresh the recipient combo. Marking messages as read posts a private
''' MessageChange event, which SystemEvents_PrivateEventHandled answers with a reload.
''' </summary>
Public Class ctlSystemMessages

    ''' <summary>
    ''' EventsEnabled is set last, after the first load, the combo fill and the button state.
    ''' SetTlacitka runs again from OnAsyncLoadEnd once the grid holds the loaded rows.
    ''' </summary>
    Private Sub Pane_OnInitControl() Handles MyBase.OnInitControl
        PopulateMessages()
        Core.Komunikator.UI.GetOnlineUserList(CboUzivatel)
        SetTlacitka()
        SystemEvents.EventsEnabled = True
    End Sub

    ''' <summary>
    ''' _ALL (0) applies no type filter, while System and User filter on ID_Typ. Event and Chat
    ''' carry the same values as System and User, so any comparison against System also matches
    ''' Event.
    ''' </summary>
    Public Enum ViewOptions
        _ALL = 0
        System = 1
        User = 2
        ''' <summary>Jmena z hlavniho okna 020: udalosti jsou systemove zpravy, chat zpravy uzivatelu.</summary>
        [Event] = System
        Chat = User
    End Enum

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()


    End Sub

    ''' <summary>
    ''' Read by PopulateMessages, eh_eEventHandled, SetTlacitka and the ReadAll tool. Setting it
    ''' does not reload anything by itself; the next PopulateMessages or SetTlacitka call picks up
    ''' the new value.
    ''' </summary>
    Public Property MessageViewType As ViewOptions = ViewOptions._ALL


    ''' <summary>
    ''' Its GlobalEventHandled and PrivateEventHandled events are wired by Handles clauses on
    ''' eh_eEventHandled and SystemEvents_PrivateEventHandled.
    ''' </summary>
    Private WithEvents SystemEvents As New Core.NETCore.Events.FormPrivateEventsHandler(False)
    ''' <summary>
    ''' Detaches both handlers before disposing SystemEvents, so no event reaches this control after
    ''' disposal.
    ''' </summary>
    Private Sub ThisDisposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        RemoveHandler SystemEvents.GlobalEventHandled, AddressOf eh_eEventHandled
        RemoveHandler SystemEvents.PrivateEventHandled, AddressOf SystemEvents_PrivateEventHandled
        SystemEvents.Dispose()
    End Sub


    ''' <summary>
    ''' Raised after every grid load with the result of Controller.UnreadMessages.
    ''' </summary>
    Public Event OnMessage(e As Core.NETCore.Communicator.Controller.MessagesStatsInfo)


    ''' <summary>
    ''' Returns at once when the control is disposed. Each message event reloads only when it
    ''' matches the view type. For example, with MessageViewType = System, MessageSend and
    ''' MessageRecived are ignored and only SystemMessageRecived reloads; with _ALL, all three
    ''' reload.
    ''' </summary>
    Private Sub eh_eEventHandled(ByVal IDEvent As Core.NETCore.Events.Enums.Events, ByVal ReceiveType As Core.NETCore.Events.Enums.EventReceiveType) Handles SystemEvents.GlobalEventHandled
        If Me.IsDisposed Then Exit Sub

        Select Case IDEvent
            Case Core.NETCore.Events.Enums.Events.MessageSend
                If Me.MessageViewType = ViewOptions._ALL Or Me.MessageViewType = ViewOptions.User Then
                    PopulateMessages()
                End If
            Case Core.NETCore.Events.Enums.Events.MessageRecived
                If Me.MessageViewType = ViewOptions._ALL Or Me.MessageViewType = ViewOptions.User Then
                    PopulateMessages()
                End If
            Case Core.NETCore.Events.Enums.Events.SystemMessageRecived
                If Me.MessageViewType = ViewOptions._ALL Or Me.MessageViewType = ViewOptions.System Then
                    PopulateMessages()
                End If

            Case Core.NETCore.Events.Enums.Events.SignIn,
                Core.NETCore.Events.Enums.Events.SignOut,
                 Core.NETCore.Events.Enums.Events.UserDetailChanged

                ' The user list refreshes on these events whatever the view type.
                Core.Komunikator.UI.GetOnlineUserList(CboUzivatel)


        End Select


    End Sub

    ''' <summary>
    ''' Each filter wraps the query built so far as derived table DTBL and adds one WHERE clause.
    ''' Example: view User, Konverzace off, Archiv off gives four wraps: type in public/private,
    ''' then recipient = current user, then IsReaded = 0, then ORDER BY ID desc.
    ''' </summary>
    Private Sub PopulateMessages()
        Try
            ' The Konverzace state is read once here, and the whole query follows it.
            Dim iOnlyKonverzace As Boolean = DirectCast(Me.UltraToolbarsManager1.Tools("Konverzace"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked

            ' Null ids become -1 and null Priorita and IsReaded become 0, so the outer filters and
            ' the CInt calls in InitializeRow never see DBNull. Column order matters:
            ' InitializeLayout hides columns 0 to 7 by index (ID through Konverzace). Konverzace
            ' is the other party's name, and Odeslal shows 'Já' for the user's own messages. Ikona
            ' and Link are empty, and the icon comes from the cell Appearance.
            Dim _Qry As String = " SELECT      
					NETCOM_Messages.ID, 
					isnull(NETCOM_Messages.ID_Typ,-1) as ID_Typ, 
					isnull(NETCOM_Messages.ID_Odesilatel,-1) as ID_Odesilatel ,
					isnull(NETCOM_Messages.ID_Prijemce,-1) as ID_Prijemce , 
					isnull(NETCOM_Messages.Priorita,0) as Priorita, 
					isnull(NETCOM_Messages.IsReaded,0) as IsReaded, 
					CASE WHEN isnull(NETCOM_Messages.IsReaded,0)=0 THEN 0 ELSE 1 END as IDRowIndicator, 
					CASE WHEN isnull(ID_Odesilatel,-1)=" & Core.CurrentConnection.mdCurrent.User.ID & " THEN Prijemce.Uzivatel ELSE Odesilatel.Uzivatel END as Konverzace , 											
                    CASE WHEN isnull(ID_Odesilatel,-1)=" & Core.CurrentConnection.mdCurrent.User.ID & " THEN 'Já' ELSE isnull(Odesilatel.Uzivatel,'') END as Odeslal, 
					NETCOM_Messages.Text as Zprava, 
					'' as Ikona, 
					'' as Link, 
					NETCOM_Messages.Datum FROM			NETCOM_Messages With (nolock)          
					LEFT JOIN 
					v_UZIVATELE_Jmeno Odesilatel with (nolock) 
					ON NETCOM_Messages.ID_Odesilatel=Odesilatel.ID 
					LEFT JOIN 
					v_UZIVATELE_Jmeno Prijemce with (nolock) 
					ON NETCOM_Messages.ID_Prijemce=Prijemce.ID WHERE     
                    Datum >= DATEADD(day,-7,GetDate())                         "

            ' System keeps every type except public and private, so a null type (-1) counts as
            ' system. User keeps only those two.
            If Me.MessageViewType = ViewOptions.System Then
                _Qry = "SELECT * FROM (" & _Qry & ") DTBL WHERE ID_Typ not in (" & Core.NETCore.Communicator.Enums.MessageType.MessagePublic & "," & Core.NETCore.Communicator.Enums.MessageType.MessagePrivate & ") "
            ElseIf Me.MessageViewType = ViewOptions.User Then
                _Qry = "SELECT * FROM (" & _Qry & ") DTBL WHERE ID_Typ=" & Core.NETCore.Communicator.Enums.MessageType.MessagePublic & " OR ID_Typ=" & Core.NETCore.Communicator.Enums.MessageType.MessagePrivate
            End If

            ' With Konverzace checked, only private messages the user sent or received are kept,
            ' read or not, and Archiv is ignored. Combined with the System view this gives no
            ' rows, because private messages were already removed.
            If iOnlyKonverzace Then
                _Qry = "SELECT * FROM (" & _Qry & ") DTBL WHERE (ID_Prijemce=" & Core.CurrentConnection.mdCurrent.User.ID & " OR ID_Odesilatel=" & Core.CurrentConnection.mdCurrent.User.ID & ") AND ID_Typ=" & Core.NETCore.Communicator.Enums.MessageType.MessagePrivate
            Else
                ' Only messages addressed to the current user remain, and rows with no recipient
                ' compare as -1 and drop out.
                _Qry = "SELECT * FROM (" & _Qry & ") DTBL WHERE isnull(ID_Prijemce,-1)=" & Core.CurrentConnection.mdCurrent.User.ID & " "
                'Jestliže není vybrán Archiv - filtrovat staré zprávy
                If Not DirectCast(Me.UltraToolbarsManager1.Tools("Archiv"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked Then
                    ' Without Archiv, only unread messages (IsReaded = 0) are shown.
                    _Qry = "SELECT * FROM (" & _Qry & ") DTBL WHERE IsReaded = 0 "
                End If
            End If

            ' The ordering is applied at the outermost level because SQL Server does not keep an
            ' ORDER BY inside a derived table.
            _Qry = "SELECT  * FROM (" & _Qry & ") DTBL ORDER BY ID Desc "
            Me.IxleZaGrid1.LoadDataAsync(_Qry, True)

        Catch ex As Exception
            ' Errors raised while building the query or starting the load go to ErrorHandler, and
            ' the grid keeps its previous content.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod, CType(3, Core.Login.Enums.InterfaceTypes))
        End Try

    End Sub

    ''' <summary>
    ''' The rules run in order, so later ones override earlier ones. Example: 5 rows, none selected,
    ''' Konverzace checked gives ReadAll on and then off, IsReaded off, CopyClipboard on and Archiv
    ''' off.
    ''' </summary>
    Private Sub SetTlacitka()
        If IxleZaGrid1.Rows.Count = 0 Then
            UltraToolbarsManager1.Tools("IsReaded").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("ReadAll").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("CopyClipboard").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("ReadAll").SharedProps.Enabled = True

            ' IsReaded needs a selection because it marks IxleZaGrid1.SelectedID.
            If IxleZaGrid1.Selected.Rows.Count > 0 Then
                UltraToolbarsManager1.Tools("IsReaded").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools("IsReaded").SharedProps.Enabled = False
            End If

            UltraToolbarsManager1.Tools("CopyClipboard").SharedProps.Enabled = True
        End If

        If DirectCast(Me.UltraToolbarsManager1.Tools("Konverzace"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked Then
            UltraToolbarsManager1.Tools("Archiv").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("IsReaded").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("ReadAll").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("Archiv").SharedProps.Enabled = True
        End If

        ' Panel visibility and the heading follow the view type, and _ALL and User both show the
        ' panels.
        If MessageViewType = ViewOptions.System Then
            pnMessages.Visible = False
            Panel3.Visible = False
            ILabel1.Text = "Systémové zprávy"
        Else
            pnMessages.Visible = True
            Panel3.Visible = True
            ILabel1.Text = "Uživatelské zprávy"
        End If

    End Sub

    ''' <summary>
    ''' The columns are hidden by index, so this must stay in step with the column order of the base
    ''' query in PopulateMessages.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout

        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        e.Layout.Override.SelectedCellAppearance.ImageVAlign = Infragistics.Win.VAlign.Top

        With e.Layout.Bands(0)
            .ColHeadersVisible = False
            .Columns(0).Hidden = True
            .Columns(1).Hidden = True
            .Columns(2).Hidden = True
            .Columns(3).Hidden = True
            .Columns(4).Hidden = True
            .Columns(5).Hidden = True
            .Columns(6).Hidden = True
            .Columns(7).Hidden = True
            .IndentationGroupByRow = 0

            .Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
            .Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None

            With .Columns("Ikona")

                .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Top
                .CellMultiLine = Infragistics.Win.DefaultableBoolean.True

            End With


            With .Columns("Zprava")

                .CellAppearance.ForeColor = Color.Black
                .CellMultiLine = Infragistics.Win.DefaultableBoolean.True
                .CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Top

            End With


            With .Columns("Datum")

                .CellAppearance.ForeColor = Color.DimGray
                .CellAppearance.FontData.SizeInPoints = 8
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "dd.MM.yyyy (HH:mm)"

            End With
        End With

    End Sub

    ''' <summary>
    ''' Aktualizovat, Archiv and Konverzace only reload, because PopulateMessages reads the Checked
    ''' state of Archiv and Konverzace itself.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Aktualizovat"
                PopulateMessages()

            Case "Archiv"
                PopulateMessages()

            Case "Konverzace"
                PopulateMessages()

            Case "IsReaded"

                ' Marks the selected message and reloads, then posts MessageChange, which
                ' SystemEvents_PrivateEventHandled also reloads on.
                Core.NETCore.Communicator.Controller.MarkAsRead(IxleZaGrid1.SelectedID)
                PopulateMessages()
                Core.NETCore.Events.UI.UIPrivate.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.MessageChange)

            Case "ReadAll"

                ' System passes True, User passes False, and _ALL calls both. There is no direct
                ' reload here, so the refresh comes from the MessageChange event handled in
                ' SystemEvents_PrivateEventHandled.
                Select Case MessageViewType
                    Case ViewOptions._ALL
                        Core.NETCore.Communicator.Controller.MarkAllAsRead(True)
                        Core.NETCore.Communicator.Controller.MarkAllAsRead(False)
                        Core.NETCore.Events.UI.UIPrivate.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.MessageChange)
                    Case ViewOptions.System
                        Core.NETCore.Communicator.Controller.MarkAllAsRead(True)
                        Core.NETCore.Events.UI.UIPrivate.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.MessageChange)
                    Case ViewOptions.User
                        Core.NETCore.Communicator.Controller.MarkAllAsRead(False)
                        Core.NETCore.Events.UI.UIPrivate.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.MessageChange)
                End Select

            Case "CopyClipboard"
                Try
                    Clipboard.Clear()
                    ' Copies the Zprava text of the first selected row. The tool is enabled
                    ' whenever rows exist, so with no selection Rows(0) throws, and the catch
                    ' reports the error.
                    Clipboard.SetDataObject(IxleZaGrid1.Selected.Rows(0).Cells("Zprava").Value)
                Catch ex As Exception
                    Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                End Try
        End Select
    End Sub

    ''' <summary>
    ''' The named appearances are created once per layout, on the first row, and shared by all later
    ''' rows. For an ID_Typ of MessagePublic sent by the current user, the cell gets
    ''' MessageType_PublicIn with msg_Gold_32_Send. Any other type, including -1, gets the system
    ''' icon.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles IxleZaGrid1.InitializeRow
        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("MessageType_PrivateIn") Then
            Dim App As New Infragistics.Win.Appearance("MessageType_PrivateIn")
            App.Image = My.Resources.msg_Gold_32_Send
            IxleZaGrid1.DisplayLayout.Appearances.Add(App)
        End If

        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("MessageType_PrivateOut") Then
            Dim App As New Infragistics.Win.Appearance("MessageType_PrivateOut")
            App.Image = My.Resources.MSG_32_Private
            IxleZaGrid1.DisplayLayout.Appearances.Add(App)
        End If

        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("MessageType_PublicIn") Then
            Dim App As New Infragistics.Win.Appearance("MessageType_PublicIn")
            App.Image = My.Resources.msg_Gold_32_Send
            IxleZaGrid1.DisplayLayout.Appearances.Add(App)
        End If

        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("MessageType_PublicOut") Then
            Dim App As New Infragistics.Win.Appearance("MessageType_PublicOut")
            App.Image = My.Resources.Msg_Gold_32
            IxleZaGrid1.DisplayLayout.Appearances.Add(App)
        End If

        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("MessageType_System") Then
            Dim App As New Infragistics.Win.Appearance("MessageType_System")
            App.Image = My.Resources.Info_32
            IxleZaGrid1.DisplayLayout.Appearances.Add(App)
        End If

        'Ikona pro zprávu
        Select Case CInt(e.Row.Cells("ID_Typ").Value)
            'Osobní
            Case Core.NETCore.Communicator.Enums.MessageType.MessagePrivate
                ' Val of the value concatenated with "" turns a DBNull or empty cell into 0
                ' instead of throwing.
                If Val(e.Row.Cells("ID_Odesilatel").Value & "") = Core.CurrentConnection.mdCurrent.User.ID Then
                    e.Row.Cells("Ikona").Appearance = IxleZaGrid1.DisplayLayout.Appearances("MessageType_PrivateIn")
                Else
                    e.Row.Cells("Ikona").Appearance = IxleZaGrid1.DisplayLayout.Appearances("MessageType_PrivateOut")
                End If

                'Všeobecná
            Case Core.NETCore.Communicator.Enums.MessageType.MessagePublic
                If Val(e.Row.Cells("ID_Odesilatel").Value & "") = Core.CurrentConnection.mdCurrent.User.ID Then
                    e.Row.Cells("Ikona").Appearance = IxleZaGrid1.DisplayLayout.Appearances("MessageType_PublicIn")
                Else
                    e.Row.Cells("Ikona").Appearance = IxleZaGrid1.DisplayLayout.Appearances("MessageType_PublicOut")
                End If

            Case Else
                e.Row.Cells("Ikona").Appearance = IxleZaGrid1.DisplayLayout.Appearances("MessageType_System")

        End Select

        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("MessagePriority_High") Then
            Dim App As New Infragistics.Win.Appearance("MessagePriority_High")
            App.Image = My.Resources.Warning_16
            IxleZaGrid1.DisplayLayout.Appearances.Add(App)
        End If

        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("MessagePriority_Critical") Then
            Dim App As New Infragistics.Win.Appearance("MessagePriority_Critical")
            App.Image = My.Resources.Warning_16
            App.ForeColor = Color.Crimson
            IxleZaGrid1.DisplayLayout.Appearances.Add(App)
        End If

        'Priorita
        Select Case CInt(e.Row.Cells("Priorita").Value)
            Case Core.NETCore.Communicator.Enums.MessagePriority.normal

            Case Core.NETCore.Communicator.Enums.MessagePriority.low


            Case Core.NETCore.Communicator.Enums.MessagePriority.high
                e.Row.Cells("Zprava").Appearance = IxleZaGrid1.DisplayLayout.Appearances("MessagePriority_High")
            Case Core.NETCore.Communicator.Enums.MessagePriority.critical
                e.Row.Cells("Zprava").Appearance = IxleZaGrid1.DisplayLayout.Appearances("MessagePriority_Critical")
        End Select

    End Sub


    ''' <summary>
    ''' The order is unread counts, then sort and grouping, then button state, so SetTlacitka sees
    ''' the loaded rows.
    ''' </summary>
    Private Sub IxleZaGrid1_OnAsyncLoadEnd() Handles IxleZaGrid1.OnAsyncLoadEnd

        'Počty hlášek
        RaiseEvent OnMessage(Core.NETCore.Communicator.Controller.UnreadMessages)

        'Jestliže je vybraná konverzace řadí se dle příjemce
        If DirectCast(Me.UltraToolbarsManager1.Tools("Konverzace"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked Then
            ' Sorts ascending on Konverzace with grouping on, and OutlookGroupBy with a hidden box
            ' groups the rows under each other party's name. In the other branch, clearing
            ' SortedColumns also drops the grouping.
            IxleZaGrid1.DisplayLayout.Bands(0).SortedColumns.Add("Konverzace", False, True)

            IxleZaGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            IxleZaGrid1.DisplayLayout.GroupByBox.Hidden = True
        Else
            IxleZaGrid1.DisplayLayout.Bands(0).SortedColumns.Clear()
        End If

        'aktualizovat tlačítka
        SetTlacitka()


    End Sub



    ''' <summary>
    ''' Keeps IsReaded in step with the selection.
    ''' </summary>
    Private Sub IxleZaGrid1_OnSelectionChange() Handles IxleZaGrid1.OnSelectionChange
        SetTlacitka()
    End Sub

    Private Sub TxtMessage_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtMessage.KeyDown
        ' KeyData includes modifiers, so Shift+Enter does not match and passes through. Plain
        ' Enter is suppressed so no line break is typed, and it sends only non-empty text.
        If e.KeyData = Keys.Enter Then
            e.SuppressKeyPress = True
            If TxtMessage.Text.Length > 0 Then Send()
        End If
    End Sub

    Private Sub TxtMessage_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtMessage.KeyUp
        If e.KeyData = Keys.Enter Then
            ' Clears on Enter release even when nothing was sent.
            TxtMessage.Clear()
        End If
    End Sub

    Private Sub TxtMessage_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMessage.ValueChanged
        ' Carriage returns are stripped and line feeds kept, and the send button is enabled only
        ' while text remains.
        TxtMessage.Text = Replace(TxtMessage.Text, vbCr, "")
        If TxtMessage.Text.Length > 0 Then
            btnSend.Enabled = True
        Else
            btnSend.Enabled = False
        End If

    End Sub

    Private Sub btnSend_Click(sender As System.Object, e As System.EventArgs) Handles btnSend.Click
        Send()
    End Sub

    ''' <summary>
    ''' The recipient is the third underscore-separated part of the combo's DataValue, read with
    ''' Val, where -1 means every user. Example: a third part of 42 calls SendMessageToUser for user
    ''' 42. Broadcasts use normal priority, while the single-user call passes no priority.
    ''' </summary>
    Private Sub Send()
        Dim iUserListID As Integer
        iUserListID = Val(Split(CboUzivatel.SelectedItem.DataValue.ToString, "_")(2))

        If iUserListID = -1 Then
            Core.NETCore.Communicator.Controller.SendMessageToAll(TxtMessage.Text, Core.NETCore.Communicator.Enums.MessagePriority.normal)
        Else

            Core.NETCore.Communicator.Controller.SendMessageToUser(TxtMessage.Text, iUserListID)
        End If

        TxtMessage.Clear()

        lblMessageSent.Visible = True
        ' DoEvents lets the label paint before the timer starts, and the label is hidden 500 ms
        ' later.
        System.Windows.Forms.Application.DoEvents()
        InfoTimer.Interval = 500
        InfoTimer.Start()
    End Sub

    ''' <summary>
    ''' Works as a one-shot timer, because its Tick handler stops it after hiding the label.
    ''' </summary>
    Private WithEvents InfoTimer As New System.Windows.Forms.Timer
    Private Sub InfoTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles InfoTimer.Tick
        lblMessageSent.Visible = False
        InfoTimer.Stop()
    End Sub

    ''' <summary>
    ''' Only MessageChange and MessageRead reload, and EventText is not used.
    ''' </summary>
    Private Sub SystemEvents_PrivateEventHandled(ByVal IDEvent As Core.NETCore.Events.Enums.EventsPrivate, ByVal EventText As String) Handles SystemEvents.PrivateEventHandled
        If IDEvent = Core.NETCore.Events.Enums.EventsPrivate.MessageChange Or _
            IDEvent = Core.NETCore.Events.Enums.EventsPrivate.MessageRead Then

            PopulateMessages()
        End If
    End Sub
End Class
