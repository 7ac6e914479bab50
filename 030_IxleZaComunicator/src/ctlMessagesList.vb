' Shows the current user's recent messages from the NETCOM_Messages table in a grid with a
' toolbar, and reloads them when toolbar clicks or global and private system events ask for it.
' PopulateMessages builds the SQL from the Konverzace and Archiv toggles and passes it to
' IxleZaGrid1.LoadDataAsync. It then sets the grouping, updates the buttons through SetTlacitka
' and raises OnMessage. The grid's InitializeLayout and InitializeRow handlers style the columns
' and pick each row's icon from ID_Typ, the sender and Priorita. A selection change updates the
' buttons and raises OnSelect, and the shared SystemEvents handler is enabled only after the first
' load and is detached and disposed with the control.
Imports Infragistics.Win, Infragistics.Win.UltraWinGrid, Infragistics.Win.UltraWinToolbars
Imports Core
Imports Core.NETCore.Language, Core.NETCore.Communicator.Controller
Imports Core.NETCore.UI
Imports Core.NETCore.Events

Public Class ctlMessagesList

#Region " Declare "
    ''' <summary>
    ''' Raised after every reload attempt, failed ones included, carrying the value of
    ''' UnreadMessages.
    ''' </summary>
    Public Event OnMessage(e As MessagesStatsInfo)
    Public Event OnSelect(ByVal ID As Integer)
    ''' <summary>
    ''' Created with False and only enabled at the end of Ixleza_InitComponent, so event-driven
    ''' reloads come after the first explicit load.
    ''' </summary>
    Private WithEvents SystemEvents As New FormPrivateEventsHandler(False)
#End Region


#Region "Initialize"
    Public Sub Ixleza_InitComponent()
        If Me.DesignMode = True Then Exit Sub 'v podmínkách designu

        ' The list is filled and the buttons are set before system events are switched on; this
        ' keeps the initial load from racing with an event-triggered reload.
        Call PopulateMessages()
        Call SetTlacitka()

        SystemEvents.EventsEnabled = True 'registruje systémové události
    End Sub
#End Region


#Region " objkect disposing "
    Private Sub ThisDisposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' The handlers are detached before SystemEvents is disposed, so no reload is routed into a
        ' control that is already disposed.
        RemoveHandler SystemEvents.GlobalEventHandled, AddressOf eh_eEventHandled
        RemoveHandler SystemEvents.PrivateEventHandled, AddressOf SystemEvents_PrivateEventHandled
        SystemEvents.Dispose()
    End Sub

#End Region

