''' <summary>
''' Shows monthly plan records in a grid and lets the user add, edit and delete them from a toolbar
''' or from grid events. Nacist queries BI_MonthPlan with user and centre names, binds the result to
''' grd, then calls SetTlacitka to enable Edit and Delete only while rows are selected. Add and edit
''' open an AddMonthPlan dialog and reload through Nacist only when it returns OK. Delete removes
''' each selected row by ID, then reloads once. Grid layout looks columns up by the aliases the
''' query defines, so the query and grd_InitializeLayout must change together.
''' </summary>
Public Class ctlMonthPlan


    Public Sub Nacist()
        ' LEFT JOINs keep plans whose user or centre has no match, leaving those names null. Rows
        ' come newest first.
        Dim SQLString As String = "SELECT   BI_MonthPlan.ID , " & _
                                  "						BI_MonthPlan.[Year] ,  " & _
                                  "						BI_MonthPlan.[Month] ,  " & _
                                  "						BI_MonthPlan.[PlanValue] as Castka,  " & _
                                  "						BI_MonthPlan.[PlanProfit] as Marze,  " & _
                                  "						BI_MonthPlan.[PlanServices] as Sluzby,  " & _
                                  "						v_Uzivatele_Jmeno.Uzivatel as Zadal, " & _
                                  "						Strediska.Number + '-' + Strediska.Nazev as Stredisko " & _
                                  "FROM				BI_MonthPlan  " & _
                                  "						LEFT JOIN v_Uzivatele_Jmeno ON v_Uzivatele_Jmeno.ID = BI_MonthPlan.CreationIDUser " & _
                                  "						LEFT JOIN PROVOZOVNY_CIS_Strediska Strediska ON Strediska.ID=BI_MonthPlan.ID_Stredisko " & _
                                  "ORDER BY		year desc , month desc "
        ' Declared outside Try so Finally can close it even if construction failed, when it is
        ' still Nothing.
        Dim dt As SqlClient.SqlDataAdapter = Nothing
        Try
            Dim ds As New DataSet
            dt = New SqlClient.SqlDataAdapter(SQLString, Core.NETCore.Database.Connection)
            ' The table name "dTables" must match the data member passed to SetDataBinding.
            dt.Fill(ds, "dTables")
            grd.SetDataBinding(ds, "dTables")
        Catch MyEx As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(MyEx, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Call Core.NETCore.Database.Close(dt)

            ' Runs in Finally, so the buttons follow the grid's selection after both a successful
            ' and a failed load.
            SetTlacitka()

        End Try
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "New"
                ' A fresh ID is taken from NewID before the dialog opens, with True marking a new
                ' record. Edit passes an existing ID with False.
                Dim frm As New AddMonthPlan(Core.NETCore.Database.NewID("BI_MonthPlan"), True)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then Call Nacist()
            Case "Edit"
                ' Uses grd.SelectedID, while grd_OnEdit reads the first selected row's ID cell
                ' instead.
                Dim frm As New AddMonthPlan(grd.SelectedID, False)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then Call Nacist()
            Case "Delete"
                If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybrané záznamy?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                    ' Each row is deleted by its own command. An error in one is handled inside
                    ' Delete, so the loop continues and the grid reloads once at the end.
                    For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In grd.Selected.Rows
                        Delete(CInt(row.Cells("ID").Value))
                    Next
                    Call Nacist()
                End If
        End Select
    End Sub
    Public Sub Delete(ByVal ID As Integer)
        Dim mysqlCommand As New SqlClient.SqlCommand
        Try
            ' The ID is passed as a parameter rather than built into the SQL text.
            mysqlCommand.CommandText = "DELETE BI_MonthPlan WHERE ID=@ID"
            mysqlCommand.Parameters.AddWithValue("@ID", ID)
            mysqlCommand.Connection = Core.NETCore.Database.Connection
            mysqlCommand.ExecuteNonQuery()

        Catch MyEx As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(MyEx, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Call Core.NETCore.Database.Close(mysqlCommand)
        End Try
    End Sub
    ''' <summary>
    ''' For example, zero selected rows disable both tools, and one or more enable both.
    ''' </summary>
    Public Sub SetTlacitka()
        If grd.Selected.Rows.Count = 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End If
    End Sub


    Private Sub grd_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        With e.Layout.Bands(0)
            ' Column 0 is ID. It is hidden, but its cells stay readable for edit and delete.
            .Columns(0).Hidden = True

            .Columns("Year").Header.Caption = "Rok"
            .Columns("Month").Header.Caption = "Měsíc"
            .Columns("Castka").Header.Caption = "Obrat"
            .Columns("Marze").Header.Caption = "Marže"
            .Columns("Sluzby").Header.Caption = "Obrat" & vbCrLf & "(služby)"
            .Columns("Zadal").Header.Caption = "Zadal"
            .Columns("Stredisko").Header.Caption = "Středisko"

            .Columns("Year").Format = ""
            ' Pads the month to two digits, so 3 shows as "03".
            .Columns("Month").Format = "#00"
            ' Space literals group thousands, so 1234567 shows as "1 234 567".
            .Columns("Castka").Format = "# ### ##0"
            .Columns("Marze").Format = "# ### ##0"
            .Columns("Sluzby").Format = "# ### ##0"
            .Columns("Zadal").Format = ""

            .Columns("Year").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Month").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Zadal").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        End With

    End Sub

    Private Sub grd_OnEdit() Handles grd.OnEdit
        ' Only the first selected row is edited, even when several are selected.
        Dim frm As New AddMonthPlan(CInt(grd.Selected.Rows(0).Cells("ID").Value), False)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then Call Nacist()
    End Sub

    Private Sub grd_OnSelectionChange() Handles grd.OnSelectionChange
        Call SetTlacitka()
    End Sub

    Private Sub GrdAdd() Handles grd.OnAddClick
        ' Does the same as the toolbar's "New" case.
        Dim frm As New AddMonthPlan(Core.NETCore.Database.NewID("BI_MonthPlan"), True)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then Call Nacist()
    End Sub
End Class
