' Manages a second grid, grdItemsToMake, which holds sales items queued for further processing,
' and builds return documents from that queue. IToolbar1_ToolClick checks a numeric access right
' for each creation command and calls creators such as CreateReturnDoc and
' CreateReturnDocWithDeliveryNote. It then refreshes column visibility and button state. Grid
' edits keep three correction columns (CorrectionPrice, CorrectionPercent, AfterCorrection)
' consistent with the hidden unit price ForeignPriceUnit. SetSpecialRowsStyle marks rows of the
' main grid Grd whose IDPolozka is already queued. After a document is created, ClearActionItems
' empties DT and reloads through Nacist, which ends the queue's lifetime.
Imports Core.Config.Global
Imports Core.NETCore.Ciselniky.Rucni
Imports Core.NETCore.Doklady
Imports Core.NETCore.Doklady.Base
Imports Core.NETCore.Doklady.Data
Imports Core.NETCore.Doklady.Polozky
Imports Core.NETCore.Doklady.Vazby
Imports Core.NETCore.Doklady.Vydane
Imports Core.NETCore.Ucetnictvi.Data.Manager
Imports Core.NETCore.Warehouse.Vydejka
Imports Core.NETCore.ZpetneListy
Imports Core.NETCore.Users
Imports Core.NETCore.UserInterface
Imports Ixleza
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports Core.NETCore.Doklady.Vydane.Enums
Imports Core.NETCore.UI
Imports Core.NETCore
Imports Core.NETCore.Doklady.Vydane.Data

Partial Public Class frmPrehledProdeje
    Inherits Ixleza.Controls.IForm

#Region " Declarations "

#Region " Properties "

#End Region

#End Region