#Region " System Events "
    Private Sub eh_eEventHandled(ByVal IDEvent As NETCore.Events.Enums.Events, ByVal ReceiveType As NETCore.Events.Enums.EventReceiveType) Handles SystemEvents.GlobalEventHandled

        If Me.DesignMode = True Then Exit Sub 'v podmínkách designu

        ' Events can still arrive while the control is being torn down; this check stops them from
        ' touching the grid.
        If Me.IsDisposed Then Exit Sub

        ' Three events lead to the same full reload, and any other global event is ignored.
        Select Case IDEvent
            Case NETCore.Events.Enums.Events.EventMessageReceive
                Call PopulateMessages()
            Case NETCore.Events.Enums.Events.EventGoOnline_DoRefreshUI
                Call PopulateMessages()
            Case NETCore.Events.Enums.Events.EventUserNMessageRead_DoRefreshUI
                Call PopulateMessages()
        End Select

    End Sub

    Private Sub PopulateMessages()

        If Me.DesignMode = True Then Exit Sub 'v podmínkách designu

        ' Holds the Konverzace toggle, which changes both the row filter and the grid grouping
        ' below.
        Dim bSlouceni As Boolean

        bSlouceni = CType(UltraToolbarsManager1.Tools("Konverzace"), StateButtonTool).Checked

        Try
            Dim sSQL, sTmpSQL As String

            ' The inner query takes every message from the last seven days by the server clock. It
            ' replaces nulls with -1 or 0 so that the outer filters and the row icons can compare
            ' plain numbers.
            sTmpSQL = " SELECT      " & _
            "					NETCOM_Messages.ID, " & _
            "					isnull(NETCOM_Messages.ID_Typ,-1) as ID_Typ, " & _
            "					isnull(NETCOM_Messages.ID_Odesilatel,-1) as ID_Odesilatel , " & _
            "					isnull(NETCOM_Messages.ID_Prijemce,-1) as ID_Prijemce , " & _
            "					isnull(NETCOM_Messages.Priorita,0) as Priorita, " & _
            "					isnull(NETCOM_Messages.IsReaded,0) as IsReaded, " & _
            "					CASE WHEN isnull(NETCOM_Messages.IsReaded,0)=0 THEN 0 ELSE 1 END as IDRowIndicator, " & _
            "					CASE WHEN isnull(ID_Odesilatel,-1)=" & CurrentConnection.mdCurrent.User.ID & " THEN Prijemce.Uzivatel ELSE Odesilatel.Uzivatel END as Konverzace , " & _
            "										CASE WHEN isnull(ID_Odesilatel,-1)=" & CurrentConnection.mdCurrent.User.ID & " THEN 'Já' ELSE isnull(Odesilatel.Uzivatel,'') END as Odeslal, " & _
            "					REPLACE(REPLACE(NETCOM_Messages.Text, CHAR(13), ','), CHAR(10), '')  as Zprava, " & _
            "					'' as Ikona, " & _
            "					'' as Link, " & _
            "					NETCOM_Messages.Datum, " & _
            "					CASE " & _
            "					WHEN isnull(NETCOM_Messages.ID_Typ,-1) > " & eMessageDirectionType.Private & " THEN 'System' " & _
            "					WHEN isnull(NETCOM_Messages.ID_Typ,-1) = " & eMessageDirectionType.Public & " THEN 'Public' " & _
            "					WHEN isnull(NETCOM_Messages.ID_Typ,-1) = " & eMessageDirectionType.Private & " THEN 'Private' " & _
            "					ELSE '' END as MsgType " & _
            "FROM			NETCOM_Messages With (nolock)          " & _
            "					LEFT JOIN " & _
            "					v_UZIVATELE_Jmeno Odesilatel with (nolock) " & _
            "					ON NETCOM_Messages.ID_Odesilatel=Odesilatel.ID " & _
            "					LEFT JOIN " & _
            "					v_UZIVATELE_Jmeno Prijemce with (nolock) " & _
            "					ON NETCOM_Messages.ID_Prijemce=Prijemce.ID " & _
            "WHERE      Datum >= DATEADD(day,-7,GetDate()) "

            sSQL = sTmpSQL

            If bSlouceni = True Then

                ' Each filter wraps the previous query as derived table DTBL, so it can use
                ' computed aliases such as the isnull'ed ID_Prijemce and IsReaded. In conversation
                ' mode the filter keeps messages the current user sent or received with ID_Typ
                ' equal to 1, and Archiv is ignored.
                sSQL = "SELECT * FROM (" & sSQL & ") DTBL WHERE (ID_Prijemce=" & CurrentConnection.mdCurrent.User.ID & _
                            " OR ID_Odesilatel=" & CurrentConnection.mdCurrent.User.ID & ") AND ID_Typ=" & 1

            Else

                ' Outside conversation mode only messages received by the current user are kept.
                sSQL = "SELECT * FROM (" & sSQL & ") DTBL WHERE isnull(ID_Prijemce,-1)=" & CurrentConnection.mdCurrent.User.ID & " "

                ' With Archiv unchecked, the list is narrowed further to unread messages.
                If CType(UltraToolbarsManager1.Tools("Archiv"), StateButtonTool).Checked = False Then
                    sSQL = "SELECT * FROM (" & sSQL & ") DTBL WHERE IsReaded = 0 "
                End If

            End If

            ' Sorting is applied around all the filters, so rows come highest ID first whichever
            ' branch ran.
            sSQL = "SELECT  * FROM (" & sSQL & ") DTBL ORDER BY ID Desc "

            IxleZaGrid1.LoadDataAsync(sSQL, True, Nothing)

            If bSlouceni Then
                ' Groups the rows by Konverzace. The GroupByBox is hidden, so the user cannot
                ' change this grouping.
                IxleZaGrid1.DisplayLayout.Bands(0).SortedColumns.Add("Konverzace", False, True)
                IxleZaGrid1.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
                IxleZaGrid1.DisplayLayout.GroupByBox.Hidden = True
            Else
                ' Clearing the sorted columns removes the Konverzace grouping that a previous
                ' conversation-mode load added.
                IxleZaGrid1.DisplayLayout.Bands(0).SortedColumns.Clear()
            End If

            Call SetTlacitka()

        Catch ex As Exception
            Call ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod())
        Finally
            ' Placed in Finally so listeners get OnMessage even when building or loading the query
            ' throws.
            RaiseEvent OnMessage(UnreadMessages)
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Enables the toolbar tools from the row count, the selection and the mode; it runs after each
    ''' reload and on every selection change.
    ''' </summary>
    Private Sub SetTlacitka()
        If Me.DesignMode = True Then Exit Sub 'v podmínkách designu

        ' An empty grid disables all three row actions.
        If IxleZaGrid1.Rows.Count = 0 Then
            UltraToolbarsManager1.Tools("IsReaded").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("ReadAll").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("CopyClipboard").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("ReadAll").SharedProps.Enabled = True
            If IxleZaGrid1.Selected.Rows.Count > 0 Then
                UltraToolbarsManager1.Tools("IsReaded").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools("IsReaded").SharedProps.Enabled = False
            End If
            UltraToolbarsManager1.Tools("CopyClipboard").SharedProps.Enabled = True
        End If

        ' Conversation mode overrides the settings above: Archiv, IsReaded and ReadAll are
        ' disabled whatever the rows or selection, while CopyClipboard keeps its earlier state.
        If CType(UltraToolbarsManager1.Tools("Konverzace"), StateButtonTool).Checked = True Then
            UltraToolbarsManager1.Tools("Archiv").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("IsReaded").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("ReadAll").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("Archiv").SharedProps.Enabled = True
        End If


    End Sub

