' A user control that loads the month-end closing rows of one stock card into the grid Grd and
' formats their columns. A caller passes the card ID to the public Nacist, which stores it in a
' field and calls the private Nacist. That method queries the rows ordered by Rok and then Mesic,
' binds them to Grd and raises OnLoadItems with the row count. The grid's InitializeLayout handler
' then sets alignment, number formats and bold fonts by column name, so it depends on the names
' the query returns.
Imports Core
Imports Core.NETCore.UI

Public Class ctlUzaverky
    ''' <summary>
    ''' Holds the stock card ID used in the query's WHERE clause; it stays -1 until the public
    ''' Nacist sets it.
    ''' </summary>
    Private iIDSkladKarta As Integer = -1
    ''' <summary>
    ''' Stores the ID before it calls the private Nacist, because that method reads the ID only from
    ''' the field.
    ''' </summary>
    Public Sub Nacist(ByVal IDSkladKarta As Integer)
        iIDSkladKarta = IDSkladKarta

        Nacist()
    End Sub
    ''' <summary>
    ''' Carries the number of rows in Grd after each successful load; it is not raised when loading
    ''' throws.
    ''' </summary>
    Public Event OnLoadItems(ByVal Items As Integer)
    Private Sub Nacist()
        Try
            Dim sSQL As String

            sSQL = "SELECT     " & _
                        "SKLAD_Karty_Uzaverky.ID, " & _
                        "           Rok, " & _
                        "           Mesic, " & _
                        "           Datum, " & _
                        "           Mnozstvi, " & _
                        "           Hodnota, " & _
                        "           Obrat_Castka, " & _
                        "           Obrat_Mnozstvi, " & _
                        "           Marze " & _
                    "FROM       SKLAD_Karty_Uzaverky " & _
                    "WHERE      SKLAD_Karty_Uzaverky.ID_SkladKarta=" & iIDSkladKarta & "  "

            ' Sorts by Rok first and then by Mesic within each year, both ascending, so each
            ' year's months appear together in order.
            sSQL = "SELECT * FROM (" & sSQL & ") DTBLORDER  ORDER BY Rok, Mesic Asc "

            Dim oAdapter As New SqlClient.SqlDataAdapter(sSQL, NETCore.Database.Connection)
            Dim oDs As New DataSet

            ' Fill reads all matching rows into memory, so the grid stays bound after the adapter
            ' is closed below.
            oAdapter.Fill(oDs, "Tbl")

            ' Makes the Datum column read-only in the grid, while the other bound columns stay
            ' editable there.
            oDs.Tables("Tbl").Columns("Datum").ReadOnly = True

            Grd.SetDataBinding(oDs, "Tbl")

            NETCore.Database.Close(oAdapter)

            Set_Tlacitka()

            RaiseEvent OnLoadItems(Grd.Rows.Count)

        Catch ex As Exception
            ' A failure at any step goes to the shared handler together with the current method,
            ' so later steps, the OnLoadItems event among them, are skipped.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    Private Sub Grd_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

            ' Makes the last column stretch to fill any width that is left over in the grid.
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
            e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

            e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            ' Column 0 is SKLAD_Karty_Uzaverky.ID, because the query selects it first, so the key
            ' is hidden from view.
            e.Layout.Bands(0).Columns(0).Hidden = True
            e.Layout.Override.RowAppearance.FontData.SizeInPoints = 10

            With e.Layout.Bands(0)
                .Columns("Rok").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("Mesic").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

                .Columns("Mnozstvi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Hodnota").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Obrat_Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Obrat_Mnozstvi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Marze").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

                .Columns("Rok").Format = "#0"
                ' Pads the month to two digits, so a value of 3 is shown as 03.
                .Columns("Mesic").Format = "#00"
                .Columns("Datum").Format = "dd.MM.yyyy"

                .Columns("Mnozstvi").Format = "#0.00"
                ' The spaces are literal group separators, so 1234567.5 is shown as 1 234 567.50.
                .Columns("Hodnota").Format = "# ### ##0.00"

                .Columns("Obrat_Castka").Format = "# ### ##0.00"
                .Columns("Obrat_Mnozstvi").Format = "#0.00"
                .Columns("Marze").Format = "# ### ##0.00"

                .Columns("Rok").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Columns("Mesic").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Columns("Mnozstvi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Columns("Hodnota").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            End With

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

        Catch ex As Exception

        End Try
    End Sub
    Private Sub Set_Tlacitka()
    End Sub
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim Grid As Infragistics.Win.UltraWinGrid.UltraGrid = CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
        ' Uses the element last under the mouse to find the row that was double-clicked.
        Dim LastElementEntered As Infragistics.Win.UIElement = Grid.DisplayLayout.UIElement.LastElementEntered
        Dim Row As Infragistics.Win.UltraWinGrid.RowUIElement

        If TypeOf LastElementEntered Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            Row = CType(LastElementEntered, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            ' A click on a cell or another child element is walked up to its RowUIElement
            ' ancestor, and a double-click outside any row ends the method.
            Row = CType(LastElementEntered.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            If Row Is Nothing Then Exit Sub
        End If
    End Sub
    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        ' Selection changes, key releases and mouse releases all call Set_Tlacitka, just as each
        ' load does.
        Me.Set_Tlacitka()
    End Sub
    Private Sub Grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Set_Tlacitka()
    End Sub
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub
End Class
