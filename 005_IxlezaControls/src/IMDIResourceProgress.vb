' Shows two small bars for the current process: the first shows USER objects or handles, whichever
' is higher, and the second shows paged memory. Started launches a BackgroundWorker loop that
' samples the process every 500 ms, turns each reading into a 0 to 100 value and reports it.
' ProgressChanged stores the values in Value1 and Value2, whose setters repaint. Stopped cancels
' the loop, and RunWorkerCompleted restarts it if Started was called again in the meantime. Paint
' draws both bars from embedded bitmaps, and each bar is 123 pixels wide at 100.
Imports System.Runtime.InteropServices

Public Class IMDIResourceProgress
    Inherits System.Windows.Forms.Control
    ''' <summary>
    ''' Process for the current process, refreshed on each loop pass so HandleCount and
    ''' PagedMemorySize64 are read fresh.
    ''' </summary>
    Dim objProcess As New System.Diagnostics.Process()

    <DllImport("User32")> _
    Public Shared Function GetGuiResources( _
      ByVal hProcess As IntPtr, _
      ByVal uiFlags As Integer) As Integer

    End Function

    ''' <summary>
    ''' Asks Win32 GetGuiResources for the number of USER objects held by the current process; flag
    ''' 1 is GR_USEROBJECTS, and the temporary Process is disposed once the count is returned.
    ''' </summary>
    Public Function GetGuiResourcesUserCount() As Integer

        Using currentProcess As Process = Process.GetCurrentProcess()
            Const GR_USEROBJECTS As Integer = 1
            Return GetGuiResources(currentProcess.Handle, GR_USEROBJECTS)

        End Using
    End Function


    Private WithEvents BGWorker As New System.ComponentModel.BackgroundWorker()
    ''' <summary>
    ''' Records whether Started or Stopped was called last; RunWorkerCompleted reads it to decide on
    ''' a restart.
    ''' </summary>
    Dim iStarted As Boolean = False
    ''' <summary>
    ''' Carries one sample from the worker thread to ProgressChanged as the ReportProgress user
    ''' state.
    ''' </summary>
    Private Class ProgressInfo
        Property Value1 As Integer = 0
        Property Value2 As Integer = 0
    End Class
    Sub New()
        MyBase.New()
        DoubleBuffered = True
        SetStyle(System.Windows.Forms.ControlStyles.SupportsTransparentBackColor, 1)
        objProcess = Process.GetCurrentProcess()
    End Sub
    ''' <summary>
    ''' If a cancelled loop is still finishing, IsBusy is True and nothing starts here; setting
    ''' iStarted lets RunWorkerCompleted start the new run.
    ''' </summary>
    Public Sub Started()
        If BGWorker.IsBusy = False Then
            BGWorker.WorkerReportsProgress = True
            BGWorker.WorkerSupportsCancellation = True
            BGWorker.RunWorkerAsync()
        End If
        iStarted = True
    End Sub
    Public Sub Stopped()
        ' Only requests cancellation, and the loop notices it at its next check, up to 500 ms
        ' later.
        If BGWorker.IsBusy = True AndAlso BGWorker.CancellationPending = False Then
            BGWorker.CancelAsync()
        End If
        iStarted = False
    End Sub
    Private Sub BGWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGWorker.DoWork
        Try
            While BGWorker.CancellationPending = False
                ' USER objects, handles, memory
                Dim Info As New ProgressInfo
                Dim ResourceNew As Integer = 0
                Dim HandleNew As Integer = 0
                Dim MemoryNew As Integer = 0
                objProcess.Refresh()
                Dim UserObject As Integer = GetGuiResourcesUserCount()
                ' USER objects give 0 up to 800, then 0.02 per object: 3000 objects give 2200 ×
                ' 0.02 = 44, and the value caps at 100 from 5800 objects.
                If UserObject > 800 Then
                    UserObject = UserObject - 800
                Else
                    UserObject = 0
                End If
                ResourceNew = UserObject * 0.02
                If ResourceNew > 100 Then
                    ResourceNew = 100
                End If
                Dim [Handles] As Integer = objProcess.HandleCount
                ' Handles above 1000 count as one point per 42: 2260 handles give 1260 / 42 = 30,
                ' and the value reaches 100 at 5200 handles.
                If [Handles] > 1000 Then
                    [Handles] = [Handles] - 1000
                Else
                    [Handles] = 0
                End If
                HandleNew = [Handles] * 0.023809523809523808
                If HandleNew > 100 Then
                    HandleNew = 100
                End If
                ' Paged memory in MB; each 9 MB above 200 adds a point: 650 MB gives 450 × 0.111 =
                ' 50, and the value reaches 100 at 1100 MB.
                Dim UseMemory As Long = objProcess.PagedMemorySize64 / 1024 / 1024
                If UseMemory > 200 Then
                    UseMemory = UseMemory - 200
                Else
                    UseMemory = 0
                End If
                MemoryNew = UseMemory * 0.1111111111111111
                If MemoryNew > 100 Then
                    MemoryNew = 100
                End If
                ' The first bar shows the larger of the USER-object and handle values.
                Info.Value1 = IIf(ResourceNew > HandleNew, ResourceNew, HandleNew)
                Info.Value2 = MemoryNew

                ' The percentage argument is unused; both readings travel in the user state.
                BGWorker.ReportProgress(0, Info)

                System.Threading.Thread.Sleep(500)
            End While
            ' The loop ended on Stopped, not on an error.
            e.Cancel = True

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the thread that called Started when that is the UI thread, so the setters can
    ''' invalidate directly; a report that arrives after Stopped is ignored.
    ''' </summary>
    Private Sub BGWorker_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BGWorker.ProgressChanged
        Try
            If e.UserState IsNot Nothing AndAlso BGWorker.CancellationPending = False Then
                Dim Info As ProgressInfo = e.UserState
                Value1 = Info.Value1
                Value2 = Info.Value2
            End If
        Catch
        End Try
    End Sub


    Private Sub BGWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWorker.RunWorkerCompleted
        ' Started may have been called while the previous loop was still finishing. A loop that
        ' ended on an error is not restarted.
        If iStarted AndAlso e.Cancelled AndAlso BGWorker.IsBusy = False Then
            BGWorker.RunWorkerAsync()
        End If
    End Sub
    ''' <summary>
    ''' Forces the fixed 125 × 32 size and a transparent background on every layout pass, so outside
    ''' size changes are undone.
    ''' </summary>
    Private Sub IMDIResourceProgress_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        Me.BackColor = Color.Transparent
        Me.Width = 125
        Me.Height = 32
    End Sub
    Private iValue1 As Integer = 0

    Public Property Value1 As Integer
        Get
            Return iValue1
        End Get
        Set(value As Integer)
            ' Repaints only on a real change, so repeated samples with the same value every 500 ms
            ' cause no redraw.
            If value <> iValue1 Then
                iValue1 = value
                Me.Invalidate()
            End If
        End Set
    End Property
    Private iValue2 As Integer = 0

    Public Property Value2 As Integer
        Get
            Return iValue2
        End Get
        Set(value As Integer)
            If value <> iValue2 Then
                iValue2 = value
                Me.Invalidate()
            End If
        End Set
    End Property

    Private Sub IMDIResourceProgress_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Using imgbg As Bitmap = My.Resources.bottom_status_bg()
            e.Graphics.DrawImageUnscaled(imgbg, 1, 5, 123, 11)
            e.Graphics.DrawImageUnscaled(imgbg, 1, 17, 123, 11)
        End Using
        Using imgprg As Bitmap = My.Resources.bottom_status_process()

            ' The factor 1.23 maps 0–100 onto the 123-pixel strip: 50 gives 61.5, which rounds to
            ' 62. Clipping keeps only the left part of the progress bitmap.
            Dim Value1Scaled As Integer = iValue1 * 1.23 ' Scaling to 100%
            e.Graphics.DrawImageUnscaledAndClipped(imgprg, New Drawing.Rectangle(1, 5, Value1Scaled, 11))
            Dim Value2Scaled As Integer = iValue2 * 1.23 ' Scaling to 100%
            e.Graphics.DrawImageUnscaledAndClipped(imgprg, New Drawing.Rectangle(1, 17, Value2Scaled, 11))
        End Using
    End Sub

End Class
