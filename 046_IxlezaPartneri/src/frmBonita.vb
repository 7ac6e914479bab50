' Shows the rows of SYSTEM_Kontakty_CIS_Bonita in a grid and lets the user add, edit, delete,
' refresh or export them from the toolbar. Nacist loads the rows, then Set_Tlacitka turns Edit and
' Delete on only while a grid row is selected. Add and Edit open addBonita as a dialog and reload
' the grid only if it returns OK. Delete removes the selected ID directly and then reloads. The
' constructor calls Nacist after InitializeComponent, because the grid and toolbar must exist
' before any data is loaded.
Imports Ixleza.Controls

Public Class frmBonita

    Public Sub Nacist()
        Try
            Dim iSQL As String = "SELECT ID,Nazev, Popis FROM SYSTEM_Kontakty_CIS_Bonita ORDER BY Nazev "
            Grd.LoadData(iSQL, True)
            Set_Tlacitka()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs again here so the buttons match the selection even when loading throws; on
            ' success it runs twice.
            Set_Tlacitka()
        End Try

    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        With e.Layout.Bands(0)
            ' Index 0 is ID because of the column order in the SELECT, so ID must stay first in
            ' that query.
            .Columns(0).Hidden = True

            With .Columns("Nazev")
                .Header.Caption = "Název"
            End With

            With .Columns("Popis")
                .Header.Caption = "Popis"
            End With
        End With

    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow

    End Sub

    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Edit()
    End Sub

    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub

    Private Sub Set_Tlacitka()
        ' Edit and Delete both act on Grd.SelectedID, so with no row selected they have nothing to
        ' work on.
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = False
        End If
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Delete" : Delete()
            Case "Add" : Add()
            Case "Edit" : Edit()
            Case "Refresh" : Nacist()
            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
        End Select
    End Sub

    Private Sub Add()
        ' The new ID is fetched before the dialog opens and is passed in with Add mode.
        Dim frm As New addBonita(Core.NETCore.Database.NewID("SYSTEM_Kontakty_CIS_Bonita"), Enums.OpenModeList.Add)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
    End Sub
    Private Sub Edit()
        Dim frm As New addBonita(Grd.SelectedID, Enums.OpenModeList.Edit)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
    End Sub
    Private Sub Delete()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            cmd.CommandText = "DELETE SYSTEM_Kontakty_CIS_Bonita WHERE ID=@ID"
            cmd.Parameters.AddWithValue("@ID", Grd.SelectedID)
            cmd.ExecuteNonQuery()
            ' Reload happens only after a successful delete; on an error the grid keeps its old
            ' rows.
            Nacist()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Sits in Finally so this cleanup runs whether the delete succeeds or fails.
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Nacist()
    End Sub

End Class
