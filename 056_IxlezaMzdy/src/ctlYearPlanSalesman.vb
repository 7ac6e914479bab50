' Shows the yearly salesman plan records in a grid and lets the user add, edit and delete them.
' Nacist loads every BI_YearPlanSalesman row, with the salesman and creator names joined in, and
' binds the result to grd. It then refreshes the toolbar buttons through SetTlacitka. Toolbar
' clicks and grid events open the AddYearPlanSalesman dialog, with either a newly generated ID or
' the selected row's ID, and reload the grid only when the dialog returns OK.
Imports Core
Imports Ixleza.Controls

Public Class ctlYearPlanSalesman
    Sub Nacist()
        Dim sSQL As String
        Dim iAdapter As SqlClient.SqlDataAdapter
        Dim iDataSet As DataSet

        ' Both joins are LEFT JOINs, so a plan row whose salesman or creator has no matching user
        ' still appears, with a null name. The same view is joined twice, aliased as Obchodnik for
        ' the salesman. The column aliases must match the names used in grd_InitializeLayout, and
        ' ID must stay first because that method hides column 0.
        sSQL = "SELECT   BI_YearPlanSalesman.ID , " & _
                        "						Obchodnik.Uzivatel as ObchodniZastupce, " & _
                        "						BI_YearPlanSalesman.[Year] ,  " & _
                        "						BI_YearPlanSalesman.[PlanValue] as Castka,  " & _
                        "						BI_YearPlanSalesman.[PlanProfit] as Marze,  " & _
                        "						BI_YearPlanSalesman.[PlanServices] as Sluzby,  " & _
                        "						v_Uzivatele_Jmeno.Uzivatel as Zadal" & _
                        " FROM				BI_YearPlanSalesman  " & _
                        "						LEFT JOIN v_Uzivatele_Jmeno ON v_Uzivatele_Jmeno.ID = BI_YearPlanSalesman.CreationIDUser " & _
                        "						LEFT JOIN v_Uzivatele_Jmeno Obchodnik ON Obchodnik.ID = BI_YearPlanSalesman.ID_Salesman" & _
                        " ORDER BY		year desc "

        Try
            iDataSet = New DataSet
            iAdapter = New SqlClient.SqlDataAdapter(sSQL, NETCore.Database.Connection)
            iAdapter.Fill(iDataSet, "dTables")
            grd.SetDataBinding(iDataSet, "dTables")
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' The Finally block runs SetTlacitka even when the fill fails, so the buttons still
            ' match whatever selection the grid holds.
            NETCore.Database.Close(iAdapter)
            SetTlacitka()
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Dim frm As AddYearPlanSalesman
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow

        Select Case e.Tool.Key
            Case "New"
                ' A new record gets its ID from NETCore.Database.NewID before the dialog opens and
                ' is passed True, while the edit paths pass False with an existing ID.
                frm = New AddYearPlanSalesman(NETCore.Database.NewID("BI_YearPlanSalesman"), True)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Nacist()
                End If

            Case "Edit"
                frm = New AddYearPlanSalesman(grd.SelectedID, False)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Nacist()
                End If

            Case "Delete"

                If UI.MsgboxTranslated("Opravdu odstranit vybrané záznamy?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                    ' Each selected row is deleted by its own command. Delete handles its own
                    ' errors, so one failure does not stop the loop, and the grid is reloaded only
                    ' once after all rows.
                    For Each row In grd.Selected.Rows
                        Delete(CInt(row.Cells("ID").Value))
                    Next
                    Nacist()
                End If

        End Select

    End Sub

    Sub Delete(ByVal ID As Integer)

        Dim cmd As SqlClient.SqlCommand

        cmd = New SqlClient.SqlCommand
        Try
            ' The ID is passed as a parameter rather than joined into the SQL text.
            cmd.CommandText = "DELETE BI_YearPlanSalesman WHERE ID=@ID"
            cmd.Parameters.AddWithValue("@ID", ID)
            cmd.Connection = NETCore.Database.Connection
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(cmd)
        End Try

    End Sub

    ''' <summary>
    ''' nastevní povolení tlačítek
    ''' </summary>
    ''' <remarks></remarks>
    Sub SetTlacitka()
        ' Edit and Delete both act on a selected row, so they are enabled or disabled together.
        ' Nacist and every selection change call this method.
        If grd.Selected.Rows.Count = 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End If
    End Sub

    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        With e.Layout.Bands(0)
            ' Column 0 is the ID from the query, which stays bound for editing and deleting but is
            ' not shown.
            .Columns(0).Hidden = True

            .Columns("Year").Header.Caption = "Rok"
            .Columns("Castka").Header.Caption = "Obrat"
            .Columns("Marze").Header.Caption = "Marže"
            .Columns("Sluzby").Header.Caption = "Obrat" & vbCrLf & "(služby)"
            .Columns("Zadal").Header.Caption = "Zadal"
            .Columns("ObchodniZastupce").Header.Caption = "Obchodník"

            .Columns("Year").Format = ""
            ' Spaces in this pattern are literal separators, so 1234567 is displayed as "1 234
            ' 567" and zero as "0".
            .Columns("Castka").Format = "# ### ##0"
            .Columns("Marze").Format = "# ### ##0"
            .Columns("Sluzby").Format = "# ### ##0"
            .Columns("Zadal").Format = ""

            .Columns("Year").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Zadal").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        End With

    End Sub

    Private Sub grd_OnEdit() Handles grd.OnEdit
        Dim frm As AddYearPlanSalesman
        ' Double-edit in the grid opens the dialog for the first selected row's ID.
        frm = New AddYearPlanSalesman(CInt(grd.Selected.Rows(0).Cells("ID").Value), False)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
    End Sub

    Private Sub grd_OnSelectionChange() Handles grd.OnSelectionChange
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Same flow as the toolbar "New" action: generate an ID, open the dialog, and reload on OK.
    ''' </summary>
    Private Sub GrdAdd() Handles grd.OnAddClick
        Dim frm As AddYearPlanSalesman
        frm = New AddYearPlanSalesman(NETCore.Database.NewID("BI_YearPlanSalesman"), True)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
    End Sub
End Class