#Region "Grid Events"
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout

        If Me.DesignMode = True Then Exit Sub 'v podmínkách designu

        Try

            e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

            e.Layout.Override.SelectedCellAppearance.ImageVAlign = Infragistics.Win.VAlign.Top

            ' Columns 0 to 7 are hidden by position, which relies on the inner SELECT's column
            ' order; inserting a column before Konverzace would hide the wrong one.
            With e.Layout.Bands(0)
                .ColHeadersVisible = False

                .Columns(0).Hidden = True 'ID
                .Columns(1).Hidden = True 'ID_Typ
                .Columns(2).Hidden = True 'ID_Odesilatel
                .Columns(3).Hidden = True 'ID_Prijemce
                .Columns(4).Hidden = True 'Priorita
                .Columns(5).Hidden = True 'IsReaded
                .Columns(6).Hidden = True 'IDRowIndicator
                .Columns(7).Hidden = True 'Konverzace

                ' Removes the indent of rows under group rows in conversation mode.
                .IndentationGroupByRow = 0

                ' Rows grow up to three lines, and CharacterEllipsis on Zprava trims anything
                ' longer.
                .Override.RowSizingAutoMaxLines = 3


                .Override.BorderStyleRow = UIElementBorderStyle.None
                .Override.BorderStyleCell = UIElementBorderStyle.Solid


                With .Columns("Ikona")
                    .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    .CellAppearance.ImageVAlign = VAlign.Top
                    .CellMultiLine = DefaultableBoolean.True
                End With

                'Zprava,             "Zpráva"
                With .Columns("Zprava")
                    .CellAppearance.ForeColor = Color.Black
                    .CellMultiLine = DefaultableBoolean.True
                    .CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Top
                    .CellAppearance.TextTrimming = Infragistics.Win.TextTrimming.CharacterEllipsis
                End With


                With .Columns("MsgType")
                    .Hidden = True
                End With

                'Odesláno,             "Odesláno", 60);
                With .Columns("Datum")
                    .CellAppearance.ForeColor = Color.DimGray
                    .CellAppearance.FontData.SizeInPoints = 8
                    .CellAppearance.TextHAlign = HAlign.Right
                    .Format = "dd.MM.yyyy (HH:mm)"
                    .CellAppearance.FontData.Bold = DefaultableBoolean.True

                    .MinWidth = 90

                End With

                'Odeslal,             "Odeslal", 50);
                With .Columns("Odeslal")
                    .CellAppearance.ForeColor = Color.FromArgb(1, 91, 141)
                    .CellAppearance.FontData.SizeInPoints = 8
                    .CellAppearance.TextHAlign = HAlign.Left
                    .CellAppearance.FontData.Bold = DefaultableBoolean.True
                End With

            End With

        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "ToolStrip Events"
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        ' Aktualizovat, Archiv and Konverzace just reload, because PopulateMessages reads the
        ' toggle states itself.
        Select Case e.Tool.Key
            Case "Aktualizovat"
                PopulateMessages()
            Case "Archiv"
                PopulateMessages()
            Case "Konverzace"
                PopulateMessages()
            Case "IsReaded"
                ' Marks the grid's selected ID as read, reloads and then posts EventRefreshUI for
                ' other listeners.
                NETCore.Communicator.Controller.MarkAsRead(IxleZaGrid1.SelectedID)
                PopulateMessages()
                UI.UIPrivate.AddEvent(Enums.EventsPrivate.EventRefreshUI)
            Case "ReadAll"
                ' Calls MarkAllAsRead with True and then with False. There is no direct reload
                ' here, so the list is refreshed only if EventRefreshUI reaches
                ' SystemEvents_PrivateEventHandled.
                NETCore.Communicator.Controller.MarkAllAsRead(True)
                NETCore.Communicator.Controller.MarkAllAsRead(False)
                UI.UIPrivate.AddEvent(Enums.EventsPrivate.EventRefreshUI)
            Case "CopyClipboard"
                Try
                    Clipboard.Clear()
                    ' Copies Zprava of the first selected row, which is the flattened text from
                    ' the query; any exception, such as when no row is selected, goes to
                    ' ErrorHandler.
                    Clipboard.SetDataObject(IxleZaGrid1.Selected.Rows(0).Cells("Zprava").Value)
                Catch ex As Exception
                    Call ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod())
                End Try
        End Select
    End Sub
