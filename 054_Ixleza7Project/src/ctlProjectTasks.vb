' Lists one project's tasks in a grouped list view, reads them with a single SQL query, and
' colours each row's deadline by how many days are left. The public LoadForm stores the project
' key, then calls the private loader. Refresh, the active-only toggle and a successful delete all
' call that loader again, and the stored key is the state they share, so the public overload must
' run first. Selection and activation events enable Edit and Delete only while something is
' selected, and double-click or a check passes the item key to Edit.
Imports Infragistics.Win.UltraWinListView, System.Data.SqlClient
Imports Core
Public Class ctlProjectTasks
    ''' <summary>
    ''' Project key used in the query. It stays -1 until the public LoadForm sets it, and because
    ''' the query skips rows whose project is -1, a load before that returns no tasks.
    ''' </summary>
    Private iIDProject As Integer = -1

#Region "Načtení"
    Public Sub LoadForm(ByVal IDProject As Integer)
        iIDProject = IDProject
        LoadForm()
    End Sub
    ''' <summary>
    ''' Rebuilds the whole list inside BeginUpdate/EndUpdate so the control repaints once; Finally
    ''' ends the update and closes the reader even when the query throws.
    ''' </summary>
    Private Sub LoadForm()
        lstTasks.BeginUpdate()
        lstTasks.Items.Clear()
        lstTasks.ViewSettingsDetails.AutoFitColumns = AutoFitColumns.ResizeAllColumns
        lstTasks.ViewSettingsDetails.CheckBoxStyle = CheckBoxStyle.None

        Dim SQLCommand As New SqlCommand
        Dim rsData As SqlDataReader
        Try
            ' The deadline is the task duration in days added to the predecessor's finish date, or
            ' to the project start when there is no predecessor or it has no finish date. Example:
            ' predecessor finished on the 10th, duration 5 gives MaxDate the 15th, and if today is
            ' the 13th DaysToFinishTerm is 2. With ActiveOnly checked, rows with TaskFinished = 1
            ' are dropped and a null flag counts as unfinished.
            SQLCommand.CommandText = "SELECT" & vbTab & "        Items.ID , " &
                "                       1 as IDTyp , " &
                "                       PROJECT.Name as ProjectName," &
                "                       Items.TaskName, " &
                "                       Items.TaskGroup, " &
                "                       Items.TaskStarted, " &
                "                       Items.TaskStartedDate, " &
                "                       Items.TaskFinished, " &
                "                       Items.TaskFinishedDate, " &
                "                       DateAdd(Day,Items.Duration_Days, isnull(Predec.TaskFinishedDate,PROJECT.DateStart)) as MaxDate, " &
                "                       DateDiff(Day,GetDate(), DateAdd(Day,Items.Duration_Days, isnull(Predec.TaskFinishedDate,PROJECT.DateStart))) as DaysToFinishTerm, " &
                "                       Items.Resources  " &
                "FROM" & vbTab &
                "            (SELECT * FROM project_items WHERE IDProject !=-1) Items " &
                "                       Left Join   " &
                vbTab & "                    (SELECT ID,  TaskStarted,  TaskFinished, TaskFinishedDate FROM project_items) Predec " &
                "                       ON Predec.ID = Items.IDPredecessor " &
                "                       Left Join " &
                "                       Project " &
                "                       ON PROJECT.ID=Items.IDProject  " &
                "WHERE" & vbTab &
                "        Items.IDProject=" & iIDProject & " " & IIf(CType(UltraToolbarsManager1.Tools.Item("ActiveOnly"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked, " AND isnull(Items.TaskFinished,0) != 1 ", "") & " "
            SQLCommand.Connection = NETCore.Database.Connection
            rsData = SQLCommand.ExecuteReader
            While rsData.Read
                ' The item key is the task ID; Edit and Delete read it back from the selected
                ' item.
                Dim li As New UltraListViewItem(rsData.Item("ID"))
                li.Value = rsData.Item("TaskName")
                Me.lstTasks.Items.Add(li)
                li.SubItems.Item("TaskGroup").Value = rsData.Item("TaskGroup") & ""
                li.SubItems.Item("ProjectName").Value = rsData.Item("ProjectName") & ""

                ' Appending "" turns a null into an empty string, which Val reads as 0, so a
                ' missing flag means not started.
                If Val(rsData.Item("TaskStarted") & "") = 1 Then
                    li.SubItems.Item("TaskStartedDate").Value = Format(rsData.Item("TaskStartedDate"), "dd.MM.yyyy (dddd)")
                Else
                    li.SubItems.Item("TaskStartedDate").Value = "Nezahájeno"
                End If

                ' A null TaskFinished also counts as unfinished here, matching the ActiveOnly
                ' filter in the query.
                If Val(rsData.Item("TaskFinished") & "") = 0 Then
                    li.SubItems.Item("MaxDate").Value = Format(rsData.Item("MaxDate"), "dd.MM.yyyy (dddd)")
                    li.SubItems.Item("DaysToFinishTerm").Value = rsData.Item("DaysToFinishTerm") & ""

                    ' Zero, one or two days left colours orange, a negative count (past the
                    ' deadline) colours crimson, and larger counts keep the default colour. A null
                    ' count reads as 0 and so shows orange.
                    If Val(rsData.Item("DaysToFinishTerm") & "") <= 2 And Val(rsData.Item("DaysToFinishTerm") & "") >= 0 Then
                        li.SubItems.Item("MaxDate").Appearance.ForeColor = Color.Orange
                        li.SubItems.Item("DaysToFinishTerm").Appearance.ForeColor = Color.Orange
                    ElseIf Val(rsData.Item("DaysToFinishTerm") & "") < 0 Then
                        li.SubItems.Item("MaxDate").Appearance.ForeColor = Color.Crimson
                        li.SubItems.Item("DaysToFinishTerm").Appearance.ForeColor = Color.Crimson
                    End If
                Else
                    ' Finished tasks show their finish date in place of the deadline and leave the
                    ' day count empty.
                    li.SubItems.Item("MaxDate").Value = "Dokončeno (" & Format(rsData.Item("TaskFinishedDate"), "dd.MM.yyyy") & ")"
                    li.SubItems.Item("DaysToFinishTerm").Value = ""

                    li.SubItems.Item("MaxDate").Appearance.ForeColor = Color.DarkSeaGreen
                    li.SubItems.Item("DaysToFinishTerm").Appearance.ForeColor = Color.DarkSeaGreen
                End If
                li.SubItems.Item("DaysToFinishTerm").Appearance.TextHAlign = Infragistics.Win.HAlign.Right
                li.SubItems.Item("MaxDate").Appearance.TextHAlign = Infragistics.Win.HAlign.Left

                li.SubItems.Item("Resources").Value = rsData.Item("Resources") & ""

                ' Items are grouped by their resources text; blank or whitespace-only text shares
                ' one fallback group, and each group is created the first time its key is seen.
                Dim strRes As String = Trim(rsData.Item("Resources") & "")
                If strRes.Length = 0 Then strRes = "Ostatní"
                If lstTasks.Groups.Exists(strRes) = False Then
                    lstTasks.Groups.Add(strRes, strRes)
                End If
                li.Group = lstTasks.Groups(strRes)

            End While

            ' Runs after the items are loaded so the buttons match the current selection.
            SetButtonLayout()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
        Finally
            NETCore.Database.Close(rsData, SQLCommand)
            lstTasks.EndUpdate()
        End Try
    End Sub
#End Region

#Region "Toolbar"
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Edit"
                ' Edit acts only on a single selection; Val parses the key, so a non-numeric key
                ' gives 0.
                If lstTasks.SelectedItems.Count = 1 Then
                    Me.Edit(Val(lstTasks.SelectedItems(0).Key & ""))
                End If

            Case "Refresh"
                LoadForm()

            Case "Add"

            Case "Delete"
                ' Uses the first selected item and reloads only when the delete reports success.
                If ProjectCore.ProjectTasks.Delete(lstTasks.SelectedItems(0).Key) = True Then
                    LoadForm()
                End If
        End Select

        ' ActiveOnly is a state button whose checked value the query reads, so reloading applies
        ' the new filter.
        If e.Tool.Key = "ActiveOnly" Then
            LoadForm()
        End If
    End Sub
#End Region

#Region "Činnosti"
    Private Sub lstTasks_ItemActivated(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemActivatedEventArgs) Handles lstTasks.ItemActivated
        SetButtonLayout()
    End Sub

    Private Sub lstTasks_ItemActivating(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemActivatingEventArgs) Handles lstTasks.ItemActivating
        SetButtonLayout()
    End Sub

    Private Sub lstTasks_ItemDoubleClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemDoubleClickEventArgs) Handles lstTasks.ItemDoubleClick
        Edit(Val(e.Item.Key & ""))
    End Sub

    Private Function Edit(ByVal ID As Integer) As Boolean

    End Function

    ''' <summary>
    ''' A new check is let through only when Edit returns True; otherwise the change is cancelled
    ''' and the box stays unchecked.
    ''' </summary>
    Private Sub lstTasks_ItemCheckStateChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemCheckStateChangingEventArgs) Handles lstTasks.ItemCheckStateChanging
        If e.NewValue = CheckState.Checked Then
            If Not Edit(Val(e.Item.Key)) Then
                e.Cancel = True
            End If
        End If
    End Sub
#End Region

#Region "Výběr"
    ''' <summary>
    ''' Enables both buttons whenever at least one item is selected, although Edit acts only when
    ''' exactly one is.
    ''' </summary>
    Private Sub SetButtonLayout()
        If Me.lstTasks.SelectedItems.Count = 0 Then
            Me.UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = False
        Else
            Me.UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = True
        End If
    End Sub

    Private Sub lstTasks_ItemSelectionChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs) Handles lstTasks.ItemSelectionChanged
        SetButtonLayout()
    End Sub

    ''' <summary>
    ''' Called on both the changing and the changed event; the changed call sees the final
    ''' selection, so the buttons end up matching it.
    ''' </summary>
    Private Sub lstTasks_ItemSelectionChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemSelectionChangingEventArgs) Handles lstTasks.ItemSelectionChanging
        SetButtonLayout()
    End Sub
#End Region

End Class
