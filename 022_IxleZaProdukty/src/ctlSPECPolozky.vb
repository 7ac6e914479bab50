' A user control that lists the SPEC rows belonging to one action in a grid and lets the user add,
' edit, delete, export and refresh them from a toolbar. The public Nacist stores the action ID in
' iIDAkce, which the private reload query and the Add and Edit dialogs later read. Each reload
' rebuilds the query, fills the grid and then syncs the Edit and Delete buttons with the current
' selection. Add and Edit open frmPodminenaPolozka modally and reload only when it returns OK,
' while Delete runs its SQL directly and then reloads. Toolbar clicks and grid events all route
' into these same methods.
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza

Public Class ctlSPECPolozky

    ''' <summary>
    ''' Starts at -1, so any reload before the public Nacist is called filters the query on
    ''' IDAkce=-1.
    ''' </summary>
    Dim iIDAkce As Integer = -1
    Public Sub Nacist(ByVal IDAkce As Integer)

        ' Stored before reloading because the parameterless Nacist, Add and Edit all read the
        ' field rather than a parameter.
        iIDAkce = IDAkce
        Nacist()

    End Sub

    Private Sub Nacist()
        Try

            Dim sSelect As String
            ' The CASE turns IDEvaluation into a display name inside SQL. Each of the four enum
            ' values is embedded as its integer, with its name from GetNameOfEvaluation as a
            ' literal. NULL is compared as -1, and any other value shows an empty string.
            sSelect = "SELECT		" & _
                    "SKLAD_Produkty_Akce_SPEC.ID, " & _
                    "					SKLAD_Produkty_Akce_SPEC.Nazev , " & _
                    "					SKLAD_Produkty_Akce_SPEC.Popis,   " & _
                    "					CASE " & _
                    "					WHEN	 isnull(IDEvaluation,-1) = " & CType(InterfaceDefinition.Marketing.Enums.SpecItemEvaluationTypes._NA, Integer) & " THEN '" & Core.NETCore.Marketing.UI.GetNameOfEvaluation(InterfaceDefinition.Marketing.Enums.SpecItemEvaluationTypes._NA) & "'  " & _
                    "					WHEN	 isnull(IDEvaluation,-1) = " & CType(InterfaceDefinition.Marketing.Enums.SpecItemEvaluationTypes.OneDay, Integer) & " THEN '" & Core.NETCore.Marketing.UI.GetNameOfEvaluation(InterfaceDefinition.Marketing.Enums.SpecItemEvaluationTypes.OneDay) & "'  " & _
                    "					WHEN	 isnull(IDEvaluation,-1) = " & CType(InterfaceDefinition.Marketing.Enums.SpecItemEvaluationTypes.OneOrder, Integer) & " THEN '" & Core.NETCore.Marketing.UI.GetNameOfEvaluation(InterfaceDefinition.Marketing.Enums.SpecItemEvaluationTypes.OneOrder) & "'  " & _
                    "					WHEN	 isnull(IDEvaluation,-1) = " & CType(InterfaceDefinition.Marketing.Enums.SpecItemEvaluationTypes.ActionRange, Integer) & " THEN '" & Core.NETCore.Marketing.UI.GetNameOfEvaluation(InterfaceDefinition.Marketing.Enums.SpecItemEvaluationTypes.ActionRange) & "'  " & _
                    "					ELSE '' END as Vyhodnocovat" & _
                    " FROM			SKLAD_Produkty_Akce_SPEC" & _
                    " WHERE      SKLAD_Produkty_Akce_SPEC.IDAkce=" & iIDAkce

            Grd.LoadData(sSelect, True)

            ' Runs after the grid is repopulated so Edit and Delete match whatever selection the
            ' new data leaves.
            Set_Tlacitka()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try

    End Sub

    Private Sub Add()
        Try
            ' The ID is obtained before the dialog opens and passed in add mode. If the dialog
            ' closes without OK, the grid is not reloaded.
            Dim newId As Integer = Core.NETCore.Database.NewID("SKLAD_Produkty_Akce_SPEC")

            Using frm As New frmPodminenaPolozka(newId, iIDAkce, Ixleza.Controls.Enums.OpenModeList.add)
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Nacist()

            End If
            End Using
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub

    Private Sub Edit()
        Try
            ' Also reached from Grd.OnEdit, which calls Edit without checking whether the Edit
            ' tool is enabled.
            Using frm As New frmPodminenaPolozka(Grd.SelectedID, iIDAkce, Ixleza.Controls.Enums.OpenModeList.edit)
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Nacist()

            End If
            End Using
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub

    Private Sub Delete()

        ' There is no local Try, so exceptions reach the caller's handler, as in ToolClick. The
        ' command is closed before the reload.
        Dim cmd As New SqlClient.SqlCommand("DELETE SKLAD_Produkty_Akce_SPEC where ID=" & Grd.SelectedID, Core.NETCore.Database.Connection)
        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)
        Nacist()

    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        ' Whole-row single selection keeps Grd.SelectedID pointing at one row for Edit and Delete.
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = SelectType.Single

        ' Column 0 is the ID from the query; it stays loaded but hidden.
        e.Layout.Bands(0).Columns(0).Hidden = True

        e.Layout.Bands(0).Columns("Nazev").Header.Caption = "Název"
        e.Layout.Bands(0).Columns("Popis").Header.Caption = "Popis"
        e.Layout.Bands(0).Columns("Nazev").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        e.Layout.Bands(0).ColHeadersVisible = True

    End Sub
    Private Sub Set_Tlacitka()
        ' With no selected row both tools are disabled; any selection enables both together.
        If Grd.Selected.Rows.Count = 0 Then
            UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = False

        Else
            UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Keys must match the tool keys set in the designer. Exceptions not handled inside the called
    ''' methods, such as those from Delete, are reported through the error handler.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Add" : Add()
                Case "Edit" : Edit()
                Case "Delete" : Delete()
                Case "Export" : Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
                Case "Refresh" : Nacist()
            End Select

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub

    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub

    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Edit()
    End Sub
End Class
