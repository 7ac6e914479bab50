' Loads and saves one partner's intraday order settings: three partner-level values (take as back
' order, alternative stock, alternative transport) and a grid with one rule row per warehouse.
' LoadConfiguration must run first, because it stores the partner ID in iIDPartner and
' SaveOrderConfigForm reuses it. After loading, the grid is sorted by Poradi and renumbered to
' 1..n, and MoveUp, MoveDown, GetRowBySortIndex and SetTlacitka all rely on that numbering. MoveUp
' and MoveDown swap Poradi between neighbouring rows. SaveOrderConfigForm writes the partner
' values, deletes the partner's stored rules of order type 2, and inserts one rule per grid row.
Imports Core
Imports Infragistics.Win
Imports System.Data.SqlClient

''' <summary>
''' User control that edits the intraday order configuration of the partner passed to
''' LoadConfiguration.
''' </summary>
Public Class ctlOrderConfigIntraday
    ''' <summary>
    ''' Partner whose settings are shown. It stays -1 until LoadConfiguration sets it, and
    ''' SaveOrderConfigForm uses it in the partner property setters, the DELETE and every INSERT.
    ''' </summary>
    Private iIDPartner As Integer = -1

    ''' <summary>
    ''' Fills the control in a fixed order: the WhsOption list, the back-order checkbox, the
    ''' alternative stock and transport combos (each preselected from the partner's stored value),
    ''' the transport list used by the grid, then the grid data. After that it sorts the grid,
    ''' normalizes Poradi and syncs the toolbar. Each step from sorting onward needs the rows loaded
    ''' before it runs.
    ''' </summary>
    Public Sub LoadConfiguration(ByVal IDPartner As Integer)
        iIDPartner = IDPartner

        ' Fills cboOmezeni before the grid is bound, because the WhsOption column uses it as its
        ' editor and needs the items in place to show the stored values.
        LoadLimitationInfo()


        ' Setting Checked may raise CheckedChanged, which runs SetTlacitka before the grid has
        ' rows. The SetTlacitka call at the end of this method brings the buttons and the two
        ' alternative combos back into line.
        Me.chkBackOrder.Checked = NETCore.Partneri.Partner.CustomOrder_IntradayTakeBO(iIDPartner)

        '-----------------------------------------
        'Nenaplnený stav skladov sa může zobraziť ako alternatíva ku skladu SO
        '-----------------------------------------
        NETCore.Warehouse.UI.SeznamSkladu(Me.cboStrediskoAlternativa, New NETCore.Warehouse.UI.WarehouseListOptions With {.SelectID = NETCore.Partneri.Partner.CustomOrder_IntradayIDAlternativeStock(iIDPartner), .JenHlavni = True})


        '-----------------------------------------
        'Načítanie alternativy trasy
        '-----------------------------------------
        NETCore.Dopravy.Doprava.ListOfDopravniSluzby(Me.cboTrasaAlternativa, NETCore.Partneri.Partner.CustomOrder_IntradayIDTransport(iIDPartner), True, False, True, NETCore.Payments.Enums.PaymentTypes.All, "<nenastaveno>", False)
        '-----------------------------------------
        'Nacitanie vsetkych trasy v gride
        '-----------------------------------------
        NETCore.Dopravy.Doprava.ListOfDopravniSluzby(Me.cboDoprava, -1, True, False, True, NETCore.Payments.Enums.PaymentTypes.All, "<nenastaveno>", False)


        ' The query returns every warehouse that passes the WHERE filter, whether or not this
        ' partner has settings for it. The isnull defaults give unsaved warehouses Poradi 9999,
        ' IDDoprava -1 and 0 for every flag, time and WhsOption. Columns are aliased to the grid
        ' column names used throughout the class, with IDSklad first because InitializeLayout
        ' hides column 0.
        Dim strSQL As String = "SELECT" & vbTab
        strSQL += "		PROVOZOVNY_CIS_Sklady.ID as IDSklad, " & vbTab
        strSQL += "					isnull(Settings.SortIndex, 9999) as Poradi , " & vbTab
        strSQL += "					isnull(Settings.ActiveRule,0)  as Pouzit, " & vbTab
        strSQL += "					PROVOZOVNY_CIS_Sklady.Number + ' - ' + PROVOZOVNY_CIS_Sklady.Name as Sklad, " & vbTab
        strSQL += "			isnull(ValidMo,0) as ValidMo, " & vbTab
        strSQL += "			isnull(ValidTu,0) as ValidTu, " & vbTab
        strSQL += "			isnull(ValidWe,0) as ValidWe, " & vbTab
        strSQL += "			isnull(ValidTh,0) as ValidTh, " & vbTab
        strSQL += "			isnull(ValidFr,0) as ValidFr, " & vbTab
        strSQL += "			isnull(ValidSa,0) as ValidSa, " & vbTab
        strSQL += "			isnull(ValidSu,0) as ValidSu, " & vbTab
        strSQL += "					isnull(Settings.IDDoprava,-1) as IDDoprava , " & vbTab
        strSQL += "					isnull(Settings.IDWhsOption,0) as WhsOption , " & vbTab
        strSQL += "					isnull(Settings.OrderHourFrom,0) as OrderHourFrom, " & vbTab
        strSQL += "					isnull(Settings.OrderMinuteFrom,0) as OrderMinuteFrom, " & vbTab
        strSQL += "					isnull(Settings.OrderHour,0) as OrderHour, " & vbTab
        strSQL += "					isnull(Settings.OrderMinute,0) as OrderMinute, " & vbTab
        strSQL += "					isnull(Settings.EnableQtyAlternative,0) as EnableQtyAlternative, " & vbTab
        strSQL += "					isnull(Settings.EnableTimeAlternative,0) as EnableTimeAlternative "

        strSQL += "FROM"
        strSQL += "				PROVOZOVNY_CIS_Sklady with (nolock)  "
        strSQL += "						LEFT JOIN "
        ' The order-type and partner filter sits inside the joined subquery, not in the outer
        ' WHERE, so the LEFT JOIN keeps warehouses that have no stored row. The literal 2 must
        ' match the order type used by the DELETE and INSERT in SaveOrderConfigForm.
        strSQL += "						(SELECT * FROM SYSTEM_Kontakty_SettingsOrder with (nolock) WHERE IDOrderType=" & 2 & " AND IDPartner=" & iIDPartner & ")  "
        strSQL += "Settings ON Settings.IDSklad=PROVOZOVNY_CIS_Sklady.ID "
        strSQL += "WHERE"
        ' Only warehouses with ID_Level 1 and Archivace null or 0 are listed. SaveOrderConfigForm
        ' inserts exactly the rows listed here.
        strSQL += "			PROVOZOVNY_CIS_Sklady.ID_Level=1 AND "
        strSQL += "						isnull(PROVOZOVNY_CIS_Sklady.Archivace,0)=0 "
        strSQL += "					"

        ' Binds the query result to the grid. From here on, each row's cell values are the working
        ' copy that SaveOrderConfigForm later writes back.
        grd.LoadData(strSQL, False)

        '-----------------------------------------
        'Sortovanie podla Poradia
        '-----------------------------------------
        grd.DisplayLayout.Bands(0).SortedColumns.Add("Poradi", False)
        ' Sorts ascending by Poradi, so rows with stored order come first and the 9999 rows (no
        ' stored settings) come last. The two renumbering passes that follow depend on walking the
        ' rows in this order.
        grd.DisplayLayout.Bands(0).SortedColumns.RefreshSort(False)

        ' Gives the 9999 rows real numbers first. ReseedSortIndex then closes any gaps.
        UpdateRowSortIndex()

        'Add "Poradi" values to rows if needed
        'so that counting is continues
        ReseedSortIndex()

        'SPravne nastavenie tlacitiek MoveUp, MoveDown
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Walks the rows in sorted order, keeps track of the last real Poradi, and gives each 9999 row
    ''' that value plus one. Example: stored 1, 2, 5 followed by two unsaved rows gives 1, 2, 5, 6,
    ''' 7. With no stored rows at all, the count starts from 0 and gives 1, 2, 3, and so on.
    ''' </summary>
    Private Sub UpdateRowSortIndex()
        Dim iPoradi As Integer = 0

        Dim row As UltraWinGrid.UltraGridRow
        For Each row In grd.Rows
            ' The value 9999 is the isnull default from the load query and marks a warehouse with
            ' no saved SortIndex.
            If row.Cells("Poradi").Value = 9999 Then
                iPoradi += 1
                row.Cells("Poradi").Value = iPoradi
                row.Update()
            Else
                ' A stored value resets the running count, so the next unsaved row continues from
                ' this value, not from the row position.
                iPoradi = CInt(row.Cells("Poradi").Value)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Renumbers Poradi to 1..n in the grid's current row order, closing gaps and splitting
    ''' duplicates left by stored data. Example: 1, 2, 5, 6, 7 becomes 1, 2, 3, 4, 5, and stored 1,
    ''' 1, 2 becomes 1, 2, 3. Afterwards Poradi equals row position, which GetRowBySortIndex and
    ''' SetTlacitka rely on.
    ''' </summary>
    Private Sub ReseedSortIndex()
        Dim iPoradi As Integer = 1

        Dim row As UltraWinGrid.UltraGridRow
        For Each row In grd.Rows
            ' Only cells whose value differs are written and committed. Rows already in place are
            ' left untouched.
            If row.Cells("Poradi").Value <> iPoradi Then
                row.Cells("Poradi").Value = iPoradi
                row.Update()
            End If
            iPoradi += 1
        Next
    End Sub

    ''' <summary>
    ''' Swaps Poradi between the selected row and the row numbered one lower, then re-sorts.
    ''' Example: selected 3 and neighbour 2 become 2 and 3. It relies on SetTlacitka disabling
    ''' Nahoru for Poradi 1, so that a row with Poradi minus 1 exists.
    ''' </summary>
    Private Sub MoveUp()
        '-----------------------------------------
        'Získanie ID vybraného riadku
        '-----------------------------------------
        Dim iIDSelected As Integer = grd.SelectedID("Poradi")
        '-----------------------------------------
        'Získanie vybraného riadku
        '-----------------------------------------
        Dim SelectedRow As UltraWinGrid.UltraGridRow = grd.Selected.Rows(0)
        '-----------------------------------------
        'Získanie Predchadzajúceho riadku - podla Poradia
        '-----------------------------------------
        Dim PreviousRow As UltraWinGrid.UltraGridRow = GetRowBySortIndex(iIDSelected - 1)

        '-----------------------------------------
        'Update poradia položiek
        '-----------------------------------------
        SelectedRow.Cells("Poradi").Value = SelectedRow.Cells("Poradi").Value - 1
        ' Commits the new value to the row's data so that the re-sort and a later save both see
        ' it.
        SelectedRow.Update()

        ' The selected row's value has already been lowered, so adding 1 gives the neighbour the
        ' selected row's old number, which completes the swap.
        PreviousRow.Cells("Poradi").Value = SelectedRow.Cells("Poradi").Value + 1
        PreviousRow.Update()

        '-----------------------------------------
        'Zmena usporiadania
        '-----------------------------------------
        grd.DisplayLayout.Bands(0).SortedColumns.RefreshSort(False)

        ' The selected row's Poradi has changed, so the button states are worked out again. For
        ' example, a row moved to 1 loses Nahoru.
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Mirror of MoveUp: swaps Poradi with the row numbered one higher. Example: selected 3 and
    ''' neighbour 4 become 4 and 3. It relies on Dolu being disabled when the selected row's Poradi
    ''' equals the row count.
    ''' </summary>
    Private Sub MoveDown()
        '-----------------------------------------
        'Získanie ID vybraného riadku
        '-----------------------------------------
        Dim iIDSelected As Integer = grd.SelectedID("Poradi")
        '-----------------------------------------
        'Získanie vybraného riadku
        '-----------------------------------------
        Dim SelectedRow As UltraWinGrid.UltraGridRow = grd.Selected.Rows(0)
        '-----------------------------------------
        'Získanie Nasledujúceho riadku - podla Poradia
        '-----------------------------------------
        Dim NextRow As UltraWinGrid.UltraGridRow = GetRowBySortIndex(iIDSelected + 1)

        '-----------------------------------------
        'Update poradia položiek
        '-----------------------------------------
        SelectedRow.Cells("Poradi").Value = SelectedRow.Cells("Poradi").Value + 1
        ' Commits the raised value before the neighbour is changed and before the re-sort.
        SelectedRow.Update()

        ' The selected row's value has already been raised, so subtracting 1 gives the neighbour
        ' the selected row's former number.
        NextRow.Cells("Poradi").Value = SelectedRow.Cells("Poradi").Value - 1
        NextRow.Update()

        '-----------------------------------------
        'Zmena Usporiadania podela poradia
        '-----------------------------------------
        grd.DisplayLayout.Bands(0).SortedColumns.RefreshSort(False)

        ' Re-evaluates the buttons for the selected row's new position, for example disabling Dolu
        ' when it reaches the last place.
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Linear scan that returns the first row whose Poradi equals SortIndex, or Nothing when no row
    ''' matches. The first match is the only match as long as Poradi stays unique, which
    ''' ReseedSortIndex ensures on load and the swaps preserve.
    ''' </summary>
    Private Function GetRowBySortIndex(ByVal SortIndex As Integer) As UltraWinGrid.UltraGridRow
        Dim row As UltraWinGrid.UltraGridRow
        For Each row In grd.Rows
            If row.Cells("Poradi").Value = SortIndex Then
                Return row
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Builds the WhsOption choices. Each item's data value is a CustomOrderLimitationOptions
    ''' member, and that value is what the grid cell stores and SaveOrderConfigForm writes as
    ''' IDWhsOption.
    ''' </summary>
    Private Sub LoadLimitationInfo()
        ' Clearing first stops a repeated LoadConfiguration from adding the three items twice.
        Me.cboOmezeni.Items.Clear()
        Me.cboOmezeni.Items.Add(Core.Shared.Objednavky.Enums.CustomOrderLimitationOptions.None, "Bez omezení")
        Me.cboOmezeni.Items.Add(Core.Shared.Objednavky.Enums.CustomOrderLimitationOptions.AboveMin, "Nad minimem")
        Me.cboOmezeni.Items.Add(Core.Shared.Objednavky.Enums.CustomOrderLimitationOptions.AboveMax, "Nad maximem")
    End Sub

    ''' <summary>
    ''' Commits every cell edit straight to the row's data, so checkbox and combo changes are
    ''' already in the row values when SaveOrderConfigForm reads them.
    ''' </summary>
    Private Sub grd_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grd.CellChange
        e.Cell.Row.Update()
    End Sub

    ''' <summary>
    ''' Sets up grid behaviour and column look. Columns are looked up by the aliases from the load
    ''' query, so renaming an alias there means changing the key here, in InitializeRow and in
    ''' SaveOrderConfigForm.
    ''' </summary>
    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        With e.Layout
            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            ' A click selects the whole row, which gives the toolbar a Selected.Rows(0) to work
            ' on.
            .Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
            .Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.Select

            With .Bands(0)
                ' Column 0 is IDSklad, the first column in the SELECT. It is needed for saving but
                ' not shown.
                .Columns(0).Hidden = True
                .Override.BorderStyleHeader = UIElementBorderStyle.None

                'Toolbar nahoru - dolu
                With .Columns("Poradi")
                    ' ActivateOnly lets the cell take focus but not be typed into, so Poradi
                    ' changes only through MoveUp and MoveDown and stays a 1..n sequence.
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
                    .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
                    .CellAppearance.BackColor = System.Drawing.Color.White
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]

                    .Header.Caption = ""
                    .Width = 25
                    .MinWidth = 25
                    .MaxWidth = 25
                    .LockedWidth = True

                    ' This later assignment replaces the Right alignment set a few lines above, so
                    ' Poradi shows centred.
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                    .CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
                    .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    .CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                    ' Without a sort indicator the header gives no sign of the sort set in
                    ' LoadConfiguration, although the rows stay ordered by Poradi.
                    .SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.None
                End With

                'Prepinace Checckbox
                With .Columns("Pouzit")
                    ' Editable checkbox through chkSloucit. A value of 1 enables the option and
                    ' time cells in InitializeRow and is saved as ActiveRule.
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                    .CellAppearance.BackColor = System.Drawing.Color.White
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]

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

                'Pondelok
                With .Columns("ValidMo")
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                    .CellAppearance.BackColor = System.Drawing.Color.White
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]

                    ' Day columns store flags. SaveOrderConfigForm writes 1 only when a day cell's
                    ' value reads as 1.
                    .EditorComponent = Me.ValidPO


                    .Header.Caption = "PO"
                    .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                    .Width = 20
                    .MinWidth = 20
                    .MaxWidth = 20
                    .LockedWidth = True

                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                    .CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
                End With

                'Utorok
                With .Columns("ValidTu")
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                    .CellAppearance.BackColor = System.Drawing.Color.White
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]

                    .EditorComponent = Me.ValidUT

                    .Header.Caption = "UT"
                    .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                    .Width = 20
                    .MinWidth = 20
                    .MaxWidth = 20
                    .LockedWidth = True

                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                    .CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
                End With

                'Streda
                With .Columns("ValidWe")
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                    .CellAppearance.BackColor = System.Drawing.Color.White
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]

                    ' ValidST is the editor component for this column and for the Thursday to
                    ' Sunday columns below.
                    .EditorComponent = Me.ValidST


                    .Header.Caption = "ST"
                    .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                    .Width = 20
                    .MinWidth = 20
                    .MaxWidth = 20
                    .LockedWidth = True

                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                    .CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
                End With

                'Strvtok
                With .Columns("ValidTh")
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                    .CellAppearance.BackColor = System.Drawing.Color.White
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]

                    .EditorComponent = Me.ValidST


                    .Header.Caption = "CT"
                    .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                    .Width = 20
                    .MinWidth = 20
                    .MaxWidth = 20
                    .LockedWidth = True

                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                    .CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
                End With

                'Piatok
                With .Columns("ValidFr")
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                    .CellAppearance.BackColor = System.Drawing.Color.White
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]

                    .EditorComponent = Me.ValidST


                    .Header.Caption = "PA"
                    .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                    .Width = 20
                    .MinWidth = 20
                    .MaxWidth = 20
                    .LockedWidth = True

                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                    .CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
                End With

                'Sobota
                With .Columns("ValidSa")
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                    ' Saturday and Sunday get their own background colours: PaleGreen here and
                    ' MistyRose for Sunday.
                    .CellAppearance.BackColor = System.Drawing.Color.PaleGreen
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]

                    .EditorComponent = Me.ValidST


                    .Header.Caption = "SO"
                    .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                    .Width = 20
                    .MinWidth = 20
                    .MaxWidth = 20
                    .LockedWidth = True

                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                    .CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
                End With

                'Nedela
                With .Columns("ValidSu")
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                    .CellAppearance.BackColor = System.Drawing.Color.MistyRose
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]

                    .EditorComponent = Me.ValidST


                    .Header.Caption = "NE"
                    .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                    .Width = 20
                    .MinWidth = 20
                    .MaxWidth = 20
                    .LockedWidth = True

                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                    .CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
                End With

                'Doprava
                With .Columns("IDDoprava")
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                    .CellAppearance.BackColor = System.Drawing.Color.White
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]

                    ' Edited with cboDoprava, which LoadConfiguration fills with the full
                    ' transport list and no preselection. Unsaved warehouses carry -1 from the
                    ' query, and that -1 is saved unchanged if left alone.
                    .EditorComponent = Me.cboDoprava
                    .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                    ' DropDownList limits entries to items in the list, so only listed transport
                    ' IDs are stored.
                    .Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList

                    .Header.Caption = "Trasa/doprava"
                    .Width = 150
                End With

                'Sklad
                With .Columns("Sklad")
                    ' NoEdit keeps the warehouse name read-only, and ForeColorDisabled keeps its
                    ' text black.
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                    .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
                    .CellAppearance.BackColor = System.Drawing.Color.WhiteSmoke
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]
                    .CellAppearance.ForeColorDisabled = System.Drawing.Color.Black

                    .Header.Caption = "Sklad"
                    .Width = 150
                End With

                'Omezenie
                With .Columns("WhsOption")
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                    .CellAppearance.BackColor = System.Drawing.Color.White
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]

                    ' Uses the list built in LoadLimitationInfo. Whether the cell can be edited
                    ' also depends on Pouzit, through InitializeRow.
                    .EditorComponent = Me.cboOmezeni

                    .Header.Caption = "Omezení"
                    .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                    .Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
                    .Width = 100
                End With

                'Cas od
                With .Columns("OrderHourFrom")
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                    .CellAppearance.BackColor = System.Drawing.Color.White
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]

                    ' Hour and minute cells use the form's numeric editors, and the "from" and
                    ' "to" times are saved as four separate integers.
                    .EditorComponent = Me.nmHodinaOd
                    .Header.Caption = "Hodina" & vbNewLine & "Od"
                    .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                    .Width = 60
                    .MinWidth = 60
                    .MaxWidth = 60
                End With

                'Minuta od
                With .Columns("OrderMinuteFrom")
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                    .CellAppearance.BackColor = System.Drawing.Color.White
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]

                    .EditorComponent = Me.nmMinutaOd
                    .Header.Caption = "Minuta" & vbNewLine & "Od"
                    .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                    .Width = 60
                    .MinWidth = 60
                    .MaxWidth = 60
                End With

                'Cas do
                With .Columns("OrderHour")
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                    .CellAppearance.BackColor = System.Drawing.Color.White
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]

                    .EditorComponent = Me.nmHodina
                    .Header.Caption = "Hodina" & vbNewLine & "Do"
                    .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                    .Width = 60
                    .MinWidth = 60
                    .MaxWidth = 60
                End With

                'Minuta do
                With .Columns("OrderMinute")
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                    .CellAppearance.BackColor = System.Drawing.Color.White
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]

                    .EditorComponent = Me.nmMinuta
                    .Header.Caption = "Minuta" & vbNewLine & "Do"
                    .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                    .Width = 60
                    .MinWidth = 60
                    .MaxWidth = 60
                End With

                'Altenativa Qty
                With .Columns("EnableQtyAlternative")
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                    .CellAppearance.BackColor = System.Drawing.Color.White
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]

                    ' Flags for the quantity and time alternatives are saved as 1 or 0 in
                    ' EnableQtyAlternative and EnableTimeAlternative, whatever the value of
                    ' Pouzit.
                    .EditorComponent = Me.chkAlternate1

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

                'Altenativa Time
                With .Columns("EnableTimeAlternative")
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                    .CellAppearance.BackColor = System.Drawing.Color.White
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]

                    .EditorComponent = Me.chkAlternate2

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
            End With
        End With
    End Sub

    ''' <summary>
    ''' Saves in this order: the three partner-level values (alternative stock, back-order flag,
    ''' alternative transport) through the partner property setters, then a DELETE of all
    ''' order-type-2 rules for iIDPartner, then one INSERT per grid row. The command is not given a
    ''' transaction here, so an error part-way leaves the DELETE and any earlier INSERTs applied.
    ''' Call it only after LoadConfiguration.
    ''' </summary>
    Public Sub SaveOrderConfigForm()
        '-----------------------------------------
        'Command pre vykonavanie Ulozenie nastavenia Partnerov do DB - Objednavky
        '-----------------------------------------
        Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand
        '-----------------------------------------
        'Connection - priradenie moznosti na DB
        '-----------------------------------------
        cmd.Connection = NETCore.Database.Connection
        '-----------------------------------------

        Try
            '----------------------------------------------------------
            'Ulozenie vseobecnych vecí pre partnera
            '----------------------------------------------------------
            'Cbx: Alternativny sklad
            NETCore.Partneri.Partner.CustomOrder_IntradayIDAlternativeStock(iIDPartner) = cboStrediskoAlternativa.SelectedItem.DataValue

            'Chk: Prevzat ako back order
            NETCore.Partneri.Partner.CustomOrder_IntradayTakeBO(iIDPartner) = Me.chkBackOrder.Checked

            'Cbx: Alternativa - trasa/doprava
            NETCore.Partneri.Partner.CustomOrder_IntradayIDTransport(iIDPartner) = cboTrasaAlternativa.SelectedItem.DataValue

            'Delete old
            'Insert new
            Dim IDSklad As Integer
            ' Not read from the grid: it is looked up from the row's warehouse before each INSERT.
            Dim IDStredisko As Integer
            Dim IDDoprava As Integer
            Dim OrderHourFrom As Integer
            Dim OrderHour As Integer
            Dim OrderMinuteFrom As Integer
            Dim OrderMinute As Integer
            Dim Poradi As Integer
            Dim WhsOption As Integer


            ' Deleting first makes each save replace the partner's whole rule set, so warehouses
            ' can never get two rows. The type and partner filter matches the subquery in
            ' LoadConfiguration.
            cmd.CommandText = "DELETE	SYSTEM_Kontakty_SettingsOrder  WHERE IDOrderType=" & 2 & " AND IDPartner=" & iIDPartner & "  "
            ' Runs on the shared connection before the loop reuses the same command object for
            ' each INSERT.
            cmd.ExecuteNonQuery()

            Dim row As UltraWinGrid.UltraGridRow
            ' Rows are visited in the grid's current collection order. Ordering is kept by the
            ' Poradi value saved as SortIndex, not by insert order.
            For Each row In grd.Rows
                ' Appending "" turns a DBNull or Nothing cell into an empty string, for which Val
                ' returns 0. Val reads the leading number, so "12" gives 12, and the Double result
                ' is converted to Integer on assignment.
                IDSklad = Val(row.Cells("IDSklad").Value & "")
                ' The warehouse's IDStredisko is looked up at save time and stored with the rule.
                IDStredisko = NETCore.Warehouse.Sklady.IDStredisko(IDSklad)

                ' The stored enum value from cboOmezeni, or 0 when the cell was empty.
                WhsOption = Val(row.Cells("WhsOption").Value & "")

                OrderHourFrom = Val(row.Cells("OrderHourFrom").Value & "")
                OrderMinuteFrom = Val(row.Cells("OrderMinuteFrom").Value & "")

                OrderHour = Val(row.Cells("OrderHour").Value & "")
                OrderMinute = Val(row.Cells("OrderMinute").Value & "")

                ' The current displayed position after any moves. LoadConfiguration reads it back
                ' as Poradi and sorts on it.
                Poradi = Val(row.Cells("Poradi").Value & "")

                ' Stays -1 for rows whose transport was never chosen, because the load query
                ' defaults it to -1.
                IDDoprava = Val(row.Cells("IDDoprava").Value & "")

                ' Column names differ from the grid keys: Poradi goes to SortIndex, WhsOption to
                ' IDWhsOption and Pouzit to ActiveRule, mirroring the aliases in the load query.
                ' Every flag goes through the same test, so a cell whose value reads as 1 is
                ' written as 1 and anything else, including empty, as 0.
                cmd.CommandText = "INSERT INTO SYSTEM_Kontakty_SettingsOrder  " & _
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
                                                "				)  " & _
                                                "SELECT" & _
                                                            "			" & 2 & ", " & _
                                                            "				" & iIDPartner & ", " & _
                                                            "				" & IDSklad & ", " & _
                                                            "				" & IIf(Val(row.Cells("ValidMo").Value & "") = 1, 1, 0) & ", " & _
                                                            "				" & IIf(Val(row.Cells("ValidTu").Value & "") = 1, 1, 0) & ", " & _
                                                            "				" & IIf(Val(row.Cells("ValidWe").Value & "") = 1, 1, 0) & ", " & _
                                                            "				" & IIf(Val(row.Cells("ValidTh").Value & "") = 1, 1, 0) & ", " & _
                                                            "				" & IIf(Val(row.Cells("ValidFr").Value & "") = 1, 1, 0) & ", " & _
                                                            "				" & IIf(Val(row.Cells("ValidSa").Value & "") = 1, 1, 0) & ", " & _
                                                            "				" & IIf(Val(row.Cells("ValidSu").Value & "") = 1, 1, 0) & ", " & _
                                                            "				" & IDStredisko & ", " & _
                                                            "				" & IDDoprava & ", " & _
                                                            "				" & Poradi & " , " & _
                                                            "				" & WhsOption & ", " & _
                                                            "				" & OrderHourFrom & ", " & _
                                                            "				" & OrderMinuteFrom & ", " & _
                                                            "				" & OrderHour & ", " & _
                                                            "				" & OrderMinute & ", " & _
                                                            "				" & IIf(Val(row.Cells("Pouzit").Value & "") = 1, 1, 0) & ", " & _
                                                            "				" & IIf(Val(row.Cells("EnableQtyAlternative").Value & "") = 1, 1, 0) & ", " & _
                                                            "				" & IIf(Val(row.Cells("EnableTimeAlternative").Value & "") = 1, 1, 0) & " "

                ' A row is inserted for each listed warehouse, including those with Pouzit 0, so
                ' their order and settings survive the next load.
                cmd.ExecuteNonQuery()

            Next

        Catch ex As Exception
            ' The exception is handed to the shared error handler and not rethrown, so the caller
            ' is not told the save failed and the remaining rows are skipped.
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        Finally
            'Ukoncenie DB spojenia - prenosu
            NETCore.Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Runs for each row as it is initialized. When Pouzit is 1, the WhsOption and four time cells
    ''' can be edited on a white background; otherwise they are disabled on WhiteSmoke. Day,
    ''' transport and alternative cells are not changed here, and disabled cells keep their values,
    ''' which SaveOrderConfigForm still writes.
    ''' </summary>
    Private Sub grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grd.InitializeRow
        ' Pouzit comes from isnull(ActiveRule,0), so warehouses without stored settings start with
        ' these cells disabled.
        If e.Row.Cells("Pouzit").Value = 1 Then
            e.Row.Cells("WhsOption").Activation = UltraWinGrid.Activation.AllowEdit
            e.Row.Cells("WhsOption").Appearance.BackColor = System.Drawing.Color.White
            e.Row.Cells("OrderHourFrom").Activation = UltraWinGrid.Activation.AllowEdit
            e.Row.Cells("OrderHourFrom").Appearance.BackColor = System.Drawing.Color.White
            e.Row.Cells("OrderMinuteFrom").Activation = UltraWinGrid.Activation.AllowEdit
            e.Row.Cells("OrderMinuteFrom").Appearance.BackColor = System.Drawing.Color.White
            e.Row.Cells("OrderHour").Activation = UltraWinGrid.Activation.AllowEdit
            e.Row.Cells("OrderHour").Appearance.BackColor = System.Drawing.Color.White
            e.Row.Cells("OrderMinute").Activation = UltraWinGrid.Activation.AllowEdit
            e.Row.Cells("OrderMinute").Appearance.BackColor = System.Drawing.Color.White

        Else
            e.Row.Cells("WhsOption").Activation = UltraWinGrid.Activation.Disabled
            e.Row.Cells("WhsOption").Appearance.BackColor = System.Drawing.Color.WhiteSmoke
            e.Row.Cells("OrderHourFrom").Activation = UltraWinGrid.Activation.Disabled
            e.Row.Cells("OrderHourFrom").Appearance.BackColor = System.Drawing.Color.WhiteSmoke
            e.Row.Cells("OrderMinuteFrom").Activation = UltraWinGrid.Activation.Disabled
            e.Row.Cells("OrderMinuteFrom").Appearance.BackColor = System.Drawing.Color.WhiteSmoke
            e.Row.Cells("OrderHour").Activation = UltraWinGrid.Activation.Disabled
            e.Row.Cells("OrderHour").Appearance.BackColor = System.Drawing.Color.WhiteSmoke
            e.Row.Cells("OrderMinute").Activation = UltraWinGrid.Activation.Disabled
            e.Row.Cells("OrderMinute").Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        End If
    End Sub

