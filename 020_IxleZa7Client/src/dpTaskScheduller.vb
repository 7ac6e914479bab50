' Shows the scheduled task sets that the current user may run, in a grid with a running indicator,
' an average run time and a run button per row. Nacist builds one SQL query and hands it to
' DockingPanesGrid1, and the grid's InitializeLayout and InitializeRow handlers then hide the
' helper columns and fill the display cells from them. A shared ProcessManager, taken from
' ProcessManagerHolder when the panel is created, raises state changes that make the grid refresh
' its rows. Clicking a Tools cell starts that row's task set through TaskSchedullerManager.
Imports Core.CoreProperties
Imports Core.Enums
Imports Core.NETCore.TaskScheduller
Imports Core.NETCore.ThreadProcessing
Imports Core.NETCore.UI
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinGrid
Imports infragistics.win


Public Class dpTaskScheduller

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub

#Region "Init"
    ''' <summary>
    ''' Runs when the control initializes. Outside the designer, and only in the DBType7 system
    ''' state, remote processes are refreshed before Nacist loads the grid.
    ''' </summary>
    Private Sub Pane_OnInitControl() Handles Me.OnInitControl
        If Not Me.DesignMode And CoreInfo.State = SystemState.DBType7 Then
            pmanager.RefreshRemoteProcesses()
        End If
        Nacist()
    End Sub

    ''' <summary>
    ''' Shared with any other user of ProcessManagerHolder.ActiveProcessManager. WithEvents wires
    ''' OnRemoteProcessStateChange to this panel for as long as the field holds the instance.
    ''' </summary>
    Private WithEvents pmanager As ProcessManager = ProcessManagerHolder.ActiveProcessManager


#End Region

    Private Sub ctlRemoteProcessInfo_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Assigning Nothing to a WithEvents field detaches its handlers, so a disposed panel no
        ' longer reacts to state changes raised by the shared manager.
        pmanager = Nothing


    End Sub


    ''' <summary>
    ''' Re-reads all fields of the rows with the grid's IDs, which runs InitializeRow again and so
    ''' updates icons, Tools visibility and times. The refresh is skipped while iQryLevel1 holds 10
    ''' characters or fewer. Any exception is discarded, so a failed refresh does not propagate back
    ''' to where the event was raised.
    ''' </summary>
    Private Sub pmanager_OnRemoteProcessStateChange() Handles pmanager.OnRemoteProcessStateChange
        Try

            Dim prows As String = ""
            If Me.DockingPanesGrid1.iQryLevel1.Length > 10 Then
                Me.DockingPanesGrid1.RefreshRows(DockingPanesGrid1.IDs, Core.IxlezaGridAsyncUpdater.RowRefreshMode.AllFields, True)
            End If
        Catch ex As Exception

        End Try
    End Sub
