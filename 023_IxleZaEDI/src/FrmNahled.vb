' Previews the output of an accounting export or a partner price-list export in a dialog, running
' the export on a background LocalProcess. Each constructor fixes the mode in iExportType, creates
' the matching exporter and loads its configuration. btnStart clears old previews and starts bg,
' whose DoWork calls the exporter's ProcessExport. The exporter reports back through events:
' progress is marshalled to the UI thread, cancellation is polled from bg, errors cancel bg, and
' completion re-enables ITabControl1. That EnabledChanged event loads the finished PreviewText and
' PreviewDT into the views chosen by the configured ExportFormat, while shared helpers manage a
' per-executable FEATURE_BROWSER_EMULATION registry value.
Imports Microsoft.Win32
Imports System.IO
Imports System.ComponentModel
Imports Core.NETCore.ThreadProcessing.Enums
Imports Core.NETCore.ThreadProcessing

Public Class FrmNahled

    ''' <summary>
    ''' DWORD values written under FEATURE_BROWSER_EMULATION for this executable; Default (0) is
    ''' never written, because SetBrowserEmulationVersion treats it as a request to delete the
    ''' value, and GetBrowserEmulationVersion returns it when no value exists.
    ''' </summary>
    Public Enum BrowserEmulationVersion
        [Default] = 0
        Version7 = 7000
        Version8 = 8000
        Version8Standards = 8888
        Version9 = 9000
        Version9Standards = 9999
        Version10 = 10000
        Version10Standards = 10001
        Version11 = 11000
        Version11Edge = 11001
    End Enum

    ''' <summary>
    ''' Opened under HKEY_LOCAL_MACHINE to read the installed version, whereas the emulation key
    ''' below is opened under HKEY_CURRENT_USER.
    ''' </summary>
    Private Const InternetExplorerRootKey As String = "Software\Microsoft\Internet Explorer"

    ''' <summary>Root key for browser emulation.</summary>
    Private Const BrowserEmulationKey As String = "Software\Microsoft\Internet Explorer\Main\FeatureControl\FEATURE_BROWSER_EMULATION"

    ''' <summary>
    ''' Selects which exporter, configuration and preview controls every handler uses; ACC pairs
    ''' with interAcc and iExportConfigAcc, PRICEL with interPartners and iExportConfigPartners.
    ''' </summary>
    Private Enum ExportType As Integer
        ACC
        PRICEL
    End Enum

    ''' <summary>
    ''' Declared WithEvents so bg_DoWork can run the export off the UI thread; created at the end of
    ''' each constructor, so it is still Nothing while the constructor runs SetTlacitkaRun.
    ''' </summary>
    Private WithEvents bg As Core.NETCore.ThreadProcessing.LocalProcess
    ''' <summary>
    ''' Only one of the two exporters is created, by the matching constructor; the other stays
    ''' Nothing, so code must branch on iExportType before touching either.
    ''' </summary>
    Private WithEvents interAcc As Core.NETCore.Accounting.Export.IAccountingExport = Nothing
    Private WithEvents interPartners As Core.NETCore.Partneri.Export.IPriceListExport = Nothing

    ''' <summary>
    ''' Loaded in the constructor from the accounting or partner ID; when it comes back Nothing the
    ''' form shows a message and closes without creating bg.
    ''' </summary>
    Private iExportConfigAcc As Core.NETCore.Accounting.Config.Export.ExportEDI
    Private iExportConfigPartners As Core.NETCore.Partneri.Config.Export.ExportEDI
    ''' <summary>
    ''' Parameters handed to ProcessExport in bg_DoWork; they are captured once in the constructor
    ''' and reused unchanged for every run of the Start button.
    ''' </summary>
    Private iAccID As Core.NETCore.Accounting.Config.Export.ACCOUNTING_TYPES = 0
    Private iPartnerID As Integer = 0
    Private iDocSel As Core.NETCore.Accounting.Config.Export.DOC_TYPES_EXPORTFORM
    Private iExportForeign As Core.NETCore.Accounting.Config.Export.EXPORT_FOREIGN_DOC
    Private iFromDate As Date
    Private iToDate As Date
    ''' <summary>
    ''' -1 is the default when the accounting constructor is called without IDStredisko, and is
    ''' passed on to ProcessExport as given.
    ''' </summary>
    Private iIDStredisko As Integer = -1
    Private iStorages As List(Of Integer) = Nothing
    Private iGroups As List(Of Integer) = Nothing
    Private iExportType As ExportType = ExportType.ACC
    Private iArchive As Boolean = False
    Private iEANOnly As Boolean = False
    Private iEshopVisible As Boolean = False
    Private iStorageOnly As Boolean = False

    ''' <summary>
    ''' Builds the price-list preview: stores the filter flags for ProcessExport, creates
    ''' PriceListExport and loads the partner's export configuration before the controls exist, then
    ''' lays out the views for the configured format.
    ''' </summary>
    Public Sub New(PartnerID As Integer, DocTypesForExport As Core.NETCore.Partneri.Config.Export.DOC_TYPES, bArchive As Boolean, bEshopVisible As Boolean, bStorageOnly As Boolean, bEANOnly As Boolean)
        MyBase.New
        Try
            iStorageOnly = bStorageOnly
            iEshopVisible = bEshopVisible
            iArchive = bArchive
            iEANOnly = bEANOnly
            interPartners = New Core.NETCore.Partneri.Export.PriceListExport
            iExportType = ExportType.PRICEL
            iPartnerID = PartnerID
            iDocSel = DocTypesForExport
            iExportConfigPartners = Core.NETCore.Partneri.Config.Export.ExportConfig(PartnerID)

            InitializeComponent()
            ' 495 pixels is the collapsed height without the progress panel Panel2; SetTlacitkaRun
            ' switches to 632 while an export runs.
            Me.Size = New Size(1000, 495)
            rtxtOutput.ReadOnly = True

            ' Writes an emulation value only when none is stored yet, so a value already present
            ' for this executable is left as it is.
            If Not IsBrowserEmulationSet() Then
                SetBrowserEmulationVersion()
                WebBrowser.Refresh()
            End If


            ' Without a configuration there is nothing to preview; the buttons are disabled and
            ' the constructor exits before bg is created.
            If IsNothing(iExportConfigPartners) Then
                Ixleza.Controls.UI.MsgboxTranslated("Hlavní konfigurace exportu nenalezena!", MsgBoxStyle.Exclamation, Nothing, "")
                Me.Close()
                btnStart.Enabled = False
                btnChangeView.Enabled = False
                Exit Sub
            End If

            ' Price lists have no contacts output, so the second tab page and its tab are hidden
            ' here and in the tab setup below.
            UltraTabPageControl2.Enabled = False
            UltraTabPageControl2.Hide()
            Select Case iExportConfigPartners.ExportFormat
                Case Core.NETCore.Partneri.Config.Export.EXPORT_FORMAT.EXCEL
                    rtxtOutput.Dock = DockStyle.Fill
                    rtxtOutput.Visible = True
                    rtxtOutputContacts.Visible = True
                    WebBrowser.Visible = False
                    WebBrowserContacts.Visible = False
                    Grd.Visible = False
                    GrdContacts.Visible = False
                    btnChangeView.Enabled = True
                Case Core.NETCore.Partneri.Config.Export.EXPORT_FORMAT.HTML, Core.NETCore.Partneri.Config.Export.EXPORT_FORMAT.EDI
                    rtxtOutput.Visible = False
                    rtxtOutputContacts.Visible = False
                    WebBrowser.Visible = False
                    WebBrowserContacts.Visible = False
                    Grd.Visible = True
                    GrdContacts.Visible = True
                    btnChangeView.Enabled = False
                Case Core.NETCore.Partneri.Config.Export.EXPORT_FORMAT.TEXT
                    rtxtOutput.Visible = True
                    rtxtOutputContacts.Visible = True
                    WebBrowser.Visible = False
                    WebBrowserContacts.Visible = False
                    Grd.Visible = False
                    GrdContacts.Visible = False
                    btnChangeView.Enabled = True
                Case Else
            End Select

            ' The second tab is blanked and hidden because this mode fills only Grd, rtxtOutput
            ' and WebBrowser.
            ITabControl1.Tabs(0).Text = "Export ceníků a stavů zásob"
            ITabControl1.Tabs(1).Text = ""
            ITabControl1.Tabs(1).Visible = False

            ' bg is still Nothing here, so this always yields the idle layout with Start enabled
            ' and Stop disabled.
            SetTlacitkaRun()

            ' Resets both progress bars: the overall bar to 0 of 2 steps and the current-step bar
            ' to 0 of 0.
            SetProgress(2, 0, "", 0, 0, "")

            ' AllowCancel lets bg.Cancel raise CancelPending, which SyncMan_OnCheckCancel passes
            ' on to the exporter.
            bg = New LocalProcess("", 1000, LocalProcess.ResultTypes.Ok, True, True, ProcessExpensiveLevels.High, "Náhled exportu ceníků a stavů zásob")
            bg.AllowCancel = True
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the accounting-document preview: stores the date range, document selection,
    ''' foreign-document option and optional IDStredisko for ProcessExport, then configures the
    ''' views from the accounting export configuration.
    ''' </summary>
    Public Sub New(AccID As Core.NETCore.Accounting.Config.Export.ACCOUNTING_TYPES, DocTypesForExport As Core.NETCore.Accounting.Config.Export.DOC_TYPES_EXPORTFORM, ExportForeign As Core.NETCore.Accounting.Config.Export.EXPORT_FOREIGN_DOC, fromDate As Date, toDate As Date, Optional IDStredisko As Integer = -1)
        MyBase.New
        Try
            interAcc = New Core.NETCore.Accounting.Export.AccountingExport
            iExportType = ExportType.ACC
            iAccID = AccID
            iDocSel = DocTypesForExport
            iExportForeign = ExportForeign
            iFromDate = fromDate
            iToDate = toDate
            iIDStredisko = IDStredisko
            ' Loaded before InitializeComponent; the check for Nothing comes after the controls
            ' exist so the buttons can still be disabled.
            iExportConfigAcc = Core.NETCore.Accounting.Config.Export.ExportConfig(AccID)

            InitializeComponent()
            Me.Size = New Size(1000, 495)

            rtxtOutput.ReadOnly = True

            If Not IsBrowserEmulationSet() Then
                SetBrowserEmulationVersion()
                WebBrowser.Refresh()
            End If

            If IsNothing(iExportConfigAcc) Then
                Ixleza.Controls.UI.MsgboxTranslated("Hlavní konfigurace exportu nenalezena!", MsgBoxStyle.Exclamation, Nothing, "")
                Me.Close()
                btnStart.Enabled = False
                btnChangeView.Enabled = False
                Exit Sub
            End If

            ' The contacts tab page is shown only when the configuration exports contacts; the
            ' preview handler fills the contacts views under the same condition.
            Select Case iExportConfigAcc.ExportContacts
                Case Core.NETCore.Accounting.Config.Export.EXPORT_CONTACTS.YES
                    UltraTabPageControl2.Enabled = True
                    UltraTabPageControl2.Show()
                Case Else
                    UltraTabPageControl2.Enabled = False
                    UltraTabPageControl2.Hide()
            End Select

            ' The initial view per format: EXCEL starts on the docked text box with view switching
            ' allowed, HTML on the grids, TEXT on the text boxes; any other format leaves the
            ' designer defaults.
            Select Case iExportConfigAcc.ExportFormat
                Case Core.NETCore.Accounting.Config.Export.EXPORT_FORMAT.EXCEL
                    rtxtOutput.Dock = DockStyle.Fill
                    rtxtOutput.Visible = True
                    rtxtOutputContacts.Visible = True
                    WebBrowser.Visible = False
                    WebBrowserContacts.Visible = False
                    Grd.Visible = False
                    GrdContacts.Visible = False
                    btnChangeView.Enabled = True
                Case Core.NETCore.Accounting.Config.Export.EXPORT_FORMAT.HTML
                    rtxtOutput.Visible = False
                    rtxtOutputContacts.Visible = False
                    WebBrowser.Visible = False
                    WebBrowserContacts.Visible = False
                    Grd.Visible = True
                    GrdContacts.Visible = True
                    btnChangeView.Enabled = False
                Case Core.NETCore.Accounting.Config.Export.EXPORT_FORMAT.TEXT
                    rtxtOutput.Visible = True
                    rtxtOutputContacts.Visible = True
                    WebBrowser.Visible = False
                    WebBrowserContacts.Visible = False
                    Grd.Visible = False
                    GrdContacts.Visible = False
                    btnChangeView.Enabled = True
                Case Else
            End Select

            ' As in the other constructor, bg is Nothing at this point, so the idle layout is
            ' applied.
            SetTlacitkaRun()

            SetProgress(2, 0, "", 0, 0, "")

            bg = New LocalProcess("", 1000, LocalProcess.ResultTypes.Ok, True, True, ProcessExpensiveLevels.High, "Náhled exportu dokladu do jiného IS")
            bg.AllowCancel = True
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Starts the background run and then switches the buttons; the running layout appears only if
    ''' bg reports IsWorking by the time SetTlacitkaRun checks it.
    ''' </summary>
    Private Sub Export()
        bg.Start()
        SetTlacitkaRun()
    End Sub

    ''' <summary>
    ''' Runs on bg's worker thread, so the exporter's events fire on that thread too; the True
    ''' argument is passed in both branches, and the empty string is the final argument to
    ''' ProcessExport.
    ''' </summary>
    Private Sub bg_DoWork(sender As Object, e As DoWorkEventArgs) Handles bg.DoWork
        Select Case iExportType
            Case ExportType.ACC
                interAcc.ProcessExport(iAccID, iDocSel, iExportForeign, iFromDate, iToDate, True, iIDStredisko, "")
            Case ExportType.PRICEL
                interPartners.ProcessExport(iPartnerID, iDocSel, iArchive, iStorageOnly, iEshopVisible, iEANOnly, True, "")
        End Select
    End Sub

    ''' <summary>
    ''' Both exporters funnel completion into one UI-thread method, which re-enables ITabControl1
    ''' and thereby triggers the preview load.
    ''' </summary>
    Private Sub Export_WorkCompleted() Handles interAcc.WorkCompleted, interPartners.WorkCompleted
        WorkCompleted()
    End Sub

    ''' <summary>
    ''' The error code argument is not used here; cancelling bg is the only reaction, and the
    ''' message is shown later from interAcc.ErrorText when ITabControl1 is re-enabled.
    ''' </summary>
    Private Sub Error_Raised(nError As Core.NETCore.Accounting.Export.EXPORT_ERROR_CODE) Handles interAcc.OnError
        Try
            bg.Cancel()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Error_Raised(nError As Core.NETCore.Partneri.Export.EXPORT_ERROR_CODE) Handles interPartners.OnError
        Try
            bg.Cancel()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Delegate used to re-enter WorkCompleted on the UI thread when completion is raised from the
    ''' worker thread.
    ''' </summary>
    Public Delegate Sub WorkCompleted_CallBack()
    ''' <summary>
    ''' Restores the idle controls after a run. Setting ITabControl1.Enabled to True raises
    ''' ITabControl1_EnabledChanged, which loads the preview or the error text. The form height and
    ''' btnChangeView are left to that handler and to SetTlacitkaRun.
    ''' </summary>
    Private Sub WorkCompleted()
        If Me.InvokeRequired Then
            Dim d As New WorkCompleted_CallBack(AddressOf WorkCompleted)
            Me.Invoke(d, New Object() {})
        Else
            Panel2.Visible = False
            Panel1.Enabled = True
            btnStart.Enabled = True
            ITabControl1.Enabled = True
            btnStop.Enabled = False
        End If
    End Sub

    Private Sub Export_OnProgress(TotalSteps As Integer, TotalStepsIndex As Integer, TotalStepsText As String, StepMax As Integer, StepValue As Integer, StepText As String) Handles interPartners.OnProgress, interAcc.OnProgress
        SetProgress(TotalSteps, TotalStepsIndex, TotalStepsText, StepMax, StepValue, StepText)
    End Sub

    Public Delegate Sub SetProgress_CallBack(TotalSteps As Integer, TotalStepsIndex As Integer, TotalStepsText As String, StepMax As Integer, StepValue As Integer, StepText As String)
    ''' <summary>
    ''' Updates both progress bars and labels, invoking itself on UPGCurrent's thread when called
    ''' from the worker. Only the upper bound is clamped: with TotalSteps 2 and TotalStepsIndex 3
    ''' the bar shows 2, while the label still reads "(Úloha: 3 z 2)". A negative value is not
    ''' clamped and reaches the Value setter unchanged.
    ''' </summary>
    Private Sub SetProgress(TotalSteps As Integer, TotalStepsIndex As Integer, TotalStepsText As String, StepMax As Integer, StepValue As Integer, StepText As String)
        Try
            ' UPGCurrent's thread check stands in for the whole form, since all the progress
            ' controls are touched together in the Else branch.
            If UPGCurrent.InvokeRequired Then
                Dim d As New SetProgress_CallBack(AddressOf SetProgress)
                UPGCurrent.Invoke(d, New Object() {TotalSteps, TotalStepsIndex, TotalStepsText, StepMax, StepValue, StepText})
            Else
                ' Maximum is set before Value so a value above the previous maximum is accepted
                ' once the new maximum is in place.
                UPGTotal.Maximum = TotalSteps
                If TotalStepsIndex <= TotalSteps Then
                    UPGTotal.Value = TotalStepsIndex
                Else
                    UPGTotal.Value = TotalSteps
                End If

                ' The label shows the raw index, not the clamped bar value.
                lblTotatlStepsText.Text = TotalStepsText & " (Úloha: " & TotalStepsIndex & " z " & TotalSteps & ")"
                lblCurrentStepText.Text = StepText

                ' With StepMax 0, as in the constructors' reset call, the current-step bar is set
                ' to 0 of 0.
                UPGCurrent.Maximum = StepMax
                If StepValue <= StepMax Then
                    UPGCurrent.Value = StepValue
                Else
                    UPGCurrent.Value = StepMax
                End If
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Called by the exporter to poll for cancellation; it only ever sets Cancel to True and never
    ''' clears a value the exporter passed in.
    ''' </summary>
    Private Sub SyncMan_OnCheckCancel(ByRef Cancel As Boolean) Handles interAcc.OnCheckCancel, interPartners.OnCheckCancel
        If bg.CancelPending Then
            Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Sets the layout for three states: no bg or bg idle gives the 495-pixel form with Start
    ''' enabled; bg working without a pending cancel gives the 632-pixel form with Panel2 and Stop;
    ''' bg working with a pending cancel falls back to the idle layout.
    ''' </summary>
    Private Sub SetTlacitkaRun()
        Try
            ' bg is Nothing during the constructors and when the configuration was missing.
            If Not bg Is Nothing Then
                If bg.IsWorking Then
                    btnStart.Enabled = False
                    btnChangeView.Enabled = False
                    btnStop.Enabled = True
                    ITabControl1.Enabled = False
                    Me.Size = New Drawing.Size(1000, 632)
                    Panel2.Visible = True

                    ' A run that is still working but already asked to cancel is shown as idle so
                    ' the user can start again.
                    If bg.CancelPending Then
                        Me.Size = New Size(1000, 495)
                        Panel2.Visible = False
                        ITabControl1.Enabled = True
                        btnStart.Enabled = True
                        btnChangeView.Enabled = True
                        btnStop.Enabled = False
                    Else
                        Me.Size = New Size(1000, 632)
                        btnStart.Enabled = False
                        btnChangeView.Enabled = False
                        btnStop.Enabled = True
                    End If
                Else
                    Me.Size = New Size(1000, 495)
                    btnStart.Enabled = True
                    btnChangeView.Enabled = True
                    Panel2.Visible = False
                    ITabControl1.Enabled = True
                    btnStop.Enabled = False
                End If
            Else
                ' Same idle layout as when bg exists but is not working.
                Me.Size = New Size(1000, 495)
                btnStart.Enabled = True
                btnChangeView.Enabled = True
                Panel2.Visible = False
                ITabControl1.Enabled = True
                btnStop.Enabled = False
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form and then disposes it explicitly.
    ''' </summary>
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Try
            Me.Close()
            Me.Dispose()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the exporter's previous preview and every output control before starting, so a failed
    ''' or cancelled run cannot leave old results on screen when ITabControl1 is re-enabled.
    ''' </summary>
    Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click
        Try
            Select Case iExportType
                Case ExportType.ACC
                    ' The accounting exporter also carries contacts previews, which are reset
                    ' along with the main ones.
                    interAcc.PreviewText = ""
                    interAcc.PreviewDT = Nothing
                    interAcc.PreviewContactsText = ""
                    interAcc.PreviewContactsDT = Nothing
                    rtxtOutput.Text = ""
                    rtxtOutputContacts.Text = ""
                    WebBrowser.DocumentText = ""
                    WebBrowserContacts.DocumentText = ""
                    Export()
                Case ExportType.PRICEL
                    ' The price-list exporter is reset only for its main text and table; it has no
                    ' contacts preview here.
                    interPartners.PreviewText = ""
                    interPartners.PreviewDT = Nothing
                    rtxtOutput.Text = ""
                    rtxtOutputContacts.Text = ""
                    WebBrowser.DocumentText = ""
                    WebBrowserContacts.DocumentText = ""
                    Export()
            End Select
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one unbound column per DataTable column, keyed and captioned by the column name,
    ''' read-only, selecting the whole row on click, without filtering, grouping or summaries. The
    ''' callers run it only while band 0 has no columns, so the first result's schema defines the
    ''' columns for later runs.
    ''' </summary>
    Private Sub InitGrd(ByRef Grd As Core.IxleZaGrid, ByRef dt As DataTable)
        Try
            ' dt must not be Nothing; an exception here is passed to ErrorHandler and the grid is
            ' left with whatever columns were added so far.
            For Each dcol As DataColumn In dt.Columns
                Grd.DisplayLayout.Bands(0).Columns.Add(dcol.ColumnName, dcol.ColumnName)
                Grd.DisplayLayout.Bands(0).Columns(dcol.ColumnName).AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                Grd.DisplayLayout.Bands(0).Columns(dcol.ColumnName).AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.False
                Grd.DisplayLayout.Bands(0).Columns(dcol.ColumnName).AllowGroupBy = Infragistics.Win.DefaultableBoolean.False
                Grd.DisplayLayout.Bands(0).Columns(dcol.ColumnName).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                Grd.DisplayLayout.Bands(0).Columns(dcol.ColumnName).CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
                Grd.DisplayLayout.Bands(0).Columns(dcol.ColumnName).AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
                Grd.DisplayLayout.Bands(0).Columns(dcol.ColumnName).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
            Next

            ' Grid-wide settings: no column chooser, no automatic fitting, scrollbars on both
            ' axes, and single-row selection at both layout and band level.
            Grd.DisplayLayout.Override.CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FullEditorDisplay
            Grd.DisplayLayout.ColumnChooserEnabled = Infragistics.Win.DefaultableBoolean.False
            Grd.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None
            Grd.DisplayLayout.Scrollbars = Infragistics.Win.UltraWinGrid.Scrollbars.Both
            Grd.DisplayLayout.Override.RowSelectorStyle = Infragistics.Win.HeaderStyle.Office2007
            Grd.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
            Grd.DisplayLayout.Bands(0).Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Acts as the completion hook: it fires both when a run disables ITabControl1 and when
    ''' WorkCompleted enables it again. An ErrorCode of -1 is treated as success; then, only once
    ''' the control is enabled, the preview is loaded into the views for the configured format. Any
    ''' other ErrorCode shows the exporter's ErrorText in rtxtOutput, whatever the enabled state.
    ''' </summary>
    Private Sub ITabControl1_EnabledChanged(sender As Object, e As EventArgs) Handles ITabControl1.EnabledChanged
        Try
            ' Excel export stays off unless a grid is bound below and ends up with at least one
            ' row.
            btnExportToExcel.Enabled = False

            Select Case iExportType
                Case ExportType.ACC
                    ' Read from interAcc, which exists only in ACC mode; PRICEL reads
                    ' interPartners in the other branch.
                    If interAcc.ErrorCode = -1 Then
                        ' Disabling happens when a run starts, so only the enabling side reloads
                        ' the preview.
                        If ITabControl1.Enabled Then
                            Select Case iExportConfigAcc.ExportFormat
                                Case Core.NETCore.Accounting.Config.Export.EXPORT_FORMAT.EXCEL
                                    rtxtOutput.Text = interAcc.PreviewText
                                    If iExportConfigAcc.ExportContacts = Core.NETCore.Accounting.Config.Export.EXPORT_CONTACTS.YES Then
                                        rtxtOutputContacts.Text = interAcc.PreviewContactsText
                                    End If
                                    btnChangeView.Enabled = True

                                    ' Existing rows are disposed before rebinding; the columns
                                    ' built by InitGrd are kept and reused.
                                    Grd.Rows.Dispose()
                                    ' Columns are built only once, from the first table returned,
                                    ' and later tables bind against them.
                                    If Grd.DisplayLayout.Bands(0).Columns.Count = 0 Then
                                        InitGrd(Grd, interAcc.PreviewDT)
                                    End If
                                    Grd.DataSource = interAcc.PreviewDT

                                    Grd.Refresh()
                                    Grd.DisplayLayout.PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)
                                    If iExportConfigAcc.ExportContacts = Core.NETCore.Accounting.Config.Export.EXPORT_CONTACTS.YES Then
                                        GrdContacts.Rows.Dispose()
                                        If GrdContacts.DisplayLayout.Bands(0).Columns.Count = 0 Then
                                            InitGrd(GrdContacts, interAcc.PreviewContactsDT)
                                        End If
                                        GrdContacts.DataSource = interAcc.PreviewContactsDT

                                        GrdContacts.Refresh()
                                        GrdContacts.DisplayLayout.PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)
                                    End If

                                    ' Grd decides for both grids; a preview with contacts but an
                                    ' empty main table leaves Excel export disabled.
                                    If Grd.Rows.Count > 0 Then
                                        btnExportToExcel.Enabled = True
                                    End If

                                ' HTML output is previewed only through the grids, so the text
                                ' boxes are hidden and btnChangeView is left as the constructor
                                ' set it.
                                Case Core.NETCore.Accounting.Config.Export.EXPORT_FORMAT.HTML
                                    rtxtOutput.Visible = False
                                    rtxtOutputContacts.Visible = False
                                    Grd.Visible = True
                                    GrdContacts.Visible = True
                                    Grd.Rows.Dispose()
                                    If Grd.DisplayLayout.Bands(0).Columns.Count = 0 Then
                                        InitGrd(Grd, interAcc.PreviewDT)
                                    End If
                                    Grd.DataSource = interAcc.PreviewDT

                                    Grd.Refresh()
                                    Grd.DisplayLayout.PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)

                                    If iExportConfigAcc.ExportContacts = Core.NETCore.Accounting.Config.Export.EXPORT_CONTACTS.YES Then
                                        GrdContacts.Rows.Dispose()
                                        If GrdContacts.DisplayLayout.Bands(0).Columns.Count = 0 Then
                                            InitGrd(GrdContacts, interAcc.PreviewContactsDT)
                                        End If
                                        GrdContacts.DataSource = interAcc.PreviewContactsDT

                                        GrdContacts.Refresh()
                                        GrdContacts.DisplayLayout.PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)
                                    End If
                                    If Grd.Rows.Count > 0 Then
                                        btnExportToExcel.Enabled = True
                                    End If

                                ' TEXT loads the same PreviewText into both the browser and the
                                ' text box so btnChangeView can switch between them without
                                ' reloading.
                                Case Core.NETCore.Accounting.Config.Export.EXPORT_FORMAT.TEXT
                                    btnChangeView.Enabled = True
                                    WebBrowser.DocumentText = interAcc.PreviewText
                                    rtxtOutput.Text = interAcc.PreviewText
                                    If iExportConfigAcc.ExportContacts = Core.NETCore.Accounting.Config.Export.EXPORT_CONTACTS.YES Then
                                        rtxtOutputContacts.Text = interAcc.PreviewContactsText
                                        WebBrowserContacts.DocumentText = interAcc.PreviewContactsText
                                    End If
                            End Select
                        End If
                    Else
                        ' On error every grid and browser is hidden and the message goes to
                        ' rtxtOutput; rtxtOutputContacts is made visible but its text is not
                        ' changed.
                        WebBrowser.Visible = False
                        WebBrowserContacts.Visible = False
                        Grd.Visible = False
                        GrdContacts.Visible = False
                        rtxtOutput.Visible = True
                        rtxtOutputContacts.Visible = True
                        rtxtOutput.Text = interAcc.ErrorText
                    End If
                ' Price-list mode has no contacts output; only Grd, rtxtOutput and WebBrowser are
                ' filled.
                Case ExportType.PRICEL
                    If interPartners.ErrorCode = -1 Then
                        If ITabControl1.Enabled Then
                            Select Case iExportConfigPartners.ExportFormat
                                Case Core.NETCore.Partneri.Config.Export.EXPORT_FORMAT.EXCEL
                                    rtxtOutput.Text = interPartners.PreviewText
                                    btnChangeView.Enabled = True

                                    Grd.Rows.Dispose()
                                    If Grd.DisplayLayout.Bands(0).Columns.Count = 0 Then
                                        InitGrd(Grd, interPartners.PreviewDT)
                                    End If
                                    Grd.DataSource = interPartners.PreviewDT

                                    Grd.Refresh()

                                    If Grd.Rows.Count > 0 Then
                                        btnExportToExcel.Enabled = True
                                    End If

                                ' HTML and EDI share the grid preview; unlike EXCEL, the text box
                                ' is hidden rather than filled.
                                Case Core.NETCore.Partneri.Config.Export.EXPORT_FORMAT.HTML, Core.NETCore.Partneri.Config.Export.EXPORT_FORMAT.EDI
                                    rtxtOutput.Visible = False
                                    Grd.Visible = True
                                    Grd.Rows.Dispose()
                                    If Grd.DisplayLayout.Bands(0).Columns.Count = 0 Then
                                        InitGrd(Grd, interPartners.PreviewDT)
                                    End If
                                    Grd.DataSource = interPartners.PreviewDT

                                    Grd.Refresh()

                                    If Grd.Rows.Count > 0 Then
                                        btnExportToExcel.Enabled = True
                                    End If

                                ' The same text goes to the browser and the text box so
                                ' btnChangeView can toggle them.
                                Case Core.NETCore.Partneri.Config.Export.EXPORT_FORMAT.TEXT
                                    btnChangeView.Enabled = True
                                    WebBrowser.DocumentText = interPartners.PreviewText
                                    rtxtOutput.Text = interPartners.PreviewText
                            End Select
                        End If
                    Else
                        ' Only the main browser and grid are hidden before the error text is
                        ' shown.
                        WebBrowser.Visible = False
                        Grd.Visible = False
                        rtxtOutput.Visible = True
                        rtxtOutput.Text = interPartners.ErrorText
                    End If
            End Select
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Copies an XML subtree into a TreeNode subtree recursively. Each child XML node gets a
    ''' TreeNode named after it; a node without children replaces its tree node's text with its
    ''' trimmed OuterXml. For example &lt;a&gt;&lt;b&gt;1&lt;/b&gt;&lt;/a&gt; yields a → b →
    ''' "#text", and that last node's text becomes "1".
    ''' </summary>
    Private Sub AddNode(ByRef inXmlNode As Xml.XmlNode, ByRef inTreeNode As TreeNode)
        Try
            ' The child just added is fetched back by the loop index, so inTreeNode is expected to
            ' start with no child nodes; otherwise the index points at an earlier child.
            If inXmlNode.HasChildNodes Then
                Dim nodeL As Integer
                Dim xNodes As Xml.XmlNodeList
                xNodes = inXmlNode.ChildNodes
                Dim xNode As Xml.XmlNode
                For nodeL = 0 To xNodes.Count - 1
                    xNode = inXmlNode.ChildNodes(nodeL)
                    inTreeNode.Nodes.Add(New TreeNode(xNode.Name))
                    Dim tNode As TreeNode
                    tNode = inTreeNode.Nodes(nodeL)
                    AddNode(xNode, tNode)
                Next
            Else
                inTreeNode.Text = inXmlNode.OuterXml.Trim
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the installed major version read from HKEY_LOCAL_MACHINE, preferring svcVersion and
    ''' falling back to Version, taking the digits before the first dot: "11.0.19041.1" gives 11. A
    ''' missing key or value, a string without a dot, an unparsable prefix or any exception all
    ''' leave the result 0.
    ''' </summary>
    Public Shared Function GetInternetExplorerMajorVersion() As Integer
        Dim result As Integer = 0
        Try
            Using ieKey As RegistryKey = Registry.LocalMachine.OpenSubKey(InternetExplorerRootKey)
            If ieKey IsNot Nothing Then
                Dim ieVersion As Object = If(ieKey.GetValue("svcVersion", Nothing), ieKey.GetValue("Version", Nothing))
                If ieVersion IsNot Nothing Then
                    Dim version As String = ieVersion.ToString()
                    Dim separator As Integer = version.IndexOf("."c)
                    If separator <> -1 Then
                        Integer.TryParse(version.Substring(0, separator), result)
                    End If
                End If
            End If
            End Using
        Catch ex As Exception
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Reads this executable's value from the current user's FEATURE_BROWSER_EMULATION key. The
    ''' value name is the file name of the first command-line argument, so a renamed executable
    ''' looks up a different value. A missing key or value, or any exception, returns Default; a
    ''' stored number that matches no member is still cast into the enum.
    ''' </summary>
    Public Shared Function GetBrowserEmulationVersion() As BrowserEmulationVersion
        Dim result = BrowserEmulationVersion.[Default]
        Try
            Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(BrowserEmulationKey, True)
            If key IsNot Nothing Then
                Dim programName As String = Path.GetFileName(Environment.GetCommandLineArgs()(0))
                Dim value As Object = key.GetValue(programName, Nothing)
                If value IsNot Nothing Then
                    result = CType(Convert.ToInt32(value), BrowserEmulationVersion)
                End If
            End If
            End Using
        Catch ex As Exception
        End Try
        Return result
    End Function

    ''' <summary>
    ''' True whenever any nonzero value is stored for this executable, whether or not it matches the
    ''' installed version.
    ''' </summary>
    Public Shared Function IsBrowserEmulationSet() As Boolean
        Return GetBrowserEmulationVersion() <> BrowserEmulationVersion.[Default]
    End Function

    ''' <summary>
    ''' Writes the mode as a DWORD under the executable's file name, or deletes that value when
    ''' Default is passed; False as the second argument keeps DeleteValue from throwing when the
    ''' value is absent. OpenSubKey does not create the key, so when it does not exist nothing is
    ''' written and the result is False; exceptions also give False.
    ''' </summary>
    Public Shared Function SetBrowserEmulationVersion(browserEmulationVersion__1 As BrowserEmulationVersion) As Boolean
        Dim result As Boolean = False
        Try
            Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(BrowserEmulationKey, True)
            If key IsNot Nothing Then
                Dim programName As String = Path.GetFileName(Environment.GetCommandLineArgs()(0))
                If browserEmulationVersion__1 <> BrowserEmulationVersion.[Default] Then
                    ' if it's a valid value, update or create the value
                    key.SetValue(programName, CInt(browserEmulationVersion__1), RegistryValueKind.[DWord])
                Else
                    ' otherwise, remove the existing value
                    key.DeleteValue(programName, False)
                End If

                ' True means the key was opened and the write or delete completed; it does not
                ' confirm that a previous value existed.
                result = True
            End If
            End Using
        Catch ex As Exception
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Maps the installed major version to an emulation mode and stores it: 11 or higher gives
    ''' Version11 (11000), 10, 9 and 8 map to their own members, and anything else, including 0 when
    ''' the version could not be read, gives Version7.
    ''' </summary>
    Public Shared Function SetBrowserEmulationVersion() As Boolean
        Dim ieVer = GetInternetExplorerMajorVersion()

        Dim [mode] As BrowserEmulationVersion
        ' Version 11 and above map to plain Version11, not Version11Edge.
        If ieVer >= 11 Then
            [mode] = BrowserEmulationVersion.Version11
        Else
            Select Case ieVer
                Case 10
                    [mode] = BrowserEmulationVersion.Version10
                    Exit Select
                Case 9
                    [mode] = BrowserEmulationVersion.Version9
                    Exit Select
                Case 8
                    [mode] = BrowserEmulationVersion.Version8
                    Exit Select
                Case Else
                    [mode] = BrowserEmulationVersion.Version7
                    Exit Select
            End Select
        End If

        Return SetBrowserEmulationVersion([mode])
    End Function

    ''' <summary>
    ''' Toggles between the two views available for the current format: grid and text box for EXCEL,
    ''' text box and browser for TEXT. HTML and EDI do nothing, since they are shown only in the
    ''' grid. The contacts controls follow the main ones in ACC mode, while PRICEL hides them first
    ''' because it has no contacts output.
    ''' </summary>
    Private Sub btnChangeView_Click(sender As Object, e As EventArgs) Handles btnChangeView.Click
        Select Case iExportType
            Case ExportType.ACC
                Select Case iExportConfigAcc.ExportFormat
                    Case Core.NETCore.Accounting.Config.Export.EXPORT_FORMAT.EXCEL
                        WebBrowser.Visible = False
                        WebBrowserContacts.Visible = False
                        If Grd.Visible Then
                            Grd.Visible = False
                            GrdContacts.Visible = False
                            rtxtOutput.Visible = True
                            rtxtOutputContacts.Visible = True
                        Else
                            Grd.Visible = True
                            GrdContacts.Visible = True
                            rtxtOutput.Visible = False
                            rtxtOutputContacts.Visible = False
                        End If
                    ' An empty Case: HTML has a single grid view, so clicking changes nothing.
                    Case Core.NETCore.Accounting.Config.Export.EXPORT_FORMAT.HTML
                    Case Core.NETCore.Accounting.Config.Export.EXPORT_FORMAT.TEXT
                        Grd.Visible = False
                        GrdContacts.Visible = False
                        If rtxtOutput.Visible Then
                            WebBrowser.Visible = True
                            WebBrowserContacts.Visible = True
                            rtxtOutput.Visible = False
                            rtxtOutputContacts.Visible = False
                        Else
                            WebBrowser.Visible = False
                            WebBrowserContacts.Visible = False
                            rtxtOutput.Visible = True
                            rtxtOutputContacts.Visible = True
                        End If
                    Case Else
                End Select
            Case ExportType.PRICEL
                ' Contacts views are hidden on every click in this mode, even though the
                ' constructor made them visible for some formats.
                GrdContacts.Visible = False
                rtxtOutputContacts.Visible = False
                WebBrowserContacts.Visible = False
                Select Case iExportConfigPartners.ExportFormat
                    Case Core.NETCore.Partneri.Config.Export.EXPORT_FORMAT.EXCEL
                        WebBrowser.Visible = False
                        If Grd.Visible Then
                            Grd.Visible = False
                            rtxtOutput.Visible = True
                        Else
                            Grd.Visible = True
                            rtxtOutput.Visible = False
                        End If
                    Case Core.NETCore.Partneri.Config.Export.EXPORT_FORMAT.HTML, Core.NETCore.Partneri.Config.Export.EXPORT_FORMAT.EDI
                    Case Core.NETCore.Partneri.Config.Export.EXPORT_FORMAT.TEXT
                        Grd.Visible = False
                        If rtxtOutput.Visible Then
                            WebBrowser.Visible = True
                            rtxtOutput.Visible = False
                        Else
                            WebBrowser.Visible = False
                            rtxtOutput.Visible = True
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Exports only the main grid Grd, not GrdContacts, to an .xls workbook. The workbook is built
    ''' before the save dialog opens, so it is also built when the user cancels, and the dialog is
    ''' disposed either way.
    ''' </summary>
    Private Sub btnExportToExcel_Click(sender As Object, e As EventArgs) Handles btnExportToExcel.Click
        Try
            Dim wrkBook As Infragistics.Documents.Excel.Workbook = UltraGridExcelExporter1.Export(Grd)
            Dim saveFileDialogExcel As New SaveFileDialog()
            ' The filter offers only .xls, and "Preview.xls" is the suggested default name.
            saveFileDialogExcel.Filter = "soubory XLS (*.xls)|*.xls"
            saveFileDialogExcel.FileName = "Preview.xls"
            If saveFileDialogExcel.ShowDialog() = DialogResult.OK Then
                wrkBook.Save(saveFileDialogExcel.FileName)
            End If
            saveFileDialogExcel.Dispose()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub ITabControl1_SelectedTabChanged(sender As Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles ITabControl1.SelectedTabChanged
        Dim x As String
        x = e.Tab.Key
    End Sub
End Class
