' Shows live statistics about the running process in a dockable pane, as a list view split into
' general, memory, processor, other and module groups. When the pane raises OnInitControl, the
' list is filled once and a two-second Windows Forms timer is started. Each tick calls the same
' RefreshProcessInfo. RefreshProcessInfo creates any missing groups and reads a fresh Process
' snapshot. For each statistic it then finds or adds a named item and overwrites its cells, using
' ReformatBytes to turn most memory figures into KB, MB or GB text.
Imports Ixleza.Controls

Public Class dpSystemInfo
    Inherits Ixleza.Controls.IMDIDockableControl

    ''' <summary>
    ''' Declared WithEvents so the Handles tmr.Tick clause attaches tmr_Tick whenever a timer is
    ''' assigned. It stays Nothing until the first OnInitControl.
    ''' </summary>
    Private WithEvents tmr As System.Windows.Forms.Timer

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub

#Region " === METODY DOCKINGU ==="

    ''' <summary>
    ''' Runs on the pane's init event and does nothing once the control is disposed. The timer is
    ''' created only when tmr is Nothing, so a repeated init event reuses the same timer and just
    ''' re-applies the interval and enables it instead of starting a second one.
    ''' </summary>
    Private Sub Pane_OnInitControl() Handles Me.OnInitControl
        Try
            If Me.IsDisposed Then Exit Sub
            ' The first fill happens before the timer is touched. If it throws, the timer lines
            ' are skipped and no periodic refresh starts.
            Me.RefreshProcessInfo()
            If tmr Is Nothing Then tmr = New Timer
            tmr.Interval = 2000
            ' The interval is 2000 ms and the timer is enabled after the initial fill, so the
            ' first tick arrives about two seconds after the list first appears.
            tmr.Enabled = True
        Catch ex As Exception
            ' Any failure here is reported with the full exception text, stack trace included.
            MsgBox(ex.ToString())
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so RefreshProcessInfo can update
    ''' lstProcesses directly without Invoke.
    ''' </summary>
    Private Sub tmr_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmr.Tick
        RefreshProcessInfo()
    End Sub

    ''' <summary>
    ''' Returns b scaled to the largest of KB, MB or GB that keeps the number at or above one. There
    ''' is no bytes unit, so 512 gives "0.50 KB" and 0 gives "0.00 KB". Negative input lands in the
    ''' KB branch.
    ''' </summary>
    Private Function ReformatBytes(ByVal b As Long) As String
        ' VB's / divides as floating point and kb keeps the fraction, so 1536 bytes gives
        ' "1.50 KB".
        Dim kb As Double = b / 1024
        ' The thresholds are in KB and match the divisions by 1024, so MB and GB never print
        ' below one. kb = 2048 gives "2.00 MB", and kb = 3145728 gives "3.00 GB".
        If kb < 1024 Then
            ' "#0.00" forces at least one integer digit and exactly two decimals, with no
            ' thousands separator. So 1048575 bytes, which is 1023.999 KB, stays in this branch
            ' and rounds to "1024.00 KB".
            Return Format(kb, "#0.00") & " KB"
        ElseIf kb >= 1024 And kb < 1024 * 1024 Then
            Return Format(kb / 1024, "#0.00") & " MB"
        ElseIf kb >= 1024 * 1024 Then
            ' GB is the top unit, so anything of a terabyte or more prints as 1024.00 GB or
            ' higher.
            Return Format(kb / 1024 / 1024, "#0.00") & " GB"
        End If
        Return b.ToString()
    End Function

    ''' <summary>
    ''' Rebuilds the statistics view from a fresh Process object. Each statistic uses the same
    ''' block: the name is checked with Items.Exists, and either the existing item is fetched or a
    ''' new item built from the name is added. Then its Value text, its Value and Unit sub-items and
    ''' its group are assigned. Unit is set to an empty string in every block, so any unit lives
    ''' inside the Value text.
    ''' </summary>
    Private Sub RefreshProcessInfo()
        Dim igr As Infragistics.Win.UltraWinListView.UltraListViewGroup = Nothing
        ' Each group is added only when its key is missing, so repeated refreshes keep one group
        ' per key. The first argument is the key used by the li.Group assignments below, and the
        ' second is the caption shown.
        If Not lstProcesses.Groups.Exists("Default") Then lstProcesses.Groups.Add("Default", "Základní")
        If Not lstProcesses.Groups.Exists("Memory") Then lstProcesses.Groups.Add("Memory", "Paměť")
        If Not lstProcesses.Groups.Exists("Procesor") Then lstProcesses.Groups.Add("Procesor", "Procesor")
        If Not lstProcesses.Groups.Exists("Other") Then lstProcesses.Groups.Add("Other", "Ostatní")
        If Not lstProcesses.Groups.Exists("Modules") Then lstProcesses.Groups.Add("Modules", "Moduly")
        lstProcesses.ViewSettingsDetails.ImageSize = System.Drawing.Size.Empty
        Dim li As Infragistics.Win.UltraWinListView.UltraListViewItem
        Dim p As New Process
        ' GetCurrentProcess returns a new Process on each call, and Process caches its counters
        ' when they are first read. So the figures below reflect this refresh, not an earlier one.
        p = Process.GetCurrentProcess()
        With p
            Dim timeinfo As String = ""
            ' The single-argument TimeSpan constructor takes ticks of 100 ns, so TranslateTime is
            ' read as a tick count. Only the hour, minute, second and millisecond components are
            ' printed, so whole days are dropped, and milliseconds are padded to four digits. For
            ' example, 12,345,678,900 ticks is 1234.567 s, which gives "00:20:34:0567".
            With New System.TimeSpan(TSaver.TranslateTime)
                timeinfo = Format(.Hours, "#00") & ":" & Format(.Minutes, "#00") & ":" & Format(.Seconds, "#00") & ":" & Format(.Milliseconds, "#0000")
            End With
            If Not lstProcesses.Items.Exists("TranslationTime") Then
                li = New Infragistics.Win.UltraWinListView.UltraListViewItem("TranslationTime")
                lstProcesses.Items.Add(li)
            Else
                li = lstProcesses.Items("TranslationTime")
            End If
            li.Value = "TranslationTime"
            li.SubItems("Value").Value = timeinfo
            li.SubItems("Unit").Value = ""
            li.Group = lstProcesses.Groups("Default")

            If Not lstProcesses.Items.Exists("Connections") Then
                li = New Infragistics.Win.UltraWinListView.UltraListViewItem("Connections")
                lstProcesses.Items.Add(li)
            Else
                li = lstProcesses.Items("Connections")
            End If
            li.Value = "Connections"
            ' Shows how many entries Core.NETCore.Database.ConnectionList holds at the moment of
            ' this refresh.
            li.SubItems("Value").Value = Core.NETCore.Database.ConnectionList.Count
            li.SubItems("Unit").Value = ""
            li.Group = lstProcesses.Groups("Default")

            If Not lstProcesses.Items.Exists("MachineName") Then
                li = New Infragistics.Win.UltraWinListView.UltraListViewItem("MachineName")
                lstProcesses.Items.Add(li)
            Else
                li = lstProcesses.Items("MachineName")
            End If
            li.Value = "MachineName"
            li.SubItems("Value").Value = .MachineName.ToString()
            li.SubItems("Unit").Value = ""
            li.Group = lstProcesses.Groups("Other")

            If Not lstProcesses.Items.Exists("MainModule") Then
                li = New Infragistics.Win.UltraWinListView.UltraListViewItem("MainModule")
                lstProcesses.Items.Add(li)
            Else
                li = lstProcesses.Items("MainModule")
            End If
            li.Value = "MainModule"
            ' The main module's own ToString text is shown as is.
            li.SubItems("Value").Value = .MainModule.ToString()
            li.SubItems("Unit").Value = ""
            li.Group = lstProcesses.Groups("Modules")

            If Not lstProcesses.Items.Exists("Modules") Then
                li = New Infragistics.Win.UltraWinListView.UltraListViewItem("Modules")
                lstProcesses.Items.Add(li)
            Else
                li = lstProcesses.Items("Modules")
            End If
            li.Value = "Modules"
            ' Modules enumerates the modules loaded into the process, and only their count is
            ' displayed.
            li.SubItems("Value").Value = .Modules.Count.ToString()
            li.SubItems("Unit").Value = ""
            li.Group = lstProcesses.Groups("Modules")

            If Not lstProcesses.Items.Exists("MaxWorkingSet") Then
                li = New Infragistics.Win.UltraWinListView.UltraListViewItem("MaxWorkingSet")
                lstProcesses.Items.Add(li)
            Else
                li = lstProcesses.Items("MaxWorkingSet")
            End If
            li.Value = "MaxWorkingSet"
            ' MaxWorkingSet is an IntPtr. Its decimal string is converted back implicitly to fit
            ' the Long parameter of ReformatBytes, and the other formatted memory rows below go
            ' through the same string-to-Long conversion.
            li.SubItems("Value").Value = ReformatBytes(.MaxWorkingSet.ToString)
            li.SubItems("Unit").Value = ""
            li.Group = lstProcesses.Groups("Memory")

            If Not lstProcesses.Items.Exists("MinWorkingSet") Then
                li = New Infragistics.Win.UltraWinListView.UltraListViewItem("MinWorkingSet")
                lstProcesses.Items.Add(li)
            Else
                li = lstProcesses.Items("MinWorkingSet")
            End If
            li.Value = "MinWorkingSet"
            li.SubItems("Value").Value = ReformatBytes(.MinWorkingSet.ToString)
            li.SubItems("Unit").Value = ""
            li.Group = lstProcesses.Groups("Memory")

            If Not lstProcesses.Items.Exists("NonpagedSystemMemorySize") Then
                li = New Infragistics.Win.UltraWinListView.UltraListViewItem("NonpagedSystemMemorySize")
                lstProcesses.Items.Add(li)
            Else
                li = lstProcesses.Items("NonpagedSystemMemorySize")
            End If
            li.Value = "NonpagedSystemMemorySize"
            li.SubItems("Value").Value = ReformatBytes(.NonpagedSystemMemorySize.ToString)
            li.SubItems("Unit").Value = ""
            li.Group = lstProcesses.Groups("Memory")

            If Not lstProcesses.Items.Exists("PagedMemorySize") Then
                li = New Infragistics.Win.UltraWinListView.UltraListViewItem("PagedMemorySize")
                lstProcesses.Items.Add(li)
            Else
                li = lstProcesses.Items("PagedMemorySize")
            End If
            li.Value = "PagedMemorySize"
            li.SubItems("Value").Value = ReformatBytes(.PagedMemorySize.ToString)
            li.SubItems("Unit").Value = ""
            li.Group = lstProcesses.Groups("Memory")

            If Not lstProcesses.Items.Exists("PagedSystemMemorySize") Then
                li = New Infragistics.Win.UltraWinListView.UltraListViewItem("PagedSystemMemorySize")
                lstProcesses.Items.Add(li)
            Else
                li = lstProcesses.Items("PagedSystemMemorySize")
            End If
            li.Value = "PagedSystemMemorySize"
            li.SubItems("Value").Value = ReformatBytes(.PagedSystemMemorySize.ToString)
            li.SubItems("Unit").Value = ""
            li.Group = lstProcesses.Groups("Memory")

            If Not lstProcesses.Items.Exists("PeakPagedMemorySize") Then
                li = New Infragistics.Win.UltraWinListView.UltraListViewItem("PeakPagedMemorySize")
                lstProcesses.Items.Add(li)
            Else
                li = lstProcesses.Items("PeakPagedMemorySize")
            End If
            li.Value = "PeakPagedMemorySize"
            li.SubItems("Value").Value = ReformatBytes(.PeakPagedMemorySize.ToString)
            li.SubItems("Unit").Value = ""
            li.Group = lstProcesses.Groups("Memory")

            If Not lstProcesses.Items.Exists("PeakVirtualMemorySize") Then
                li = New Infragistics.Win.UltraWinListView.UltraListViewItem("PeakVirtualMemorySize")
                lstProcesses.Items.Add(li)
            Else
                li = lstProcesses.Items("PeakVirtualMemorySize")
            End If
            li.Value = "PeakVirtualMemorySize"
            ' Example: a peak of 2,147,483,648 bytes is 2,097,152 KB, which crosses the GB
            ' threshold and prints as "2.00 GB".
            li.SubItems("Value").Value = ReformatBytes(.PeakVirtualMemorySize.ToString)
            li.SubItems("Unit").Value = ""
            li.Group = lstProcesses.Groups("Memory")

            If Not lstProcesses.Items.Exists("PeakWorkingSet") Then
                li = New Infragistics.Win.UltraWinListView.UltraListViewItem("PeakWorkingSet")
                lstProcesses.Items.Add(li)
            Else
                li = lstProcesses.Items("PeakWorkingSet")
            End If
            li.Value = "PeakWorkingSet"
            li.SubItems("Value").Value = ReformatBytes(.PeakWorkingSet.ToString)
            li.SubItems("Unit").Value = ""
            li.Group = lstProcesses.Groups("Memory")

            If Not lstProcesses.Items.Exists("PrivateMemorySize") Then
                li = New Infragistics.Win.UltraWinListView.UltraListViewItem("PrivateMemorySize")
                lstProcesses.Items.Add(li)
            Else
                li = lstProcesses.Items("PrivateMemorySize")
            End If
            li.Value = "PrivateMemorySize"
            li.SubItems("Value").Value = ReformatBytes(.PrivateMemorySize.ToString)
            li.SubItems("Unit").Value = ""
            li.Group = lstProcesses.Groups("Memory")

            If Not lstProcesses.Items.Exists("VirtualMemorySize") Then
                li = New Infragistics.Win.UltraWinListView.UltraListViewItem("VirtualMemorySize")
                lstProcesses.Items.Add(li)
            Else
                li = lstProcesses.Items("VirtualMemorySize")
            End If
            li.Value = "VirtualMemorySize"
            li.SubItems("Value").Value = ReformatBytes(.VirtualMemorySize.ToString)
            li.SubItems("Unit").Value = ""
            li.Group = lstProcesses.Groups("Memory")

            If Not lstProcesses.Items.Exists("BasePriority") Then
                li = New Infragistics.Win.UltraWinListView.UltraListViewItem("BasePriority")
                lstProcesses.Items.Add(li)
            Else
                li = lstProcesses.Items("BasePriority")
            End If
            li.Value = "BasePriority"
            li.SubItems("Value").Value = .BasePriority.ToString()
            li.SubItems("Unit").Value = ""
            li.Group = lstProcesses.Groups("Procesor")

            If Not lstProcesses.Items.Exists("HandleCount") Then
                li = New Infragistics.Win.UltraWinListView.UltraListViewItem("HandleCount")
                lstProcesses.Items.Add(li)
            Else
                li = lstProcesses.Items("HandleCount")
            End If
            li.Value = "HandleCount"
            li.SubItems("Value").Value = .HandleCount.ToString()
            li.SubItems("Unit").Value = ""
            li.Group = lstProcesses.Groups("Procesor")

            If Not lstProcesses.Items.Exists("Id") Then
                li = New Infragistics.Win.UltraWinListView.UltraListViewItem("Id")
                lstProcesses.Items.Add(li)
            Else
                li = lstProcesses.Items("Id")
            End If
            ' The lookup name is "Id", but the label shown is "Process ID". Later refreshes look
            ' the item up by "Id".
            li.Value = "Process ID"
            li.SubItems("Value").Value = .Id.ToString()
            li.SubItems("Unit").Value = ""
            li.Group = lstProcesses.Groups("Procesor")

            If Not lstProcesses.Items.Exists("PriorityBoostEnabled") Then
                li = New Infragistics.Win.UltraWinListView.UltraListViewItem("PriorityBoostEnabled")
                lstProcesses.Items.Add(li)
            Else
                li = lstProcesses.Items("PriorityBoostEnabled")
            End If
            li.Value = "PriorityBoostEnabled"
            ' Boolean ToString gives "True" or "False".
            li.SubItems("Value").Value = .PriorityBoostEnabled.ToString()
            li.SubItems("Unit").Value = ""
            li.Group = lstProcesses.Groups("Procesor")

            If Not lstProcesses.Items.Exists("PriorityClass") Then
                li = New Infragistics.Win.UltraWinListView.UltraListViewItem("PriorityClass")
                lstProcesses.Items.Add(li)
            Else
                li = lstProcesses.Items("PriorityClass")
            End If
            li.Value = "PriorityClass"
            ' The ProcessPriorityClass enum prints its member name, such as Normal or High.
            li.SubItems("Value").Value = .PriorityClass.ToString()
            li.SubItems("Unit").Value = ""
            li.Group = lstProcesses.Groups("Procesor")

            If Not lstProcesses.Items.Exists("PrivilegedProcessorTime") Then
                li = New Infragistics.Win.UltraWinListView.UltraListViewItem("PrivilegedProcessorTime")
                lstProcesses.Items.Add(li)
            Else
                li = lstProcesses.Items("PrivilegedProcessorTime")
            End If
            li.Value = "PrivilegedProcessorTime"
            ' TimeSpan.ToString uses the constant format, for example "00:00:03.1250000". This
            ' differs from the colon-and-milliseconds layout of the TranslationTime row.
            li.SubItems("Value").Value = .PrivilegedProcessorTime.ToString()
            li.SubItems("Unit").Value = ""
            li.Group = lstProcesses.Groups("Procesor")

            If Not lstProcesses.Items.Exists("WorkingSet") Then
                li = New Infragistics.Win.UltraWinListView.UltraListViewItem("WorkingSet")
                lstProcesses.Items.Add(li)
            Else
                li = lstProcesses.Items("WorkingSet")
            End If
            li.Value = "WorkingSet"
            ' Unlike the other memory rows, WorkingSet is shown as a raw byte count without
            ' ReformatBytes, and it is placed in the Other group rather than Memory.
            li.SubItems("Value").Value = .WorkingSet.ToString()
            li.SubItems("Unit").Value = ""
            li.Group = lstProcesses.Groups("Other")

            If Not lstProcesses.Items.Exists("ProcessName") Then
                li = New Infragistics.Win.UltraWinListView.UltraListViewItem("ProcessName")
                lstProcesses.Items.Add(li)
            Else
                li = lstProcesses.Items("ProcessName")
            End If
            li.Value = "ProcessName"
            li.SubItems("Value").Value = .ProcessName.ToString()
            li.SubItems("Unit").Value = ""
            ' ProcessName goes into the Procesor group, while MachineName sits in Other.
            li.Group = lstProcesses.Groups("Procesor")

            If Not lstProcesses.Items.Exists("ProcessorAffinity") Then
                li = New Infragistics.Win.UltraWinListView.UltraListViewItem("ProcessorAffinity")
                lstProcesses.Items.Add(li)
            Else
                li = lstProcesses.Items("ProcessorAffinity")
            End If
            li.Value = "ProcessorAffinity"
            ' The affinity mask is an IntPtr printed in decimal. A process allowed on processors 0
            ' to 3 shows 15, which is binary 1111.
            li.SubItems("Value").Value = .ProcessorAffinity.ToString()
            li.SubItems("Unit").Value = ""
            li.Group = lstProcesses.Groups("Procesor")

            If Not lstProcesses.Items.Exists("StartTime") Then
                li = New Infragistics.Win.UltraWinListView.UltraListViewItem("StartTime")
                lstProcesses.Items.Add(li)
            Else
                li = lstProcesses.Items("StartTime")
            End If
            li.Value = "StartTime"
            ' StartTime is a local DateTime, formatted with the current culture's default date and
            ' time pattern.
            li.SubItems("Value").Value = .StartTime.ToString()
            li.SubItems("Unit").Value = ""
            li.Group = lstProcesses.Groups("Procesor")

            If Not lstProcesses.Items.Exists("TotalProcessorTime") Then
                li = New Infragistics.Win.UltraWinListView.UltraListViewItem("TotalProcessorTime")
                lstProcesses.Items.Add(li)
            Else
                li = lstProcesses.Items("TotalProcessorTime")
            End If
            li.Value = "TotalProcessorTime"
            ' TotalProcessorTime is the sum of privileged and user time, so it is never smaller
            ' than either of those two rows.
            li.SubItems("Value").Value = .TotalProcessorTime.ToString()
            li.SubItems("Unit").Value = ""
            li.Group = lstProcesses.Groups("Procesor")

            If Not lstProcesses.Items.Exists("UserProcessorTime") Then
                li = New Infragistics.Win.UltraWinListView.UltraListViewItem("UserProcessorTime")
                lstProcesses.Items.Add(li)
            Else
                li = lstProcesses.Items("UserProcessorTime")
            End If
            li.Value = "UserProcessorTime"
            ' This is the user-mode share of TotalProcessorTime, in the same TimeSpan format as
            ' the privileged time row.
            li.SubItems("Value").Value = .UserProcessorTime.ToString()
            li.SubItems("Unit").Value = ""
            li.Group = lstProcesses.Groups("Procesor")

        End With

    End Sub

End Class
