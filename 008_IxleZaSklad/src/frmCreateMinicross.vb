' Runs a minicross creation job for one supplier on a background process and shows its progress
' and protocol text on the form. The constructor sets up the LocalProcess `bg` and the IOS worker
' for the supplier id. The Start button starts `bg`, and its DoWork handler calls
' RunCreateMinicrossProces. The worker's events feed SetProgress and AppendProtocol, which marshal
' to the UI thread when needed. Its cancel check reads `bg.CancelPending`, and every process state
' event refreshes the buttons through setTlacitka.
Imports Core.NETCore

Public Class frmCreateMinicross
    Private WithEvents bg As Core.NETCore.ThreadProcessing.LocalProcess
    Private WithEvents CrtMinicrossProcesInst As Core.NETCore.IOS.IOS

    Private iIdDodavatel As Integer

    Public Sub New(ByVal IdDodavatel As Integer)
        MyBase.New()
        InitializeComponent()
        Me.iIdDodavatel = IdDodavatel
        ' Caption reads as the id, " - ", then the partner name, e.g. "42 - " followed by the
        ' name.
        Me.ICaptionEditForm1.Description = iIdDodavatel & " - " & Core.NETCore.Partneri.Partner.Nazev(iIdDodavatel)

        'nastavení procesu
        Dim bgMinicross As New Core.NETCore.PRProcessParametrs(1000, 9) '1000ms interval 
        bgMinicross.IsCancelationPendig = True
        bgMinicross.ProcessExpensiveLevels = Core.NETCore.ThreadProcessing.Enums.ProcessExpensiveLevels.ExpensiveLevelUrget
        bgMinicross.WriteToLocalizaceText = True
        bgMinicross.ProcessHeader = "Tvorba minicrossu"
        bg = New Core.NETCore.ThreadProcessing.LocalProcess("", bgMinicross)

        'inicializace synchronizace
        Me.bg.AllowCancel = True
        ' Because the field is declared WithEvents, the OnStart, OnProgress, OnProtocolAdd,
        ' OnCheckCancel and OnFinish handlers below attach as soon as this assignment runs.
        Me.CrtMinicrossProcesInst = New Core.NETCore.IOS.IOS(Me.iIdDodavatel)

        ' Initial state: the total bar has maximum 5 and value 0, and the current bar is 0 of 0.
        ' The total label reads " (Úloha: 0 z: 5)".
        Me.SetProgress(5, 0, "", 0, 0, "")
        Me.setTlacitka()
    End Sub

    ''' <summary>
    ''' Start is enabled only while nothing runs. Stop is enabled only while running with no cancel
    ''' pending, so once a cancel is requested Stop cannot be clicked again. With no process object,
    ''' the idle layout applies.
    ''' </summary>
    Private Sub setTlacitka()
        If Not IsNothing(Me.bg) Then
            If bg.IsWorking Then
                Me.btnStart.Enabled = False
                If Me.bg.CancelPending Then
                    Me.btnStop.Enabled = False
                Else
                    Me.btnStop.Enabled = True
                End If
            Else
                Me.btnStart.Enabled = True
                Me.btnStop.Enabled = False
            End If
        Else
            Me.btnStart.Enabled = True
            Me.btnStop.Enabled = False
        End If
    End Sub

    Private Sub IButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        bg.Start()
    End Sub


    Private Sub bg_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        ' The whole job runs inside this call and its result is ignored. The form sees it only
        ' through the IOS events.
        CrtMinicrossProcesInst.RunCreateMinicrossProces(iIdDodavatel, False)
    End Sub

    Private Sub bg_JustDoWorkCompleted(ByVal Result As Object, ByVal Canceled As Boolean) Handles bg.JustDoWorkCompleted
    End Sub

    Private Sub bg_AsyncOperationBegin() Handles bg.AsyncOperationBegin
        Me.setTlacitka()
    End Sub

    Private Sub bg_AsyncOperationEnd() Handles bg.AsyncOperationEnd
        Me.setTlacitka()
    End Sub

    Private Sub bg_ProcessStateChanged(ByVal p As Core.NETCore.ThreadProcessing.LocalProcess) Handles bg.ProcessStateChanged
        Me.setTlacitka()
    End Sub

    Private Sub bg_ReportProgress(ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bg.ReportProgress
        setTlacitka()
    End Sub

    Private Sub bg_CancelationPendig() Handles bg.CancelationPendig
        Me.setTlacitka()
    End Sub

    Private Sub SyncMan_OnFinish() Handles CrtMinicrossProcesInst.OnFinish
        ' Reports a zero progress through `bg`; the value carries no information.
        bg.DoWorkReportProgress(0)
    End Sub

    Private Sub SyncMan_OnCheckCancel(ByRef Cancel As Boolean) Handles CrtMinicrossProcesInst.OnCheckCancel
        ' Cancellation is cooperative: the worker polls through this event and stops only once
        ' `bg` has a cancel pending.
        If bg.CancelPending Then Cancel = True
    End Sub

    Private Sub SyncMan_OnProgress(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer, ByVal TotalStepsText As String, ByVal StepMax As Integer, ByVal StepValue As Integer, ByVal StepText As String) Handles CrtMinicrossProcesInst.OnProgress
        Call Me.SetProgress(TotalSteps, TotalStepsIndex, TotalStepsText, StepMax, StepValue, StepText)
    End Sub
    Private Sub SyncMan_OnProtocolAdd(ByVal Text As String) Handles CrtMinicrossProcesInst.OnProtocolAdd
        Call Me.AppendProtocol(Text)
    End Sub
    Private Sub SyncMan_OnStart() Handles CrtMinicrossProcesInst.OnStart
        bg.DoWorkReportProgress(0)
    End Sub
    Public Delegate Sub SetProgress_CallBack(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer, ByVal TotalStepsText As String, ByVal StepMax As Integer, ByVal StepValue As Integer, ByVal StepText As String)
    Private Sub SetProgress(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer, ByVal TotalStepsText As String, ByVal StepMax As Integer, ByVal StepValue As Integer, ByVal StepText As String)
        ' UPGCurrent's thread check also covers UPGTotal, since both controls sit on this form.
        If Me.UPGCurrent.InvokeRequired Then
            Dim d As New SetProgress_CallBack(AddressOf SetProgress)
            Me.UPGCurrent.Invoke(d, New Object() {TotalSteps, TotalStepsIndex, TotalStepsText, StepMax, StepValue, StepText})
        Else
            UPGTotal.Maximum = TotalSteps
            ' Clamped so an index past the end shows as full: index 7 of 5 shows 5 of 5.
            If TotalStepsIndex <= TotalSteps Then
                UPGTotal.Value = TotalStepsIndex
            Else
                UPGTotal.Value = TotalSteps
            End If

            lblTotatlStepsText.Text = TotalStepsText & " (Úloha: " & TotalStepsIndex & " z: " & TotalSteps & ")"
            lblCurrentStepText.Text = StepText

            ' Maximum is assigned before Value so the clamped value is checked against the new
            ' range.
            UPGCurrent.Maximum = StepMax

            If StepValue <= StepMax Then
                UPGCurrent.Value = StepValue
            Else
                UPGCurrent.Value = StepMax
            End If
        End If
    End Sub

    Public Delegate Sub AppendProtocol_CallBack(ByVal Text As String)
    Private Sub AppendProtocol(ByVal Text As String)
        If Me.txtResults.InvokeRequired Then
            Dim d As New AppendProtocol_CallBack(AddressOf AppendProtocol)
            Me.txtResults.Invoke(d, New Object() {Text})
        Else
            ' Text is appended as given, so callers must supply their own line breaks.
            txtResults.AppendText(Text)
            UPGCurrent.Visible = True
            ' Moves the caret to the end and scrolls, keeping the newest protocol line visible.
            txtResults.SelectionStart = txtResults.Text.Length
            txtResults.SelectionLength = 0
            txtResults.ScrollToCaret()
        End If
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ' This only requests cancellation; the job ends when the worker next raises OnCheckCancel.
        ' The zero progress report refreshes the buttons.
        bg.Cancel()
        bg.DoWorkReportProgress(0)
    End Sub
    Private Sub lblTotatlStepsText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTotatlStepsText.Click
    End Sub
End Class
