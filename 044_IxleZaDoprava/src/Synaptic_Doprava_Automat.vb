' Shows the items of one transport record (the record whose ID is in i_ID_Doprava) in a grid, and
' lets the user add, edit, delete, export and reload them from a toolbar. Nacist loads the items
' with their product codes and names and binds them to Grd. After each load, and after each key or
' mouse action on the grid, Set_Tlacitka enables Edit and Delete only while a row is selected. Add
' and Edit open Add_Auto_Polozka as a dialog and call Nacist again only when it returns OK; Delete
' reloads only when DeleteRecord reports success.
Imports Core.NETCore.Database
Imports Core.NETCore.UserInterface
Imports Core.NETCore.UI
Imports Ixleza.Controls
Imports System.Data.SqlClient

Public Class Synaptic_Doprava_Automat

    ''' <summary>
    ''' Holds the ID of the transport record whose items are shown. Callers must set it before
    ''' calling Nacist, because -1 is only the starting value and the query filters on whatever
    ''' value is stored here.
    ''' </summary>
    Public i_ID_Doprava As Integer = -1

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub Nacist()

        ' DoEvents runs before and after the cursor change so that the form repaints with the wait
        ' cursor before the query starts.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Try

            ' Cena is computed per row as unit price times quantity, so a unit price of 2.50 with
            ' quantity 4 gives 10.00. The first three selected columns are IDs that the grid
            ' layout hides by index.
            Dim SQL As String = "SELECT      dbo.AUTOMAT_Polozky_Dopravy.ID, " _
                                & "            dbo.AUTOMAT_Polozky_Dopravy.ID_Doprava, " _
                                & "            dbo.AUTOMAT_Polozky_Dopravy.ID_Produkt," _
                                & "            dbo.std_Produkty.Kod_Zbozi, " _
                                & "            dbo.std_Produkty.Nazev_Polozky, " _
                                & "            dbo.AUTOMAT_Polozky_Dopravy.Mnozstvi, " _
                                & "            (Cena_MJ * Mnozstvi) as Cena" _
                                & " FROM       dbo.std_Produkty INNER JOIN" _
                                & "            dbo.AUTOMAT_Polozky_Dopravy ON dbo.std_Produkty.ID = dbo.AUTOMAT_Polozky_Dopravy.ID_Produkt" _
                                & " WHERE      ID_Doprava=" & i_ID_Doprava

            Dim Adapt As System.Data.SqlClient.SqlDataAdapter
            Dim Ds As New DataSet
            Adapt = New SqlClient.SqlDataAdapter(SQL, Connection)
            ' The result set is filled under the table name "tbl", and the grid is bound to that
            ' same name on the next line.
            Adapt.Fill(Ds, "tbl")
            Grd.SetDataBinding(Ds, "tbl")
            Close(Adapt)
            ' Selection can change after a rebind, so the toolbar state is refreshed here.
            Set_Tlacitka()

        Catch ex As Exception
            ' Errors go to ErrorHandler and are not rethrown, so the cursor reset below still runs
            ' after a failed load.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

        Application.DoEvents()

        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)

        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Column indexes 0–2 depend on the column order in the Nacist query; reordering the SELECT
    ''' list would hide the wrong columns.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.ExtendedAutoDrag
        e.Layout.Bands(0).Columns(0).Hidden = True 'Kvuli komunikaci
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn

        Grd.DisplayLayout.Bands(0).Override.CellAppearance.BorderColor = Color.White
        Grd.DisplayLayout.Bands(0).Override.RowAppearance.BorderColor = Color.White
        Grd.DisplayLayout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False

        'Nastavení sloupců
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None
        Grd.DisplayLayout.Bands(0).ColHeadersVisible = True

        ' A row height is set here and RowSizing is synchronized, so all rows share one height.
        e.Layout.Override.DefaultRowHeight = 4
        e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Synchronized
        e.Layout.Override.CellSpacing = 0
        e.Layout.Override.CellPadding = 0

        Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True 'Kvuli komunikaci
        Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True 'Kvuli komunikaci
        Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True 'Kvuli komunikaci

        e.Layout.Bands(0).Columns("Kod_Zbozi").Header.Caption = Translator.LocalizedString(6)
        e.Layout.Bands(0).Columns("Nazev_Polozky").Header.Caption = Translator.LocalizedString(7)
        e.Layout.Bands(0).Columns("Mnozstvi").Header.Caption = Translator.LocalizedString(8)
        e.Layout.Bands(0).Columns("Cena").Header.Caption = Translator.LocalizedString(9)


        e.Layout.Bands(0).Columns("Kod_Zbozi").Format = ""
        e.Layout.Bands(0).Columns("Nazev_Polozky").Format = ""
        ' Quantity is shown as a whole number and price with two decimals, so a quantity of 3 is
        ' shown as "3" and a price of 10 as "10.00".
        e.Layout.Bands(0).Columns("Mnozstvi").Format = "#####0"
        e.Layout.Bands(0).Columns("Cena").Format = "# ### ##0.00"

        e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Nazev_Polozky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Mnozstvi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Cena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        ' The visible positions start at 1 because positions 0–2 belong to the hidden ID columns.
        e.Layout.Bands(0).Columns("Kod_Zbozi").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("Nazev_Polozky").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("Mnozstvi").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Cena").Header.VisiblePosition = 4


    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Set_Tlacitka()

        ' Edit and Delete both read Grd.Selected.Rows(0), so these tools stay enabled only while
        ' at least one row is selected.
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' One handler serves both KeyDown and KeyUp, so the tools follow selection changes made with
    ''' the keyboard.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown, Grd.KeyUp
        Set_Tlacitka()
    End Sub


    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        'Nastavení toolbary
        Set_Tlacitka()
    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick

        ' This local Grd shadows the form's grid field and refers to the grid that raised the
        ' event.
        Dim Grd As Infragistics.Win.UltraWinGrid.UltraGrid = CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
        Dim oUIElement As Infragistics.Win.UIElement = Grd.DisplayLayout.UIElement.LastElementEntered
        Dim oRowUIElement As Infragistics.Win.UltraWinGrid.RowUIElement

        ' A double-click on a header or on empty space has no row ancestor, and the method returns
        ' without editing. Because a click selects the whole row, the selected row is the one that
        ' was double-clicked.
        If TypeOf oUIElement Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            oRowUIElement = CType(oUIElement, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            ' try to find a row ui element as an ancestor of the uielement
            oRowUIElement = CType(oUIElement.GetAncestor _
                (GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)

            If oRowUIElement Is Nothing Then
                ' we are no where near a row so return
                Return
            End If
        End If

        Try
            Edit()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub

    Public Sub Add()

        ' AddNewMode tells the dialog to create a new item. Its Tag gets a fresh ID from NewID for
        ' the item table before Nacist prepares the dialog.
        Using add_form As New Add_Auto_Polozka
            add_form.AddNewMode = True
            add_form.i_ID_Doprava = Me.i_ID_Doprava
            add_form.Tag = NewID("AUTOMAT_Polozky_Dopravy")
            add_form.Nacist()
            ' The grid reloads only on OK, so a cancelled dialog leaves the current view
            ' unchanged.
            If add_form.ShowDialog = DialogResult.OK Then Nacist()
        End Using

    End Sub

    Public Sub Edit()

        Using edit_form As New Add_Auto_Polozka
            edit_form.i_ID_Doprava = Me.i_ID_Doprava
            ' The dialog's Tag carries the item ID. Only the first selected row is edited, even
            ' when several rows are selected.
            edit_form.Tag = Grd.Selected.Rows(0).Cells("ID").Value
            edit_form.Nacist()
            If edit_form.ShowDialog = DialogResult.OK Then Nacist()
        End Using

    End Sub

    Public Sub Delete()

        ' Deletes only the first selected row, and the grid reloads only when DeleteRecord returns
        ' True.
        If DeleteRecord("AUTOMAT_Polozky_Dopravy", CInt(Grd.Selected.Rows(0).Cells("ID").Value), True, "") Then Nacist()

    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' Tool keys are matched by exact string. Export passes the grid itself, so the export uses
        ' the grid's current bound rows.
        Select Case e.Tool.Key
            Case "Add"
                Me.Add()
            Case "Edit"
                Me.Edit()
            Case "Delete"
                Me.Delete()
            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(Me.Grd)
            Case "Aktualizovat"
                Nacist()
        End Select
    End Sub

End Class
