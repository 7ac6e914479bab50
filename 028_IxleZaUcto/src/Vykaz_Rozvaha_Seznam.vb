' Lists the stored balance-sheet reports from UCTO_Vykaz_Rozvaha in a grid and drives add, delete,
' export and refresh from a toolbar. Nacist reads the table into a DataSet, binds it to Grd and
' then calls Set_Tlacitka, which enables the toolbar tools according to how many rows are
' selected. The grid's selection, key and mouse events call Set_Tlacitka again, so the tool states
' follow the selection. Add and Delete both reload through Nacist after they change data.
' Selection changes are passed outward through OnSelectionChange.
Imports Core.NETCore
Imports Ixleza.Controls
Imports Core.Ciselniky.Ciselniky

Public Class Vykaz_Rozvaha_Seznam

    Public Sub Nacist()
        Try
            Dim strSQL As String
            ' The CASE builds a readable period text from ID_Typ: type 1 gives the year, type 2
            ' the month and year, and type 3 a range written as day.month.year from Datum_Od to
            ' Datum_do. Any other type gives an empty string. For example, a type 2 row with
            ' Obdobi_Mesic 3 yields 'měsíc 3 rok ' followed by its year. The LEFT OUTER JOIN keeps
            ' reports that have no matching user row in the list.
            strSQL = "SELECT " & _
                     "     UCTO_Vykaz_Rozvaha.ID, " & _
                     "           'Účetní období : ' as Text , " & _
                     "           CASE WHEN ID_Typ=1 THEN 'rok ' + convert(nvarchar(10),UCTO_Vykaz_Rozvaha.Obdobi_Rok) " & _
                     " WHEN ID_Typ=2 THEN 'měsíc ' + convert(nvarchar(10),UCTO_Vykaz_Rozvaha.Obdobi_Mesic) + ' rok ' + convert(nvarchar(10),UCTO_Vykaz_Rozvaha.Obdobi_Rok) " & _
                     " WHEN ID_Typ=3 THEN 'datum od ' + convert(nvarchar(10),day(UCTO_Vykaz_Rozvaha.Datum_Od)) +'.' + convert(nvarchar(10),month(UCTO_Vykaz_Rozvaha.Datum_Od)) + '.' + convert(nvarchar(10),year(UCTO_Vykaz_Rozvaha.Datum_Od)) + ' do ' + convert(nvarchar(10),day(UCTO_Vykaz_Rozvaha.Datum_do)) + '.' + convert(nvarchar(10),month(UCTO_Vykaz_Rozvaha.Datum_do)) + '.' + convert(nvarchar(10),year(UCTO_Vykaz_Rozvaha.Datum_do)) " & _
                     "ELSE '' " & _
                     "END as Obdobi, " & _
                     "            'Sestavil : ' + Uzivatel as Sestavil,  " & _
                     "            UCTO_Vykaz_Rozvaha.Datum_Sestaveni as Datum " & _
                     " FROM       UCTO_Vykaz_Rozvaha " & _
                     "            LEFT OUTER JOIN " & _
                     "           std_Uzivatele ON UCTO_Vykaz_Rozvaha.ID_Uzivatel=std_Uzivatele.ID " & _
                     "       "

            Dim db As New SqlClient.SqlDataAdapter(strSQL, Database.Connection)
            Dim dsX As New DataSet
            db.Fill(dsX, "Tbl")
            ' Datum is made read-only on the DataTable column, so its cell in the bound grid
            ' cannot be edited.
            dsX.Tables(0).Columns("Datum").ReadOnly = True
            ' Binding raises InitializeLayout, and Grd_InitializeLayout applies the display
            ' settings there.
            Grd.SetDataBinding(dsX, "Tbl")
            Database.Close(db)
            ' Tool states are recomputed against the freshly bound rows.
            Set_Tlacitka()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            ' Clicking a cell selects the whole row, which is what Set_Tlacitka and Delete count
            ' and read.
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

            e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
            e.Layout.Override.DefaultRowHeight = 4

            e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Free
            e.Layout.Grid.Height = 0
            e.Layout.Override.CellSpacing = 0
            e.Layout.Override.CellPadding = 0
            e.Layout.Bands(0).Override.CellAppearance.BorderColor = Color.White
            ' Headers are hidden, so each record shows as stacked text lines separated by row
            ' spacing rather than as a titled table.
            e.Layout.Bands(0).ColHeadersVisible = False
            e.Layout.Bands(0).ColHeaderLines = 1

            e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
            e.Layout.Override.RowSpacingBefore = 4
            e.Layout.Override.RowSpacingAfter = 4
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            ' Column 0 is ID, the first column of the SELECT. It is hidden but still read through
            ' Cells("ID") by Delete and the selection event.
            e.Layout.Bands(0).Columns(0).Hidden = True

        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try

    End Sub

    ''' <summary>
    ''' With zero rows selected, Edit and Delete are disabled. With one row, both are enabled. With
    ''' several rows, only Delete is enabled, because Delete loops over every selected row while
    ''' Edit acts on a single row.
    ''' </summary>
    Private Sub Set_Tlacitka()
        Select Case Grd.Selected.Rows.Count
            Case 0
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            Case 1
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            Case Else
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End Select
    End Sub

    Public Sub Add()
        ' A new ID for UCTO_VYKAZ_Rozvaha is obtained before the dialog opens. The grid is
        ' reloaded only when the dialog returns OK, and the dialog is disposed in either case.
        Dim obj As New IxleZa.Ucto.Add_Rozvaha(Database.NewID("UCTO_VYKAZ_Rozvaha"), True)
        If obj.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
        obj.Dispose()
    End Sub

    Private Sub Edit()

    End Sub

    Private Sub Delete()
        ' Any answer other than Yes leaves the data untouched.
        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu si přejete odstranit vybrané výkazy?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
        Dim rs As New ADODB.Recordset
        ' For each selected row, the report row is deleted by ID and then its item rows in
        ' UCTO_VYKAZ_Rozvaha_Polozky are deleted by ID_Rozvaha. After the loop the grid is
        ' reloaded.
        For i = 0 To Grd.Selected.Rows.Count - 1
            rs.Open("DELETE UCTO_VYKAZ_Rozvaha WHERE ID=" & CInt(Grd.Selected.Rows(i).Cells("ID").Value), Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1)
            rs.Open("DELETE UCTO_VYKAZ_Rozvaha_Polozky WHERE ID_Rozvaha=" & CInt(Grd.Selected.Rows(i).Cells("ID").Value), Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1)
        Next
        Nacist()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            ' Cases match the toolbar tool keys, and unmatched keys do nothing. Exceptions from
            ' any action go to the shared error handler.
            Select Case e.Tool.Key
                Case "Add"
                    Add()
                Case "Edit"
                    Edit()
                Case "Delete"
                    Delete()
                Case "Export"
                    Exporting.DataExporter.ExportGrid(Grd)
                Case "Aktualizovat"
                    Nacist()
            End Select
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim grid As Infragistics.Win.UltraWinGrid.UltraGrid = DirectCast(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
        ' The element under the pointer is walked up to its row. A double-click outside a row,
        ' such as on empty grid space, exits without action.
        Dim element As Infragistics.Win.UIElement = grid.DisplayLayout.UIElement.LastElementEntered
        Dim rowElement As Infragistics.Win.UltraWinGrid.RowUIElement
        If TypeOf element Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            rowElement = DirectCast(element, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            rowElement = DirectCast(element.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            If rowElement Is Nothing Then Exit Sub
        End If
        If Grd.Selected.Rows.Count = 1 Then
            Edit()
        End If
    End Sub

    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        Set_Tlacitka()
        Try
            ' Selected.Rows(0) throws when nothing is selected, and the Catch then raises -1
            ' instead of an ID.
            RaiseEvent OnSelectionChange(Grd.Selected.Rows(0).Cells("ID").Value)
        Catch
            RaiseEvent OnSelectionChange(-1)
        End Try
    End Sub

    ''' <summary>
    ''' Keyboard selection changes update the toolbar tool states.
    ''' </summary>
    Private Sub Grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Mouse selection changes update the toolbar tool states.
    ''' </summary>
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' These menu handlers route to the same actions as the matching toolbar keys.
    ''' </summary>
    Private Sub mn_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Exporting.DataExporter.ExportGrid(Grd)
    End Sub

    Private Sub mn_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Nacist()
    End Sub

    Private Sub mn_Upravit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Edit()
    End Sub

    Private Sub mn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Add()
    End Sub

    Private Sub mn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Delete()
    End Sub

    ''' <summary>
    ''' Carries the ID of the first selected report, or -1 when no row is selected.
    ''' </summary>
    Public Event OnSelectionChange(ByVal IDVykaz As Integer)
End Class
