' Shows the amendments of one contract in a grid and lets the user add, edit, delete, refresh and
' export them from a toolbar. The public Nacist(ID) stores the contract ID in iIDSmlouva, and
' every later reload, add and edit uses that stored ID. Each successful add, edit or delete
' reloads the grid. Set_Tlacitka enables Edit and Delete only while a row is selected, and it runs
' after each load, key press and mouse release on the grid.
Imports Core.NETCore.Database
Imports Core.NETCore.Exporting
Imports Core.NETCore
Imports Ixleza.Controls.UI

Public Class Synaptic_Smlouvy_Prilohy

    ''' <summary>
    ''' Stays -1 until the public Nacist is called, so a reload before then queries with -1.
    ''' </summary>
    Private iIDSmlouva As Integer = -1

    Public Sub Nacist(ByVal IDSmlouva As Integer)
        iIDSmlouva = IDSmlouva
        Nacist()
    End Sub

    Private Sub Nacist()
        Try
            Dim query As String = "SELECT      ID,            ID_Smlouva, " & _
                          "            Cislo,            Datum," & _
                          "            isnull(Predmet,'') + ' : ' + isnull(Text,'') as Predmet" & _
                          " FROM       SMLOUVY_Dodatky" & _
                          " WHERE      ID_Smlouva=@ID_Smlouva"
            Dim reader As System.Data.SqlClient.SqlDataAdapter
            Dim ds As New DataSet
            reader = New SqlClient.SqlDataAdapter(query, Database.Connection)
            reader.SelectCommand.Parameters.AddWithValue("@ID_Smlouva", iIDSmlouva)
            reader.Fill(ds, "tbl")
            Grd.SetDataBinding(ds, "tbl")
            Database.Close(reader)
            ' Runs after binding, so the date values cannot be changed through the grid.
            ds.Tables(0).Columns("Datum").ReadOnly = True
        Catch
            MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
        ' Runs outside the Try, so the toolbar state is refreshed whether loading succeeded or
        ' failed.
        Set_Tlacitka()

    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, _
                                            ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) _
                                            Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        ' Columns 0 and 1 are ID and ID_Smlouva because of the SELECT order. Reordering the query
        ' would hide other columns.
        Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = LocalizedStringByKey("<LS:142#>")
        Grd.DisplayLayout.Bands(0).Columns("Cislo").Header.Caption = LocalizedStringByKey("<LS:143#>")
        Grd.DisplayLayout.Bands(0).Columns("Predmet").Header.Caption = LocalizedStringByKey("<LS:144#>")
        Grd.DisplayLayout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Grd.DisplayLayout.Bands(0).Columns("Cislo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        Grd.DisplayLayout.Bands(0).Columns("Predmet").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        ' .NET date format: the full day name followed by day.month.year.
        Grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dddd dd.MM.yyyy"

    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, _
                                             ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) _
                                             Handles Grd.InitializeRow
        Try
        Catch
        End Try

    End Sub

    Private Sub Set_Tlacitka()
        ' Only the selection count matters, so several selected rows still enable Edit and Delete,
        ' which then act on the first row.
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
        End If
    End Sub

    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
                                        Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
                                        Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
                                        Handles Grd.DoubleClick
        ' The sender is cast to a grid so the element last entered by the pointer can be
        ' hit-tested.
        Dim Grd As Infragistics.Win.UltraWinGrid.UltraGrid = CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid)

        Dim UIElement As Infragistics.Win.UIElement = Grd.DisplayLayout.UIElement.LastElementEntered
        ' Edit opens only when the double-click lands on a row or inside one. Headers and empty
        ' space return early.
        If TypeOf UIElement Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            Dim RowElement As Infragistics.Win.UltraWinGrid.RowUIElement
            RowElement = CType(UIElement, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            Dim RowElement As Infragistics.Win.UltraWinGrid.RowUIElement
            RowElement = CType(UIElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            If RowElement Is Nothing Then
                Return
            End If
        End If
        Try
            ' Edit has its own error message. Anything else raised here is ignored.
            Edit()
        Catch
        End Try

    End Sub

    Private Sub Add()
        ' The third argument is True here and False in Edit, which is how the dialog is told apart
        ' for a new record versus an existing one.
        Dim Frm As New AddPrilohaSmlouvy(NewID("SMLOUVY_Dodatky"), iIDSmlouva, True)
        If Frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Call Nacist()
        End If

    End Sub

    Private Sub Edit()
        Try
            ' With extended selection only the first selected row is opened. With no selection
            ' nothing happens.
            If Grd.Selected.Rows.Count = 0 Then Exit Sub
            ' The hidden ID column can still be read through its cell.
            Dim Frm As New AddPrilohaSmlouvy(Grd.Selected.Rows(0).Cells("ID").Value, iIDSmlouva, False)
            If Frm.ShowDialog() = Windows.Forms.DialogResult.OK Then Call Nacist()
        Catch
            MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub Delete()
        Try
            ' Only the first selected row is passed. The grid reloads only when DeleteRecord
            ' returns True. Errors are swallowed silently, unlike Edit, which reports them.
            If DeleteRecord("SMLOUVY_Dodatky", Grd.Selected.Rows(0).Cells("ID").Value, True, "") Then Call Nacist()
        Catch : End Try
    End Sub


    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) _
                                                Handles UltraToolbarsManager1.ToolClick

        ' The cases match toolbar tool keys, and any other key does nothing.
        Select Case e.Tool.Key
            Case "Edit"
                Edit()
            Case "Export"
                DataExporter.ExportGrid(Grd)
            Case "Add"
                Add()
            Case "Delete"
                Delete()
            Case "Aktualizovat"
                Call Nacist()

        End Select
    End Sub

End Class