#Region "Toolbar"

    ''' <summary>
    ''' Sets Nahoru and Dolu from the selected row's Poradi, compared with the row count, which
    ''' assumes Poradi runs 1..n. Example with 5 rows: 1 gives up off and down on, 5 gives up on and
    ''' down off, 3 gives both on, and a value outside 1..5 gives both off. With nothing selected,
    ''' both are off.
    ''' </summary>
    Private Sub SetTlacitka()
        If Me.grd.Selected.Rows.Count = 0 Then
            Me.IToolbar1.Tools.Item("Nahoru").SharedProps.Enabled = False
            Me.IToolbar1.Tools.Item("Dolu").SharedProps.Enabled = False
        Else
            If Me.grd.Selected.Rows(0).Cells("Poradi").Value = 1 Then
                '-----------------------------------------
                'Ak je to PRVY riadok - vyple tlacitko Up
                '-----------------------------------------
                Me.IToolbar1.Tools.Item("Nahoru").SharedProps.Enabled = False
                ' A grid with a single row has Poradi 1 as both the first and the last row, so
                ' Dolu is enabled only when more than one row exists.
                Me.IToolbar1.Tools.Item("Dolu").SharedProps.Enabled = (Me.grd.Rows.Count > 1)
            ElseIf Me.grd.Selected.Rows(0).Cells("Poradi").Value = Me.grd.Rows.Count Then
                '-----------------------------------------
                'Ak je to POSLEDNY riadok - vyple tlacitko Down
                '-----------------------------------------
                Me.IToolbar1.Tools.Item("Nahoru").SharedProps.Enabled = True
                Me.IToolbar1.Tools.Item("Dolu").SharedProps.Enabled = False
            ElseIf (Me.grd.Selected.Rows(0).Cells("Poradi").Value > 1) And (Me.grd.Selected.Rows(0).Cells("Poradi").Value < Me.grd.Rows.Count) Then
                Me.IToolbar1.Tools.Item("Nahoru").SharedProps.Enabled = True
                Me.IToolbar1.Tools.Item("Dolu").SharedProps.Enabled = True
            Else
                Me.IToolbar1.Tools.Item("Nahoru").SharedProps.Enabled = False
                Me.IToolbar1.Tools.Item("Dolu").SharedProps.Enabled = False
            End If
        End If

        ' The alternative stock and transport combos can be used only while the back-order
        ' checkbox is checked. This runs on every toolbar re-evaluation, so the combos stay in
        ' step with it.
        Me.cboStrediskoAlternativa.Enabled = Me.chkBackOrder.Checked
        Me.cboTrasaAlternativa.Enabled = Me.chkBackOrder.Checked
    End Sub

    ''' <summary>
    ''' Dispatches the two toolbar keys to the move methods. Any other tool key is ignored.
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
    ''' A change of selection changes which row's Poradi decides the button states.
    ''' </summary>
    Private Sub grd_OnSelectionChange() Handles grd.OnSelectionChange
        SetTlacitka()
    End Sub
#End Region

    ''' <summary>
    ''' Re-runs SetTlacitka so that the two alternative combos follow the checkbox at once.
    ''' </summary>
    Private Sub chkBackOrder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBackOrder.CheckedChanged
        SetTlacitka()
    End Sub
End Class
