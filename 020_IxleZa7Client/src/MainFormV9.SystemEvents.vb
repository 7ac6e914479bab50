' Implements the main MDI window's start-up, closing and system-event handling, plus the IMainForm
' members that other parts of the program call to open modules and reload parts of the interface.
' The constructor builds the caption, the status bar and the docking panes. Load restores the
' window state that FormClosing saved last time. Private and global events arrive through the
' SystemEvents handler, which is disposed together with the form. The branch/warehouse lists, the
' message-center counters and the module windows are refreshed from those events and from the
' interface calls.
Imports System.Reflection.Assembly
Imports System.Windows.Forms.DockStyle
Imports System.Environment
Imports System.Text.RegularExpressions.Regex
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinEditors
Imports Ixleza.Controls
Imports Core
Imports Core.NETCore
Imports Core.NETCore.DatabaseGetData
Imports Core.Logging
Imports Core.NETCore.Objednavky.Odberatele
Imports UI = Ixleza.Controls.UI
Imports Core.NETCore.Documents
Imports Core.NETCore.Products.Product
Imports Core.NETCore.UserInterface.IDS

Partial Public Class MainFormV9
    Inherits Ixleza.Controls.IMDIForm
    Implements Core.NETCore.UserInterface.IMainForm




#Region "Form design"
    Public Sub New()

        ' Toto volání je vyžadováno Návrhářem.

        InitializeComponent()

        ' Přidejte libovolnou inicializaci po volání InitializeComponent().


        UI.MDIForm = Me
        ' Caption and window Text both show the connection file name, as "Ixleza.9 [file
        ' name]".
        ImdiFormCaption1.Caption = "Ixleza.9 [" & CurrentConnection.mdCurrent.ConnectFile.FileName & "]"
        ' The status bar shows the application version as "CORE x.y.z.w" and the database server
        ' version with a "SQL " prefix.
        ImdiFormStatusBar1.SetVersion("CORE " & My.Application.Info.Version.ToString)
        ImdiFormStatusBar1.SetDBServerVersion("SQL " & Database.SQLServerVersion)


        ' Panels owns the docking panes, using the "Panes" key. Its LoadPanes and SavePanes calls
        ' in Load_InterfaceSetting and FormClosing rely on the instance created here.
        Panels = New MainDockingPanes(ImdiDockControls1, Me, toolbarNavigation, "Panes")

        ' Each caption button gets the popup menu with the given key from toolbarNavigation, so
        ' these keys must exist in that toolbar manager.
        ImdiFormCaption1.BtnBranchSelect.SetMenu(toolbarNavigation, "pmStredisko")
        ImdiFormCaption1.BtnWarehouseSelect.SetMenu(toolbarNavigation, "pmSklad")
        ImdiFormCaption1.BtnUser.SetMenu(toolbarNavigation, "mnUzivatel")


    End Sub

#End Region


