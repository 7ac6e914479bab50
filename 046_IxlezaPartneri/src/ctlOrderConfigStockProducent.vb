' Lets a user edit a partner's per-warehouse ordering rules for order type 6. Each main,
' non-archived warehouse gets one grid row holding whether the rule is used, its sequence, valid
' weekdays, transport, limitation option, an order time window and two alternative flags; three
' partner-level back-order settings sit above the grid. LoadConfiguration must run first: it
' stores the partner ID used by both load and save, fills the combo boxes the grid borrows as cell
' editors, loads and sorts the rows, and renumbers their sequence to 1..n. The Nahoru and Dolu
' toolbar buttons swap the selected row's sequence with its neighbour, and SetTlacitka enables
' those buttons and the back-order combos only where they apply. SaveOrderConfigForm writes the
' partner settings, then replaces all of the partner's stored rows with one row per grid row in a
' single transaction.
Imports System.Data.SqlClient
Imports Core.NETCore.Partneri
Imports Core.NETCore
Imports Core.NETCore.Dopravy
Imports Infragistics.Win.UltraWinGrid
Imports Core.Shared.Objednavky.Enums

Public Class ctlOrderConfigStockProducent

    ''' <summary>
    ''' Partner whose configuration is shown. It stays -1 until LoadConfiguration sets it, and both
    ''' the load query and SaveOrderConfigForm's delete and inserts filter on it.
    ''' </summary>
    Private iIDPartner As Integer = -1

    ''' <summary>
    ''' Loads everything for one partner. The combo boxes are filled before grd.LoadData because
    ''' InitializeLayout, which runs when the grid gets its data, assigns cboDoprava and cboOmezeni
    ''' as column editors.
    ''' </summary>
    Public Sub LoadConfiguration(ByVal IDPartner As Integer)
        iIDPartner = IDPartner
        ' Fills the value list for the Omezení column before the grid is loaded.
        LoadLimitationInfo()
        chkBackOrder.Checked = Partner.CustomOrder_StockProducentTakeBO(iIDPartner)
        ' Only main warehouses (JenHlavni) are offered, with the partner's stored alternative
        ' warehouse preselected.
        Warehouse.UI.SeznamSkladu(cboStrediskoAlternativa, New Warehouse.UI.WarehouseListOptions With {.SelectID = Partner.CustomOrder_StockProducentIDAlternativeStock(iIDPartner), .JenHlavni = True})
        ' Preselects the partner's stored alternative transport; the list includes a
        ' "<nenastaveno>" entry for no choice.
        Doprava.ListOfDopravniSluzby(cboTrasaAlternativa, Partner.CustomOrder_StockProducentIDTransport(iIDPartner), True, False, True, Payments.Enums.PaymentTypes.DopravniSluzba, "<nenastaveno>", False)
        ' Fills the transport list used as the editor of the grid's IDDoprava column. Nothing is
        ' preselected (-1) because each cell supplies its own value.
        Doprava.ListOfDopravniSluzby(cboDoprava, -1, True, False, True, Payments.Enums.PaymentTypes.DopravniSluzba, "<nenastaveno>", False)
        ' Every warehouse with ID_Level 1 that is not archived gets a row, whether or not the
        ' partner has settings for it. The LEFT JOIN keeps warehouses with no
        ' SYSTEM_Kontakty_SettingsOrder row, and ISNULL gives their missing values defaults:
        ' Poradi 9999 (sorted last, then renumbered by UpdateRowSortIndex), Pouzit 0 and IDDoprava
        ' -1. The first selected column, IDSklad, is the one InitializeLayout hides by index 0.
        Dim sSQL As String = "SELECT			PROVOZOVNY_CIS_Sklady.ID as IDSklad, 			" & _
                            "			isnull(Settings.SortIndex, 9999) as Poradi , 			" & _
                            "			isnull(Settings.ActiveRule,0)  as Pouzit, 			" & _
                            "			PROVOZOVNY_CIS_Sklady.Number + ' - ' + PROVOZOVNY_CIS_Sklady.Name as Sklad, 		" & _
                            "		isnull(ValidMo,0) as ValidMo, 		" & _
                            "		isnull(ValidTu,0) as ValidTu, 		" & _
                            "		isnull(ValidWe,0) as ValidWe, 		" & _
                            "		isnull(ValidTh,0) as ValidTh, 		" & _
                            "		isnull(ValidFr,0) as ValidFr, 		" & _
                            "		isnull(ValidSa,0) as ValidSa, 		" & _
                            "		isnull(ValidSu,0) as ValidSu, 			" & _
                            "			isnull(Settings.IDDoprava,-1) as IDDoprava , 			" & _
                            "			isnull(Settings.IDWhsOption,0) as WhsOption , 			" & _
                            "			isnull(Settings.OrderHourFrom,0) as OrderHourFrom, 			" & _
                            "			isnull(Settings.OrderMinuteFrom,0) as OrderMinuteFrom, 			" & _
                            "			isnull(Settings.OrderHour,0) as OrderHour, 			" & _
                            "			isnull(Settings.OrderMinute,0) as OrderMinute, 			" & _
                            "			isnull(Settings.EnableQtyAlternative,0) as EnableQtyAlternative, 			" & _
                            "			isnull(Settings.EnableTimeAlternative,0) as EnableTimeAlternative " & _
                          "FROM				PROVOZOVNY_CIS_Sklady with (nolock)  			" & _
                            "			LEFT JOIN 			" & _
                              "			(SELECT * FROM SYSTEM_Kontakty_SettingsOrder with (nolock) WHERE IDOrderType=" & 6 & " AND IDPartner=" & iIDPartner & ") " & _
                            " Settings ON Settings.IDSklad=PROVOZOVNY_CIS_Sklady.ID " & _
                          "WHERE			PROVOZOVNY_CIS_Sklady.ID_Level=1 AND 			" & _
                            "			isnull(PROVOZOVNY_CIS_Sklady.Archivace,0)=0 			" & _
                          "		"

        Me.grd.LoadData(sSQL, False)
        ' Sorts ascending by Poradi (False means not descending), so rows with real stored indexes
        ' come first and the 9999 defaults last. UpdateRowSortIndex and ReseedSortIndex both
        ' depend on walking the rows in this order.
        grd.DisplayLayout.Bands(0).SortedColumns().Add("Poradi", False)
        grd.DisplayLayout.Bands(0).SortedColumns().RefreshSort(False)
        ' Order matters. Defaulted rows first get numbers after the stored ones, then gaps and
        ' duplicates are closed so positions run 1..n, which MoveUp, MoveDown and SetTlacitka
        ' assume.
        UpdateRowSortIndex()
        ReseedSortIndex()
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Walks the sorted rows, remembering the last stored index seen, and gives each 9999 row the
    ''' next number after it. Example: stored 1, 3, 9999, 9999 becomes 1, 3, 4, 5; with no stored
    ''' settings at all the rows simply get 1, 2, 3 and so on.
    ''' </summary>
    Private Sub UpdateRowSortIndex()

        'Pokud nejsou nastavene sort index v DB, nastaví se na 9999. V tomto kroce jim nastavíme hodnoty. Progamovane. Napred jednotlive hodnoty priradime. Potom miesto 9999 priradime true sortindex.
        Dim CurrentIndexMax As Integer = 0

        For Each dRow As UltraGridRow In grd.Rows
            If dRow.Cells("Poradi").Value = 9999 Then
                CurrentIndexMax += 1
                dRow.Cells("Poradi").Value = CurrentIndexMax
                ' Row.Update commits the changed cell value to the bound data row.
                dRow.Update()
            Else
                CurrentIndexMax = CInt(dRow.Cells("Poradi").Value)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Overwrites each row's Poradi with its position in the current row order, touching only rows
    ''' whose value differs. Example: 1, 3, 4, 5 becomes 1, 2, 3, 4, and duplicates 2, 2, 3 become
    ''' 1, 2, 3. Afterwards the values are exactly 1 to the row count, so GetRowBySortIndex can find
    ''' a neighbour at index plus or minus one.
    ''' </summary>
    Private Sub ReseedSortIndex()

        'Rovnej seznam. Zadna duplicita sort indexu...
        Dim CurrentIndex As Integer = 1

        For Each dRow As UltraGridRow In grd.Rows
            If dRow.Cells("Poradi").Value <> CurrentIndex Then
                dRow.Cells("Poradi").Value = CurrentIndex
                dRow.Update()
            End If

            CurrentIndex += 1
        Next
    End Sub

    ''' <summary>
    ''' Swaps the selected row with the row whose Poradi is one lower, then re-sorts the grid.
    ''' Example: a selected row at 3 and its neighbour at 2 end up at 2 and 3. Depends on Poradi
    ''' being contiguous 1..n and on SetTlacitka disabling Nahoru at position 1, where no row at
    ''' index 0 exists.
    ''' </summary>
    Private Sub MoveUp()
        ' SelectedID reads the Poradi value of the grid's selection; the row itself is taken below
        ' as the first selected row.
        Dim currentSortIndex As Integer = grd.SelectedID("Poradi")

        Dim dCurrentRow As UltraGridRow = grd.Selected.Rows(0)
        Dim dTargetRow As UltraGridRow = GetRowBySortIndex(currentSortIndex - 1)

        dCurrentRow.Cells("Poradi").Value -= 1
        dCurrentRow.Update()

        dTargetRow.Cells("Poradi").Value += 1
        dTargetRow.Update()

        ' RefreshSort reorders the rows by their new Poradi values, so display order and row
        ' enumeration follow the swap.
        grd.DisplayLayout.Bands(0).SortedColumns().RefreshSort(False)

        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Mirror of MoveUp: the selected row moves one position later, and the row that held that
    ''' position takes the selected row's old one. Example: selected 2 becomes 3, and the row at 3
    ''' gets 3 - 1 = 2. Needs contiguous 1..n numbering and Dolu disabled on the last row.
    ''' </summary>
    Private Sub MoveDown()
        Dim currentSortIndex As Integer = grd.SelectedID("Poradi")

        Dim dCurrentRow As UltraGridRow = grd.Selected.Rows(0)
        Dim dTargetRow As UltraGridRow = GetRowBySortIndex(currentSortIndex + 1)

        dCurrentRow.Cells("Poradi").Value += 1
        dCurrentRow.Update()

        ' Computed from the already incremented current value, which is the original index plus
        ' one, so the two rows trade places exactly.
        dTargetRow.Cells("Poradi").Value = dCurrentRow.Cells("Poradi").Value - 1
        dTargetRow.Update()

        grd.DisplayLayout.Bands(0).SortedColumns().RefreshSort(False)

        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Linear scan for the first row with the given Poradi. Returns Nothing when none matches, for
    ''' example for 0 or for the row count plus one.
    ''' </summary>
    Private Function GetRowBySortIndex(ByVal SortIndex As Integer) As UltraGridRow

        For Each dRow As UltraGridRow In grd.Rows
            If dRow.Cells("Poradi").Value = SortIndex Then
                Return dRow
            End If
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Rebuilds the value list behind the Omezení column on each load, clearing first so repeated
    ''' loads do not duplicate items. Each item's data value is a CustomOrderLimitationOptions
    ''' member; that value is what the WhsOption cell holds and what SaveOrderConfigForm writes as
    ''' IDWhsOption.
    ''' </summary>
    Private Sub LoadLimitationInfo()
        Me.cboOmezeni.Items.Clear()
        Me.cboOmezeni.Items.Add(CustomOrderLimitationOptions.None, "Bez omezení")
        Me.cboOmezeni.Items.Add(CustomOrderLimitationOptions.AboveMinimum, "Nad minimem")
        Me.cboOmezeni.Items.Add(CustomOrderLimitationOptions.UnderMaximum, "Nad maximem")
    End Sub

    ''' <summary>
    ''' Commits every cell edit to the row's data at once instead of waiting for the row to lose
    ''' focus, so values such as a ticked Pouzit checkbox are already in the data before the user
    ''' moves on or saves.
    ''' </summary>
    Private Sub grd_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grd.CellChange
        e.Cell.Row.Update()
    End Sub

    ''' <summary>
    ''' Column keys here match the aliases in LoadConfiguration's query. The editor controls
    ''' assigned are the combos and the numeric and check controls on the form.
    ''' </summary>
    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        ' Set the AutoFitStyle to resize all columns
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        'Povolit editaci BEZ aktivace
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        'Nastavi filtrovani na zaklade jednoho klepnuti mysi (na inputik v nazvu sloupce)
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
        ' Header clicks select the column instead of sorting it, so the user cannot reorder rows
        ' away from the Poradi order that the move buttons rely on.
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.Select


        Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand = e.Layout.Bands(0)

        ' Column 0 is IDSklad, first in the query; it stays in the data for saving but is hidden.
        band.Columns(0).Hidden = True
        band.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None


        ' Poradi is read-only in the grid and changes only through MoveUp and MoveDown. Clicking
        ' it selects the row, giving the move buttons a selection.
        With band.Columns("Poradi")
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

            .CellAppearance.BackColor = Color.White
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            .Header.Caption = ""
            .Width = 25
            .MinWidth = 25
            .MaxWidth = 25
            .LockedWidth = True
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
            .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
            .SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.None
        End With


        ' Pouzit is the per-row on/off switch. InitializeRow enables or greys the limitation and
        ' time cells depending on whether it is 1, and SaveOrderConfigForm stores it as
        ' ActiveRule.
        With band.Columns("Pouzit")
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .CellAppearance.BackColor = Color.White
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            .EditorComponent = Me.chkSloucit
            .Header.Caption = ""
            .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            .Width = 25
            .MinWidth = 25
            .MaxWidth = 25
            .LockedWidth = True
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
            .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
        End With

        ' Each of the seven weekday columns uses a checkbox editor. SaveOrderConfigForm stores 1
        ' only for a value of exactly 1, otherwise 0.
        With band.Columns("ValidMo")
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .CellAppearance.BackColor = Color.White
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            .EditorComponent = ValidPO
            .Header.Caption = "PO"
            .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            .Width = 20
            .MinWidth = 20
            .MaxWidth = 20
            .LockedWidth = True
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
        End With

        With band.Columns("ValidTu")
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .CellAppearance.BackColor = Color.White
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            .EditorComponent = ValidUT
            .Header.Caption = "UT"
            .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            .Width = 20
            .MinWidth = 20
            .MaxWidth = 20
            .LockedWidth = True
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
        End With

        With band.Columns("ValidWe")
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .CellAppearance.BackColor = Color.White
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            .EditorComponent = ValidST
            .Header.Caption = "ST"
            .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            .Width = 20
            .MinWidth = 20
            .MaxWidth = 20
            .LockedWidth = True
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
        End With

        With band.Columns("ValidTh")
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .CellAppearance.BackColor = Color.White
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            .EditorComponent = ValidST
            .Header.Caption = "CT"
            .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            .Width = 20
            .MinWidth = 20
            .MaxWidth = 20
            .LockedWidth = True
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
        End With

        With band.Columns("ValidFr")
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .CellAppearance.BackColor = Color.White
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            .EditorComponent = ValidST
            .Header.Caption = "PA"
            .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            .Width = 20
            .MinWidth = 20
            .MaxWidth = 20
            .LockedWidth = True
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
        End With

        ' The two weekend columns are tinted differently from the working days.
        With band.Columns("ValidSa")
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .CellAppearance.BackColor = Color.PaleGreen
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            .EditorComponent = ValidST
            .Header.Caption = "SO"
            .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            .Width = 20
            .MinWidth = 20
            .MaxWidth = 20
            .LockedWidth = True
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
        End With

        With band.Columns("ValidSu")
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .CellAppearance.BackColor = Color.MistyRose
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            .EditorComponent = ValidST
            .Header.Caption = "NE"
            .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            .Width = 20
            .MinWidth = 20
            .MaxWidth = 20
            .LockedWidth = True
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
        End With


        ' IDDoprava holds a transport ID and is shown through cboDoprava's list, filled in
        ' LoadConfiguration. The query gives -1 where no transport is stored.
        With band.Columns("IDDoprava")
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .CellAppearance.BackColor = Color.White
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            .EditorComponent = cboDoprava
            .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always

            .Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
            .Header.Caption = "Trasa/doprava"
            .Width = 150
        End With


        ' Sklad shows the warehouse number and name and cannot be edited; clicking it selects the
        ' row.
        With band.Columns("Sklad")
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
            .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            .CellAppearance.BackColor = Color.WhiteSmoke
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            .CellAppearance.ForeColorDisabled = Color.Black

            .Header.Caption = "Sklad"
            .Width = 150
        End With

        ' WhsOption stores the CustomOrderLimitationOptions value chosen from cboOmezeni.
        With band.Columns("WhsOption")
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .CellAppearance.BackColor = Color.White
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            .EditorComponent = cboOmezeni
            .Header.Caption = "Omezení"
            .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            .Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
            .Width = 100
        End With


        ' The four hour and minute columns form the order time window, from
        ' OrderHourFrom:OrderMinuteFrom to OrderHour:OrderMinute. Each defaults to 0 where nothing
        ' is stored.
        With band.Columns("OrderHourFrom")
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .CellAppearance.BackColor = Color.White
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            .EditorComponent = nmHodinaOd
            .Header.Caption = "Hodina" & vbNewLine & "Od"
            .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            .Width = 60
            .MinWidth = 60
            .MaxWidth = 60
        End With

        With band.Columns("OrderMinuteFrom")
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .CellAppearance.BackColor = Color.White
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            .EditorComponent = nmMinutaOd
            .Header.Caption = "Minuta" & vbNewLine & "Od"
            .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            .Width = 60
            .MinWidth = 60
            .MaxWidth = 60
        End With

        With band.Columns("OrderHour")
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .CellAppearance.BackColor = Color.White
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            .EditorComponent = nmHodina
            .Header.Caption = "Hodina" & vbNewLine & "Do"
            .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            .Width = 60
            .MinWidth = 60
            .MaxWidth = 60
        End With

        With band.Columns("OrderMinute")
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .CellAppearance.BackColor = Color.White
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            .EditorComponent = Me.nmMinuta
            .Header.Caption = "Minuta" & vbNewLine & "Do"
            .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            .Width = 60
            .MinWidth = 60
            .MaxWidth = 60
        End With

        ' The two alternative flags, each saved as 1 only when the cell value is exactly 1.
        With band.Columns("EnableQtyAlternative")
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .CellAppearance.BackColor = Color.White
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            .EditorComponent = chkAlternate1
            .Header.Caption = "Qty"
            .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            .Width = 25
            .MinWidth = 25
            .MaxWidth = 25
            .LockedWidth = True
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
            .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
        End With

        With band.Columns("EnableTimeAlternative")
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .CellAppearance.BackColor = Color.White
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            .EditorComponent = chkAlternate2
            .Header.Caption = "Time"
            .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            .Width = 25
            .MinWidth = 25
            .MaxWidth = 25
            .LockedWidth = True
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
            .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
        End With

    End Sub

    ''' <summary>
    ''' Saves in two stages. First the three partner-level settings are written through Partner,
    ''' outside the transaction. Then a single command deletes all of this partner's order type 6
    ''' rows and inserts one row per grid row. Every warehouse row is saved, including those with
    ''' Pouzit off (ActiveRule 0), so the next load finds stored values for all of them. Relies on
    ''' LoadConfiguration having set iIDPartner.
    ''' </summary>
    Public Sub SaveOrderConfigForm()
        Dim oCmd As New SqlClient.SqlCommand With {.Connection = Database.Connection}
        Dim oTran As SqlClient.SqlTransaction = Nothing

        Try


            ' The selected item's DataValue is the ID stored. These three writes are not rolled
            ' back if the batch below fails.
            Partner.CustomOrder_StockProducentIDAlternativeStock(iIDPartner) = CInt(cboStrediskoAlternativa.SelectedItem.DataValue)
            Partner.CustomOrder_StockProducentTakeBO(iIDPartner) = chkBackOrder.Checked
            Partner.CustomOrder_StockProducentIDTransport(iIDPartner) = CInt(cboTrasaAlternativa.SelectedItem.DataValue)


            Dim IDSklad As Integer
            Dim IDStredisko As Integer
            Dim IDDoprava As Integer
            Dim WhsOption As Integer
            Dim OrderHourFrom As Integer
            Dim OrderMinuteFrom As Integer
            Dim OrderHour As Integer
            Dim OrderMinute As Integer
            Dim Poradi As Integer

            ' The delete and the inserts run as one batch in one transaction. If it fails, it is
            ' rolled back, the error goes to HandleErr, and the caller gets no exception.
            oCmd.CommandText = "DELETE	" & _
                            "SYSTEM_Kontakty_SettingsOrder  WHERE IDOrderType=" & 6 & " AND IDPartner=" & iIDPartner & "; "

            ' Appends one INSERT per row in grid order, so the statement text grows with the row
            ' count and runs as one batch.
            For Each dRow As UltraGridRow In grd.Rows
                ' Appending an empty string turns a null or DBNull cell into text, so Val yields 0
                ' instead of failing. Every cell is read the same way.
                IDSklad = Val(dRow.Cells("IDSklad").Value & "")
                ' IDStredisko is not in the grid; it is looked up from the warehouse ID for every
                ' row.
                IDStredisko = Warehouse.Sklady.IDStredisko(IDSklad)
                WhsOption = Val(dRow.Cells("WhsOption").Value & "")
                OrderHourFrom = Val(dRow.Cells("OrderHourFrom").Value & "")
                OrderMinuteFrom = Val(dRow.Cells("OrderMinuteFrom").Value & "")
                OrderHour = Val(dRow.Cells("OrderHour").Value & "")
                OrderMinute = Val(dRow.Cells("OrderMinute").Value & "")
                Poradi = Val(dRow.Cells("Poradi").Value & "")
                IDDoprava = Val(dRow.Cells("IDDoprava").Value & "")

                ' Flag columns are normalised with IIf, so only a value equal to 1 is saved as 1
                ' and anything else as 0.
                oCmd.CommandText &= "INSERT INTO SYSTEM_Kontakty_SettingsOrder " & _
                                " " & _
                                "				(" & _
                                "				IDOrderType, " & _
                                "				IDPartner, " & _
                                "				IDSklad, " & _
                                "				ValidMo, " & _
                                "				ValidTu, " & _
                                "				ValidWe, " & _
                                "				ValidTh, " & _
                                "				ValidFr, " & _
                                "				ValidSa, " & _
                                "				ValidSu, " & _
                                "				IDStredisko, " & _
                                "				IDDoprava, " & _
                                "				SortIndex, " & _
                                "				IDWhsOption, " & _
                                "				OrderHourFrom, " & _
                                "				OrderMinuteFrom, " & _
                                "				OrderHour, " & _
                                "				OrderMinute, " & _
                                "				ActiveRule, " & _
                                "				EnableQtyAlternative, " & _
                                "				EnableTimeAlternative " & _
                                "				)  SELECT  " & 6 & ", " & _
                                "				" & iIDPartner & ", " & _
                                "				" & IDSklad & ", " & _
                                "				" & IIf(Val(dRow.Cells("ValidMo").Value & "") = 1, 1, 0) & ", " & _
                                "				" & IIf(Val(dRow.Cells("ValidTu").Value & "") = 1, 1, 0) & ", " & _
                                "				" & IIf(Val(dRow.Cells("ValidWe").Value & "") = 1, 1, 0) & ", " & _
                                "				" & IIf(Val(dRow.Cells("ValidTh").Value & "") = 1, 1, 0) & ", " & _
                                "				" & IIf(Val(dRow.Cells("ValidFr").Value & "") = 1, 1, 0) & ", " & _
                                "				" & IIf(Val(dRow.Cells("ValidSa").Value & "") = 1, 1, 0) & ", " & _
                                "				" & IIf(Val(dRow.Cells("ValidSu").Value & "") = 1, 1, 0) & ", " & _
                                "				" & IDStredisko & ", " & _
                                "				" & IDDoprava & ", " & _
                                "				" & Poradi & " , " & _
                                "				" & WhsOption & ", " & _
                                "				" & OrderHourFrom & ", " & _
                                "				" & OrderMinuteFrom & ", " & _
                                "				" & OrderHour & ", " & _
                                "				" & OrderMinute & ", " & _
                                "				" & IIf(Val(dRow.Cells("Pouzit").Value & "") = 1, 1, 0) & ", " & _
                                "				" & IIf(Val(dRow.Cells("EnableQtyAlternative").Value & "") = 1, 1, 0) & ", " & _
                                "				" & IIf(Val(dRow.Cells("EnableTimeAlternative").Value & "") = 1, 1, 0) & "; " & _
                                ""
            Next
            ' The transaction begins only after the whole batch text is built, so it spans just
            ' the single ExecuteNonQuery.
            oTran = oCmd.Connection.BeginTransaction()
            oCmd.Transaction = oTran
            oCmd.ExecuteNonQuery()
            oTran.Commit()
        Catch ex As Exception
            ' Rollback runs only if BeginTransaction succeeded and the transaction still has its
            ' connection. A failure before that point, such as in the partner writes, goes
            ' straight to HandleErr.
            If oTran IsNot Nothing AndAlso oTran.Connection IsNot Nothing Then oTran.Rollback()
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Database.Close receives the command on every path, success or failure.
            Database.Close(oCmd)
        End Try
    End Sub

    ''' <summary>
    ''' Runs as each row is initialised. A row whose Pouzit is 1 gets its limitation cell and four
    ''' time cells editable on a white background; any other value disables them and greys them.
    ''' Weekday, transport and alternative cells stay editable either way.
    ''' </summary>
    Private Sub grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grd.InitializeRow
        If e.Row.Cells("Pouzit").Value = 1 Then
            e.Row.Cells("WhsOption").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            e.Row.Cells("WhsOption").Appearance.BackColor = Color.White
            e.Row.Cells("OrderHourFrom").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            e.Row.Cells("OrderHourFrom").Appearance.BackColor = Color.White
            e.Row.Cells("OrderMinuteFrom").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            e.Row.Cells("OrderMinuteFrom").Appearance.BackColor = Color.White
            e.Row.Cells("OrderHour").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            e.Row.Cells("OrderHour").Appearance.BackColor = Color.White
            e.Row.Cells("OrderMinute").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            e.Row.Cells("OrderMinute").Appearance.BackColor = Color.White
        Else
            e.Row.Cells("WhsOption").Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            e.Row.Cells("WhsOption").Appearance.BackColor = Color.WhiteSmoke
            e.Row.Cells("OrderHourFrom").Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            e.Row.Cells("OrderHourFrom").Appearance.BackColor = Color.WhiteSmoke
            e.Row.Cells("OrderMinuteFrom").Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            e.Row.Cells("OrderMinuteFrom").Appearance.BackColor = Color.WhiteSmoke
            e.Row.Cells("OrderHour").Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            e.Row.Cells("OrderHour").Appearance.BackColor = Color.WhiteSmoke
            e.Row.Cells("OrderMinute").Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            e.Row.Cells("OrderMinute").Appearance.BackColor = Color.WhiteSmoke
        End If
    End Sub

    ''' <summary>
    ''' Enables Nahoru and Dolu by comparing the selected row's Poradi with the row count, assuming
    ''' 1..n numbering. Example with 5 rows: at 1 only Dolu, at 5 only Nahoru, at 3 both. A single
    ''' row at 1 gets neither, because Dolu needs more than one row. No selection, or a value
    ''' outside 1..n, disables both.
    ''' </summary>
    Private Sub SetTlacitka()
        If grd.Selected.Rows.Count = 0 Then
            IToolbar1.Tools("Nahoru").SharedProps.Enabled = False
            IToolbar1.Tools("Dolu").SharedProps.Enabled = False
        ElseIf grd.Selected.Rows(0).Cells("Poradi").Value = 1 Then
            IToolbar1.Tools("Nahoru").SharedProps.Enabled = False
            IToolbar1.Tools("Dolu").SharedProps.Enabled = grd.Rows.Count > 1
        ElseIf grd.Selected.Rows(0).Cells("Poradi").Value = grd.Rows.Count Then
            IToolbar1.Tools("Nahoru").SharedProps.Enabled = True
            IToolbar1.Tools("Dolu").SharedProps.Enabled = False
        ElseIf grd.Selected.Rows(0).Cells("Poradi").Value > 1 And grd.Selected.Rows(0).Cells("Poradi").Value < grd.Rows.Count Then
            IToolbar1.Tools("Nahoru").SharedProps.Enabled = True
            IToolbar1.Tools("Dolu").SharedProps.Enabled = True
        Else
            IToolbar1.Tools("Nahoru").SharedProps.Enabled = False
            IToolbar1.Tools("Dolu").SharedProps.Enabled = False
        End If

        ' The alternative warehouse and transport are editable only while chkBackOrder is ticked.
        ' Their values are still saved when the combos are disabled.
        cboStrediskoAlternativa.Enabled = chkBackOrder.Checked
        cboTrasaAlternativa.Enabled = chkBackOrder.Checked
    End Sub

    ''' <summary>
    ''' Dispatches the toolbar buttons by key; any other tool key is ignored.
    ''' </summary>
    Private Sub IToolbar1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles IToolbar1.ToolClick
        Select Case e.Tool.Key
            Case "Nahoru"
                MoveUp()
            Case "Dolu"
                MoveDown()
        End Select
    End Sub

    ''' <summary>
    ''' Keeps the button states in step with the selected row.
    ''' </summary>
    Private Sub grd_OnSelectionChange() Handles grd.OnSelectionChange
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Re-runs SetTlacitka so the back-order combos follow the checkbox.
    ''' </summary>
    Private Sub chkBackOrder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBackOrder.CheckedChanged
        SetTlacitka()
    End Sub
End Class
