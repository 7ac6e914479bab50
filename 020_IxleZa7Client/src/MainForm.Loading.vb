' Builds and refreshes the main MDI window: version and caption labels, terminal mode, the menu or
' menu panel, the favorites popup read from the database, the centre and warehouse buttons, the
' fiscal toolbar item, the call-center label and the welcome, dashboard and communication-center
' child windows. The public Load_* methods implement IMainForm and are called from outside, and
' Load_Welcome marks the form as loaded. A FormPrivateEventsHandler raises private and global
' events that drive later refreshes: centre and warehouse changes, favorites reloads, call-center
' mode, connection state and incoming orders. On dispose, both handlers are detached before that
' event source is disposed.
Imports System.Reflection
Imports Ixleza
Imports System.ComponentModel
Imports IxleZa._7.Comunicator
Imports IxleZa._7.Client.Partneri
Imports IxleZa._7.Client.Pokladna
Imports IxleZa._7.Client.Pohledavky
Imports IxleZa._7.Client.Factoring
Imports IxleZa._7.Client.Zapocty
Imports IxleZa._7.Client.Smlouvy
Imports IxleZa._7.Client.InterniDoklady
Imports IxleZa._7.Client.Vydej
Imports IxleZa._7.Client.Inventura
Imports IxleZa._7.Client.Email
Imports IxleZa._7.Client.Ceny
Imports IxleZa._7.Client.Eshop
Imports IxleZa._7.Client.Nabidky
Imports IxleZa._7.Client.EDI
Imports IxleZa._7.Client.ObchodniPripady
Imports IxleZa._7.Client.Manager
Imports IxleZa._7.Client.Statistiky
Imports ixleza.callrecords
Imports IxleZa._7.Client.Uzivatel
Imports IxleZa._7.Objednavky
Imports IxleZa._7.Ixleza.NET.Core.Events
Imports IxleZa._7.Ixleza.NET.Core.Events.Enums
Imports Core.NETCore.UserInterface
Imports Core.NETCore.Events
Imports IxleZa.NET.Core.UserInterface
Imports IxleZa._7.Client.Strediska
Imports IxleZa._7.Client.Sklady
Imports IxleZa._7.Client.Skupiny
Imports Core.NETCore.Settings
Partial Public Class MainForm
    Inherits Ixleza.Controls.IMDIForm
    Implements Core.NETCore.UserInterface.IMainForm

    ''' <summary>
    ''' Set to True only at the end of Load_Welcome, so it stays False until the welcome window has
    ''' been shown.
    ''' </summary>
    Public Loaded As Boolean = False

    ''' <summary>
    ''' Raises both the private and the global events handled below, and WithEvents binds their
    ''' Handles clauses to it.
    ''' </summary>
    Private WithEvents SystemEvents As New Core.NETCore.Events.FormPrivateEventsHandler(True)

    ''' <summary>
    ''' The Handles-bound handlers are removed first, then the event source is disposed, so neither
    ''' handler runs on this disposed form.
    ''' </summary>
    Private Sub ThisDisposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        RemoveHandler SystemEvents.PrivateEventHandled, AddressOf EventsPrivate_NewPrivateEvent
        RemoveHandler SystemEvents.GlobalEventHandled, AddressOf EventsGlobal_eEventHandled

        SystemEvents.Dispose()
    End Sub

    ''' <summary>
    ''' Gives IMainForm callers the explorer bar inside MainFormMenu1.
    ''' </summary>
    Public ReadOnly Property GetMenuTree As Ixleza.Controls.IExplorerBar Implements IMainForm.GetMenuTree
        Get
            Return MainFormMenu1.ebMenu
        End Get
    End Property

    ''' <summary>
    ''' Created in the constructor; Load_InterfaceSetting calls its LoadPanes.
    ''' </summary>
    Private WithEvents Panels As MainDockingPanes
    ''' <summary>
    ''' Needs Core.CurrentConnection.mdCurrent, with its User and ConnectFile, to be set before the
    ''' form is constructed, because the terminal-mode check and the caption read them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Shows localized string 1, a colon and the full assembly version from
        ' My.Application.Info.
        lblVerze.Text = Translator.LocalizedString(1) & ": " & My.Application.Info.Version.ToString

        ' The current user's terminal-mode setting picks which of the two mode routines runs.
        If Core.Settings.User.UserInterface.TerminalModeON(Core.CurrentConnection.mdCurrent.User.ID) Then
            TerminalModeON()
        Else
            TermnialModeOFF()
        End If

        lblCaption.Text = "Ixleza.7 [" & Core.CurrentConnection.mdCurrent.ConnectFile.FileName & "]"

        Panels = New MainDockingPanes(ImdiDockControls1, Me, toolbarNavigation, "Panes")

    End Sub

    Public Sub Load_HlavniNabidka() Implements IMainForm.Load_HlavniNabidka
        MainFormMenu1.InitControl()
    End Sub
    ''' <summary>
    ''' Both lists are loaded before either refresh, and the centre is refreshed before the
    ''' warehouse, the same order the changeStredisko event uses.
    ''' </summary>
    Public Sub Load_StrediskaSklady() Implements IMainForm.Load_StrediskaSklady
        Load_Strediska()
        Load_Sklady()
        Refresh_Stredisko()
        Refresh_Sklad()
    End Sub
    Public Sub Load_VisualStyles() Implements IMainForm.Load_VisualStyles
        AppStyling.GetStyleList(toolbarNavigation.Tools("vStyle"))
    End Sub
    ''' <summary>
    ''' Rebuilds the pmOblibene popup from the current user's GLOBAL_Nabidka_Favorites rows in
    ''' SortIndex order, then adds the panel toggle and the settings entry. It also runs on the
    ''' ReloadOblibeneNabidky event, so tools left from an earlier call are reused.
    ''' </summary>
    Public Sub Load_Favorites() Implements IMainForm.Load_Favorites
        MainFormFavorites1.initfavorites()

        Dim tmpToolButton As Global.Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim pBar As Global.Infragistics.Win.UltraWinToolbars.PopupMenuTool = toolbarNavigation.Tools("pmOblibene")
        ' Only the popup's tool instances are cleared; tools already in toolbarNavigation.Tools
        ' stay and are updated in place below.
        pBar.Tools.Clear()

        ' The caption is VlastniNazev when it is non-empty, otherwise "Skupina : Nazev". Rows
        ' whose Klic is null or empty are skipped.
        Dim Cmd As New System.Data.SqlClient.SqlCommand("SELECT   Klic, case when LEN (isnull(VlastniNazev,'')) > 0 then VlastniNazev Else Skupina + ' : ' + Nazev end as Nazev, Shortcut, Popis,BeginGroup" & _
                   "      FROM       GLOBAL_Nabidka_Favorites WHERE    GLOBAL_Nabidka_Favorites.ID_Uzivatel=@ID_Uzivatel AND Klic is not null and klic != '' ORDER BY SortIndex", Core.NETCore.Database.Connection)
        Cmd.Parameters.AddWithValue("@ID_Uzivatel", Core.CurrentConnection.mdCurrent.User.ID)
        ' The reader is opened outside the Try, and the Finally closes the reader and the command
        ' even if building a tool throws.
        Dim rsetR As System.Data.SqlClient.SqlDataReader = Cmd.ExecuteReader
        Try
        Do While rsetR.Read
            ' The tool key is Klic plus "_FAV", so Klic "ABC" gives "ABC_FAV". A tool that already
            ' has that key gets new caption, shortcut and description instead of being created
            ' again.
            If Not toolbarNavigation.Tools.Exists(rsetR("Klic") & "_FAV") Then
                tmpToolButton = New Infragistics.Win.UltraWinToolbars.ButtonTool(rsetR("Klic") & "_FAV")
                ' Appending "" turns a DBNull column into an empty string before Trim and Val.
                tmpToolButton.SharedProps.Caption = Trim(rsetR("Nazev") & "")
                tmpToolButton.SharedProps.AppearancesSmall.Appearance.Image = My.Resources.Favorites
                ' Val of an empty or non-numeric value is 0, so a shortcut is set only for a
                ' positive number.
                If Val(rsetR("Shortcut") & "") > 0 Then tmpToolButton.SharedProps.Shortcut = Val(rsetR("Shortcut") & "")
                tmpToolButton.SharedProps.DescriptionOnMenu = Trim(rsetR("Popis") & "")
                toolbarNavigation.Tools.Add(tmpToolButton)
            Else
                toolbarNavigation.Tools(rsetR("Klic") & "_FAV").SharedProps.Caption = Trim(rsetR("Nazev") & "")
                If Val(rsetR("Shortcut") & "") > 0 Then toolbarNavigation.Tools(rsetR("Klic") & "_FAV").SharedProps.Shortcut = Val(rsetR("Shortcut") & "")
                toolbarNavigation.Tools(rsetR("Klic") & "_FAV").SharedProps.DescriptionOnMenu = Trim(rsetR("Popis") & "")
            End If
            ' Rows are added in query order. A BeginGroup value of 1 starts a new group before
            ' this item.
            pBar.Tools.AddTool(rsetR("Klic") & "_FAV")
            If Val(rsetR("BeginGroup") & "") = 1 Then pBar.Tools(rsetR("Klic") & "_FAV").InstanceProps.IsFirstInGroup = True

        Loop
        Finally
        Core.NETCore.Database.Close(rsetR, Cmd)
        End Try

        ' The toggle is created only once. Its checked state and the favorites panel's visibility
        ' come from the user setting at that point only, so later reloads keep whatever state the
        ' toggle has.
        If Not toolbarNavigation.Tools.Exists("mnFavoritesPanel") Then
            tmpToolButton = New Infragistics.Win.UltraWinToolbars.StateButtonTool("mnFavoritesPanel")
            tmpToolButton.SharedProps.Caption = "Zobrazit panel oblíbených položek"
            DirectCast(tmpToolButton, Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = Core.Settings.User.UserInterface.FavoritesPanel(Core.CurrentConnection.mdCurrent.User.ID)
            MainFormFavorites1.Visible = Core.Settings.User.UserInterface.FavoritesPanel(Core.CurrentConnection.mdCurrent.User.ID)

            toolbarNavigation.Tools.Add(tmpToolButton)
        End If
        ' The toggle and the settings entry each start their own group, which separates them from
        ' the favorites above.
        pBar.Tools.AddTool("mnFavoritesPanel")
        pBar.Tools("mnFavoritesPanel").InstanceProps.IsFirstInGroup = True

        If Not toolbarNavigation.Tools.Exists("mnSettingFavorites") Then
            tmpToolButton = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnSettingFavorites")
            tmpToolButton.SharedProps.Caption = Translator.LocalizedString(68)
            tmpToolButton.SharedProps.AppearancesSmall.Appearance.Image = My.Resources.Options_16
            toolbarNavigation.Tools.Add(tmpToolButton)
        End If
        pBar.Tools.AddTool("mnSettingFavorites")
        pBar.Tools("mnSettingFavorites").InstanceProps.IsFirstInGroup = True
    End Sub
    ''' <summary>
    ''' A failure at any step goes to the error handler and skips the remaining steps, including
    ''' Panels.LoadPanes.
    ''' </summary>
    Public Sub Load_InterfaceSetting() Implements IMainForm.Load_InterfaceSetting
        Try
            ' Exactly one of the tree menu and the menu panel is shown, depending on the personal
            ' setting.
            If Core.NETCore.Users.PersonalSettings.Setting.InterfaceMenuVisible Then
                MainFormMenu1.Visible = True
                MainFormMenuPanel1.Visible = False
            Else
                MainFormMenu1.Visible = False
                MainFormMenuPanel1.Visible = True
            End If
            btnUzivatel.Text = Core.CurrentConnection.mdCurrent.User.UserName & " (" & Core.NETCore.Users.Group.NazevSkupiny(Core.CurrentConnection.mdCurrent.User.IDGroup) & ")"

            If Core.NETCore.Users.User.PovolitZmenuStrediska(Core.CurrentConnection.mdCurrent.User.ID) Then
                btnStredisko.Enabled = True
                ' The disabled text colour is White when the user may change the centre and
                ' WhiteSmoke when they may not. The warehouse button below follows the same rule.
                btnStredisko.Appearance.ForeColorDisabled = Color.White
            Else
                btnStredisko.Enabled = False
                btnStredisko.Appearance.ForeColorDisabled = Color.WhiteSmoke
            End If

            If Core.NETCore.Users.User.PovolitZmenuSkladu(Core.CurrentConnection.mdCurrent.User.ID) Then
                btnSklad.Enabled = True
                btnSklad.Appearance.ForeColorDisabled = Color.White
            Else
                btnSklad.Enabled = False
                btnSklad.Appearance.ForeColorDisabled = Color.WhiteSmoke
            End If

            ' The Fiskal tool is hidden when the fiscal module is off and for type Switch2010, and
            ' shown for type FiskalniModul. Any other type leaves its visibility unchanged.
            Dim PouzivatFiskal As Boolean = Core.NETCore.Hardware.FiscalRegister.LoadFiskalSettings.PouzivatFiskalniModul

            If PouzivatFiskal = False Then
                toolbarNavigation.Tools("Fiskal").SharedProps.Visible = False
            Else
                If PouzivatFiskal = True Then
                    Select Case Core.NETCore.Hardware.FiscalRegister.LoadFiskalSettings.FiskalType
                        Case Core.NETCore.Hardware.FiscalRegister.FiskalType.FiskalniModul

                            toolbarNavigation.Tools("Fiskal").SharedProps.Visible = True
                        Case Core.NETCore.Hardware.FiscalRegister.FiskalType.Switch2010

                            toolbarNavigation.Tools("Fiskal").SharedProps.Visible = False
                    End Select
                End If
            End If

            ' Uses the same label logic as the Global_PrisloPotvrzeniPovelSmsouboru event handler.
            If Core.Settings.User.ConatactCenter.CallCenterModeActive(Core.CurrentConnection.mdCurrent.User.ID) Then
                lblCallCenter.Text = "(CC)"
                lblCallCenter.Visible = True
            Else
                lblCallCenter.Text = ""
                lblCallCenter.Visible = False
            End If

            Panels.LoadPanes()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Initialises both system-message controls, then calls ShowEshopOrders.
    ''' </summary>
    Public Sub Load_Communicator() Implements IMainForm.Load_Communicator
        CtlSystemMessages1.InitControl()
        CtlSystemMessages2.InitControl()

        ShowEshopOrders()
    End Sub
    ''' <summary>
    ''' The Nothing check must come before IsDisposed, which would throw on Nothing. Either case
    ''' creates a new frmWelcome, registers it through AddForm and names it. Loaded is set only
    ''' after it is shown.
    ''' </summary>
    Public Sub Load_Welcome() Implements IMainForm.Load_Welcome
        If Welcome Is Nothing Then
            Welcome = New frmWelcome
            AddForm(Welcome)
            Welcome.Name = "frmWelcome"
        End If
        If Welcome.IsDisposed Then
            Welcome = New frmWelcome
            AddForm(Welcome)
            Welcome.Name = "frmWelcome"
        End If

        Welcome.Show()
        Welcome.BringToFront()

        Loaded = True
    End Sub
    ''' <summary>
    ''' Uses the same create-if-missing-or-disposed pattern as Load_Welcome, naming the dashboard
    ''' "Osobní panel".
    ''' </summary>
    Public Sub Load_DashBoard()
        If Dashboard Is Nothing Then
            Dashboard = New IxleZa._7.Dashboard.Dashboard
            AddForm(Dashboard)
            Dashboard.Name = "Osobní panel"
        End If
        If Dashboard.IsDisposed Then
            Dashboard = New IxleZa._7.Dashboard.Dashboard
            AddForm(Dashboard)
            Dashboard.Name = "Osobní panel"
        End If
        Dashboard.Show()
        Dashboard.BringToFront()
    End Sub
    ''' <summary>
    ''' The communication center gets the same name, "Osobní panel", as the dashboard.
    ''' </summary>
    Public Sub LoadCommCenter()
        If CommCenter Is Nothing Then
            CommCenter = New IxleZa.Comunicator.frmCommCenter
            AddForm(CommCenter)
            CommCenter.Name = "Osobní panel"
        End If
        If CommCenter.IsDisposed Then
            CommCenter = New IxleZa.Comunicator.frmCommCenter
            AddForm(CommCenter)
            CommCenter.Name = "Osobní panel"
        End If
        CommCenter.Show()
        CommCenter.BringToFront()
    End Sub

    ''' <summary>
    ''' Events that arrive after disposal are ignored. A centre change refreshes the centre and then
    ''' the warehouse. A change to the user's centre-change permission refreshes the centre and
    ''' reloads the warehouse list. A warehouse change refreshes only the warehouse.
    ''' </summary>
    Private Sub EventsPrivate_NewPrivateEvent(ByVal IDEvent As Core.NETCore.Events.Enums.EventsPrivate, ByVal EventText As String) Handles SystemEvents.PrivateEventHandled
        If Me.IsDisposed Then Exit Sub

        Select Case IDEvent
            Case Core.NETCore.Events.Enums.EventsPrivate.changeStredisko
                Call Refresh_Stredisko()
                Call Refresh_Sklad()
            Case Core.NETCore.Events.Enums.EventsPrivate.Users_PovolitZmenuStrediska_Changed
                Call Refresh_Stredisko()
                Call Load_Sklady()
            Case Core.NETCore.Events.Enums.EventsPrivate.changeSklad
                Call Refresh_Sklad()
            Case Core.NETCore.Events.Enums.EventsPrivate.Stredisko_ResetCCMode
                ' SetCCMode and ResetCCMode build the same text from the session's IDs, so centre
                ' number 12 and warehouse number 3 give "CC-MODE (12|3)". The label's visibility
                ' is not changed here.
                lblCallCenter.Text = "CC-MODE (" & Core.NETCore.Strediska.Stredisko.CisloStrediska(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko) & "|" & Core.NETCore.Warehouse.Sklady.CisloSkladu(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad) & ")"
            Case Core.NETCore.Events.Enums.EventsPrivate.Stredisko_SetCCMode
                lblCallCenter.Text = "CC-MODE (" & Core.NETCore.Strediska.Stredisko.CisloStrediska(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko) & "|" & Core.NETCore.Warehouse.Sklady.CisloSkladu(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad) & ")"
            Case Core.NETCore.Events.Enums.EventsPrivate.ReloadOblibeneNabidky
                Call Load_Favorites()
                Exit Sub
            ' Re-reads the call-center setting as Load_InterfaceSetting does, then refreshes the
            ' e-shop orders.
            Case Core.NETCore.Events.Enums.EventsPrivate.Global_PrisloPotvrzeniPovelSmsouboru
                If Core.Settings.User.ConatactCenter.CallCenterModeActive(Core.CurrentConnection.mdCurrent.User.ID) Then
                    lblCallCenter.Text = "(CC)"
                    lblCallCenter.Visible = True
                Else
                    lblCallCenter.Text = ""
                    lblCallCenter.Visible = False
                End If
                ShowEshopOrders()

        End Select
    End Sub

    ''' <summary>
    ''' Starts False. The first SystemOnline event therefore applies the online look, while a
    ''' SystemOffLine event arriving before any online event changes nothing.
    ''' </summary>
    Private IsOnLine As Boolean = False

    Private Sub EventsGlobal_eEventHandled(ByVal IDEvent As Core.NETCore.Events.Enums.Events, ByVal ReceiveType As Core.NETCore.Events.Enums.EventReceiveType) Handles SystemEvents.GlobalEventHandled
        Select Case IDEvent
            ' Each branch acts only on a real state change. Its appearance object is built the
            ' first time it is needed and reused after that.
            Case Core.NETCore.Events.Enums.Events.SystemOffLine                           '-99
                If IsOnLine Then
                    IsOnLine = False

                    If AppearanceOffLine Is Nothing Then
                        AppearanceOffLine = New Infragistics.Win.Appearance("SystemOffline")
                        AppearanceOffLine.BackColor = Color.Transparent
                        AppearanceOffLine.BackColor2 = Color.Transparent
                        AppearanceOffLine.TextVAlign = Infragistics.Win.VAlign.Middle

                        AppearanceOffLine.ForeColor = Color.White
                        AppearanceOffLine.Image = My.Resources.offline_16
                    End If

                    lblConnectionState.Text = "OFF-LINE"
                    lblConnectionState.Appearance = AppearanceOffLine
                End If

            Case Core.NETCore.Events.Enums.Events.SystemOnline                            '-98
                If Not IsOnLine Then
                    IsOnLine = True
                    If AppearanceOnLine Is Nothing Then
                        AppearanceOnLine = New Infragistics.Win.Appearance("SystemOnline")
                        AppearanceOnLine.BackColor = Color.Transparent
                        AppearanceOnLine.BackColor2 = Color.Transparent
                        AppearanceOnLine.TextVAlign = Infragistics.Win.VAlign.Middle
                        AppearanceOnLine.ForeColor = Color.White
                        AppearanceOnLine.Image = My.Resources.online_16

                    End If
                    ' Shows the connect file's server and database, for example "ON-LINE
                    ' (srv.db)".
                    lblConnectionState.Text = "ON-LINE (" & Core.CurrentConnection.mdCurrent.ConnectFile.DBServerName & "." & Core.CurrentConnection.mdCurrent.ConnectFile.DBDatabaseName & ")"
                    lblConnectionState.Appearance = AppearanceOnLine
                End If
            ' The order dialog opens only if the user's setting asks for it, and the order list is
            ' refreshed either way. An EDI order only refreshes the list.
            Case Core.NETCore.Events.Enums.Events.Eshop_Order_Received
                If Core.Settings.User.Orders.ShowDialogOnEshopOrderReceived(Core.CurrentConnection.mdCurrent.User.ID) Then
                    Core.NETCore.Objednavky.Odberatele.Objednavka.GetInterface.UIShowEshopOrderDialog()
                End If
                ShowEshopOrders()
            Case Core.NETCore.Events.Enums.Events.EdiOrderReceive
                ShowEshopOrders()
        End Select
    End Sub

    Private WithEvents BGEshopOrders As New System.ComponentModel.BackgroundWorker

End Class
