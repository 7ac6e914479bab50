' Shows one user's entries from UZIVATELE_Seznamy for list type 15 in a grid with organization,
' start date, position and workload columns, and lets the user add, edit and delete them. Init
' stores the user ID and read-only flag and then calls Nacist, which loads the rows into a new
' DataSet bound to Grd. Toolbar clicks and double-click lead to fncAdd, fncEdit and fncDelete, and
' each of them reloads through Nacist after a change. Selection changes and every load call
' Set_Tlacitka, which enables buttons by the selected row count. Init must run first, since until
' then queries use _ID of -1.
Imports Ixleza.Controls
Imports Core.Ciselniky
Imports Infragistics.Win.UltraWinGrid

Namespace Zamestnanci
Public Class AX_OccupCur
    ''' <summary>
    ''' Owner of the shown entries. It goes into the query filter and into the edit dialog as the
    ''' user.
    ''' </summary>
    Private _ID As Integer = -1
    Private _rdonly As Boolean

    ''' <summary>
    ''' Toolbar visibility is set before loading, so the grid never shows with Add or Delete visible
    ''' in read-only mode.
    ''' </summary>
    Public Sub Init(ByVal IDUser As Long, Optional ByVal RDOnly As Boolean = False)
        _rdonly = RDOnly
        If _rdonly Then
            ' Read-only hides Add and Delete and keeps Edit, as in AX_Dependants.
            UltraToolbarsManager1.Tools("fncAdd").SharedProps.Visible = False
            UltraToolbarsManager1.Tools("fncDelete").SharedProps.Visible = False
        End If
        _ID = IDUser
        Nacist()
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        Try
            ' A click on a cell selects the whole row, which the selected-row counts used for Edit
            ' and Delete rely on.
            e.Layout.Override.CellClickAction = CellClickAction.RowSelect
            e.Layout.Override.DefaultRowHeight = 4
            e.Layout.Override.RowSizing = RowSizing.Free
            e.Layout.Grid.Height = 0
            e.Layout.Override.CellSpacing = 0
            e.Layout.Override.CellPadding = 0
            e.Layout.Bands(0).Override.CellAppearance.BorderColor = Drawing.Color.LightGray
            e.Layout.Bands(0).Override.RowAppearance.BorderColor = Drawing.Color.LightGray

            e.Layout.Bands(0).ColHeadersVisible = True

            ' Column 0 is the ID from the SELECT. It is hidden but still read by key "ID" when
            ' editing, deleting and reselecting rows.
            e.Layout.Bands(0).Columns(0).Hidden = True
            e.Layout.Bands(0).Columns("Organiz").Header.Caption = "Organizace"
            e.Layout.Bands(0).Columns("Organiz").Width = 200
            e.Layout.Bands(0).Columns("DtFrom").Header.Caption = "Od"
            e.Layout.Bands(0).Columns("DtFrom").Width = 80
            e.Layout.Bands(0).Columns("Posit").Header.Caption = "Zařazení"
            e.Layout.Bands(0).Columns("Posit").Width = 140
            e.Layout.Bands(0).Columns("Wrkload").Header.Caption = "Úvazek"
            e.Layout.Bands(0).Columns("Wrkload").Width = 120

            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.Crimson
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White
            e.Layout.Bands(0).ColHeaderLines = 1
            ' Filtering and single-column sorting are set on Grd.DisplayLayout directly rather
            ' than through e.Layout.
            Grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            Grd.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Catch ex As Exception
            ' A layout error, such as a column key missing from the query, shows a message instead
            ' of propagating.
            UI.MsgboxTranslated(Err.Description)
        End Try
    End Sub

    Public Sub Nacist()
        ' The aliases Organiz, DtFrom, Posit and Wrkload must match the column keys used in
        ' InitializeLayout.
        Dim da As New SqlClient.SqlDataAdapter("SELECT UZIVATELE_Seznamy.ID, Val1 AS Organiz, Val2 AS DtFrom, Val3 AS Posit, Val4 as Wrkload FROM Uzivatele_Seznamy WHERE (ID_Uzivatel = @ID_Uzivatel) AND (ID_Seznam = '15')", Core.NETCore.Database.Connection)
        da.SelectCommand.Parameters.AddWithValue("@ID_Uzivatel", CStr(_ID))
        Dim ds As New Data.DataSet
        ' A new DataSet on each call means rebinding replaces the old rows instead of adding to
        ' them.
        da.Fill(ds, "tbl")

        Grd.BeginUpdate()
        Grd.SetDataBinding(ds, "tbl")
        Grd.EndUpdate()
        Core.NETCore.Database.Close(da)
        ' Buttons are checked again after every load, so they match whatever selection the rebound
        ' grid has.
        Set_Tlacitka()
    End Sub


    Private Sub Set_Tlacitka()
        ' With 0 selected rows both buttons are off, with 1 both are on, and with 3 Edit is off
        ' and Delete is on, because Edit handles one row and Delete handles many.
        Select Case Grd.Selected.Rows.Count
            Case 0
                UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = False
            Case 1
                UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = True
            Case Else
                UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = True
        End Select
    End Sub


    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Try
            ' Opening needs exactly one selected row. Any exception from the dialog is shown.
            If Grd.Selected.Rows.Count = 1 Then
                fncEdit()
            End If
        Catch
            UI.MsgboxTranslated(Err.Description)
        End Try
    End Sub

    Public Sub fncAdd()
        ' The ID is taken before the dialog opens, so the new row's ID is known for reselecting it
        ' or removing it.
        Dim nID As Integer = Core.NETCore.Database.NewID("UZIVATELE_Seznamy")
        Dim add As New frm_ZamestnaniJine_Edit(0, _ID, nID)
        If add.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
            Dim i As Long
            ' After the reload, the new row is found by comparing the hidden ID cell text with
            ' nID, then activated and selected.
            For i = 0 To Grd.Rows.Count - 1
                If Grd.Rows(i).Cells("ID").Text = nID Then
                    Grd.Rows(i).Activated = True
                    Grd.Rows(i).Selected = True
                    Exit For
                End If
            Next
        Else
            ' When the dialog is not confirmed, any row stored under the reserved ID is deleted so
            ' that no partial entry stays.
            Dim dah As New SqlClient.SqlDataAdapter("DELETE FROM UZIVATELE_Seznamy WHERE ID = @ID", Core.NETCore.Database.Connection)
            dah.SelectCommand.Parameters.AddWithValue("@ID", nID)
            dah.SelectCommand.ExecuteNonQuery() : Core.NETCore.Database.Close(dah)
        End If
        add.Dispose()
    End Sub
    Public Sub fncEdit()
        If Grd.Selected.Rows.Count <> 1 Then Exit Sub
        ' The ID comes from the hidden cell's text and is converted to Long.
        Dim nID As Long = Grd.Selected.Rows.Item(0).Cells("ID").Text
        ' Mode 1 opens the dialog on an existing entry, while fncAdd passes 0.
        Dim edit As New frm_ZamestnaniJine_Edit(1, _ID, nID)
        If edit.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
            Dim i As Long
            For i = 0 To Grd.Rows.Count - 1
                If Grd.Rows(i).Cells("ID").Text = nID Then
                    Grd.Rows(i).Activated = True
                    Grd.Rows(i).Selected = True
                    Exit For
                End If
            Next
        End If
        edit.Dispose()
        edit = Nothing
    End Sub

    Public Sub fncDelete()
        Dim i As Integer
        If Grd.Selected.Rows.Count <= 0 Then Exit Sub
        ' Each selected row gets its own DELETE. The grid is reloaded only after the loop, so the
        ' selection stays intact while IDs are read.
        For i = 0 To Grd.Selected.Rows.Count - 1
            Dim dah As New SqlClient.SqlDataAdapter("DELETE FROM UZIVATELE_Seznamy WHERE ID = @ID", Core.NETCore.Database.Connection)
            dah.SelectCommand.Parameters.AddWithValue("@ID", Grd.Selected.Rows(i).Cells("ID").Text)
            dah.SelectCommand.ExecuteNonQuery() : Core.NETCore.Database.Close(dah)
        Next
        Nacist()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' These keys are the same tool keys that Init hides and Set_Tlacitka enables.
        Select Case e.Tool.Key
            Case "fncAdd" : fncAdd()
            Case "fncEdit" : fncEdit()
            Case "fncDelete" : fncDelete()
        End Select
    End Sub

    Private Sub Grd_AfterSelectChange(sender As Object, e As AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        Set_Tlacitka()
    End Sub
End Class
End Namespace
