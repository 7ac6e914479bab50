' Lets the user choose which users form the team of one task item and edit each member's
' description, planned hours and start and finish dates in a grid, then saves that choice back.
' Nacist stores the task ID in iIDTaskItem and loads the grid, and Ulozit later relies on that
' stored ID, so Nacist has to run first. Ulozit replaces all of the task's team rows inside one
' transaction. Each cell edit recounts the active members and their hours and raises OnEdit, while
' loading raises OnChange. InitializeRow and SetButtonLayout keep active rows editable, bold and
' pinned among the fixed rows at the top.
Imports System.Data.SqlClient
Imports Core
Imports Core.NETCore

''' <summary>
''' Makes OnEdit the event the Windows Forms designer picks by default for this control.
''' </summary>
<System.ComponentModel.DefaultEvent("OnEdit")> _
Public Class ctlTaskTeam

    ''' <summary>
    ''' Stays -1 until Nacist runs, and both the load query and the save statements embed this
    ''' value.
    ''' </summary>
    Dim iIDTaskItem As Integer = -1

    ''' <summary>
    ''' Raised after every cell change, with the number of active rows that have planned hours and
    ''' the sum of those hours.
    ''' </summary>
    Public Event OnEdit(ByVal UserCount As Integer, ByVal Hours As Double)
    ''' <summary>
    ''' Raised after loading, with the number of rows whose PlanedHours is not null.
    ''' </summary>
    Public Event OnChange(ByVal UserCount As Integer)

    Public Sub Nacist(ByVal IDTaskItem As Integer)
        iIDTaskItem = IDTaskItem
        Try
            Dim sQry As String
            ' The task filter sits in the LEFT JOIN's ON clause rather than in WHERE, so users
            ' without a team row still appear with null team columns and Active = 0. The OR branch
            ' keeps users who are archived or are not users but already belong to this task's
            ' team, so reloading never drops existing members.
            sQry = "" & _
                    "SELECT" & vbTab & vbTab & _
                    "v_UZIVATELE_Jmeno.ID, " & vbTab & vbTab & vbTab & _
                    "CASE WHEN Team.IDUser is not null THEN 1 ELSE 0 END as Active, " & vbTab & vbTab & vbTab & _
                    "v_UZIVATELE_Jmeno.Uzivatel, " & vbTab & vbTab & vbTab & _
                    "Team.Description as Description, " & vbTab & vbTab & vbTab & _
                    "Team.PlanedHours as PlanedHours, " & vbTab & vbTab & vbTab & _
                    "Team.Started as Started, " & vbTab & vbTab & vbTab & _
                    "Team.Finished as Finished" & _
                    " FROM" & vbTab & vbTab & _
                    "v_UZIVATELE_Jmeno " & vbTab & vbTab & vbTab & _
                    "LEFT JOIN " & vbTab & vbTab & vbTab & _
                    "PROJECT_Items_Team Team on Team.IDUser=v_UZIVATELE_Jmeno.ID AND Team.IDTaskItem=" & iIDTaskItem & _
                    " WHERE" & vbTab & vbTab & _
                    "(v_UZIVATELE_Jmeno.Je_Uzivatel=1 AND " & vbTab & vbTab & vbTab & _
                    "v_UZIVATELE_Jmeno.Je_Archivovan=0) " & vbTab & vbTab & vbTab & _
                    "OR v_UZIVATELE_Jmeno.ID in (SELECT IDUser FROM PROJECT_Items_Team WHERE IDTaskItem=" & iIDTaskItem & " ) ORDER BY" & vbTab & _
                    "v_UZIVATELE_Jmeno.Uzivatel " & _
                    ""
            IxleZaGrid1.LoadData(sQry, False)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs even when loading failed, so OnChange is always raised with a count of whatever
            ' rows the grid still holds.
            Dim iCount As Integer = 0
            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In IxleZaGrid1.Rows
                If Not IsDBNull(row.Cells("PlanedHours").Value) Then
                    iCount = iCount + 1
                End If
            Next
            RaiseEvent OnChange(iCount)
            Me.SetButtonLayout()
        End Try
    End Sub


    ''' <summary>
    ''' Saves by deleting every team row of the task and then inserting one row per active grid row.
    ''' For example, three grid rows with two of them active give one DELETE and two INSERTs. If any
    ''' statement fails, the rollback restores the previous team.
    ''' </summary>
    Public Sub Ulozit()
        Dim cmd As New SqlCommand
        Dim tran As SqlTransaction = Nothing
        cmd.Connection = Database.Connection
        Try
            ' The DELETE and all INSERTs share this transaction, so other readers never see a
            ' half-written team.
            tran = cmd.Connection.BeginTransaction()
            cmd.Transaction = tran
            cmd.CommandText = "DELETE PROJECT_Items_Team WHERE IDTaskItem=" & iIDTaskItem
            cmd.ExecuteNonQuery()

            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In IxleZaGrid1.Rows
                ' Only rows ticked as Active are written, and unticked users simply vanish from
                ' the table because of the earlier DELETE.
                If row.Cells("Active").Value = 1 Then
                    ' Builds an INSERT ... SELECT of literal values for one member. Dates and
                    ' hours are formatted by the Database helpers, and & "" turns a DBNull
                    ' description into an empty string before Trim.
                    cmd.CommandText = "" & _
                    " INSERT INTO" & vbTab & _
                    "PROJECT_Items_Team " & vbTab & vbTab & vbTab & vbTab & _
                    "(" & vbTab & vbTab & vbTab & vbTab & _
                    "IDTaskItem," & vbTab & vbTab & vbTab & vbTab & _
                    "IDUser," & vbTab & vbTab & vbTab & vbTab & _
                    "Started," & vbTab & vbTab & vbTab & vbTab & _
                    "Finished," & vbTab & vbTab & vbTab & vbTab & _
                    "Description," & vbTab & vbTab & vbTab & vbTab & _
                    "PlanedHours" & vbTab & vbTab & vbTab & vbTab & _
                    ") SELECT" & vbTab & vbTab & vbTab & iIDTaskItem & ", " & _
                    vbTab & vbTab & vbTab & vbTab & row.Cells("ID").Value & ", " & _
                    vbTab & vbTab & vbTab & vbTab & Database.cSQLDat(row.Cells("Started").Value) & ", " & _
                    vbTab & vbTab & vbTab & vbTab & Database.cSQLDat(row.Cells("Finished").Value) & ", " & _
                    vbTab & vbTab & vbTab & vbTab & "'" & Database.CorrectSQLString(Trim(row.Cells("Description").Value & ""), 250) & "', " & _
                    vbTab & vbTab & vbTab & vbTab & Database.cSQLnum(row.Cells("PlanedHours").Value) & " " & _
                    vbTab & vbTab & vbTab & vbTab & _
                    ""
                    cmd.ExecuteNonQuery()
                End If
            Next
            tran.Commit()

        Catch ex As Exception
            ' tran is still Nothing when BeginTransaction itself threw, and in that case there is
            ' nothing to roll back.
            If tran IsNot Nothing Then tran.Rollback()
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Releases the command through Database.Close whether the save committed or failed.
            Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the team totals after any cell edit and clears the hours of rows that are not
    ''' active. For example, rows A (active, 2 h), B (active, 1.5 h) and C (unticked, 3 h) lead to
    ''' C's hours being set to null and OnEdit(2, 3.5). An active row with null hours is not
    ''' counted.
    ''' </summary>
    Private Sub IxleZaGrid1_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles IxleZaGrid1.CellChange
        ' Commits the pending edit of the changed row before the loop reads cell values.
        e.Cell.Row.Update()
        Dim iCount As Integer = 0
        Dim dHours As Double = 0
        For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In IxleZaGrid1.Rows
            If Not IsDBNull(row.Cells("PlanedHours").Value) Then
                ' Val on the value joined with "" makes a null or empty Active count as 0 instead
                ' of failing.
                If Val(row.Cells("Active").Value & "") = 1 Then
                    dHours += row.Cells("PlanedHours").Value
                    iCount = iCount + 1
                Else
                    ' Unticking a member wipes their planned hours, so stale hours never reach the
                    ' totals.
                    row.Cells("PlanedHours").Value = DBNull.Value
                End If
            End If
        Next
        RaiseEvent OnEdit(iCount, dHours)
        Me.SetButtonLayout()
    End Sub

    ''' <summary>
    ''' The ID column is hidden, and the editable columns use the embedded editor controls
    ''' chkInTeam, txtDescription, nmHours, dtStarted and dtFinished. The user name column is
    ''' read-only, and clicking it selects the row. The special row separator settings draw the gap
    ''' between the pinned active rows and the rest.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        With e.Layout
            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            .Override.CellPadding = 5
            .Override.SpecialRowSeparator = Infragistics.Win.UltraWinGrid.SpecialRowSeparator.FixedRows
            .Override.SpecialRowSeparatorHeight = 3
            .Override.BorderStyleSpecialRowSeparator = Infragistics.Win.UIElementBorderStyle.None
            .Override.SpecialRowSeparatorAppearance.BackColor = Color.Gainsboro
            With .Bands(0)

                With .Columns("ID")
                    .Hidden = True
                End With

                With .Columns("Active")
                    .Header.Caption = ""
                    .Width = 35
                    .MinWidth = 35
                    .MaxWidth = 35
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                    .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
                    .CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.PlainText
                    .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                    .EditorComponent = chkInTeam
                End With

                With .Columns("Uzivatel")
                    .Width = 250
                    .MinWidth = 110
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
                    .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                    .Width = 250
                End With

                With .Columns("Description")
                    .Header.Caption = ""
                    .Width = 250
                    .MinWidth = 110
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                    .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
                    .CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.PlainText
                    .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                    .EditorComponent = txtDescription
                End With

                With .Columns("PlanedHours")
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
                    .Header.Caption = "Plán (h)"
                    .Width = 80
                    .MinWidth = 80
                    .MaxWidth = 80
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                    .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
                    .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .EditorComponent = nmHours
                End With

                With .Columns("Started")
                    .Header.Caption = "Zahájeno"
                    .Width = 85
                    .MinWidth = 85
                    .MaxWidth = 85
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                    .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
                    .CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.PlainText
                    .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                    .EditorComponent = dtStarted
                End With

                With .Columns("Finished")
                    .Header.Caption = "Dokončeno"
                    .Width = 85
                    .MinWidth = 85
                    .MaxWidth = 85
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                    .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
                    .CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.PlainText
                    .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                    .EditorComponent = dtFinished
                End With
            End With
        End With
    End Sub

    ''' <summary>
    ''' Styles each row as the grid initializes it. Active rows get editable detail cells, a bold
    ''' user name, default hours and a place among the fixed rows. Inactive rows get disabled detail
    ''' cells and are unpinned.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles IxleZaGrid1.InitializeRow
        If e.Row.Cells("Active").Value = 1 Then
            e.Row.Cells("Description").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            e.Row.Cells("PlanedHours").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            e.Row.Cells("Started").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            e.Row.Cells("Finished").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            e.Row.Cells("Uzivatel").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            ' A member with no planned hours gets 1.0, so every active row that passes through
            ' here is counted by the OnChange and OnEdit totals.
            If IsDBNull(e.Row.Cells("PlanedHours").Value) Then
                e.Row.Cells("PlanedHours").Value = 1.0
            End If
            ' Adds the row only when it belongs to this rows collection and is not already fixed,
            ' which avoids adding it twice.
            If IxleZaGrid1.Rows.Contains(e.Row) And Not IxleZaGrid1.Rows.FixedRows.Contains(e.Row) Then
                IxleZaGrid1.Rows.FixedRows.Add(e.Row)
            End If
        Else
            e.Row.Cells("Description").Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            e.Row.Cells("PlanedHours").Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            e.Row.Cells("Started").Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            e.Row.Cells("Finished").Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            e.Row.Cells("Uzivatel").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
            If IxleZaGrid1.Rows.Contains(e.Row) And IxleZaGrid1.Rows.FixedRows.Contains(e.Row) Then
                IxleZaGrid1.Rows.FixedRows.Remove(e.Row)
            End If
        End If
    End Sub

    Private Sub IxleZaGrid1_OnEdit() Handles IxleZaGrid1.OnEdit
    End Sub

    ''' <summary>
    ''' Re-pins every row from its current Active value. It runs after loading and after each edit,
    ''' so rows whose Active changed without being reinitialized still move between the fixed and
    ''' normal areas.
    ''' </summary>
    Private Sub SetButtonLayout()
        For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In IxleZaGrid1.Rows
            ' Uses the same Val conversion as the cell-change handler, so a null Active leaves the
            ' row unpinned.
            If Val(row.Cells("Active").Value & "") = 1 Then
                If IxleZaGrid1.Rows.Contains(row) And Not IxleZaGrid1.Rows.FixedRows.Contains(row) Then
                    IxleZaGrid1.Rows.FixedRows.Add(row)
                End If
            Else
                If IxleZaGrid1.Rows.Contains(row) And IxleZaGrid1.Rows.FixedRows.Contains(row) Then
                    IxleZaGrid1.Rows.FixedRows.Remove(row)
                End If
            End If
        Next
    End Sub

End Class
