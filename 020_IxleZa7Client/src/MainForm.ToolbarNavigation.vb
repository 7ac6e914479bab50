' Handles clicks on the main MDI window's navigation toolbar and drives its shared progress panel.
' A single ToolClick handler tests the clicked tool's key against a run of independent If and
' Select Case blocks in order, so each click passes through all of them unless a case leaves with
' Exit Sub. The keys select the current centre and warehouse, switch the visual style, open
' favourites, module windows and import dialogs, manage MDI children and toggle terminal mode.
' Terminal mode and the favourites panel store their state per user ID in the user settings.
' Background work reports through the RaiseProgress overloads, whose Invoke-based helpers move
' control updates onto the UI thread, and CancelCurrentOperation raises a flag that the next
' progress call consumes.
Imports System.IO

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinTabbedMdi
Imports Infragistics.Win.UltraWinProgressBar
Imports Infragistics.Win.Misc

Imports Ixleza
Imports Ixleza.Vydej
Imports Ixleza.Controls
Imports Ixleza.FiskalniModul

Imports Core
Imports Core.Shared
Imports Core.Setting.Enums
Imports Core.NETCore.DataTypes
Imports Core.NETCore.Documents
Imports Core.NETCore.ThreadProcessing
Imports Core.NETCore.UserInterface
Imports Core.NETCore.Users
Imports Core.NETCore.Users.PersonalSettings
Imports Core.NETCore.Help
Imports System.Reflection