#End Region

#Region "Grid Events"

    Private Sub IxleZaGrid1_InitializeRow(sender As Object, e As InitializeRowEventArgs) Handles IxleZaGrid1.InitializeRow


        If Me.DesignMode = True Then Exit Sub 'v podmínkách designu

        ' Each named appearance is created once per layout. The Exists checks stop later rows from
        ' adding the same key twice.
        If ((IxleZaGrid1.DisplayLayout.Appearances).Exists("MessageType_PrivateIn")) = False Then
            Dim appPrivateIn As Appearance
            appPrivateIn = New Appearance("MessageType_PrivateIn")
            appPrivateIn.Image = My.Resources.user
            IxleZaGrid1.DisplayLayout.Appearances.Add(appPrivateIn)
        End If

        If ((IxleZaGrid1.DisplayLayout.Appearances).Exists("MessageType_PrivateOut")) = False Then
            Dim appPrivateOut As Appearance
            appPrivateOut = New Appearance("MessageType_PrivateOut")
            appPrivateOut.Image = My.Resources.user
            IxleZaGrid1.DisplayLayout.Appearances.Add(appPrivateOut)
        End If

        If ((IxleZaGrid1.DisplayLayout.Appearances).Exists("MessageType_PublicIn")) = False Then
            Dim appPublicIn As Appearance
            appPublicIn = New Appearance("MessageType_PublicIn")
            appPublicIn.Image = My.Resources.users
            IxleZaGrid1.DisplayLayout.Appearances.Add(appPublicIn)
        End If

        If ((IxleZaGrid1.DisplayLayout.Appearances).Exists("MessageType_PublicOut")) = False Then
            Dim appPublicOut As Appearance
            appPublicOut = New Appearance("MessageType_PublicOut")
            appPublicOut.Image = My.Resources.users
            IxleZaGrid1.DisplayLayout.Appearances.Add(appPublicOut)
        End If

        If ((IxleZaGrid1.DisplayLayout.Appearances).Exists("MessageType_System")) = False Then
            Dim appSystem As Appearance
            appSystem = New Appearance("MessageType_System")
            appSystem.Image = My.Resources.mail
            IxleZaGrid1.DisplayLayout.Appearances.Add(appSystem)
        End If

        If ((IxleZaGrid1.DisplayLayout.Appearances).Exists("MessageType_System_HP")) = False Then
            Dim appSystemHp As Appearance
            appSystemHp = New Appearance("MessageType_System_HP")
            appSystemHp.Image = My.Resources.warning
            IxleZaGrid1.DisplayLayout.Appearances.Add(appSystemHp)
        End If


        ' ID_Typ is never null here, because the query maps a null to -1, which then falls into
        ' Case Else.
        Select Case CType(e.Row.Cells("ID_Typ").Value, NETCore.Communicator.Controller.eMessageDirectionType)
            Case NETCore.Communicator.Controller.eMessageDirectionType.Private
                ' Val of the value joined with "" yields a number even for DBNull, where it gives
                ' 0. The PrivateIn appearance is used when the current user is the sender, and
                ' PrivateOut otherwise.
                If Val(e.Row.Cells("ID_Odesilatel").Value & "") = CurrentConnection.mdCurrent.User.ID Then
                    e.Row.Cells("Ikona").Appearance = IxleZaGrid1.DisplayLayout.Appearances("MessageType_PrivateIn")
                Else

                    e.Row.Cells("Ikona").Appearance = IxleZaGrid1.DisplayLayout.Appearances("MessageType_PrivateOut")

                End If
            Case NETCore.Communicator.Controller.eMessageDirectionType.Public
                If Val(e.Row.Cells("ID_Odesilatel").Value & "") = CurrentConnection.mdCurrent.User.ID Then
                    e.Row.Cells("Ikona").Appearance = IxleZaGrid1.DisplayLayout.Appearances("MessageType_PublicIn")
                Else

                    e.Row.Cells("Ikona").Appearance = IxleZaGrid1.DisplayLayout.Appearances("MessageType_PublicOut")

                End If
            Case Else
                ' All other types choose by Priorita, which the query turns from null into 0.
                ' Values 0 and 1 get the mail image, 2 and 3 the warning image, and any other
                ' value leaves Ikona without an appearance.
                Select Case CInt(e.Row.Cells("Priorita").Value)
                    Case 0
                        e.Row.Cells("Ikona").Appearance = IxleZaGrid1.DisplayLayout.Appearances("MessageType_System")
                    Case 1
                        e.Row.Cells("Ikona").Appearance = IxleZaGrid1.DisplayLayout.Appearances("MessageType_System")
                    Case 2
                        e.Row.Cells("Ikona").Appearance = IxleZaGrid1.DisplayLayout.Appearances("MessageType_System_HP")

                    Case 3
                        e.Row.Cells("Ikona").Appearance = IxleZaGrid1.DisplayLayout.Appearances("MessageType_System_HP")
                End Select

        End Select


    End Sub

    ''' <summary>
    ''' Updates the buttons first and then tells listeners the grid's SelectedID.
    ''' </summary>
    Private Sub IxleZaGrid1_OnSelectionChange() Handles IxleZaGrid1.OnSelectionChange
        If Me.DesignMode = True Then Exit Sub 'v podmínkách designu

        SetTlacitka()

        RaiseEvent OnSelect(IxleZaGrid1.SelectedID)

    End Sub


#End Region

#Region "System Events"

    Private Sub SystemEvents_PrivateEventHandled(ByVal IDEvent As NETCore.Events.Enums.EventsPrivate, ByVal EventText As String) Handles SystemEvents.PrivateEventHandled
        If Me.DesignMode = True Then Exit Sub 'v podmínkách designu

        ' Both EventRefreshUI and EventDocumentSave cause a full reload, and every other private
        ' event is ignored.
        If IDEvent = Enums.EventsPrivate.EventRefreshUI Or _
        IDEvent = Enums.EventsPrivate.EventDocumentSave Then

            Call PopulateMessages()

        End If
    End Sub


#End Region


End Class
