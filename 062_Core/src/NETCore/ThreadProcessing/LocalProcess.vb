' Wraps one BackgroundWorker. Start raises AsyncOperationBegin and runs the worker. bw_DoWork runs
' on a pool thread: it can first fill a DataSet from Command, then raises DoWork for the caller's
' own work. Completion is reported as error, cancel or result. Every path ends with
' JustDoWorkCompleted, AsyncOperationEnd and ProcessStateChanged. Cancelling is cooperative:
' DoWork handlers must poll CancelPending.
Imports System.ComponentModel
Namespace NETCore.ThreadProcessing
''' <summary>
''' Lokalni proces na pozadi (BackgroundWorker): volajici zpracuje DoWork, prubeh hlasi
''' DoWorkReportProgress (udalost ReportProgress) a konec JustDoWorkCompleted.
''' </summary>
Public Class LocalProcess

    ''' <summary>
    ''' Flag values combine bitwise. NoResult and ResultDefault share 0, and Ok and ResultOK share
    ''' 32. Any is 1+2+4+...+512 = 1023, every flag set.
    ''' </summary>
    <Flags()> Public Enum ResultTypes As Integer
        NoResult = 0
        ResultDefault = 0
        DataTable = 1
        DataSet = 2
        Recordset = 4
        Collection = 8
        GenericList = 16
        Ok = 32
        ResultOK = 32
        ResultCancel = 64
        ResultUnknow = 128
        ProgressType = 256
        MsgBoxType = 512
        Any = 1023
    End Enum

    Public Event DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs)
    Public Event ReportProgress(ByVal e As ProgressChangedEventArgs)
    Public Event JustDoWorkCompleted(ByVal Result As Object, ByVal Canceled As Boolean)
    Public Event AsyncOperationBegin()
    Public Event AsyncOperationEnd()
    ''' <summary>Vysledek prikazu (Command) typu DataSet nebo Recordset.</summary>
    Public Event DataSetLoaded(ByVal ds As DataSet)
    ''' <summary>Proces se spustil nebo skoncil (IsWorking).</summary>
    Public Event ProcessStateChanged(ByVal p As LocalProcess)
    ''' <summary>Vysledek prikazu (Command) typu DataTable.</summary>
    Public Event DataTableLoaded(ByVal dt As DataTable)
    ''' <summary>Proces byl zrusen (Cancel) a skoncil.</summary>
    Public Event CancelationFinished()

    ''' <summary>
    ''' Both switches are required: without them, ReportProgress and CancelAsync throw
    ''' InvalidOperationException.
    ''' </summary>
    Private WithEvents bw As New BackgroundWorker With {.WorkerReportsProgress = True, .WorkerSupportsCancellation = True}

    Public ReadOnly Property Command As String
    Public ReadOnly Property Timeout As Integer
    Public ReadOnly Property ResultType As ResultTypes
    Public ReadOnly Property ExpensiveLevel As Enums.ProcessExpensiveLevels
    Public ReadOnly Property Description As String
    Public Property AllowCancel As Boolean

    Public Sub New(ByVal Command As String, ByVal Timeout As Integer, ByVal ResultType As ResultTypes, ByVal AllowCancel As Boolean, ByVal ShowProgress As Boolean, ByVal ExpensiveLevel As Enums.ProcessExpensiveLevels, ByVal Description As String)
        Me.Command = Command
        Me.Timeout = Timeout
        Me.ResultType = ResultType
        Me.AllowCancel = AllowCancel
        Me.ExpensiveLevel = ExpensiveLevel
        Me.Description = Description
    End Sub

    Public ReadOnly Property IsWorking As Boolean
        Get
            Return bw.IsBusy
        End Get
    End Property

    Public ReadOnly Property CancelPending As Boolean
        Get
            Return bw.CancellationPending
        End Get
    End Property

    Public Sub Start()
        Start(Nothing)
    End Sub

    ''' <summary>
    ''' Spusti proces; Argument dostane DoWork v e.Argument.
    ''' </summary>
    Public Sub Start(ByVal Argument As Object)
        ' RunWorkerAsync throws if this worker is already busy, so one LocalProcess runs one job
        ' at a time.
        RaiseEvent AsyncOperationBegin()
        bw.RunWorkerAsync(Argument)
        RaiseEvent ProcessStateChanged(Me)
    End Sub

    ''' <summary>
    ''' Zada zruseni; DoWork je ma sledovat pres CancelPending.
    ''' </summary>
    Public Sub Cancel()
        ' The request is ignored when AllowCancel is False or nothing is running.
        ' CancelationPendig is raised only when a request was actually made.
        If AllowCancel AndAlso bw.IsBusy Then
            bw.CancelAsync()
            RaiseEvent CancelationPendig()
        End If
    End Sub

    Public Sub Dispose()
        bw.Dispose()
    End Sub

    Public Sub DoWorkReportProgress(ByVal Percent As Integer, Optional ByVal UserState As Object = Nothing)
        bw.ReportProgress(Percent, UserState)
    End Sub

    Private Sub bw_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles bw.DoWork
        ' Loading happens only when Command is non-blank and ResultType has the DataSet, Recordset
        ' or DataTable bit. For example, DataTable Or Ok = 33, and 33 And 7 = 1, so the load runs.
        If Trim(Command & "").Length > 0 AndAlso (ResultType And (ResultTypes.DataSet Or ResultTypes.Recordset Or ResultTypes.DataTable)) <> 0 Then
            ' Prikaz bezi na vlastnim spojeni; prubeh 0 a 100 ohranicuje cekani na server.
            bw.ReportProgress(0)
            Dim ds As New DataSet
            Using cn As SqlConnection = Database.Connection, da As New SqlDataAdapter(Command, cn)
                ' Timeout is in milliseconds and is divided into whole seconds: 30000 gives 30.
                ' Any value below 1000 gives 0, which SqlCommand treats as no time limit.
                da.SelectCommand.CommandTimeout = Timeout \ 1000
                da.Fill(ds)
            End Using
            bw.ReportProgress(100)
            e.Result = ds
            ' The equality test is exact, so the combined value 33 from the example above keeps
            ' the whole DataSet as the result.
            If ResultType = ResultTypes.DataTable Then e.Result = ds.Tables(0)
        End If
        ' Raised after the optional load, so handlers can read or replace e.Result.
        RaiseEvent DoWork(Me, e)
        ' A cancel requested during the load or the handlers marks the run cancelled, and
        ' completion then takes the cancel branch.
        If bw.CancellationPending Then e.Cancel = True
    End Sub

    Private Sub bw_ProgressChanged(ByVal sender As Object, ByVal e As ProgressChangedEventArgs) Handles bw.ProgressChanged
        RaiseEvent ReportProgress(e)
    End Sub

    Private Sub bw_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles bw.RunWorkerCompleted
        ' Exceptions thrown by the fill or by DoWork handlers arrive here. They are reported, then
        ' completion is signalled exactly like a cancel, with no result and Canceled True.
        If e.Error IsNot Nothing Then
            NETCore.UI.ErrorHandler.HandleErr(e.Error, System.Reflection.MethodBase.GetCurrentMethod())
            RaiseEvent JustDoWorkCompleted(Nothing, True)
        ElseIf e.Cancelled Then
            RaiseEvent CancelationFinished()
            RaiseEvent JustDoWorkCompleted(Nothing, True)
        Else
            ' A DataTable result raises only DataTableLoaded, and a DataSet result raises only
            ' DataSetLoaded. Either is raised before JustDoWorkCompleted.
            If TypeOf e.Result Is DataSet Then RaiseEvent DataSetLoaded(CType(e.Result, DataSet))
            If TypeOf e.Result Is DataTable Then RaiseEvent DataTableLoaded(CType(e.Result, DataTable))
            RaiseEvent JustDoWorkCompleted(e.Result, False)
        End If
        ' The worker already counts as not busy here, so ProcessStateChanged handlers see
        ' IsWorking False.
        RaiseEvent AsyncOperationEnd()
        RaiseEvent ProcessStateChanged(Me)
    End Sub

    ''' <summary>
    ''' Proces podle parametru (008 frmCreateMinicross): zruseni povoli IsCancelationPendig, narocnost
    ''' a popis (ProcessHeader) vezme z parametru, interval (ms) je Timeout.
    ''' </summary>
    Public Sub New(ByVal Command As String, ByVal Parametry As PRProcessParametrs)
        ' Interval becomes Timeout in milliseconds. With NoResult, bw_DoWork never runs Command,
        ' so the caller's DoWork handler does all the work.
        Me.New(Command, Parametry.Interval, ResultTypes.NoResult, Parametry.IsCancelationPendig, Parametry.WriteToLocalizaceText, Parametry.ProcessExpensiveLevels, Parametry.ProcessHeader)
    End Sub

    ''' <summary>Zruseni bylo zadano (Cancel), proces jeste bezi.</summary>
    Public Event CancelationPendig()
End Class
End Namespace