#Region "Systémové události"

    ''' <summary>
    ''' Receives both private and global program events for this form. Its handlers are wired
    ''' through WithEvents, and it is disposed in ThisDisposed.
    ''' </summary>
    Private WithEvents SystemEvents As New Events.FormPrivateEventsHandler(True)

    'MINIMUM PANE WIDTH
    Public MinimumDockSize As Integer = 1250

    ''' <summary>
    ''' Disposing the event handler along with the form keeps it from raising events into a disposed
    ''' form.
    ''' </summary>
    Private Sub ThisDisposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        SystemEvents.Dispose()
    End Sub

    Private Sub MainFormV9_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Confirmation is asked only when the user's setting requires it. Answering No cancels the
        ' close, and then no cash-drawer handling, saving or exit takes place.
        If Core.Settings.User.UserInterface.DotazPredUkoncenim(CurrentConnection.mdCurrent.User.ID) AndAlso UI.MsgboxTranslated("Opravdu ukončit?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.No Then
            e.Cancel = True
        Else

            Dim PSsetting As Hardware.CashDesk.PokladniSystemySetting = Hardware.CashDesk.LoadPSSettings()
            If PSsetting.PouzivatPokladniSystem Then
                ' The unlock prompt appears only when the cash-desk system is in use and the
                ' drawer is locked by this same user. Drawers locked by other users are left
                ' untouched.
                If (Hardware.CashDesk.IsKasaLocked AndAlso Hardware.CashDesk.KasaLockedForUserID = CurrentConnection.mdCurrent.User.ID) AndAlso UI.MsgboxTranslated("Máte blokovanou pokladní zásuvku! Přejete si zásuvku odblokovat pro ostatní uživatele ?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                    If UI.MsgboxTranslated("Přejete si pokladní zásuvku nyní otevřít ?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                        Dim nPS As Core.NETCore.Hardware.CashDesk.PokladniSystemySetting = Hardware.CashDesk.LoadPSSettings()
                        ' Only the Quido interface type opens the tray. Other interface types skip
                        ' the opening, but the drawer is still unlocked below.
                        Select Case nPS.InterfaceType
                            Case Hardware.CashDesk.InterfaceType.Quido
                                Core.NETCore.Hardware.CashDesk.Quido.Control.OpenTray()
                            Case Else
                        End Select
                    End If
                    Hardware.CashDesk.KasaUnLock()
                End If
            End If

            ' The saved window state is read back in MainFormV9_Load on the next start.
            CurrentConnection.LastUsedSettings.MainFormWindowState = WindowState
            Panels.SavePanes()

            ' A DialogResult of Retry closes the form without ending the application. Any other
            ' value shuts the whole application down.
            If DialogResult <> DialogResult.Retry Then IxlezaApplicationFramework.AppFramework.ActiveFramework.ExitApplication(False)
        End If

    End Sub

    Private Sub MainFormV9_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The window text is set to the same "Ixleza.9 [file]" string as the caption, because the
        ' Text assigned in the constructor is not relied on here.
        Text = "Ixleza.9 [" & CurrentConnection.mdCurrent.ConnectFile.FileName & "]"

        WindowState = CurrentConnection.LastUsedSettings.MainFormWindowState
    End Sub

    Private Sub SystemEvents_PrivateEventHandled(ByVal IDEvent As Events.Enums.EventsPrivate, ByVal EventText As String) Handles SystemEvents.PrivateEventHandled
        ' Events can still arrive while the form is being torn down, so refreshing stops once the
        ' form is disposed.
        If Me.IsDisposed Then Exit Sub

        Select Case IDEvent
            Case NETCore.Events.Enums.EventsPrivate.StrediskaSkladyChanged
                ' When both branches and warehouses change, only the current selections are
                ' refreshed and neither list is reloaded.
                Refresh_Stredisko()
                Refresh_Sklad()

            Case NETCore.Events.Enums.EventsPrivate.StrediskaChanged
                Refresh_Stredisko()
                ' After a branch change, the warehouse list is reloaded rather than only
                ' refreshed.
                Load_Sklady()

            Case NETCore.Events.Enums.EventsPrivate.SkladyChanged
                Refresh_Sklad()

            Case NETCore.Events.Enums.EventsPrivate.UserFavoritesChanged
                Load_Favorites()

            Case NETCore.Events.Enums.EventsPrivate.PermissionChanged

            Case Else

        End Select
    End Sub


    ''' <summary>
    ''' Zpracování globálních událostí
    ''' </summary>
    Private Sub SystemEvents_GlobalEventHandled(ByVal IDEvent As Events.Enums.Events, ByVal ReceiveType As Events.Enums.EventReceiveType) Handles SystemEvents.GlobalEventHandled

        ' All three message events are handled the same way: the unread counters are recomputed
        ' from scratch rather than adjusted.
        Select Case IDEvent
            Case NETCore.Events.Enums.Events.MessagesNew
                InitMessageCenter()

            Case NETCore.Events.Enums.Events.MessageNew
                InitMessageCenter()

            Case NETCore.Events.Enums.Events.MessageRead
                InitMessageCenter()

            Case NETCore.Events.Enums.Events.ConnectionLost
                ' The offline and online indicators show the connection as "server.database", for
                ' example "SRV01.Shop" when DBServerName is SRV01 and DBDatabaseName is Shop.
                ImdiFormStatusBar1.SetSystemOffLine(CurrentConnection.mdCurrent.ConnectFile.DBServerName & "." & CurrentConnection.mdCurrent.ConnectFile.DBDatabaseName)

            Case NETCore.Events.Enums.Events.ConnectionRestored
                ImdiFormStatusBar1.SetSystemOnline(CurrentConnection.mdCurrent.ConnectFile.DBServerName & "." & CurrentConnection.mdCurrent.ConnectFile.DBDatabaseName)

            Case NETCore.Events.Enums.Events.REMOTE_CommandReceive, NETCore.Events.Enums.Events.REMOTE_CheckUpdateObjednavkyDetailOdberatele

            Case NETCore.Events.Enums.Events.EshopOrderReceived
                ' The e-shop order dialog opens only for users whose order setting asks for it.
                ' Otherwise the event is ignored.
                If Core.Settings.User.Orders.ShowDialogOnEshopOrderReceived(CurrentConnection.mdCurrent.User.ID) Then
                    Objednavka.GetInterface.UIShowEshopOrderDialog()
                End If

            Case NETCore.Events.Enums.Events.WorkingDayOpened

            Case Else

        End Select

    End Sub

    ''' <summary>
    ''' Copies the unread counts into the message center. The important count is the sum of urgent
    ''' singletone and urgent warning messages, so 2 urgent singletones and 1 urgent warning show 3.
    ''' </summary>
    Private Sub InitMessageCenter()
        Dim m As Communicator.Controller.MessagesStatsInfo = Communicator.Controller.UnreadMessages

        ImdiFormMainPanel1.MessageCenter.MessagesPrivate = m.UnreadPrivate
        ImdiFormMainPanel1.MessageCenter.MessagesPublic = m.UnreadPublic
        ImdiFormMainPanel1.MessageCenter.MessagesSystem = m.UnreadSystem
        ImdiFormMainPanel1.MessageCenter.MessagesImportant = m.UnreadByPriority(Communicator.Enums.MessagePriority.Urgent, Communicator.Enums.MessageType.Singletone) +
                                                             m.UnreadByPriority(Communicator.Enums.MessagePriority.Urgent, Communicator.Enums.MessageType.Warning)
    End Sub


#End Region


    Public Sub ActivateForm(Type As System.Type) Implements NETCore.UserInterface.IMainForm.ActivateForm

    End Sub

    Public Sub AddForm(f As Ixleza.Controls.IForm) Implements NETCore.UserInterface.IMainForm.AddForm
        ' The form is handed to ChildManager, which shows it inside this MDI window.
        ChildManager.ShowFormInMDI(f)
    End Sub

    Public Sub CancelCurrentOperation() Implements NETCore.UserInterface.IMainForm.CancelCurrentOperation

    End Sub

    Public Function ExistsFormType(Type As System.Type) As Boolean Implements NETCore.UserInterface.IMainForm.ExistsFormType

    End Function

    Public ReadOnly Property GetMenuTree As Ixleza.Controls.IExplorerBar Implements NETCore.UserInterface.IMainForm.GetMenuTree
        Get
            ' Exposes the explorer bar of the MainFormMenuV91 menu control as the menu tree.
            Return MainFormMenuV91.ebMenu
        End Get
    End Property

    Public Sub Load_Communicator() Implements NETCore.UserInterface.IMainForm.Load_Communicator
        ' Uses the same counter recalculation that the message events trigger.
        InitMessageCenter()
    End Sub

    Public Sub Load_Favorites() Implements NETCore.UserInterface.IMainForm.Load_Favorites

    End Sub

    Public Sub Load_HlavniNabidka() Implements NETCore.UserInterface.IMainForm.Load_HlavniNabidka

    End Sub

    ''' <summary>
    ''' Načtení dílů programu
    ''' </summary>
    Public Sub Load_InterfaceSetting() Implements NETCore.UserInterface.IMainForm.Load_InterfaceSetting
        ' Progress display starts before the user text and the panes are loaded.
        ImdiResourceProgress1.Started()

        ' The user menu text reads "UserName (GroupName)", with the group name looked up from the
        ' user's group ID.
        ImdiFormCaption1.MenuUserText = CurrentConnection.mdCurrent.User.UserName & " (" & Users.Group.NazevSkupiny(CurrentConnection.mdCurrent.User.IDGroup) & ")"

        Panels.LoadPanes()

    End Sub

    Public Sub Load_StrediskaSklady() Implements NETCore.UserInterface.IMainForm.Load_StrediskaSklady
        ' Both lists are loaded before either selection is refreshed, so the refresh calls work on
        ' freshly loaded data.
        Load_Strediska()
        Load_Sklady()
        Refresh_Stredisko()
        Refresh_Sklad()
    End Sub

    Public Sub Load_VisualStyles() Implements Core.NETCore.UserInterface.IMainForm.Load_VisualStyles

    End Sub

    ''' <summary>
    ''' The home page is opened through the same module key that the ShowHome button uses.
    ''' </summary>
    Public Sub Load_Welcome() Implements NETCore.UserInterface.IMainForm.Load_Welcome
        ' zobrazení domovské stránky
        RunModule("MAIN_HOME_PAGE")
    End Sub

    Public Sub RaiseProgress() Implements NETCore.UserInterface.IMainForm.RaiseProgress

    End Sub

    Public Sub RaiseProgress(level As NETCore.UserInterface.ProgressLevel) Implements NETCore.UserInterface.IMainForm.RaiseProgress

    End Sub

    Public Sub RaiseProgress(Max As Integer, Val As Integer, Text As String) Implements NETCore.UserInterface.IMainForm.RaiseProgress

    End Sub

    Public Sub RaiseProgress(Max As Integer, Val As Integer, Text As String, ByRef Canceled As Boolean, AllowCancel As Boolean) Implements NETCore.UserInterface.IMainForm.RaiseProgress

    End Sub

    Public Sub SetCursor(c As System.Windows.Forms.Cursor) Implements NETCore.UserInterface.IMainForm.SetCursor

    End Sub


    ''' <summary>
    ''' Each main-panel button opens its module by key through the one-argument RunModule, that is,
    ''' with NewWindow False and instance 0.
    ''' </summary>
    Private Sub ImdiFormMainPanel1_ShowCalendar() Handles ImdiFormMainPanel1.ShowCalendar
        RunModule("MAIN_CALENDAR")
    End Sub

    Private Sub ImdiFormMainPanel1_ShowDashboard() Handles ImdiFormMainPanel1.ShowDashboard
        RunModule("MAIN_DASHBOARD")
    End Sub

    Private Sub ImdiFormMainPanel1_ShowHome() Handles ImdiFormMainPanel1.ShowHome
        RunModule("MAIN_HOME_PAGE")
    End Sub

    Private Sub ImdiFormMainPanel1_ShowMessages() Handles ImdiFormMainPanel1.ShowMessages
        RunModule("MAIN_MESSAGES")
    End Sub

    Private Sub ImdiFormMainPanel1_ShowSellmanager() Handles ImdiFormMainPanel1.ShowSellmanager
        RunModule("MANAGER_1")
    End Sub

    Private Sub ImdiFormMainPanel1_ShowScheduler() Handles ImdiFormMainPanel1.ShowScheduler
        RunModule("MAIN_SCHEDULER")
    End Sub

    Public Sub RunModule(Key As String) Implements NETCore.UserInterface.IMainForm.RunModule
        ' Both short overloads forward to the three-argument RunModule, defaulting NewWindow to
        ' False and the third argument to 0.
        RunModule(Key, False, 0)
    End Sub

    Public Sub RunModule(Key As String, NewWindow As Boolean) Implements NETCore.UserInterface.IMainForm.RunModule
        RunModule(Key, NewWindow, 0)
    End Sub

    ''' <summary>
    ''' Counts the MDI children whose ModuleKey equals Key; two open calendar windows give 2 for
    ''' "MAIN_CALENDAR". Every MDI child must be castable to IForm, or the loop throws
    ''' InvalidCastException.
    ''' </summary>
    Private Function ActiveModules(Key As String) As Integer
        Dim result As Integer = 0
        For Each f As IForm In MdiChildren

            If f.ModuleKey = Key Then result += 1

        Next

        ActiveModules = result
    End Function

    ''' <summary>
    ''' Brings to the front the first MDI child that matches both Key and InstanceIndex, then stops.
    ''' If no child matches, nothing happens. Both conditions are evaluated because the plain And is
    ''' used.
    ''' </summary>
    Private Sub ShowModule(Key As String, Optional ByVal InstanceIndex As Integer = 0)
        For Each f As IForm In MdiChildren

            If f.ModuleKey = Key And f.ModuleIndex = InstanceIndex Then
                f.BringToFront()
                Exit For
            End If

        Next

    End Sub


End Class
