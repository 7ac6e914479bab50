' Shows, adds, edits and deletes one user's previous employment records, stored as rows of
' UZIVATELE_Seznamy with ID_Seznam '14', with Val1 to Val4 shown as organisation, position, from
' and to. Init stores the user ID and read-only flag, then Nacist loads the grid and calls
' Set_Tlacitka, which also runs on every selection change. Toolbar clicks and double-clicks go to
' fncAdd, fncEdit and fncDelete. Each of these does nothing in read-only mode and reloads the grid
' after a change. Adding reserves a new ID before the edit dialog opens, and issues a DELETE for
' that ID if the dialog is not confirmed with OK.
Option Strict On

Namespace Zamestnanci
Public Class AX_ZamestnaniPredchozi
    ''' <summary>
    ''' Holds -1 until Init runs, and Nacist filters rows by this value.
    ''' </summary>
    Dim _ID As Integer = -1
    Dim _rdonly As Boolean
    Public Sub Init(ByVal IDUser As Long, Optional ByVal RDOnly As Boolean = False)
        _rdonly = RDOnly
        ' CInt throws an OverflowException for a Long outside the Integer range.
        _ID = CInt(IDUser)
        Nacist()
    End Sub
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            With e.Layout
                .Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
                .Override.DefaultRowHeight = 4
                .Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Free
                .Grid.Height = 0
                .Override.CellSpacing = 0
                .Override.CellPadding = 0
                .Bands(0).Override.CellAppearance.BorderColor = Color.LightGray
                .Bands(0).Override.RowAppearance.BorderColor = Color.LightGray
                .Bands(0).ColHeadersVisible = True
                ' Column 0 is the ID from the query; it is hidden yet still read by edit, delete
                ' and reselection.
                .Bands(0).Columns(0).Hidden = True

                .Bands(0).Columns("Organiz").Header.Caption = "Organizace"
                .Bands(0).Columns("Organiz").Width = 200
                .Bands(0).Columns("Posit").Header.Caption = "Zařazení"
                .Bands(0).Columns("Posit").Width = 140

                .Bands(0).Columns("DtFrom").Header.Caption = "Od"
                .Bands(0).Columns("DtFrom").Width = 80
                .Bands(0).Columns("DtTo").Header.Caption = "Do"
                .Bands(0).Columns("DtTo").Width = 80

                .Bands(0).Override.RowPreviewAppearance.ForeColor = Color.Crimson
                .Bands(0).Override.RowPreviewAppearance.BackColor = Color.White

                .Bands(0).ColHeaderLines = 1
                Grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
                Grd.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
            End With
        Catch
            ' Layout errors are shown in a message box instead of stopping the control.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub
    Public Sub Nacist()
        Dim C As New SqlClient.SqlDataAdapter("SELECT UZIVATELE_Seznamy.ID, Val1 AS Organiz, Val2 AS Posit, Val3 AS DtFrom, Val4 AS DtTo FROM Uzivatele_Seznamy " & _
                              "WHERE (ID_Uzivatel = @ID_Uzivatel) AND (ID_Seznam = '14')", Core.NETCore.Database.Connection)
        ' The user ID is passed as a string; combined with the fixed ID_Seznam '14', only this
        ' user's rows of that list are returned.
        C.SelectCommand.Parameters.AddWithValue("@ID_Uzivatel", CStr(_ID))
        Dim data2 As New DataSet
        C.Fill(data2, "tbl")
        With Grd
            .BeginUpdate()
            ' Binding a fresh DataSet replaces every previous row, so callers search for the
            ' affected ID afterwards to select it again.
            .SetDataBinding(data2, "tbl")
            .EndUpdate()
        End With
        Core.NETCore.Database.Close(C)

        Set_Tlacitka()
    End Sub
    Private Sub Set_Tlacitka()
        ' With zero rows selected, edit and delete are off; with one, both are on; with several,
        ' only delete is on, because fncEdit handles a single row.
        Select Case Grd.Selected.Rows.Count
            Case 0
                UltraToolbarsManager1.Tools.Item("fncEdit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools.Item("fncDelete").SharedProps.Enabled = False
            Case 1
                UltraToolbarsManager1.Tools.Item("fncEdit").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools.Item("fncDelete").SharedProps.Enabled = True
            Case Else
                UltraToolbarsManager1.Tools.Item("fncEdit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools.Item("fncDelete").SharedProps.Enabled = True
        End Select
        ' Read-only mode overrides the selection rules above and also disables add.
        If _rdonly Then
            UltraToolbarsManager1.Tools.Item("fncAdd").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("fncEdit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("fncDelete").SharedProps.Enabled = False
        End If
    End Sub
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Grd.DoubleClick
        Try
            If Grd.Selected.Rows.Count = 1 Then
                fncEdit()
            End If
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub
    Public Sub fncAdd()
        If _rdonly Then Exit Sub
        ' The ID is taken before the dialog so the form works on a known ID and the new row can be
        ' found after reloading.
        Dim IDNew As Integer = Core.NETCore.Database.NewID("UZIVATELE_Seznamy")
        Dim frmF2 As New frm_ZamestnaniPredchozi_Edit(0, _ID, IDNew)
        If frmF2.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Nacist()

            ' Linear search over the reloaded rows; for example, if IDNew is 57, the row whose
            ' hidden ID cell reads 57 becomes active and selected.
            For i As Long = 0 To Grd.Rows.Count - 1
                If CDbl(Grd.Rows(CInt(i)).Cells("ID").Text) = IDNew Then
                    Grd.Rows(CInt(i)).Activated = True
                    Grd.Rows(CInt(i)).Selected = True
                    Exit For
                End If
            Next

        Else
            ' Cancelling the dialog runs a DELETE for the reserved ID through the adapter's
            ' SelectCommand, so no record is kept for it.
            Dim SqlA As New SqlClient.SqlDataAdapter("DELETE FROM UZIVATELE_Seznamy WHERE ID = @ID", Core.NETCore.Database.Connection)
            SqlA.SelectCommand.Parameters.AddWithValue("@ID", IDNew)
            SqlA.SelectCommand.ExecuteNonQuery()
            Core.NETCore.Database.Close(SqlA)
        End If
        frmF2.Dispose()
        frmF2 = Nothing
    End Sub
    Public Sub fncEdit()
        If _rdonly Then Exit Sub
        If Grd.Selected.Rows.Count = 1 Then
            ' The ID comes from the hidden column's cell text of the only selected row.
            Dim ID As Long = CLng(Grd.Selected.Rows(0).Cells("ID").Text)
            ' Passes 1 as the first argument where fncAdd passes 0, together with the owning user
            ' and the record ID.
            Dim frmF2 As New frm_ZamestnaniPredchozi_Edit(1, _ID, ID)
            If frmF2.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Nacist()

                For i As Long = 0 To Grd.Rows.Count - 1
                    If CDbl(Grd.Rows(CInt(i)).Cells("ID").Text) = ID Then
                        Grd.Rows(CInt(i)).Activated = True
                        Grd.Rows(CInt(i)).Selected = True
                        Exit For
                    End If
                Next
            End If
            frmF2.Dispose()
            frmF2 = Nothing
        End If
    End Sub
    Public Sub fncDelete()
        If _rdonly Then Exit Sub
        If Grd.Selected.Rows.Count > 0 Then
            ' Each selected row gets its own DELETE command and adapter, and the grid is reloaded
            ' once after all of them have run.
            For i As Integer = 0 To Grd.Selected.Rows.Count - 1
                Dim C As New SqlClient.SqlDataAdapter("DELETE FROM UZIVATELE_Seznamy WHERE ID = @ID", Core.NETCore.Database.Connection)
                C.SelectCommand.Parameters.AddWithValue("@ID", Grd.Selected.Rows(i).Cells("ID").Text)
                C.SelectCommand.ExecuteNonQuery()
                Core.NETCore.Database.Close(C)
            Next
            Nacist()
        End If
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' The tool keys match those enabled and disabled in Set_Tlacitka.
        Select Case e.Tool.Key
            Case "fncAdd"
                fncAdd()
            Case "fncEdit"
                fncEdit()
            Case "fncDelete"
                fncDelete()
        End Select
    End Sub
    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        ' Keeps the toolbar state in step with the number of selected rows.
        Set_Tlacitka()
    End Sub
End Class
End Namespace