''' <summary>
''' Hlavní okno klienta IxleZa
''' </summary>
Partial Public Class MainForm
    Inherits Ixleza.Controls.IMDIForm
    Implements Core.NETCore.UserInterface.IMainForm


#Region "Properties"


#Region "Progress Bar"
#End Region

#End Region

#Region "Functions"

    ''' <summary>
    ''' One handler serves every tool on toolbarNavigation and tells them apart only by e.Tool.Key,
    ''' so a new tool needs a key that matches exactly one of the patterns or cases below.
    ''' </summary>
    Private Sub toolbarNavigation_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles toolbarNavigation.ToolClick

        'nastavení aktuálního střediska a skladu
        If e.Tool.Key Like "*_STR" Then CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko = CInt(Val(e.Tool.Key))
        ' Keys ending in _STR or _SKL carry the ID at their start, and Val reads only the leading
        ' digits: "12_SKL" gives 12, so IDSklad becomes 12. A key with no leading digits gives 0.
        If e.Tool.Key Like "*_SKL" Then CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad = CInt(Val(e.Tool.Key))      'nastavení skladu

        If e.Tool.Key = "setStrediska" Then Core.Setting.UI.ShowSetting(SectionList.Strediska, False)                                   'nastavení střediska
        If e.Tool.Key = "setSklady" Then Core.Setting.UI.ShowSetting(SectionList.PF_Sklady, False)                                      'nastavení skladů

#Region "Toolbar click events"

        ' Style entries are found by the _STYLE suffix. Their trimmed caption, not their key,
        ' becomes the style name.
        If e.Tool.Key Like "*_STYLE" Then

            'nastavení vlastností aktualního stylu(1) a novéo stylu(2)
            CurrentConnection.mdCurrent.AppStyle = Trim(e.Tool.SharedProps.Caption)
            ' The same trimmed caption goes to both the session and LastUsedSettings, so the menu
            ' marking below compares against this value.
            CurrentConnection.LastUsedSettings.AppStyle = Trim(e.Tool.SharedProps.Caption)

            ' CType throws unless the toolbar holds a tool keyed "vStyle" that is a PopupMenuTool.
            Dim rootTool As PopupMenuTool = CType(toolbarNavigation.Tools("vStyle"), PopupMenuTool)                 'nastaví rootTool na menu stylů

            For i As Integer = 0 To rootTool.Tools.Count - 1

                ' The loop clears bold on every non-matching entry, so at most the entries whose
                ' caption equals AppStyle stay bold after a switch.
                If rootTool.Tools(i).SharedProps.Caption = CurrentConnection.mdCurrent.AppStyle Then              'jestli je vybrán aktivní styl, nastaví se bold
                    rootTool.Tools(i).SharedProps.AppearancesSmall.Appearance.FontData.Bold = DefaultableBoolean.True
                    ' The root menu caption becomes localized text 69 followed by the chosen
                    ' style's caption, so the closed menu shows the active style.
                    rootTool.SharedProps.Caption = Translator.LocalizedString(69) & rootTool.Tools(i).SharedProps.Caption
                Else
                    rootTool.Tools(i).SharedProps.AppearancesSmall.Appearance.FontData.Bold = DefaultableBoolean.False
                End If

            Next

        End If

        'Oblibene
        If e.Tool.Key Like "*_FAV" Then
            ' Favourite keys are a module name plus "_FAV". Cutting the last four characters turns
            ' "Sklady_FAV" into "Sklady", which RunModule receives.
            RunModule(Strings.Left(e.Tool.Key, e.Tool.Key.Length - 4), False)
        End If

        'oblibeny panel
        If e.Tool.Key = "mnFavoritesPanel" Then
            ' The checked state is saved for the current user ID and also shown at once by
            ' toggling MainFormFavorites1.
            Core.Settings.User.UserInterface.FavoritesPanel(CurrentConnection.mdCurrent.User.ID) = CType(e.Tool, StateButtonTool).Checked
            MainFormFavorites1.Visible = CType(e.Tool, StateButtonTool).Checked
        End If

        If e.Tool.Key = "mnSettingFavorites" Then
            Using m As New frmFavoritesManager()
                ' Favourites are reloaded only when the manager closes with OK, and Using disposes
                ' the dialog either way.
                If m.ShowDialog = Windows.Forms.DialogResult.OK Then Load_Favorites()
            End Using
        End If

        ' Close goes through the same handler as the exit button, passing dummy sender and
        ' arguments.
        Select Case e.Tool.Key
            Case "Close" : btnExit_Click(New Object(), New EventArgs())
            Case "LogOut"
            Case "Lock" : LockSystem()
            Case "Restart" : IxlezaApplicationFramework.AppFramework.ActiveFramework.RestartApp()
        End Select

        'popup
        Select Case e.Tool.Key
            Case "about" : Core.NETCore.Help.UI.ShowAbout()
            Case "webpages" : System.Diagnostics.Process.Start("http://www.vendor.example")
            Case "ProgramUpdater"
                Try
                    ' The updater is started from the program's folder. If the start fails, message 6
                    ' is shown.
                    Process.Start(My.Application.Info.DirectoryPath & "\ixleza_updater.exe", "/checknow")
                Catch ex As Exception
                    Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(6), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                End Try
        End Select


#Region "Menu odhlášení"

        Select Case e.Tool.Key
            ' This is the Select that acts on LogOut. The earlier LogOut case has no body.
            Case "LogOut" : IxlezaApplicationFramework.AppFramework.ActiveFramework.ExitApplication(True)

#End Region

#Region "Formulare - modul Pokladna"

            Case "Pokladna"
                ' Single-instance pattern: the type's full name identifies the open form. If one
                ' exists it is brought to the front, otherwise a new one is added, so repeated
                ' clicks never open a second copy.
                Dim td As Type = GetType(IxleZa.Pokladna.FrmPokladna)
                If ExistsForm(td.FullName) Then
                    CType(GetFormByTypeID(td.FullName), System.Windows.Forms.Form).BringToFront()
                Else
                    AddFormInternal(New IxleZa.Pokladna.FrmPokladna)
                End If
            Case "Uhradit_Rozvoz"
                ' Without an active cash register the user gets a message, and Exit Sub ends the
                ' whole handler, skipping every later block.
                If NETCore.Users.User.MaPokladnu Then
                    Using uh As New IxleZa.Vydej.frmUhradaParagonu
                        uh.ShowDialog()
                    End Using
                Else
                    Ixleza.Controls.UI.MsgboxTranslated("Nemáte aktivní pokladnu. Nemůžete provádět úhradu paragonů.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Case "Docházka"
                Dim td As Type = GetType(Ixleza.Dochazka.frmDochazka)
                If ExistsForm(td.FullName) Then
                    CType(GetFormByTypeID(td.FullName), System.Windows.Forms.Form).BringToFront()
                Else
                    AddFormInternal(New Ixleza.Dochazka.frmDochazka)
                End If
            Case "Fiskal"
                ' A new control window opens on each click. Show(Me) makes it owned by the main
                ' form, so it stays above it and closes with it.
                Dim fm_win As New Ixleza.FiskalniModul.FM520_Ovladani
                fm_win.Show(Me)
            Case "FMKontrola"
                ' No existence check here, so each click shows another list in the MDI area.
                Me.ChildManager.ShowFormInMDI(New IxleZa.Pokladna.FMControlList())
            Case "Docházka_Old"
                Dim td As Type = GetType(IxleZa.Personalistika.PracovniVykazy.frm_UkoloveListy)
                If ExistsForm(td.FullName) Then
                    CType(GetFormByTypeID(td.FullName), System.Windows.Forms.Form).BringToFront()
                Else
                    ' The form is built with the current user's ID and supervisor flag, read at
                    ' the moment it is first opened.
                    AddFormInternal(New IxleZa.Personalistika.PracovniVykazy.frm_UkoloveListy(CurrentConnection.mdCurrent.User.ID, CurrentConnection.mdCurrent.User.IsSupervisor))
                End If

            Case "PersonalSetting"
                Core.NETCore.Users.PersonalSettings.UI.ShowPersonalSetting()

            Case "PasswordChange"
                Core.NETCore.Users.PersonalSettings.UI.ShowPasswordChanger()
        End Select

#End Region

#Region "Formulární nabídka - Importy"

        Select Case e.Tool.Key
            Case "ImportSkupinProduktu"
                ' Each guarded import checks a permission code first. On refusal Exit Sub leaves
                ' the handler, so nothing later in the click runs.
                If Not AccessRightManager.OveritOpravneni(357) Then Exit Sub              'import SKUP do produktů
                Dim f As New IxleZa.Produkty.Import_Skupiny_Aktualizace
                f.ShowDialog()
                ' Modal WinForms dialogs are not disposed when closed, so the explicit Dispose
                ' after ShowDialog releases them.
                f.Dispose()
            Case "ImportSkupiny"
                If Not AccessRightManager.OveritOpravneni(357) Then Exit Sub              'import SKUP do produktů
                Dim f As New IxleZa.Produkty.Import_Skupiny
                f.ShowDialog()
                f.Dispose()
            Case "Import_Identif"
                If Not AccessRightManager.OveritOpravneni(357) Then Exit Sub              'import Identifikatoru do produktů
                Dim f As New IxleZa.Produkty.Import_Identifikator
                f.ShowDialog()
                f.Dispose()
            Case "ImportOprava"
                If Not AccessRightManager.OveritOpravneni(357) Then Exit Sub              'import dat z výroby zabudovaného produktu
                Dim f As New IxleZa.Produkty.Import_OpravaProduktu
                ' These imports are shown non-modally through FormManager with the main form as
                ' owner, and are not disposed here.
                FormManager.Show(f, Me)
            Case "ImportNahrad"
                If Not AccessRightManager.OveritOpravneni(357) Then Exit Sub              'import náhrad a změn SKU
                Dim f As New IxleZa.Produkty.Import_Zameny
                FormManager.Show(f, Me)
            Case "ImportVazanychKaret"
                If Not AccessRightManager.OveritOpravneni(357) Then Exit Sub              'import vazaných produktů
                Dim f As New IxleZa.Produkty.Import_VazaneProdukty()
                FormManager.Show(f, Me)
            Case "ImportStrukturaSkladu"
                If Not AccessRightManager.OveritOpravneni(358) Then Exit Sub              'import struktura skladu
                Dim f As New IxleZa.Produkty.Import_Struktura()
                FormManager.Show(f, Me)
            Case "ImportCross_OE"
                If Not AccessRightManager.OveritOpravneni(226) Then Exit Sub              'import OEM čísel
                Dim f As New IxleZa.Cross.Import_OEM()
                FormManager.Show(f, Me)                                                   'import OEM čísel
            Case "ImportRozklady"
                If Not AccessRightManager.OveritOpravneni(226) Then Exit Sub              'import OEM čísel
                Dim f As New IxleZa.Cross.Import_Rozklady()
                FormManager.Show(f, Me)                                                   'import Rozkladů
            Case "ImportSklad_MinMax"
                If Not AccessRightManager.OveritOpravneni(366) Then Exit Sub              'import MinMax
                Dim f As New IxleZa.Sklad.Import_MinMax()
                FormManager.Show(f, Me)
            Case "ImportKontakty"
                Dim f As New Ixleza.Partneri.Import_Kontakty()
                f.Show()
            Case "Importy_Prehled"
                Dim ipf As New Core.frmPrehledImportu
                ' The overview of imports is added as an MDI child of this window rather than
                ' shown as a dialog.
                Me.AddForm(ipf)                                                           'přehled importů
            Case "tools_Archivace"
                If Not AccessRightManager.OveritOpravneni(216) Then Exit Sub              'archivace produktů
                Dim f As New IxleZa.Produkty.Import_Archivace
                FormManager.Show(f, Me)
            Case "LockPeriod"
                If Not AccessRightManager.OveritOpravneni(369) Then Exit Sub              'uzávěrka období
                Dim f As New Core.FrmPeriodLocking
                FormManager.Show(f, Me)
            Case "ProcessManager"
                Core.NETCore.ThreadProcessing.UI.ShowProcessManager()
            Case "ImportPozice"
                If Not AccessRightManager.OveritOpravneni(357) Then Exit Sub              'import pozic
                Dim f As New IxleZa.Sklad.Import_Position()
                FormManager.Show(f, Me)
            Case "KurzovniListek"
                If Not AccessRightManager.OveritOpravneni(201) Then Exit Sub              'kurzovní listek
                Dim f As New Core.FrmKurzovniListek()
                f.ShowDialog()
                f.Dispose()
            Case "SyncCentral"
                Dim f As New IxleZa._7.SyncManager.frmSyncManager()
                FormManager.Show(f, Me)

        End Select

#End Region

#Region "Brána - manipulace s MDI rodičem"

        Select Case e.Tool.Key

            ' With no active child window (ActiveMdiChild is Nothing) nothing is closed.
            Case "CloseCurrent" : If Me.ActiveMdiChild IsNot Nothing Then Me.ActiveMdiChild.Close()

            Case "CloseOther"
                ' Exit Select leaves only this Select, which is the last block before the version
                ' history check.
                If Me.ActiveMdiChild Is Nothing Then Exit Select
                ' Every MDI child must be an Ixleza.Controls.IForm, or the For Each cast throws.
                ' Children are matched by Name, so the welcome page and any child sharing the
                ' active child's name are kept.
                For Each form As Ixleza.Controls.IForm In Me.MdiChildren
                    If form.Name <> Me.ActiveMdiChild.Name And form.Name <> "frmWelcome" Then form.Close()
                Next

            Case "CloseAll"
                For Each form As Ixleza.Controls.IForm In Me.MdiChildren
                    ' The welcome page is the one child CloseAll keeps open.
                    If form.Name <> "frmWelcome" Then form.Close()
                Next
            Case "HomePage"
                For Each form As Ixleza.Controls.IForm In Me.MdiChildren
                    ' Every child named frmWelcome is activated in turn.
                    If form.Name = "frmWelcome" Then form.Activate()
                Next
            Case "OpenInExternalWindows"                                                            'odpojení okna od rodičovského MDI
                If Me.ActiveMdiChild Is Nothing Then Exit Select
                If Me.ActiveMdiChild.Name <> "frmWelcome" Then
                    ' Clearing MdiParent turns the active child into a free top-level window.
                    Me.ActiveMdiChild.MdiParent = Nothing
                    ' Sending the main form back keeps the detached window visible in front of it.
                    Me.SendToBack()
                Else
                    ' The welcome page cannot be detached, and localized message 70 is shown
                    ' instead.
                    Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(70), MsgBoxStyle.Information)
                End If

            ' Terminal mode can be switched on and off from the toolbar as well as through the two
            ' dedicated buttons the mode methods enable.
            Case "TerminalOFF" : TermnialModeOFF()
            Case "TerminalOn" : TerminalModeON()

        End Select

#End Region

#Region "Version History"

        Select Case e.Tool.Key
            Case "VersionHistory"
                Try
                    ' Any failure goes to the common error handler.
                    OtevritHistoriiVerzi()
                Catch ex As Exception
                    Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                End Try
        End Select


#End Region


#End Region


    End Sub

    ''' <summary>
    ''' Opens the version history beside the program (VersionHistory.txt, written by the build) with its
    ''' associated program; Mono has no such association, so there the desktop's opener (xdg-open) gets it.
    ''' MainFormV9's tool of the same key opens it too.
    ''' </summary>
    Friend Shared Sub OtevritHistoriiVerzi()
        ' The file is looked for in the program's startup folder, whatever the current directory
        ' is.
        Dim Soubor As String = Path.Combine(Application.StartupPath, "VersionHistory.txt")
        ' Mono.Runtime is a type that exists only under Mono, so a Nothing result means the .NET
        ' Framework, where the file opens through its association.
        If Type.GetType("Mono.Runtime") Is Nothing Then
            System.Diagnostics.Process.Start(Soubor)
        Else
            ' The path is wrapped in quotes so a folder with spaces reaches xdg-open as one
            ' argument.
            System.Diagnostics.Process.Start("xdg-open", """" & Soubor & """")
        End If
    End Sub

#End Region

#Region "Terminal Mode"


#Region "Terminal Mode - Private Functions"
    Private Sub TerminalModeON()
        ' Layout is suspended so the window is laid out once, after all border and state changes.
        Me.SuspendLayout()
        ' The window passes through Normal before being maximized again, so the maximized size is
        ' recomputed for a window without a border and fills the screen.
        Me.WindowState = FormWindowState.Normal
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.WindowState = FormWindowState.Maximized
        Me.ResumeLayout(True)
        ' The Infragistics form manager draws its own frame, so its display style has to change
        ' along with the native border style.
        UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedFixed
        ' The state is saved per user ID, so the mode can be restored for that user.
        Core.Settings.User.UserInterface.TerminalModeON(CurrentConnection.mdCurrent.User.ID) = True
        ' The on/off buttons follow the border style actually in effect, so exactly one of them is
        ' enabled.
        If Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None Then
            btnTerminalOn.Enabled = False
            btnTerminalOff.Enabled = True
        Else
            btnTerminalOn.Enabled = True
            btnTerminalOff.Enabled = False
        End If
    End Sub

    Private Sub TermnialModeOFF()
        ' Turning terminal mode off restores a sizable border and the default frame style. The
        ' window state is left as it is.
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Default
        ' This clears the same per-user setting that TerminalModeON sets.
        Core.Settings.User.UserInterface.TerminalModeON(CurrentConnection.mdCurrent.User.ID) = False
        If Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None Then
            btnTerminalOn.Enabled = False
            btnTerminalOff.Enabled = True
        Else
            btnTerminalOn.Enabled = True
            btnTerminalOff.Enabled = False
        End If
    End Sub
#End Region

#End Region


#Region "Threadsafe Control Access"
    ''' <summary>
    ''' One delegate type exists per helper signature, so a helper can hand itself to Invoke with
    ''' the same arguments.
    ''' </summary>
    Private Delegate Sub SetControlEnabled_CallBack(ByVal Control As Windows.Forms.Control, ByVal Enabled As Boolean)
    Private Delegate Sub SetControlVisible_CallBack(ByVal Control As Windows.Forms.Control, ByVal Visible As Boolean)
    Private Delegate Sub SetProgress_CallBack(ByVal ProgressBar As UltraProgressBar, ByVal Max As Integer, ByVal Val As Integer, ByVal Text As String)
    Private Delegate Sub SetLabelText_CallBack(ByVal Label As Ixleza.Controls.ILabel, ByVal Text As String)
    Private Delegate Sub SetLabelImage_CallBack(ByVal Label As Ixleza.Controls.ILabel, ByVal Img As Image)
    Private Delegate Sub SetMDIParent_CallBack(ByVal f As Ixleza.Controls.IForm)
    Private Delegate Sub FormShow_CallBack(ByVal f As Ixleza.Controls.IForm)
    Private Delegate Sub FormActivate_CallBack(ByVal f As Ixleza.Controls.IForm)
    Private Delegate Sub FormBringToFront_CallBack(ByVal f As Ixleza.Controls.IForm)
    Private Delegate Sub FormSetTag_CallBack(ByVal f As Ixleza.Controls.IForm, ByVal Tag As String)
    Private Delegate Sub FormSetText_CallBack(ByVal f As Ixleza.Controls.IForm, ByVal Text As String)

    Private Sub SetControlEnabled(ByVal Control As Windows.Forms.Control, ByVal Enabled As Boolean)
        ' When called off the UI thread, the helper re-invokes itself through Me.Invoke. On the UI
        ' thread InvokeRequired is False, so the second pass sets the property directly.
        If Control.InvokeRequired Then
            Dim d As New SetControlEnabled_CallBack(AddressOf SetControlEnabled)
            ' Invoke is synchronous: the worker thread waits until the UI thread has applied the
            ' change.
            Me.Invoke(d, New Object() {Control, Enabled})
        Else
            Control.Enabled = Enabled
        End If
    End Sub

    Private Sub SetControlVisible(ByVal Control As Windows.Forms.Control, ByVal Visible As Boolean)
        If Control.InvokeRequired Then
            Dim d As New SetControlVisible_CallBack(AddressOf SetControlVisible)
            Me.Invoke(d, New Object() {Control, Visible})
        Else
            Control.Visible = Visible
        End If
    End Sub

    Private Sub SetProgress(ByVal ProgressBar As UltraProgressBar, ByVal Max As Integer, ByVal Val As Integer, ByVal Text As String)
        If ProgressBar.InvokeRequired Then
            Dim d As New SetProgress_CallBack(AddressOf SetProgress)
            Me.Invoke(d, New Object() {ProgressBar, Max, Val, Text})
        Else
            ' Maximum is set before Value, so Value never has to fit the old range. For example,
            ' going from 10 to 50 while the value becomes 30 works.
            If Val <= Max Then
                ProgressBar.Maximum = Max
                ProgressBar.Value = Val
            Else
                ' When Val exceeds Max the bar is shown full: Val 25 with Max 20 sets 100 of 100.
                ProgressBar.Maximum = 100
                ProgressBar.Value = 100
            End If

            ProgressBar.Text = Text
        End If
    End Sub

    Private Sub SetLabelText(ByVal Label As Ixleza.Controls.ILabel, ByVal Text As String)
        If Label.InvokeRequired Then
            Dim d As New SetLabelText_CallBack(AddressOf SetLabelText)
            Me.Invoke(d, New Object() {Label, Text})
        Else
            Label.Text = Text
        End If
    End Sub

    Private Sub SetLabelImage(ByVal Label As Ixleza.Controls.ILabel, ByVal Img As Image)
        If Label.InvokeRequired Then
            Dim d As New SetLabelImage_CallBack(AddressOf SetLabelImage)
            Me.Invoke(d, New Object() {Label, Img})
        Else
            Label.Appearance.Image = Img
        End If
    End Sub

    ''' <summary>
    ''' Unlike the helpers above, these setters have no InvokeRequired check, so callers must
    ''' already be on the UI thread.
    ''' </summary>
    Private Sub SetMDIParent(ByVal f As Ixleza.Controls.IForm)
        f.MdiParent = Me
    End Sub

    Private Sub FormShow(ByVal f As Ixleza.Controls.IForm)
        f.Show()
    End Sub

    Private Sub FormActivate(ByVal f As Ixleza.Controls.IForm)
        f.Activate()
    End Sub

    Private Sub FormBringToFront(ByVal f As Ixleza.Controls.IForm)
        f.BringToFront()
    End Sub

    Private Sub FormSetTag(ByVal f As Ixleza.Controls.IForm, ByVal Tag As String)
        f.Tag = Tag
    End Sub

    Private Sub FormSetText(ByVal f As Ixleza.Controls.IForm, ByVal Text As String)
        f.Text = Text
    End Sub

#End Region

#Region " Progress"

    Public Sub RaiseProgress(ByVal Max As Integer, ByVal Val As Integer, ByVal Text As String) Implements Core.NETCore.UserInterface.IMainForm.RaiseProgress
        ' The short overload passes Nothing for the ByRef Canceled, which a Boolean takes as
        ' False. Any cancel request it consumes is not reported to the caller.
        RaiseProgress(Max, Val, Text, Nothing, False)
    End Sub

    'zvedne progress plochy
    ''' <summary>
    '''  Spustí progress 
    ''' </summary>
    ''' <param name="Max">Hodnota, která se bude braz za /</param>
    ''' <param name="Val">Hodnota, která se bude braz před /</param>
    ''' <param name="Text">text progressu, Bueden zabaled do závorky</param>
    ''' <param name="Canceled">Bude true pokud bude stisknuto zrušit v progressu</param>
    ''' <param name="AllowCancel">Nastavuje, jelsi ve plocha progresu uživatel může stisknot zrušit</param>
    ''' <remarks>Na parvi straně progres zbrazi hodnotu 5 / 20 kde Text bude před závorkou</remarks>
    Public Sub RaiseProgress(ByVal Max As Integer, ByVal Val As Integer, ByVal Text As String, ByRef Canceled As Boolean, ByVal AllowCancel As Boolean) Implements Core.NETCore.UserInterface.IMainForm.RaiseProgress
        ' The text shows the counts in brackets: Text "Ukládání", Val 5 and Max 20 display as
        ' "Ukládání (5 z 20)".
        SetProgress(Me.pgrCurrent, Max, Val, Text & " (" & Val & " z " & Max & ")")
        SetControlVisible(Me.pnProgress, True)
        ' The cancel button is shown or hidden on every call, so its visibility follows the latest
        ' AllowCancel value.
        SetControlVisible(Me.btnCancelOps, AllowCancel)

        ' A cancel request is consumed once: the flag is reset here, so only the first progress
        ' call after the click returns Canceled True.
        If ProgressCanceled Then
            ProgressCanceled = False
            Canceled = True
        Else
            Canceled = False
        End If
        ' DoEvents lets the UI repaint and handle a Cancel click while a caller loops on the UI
        ' thread. Without it, CancelCurrentOperation could not run between progress calls.
        System.Windows.Forms.Application.DoEvents()
    End Sub
    Public Sub RaiseProgress() Implements NETCore.UserInterface.IMainForm.RaiseProgress
        ' The parameterless overload ends the progress display by hiding the panel and the cancel
        ' button.
        SetControlVisible(Me.pnProgress, False)
        SetControlVisible(Me.btnCancelOps, False)
    End Sub

    Public Sub RaiseProgress(ProgressLevel As NETCore.UserInterface.ProgressLevel) Implements NETCore.UserInterface.IMainForm.RaiseProgress
        ' This overload hides the same two controls as the parameterless one.
        SetControlVisible(Me.pnProgress, False)
        SetControlVisible(Me.btnCancelOps, False)
    End Sub

    Public Sub CancelCurrentOperation() Implements Core.NETCore.UserInterface.IMainForm.CancelCurrentOperation
        ' Only the flag is set here. The running operation stops when its next RaiseProgress call
        ' returns Canceled True.
        ProgressCanceled = True
    End Sub

#End Region

End Class
