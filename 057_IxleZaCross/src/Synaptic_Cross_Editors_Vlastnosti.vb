' Lists the records of the SKLAD_CIS_Vlastnosti table in a grid and lets the user add, edit or
' delete them through toolbar buttons or a double-click. Nacist reloads the table into the grid
' and then refreshes the button state. The Add and Edit dialogs are Add_Vlastnosti forms, and the
' table is reloaded only when a dialog returns OK. Edit and Delete always act on the first
' selected row, so Set_Tlacitka keeps their buttons disabled while nothing is selected.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Public Class Synaptic_Cross_Editors_Vlastnosti

#Region " INIT"
    Public Sub Nacist()
        Try
            ' Rows are sorted by name, and ID comes first so that Columns(0) below refers to it.
            Dim SQL As String = "SELECT ID, Nazev from SKLAD_CIS_Vlastnosti order by Nazev"
            Dim Adapter As System.Data.SqlClient.SqlDataAdapter
            Dim Data As New System.Data.DataSet
            Adapter = New System.Data.SqlClient.SqlDataAdapter(SQL, Core.NETCore.Database.Connection)
            Data.Clear()
            Adapter.Fill(Data, "Tbl")
            Grd.SetDataBinding(Data, "Tbl")
            Core.NETCore.Database.Close(Adapter)
            With Grd.DisplayLayout.Bands(0)
                ' The ID column is only hidden, not removed, so Edit and Delete can still read
                ' Cells("ID").
                .Columns(0).Hidden = True
                .Columns("Nazev").Header.Caption = "Název vlastnosti"
                .Override.CellAppearance.BorderColor = System.Drawing.Color.White
                .Override.RowAppearance.BorderColor = System.Drawing.Color.White
                .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            End With
            ' Set_Tlacitka runs after every reload so the buttons match the selection of the newly
            ' bound grid.
            Set_Tlacitka()
        Catch ex As System.Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        ' A click on any cell selects its whole row, and Extended allows several rows to be
        ' selected, but Edit and Delete use only Rows(0) of the selection.
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        e.Layout.Override.DefaultRowHeight = 4
        e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Free
        e.Layout.Override.CellSpacing = 0
        e.Layout.Override.CellPadding = 0
    End Sub


#End Region

#Region " VLASTNOSTI GRID"
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

        Catch ex As System.Exception
        End Try

    End Sub

    Private Sub Set_Tlacitka()
        ' Both buttons are switched together: they are enabled when one or more rows are selected
        ' and disabled when none are.
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The selection can change from the keyboard or the mouse, so both events refresh the buttons.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    Private Sub Add()
        Dim RS As New ADODB.Recordset
        Dim Frm As New Add_Vlastnosti
        Frm.AddNewMode = True
        ' The new record's ID is reserved before the dialog opens and is passed through Tag, just
        ' as Edit passes an existing ID.
        Frm.Tag = Core.NETCore.Database.NewID("SKLAD_CIS_Vlastnosti")
        Frm.Nacist()
        If Frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
        Frm.Dispose()
    End Sub

    Private Sub Edit()
        Dim RS As New ADODB.Recordset
        Dim Frm As New Add_Vlastnosti
        ' Appending "" turns a null cell into an empty string, which Val reads as 0; a cell
        ' holding 17 gives "17" and then 17.
        Frm.Tag = Val(Grd.Selected.Rows(0).Cells("ID").Value & "")
        Frm.Nacist()
        If Frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
        Frm.Dispose()
    End Sub

    Private Sub Delete()
        ' The grid is reloaded only when DeleteRecord returns True.
        If Core.NETCore.Database.DeleteRecord("SKLAD_CIS_Vlastnosti", Grd.Selected.Rows(0).Cells("ID").Value, True, "") Then Nacist()

    End Sub

#End Region


#Region " VLASTNOSTI "
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim oGrid As UltraGrid
        Dim oUI As Infragistics.Win.UIElement
        Dim oRow As RowUIElement

        'Get a reference to the current UltraGrid.
        oGrid = CType(sender, UltraGrid)
        ' This is the element the mouse last entered, so it is the one under the double-click.
        oUI = oGrid.DisplayLayout.UIElement.LastElementEntered

        'First check if the element is a RowUIElement - if so, just cast it
        'as it's easier than walking the tree.
        If TypeOf oUI Is RowUIElement Then
            oRow = DirectCast(oUI, RowUIElement)
        Else
            'If it isn't a RowUIELement, just get the first ancestor
            'that is.
            oRow = DirectCast(oUI.GetAncestor(GetType(RowUIElement)), RowUIElement)

            ' A double-click outside any row, such as on a header, does nothing.
            If oRow Is Nothing Then Exit Sub

        End If

        Try
            ' With CellClickAction set to RowSelect, the clicking selects the row, so Edit opens
            ' the row that was double-clicked.
            Edit()
        Catch ex As System.Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' Keys are compared exactly as written, so the Add tool must carry the lowercase key
        ' "add".
        Select Case e.Tool.Key

            Case "add" : Add()

            Case "Edit" : Edit()
            Case "Delete" : Delete()

        End Select
    End Sub
#End Region

End Class
