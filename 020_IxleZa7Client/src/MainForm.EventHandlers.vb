Option Strict On

Imports System.ComponentModel

Imports Core
Imports Core.NETCore.Objednavky.Odberatele

Imports [Shared] = Core.NETCore

Partial Public Class MainForm
    Inherits Ixleza.Controls.IMDIForm
    Implements Core.NETCore.UserInterface.IMainForm


    ''' <summary>
    ''' Groups the values OpenFormArg carries: a key, a new-window flag and a thread.
    ''' </summary>
    Private Class OpenFormArg
        Private _Key As String = ""
        Private _NewWindow As Boolean = False
        Private _THR As System.Threading.Thread = Nothing
        Public Property Key() As String
            Get
                Return _Key

            End Get
            Set(ByVal value As String)
                _Key = value

            End Set
        End Property
        Public Property NewWindow() As Boolean
            Get
                Return _NewWindow

            End Get
            Set(ByVal value As Boolean)
                _NewWindow = value

            End Set
        End Property
        Public Property THR() As Threading.Thread
            Get
                Return _THR

            End Get
            Set(ByVal value As Threading.Thread)
                _THR = value

            End Set
        End Property

    End Class

#Region " Windows Form Designer generated code "

#End Region

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If Core.Settings.User.UserInterface.DotazPredUkoncenim(Core.CurrentConnection.mdCurrent.User.ID) = True Then

            'dotaz na odhlášení 
            Dim DR As MsgBoxResult = Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(133), MsgBoxStyle.YesNo, , "")

            ' Answering No stops the close here, so the drawer, the window state and the panes are
            ' not touched.
            If DR = MsgBoxResult.No Then
                e.Cancel = True
                Exit Sub
            End If

        End If

        ' The drawer is handled only when the cash system is in use and the drawer is locked by
        ' this same user. A drawer locked by someone else is left as it is.
        Dim PSSettings As Core.NETCore.Hardware.CashDesk.PokladniSystemySetting = Core.NETCore.Hardware.CashDesk.LoadPSSettings
        'nezapomenout odemknout, může totiž vypadnou proud.

        If PSSettings.PouzivatPokladniSystem = True AndAlso Core.NETCore.Hardware.CashDesk.IsKasaLocked = True AndAlso Core.NETCore.Hardware.CashDesk.KasaLockedForUserID = Core.CurrentConnection.mdCurrent.User.ID Then
            Dim DR3 As MsgBoxResult = Ixleza.Controls.UI.MsgboxTranslated("Máte blokovanou pokladní zásuvku! Přejete si zásuvku odblokovat pro ostatní uživatele ?", MsgBoxStyle.YesNo)
            If DR3 = MsgBoxResult.Yes Then
                Dim DR4 As MsgBoxResult = Ixleza.Controls.UI.MsgboxTranslated("Přejete si pokladní zásuvku nyní otevřít ?", MsgBoxStyle.YesNo)
                If DR4 = MsgBoxResult.Yes Then
                    ' The settings are loaded again before opening. Only the Quido interface opens
                    ' the tray; with any other interface nothing opens, but the unlock below still
                    ' runs.
                    Dim PSSettings2 As Core.NETCore.Hardware.CashDesk.PokladniSystemySetting = Core.NETCore.Hardware.CashDesk.LoadPSSettings
                    Select Case PSSettings2.InterfaceType
                        Case Core.NETCore.Hardware.CashDesk.InterfaceType.Quido
                            Core.NETCore.Hardware.CashDesk.Quido.Control.OpenTray()

                    End Select
                End If
                ' This runs whenever the first question gets Yes, whether or not the drawer was
                ' opened. Answering No to the first question leaves the drawer locked for other
                ' users.
                Core.NETCore.Hardware.CashDesk.KasaUnLock()
            End If
        End If

        ' Saved on every confirmed close and restored into WindowState in frmMain_Load.
        CurrentConnection.LastUsedSettings.MainFormWindowState = Me.WindowState

        Panels.SavePanes()

        ' Retry skips ExitApplication so the application can restart. Any other DialogResult ends
        ' the whole application.
        If Me.DialogResult = Windows.Forms.DialogResult.Retry Then
            'pokud chceme pouze restart aplikace - nyní pouze offline module - u operačk by měly být nahrazeny jinýn typem 
        Else
            'jinak pouze zavřeme
            IxlezaApplicationFramework.AppFramework.ActiveFramework.ExitApplication(False)
        End If

    End Sub

#Region "MainFormPanel1"
#Region "Přepínání záložek boxu"

    Private Sub UltraTabControl2_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs)
        Try

            ' Index 0 switches to public chat and index 1 to messages. Other tabs do nothing, and
            ' any exception is passed to the error handler.
            Select Case e.Tab.Index
                Case 0
                    'tlačítko pro přepnutí na public chat
                    Core.NETCore.Events.UI.UIPrivate.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.SwitchToPublicChat)

                Case 1
                    'tlačítko pro přepnutí na privátní zprávy

                    Core.NETCore.Events.UI.UIPrivate.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.SwitchToMessages)
            End Select

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

#End Region

#End Region

#Region "Menu events"
    Private Sub MainFormMenu1_OnMenuClose() Handles MainFormMenu1.OnMenuClose
        ' Layout is held until the three visibility changes are done, so the form is laid out only
        ' once.
        Me.SuspendLayout()
        MainFormMenu1.Visible = False
        MainFormMenuPanel1.Visible = True
        UltraSplitter1.Visible = False
        ' The choice is stored in the personal settings, so it also applies to later sessions.
        Core.NETCore.Users.PersonalSettings.Setting.InterfaceMenuVisible = False
        Me.ResumeLayout()
    End Sub

    Private Sub MainFormMenuPanel1_OnMenuShow() Handles MainFormMenuPanel1.OnMenuShow
        Me.SuspendLayout()
        MainFormMenu1.Visible = True
        MainFormMenuPanel1.Visible = False
        UltraSplitter1.Visible = True
        Core.NETCore.Users.PersonalSettings.Setting.InterfaceMenuVisible = True
        Me.ResumeLayout()
    End Sub

    Private Sub CtlMenu1_OnSelect(ByVal Key As String, ByVal NewWin As Boolean) Handles MainFormMenu1.OnSelect
        RunModule(Key, NewWin)
    End Sub

#End Region

#Region "MainFormPanel1"
    Private Sub ShowWarnInfo(ByVal Text As String)
        'Texty na panelu varování 
        lblWarnInfo.Text = Text
        lblWarnInfo.Visible = True
    End Sub

#End Region
#Region "Panel varování"
    Private Sub HideWarnInfo()
        lblWarnInfo.Visible = False
    End Sub

#End Region


    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The title shows the connection file name, so workstations on different connections can
        ' be told apart.
        Me.Text = "Ixleza.7 [" & Core.CurrentConnection.mdCurrent.ConnectFile.FileName & "]"
        Me.WindowState = CurrentConnection.LastUsedSettings.MainFormWindowState

        CtlSystemMessages1.InitControl()

    End Sub

#Region "Messages"
    Private Sub CtlSystemMessages1_OnMessage(ByVal e As Core.NETCore.Communicator.Controller.MessagesStatsInfo) Handles CtlSystemMessages1.OnMessage

        ' Zero shows an empty label rather than "0".
        If e.UnreadSystem > 0 Then
            lblMessages.Text = CStr(e.UnreadSystem)
        Else
            lblMessages.Text = ""
        End If
    End Sub

    Private Sub CtlSystemMessages2_OnMessage(ByVal e As Core.NETCore.Communicator.Controller.MessagesStatsInfo) Handles CtlSystemMessages2.OnMessage
        ' The chat badge counts public and private messages together. For example, 2 public and 3
        ' private show "5".
        Dim AllPrivateMessage As Integer = e.UnreadPublic + e.UnreadPrivate
        If AllPrivateMessage > 0 Then
            lblChatMessages.Text = CStr(AllPrivateMessage)
        Else
            lblChatMessages.Text = ""
        End If
    End Sub


#End Region

#Region "Pracovní plocha"
    Private Sub btnHomePage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHomePage.Click
        Try
            Load_Welcome()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub btnDashboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDashboard.Click
        Try
            Load_DashBoard()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

#End Region

#Region "Lock system"


    Private Sub LockSystem()

        ' The form is hidden before the state changes, so the workspace cannot be seen behind the
        ' lock dialog.
        Me.Hide()
        Core.NETCore.Events.UI.UIUser.UserState = Core.NETCore.Events.Enums.ConnectedUserState.Locked

        Using Lock As New FrmLock()

        ' Only OK brings the form back and marks the user Unlocked. Cancelling or closing the lock
        ' dialog ends the application while the user is still marked Locked.
        If Lock.ShowDialog = DialogResult.OK Then
            Me.Show()
            Core.NETCore.Events.UI.UIUser.UserState = Core.NETCore.Events.Enums.ConnectedUserState.Unlocked
        Else

            IxlezaApplicationFramework.AppFramework.ActiveFramework.ExitApplication(False)

        End If
        End Using

    End Sub

    Private Sub btnLock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLock.Click
        LockSystem()

    End Sub

#End Region

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' If FormClosing cancels the close, the form stays open, and the next line restores the
        ' cursor.
        Me.Cursor = Cursors.WaitCursor
        Me.Close()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnPersonalSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPersonalSetting.Click
        NETCore.Users.PersonalSettings.UI.ShowPersonalSetting()
    End Sub

    Private Sub MainFormPanel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub


    Private Sub MainFormMenuPanel1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MenuSplitterV5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSplitterV5.Load

    End Sub

    Private Sub UltraTabbedMdiManager1_InitializeTab(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabbedMdi.MdiTabEventArgs) Handles UltraTabbedMdiManager1.InitializeTab

        ' Only IForm tabs get a custom active colour. Other forms keep the default look.
        If TypeOf e.Tab.Form Is Ixleza.Controls.IForm Then
            e.Tab.Settings.ActiveTabAppearance.BackColor = CType(e.Tab.Form, Ixleza.Controls.IForm).MainTabColor
        End If

    End Sub

#Region "Datový terminál"

    Private Sub btnbtnTerminalOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTerminalOff.Click
        TermnialModeOFF()
    End Sub

    Private Sub btnTerminalOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTerminalOn.Click
        TerminalModeON()
    End Sub
#End Region

    Private Sub lblEshopOrders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblEshopOrders.Click
        NETCore.Objednavky.Odberatele.Objednavka.GetInterface.UIShowEshopOrderDialog()
    End Sub

    Private Sub btnMaxWokplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMaxWokplace.Click
        Maximize()
    End Sub


    Private Sub Maximize()
        ' Maximize shrinks the panel to 25 and Minimize sets it back to 70. Keep the two heights
        ' in step.
        MainFormPanel1.Height = 25

        pnLargeHeader.Visible = False
        ' Maximize and Minimize switch between two different tab styles. Keep these values paired
        ' with the ones in the other method.
        Me.UltraTabbedMdiManager1.TabGroupSettings.TabStyle = CType(6, Infragistics.Win.UltraWinTabs.TabStyle)
        ' The menu state must be read before the lines below hide it, because Minimize restores
        ' from it. A second Maximize in a row keeps the earlier value, since both menu parts are
        ' already hidden by then.
        If MainFormMenu1.Visible OrElse MainFormMenuPanel1.Visible Then MenuVisible = MainFormMenu1.Visible
        MainFormMenuPanel1.Visible = False
        MainFormMenu1.Visible = False
        Me.UltraSplitter1.Visible = False
    End Sub

    Private Sub Minimize()
        ' Visible is always True, so the second case matches when MenuVisible is True.
        Dim Visible As Boolean = True
        MainFormPanel1.Height = 70

        pnLargeHeader.Visible = True
        Me.UltraTabbedMdiManager1.TabGroupSettings.TabStyle = CType(10, Infragistics.Win.UltraWinTabs.TabStyle)
        Select Case MenuVisible
            Case False
                ' The same handlers as the menu buttons are used, so restoring also writes
                ' InterfaceMenuVisible to the personal settings.
                MainFormMenu1_OnMenuClose()
            Case Visible
                MainFormMenuPanel1_OnMenuShow()
        End Select
    End Sub

    Private Sub btnMinimizeWokplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinimizeWokplace.Click
        Minimize()
    End Sub

    Private Sub MainFormMenu1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainFormMenu1.Load

    End Sub


#Region "Centrum zpráv"


    Private Sub btnCentrumZprav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCentrumZprav.Click
        LoadCommCenter()
    End Sub
#End Region

    Private Sub CtlResourcesState1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtlResourcesState1.Load

    End Sub

    Private Sub CtlRemoteProcessInfo1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtlRemoteProcessInfo1.Load


    End Sub


End Class
