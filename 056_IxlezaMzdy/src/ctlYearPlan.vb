' Shows yearly plan records from BI_YearPlan in the grid grd, newest year first, with the entering
' user and centre joined in by name. Toolbar buttons and grid events open the AddYearPlan dialog,
' either for a fresh ID from Database.NewID or for the selected row's ID. Nacist reloads the grid
' whenever a dialog returns OK or a delete finishes. Because Nacist calls SetTlacitka in its
' Finally block, the Edit and Delete buttons follow the current selection even after a failed
' load.
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Controls
Imports Infragistics.Win
Public Class ctlYearPlan
    Public Sub Nacist()
        Dim SQL As String
        ' The aliases Castka, Marze, Sluzby, Zadal and Stredisko must match the names
        ' grd_InitializeLayout looks up. The LEFT JOINs keep plan rows that have no matching user
        ' or centre, leaving those columns empty.
        SQL = "SELECT   BI_YearPlan.ID , " & _
                      "						BI_YearPlan.[Year] ,  " & _
                      "						BI_YearPlan.[PlanValue] as Castka,  " & _
                      "						BI_YearPlan.[PlanProfit] as Marze,  " & _
                      "						BI_YearPlan.[PlanServices] as Sluzby,  " & _
                      "						v_Uzivatele_Jmeno.Uzivatel as Zadal, " & _
                      "						Strediska.Number + '-' + Strediska.Nazev as Stredisko" & _
                      " FROM				BI_YearPlan  " & _
                      "						LEFT JOIN v_Uzivatele_Jmeno ON v_Uzivatele_Jmeno.ID = BI_YearPlan.CreationIDUser " & _
                      "						LEFT JOIN PROVOZOVNY_CIS_Strediska Strediska ON Strediska.ID=BI_YearPlan.ID_Stredisko" & _
                      " ORDER BY		year desc "
        Dim cmd As SqlDataAdapter = Nothing
        Try
            Dim ds As New DataSet
            cmd = New SqlDataAdapter(SQL, Database.Connection)
            cmd.Fill(ds, "dTables")
            ' Rebinding replaces the grid's previous data, so grd_InitializeLayout can apply its
            ' captions and formats to the new table.
            grd.SetDataBinding(ds, "dTables")
        Catch ex As Exception
            ' On failure the error goes to ErrorHandler, and the grid keeps whatever binding it
            ' had before.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmd)
            SetTlacitka()
        End Try
    End Sub
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "New"
                ' The New paths pass True and the edit paths pass False. The ID is taken before
                ' the dialog opens, so a cancelled dialog still uses one up.
                Dim FM As New AddYearPlan(Database.NewID("BI_YearPlan"), True)
                If FM.ShowDialog = DialogResult.OK Then
                    Nacist()
                End If
            Case "Edit"
                ' Edit can only be clicked while SetTlacitka has it enabled, which means at least
                ' one row is selected.
                Dim FM As New AddYearPlan(grd.SelectedID, False)
                If FM.ShowDialog = DialogResult.OK Then
                    Nacist()
                End If
            Case "Delete"
                If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybrané záznamy?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                    Dim Row As UltraGridRow
                    Dim rws As RowEnumerator
                    ' Each selected row gets its own Delete call, and the grid is reloaded once
                    ' after the loop rather than after every row.
                    rws = grd.Selected.Rows.GetEnumerator
                    Do While rws.MoveNext
                        Row = rws.Current
                        Delete(Row.Cells("ID").Value)
                    Loop
                    Nacist()
                End If
        End Select

    End Sub
    Public Sub Delete(ByVal ID As Integer)
        Dim cmd As New SqlCommand
        Try
            cmd.CommandText = "DELETE BI_YearPlan WHERE ID=" & ID
            cmd.Connection = Database.Connection
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ' A failing row is reported here, and the calling loop goes on with the next selected
            ' row.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try

    End Sub
#Region "Tlacitka"
    Public Sub SetTlacitka()
        ' Edit and Delete are enabled together, and only when one or more rows are selected.
        If grd.Selected.Rows.Count = 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False

        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True

        End If
    End Sub
#End Region
#Region "Grid"
    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
        Dim band As UltraGridBand = e.Layout.Bands(0)

        ' Column 0 is the ID from the query. It is hidden, but the delete loop and grd_OnEdit
        ' still read it.
        band.Columns(0).Hidden = True
        band.Columns("Year").Header.Caption = "Rok"
        band.Columns("Castka").Header.Caption = "Obrat"
        band.Columns("Marze").Header.Caption = "Marže"
        band.Columns("Sluzby").Header.Caption = "Obrat" & vbCrLf & "(služby)"
        band.Columns("Zadal").Header.Caption = "Zadal"
        band.Columns("Stredisko").Header.Caption = "Středisko"

        band.Columns("Year").Format = ""
        ' For example, 1234567 is shown as "1 234 567".
        band.Columns("Castka").Format = "# ### ##0"
        band.Columns("Marze").Format = "# ### ##0"
        band.Columns("Sluzby").Format = "# ### ##0"
        band.Columns("Zadal").Format = ""

        band.Columns("Year").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        band.Columns("Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns("Zadal").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        band = Nothing
    End Sub
#End Region
    Private Sub grd_OnEdit() Handles grd.OnEdit
        ' Opens the dialog for the first selected row only, reading its ID cell directly.
        Dim FM As New AddYearPlan(grd.Selected.Rows(0).Cells("ID").Value, False)
        If FM.ShowDialog = DialogResult.OK Then
            Nacist()
        End If
    End Sub

    Private Sub grd_OnSelectionChange() Handles grd.OnSelectionChange
        SetTlacitka()
    End Sub

    Private Sub GrdAdd() Handles grd.OnAddClick
        ' Does the same as the toolbar New button, reserving a new ID before the dialog opens.
        Dim FM As New AddYearPlan(Database.NewID("BI_YearPlan"), True)
        If FM.ShowDialog = DialogResult.OK Then
            Nacist()
        End If
    End Sub
End Class