#Region "Ovlivnovani layoutu"
    Public Sub Nacist()
        Try
            ' Selects only top-level sets (ID_Sada null) that GLOBAL_Tasks_AllowedUsers grants to
            ' the logged-in user. TaskCount counts the _Sysevents_Processes rows with the same
            ' task ID and task type. SpentSeconds is the average duration in seconds over history
            ' rows that have both a start and a finish. Tasks of type 5 get the partner name in
            ' brackets before the description. Iko1 and Time are empty placeholders filled per
            ' row, and Tools carries the translated run caption.
            Dim sQuery As String = "SELECT     GLOBAL_Tasks.ID, " & _
                "			GLOBAL_Tasks.ID_Ukol, " & _
                " 			GLOBAL_Tasks.ID_Typ, " & _
                " 			isnull(GLOBAL_Tasks.IDTaskType,0) as IDTaskType, " & _
                " 			isnull(_Sysevents_Processes.Pocet,0) as TaskCount, " & _
                "			isnull(TaskHistory.SpentSeconds,0) as SpentSeconds, " & _
                " 			GLOBAL_Tasks.DenTydne, " & _
                " 			GLOBAL_Tasks.Den, " & _
                " 			GLOBAL_Tasks.Mesic, " & _
                " 			GLOBAL_Tasks.Hodina, " & _
                " 			GLOBAL_Tasks.Minuta, " & _
                " 			GLOBAL_Tasks.Active, " & _
                " 			'' as Iko1, " & _
                "			CASE " & _
                "			WHEN	isnull(GLOBAL_Tasks.IDTaskType,0) = " & 5 & " THEN '(' + Dodavatele.Nazev + ') ' + Popis " & _
                "			ELSE	Popis " & _
                "			END	as	Nazev, " & _
                " 			'' as Time, " & _
                "			" & Core.Translator.TSQLSchedulerTaskType("IDTaskType", "Typ") & ", " & _
                "			'" & Ixleza.Controls.TSaver.TranslateObject("Spustit") & "' as Tools FROM		GLOBAL_Tasks " & _
                " 			LEFT JOIN " & _
                "			(SELECT Count(ID) as Pocet, ID_Sada FROM GLOBAL_Tasks GROUP BY ID_Sada) PocetUloh " & _
                "			ON PocetUloh.ID_Sada=GLOBAL_Tasks.ID " & _
                "			LEFT JOIN " & _
                "			(SELECT AVG(DATEDIFF(second, DateStart, DateFinish)) as SpentSeconds,IDTaskSet FROM GLOBAL_Tasks_History with (nolock) WHERE DateStart is not null and DateFinish is not null GROUP BY IDTaskSet) TaskHistory " & _
                "ON TaskHistory.IDTaskSet=GLOBAL_Tasks.ID " & _
                "			LEFT JOIN " & _
                "			(SELECT count(ID) as Pocet, TaskID,TaskType FROM _Sysevents_Processes GROUP BY TaskID,TaskType) _Sysevents_Processes ON _Sysevents_Processes.TaskID=GLOBAL_Tasks.ID AND _Sysevents_Processes.TaskType=isnull(GLOBAL_Tasks.IDTaskType,0) " & _
                "			LEFT JOIN " & _
                "			v_KONTAKTY_Nazev Dodavatele ON Dodavatele.ID = GLOBAL_Tasks.EDI_IDPartner " & _
                "WHERE		isnull(GLOBAL_Tasks.ID_Sada, -1 ) = -1 " & _
                " AND GLOBAL_Tasks.ID In (SELECT IDTask FROM GLOBAL_Tasks_AllowedUsers WHERE IDUser=" & Core.CurrentConnection.mdCurrent.User.ID & ") "
            Me.DockingPanesGrid1.LoadData(sQuery, False)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Runs after a successful load and after a handled error alike.
            SetButtonLayout()
        End Try


    End Sub


    Private Sub IxleZaGrid1_ClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ClickCellEventArgs) Handles DockingPanesGrid1.ClickCell
        If e.Cell.Column.Key = "Tools" Then
            Dim tm As New TaskSchedullerManager

            ' The ID column is hidden but still part of the row, so its value identifies the task
            ' set to start.
            tm.RunTaskSet(e.Cell.Row.Cells("ID").Value, False)

        End If


    End Sub
    ''' <summary>
    ''' Every column key used here must match an alias in the Nacist query. An unknown key throws,
    ''' and the empty Catch then silently skips all the settings after it.
    ''' </summary>
    Private Sub GrdLinky_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles DockingPanesGrid1.InitializeLayout

        Try
            e.Layout.Override.HeaderClickAction = HeaderClickAction.SortMulti
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            Dim grd As UltraWinGrid.UltraGridBand = e.Layout.Bands(0)
            grd.Columns("ID").Hidden = True
            grd.Columns("ID_Ukol").Hidden = True
            grd.Columns("ID_Typ").Hidden = True
            grd.Columns("IDTaskType").Hidden = True
            grd.Columns("TaskCount").Hidden = True
            grd.Columns("SpentSeconds").Hidden = True
            grd.Columns("DenTydne").Hidden = True
            grd.Columns("Den").Hidden = True
            grd.Columns("Mesic").Hidden = True
            grd.Columns("Hodina").Hidden = True
            grd.Columns("Minuta").Hidden = True
            grd.Columns("Active").Hidden = True

            ' Iko1 holds only the status image set in InitializeRow, so it gets no caption, no row
            ' filter and a locked minimum width of 30.
            With grd.Columns("Iko1")
                .Header.Caption = ""
                .Header.Appearance.ImageHAlign = HAlign.Center
                .AllowRowFiltering = DefaultableBoolean.False
                .CellAppearance.ImageHAlign = HAlign.Left
                .MinWidth = 30
                .LockedWidth = True

            End With

            With grd.Columns("Typ")
                .Header.Caption = "Typ"
                .AllowRowFiltering = DefaultableBoolean.False
                .CellAppearance.ImageHAlign = HAlign.Center

            End With


            With grd.Columns("Nazev")
                .Header.Caption = "Popis"
                .AllowRowFiltering = DefaultableBoolean.False
                .CellAppearance.ImageHAlign = HAlign.Center
                .CellAppearance.TextHAlign = HAlign.Left
                .CellAppearance.ForeColor = Color.White

            End With

            With grd.Columns("Time")
                .Header.Caption = "Průměrný čas"
                .Hidden = False
            End With
            ' Tools cells enter edit mode on click through UltraControlContainerEditor1. Their
            ' width is fixed at 100 because the minimum and maximum are equal. ClickCell starts
            ' the set when this column is clicked.
            With grd.Columns("Tools")
                .Header.Caption = "Spustit"
                .Hidden = False
                .CellClickAction = CellClickAction.Edit
                .CellActivation = UltraWinGrid.Activation.AllowEdit
                .EditorComponent = UltraControlContainerEditor1
                .MaxWidth = 100
                .MinWidth = 100
            End With

        Catch
        End Try
    End Sub


    Private Sub GrdLinky_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles DockingPanesGrid1.InitializeRow
        Try

            ' Zero means no finished run, so a text is shown instead of a time. Example: 3725
            ' seconds gives "01 hr 02 mn 05 sec". Whole days are counted into the hours, so
            ' 90000 seconds gives "25 hr 00 mn 00 sec".
            If e.Row.Cells("SpentSeconds").Value > 0 Then
                Dim timeSpent = New TimeSpan(0, 0, e.Row.Cells("SpentSeconds").Value)
                e.Row.Cells("Time").Value = Format(Math.Floor(timeSpent.TotalHours), "#00") & " hr " & Format(timeSpent.Minutes, "#00") & " mn " & Format(timeSpent.Seconds, "#00") & " sec"
            Else
                e.Row.Cells("Time").Value = "No information."
            End If

            ' The two named appearances are created once, on the first row initialized, and are
            ' then shared by every row through the layout's appearance collection.
            If Not Me.DockingPanesGrid1.DisplayLayout.Appearances.Exists("IsRunning") Then

                Dim app As New Appearance("IsRunning")
                app.Image = My.Resources.process_green_16
                Me.DockingPanesGrid1.DisplayLayout.Appearances.Add(app)
            End If

            If Not Me.DockingPanesGrid1.DisplayLayout.Appearances.Exists("IsStopped") Then
                Dim app2 As New Appearance("IsStopped")
                app2.Image = Nothing
                Me.DockingPanesGrid1.DisplayLayout.Appearances.Add(app2)
            End If

            ' A positive TaskCount means process entries exist for the set, so the row shows the
            ' green process icon and hides its run cell. With no entries, the icon is cleared and
            ' the run cell is shown again; this matters because InitializeRow also runs on
            ' refreshes.
            If e.Row.Cells("TaskCount").Value > 0 Then

                e.Row.Cells("Iko1").Appearance = Me.DockingPanesGrid1.DisplayLayout.Appearances("IsRunning")
                e.Row.Cells("Tools").Hidden = True


            Else
                e.Row.Cells("Iko1").Appearance = Me.DockingPanesGrid1.DisplayLayout.Appearances("IsStopped")
                e.Row.Cells("Tools").Hidden = False

            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return
        End Try
    End Sub


    ''' <summary>
    ''' Selection changes call the same SetButtonLayout routine that Nacist calls after each load.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles DockingPanesGrid1.OnSelectionChange
        SetButtonLayout()
    End Sub
    Private Sub SetButtonLayout()

    End Sub
#End Region

    ''' <summary>
    ''' Reloads the grid with the full query, picking up added, removed or changed task sets and
    ''' user permissions.
    ''' </summary>
    Private Sub IFormButton1_Click(sender As Object, e As EventArgs) Handles IFormButton1.Click
        Nacist()
    End Sub

End Class
