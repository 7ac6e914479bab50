''' <summary>
''' Pocet vzdalenych procesu (ProcessManagerHolder.ActiveProcessManager.RemoteProcesses) v zahlavi
''' hlavniho okna (020 MainForm, MainFormV9); obnovi se pri kazde zmene jejich stavu.
''' </summary>
Public Class ctlRemoteProcessInfo
    Inherits System.Windows.Forms.UserControl

    Private ReadOnly Lbl As New System.Windows.Forms.Label With {.Dock = System.Windows.Forms.DockStyle.Fill, .TextAlign = System.Drawing.ContentAlignment.MiddleLeft}
    ''' <summary>
    ''' WithEvents lets Manager_OnRemoteProcessStateChange handle the manager's event through
    ''' Handles.
    ''' </summary>
    Private WithEvents Manager As NETCore.ThreadProcessing.ProcessManager

    Public Sub New()
        Controls.Add(Lbl)
        ' The manager active when the control is created is kept for the control's lifetime.
        Manager = NETCore.ThreadProcessing.ProcessManagerHolder.ActiveProcessManager
        ShowState()
    End Sub

    Private Sub ShowState()
        Dim n As Integer = Manager.RemoteProcesses.Count
        ' The label is blank when there are no remote processes. Otherwise it shows the translated
        ' caption and the count, for example "Vzdálené procesy: 3".
        Lbl.Text = If(n = 0, "", Ixleza.Controls.TSaver.TranslateObject("Vzdálené procesy") & ": " & n)
    End Sub

    Private Sub Manager_OnRemoteProcessStateChange() Handles Manager.OnRemoteProcessStateChange
        ' The event can arrive after the control is disposed. It can also come from a non-UI
        ' thread, in which case BeginInvoke queues ShowState onto the control's thread without
        ' waiting.
        If IsDisposed Then Return
        If InvokeRequired Then
            BeginInvoke(New System.Windows.Forms.MethodInvoker(AddressOf ShowState))
        Else
            ShowState()
        End If
    End Sub
End Class
