' A cash-counting grid: for the chosen currency it lists one row per banknote or coin value, takes
' a typed count for each row and compares the counted sum with a recorded balance. The public
' InitControl stores the currency ID and balance, then the private InitControl binds a fresh table
' and recalculates. Each count edit sets that row's total and recalculates all three summary
' labels through VypocetPokladny. The public InitControl has to run before the clear button is
' used, because the private InitControl and the clear button rely on the stored currency ID.
Imports Core.NETCore.WorldRegions

Public Class ctlMincovka

#Region " Properties "
    ''' <summary>
    ''' Stays -1 until the public InitControl stores a real currency ID; the private InitControl and
    ''' the clear button use this stored value.
    ''' </summary>
    Private iIDMena As Integer = -1
    ''' <summary>
    ''' The recorded balance that the counted sum is measured against; VypocetPokladny subtracts it
    ''' to get the difference.
    ''' </summary>
    Private iStav As Double = 0
#End Region

    Public Sub InitControl(IDMena As Integer, Stav As Double)
        iIDMena = IDMena
        ' The currency code is shown in three labels; the same code later decides which
        ' denomination table is bound.
        lblMena1.Text = Currency.Currencies(IDMena).Zkratka
        lblMena2.Text = lblMena1.Text
        lblMena3.Text = lblMena1.Text
        ' Set before the private InitControl runs, because VypocetPokladny shows this balance and
        ' the difference at the end of that call.
        iStav = Stav

        InitControl()
    End Sub

    ''' <summary>
    ''' Binds a new table, so every count is empty again and every row total is 0. The clear button
    ''' relies on this to reset the control.
    ''' </summary>
    Private Sub InitControl()
        Dim Info As Currency.CurrencyInfo = Currency.Currencies(iIDMena)
        ' Only "EUR" and "CZK" have tables. With any other code the grid keeps whatever data
        ' source it already had, and the totals are computed from it.
        Select Case Info.Zkratka
            Case "EUR"
                grd.DataSource = GetEUR()
            Case "CZK"
                grd.DataSource = GetCZK()
        End Select
        VypocetPokladny()
    End Sub


    ''' <summary>
    ''' Builds 15 rows from 500 down to 0.01. Face values are kept as text and turned into numbers
    ''' with cSysnum when a row total is computed.
    ''' </summary>
    Private Function GetEUR() As DataTable
        Dim dt As New DataTable("EUR")
        dt.Columns.Add("Hodnota", GetType(String))
        dt.Columns.Add("Pocet", GetType(Decimal))
        dt.Columns.Add("Celkem", GetType(Decimal))

        Dim dr As DataRow = Nothing

        dr = dt.Rows.Add
        dr("Hodnota") = "500"
        ' An empty count leaves the cell blank until the user types a number. The total starts at
        ' 0, so the first sum is 0.
        dr("Pocet") = DBNull.Value
        dr("Celkem") = 0

        dr = dt.Rows.Add
        dr("Hodnota") = "200"
        dr("Pocet") = DBNull.Value
        dr("Celkem") = 0

        dr = dt.Rows.Add
        dr("Hodnota") = "100"
        dr("Pocet") = DBNull.Value
        dr("Celkem") = 0

        dr = dt.Rows.Add
        dr("Hodnota") = "50"
        dr("Pocet") = DBNull.Value
        dr("Celkem") = 0

        dr = dt.Rows.Add
        dr("Hodnota") = "20"
        dr("Pocet") = DBNull.Value
        dr("Celkem") = 0

        dr = dt.Rows.Add
        dr("Hodnota") = "10"
        dr("Pocet") = DBNull.Value
        dr("Celkem") = 0


        dr = dt.Rows.Add
        dr("Hodnota") = "5"
        dr("Pocet") = DBNull.Value
        dr("Celkem") = 0

        dr = dt.Rows.Add
        dr("Hodnota") = "2"
        dr("Pocet") = DBNull.Value
        dr("Celkem") = 0

        dr = dt.Rows.Add
        dr("Hodnota") = "1"
        dr("Pocet") = DBNull.Value
        dr("Celkem") = 0


        dr = dt.Rows.Add
        dr("Hodnota") = "0.50"
        dr("Pocet") = DBNull.Value
        dr("Celkem") = 0

        dr = dt.Rows.Add
        dr("Hodnota") = "0.20"
        dr("Pocet") = DBNull.Value
        dr("Celkem") = 0

        dr = dt.Rows.Add
        dr("Hodnota") = "0.10"
        dr("Pocet") = DBNull.Value
        dr("Celkem") = 0

        dr = dt.Rows.Add
        dr("Hodnota") = "0.05"
        dr("Pocet") = DBNull.Value
        dr("Celkem") = 0

        dr = dt.Rows.Add
        dr("Hodnota") = "0.02"
        dr("Pocet") = DBNull.Value
        dr("Celkem") = 0

        dr = dt.Rows.Add
        dr("Hodnota") = "0.01"
        dr("Pocet") = DBNull.Value
        dr("Celkem") = 0

        Return dt
    End Function

    ''' <summary>
    ''' Builds 12 rows from 5000 down to 1, with the same columns and starting values as the EUR
    ''' table.
    ''' </summary>
    Private Function GetCZK() As DataTable
        Dim dt As New DataTable("CZK")
        dt.Columns.Add("Hodnota", GetType(String))
        dt.Columns.Add("Pocet", GetType(Decimal))

        dt.Columns.Add("Celkem", GetType(Decimal))

        Dim dr As DataRow = Nothing

        dr = dt.Rows.Add
        dr("Hodnota") = "5000"
        dr("Pocet") = DBNull.Value
        dr("Celkem") = 0

        dr = dt.Rows.Add
        dr("Hodnota") = "2000"
        dr("Pocet") = DBNull.Value
        dr("Celkem") = 0
        dr = dt.Rows.Add
        dr("Hodnota") = "1000"
        dr("Pocet") = DBNull.Value
        dr("Celkem") = 0

        dr = dt.Rows.Add
        dr("Hodnota") = "500"
        dr("Pocet") = DBNull.Value
        dr("Celkem") = 0

        dr = dt.Rows.Add
        dr("Hodnota") = "200"
        dr("Pocet") = DBNull.Value
        dr("Celkem") = 0

        dr = dt.Rows.Add
        dr("Hodnota") = "100"
        dr("Pocet") = DBNull.Value
        dr("Celkem") = 0

        dr = dt.Rows.Add
        dr("Hodnota") = "50"
        dr("Pocet") = DBNull.Value
        dr("Celkem") = 0

        dr = dt.Rows.Add
        dr("Hodnota") = "20"
        dr("Pocet") = DBNull.Value
        dr("Celkem") = 0

        dr = dt.Rows.Add
        dr("Hodnota") = "10"
        dr("Pocet") = DBNull.Value
        dr("Celkem") = 0

        dr = dt.Rows.Add
        dr("Hodnota") = "5"
        dr("Pocet") = DBNull.Value
        dr("Celkem") = 0

        dr = dt.Rows.Add
        dr("Hodnota") = "2"
        dr("Pocet") = DBNull.Value
        dr("Celkem") = 0

        dr = dt.Rows.Add
        dr("Hodnota") = "1"
        dr("Pocet") = DBNull.Value
        dr("Celkem") = 0

        Return dt
    End Function

    Private Sub grd_CellChange(sender As Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grd.CellChange
        If e.Cell.Column.Key = "Pocet" Then
            ' The count is read from the cell's Text, which holds the editor text while the count
            ' is still being typed, so the total uses the new count.
            e.Cell.Row.Update()
            ' The row total is count times face value; e.g. a count of 3 on the "200" row gives
            ' 600. The & "" turns a DBNull value into an empty string before cSysnum.
            e.Cell.Row.Cells("Celkem").Value = Core.NETCore.Database.cSysnum(e.Cell.Text & "") * Core.NETCore.Database.cSysnum(e.Cell.Row.Cells("Hodnota").Value & "")
        End If
        ' Runs on every cell change, not only count edits, so the summary labels always match the
        ' current row totals.
        VypocetPokladny()
    End Sub

    ''' <summary>
    ''' Adds every row total into a Double and then fills the counted sum, the balance and the
    ''' difference. For example, a counted 1250 against a balance of 1200 shows a difference of 50
    ''' in crimson.
    ''' </summary>
    Private Sub VypocetPokladny()
        Dim Celkem As Double = 0
        For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In grd.Rows
            ' The & "" turns a DBNull total into an empty string before it reaches cSysnum.
            Celkem += Core.NETCore.Database.cSysnum(r.Cells("Celkem").Value & "")
        Next

        ' The spaces in the pattern are literal group gaps. So 1234.5 shows as "1 234", then the
        ' culture's decimal separator, then "50".
        lblMincovka.Text = Format(Celkem, "# ### ##0.00")
        lblPokladna.Text = Format(iStav, "# ### ##0.00")
        lblRozdil.Text = Format(Celkem - iStav, "# ### ##0.00")

        ' The difference is black only when the counted sum equals the recorded balance to the cent.
        ' Otherwise it is crimson.
        If Math.Round(Celkem - iStav, 2) = 0 Then
            lblRozdil.Appearance.ForeColor = Color.Black
        ElseIf Math.Round(Celkem - iStav, 2) <> 0 Then
            lblRozdil.Appearance.ForeColor = Color.Crimson
        End If


    End Sub

    Private Sub grd_GotFocus(sender As Object, e As EventArgs) Handles grd.GotFocus
        ' Puts the active cell straight into edit mode, so the user can type a count without
        ' clicking first.
        grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
    End Sub

    Private Sub grd_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        ' ResizeAllColumns fits the columns to the grid width. The widths below split the control
        ' width 35/25/40, which adds up to 100 percent.
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        With e.Layout.Bands(0)
            .ColHeaderLines = 1
            .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            .Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.Select
            .Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
            .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            .Override.ActiveCellBorderThickness = 2
            .Override.ActiveCellAppearance.BorderColor = Color.RoyalBlue


            With .Columns("Hodnota")
                ' Face values and totals cannot be edited, so Pocet is the only cell the user can
                ' change. ForeColorDisabled keeps the text of these read-only cells black.
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .CellAppearance.BackColor = Color.WhiteSmoke
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .CellAppearance.ForeColorDisabled = Color.Black
                .Header.Caption = "Hodnota"
                .Width = Me.Width / 100 * 35
            End With
            With .Columns("Pocet")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                .CellAppearance.BackColor = Color.White
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .EditorComponent = UltraNumericEditor1
                .Header.Caption = "Počet"
                .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                .Width = Me.Width / 100 * 25
            End With
            With .Columns("Celkem")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .CellAppearance.BackColor = Color.WhiteSmoke
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .CellAppearance.ForeColorDisabled = Color.Black
                ' Totals use the same number pattern as the summary labels below the grid.
                .Format = "# ### ##0.00"
                .Header.Caption = "Celkem"
                .Width = Me.Width / 100 * 40
            End With


            .Override.CellAppearance.FontData.SizeInPoints = 12
        End With
    End Sub

    Private Sub grd_KeyDown(sender As Object, e As KeyEventArgs) Handles grd.KeyDown
        ' Up, Down and Enter all leave edit mode, move one cell and enter edit mode again, so the
        ' user can keep typing counts row after row. Handled stops the grid from also acting on
        ' the key.
        Select Case e.KeyCode
            Case Keys.Up
                grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode, False, False)
                grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.AboveCell, False, False)
                e.Handled = True
                grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
            Case Keys.Down
                grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode, False, False)
                grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowCell, False, False)
                e.Handled = True
                grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
            Case Keys.Return
                grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode, False, False)
                grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowCell, False, False)
                e.Handled = True
                grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
        End Select
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        ' Rebuilding the table clears every count and total and recalculates the labels with the
        ' same stored balance.
        InitControl()
        grd.Focus()
        ' If Focus raises GotFocus, the active cell is already in edit mode. Leaving edit mode
        ' first lets the grid move to the first row, where editing starts again.
        grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode, False, False)
        grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid, False, False)
        grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
    End Sub
End Class
