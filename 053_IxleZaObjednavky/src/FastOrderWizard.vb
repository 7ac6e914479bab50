' Builds a quick order for one supplier from a list of product group IDs. Each group becomes one
' grid row with its code, brand, name, the supplier's price and a quantity of 1, and a label shows
' the estimated total in the currency of the supplier's price list. The constructor stores the IDs
' and the supplier, sets the caption and currency, and only then binds the grid and computes the
' total. Grid events recompute the total after edits and keep the grid in edit mode while the user
' moves through rows with the arrow keys and Enter.
Imports Infragistics.Win.UltraWinGrid

Public Class FastOrderWizard
    ''' <summary>
    ''' Group IDs, one grid row per ID; the constructor replaces this list with the caller's list,
    ''' and an empty list gives an empty grid and a total of 0.
    ''' </summary>
    Dim iIDs As New List(Of Integer)
    ''' <summary>
    ''' Supplier ID used for every price lookup; it stays -1 until the constructor sets it.
    ''' </summary>
    Dim iIDDodavatel As Integer = -1
    ''' <summary>
    ''' Currency abbreviation appended to the total label; empty until the constructor sets it.
    ''' </summary>
    Private Mena As String = ""
    ''' <summary>
    ''' rychlá objednávka 
    ''' (když cizí dokument obsahuje více dokumentů proto kolekce čísel
    ''' </summary>
    ''' <param name="IDs"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal IDs As List(Of Integer), ByVal IDDodavatel As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iIDs = IDs
        iIDDodavatel = IDDodavatel
        ' The caption prefix comes from TSaver.LoadObject with the Czech text as its default,
        ' followed by the supplier's name.
        Me.Text = Ixleza.Controls.TSaver.LoadObject(Me, "FormName", "Rychlá objednávka u: ") & Core.NETCore.Partneri.Partner.Nazev(IDDodavatel)
        ' The currency is the one attached to the supplier's price list, not to the product
        ' groups.
        Mena = Core.NETCore.WorldRegions.Currency.Currency(Core.NETCore.Partneri.Partner.IDCurrencyPriceList(IDDodavatel)).Zkratka
        ' Must run last, because LoadData reads iIDs and iIDDodavatel and the total label uses
        ' Mena.
        initControl()
    End Sub
    Private Sub initControl()
        grd.DataSource = LoadData()
        ' Computed right after binding, so the label shows the starting sum before any edit.
        VypocetPokladny()
    End Sub
    ''' <summary>
    ''' Column keys here are referenced by name in grd_InitializeLayout and VypocetPokladny, so
    ''' renaming one means changing all three places.
    ''' </summary>
    Private Function LoadData() As DataTable
        Dim r As DataRow

        ' "EUR" is only the table's name; the currency actually shown is Mena.
        Dim Tbl As New DataTable("EUR")
        Tbl.Columns.Add("ID", GetType(Integer))
        Tbl.Columns.Add("Cislo", GetType(String))
        Tbl.Columns.Add("Vyrobce", GetType(String))
        Tbl.Columns.Add("Nazev", GetType(String))
        Tbl.Columns.Add("Cena", GetType(Decimal))
        Tbl.Columns.Add("Pocet", GetType(Decimal))
        For Each IDSkupiny As Integer In iIDs
            r = Tbl.Rows.Add
            r("ID") = IDSkupiny
            r("Cislo") = Core.NETCore.Produkty.Skupina.KodSkupiny(IDSkupiny)
            r("Vyrobce") = Core.NETCore.Produkty.Skupina.Znacka(IDSkupiny)
            r("Nazev") = Core.NETCore.Produkty.Skupina.Nazev(IDSkupiny)
            ' Unit price of this group in the supplier's price list.
            r("Cena") = Core.NETCore.Partneri.Dodavatel.Cenik.Cena(IDSkupiny, iIDDodavatel)
            ' Default quantity of 1, so the first total is simply the sum of the prices.
            r("Pocet") = 1
        Next
        Return Tbl
    End Function
    Private Sub grd_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grd.CellChange
        If e.Cell.Column.Key = "Pocet" Then
            ' Commits the edited row to the bound table before the total is recomputed. The
            ' typed quantity itself reaches the label when the cell is committed.
            e.Cell.Row.Update()

        End If
        ' Runs for a change in any cell, not only in the quantity column.
        VypocetPokladny()
    End Sub
    Private Sub grd_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grd.AfterCellUpdate
        ' Recomputes again once a cell value has been committed, so the label matches the
        ' committed quantity.
        VypocetPokladny()
    End Sub
    ''' <summary>
    ''' vypocet co se vyplati
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub VypocetPokladny()
        ' Accumulates as Double even though Cena and Pocet are Decimal columns, because each value
        ' goes through cSysnum.
        Dim dbl As Double = 0
        For Each r As UltraGridRow In grd.Rows
            ' Each row adds price times quantity, for example 40 × 2.5 = 100. Appending "" turns
            ' an empty cell value into a string before it is passed to cSysnum.
            dbl += Core.NETCore.Database.cSysnum(r.Cells("Cena").Value & "") * Core.NETCore.Database.cSysnum(r.Cells("Pocet").Value & "")
        Next
        ' The format pattern groups the integer digits in threes with spaces and shows two
        ' decimals.
        lblCelkem.Text = "Orientační cena: " & Format(dbl, "# ### ##0.00") & " " & Mena
    End Sub

    Private Sub grd_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.GotFocus
        ' Entering edit mode on focus lets typing go straight into the active cell.
        grd.PerformAction(UltraGridAction.EnterEditMode)
    End Sub

    ''' <summary>
    ''' Only the quantity column can be edited; the descriptive and price columns are grey and
    ''' read-only, and a click on them selects the row.
    ''' </summary>
    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        With e.Layout
            .AutoFitStyle = AutoFitStyle.ResizeAllColumns
            With .Bands(0)
                .ColHeaderLines = 1
                .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Override.HeaderClickAction = HeaderClickAction.Select
                .Override.CellClickAction = CellClickAction.Edit

                .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
                .Override.ActiveCellBorderThickness = 2
                .Override.ActiveCellAppearance.BorderColor = System.Drawing.Color.RoyalBlue

                ' ID stays in the bound row but is not shown.
                .Columns("ID").Hidden = True
                With .Columns("Cislo")
                    .CellClickAction = CellClickAction.RowSelect
                    .CellActivation = Activation.NoEdit
                    .CellAppearance.BackColor = System.Drawing.Color.WhiteSmoke
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    .CellAppearance.ForeColorDisabled = System.Drawing.Color.Black

                    .Header.Caption = "Číslo skupiny (kat. číslo)"
                    .Width = 100
                End With
                With .Columns("Vyrobce")
                    .CellClickAction = CellClickAction.RowSelect
                    .CellActivation = Activation.NoEdit
                    .CellAppearance.BackColor = System.Drawing.Color.WhiteSmoke
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                    .CellAppearance.ForeColorDisabled = System.Drawing.Color.Black

                    .Header.Caption = "Výrobce"
                    .Width = 100
                End With
                With .Columns("Nazev")
                    .CellClickAction = CellClickAction.RowSelect
                    .CellActivation = Activation.NoEdit
                    .CellAppearance.BackColor = System.Drawing.Color.WhiteSmoke
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                    .CellAppearance.ForeColorDisabled = System.Drawing.Color.Black

                    .Header.Caption = "Název"
                    .Width = 250
                End With

                With .Columns("Pocet")
                    .CellActivation = Activation.AllowEdit
                    .CellAppearance.BackColor = System.Drawing.Color.White
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

                    ' Quantity is edited through UltraNumericEditor1, and its buttons stay visible
                    ' even outside edit mode.
                    .EditorComponent = UltraNumericEditor1
                    .Header.Caption = "Množství (MJ)"
                    .Format = "#0.00"

                    .ButtonDisplayStyle = ButtonDisplayStyle.Always
                    .Width = 110
                End With
                With .Columns("Cena")
                    .CellClickAction = CellClickAction.RowSelect
                    .CellActivation = Activation.NoEdit

                    .CellAppearance.BackColor = System.Drawing.Color.WhiteSmoke
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                    .CellAppearance.ForeColorDisabled = System.Drawing.Color.Black

                    .Format = "# ### ##0.00"
                    .Header.Caption = "NC (MJ)"
                    .Width = 110
                End With

                .Override.CellAppearance.FontData.SizeInPoints = 10
            End With
        End With
    End Sub

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown
        ' Up, Down and Enter each leave edit mode, move one row and re-enter edit mode. Enter
        ' behaves like Down, and e.Handled stops the grid's own handling of these keys.
        Select Case e.KeyCode
            Case Keys.Up
                grd.PerformAction(UltraGridAction.ExitEditMode)
                grd.PerformAction(UltraGridAction.AboveRow)
                e.Handled = True
                grd.PerformAction(UltraGridAction.EnterEditMode)
            Case Keys.Down
                grd.PerformAction(UltraGridAction.ExitEditMode)
                grd.PerformAction(UltraGridAction.BelowRow)
                e.Handled = True
                grd.PerformAction(UltraGridAction.EnterEditMode)
            Case Keys.Enter
                grd.PerformAction(UltraGridAction.ExitEditMode)
                grd.PerformAction(UltraGridAction.BelowRow)
                e.Handled = True
                grd.PerformAction(UltraGridAction.EnterEditMode)
        End Select
    End Sub

    Private Sub FastOrderWizard_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' On activation, the first row's quantity cell is made active so the user can type at
        ' once; with no rows, only EnterEditMode is attempted.
        grd.Focus()
        If grd.Rows.Count > 0 Then
            grd.Rows(0).Cells("Pocet").Selected = True
            grd.Rows(0).Cells("Pocet").Activate()
        End If
        grd.PerformAction(UltraGridAction.EnterEditMode)
    End Sub

    ''' <summary>
    ''' Left empty; all setup happens in the constructor.
    ''' </summary>
    Private Sub FastOrderWizard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    End Sub
End Class