#Region "Employee ACTION ITEMS - Docasne uchovane dokony pro dalsi zpracovani"

    ''' <summary>
    ''' Returns True as soon as any queued row has an IDDOklad below 1, so a single unattached row
    ''' decides the result. An empty grid returns False. Example: rows with IDDOklad 57 and 0 give
    ''' True when the second row is reached.
    ''' </summary>
    Private Function ContainItemsWithoutDocument() As Boolean
        ' prejde kazdou zaznemnanou akturni 
        ' polozku a pokud jeji hodnota IDDoklad je 0 
        ' pak se jedna o polozku, ktera neni pripojena k zadne jine
        ' polozce, polozka je pri prikazu Create typu Faktura/Paragon/Dodaci list
        ' pripojovana k existujicimu dokladu vydane faktury/paragonu/nabidky/objednavky
        ' aktualne polozka je pripojovana pri korekci vyraizene polozky na 
        ' jiz existujici doklad vydane faktury 
        Dim dkRad As Infragistics.Win.UltraWinGrid.UltraGridRow
        For Each dkRad In grdItemsToMake.Rows
            ' The & "" turns a Nothing or DBNull cell into an empty string, which Val reads as 0,
            ' so a missing document id counts as "no document" rather than throwing.
            If Val(dkRad.Cells("IDDOklad").Value & "") < 1 Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Scans in grid row order and returns the IDDOklad of the first row attached to a document, or
    ''' -1 when none is. Example: rows with IDDOklad 0, 57, 12 give 57; all zeros give -1.
    ''' </summary>
    Private Function FirstDocumentID() As Integer
        ' prejde vsechny ulozene polozky k dalsimu zpracovani
        ' a vrati id dokladu prvni polozky, ktera je prirazena
        ' nejakemu dokladu, jine polozky jiz primo neprenasi
        ' ale pri verifikaci odkazuji v detailni vazbe na prvni
        ' polozku
        Dim dkRad As Infragistics.Win.UltraWinGrid.UltraGridRow
        For Each dkRad In grdItemsToMake.Rows
            If Val(dkRad.Cells("IDDOklad").Value & "") > 0 Then
                ' The raw cell value is returned and converted implicitly to Integer; the Val test
                ' above only guards which row is chosen.
                Return dkRad.Cells("IDDOklad").Value
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Recomputes AfterCorrection on every row from the unit price and the correction amount, so
    ''' any value typed directly into AfterCorrection is overwritten whenever this runs.
    ''' </summary>
    Private Sub CalculateCorrection()
        Dim Rad As UltraGridRow
        For Each Rad In grdItemsToMake.Rows
            ' Example: ForeignPriceUnit 200 and CorrectionPrice -20 give AfterCorrection 180.
            Rad.Cells("AfterCorrection").Value = Rad.Cells("ForeignPriceUnit").Value + Rad.Cells("CorrectionPrice").Value
        Next
    End Sub

#Region " Grid Items to Make events "

    ''' <summary>
    ''' Keeps the three correction columns in step with each other, using ForeignPriceUnit as the
    ''' base. Whichever column was edited is treated as the source, and the other two are derived
    ''' from it.
    ''' </summary>
    Private Sub grdItemsToMake_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grdItemsToMake.CellChange
        ' Commits the edited row first, so the cell values read below already contain what the
        ' user just typed.
        e.Cell.Row.Update()
        Select Case e.Cell.Column.Key
            Case "CorrectionPercent"
                Dim Cell As UltraGridCell = e.Cell
                Dim NakupCena As Double = Cell.Row.Cells("ForeignPriceUnit").Value
                ' Percent to amount. Example: base 200 and percent -10 give (200/100)*-10 = -20,
                ' and CalculateCorrection then sets AfterCorrection to 180.
                Cell.Row.Cells("CorrectionPrice").Value = (NakupCena / 100) * Cell.Row.Cells("CorrectionPercent").Value
                Cell.Row.Update()
                CalculateCorrection()
            Case "CorrectionPrice"
                Dim Cell As UltraGridCell = e.Cell
                Dim NakupCena As Double = Cell.Row.Cells("ForeignPriceUnit").Value
                ' A zero base price would divide by zero, so the percent is set to a fixed 100
                ' instead of being derived from the amount.
                If NakupCena = 0 Then
                    Cell.Row.Cells("CorrectionPercent").Value = 100
                Else
                    ' Amount to percent. Example: base 200 and correction 30 give (100/200)*30 =
                    ' 15.
                    Cell.Row.Cells("CorrectionPercent").Value = (100 / NakupCena) * Cell.Row.Cells("CorrectionPrice").Value
                End If
                Cell.Row.Update()
                CalculateCorrection()
            Case "AfterCorrection"
                Dim Cell As UltraGridCell = e.Cell
                Dim NakupCena As Double = Cell.Row.Cells("ForeignPriceUnit").Value
                ' Final price to amount. Example: base 200 and AfterCorrection 150 give a
                ' correction of -50 and, below, a percent of -25. CalculateCorrection is not
                ' called in this branch, so the typed final price is kept as entered.
                Cell.Row.Cells("CorrectionPrice").Value = Cell.Row.Cells("AfterCorrection").Value - NakupCena
                Cell.Row.Update()
                If NakupCena = 0 Then
                    Cell.Row.Cells("CorrectionPercent").Value = 100
                Else
                    Cell.Row.Cells("CorrectionPercent").Value = (100 / NakupCena) * Cell.Row.Cells("CorrectionPrice").Value
                End If
                Cell.Row.Update()
            Case Else
                ' Any other column change, such as Qty, still recalculates AfterCorrection for all
                ' rows.
                CalculateCorrection()
        End Select

    End Sub

    ''' <summary>
    ''' Column changes run only once the band has columns, that is after the grid has been bound.
    ''' The PriceCorrection toggle swaps between two views: the correction and currency columns are
    ''' shown with Qty hidden, or the reverse.
    ''' </summary>
    Private Sub SetGridLayout()
        ' nastaveni skryti ci zobrazeni sloupcu
        If grdItemsToMake.DisplayLayout.Bands(0).Columns.Count > 0 Then
            ' Pokud je grid naplnen daty a je nastaveno ukazani moznosti korekce pak zobrazit
            ' sloupce korekce jinak korekcne sloupce skryt
            If DirectCast(IToolbar1.Tools("PriceCorrection"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked Then
                grdItemsToMake.DisplayLayout.Bands(0).Columns("BeforeCorrection").Hidden = False
                grdItemsToMake.DisplayLayout.Bands(0).Columns("CorrectionPrice").Hidden = False
                grdItemsToMake.DisplayLayout.Bands(0).Columns("CorrectionPercent").Hidden = False
                grdItemsToMake.DisplayLayout.Bands(0).Columns("AfterCorrection").Hidden = False
                grdItemsToMake.DisplayLayout.Bands(0).Columns("ForeignPriceCurrency").Hidden = False
                grdItemsToMake.DisplayLayout.Bands(0).Columns("Qty").Hidden = True
            Else
                grdItemsToMake.DisplayLayout.Bands(0).Columns("BeforeCorrection").Hidden = True
                grdItemsToMake.DisplayLayout.Bands(0).Columns("CorrectionPrice").Hidden = True
                grdItemsToMake.DisplayLayout.Bands(0).Columns("CorrectionPercent").Hidden = True
                grdItemsToMake.DisplayLayout.Bands(0).Columns("AfterCorrection").Hidden = True
                grdItemsToMake.DisplayLayout.Bands(0).Columns("ForeignPriceCurrency").Hidden = True
                grdItemsToMake.DisplayLayout.Bands(0).Columns("Qty").Hidden = False
            End If
        End If
        ' Nastaveni zobrazeni 
        If IToolbar1.OptionSets("Options").SelectedTool IsNot Nothing Then
            ' Copies the caption of the tool selected in the "Options" option set onto the Options
            ' tool, so the button shows the current choice.
            IToolbar1.Tools("Options").SharedProps.Caption = IToolbar1.OptionSets("Options").SelectedTool.SharedProps.Caption
        End If
    End Sub

    ''' <summary>
    ''' Each creation command returns early through Exit Sub when the right check fails or a
    ''' blocking message is shown. In that case the SetGridLayout/SetButtonLayout refresh at the end
    ''' is skipped.
    ''' </summary>
    Private Sub IToolbar1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles IToolbar1.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                AddCustomActionItem() ' prida aktualni aktivni dok do zasob doslych polozek k realizaci
            Case "Delete"
                ' Deletion needs a Yes confirmation. Afterwards the Delete button state is
                ' refreshed and the main grid is restyled, so removed items lose their "queued"
                ' marking.
                If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit položky z výběru k dalšímu zpracování?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                    grdItemsToMake.DeleteSelectedRows(False)
                    SetItemsToMakeLayout()
                    SetSpecialRowsStyle() ' obnoveni radku
                End If
            Case "Info"
                SetItemsToMakeLayout()
            Case "CreateReturnDoc"
                If AccessRightManager.OveritOpravneni(821) = False Then Exit Sub
                CreateReturnDoc()
            Case "CreateDelivery"
                If AccessRightManager.OveritOpravneni(823) = False Then Exit Sub
                CreateReturnDocWithDeliveryNote()
            Case "CancelDeliveryNote"
                If AccessRightManager.OveritOpravneni(823) = False Then Exit Sub
                CreateReturnDocWithDeliveryNoteCancel()
            Case "CreateCorrection"
                If AccessRightManager.OveritOpravneni(822) = False Then Exit Sub
                ' When the configuration blocks corrections for items that are not invoiced,
                ' ValidacePolozekProDobropis must pass before a correction document is created.
                If Core.Config.Global.Documents.Output.O.BlockCorrectionWithNonInvoicedItems Then
                    If ValidacePolozekProDobropis() = False Then
                        Ixleza.Controls.UI.MsgboxTranslated("Dobropis k nevyfakturovaným položkám je blokován.", MsgBoxStyle.Information, Nothing, "")
                        Exit Sub
                    End If
                End If
                CreateReturnDocWithDocument(Druhy.Dobropis)
            Case "CreateParagon"
                If AccessRightManager.OveritOpravneni(824) = False Then Exit Sub
                CreateReturnDocWithDocument(Druhy.Paragon)
            Case "CreateInvoice"
                If AccessRightManager.OveritOpravneni(825) = False Then Exit Sub
                CreateReturnDocWithDocument(Druhy.Faktura)
            Case "CreateReclamation"
            Case "CreateReclamationCorrection"
            Case "CreateReclamationDeliveryNote"
            Case "CreateCorrection2"
                If AccessRightManager.OveritOpravneni(822) = False Then Exit Sub
                ' Applies the same invoicing block as CreateCorrection, but this path goes on to
                ' CreatePriceCorrection instead of creating a Dobropis document.
                If Core.Config.Global.Documents.Output.O.BlockCorrectionWithNonInvoicedItems Then
                    If ValidacePolozekProDobropis() = False Then
                        Ixleza.Controls.UI.MsgboxTranslated("Dobropis k nevyfakturovaným položkám je blokován.", MsgBoxStyle.Information, Nothing, "")
                        Exit Sub
                    End If
                End If
                CreatePriceCorrection()
            Case Else
                ' nothing to do
        End Select
        ' Reached after every key, including unknown ones, unless a branch above exited early.
        SetGridLayout()
        SetButtonLayout()
    End Sub

    ''' <summary>
    ''' Appearances are created lazily and looked up by name in Grd's layout. The row appearance's
    ''' existence is also taken as proof that its matching cell appearance exists. Every row is then
    ''' restyled: grey with an add icon when its IDPolozka is in grdItemsToMake.IDs, otherwise black
    ''' with no icon.
    ''' </summary>
    Private Sub SetSpecialRowsStyle()
        ' Definice novych radkovych stylu pokud neexistuje    
        If Not Grd.DisplayLayout.Appearances.Exists("InSelectionRow") Then
            Dim rossel As New Appearance("InSelectionRow")
            rossel.ForeColor = Color.DimGray
            Grd.DisplayLayout.Appearances.Add(rossel)
            Dim cellsel As New Appearance("InSelectionCell")
            cellsel.Image = My.Resources.add_16_b
            Grd.DisplayLayout.Appearances.Add(cellsel)
        End If
        If Not Grd.DisplayLayout.Appearances.Exists("NotInSelectionRow") Then
            Dim rosnotsel As New Appearance("NotInSelectionRow")
            rosnotsel.ForeColor = Color.Black
            Grd.DisplayLayout.Appearances.Add(rosnotsel)
            Dim cellnotsel As New Appearance("NotInSelectionCell")
            cellnotsel.Image = Nothing
            Grd.DisplayLayout.Appearances.Add(cellnotsel)
        End If
        ' zmena radkoveho stylu
        For Each Rad As UltraGridRow In Grd.Rows
            ' The IDPolozka cell is converted implicitly to Integer before the membership check
            ' against the queued ids.
            Dim IDPolozka As Integer = Rad.Cells("IDPolozka").Value
            If grdItemsToMake.IDs.Contains(IDPolozka) Then
                Rad.Appearance = Grd.DisplayLayout.Appearances("InSelectionRow")
                Rad.Cells("AddIco").Appearance = Grd.DisplayLayout.Appearances("InSelectionCell")
            Else
                Rad.Appearance = Grd.DisplayLayout.Appearances("NotInSelectionRow")
                Rad.Cells("AddIco").Appearance = Grd.DisplayLayout.Appearances("NotInSelectionCell")
            End If
        Next
    End Sub

    Private Sub grdItemsToMake_AfterCellActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdItemsToMake.AfterCellActivate
        ' UltraNumericEditor1 is one editor shared by every Qty cell (assigned in
        ' InitializeLayout). Its MaxValue is therefore reset to the active row's QtyMax on each
        ' activation, capping the quantity per row.
        CType(grdItemsToMake.DisplayLayout.Bands(0).Columns.Item("Qty").EditorComponent, Infragistics.Win.UltraWinEditors.UltraNumericEditor).MaxValue = grdItemsToMake.ActiveCell.Row.Cells("QtyMax").Value
        ' zde vejit a nactit validacni hodnotu maximalniho mnozstvi z hodnoty QtyMax aktualniho radku
    End Sub

    Private Sub grdItemsToMake_AfterEnterEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdItemsToMake.AfterEnterEditMode


    End Sub

    Private Sub grdItemsToMake_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdItemsToMake.GotFocus
        ' Entering edit mode on focus lets the user type into the active cell at once.
        grdItemsToMake.PerformAction(UltraGridAction.EnterEditMode, False, False)
    End Sub

    ''' <summary>
    ''' Every column is addressed by key, so each named column must exist in the bound data, or an
    ''' exception is raised. Column 0 is hidden by position rather than by key.
    ''' </summary>
    Private Sub grdItemsToMake_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grdItemsToMake.InitializeLayout
        ' Nastaveni vzhledu gridu z polozkami k realizaci - akční položky
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

        With e.Layout.Bands(0)
            .Columns(0).Hidden = True ' IDRadek
            .Columns("IDDoklad").Hidden = True
            ' Clicking selects the whole row. Only the columns that override this with
            ' CellClickAction.Edit (Qty and the correction columns) open an editor on click.
            .Override.CellClickAction = CellClickAction.RowSelect
            .Override.RowSelectors = DefaultableBoolean.False
            .Override.ActiveCellBorderThickness = 2
            .Override.ActiveCellAppearance.BorderColor = System.Drawing.Color.RoyalBlue
            ' Using the normal row appearance for alternate rows removes any striping.
            .Override.RowAlternateAppearance = .Override.RowAppearance
            ' nastaveni sloupce mny
            .Columns("ForeignPriceUnit").Hidden = True
            .Columns("ForeignPriceCurrency").Hidden = False
            .Override.AllowRowFiltering = DefaultableBoolean.False
            With .Columns("Item")
                .Header.Caption = "Číslo"
                .CellAppearance.TextHAlign = HAlign.Left
                .CellActivation = Activation.NoEdit
                .Width = 80
                .CellClickAction = CellClickAction.RowSelect
            End With
            With .Columns("Brand")
                .Header.Caption = "Výrobce"
                .CellAppearance.TextHAlign = HAlign.Left
                .CellActivation = Activation.NoEdit
                .Width = 80
                .CellClickAction = CellClickAction.RowSelect
            End With
            With .Columns("Qty")
                .Header.Caption = "Množství"
                .Format = "#0.00"
                .MaskInput = "nnnnn.nn"
                .CellAppearance.TextHAlign = HAlign.Left
                .CellActivation = Activation.AllowEdit
                .CellClickAction = CellClickAction.Edit
                .CellAppearance.BackColor = Color.White
                .CellAppearance.TextHAlign = HAlign.Right
                .CellAppearance.FontData.Bold = DefaultableBoolean.True

                .EditorComponent = Me.UltraNumericEditor1
                .ButtonDisplayStyle = UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
                .Width = ((Me.Width / 100) * 25)
                .Width = 75
                .CellAppearance.FontData.SizeInPoints = 12
            End With
            With .Columns("BeforeCorrection")
                .Header.Caption = "Cena MJ před"
                .Format = "#0.00"
                .CellAppearance.TextHAlign = HAlign.Left
                .CellActivation = Activation.NoEdit
                .CellClickAction = CellClickAction.RowSelect
                .CellAppearance.TextHAlign = HAlign.Right
                .Width = 75
            End With
            With .Columns("CorrectionPrice")
                .Header.Caption = "Korekce"
                .Format = "#0.00"
                .MaskInput = "-nnnnn.nn"
                .CellAppearance.TextHAlign = HAlign.Left
                .CellActivation = Activation.AllowEdit
                .CellClickAction = CellClickAction.Edit
                .CellAppearance.BackColor = Color.White
                .CellAppearance.TextHAlign = HAlign.Right
                .CellAppearance.TextVAlign = VAlign.Middle
                .EditorComponent = Me.nmCorrectionPrice
                .ButtonDisplayStyle = UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
                .Width = 75
            End With
            With .Columns("CorrectionPercent")
                .Header.Caption = "Korekce (%)"
                .Format = "#0.0"
                .MaskInput = "-nnnnn.nn"
                .CellAppearance.TextHAlign = HAlign.Left
                .CellActivation = Activation.AllowEdit
                .CellClickAction = CellClickAction.Edit
                .CellAppearance.BackColor = Color.White
                .CellAppearance.TextHAlign = HAlign.Right
                ' CorrectionPercent shares the nmCorrectionPrice editor with CorrectionPrice; each
                ' column still keeps its own format and mask.
                .EditorComponent = Me.nmCorrectionPrice
                .ButtonDisplayStyle = UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
                .Width = 60
            End With
            With .Columns("AfterCorrection")
                .Header.Caption = "Cena MJ po"
                .Format = "#0.00"
                .MaskInput = "-nnnnn.nn"
                .CellAppearance.TextHAlign = HAlign.Left
                .CellActivation = Activation.AllowEdit
                .CellClickAction = CellClickAction.Edit
                .CellAppearance.BackColor = Color.White
                .CellAppearance.TextHAlign = HAlign.Right
                .CellAppearance.TextVAlign = VAlign.Middle
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .EditorComponent = Me.nmAfterCorrection
                .ButtonDisplayStyle = UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
                .Width = 75
            End With
            With .Columns("ForeignPriceCurrency")
                .Header.Caption = "Měna"
            End With
            With .Columns("QtyMax")
                .CellClickAction = CellClickAction.RowSelect
                .CellActivation = Activation.NoEdit
                .Hidden = True
            End With
            With .Columns("ItemName")
                .CellClickAction = CellClickAction.RowSelect
                .CellActivation = Activation.NoEdit
                .Header.Caption = "Název položky"
            End With
            With .Columns("InfoPreview")
                .CellClickAction = CellClickAction.RowSelect
                .CellActivation = Activation.NoEdit
                .Header.Caption = "Info"
                .CellAppearance.ForeColor = Color.DimGray
                ' InfoPreview visibility follows the Info toggle when the layout is built.
                ' SetItemsToMakeLayout applies the same rule again later.
                If CType(Me.IToolbar1.Tools("Info"), StateButtonTool).Checked Then
                    .Hidden = False
                Else
                    .Hidden = True
                End If ' nastaveni viditelnosti sloupce podle toho jak je nastaven stav v toolbaru na zobrazit info
            End With
        End With
    End Sub

    ''' <summary>
    ''' Up, Down and Enter leave edit mode, move one row and then re-enter edit mode, so the user
    ''' can keep typing quantities row by row. Enter behaves like Down. Setting e.Handled stops the
    ''' grid's own handling of these keys.
    ''' </summary>
    Private Sub grdItemsToMake_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdItemsToMake.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                grdItemsToMake.PerformAction(UltraGridAction.ExitEditMode, False, False)
                grdItemsToMake.PerformAction(UltraGridAction.AboveRow, False, False)
                e.Handled = True
                grdItemsToMake.PerformAction(UltraGridAction.EnterEditMode, False, False)
            Case Keys.Down
                grdItemsToMake.PerformAction(UltraGridAction.ExitEditMode, False, False)
                grdItemsToMake.PerformAction(UltraGridAction.BelowRow, False, False)
                e.Handled = True
                grdItemsToMake.PerformAction(UltraGridAction.EnterEditMode, False, False)
            Case Keys.Enter
                grdItemsToMake.PerformAction(UltraGridAction.ExitEditMode, False, False)
                grdItemsToMake.PerformAction(UltraGridAction.BelowRow, False, False)
                e.Handled = True
                grdItemsToMake.PerformAction(UltraGridAction.EnterEditMode, False, False)
        End Select
    End Sub

    Private Sub grdItemsToMake_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grdItemsToMake.InitializeRow
    End Sub

    ''' <summary>
    ''' A change of selection refreshes the Delete button and the Info column.
    ''' </summary>
    Private Sub grdItemsToMake_OnSelectionChange() Handles grdItemsToMake.OnSelectionChange
        SetItemsToMakeLayout()
    End Sub

    ''' <summary>
    ''' Delete is enabled only while at least one queued row is selected.
    ''' </summary>
    Private Sub SetItemsToMakeLayout()
        If grdItemsToMake.Selected.Rows.Count > 0 Then
            IToolbar1.Tools("Delete").SharedProps.Enabled = True
        Else
            IToolbar1.Tools("Delete").SharedProps.Enabled = False
        End If
        If CType(IToolbar1.Tools("Info"), StateButtonTool).Checked Then
            grdItemsToMake.DisplayLayout.Bands(0).Columns("InfoPreview").Hidden = False
        Else
            grdItemsToMake.DisplayLayout.Bands(0).Columns("InfoPreview").Hidden = True
            ' nastaveni viditelnosti sloupce podle toho jak je nastaven stav v toolbaru na zobrazit info
        End If

    End Sub

#End Region

    ''' <summary>
    ''' DT is cleared before Nacist runs, so the reload starts from an empty queue.
    ''' </summary>
    Private Sub ClearActionItems()
        ' vymaze vsechny polozky k realizaci, sloupce v gridu AKCNIPOLOZKY
        DT.Clear()
        Nacist()
    End Sub

    Private Sub CreateReturnDoc()
        ' InternalCreateReturnDoc returns the id of the new return document. Only a positive id
        ' counts as success; on failure the queue is kept so the user can try again.
        Dim Response As Integer = InternalCreateReturnDoc()
        If Response > 0 Then
            ZpetnyList.GetInterface.Open(Response)
            ClearActionItems()
        Else
            Ixleza.Controls.UI.MsgboxTranslated("Zpětný list nebyl vytvořen.", MsgBoxStyle.Information, Nothing, "")
        End If
    End Sub

    ''' <summary>
    ''' The two progress steps match the two stages: the return document, then the warehouse write.
    ''' </summary>
    Private Sub CreateReturnDocWithDeliveryNote()
        Dim Pm As New ProgressManager("Vytváření zpětného listu", 2)
        Try

            Pm.ShowInfo("Vytvoření zpětného listu", 1)
            Dim IDDoc As Integer = InternalCreateReturnDoc()

            If IDDoc > 0 Then
                Pm.ShowInfo("Vytvoření dodacího listu", 2)
                ' WriteOnStock reports up to three created document ids, using -1 for each
                ' document that was not created.
                Dim resp = ZapisNaSklad.WriteOnStock(IDDoc)
                ' Only when all three ids are -1 is nothing reported as created. The Exit Sub
                ' still runs Finally, which hides the progress, and the queue is not cleared.
                If resp.IDDeliveryNote_SendToSupplier = -1 And resp.IDDeliveryNote_TakeOnStock = -1 And resp.IDSupplierDeliveryNote = -1 Then
                    Ixleza.Controls.UI.MsgboxTranslated("Nebyla vytvořena žádná mínusová výdejka ani dodací list.", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                Else
                    ' Progress is hidden before the created documents open. Finally hides it again
                    ' on every path.
                    Pm.HideProgress()
                    ' Only the two warehouse notes are opened. IDSupplierDeliveryNote counts
                    ' toward success above but is not opened here.
                    If resp.IDDeliveryNote_TakeOnStock > 0 Then Core.NETCore.Warehouse.Vydejka.GetNew.Open(resp.IDDeliveryNote_TakeOnStock)
                    If resp.IDDeliveryNote_SendToSupplier > 0 Then Core.NETCore.Warehouse.Vydejka.GetNew.Open(resp.IDDeliveryNote_SendToSupplier)
                    ClearActionItems()
                End If
            Else
                Ixleza.Controls.UI.MsgboxTranslated("Zpětný list nebyl vytvořen.", MsgBoxStyle.Information, Nothing, "")
            End If
        Catch ex As Exception
            ' An exception at any stage is passed to ErrorHandler with this method's identity.
            ' ClearActionItems is then skipped, so the queue survives the failure.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Pm.HideProgress()
        End Try
    End Sub

#End Region

End Class
