' Event handlers for the main MDI window, tying its menu, caption bar, tab strip, tabbed-MDI
' manager and navigation toolbar to module launching and workspace layout. A menu selection goes
' to RunModule. Caption toggles and changes to the tab controller's exclusivity level all go
' through SetWorkplace, which reads the caption's WorkplaceMaximized and ToolsVisible flags and
' the current ExclusiveLevel to decide which panels and buttons show. Tab-strip visibility and
' selection drive the splitter corner style. MDI tab events keep the main panel's shortcut buttons
' in step with the active module. ToolClick dispatches on the tool key through a chain of
' independent checks and Select blocks, tested in order.
Imports Core
Imports Core.CurrentConnection
Imports Core.NETCore
Imports Core.NETCore.UserInterface
Imports Core.Setting.Enums
Imports Infragistics.Win.UltraWinTabbedMdi
Imports Ixleza.Controls
Imports IxleZa._7.Client.IxlezaApplicationFramework
Imports IxleZa.Pokladna
Imports IxleZa.Sklad
Imports IxleZa.Produkty
Imports IxleZa.Cross
Imports IxleZa.Vydej
Imports Ixleza
Imports IxleZa.Personalistika
Imports Core.NETCore.Users
Imports System.IO
Imports IxleZa._7.Objednavky.Requests
Imports IxleZa.Banka

