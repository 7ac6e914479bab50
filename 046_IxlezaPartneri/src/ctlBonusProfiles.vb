' Lists bonus point profiles in a grid and lets the user add, edit, delete, refresh and export
' them from a toolbar. Nacist fills the grid from the profiles table, and Set_Tlacitka keeps the
' Edit and Delete tools in step with the grid selection. Add and Edit open the profile dialog and
' reload the grid only when it returns OK. Delete removes the selected row by ID and then reloads.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Exporting
Imports System.Data.SqlClient

Public Class ctlBonusProfiles



    ''' <summary>
    ''' Set_Tlacitka also runs in Finally, so the toolbar reflects the current selection even when
    ''' loading fails.
    ''' </summary>
    Public Sub Nacist()
        Try
            Dim Qry As String = "SELECT ID, Name, ValidFrom, ValidTo FROM SYSTEM_Kontakty_BonusPointsProfiles ORDER BY Name "
            Grd.LoadData(Qry, True)
            Set_Tlacitka()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Set_Tlacitka()
        End Try
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Dim iBand As UltraGridBand

        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

        iBand = e.Layout.Bands(0)
        ' Column 0 is ID because it comes first in the SELECT in Nacist, so changing that column
        ' order would hide a different column.
        iBand.Columns(0).Hidden = True
        With iBand.Columns("Name")
            .Header.Caption = "Název profilu"
        End With

        With iBand.Columns("ValidFrom")
            .Header.Caption = "Platný od"
            .Format = "dd.MM.yyyy"
        End With

        With iBand.Columns("ValidTo")
            .Header.Caption = "Platný do"
            .Format = "dd.MM.yyyy"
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

    ''' <summary>
    ''' Edit and Delete both act on Grd.SelectedID, so they are enabled only while at least one row
    ''' is selected.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Dim s As String
        s = e.Tool.Key
        ' Keys with no matching case are ignored.
        Select Case s
            Case "Delete" : Me.Delete()
            Case "Add" : Me.Add()
            Case "Edit" : Me.Edit()
            Case "Refresh" : Me.Nacist()
            Case "Export" : DataExporter.ExportGrid(Me.Grd)
        End Select
    End Sub

    Private Sub Add()
        ' The new ID is reserved before the dialog opens, and the second argument is True here but
        ' False in Edit.
        Dim iFrm As New frmAddBonusProfile(Database.NewID("SYSTEM_Kontakty_BonusPointsProfiles"), True)
        ' A dialog closed with any result other than OK leaves the grid as it was.
        If iFrm.ShowDialog = Windows.Forms.DialogResult.OK Then Me.Nacist()
    End Sub

    Private Sub Edit()
        Dim iFrm As New frmAddBonusProfile(Me.Grd.SelectedID, False)
        If iFrm.ShowDialog = Windows.Forms.DialogResult.OK Then Me.Nacist()
    End Sub

    Private Sub Delete()
        Dim iCmd As New SqlCommand
        iCmd.Connection = Database.Connection

        Try

            Dim Cm As String
            Cm = "DELETE SYSTEM_Kontakty_BonusPointsProfiles WHERE ID=@ID"
            iCmd.CommandText = Cm
            ' Passing the ID as a parameter keeps it out of the SQL text.
            iCmd.Parameters.AddWithValue("@ID", Me.Grd.SelectedID)

            iCmd.ExecuteNonQuery()
            ' The reload runs only after a successful delete, because an exception jumps straight
            ' to the handler.
            Me.Nacist()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        Finally
            ' Being in Finally, this runs after both success and failure.
            Database.Close(iCmd)
        End Try
    End Sub


End Class