Partial Public Class MainFormV9
    Inherits Ixleza.Controls.IMDIForm
    Implements Core.NETCore.UserInterface.IMainForm

    ''' <summary>
    ''' Passes the menu key and the new-window flag straight to RunModule, with 0 as its third
    ''' argument.
    ''' </summary>
    Private Sub MainFormMenuV91_OnSelect(Key As String, NewWin As Boolean) Handles MainFormMenuV91.OnSelect
        RunModule(Key, NewWin, 0)
    End Sub

    Private Sub ImdiFormCaption1_OnSettingClick() Handles ImdiFormCaption1.OnSettingClick
        ShowLoginForm()
    End Sub

    ''' <summary>
    ''' LogginFormExclusive is one of the two levels for which SetWorkplace hides the tabs, panels,
    ''' dock and caption buttons, so the login form takes over the workspace.
    ''' </summary>
    Private Sub ShowLoginForm()
        Dim flogin As New LoginFormV9()
        flogin.Exclusive = IForm.ExclusivityLevel.LogginFormExclusive
        Me.ChildManager.ShowFormInMDI(flogin)
    End Sub

    Private Sub ImdiFormCaption1_OnToolsVisibleChanged(Visible As Boolean) Handles ImdiFormCaption1.OnToolsVisibleChanged
        SetWorkplace()
    End Sub

    Private Sub ImdiFormCaption1_OnWorkplaceMaximize(Maximized As Boolean) Handles ImdiFormCaption1.OnWorkplaceMaximize
        SetWorkplace()
    End Sub

    ''' <summary>
    ''' Recomputes every workspace element's visibility from the tab controller's ExclusiveLevel and
    ''' the caption flags. Exclusivity levels not listed in the Select leave the current layout
    ''' untouched. Layout is suspended for the whole pass so the many Visible changes cause one
    ''' relayout.
    ''' </summary>
    Private Sub SetWorkplace()
        Try
            Me.SuspendLayout()
            Select Case ImdiTabsControler1.ExclusiveLevel
                ' In the normal levels everything, caption buttons included, is first made
                ' visible, and the nested checks below then hide parts of it.
                Case IForm.ExclusivityLevel.MainNormalNoTools, IForm.ExclusivityLevel.MainNormalWithTools
                    ImdiTabsControler1.Visible = True
                    ImdiTabsSubControler1.Visible = True
                    ImdiSplitterVertical1.Visible = True
                    ImdiFormMainPanel1.Visible = True
                    ImdiFormCaption1.BtnBranchSelect.Visible = True
                    ImdiFormCaption1.BtnWarehouseSelect.Visible = True
                    ImdiFormCaption1.BtnFullscreen.Visible = True
                    ImdiFormCaption1.BtnSettings.Visible = True
                    ImdiFormCaption1.BtnTools.Visible = True
                    ImdiFormCaption1.BtnUser.Visible = True

                    ' Maximized wins over the tools flag: the dock, tab strip, splitter, sub-tabs
                    ' and main panel are all hidden, leaving only the workplace.
                    If ImdiFormCaption1.WorkplaceMaximized Then
                        ImdiDockControls1.Visible = False
                        ImdiTabsControler1.Visible = False
                        ImdiSplitterVertical1.Visible = False
                        ImdiTabsSubControler1.Visible = False
                        ImdiFormMainPanel1.Visible = False
                    Else
                        ' With tools hidden the dock and tab strip go, but the splitter, sub-tabs
                        ' and main panel stay.
                        If Not ImdiFormCaption1.ToolsVisible Then
                            ImdiDockControls1.Visible = False
                            ImdiTabsControler1.Visible = False
                            ImdiSplitterVertical1.Visible = True
                            ImdiTabsSubControler1.Visible = True
                            ImdiFormMainPanel1.Visible = True
                        Else
                            ' With tools shown, the dock still appears only when the form is at
                            ' least MinimumDockSize wide.
                            If Me.Width < MinimumDockSize Or ImdiFormCaption1.WorkplaceMaximized Or Not ImdiFormCaption1.ToolsVisible Then
                                ImdiDockControls1.Visible = False
                            Else
                                ImdiDockControls1.Visible = True
                            End If
                            ImdiTabsControler1.Visible = True
                            ImdiSplitterVertical1.Visible = True
                            ImdiTabsSubControler1.Visible = True
                            ImdiFormMainPanel1.Visible = True

                        End If
                    End If
                ' Login levels hide the whole workspace and every caption button, leaving only the
                ' form shown in the MDI area.
                Case IForm.ExclusivityLevel.MainLogginForm, IForm.ExclusivityLevel.LogginFormExclusive
                    ImdiTabsControler1.Visible = False
                    ImdiTabsSubControler1.Visible = False
                    ImdiSplitterVertical1.Visible = False
                    ImdiFormMainPanel1.Visible = False
                    ImdiFormCaption1.BtnBranchSelect.Visible = False
                    ImdiFormCaption1.BtnWarehouseSelect.Visible = False
                    ImdiFormCaption1.BtnFullscreen.Visible = False
                    ImdiFormCaption1.BtnSettings.Visible = False
                    ImdiFormCaption1.BtnTools.Visible = False
                    ImdiFormCaption1.BtnUser.Visible = False
                    ImdiDockControls1.Visible = False
            End Select
        Catch ex As Exception
            ' Any error while toggling controls is shown as the full exception text in a message
            ' box.
            MsgBox(ex.ToString)
        Finally
            ' Runs even after an error, so layout is never left suspended; the True argument
            ' forces a layout pass at once.
            Me.ResumeLayout(True)
        End Try
    End Sub

    ''' <summary>
    ''' Visibility changes made here on ImdiTabsControler1 also raise its VisibleChanged, which in
    ''' turn updates the splitter corner.
    ''' </summary>
    Private Sub ImdiTabsControler1_OnExclusiveLevelChange(Level As IForm.ExclusivityLevel, PrevLevel As IForm.ExclusivityLevel) Handles ImdiTabsControler1.OnExclusiveLevelChange
        SetWorkplace()
    End Sub

    Private Sub ImdiTabsControler1_VisibleChanged(sender As Object, e As EventArgs) Handles ImdiTabsControler1.VisibleChanged
        SetSplitterLayout()
    End Sub

    Private Sub ImdiTabsControler1_OnSlectedItemChanged(e As Ixleza.Controls.IMDITabsControlerItem) Handles ImdiTabsControler1.OnSlectedItemChanged
        SetSplitterLayout()
    End Sub

    ''' <summary>
    ''' Chooses the splitter corner style. It is Filled when the tab strip has no tabs or is hidden,
    ''' and ImageSelect otherwise. For example, zero tabs gives Filled even while the strip is
    ''' visible.
    ''' </summary>
    Private Sub SetSplitterLayout()
        If ImdiTabsControler1.TabsCount = 0 Or ImdiTabsControler1.Visible = False Then
            ImdiSplitterVertical1.CornerType = IMDISplitterVertical.CornerTypes.Filled
        Else
            ImdiSplitterVertical1.CornerType = IMDISplitterVertical.CornerTypes.ImageSelect
        End If

    End Sub

    ''' <summary>
    ''' Runs after a tab becomes active and marks the matching shortcut button FormIsOpen. Each of
    ''' the six module keys is compared separately, so at most one button is marked and the other
    ''' five become NotSelected. Tabs whose form is missing or does not implement IForm leave all
    ''' button states as they were.
    ''' </summary>
    Private Sub UltraTabbedMdiManager1_TabSelected(sender As Object, e As Infragistics.Win.UltraWinTabbedMdi.MdiTabEventArgs) Handles UltraTabbedMdiManager1.TabSelected
        If e.Tab.Form IsNot Nothing AndAlso TypeOf e.Tab.Form Is IForm Then

            If CType(e.Tab.Form, Ixleza.Controls.IForm).ModuleKey = "MAIN_HOME_PAGE" Then
                ImdiFormMainPanel1.SelectedHome = ButtonSelectionStates.FormIsOpen
            Else
                ImdiFormMainPanel1.SelectedHome = ButtonSelectionStates.NotSelected
            End If
            If CType(e.Tab.Form, Ixleza.Controls.IForm).ModuleKey = "MAIN_DASHBOARD" Then
                ImdiFormMainPanel1.SelectedDashboard = ButtonSelectionStates.FormIsOpen
            Else
                ImdiFormMainPanel1.SelectedDashboard = ButtonSelectionStates.NotSelected
            End If
            If CType(e.Tab.Form, Ixleza.Controls.IForm).ModuleKey = "MAIN_SCHEDULER" Then
                ImdiFormMainPanel1.SelectedScheduler = ButtonSelectionStates.FormIsOpen
            Else
                ImdiFormMainPanel1.SelectedScheduler = ButtonSelectionStates.NotSelected
            End If
            If CType(e.Tab.Form, Ixleza.Controls.IForm).ModuleKey = "MAIN_MESSAGES" Then
                ImdiFormMainPanel1.SelectedMessages = ButtonSelectionStates.FormIsOpen
            Else
                ImdiFormMainPanel1.SelectedMessages = ButtonSelectionStates.NotSelected
            End If
            If CType(e.Tab.Form, Ixleza.Controls.IForm).ModuleKey = "MAIN_CALENDAR" Then
                ImdiFormMainPanel1.SelectedCalendar = ButtonSelectionStates.FormIsOpen
            Else
                ImdiFormMainPanel1.SelectedCalendar = ButtonSelectionStates.NotSelected
            End If
            If CType(e.Tab.Form, Ixleza.Controls.IForm).ModuleKey = "SELL_MANAGER" Then
                ImdiFormMainPanel1.SelectedSellmanager = ButtonSelectionStates.FormIsOpen
            Else
                ImdiFormMainPanel1.SelectedSellmanager = ButtonSelectionStates.NotSelected
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs before a tab becomes active and marks the matching button Selected. TabSelected then
    ''' moves it to FormIsOpen once the switch completes. The cancelable event is never cancelled
    ''' here.
    ''' </summary>
    Private Sub UltraTabbedMdiManager1_TabSelecting(sender As Object, e As Infragistics.Win.UltraWinTabbedMdi.CancelableMdiTabEventArgs) Handles UltraTabbedMdiManager1.TabSelecting
        If e.Tab.Form IsNot Nothing AndAlso TypeOf e.Tab.Form Is IForm Then
            If CType(e.Tab.Form, Ixleza.Controls.IForm).ModuleKey = "MAIN_HOME_PAGE" Then
                ImdiFormMainPanel1.SelectedHome = ButtonSelectionStates.Selected
            Else
                ImdiFormMainPanel1.SelectedHome = ButtonSelectionStates.NotSelected
            End If
            If CType(e.Tab.Form, Ixleza.Controls.IForm).ModuleKey = "MAIN_DASHBOARD" Then
                ImdiFormMainPanel1.SelectedDashboard = ButtonSelectionStates.Selected
            Else
                ImdiFormMainPanel1.SelectedDashboard = ButtonSelectionStates.NotSelected
            End If
            If CType(e.Tab.Form, Ixleza.Controls.IForm).ModuleKey = "MAIN_SCHEDULER" Then
                ImdiFormMainPanel1.SelectedScheduler = ButtonSelectionStates.Selected
            Else
                ImdiFormMainPanel1.SelectedScheduler = ButtonSelectionStates.NotSelected
            End If
            If CType(e.Tab.Form, Ixleza.Controls.IForm).ModuleKey = "MAIN_MESSAGES" Then
                ImdiFormMainPanel1.SelectedMessages = ButtonSelectionStates.Selected
            Else
                ImdiFormMainPanel1.SelectedMessages = ButtonSelectionStates.NotSelected
            End If
            If CType(e.Tab.Form, Ixleza.Controls.IForm).ModuleKey = "MAIN_CALENDAR" Then
                ImdiFormMainPanel1.SelectedCalendar = ButtonSelectionStates.Selected
            Else
                ImdiFormMainPanel1.SelectedCalendar = ButtonSelectionStates.NotSelected
            End If
            If CType(e.Tab.Form, Ixleza.Controls.IForm).ModuleKey = "SELL_MANAGER" Then
                ImdiFormMainPanel1.SelectedSellmanager = ButtonSelectionStates.Selected
            Else
                ImdiFormMainPanel1.SelectedSellmanager = ButtonSelectionStates.NotSelected
            End If
        End If
    End Sub

    'NAVIGATION (RIBBONS)
    Private Sub toolbarNavigation_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles toolbarNavigation.ToolClick

        'NAVIGATION
        If e.Tool.Key Like "*_STR" Then mdCurrent.GetCurrentSessionInfo.IDStredisko = CInt(Val(e.Tool.Key))
        If e.Tool.Key Like "*_SKL" Then mdCurrent.GetCurrentSessionInfo.IDSklad = CInt(Val(e.Tool.Key))
        If e.Tool.Key = "setStrediska" Then Setting.UI.ShowSetting(SectionList.Areas, False)
        If e.Tool.Key = "setSklady" Then Setting.UI.ShowSetting(SectionList.Storages, False)
        ' Strips the four-character "_FAV" suffix to get the module key. For example, "ABC_FAV"
        ' has length 7, Left keeps 3 characters, and RunModule receives "ABC".
        If e.Tool.Key Like "*_FAV" Then RunModule(Strings.Left(e.Tool.Key, e.Tool.Key.Length - 4))
        If e.Tool.Key = "mnSettingFavorites" Then
            ' The favorites list is reloaded only when the manager closes with OK; Using disposes
            ' the dialog either way.
            Using FormFavoriteElm As New frmFavoritesManager
                If FormFavoriteElm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Load_Favorites()
                End If
            End Using
        End If

        'SESSION
        Select Case e.Tool.Key
            Case "Close" : Me.Close()
            ' This case does nothing in this block; the same key is handled by the USER block
            ' further down.
            Case "LogOut"
            Case "Lock" : LockSystem()
            Case "Restart"
                IxlezaApplicationFramework.AppFramework.ActiveFramework.RestartApp()
        End Select

        'HELP
        Select Case e.Tool.Key
            Case "about" : Core.NETCore.Help.UI.ShowAbout()
            Case "webpages" : Process.Start("http://www.vendor.example")
            Case "ProgramUpdater"
                Try
                    ' The updater path is built from the executable's folder. A failed start only
                    ' shows a warning.
                    Process.Start(Path.Combine(Windows.Forms.Application.StartupPath, "ixleza_updater.exe"), "/checknow")
                Catch ex As Exception
                    ' A failed updater start shows a translated warning, looked up by index,
                    ' instead of propagating the exception.
                    Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(6), MsgBoxStyle.Exclamation, Nothing, "")
                End Try
        End Select

        'USER
        Select Case e.Tool.Key
            Case "LogOut"
                ' ExitApplication is called with True for log-out, while Close in the session
                ' block only closes this form.
                IxlezaApplicationFramework.AppFramework.ActiveFramework.ExitApplication(True)
            Case "Pokladna"
                Me.ChildManager.ShowFormInMDI(New FrmPokladna)
            Case "Uhradit_Rozvoz"
                ' Paying delivery receipts requires the current user to have an active cash
                ' register; otherwise a message is shown and the handler ends.
                If User.MaPokladnu Then
                    ' Shown modally and disposed once the dialog returns.
                    Dim formNavrat As New frmUhradaParagonu()
                    formNavrat.ShowDialog()
                    formNavrat.Dispose()
                Else
                    Ixleza.Controls.UI.MsgboxTranslated("Nemáte aktivní pokladnu. Nemůžete provádět úhradu paragonů.", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If
            Case "Docházka"
                Me.ChildManager.ShowFormInMDI(New Ixleza.Dochazka.frmDochazka)
            Case "Fiskal"
                ' Opened as a separate modeless window owned by this form, not as an MDI child.
                Dim fm As New Ixleza.FiskalniModul.FM520_Ovladani
                fm.Show(Me)
            Case "FMKontrola"
                Me.ChildManager.ShowFormInMDI(New IxleZa.Pokladna.FMControlList)
            Case "Docházka_Old"
                ' Opens the older attendance form for the current user, passing the user's id and
                ' supervisor flag.
                Me.ChildManager.ShowFormInMDI(New IxleZa.Personalistika.PracovniVykazy.frm_UkoloveListy(mdCurrent.User.ID, mdCurrent.User.IsSupervisor))
            Case "PersonalSetting"
                Users.PersonalSettings.UI.ShowPersonalSetting()
            Case "PasswordChange"
                Users.PersonalSettings.UI.ShowPasswordChanger()
        End Select

        'IMPORTS

        Select Case e.Tool.Key
            Case "ImportSkupinProduktu"
                If AccessRightManager.OveritOpravneni(357) = False Then Exit Sub
                Dim Form As New Import_Skupiny_Aktualizace
                Form.ShowDialog()
                Form.Dispose()
            Case "ImportSkupiny"
                If AccessRightManager.OveritOpravneni(357) = False Then Exit Sub
                Dim Form As New Import_Skupiny
                Form.ShowDialog()
                Form.Dispose()
            Case "Import_Identif"
                If AccessRightManager.OveritOpravneni(357) = False Then Exit Sub
                Dim Form As New Import_Identifikator
                Form.ShowDialog()
                Form.Dispose()
            Case "ImportOprava"
                If AccessRightManager.OveritOpravneni(357) = False Then Exit Sub
                Dim Form As New Import_OpravaProduktu
                FormManager.Show(Form, Me)
            Case "ImportNahrad"
                If AccessRightManager.OveritOpravneni(357) = False Then Exit Sub
                Dim Form As New Import_Zameny
                FormManager.Show(Form, Me)
            Case "ImportVazanychKaret"
                If AccessRightManager.OveritOpravneni(357) = False Then Exit Sub
                Dim Form As New Import_VazaneProdukty
                FormManager.Show(Form, Me)
            Case "ImportStrukturaSkladu"
                If AccessRightManager.OveritOpravneni(358) = False Then Exit Sub
                Dim Form As New Import_Struktura
                FormManager.Show(Form, Me)
            Case "ImportCross_OE"
                If AccessRightManager.OveritOpravneni(226) = False Then Exit Sub
                Dim Form As New Import_OEM
                FormManager.Show(Form, Me)
            Case "ImportRozklady"
                If AccessRightManager.OveritOpravneni(226) = False Then Exit Sub
                Dim Form As New Import_Rozklady
                FormManager.Show(Form, Me)
            Case "ImportSklad_MinMax"
                If AccessRightManager.OveritOpravneni(366) = False Then Exit Sub
                Dim Form As New Import_MinMax
                FormManager.Show(Form, Me)
            Case "ImportKontakty"
                ' Shown modeless with no owner and no rights check before it.
                Dim Form As New Ixleza.Partneri.Import_Kontakty
                Form.Show()
            Case "tools_Archivace"
                If AccessRightManager.OveritOpravneni(216) = False Then Exit Sub
                Dim Form As New Import_Archivace
                FormManager.Show(Form, Me)
            Case "Importy_Prehled"
                Dim Form As New Core.frmPrehledImportu
                ' Overview-style forms go through AddForm rather than FormManager.
                AddForm(Form)
            Case "LockPeriod"
                If AccessRightManager.OveritOpravneni(369) = False Then Exit Sub
                Dim Form As New Core.FrmPeriodLocking
                AddForm(Form)
            Case "ProcessManager" : Core.NETCore.ThreadProcessing.UI.ShowProcessManager()
            Case "ImportPozice"
                If AccessRightManager.OveritOpravneni(357) = False Then Exit Sub
                Dim Form As New Import_Position
                FormManager.Show(Form, Me)
            Case "KurzovniListek"
                If AccessRightManager.OveritOpravneni(201) = False Then Exit Sub
                Dim Form As New Core.FrmKurzovniListek
                AddForm(Form)
            Case "SyncCentral"
                Dim Form As New IxleZa._7.SyncManager.frmSyncManager
                AddForm(Form)

        End Select

        ' Window-management keys act only when an MDI child is active; otherwise they exit without
        ' effect.
        Select Case e.Tool.Key
            Case "CloseCurrent"
                If Me.ActiveMdiChild Is Nothing Then Exit Sub
                Me.ActiveMdiChild.Close()
            Case "CloseOther"
                If Me.ActiveMdiChild Is Nothing Then Exit Sub
                ' The loop variable is typed IForm, so each MDI child is cast to IForm as the loop
                ' runs. Children are matched by Name, so any other child sharing the active
                ' child's Name also stays open, and frmWelcome is always kept.
                For Each Fr As IForm In Me.MdiChildren
                    If CType(Fr, Control).Name <> Me.ActiveMdiChild.Name And CType(Fr, Control).Name <> "frmWelcome" Then CType(Fr, Form).Close()
                Next
            Case "CloseAll"
                If Me.ActiveMdiChild Is Nothing Then Exit Sub
                For Each Fr As IForm In Me.MdiChildren
                    ' Closes every child except frmWelcome, including the active one.
                    If CType(Fr, Control).Name <> "frmWelcome" Then CType(Fr, Form).Close()
                Next
            Case "HomePage"
                If Me.ActiveMdiChild Is Nothing Then Exit Sub
                For Each Fr As IForm In Me.MdiChildren
                    ' Brings frmWelcome to the front. This case still needs some active child
                    ' before it runs.
                    If CType(Fr, Control).Name = "frmWelcome" Then CType(Fr, Form).Activate()
                Next
            Case "OpenInExternalWindows"
                If Me.ActiveMdiChild Is Nothing Then Exit Sub
                If Me.ActiveMdiChild.Name <> "frmWelcome" Then
                    ' Clearing MdiParent turns the active child into a standalone top-level
                    ' window. Sending the main form back keeps that window in front. The welcome
                    ' form is refused with a message instead.
                    Dim Fo As Form = Me.ActiveMdiChild
                    Fo.MdiParent = Nothing
                    Me.SendToBack()
                Else
                    Ixleza.Controls.UI.MsgboxTranslated("Požadované okno nelze přesunout do samostatného okna.", MsgBoxStyle.Information, Nothing, "")
                End If

            Case "VersionHistory"
                Try
                    ' The file beside the program, as MainForm opens it. Failures go to the shared error handler.
                    MainForm.OtevritHistoriiVerzi()
                Catch ex As Exception
                    ' The current method's info is passed so the shared handler can report where
                    ' the failure happened.
                    Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
                End Try
        End Select
    End Sub


End Class
