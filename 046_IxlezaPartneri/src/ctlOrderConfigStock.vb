' Edits one partner's per-warehouse rules for the custom stock order type in a grid and saves them
' to SYSTEM_Kontakty_SettingsOrder. LoadConfiguration must run first: it stores the partner ID
' that the save uses, fills the editor lists, loads one row per active level-1 warehouse joined to
' any stored settings, and renumbers Poradi to 1..n in display order. The Up and Down toolbar
' buttons swap Poradi between neighbouring rows. SetTlacitka keeps those buttons and the two
' alternative combos in step with the selection and the back-order checkbox. SaveOrderConfigForm
' writes three partner-level values, then replaces every stored row for the partner with the grid
' contents in one transaction.
Imports Core.NETCore.Database
Imports Core.NETCore.Warehouse
Imports Core.NETCore.Dopravy
Imports System.Data.SqlClient
Imports Core.NETCore.UI
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Core.Shared.Objednavky.Enums
Imports Core.Shared.Enums
Imports Core.NETCore.Payments.Enums
Imports Core.NETCore.Partneri
Imports Core.NETCore.Warehouse.UI
Imports DefaultableBoolean = Infragistics.Win.DefaultableBoolean
Imports HAlign = Infragistics.Win.HAlign
Imports VAlign = Infragistics.Win.VAlign

''' <summary>
''' The Poradi column is the shared state of this control: the load renumbers it, the move methods
''' swap it, SetTlacitka reads it to enable buttons, and the save writes it as SortIndex.
''' </summary>
Public Class ctlOrderConfigStock

    ''' <summary>
    ''' Partner whose settings are shown; stays -1 until LoadConfiguration sets it, and
    ''' SaveOrderConfigForm builds its DELETE and INSERT statements from this value, so a save must
    ''' follow a load.
    ''' </summary>
    Dim iIDPartner As Integer = -1
    ''' <summary>
    ''' Order matters here: the partner ID is stored first, then the editor lists are filled, then
    ''' the grid is loaded, and only after the sort and both renumbering passes are the buttons set.
    ''' </summary>
    Public Sub LoadConfiguration(ByVal IDPartner As Integer)
        iIDPartner = IDPartner
        ' Fills cboOmezeni, which the WhsOption column uses as its drop-down editor, before the
        ' grid rows are loaded.
        LoadLimitationInfo()
        ' Partner-level flag; its value also drives whether the two alternative combos are
        ' enabled, which SetTlacitka applies at the end of this method.
        chkBackOrder.Checked = Partner.CustomOrder_StockTakeBO(iIDPartner)

        ' Lists warehouses into the alternative combo with the partner's stored alternative
        ' warehouse preselected through SelectID; JenHlavni is passed as True.
        SeznamSkladu(cboStrediskoAlternativa, New WarehouseListOptions With {.SelectID = Partner.CustomOrder_StockIDAlternativeStock(iIDPartner), .JenHlavni = True})

        ' The first call fills the partner-level alternative route combo with the stored transport
        ' preselected; the second fills cboDoprava without a preselection, because cboDoprava
        ' serves as the drop-down editor of the IDDoprava grid column.
        Doprava.ListOfDopravniSluzby(cboTrasaAlternativa, Partner.CustomOrder_StockIDTransport(iIDPartner))
        Doprava.ListOfDopravniSluzby(cboDoprava)

        ' Every warehouse with ID_Level 1 that is not archived yields a row; the settings are
        ' filtered to this partner and order type inside the subquery, so the LEFT JOIN keeps
        ' warehouses with no stored rule. Such warehouses get defaults: Poradi 9999, Pouzit 0,
        ' days 0, IDDoprava -1, WhsOption 0 and zero times.
        Dim sSQL As String = "SELECT" &
                            "			PROVOZOVNY_CIS_Sklady.ID as IDSklad, " &
                            "						isnull(Settings.SortIndex, 9999) as Poradi , " &
                            "						isnull(Settings.ActiveRule,0)  as Pouzit, " &
                            "						PROVOZOVNY_CIS_Sklady.Number + ' - ' + PROVOZOVNY_CIS_Sklady.Name as Sklad, " &
                            "				isnull(ValidMo,0) as ValidMo, " &
                            "				isnull(ValidTu,0) as ValidTu, " &
                            "				isnull(ValidWe,0) as ValidWe, " &
                            "				isnull(ValidTh,0) as ValidTh, " &
                            "				isnull(ValidFr,0) as ValidFr, " &
                            "				isnull(ValidSa,0) as ValidSa, " &
                            "				isnull(ValidSu,0) as ValidSu, " &
                            "						isnull(Settings.IDDoprava,-1) as IDDoprava , " &
                            "						isnull(Settings.IDWhsOption,0) as WhsOption , " &
                            "						isnull(Settings.OrderHourFrom,0) as OrderHourFrom, " &
                            "						isnull(Settings.OrderMinuteFrom,0) as OrderMinuteFrom, " &
                            "						isnull(Settings.OrderHour,0) as OrderHour, " &
                            "						isnull(Settings.OrderMinute,0) as OrderMinute, " &
                            "						isnull(Settings.EnableQtyAlternative,0) as EnableQtyAlternative, " &
                            "						isnull(Settings.EnableTimeAlternative,0) as EnableTimeAlternative " &
                            "FROM				PROVOZOVNY_CIS_Sklady with (nolock) " &
                            "						LEFT JOIN " &
                            "					   (SELECT * FROM SYSTEM_Kontakty_SettingsOrder with (nolock) WHERE IDOrderType=" & Core.NETCore.Enums.OrderTypes.STOCK_CUSTOM & " AND IDPartner=" & iIDPartner & ")  Settings ON Settings.IDSklad=PROVOZOVNY_CIS_Sklady.ID" &
                            " WHERE" &
                            "			PROVOZOVNY_CIS_Sklady.ID_Level=1 AND " &
                            "						isnull(PROVOZOVNY_CIS_Sklady.Archivace,0)=0 " &
                            "					"
        ' The SELECT column order fixes the grid's column order, and grd_InitializeLayout hides
        ' column 0, which is IDSklad.
        grd.LoadData(sSQL)


        ' Second argument False means ascending, so stored rules come first by SortIndex and the
        ' 9999 defaults fall to the end.
        grd.DisplayLayout.Bands(0).SortedColumns.Add("Poradi", False)
        grd.DisplayLayout.Bands(0).SortedColumns.RefreshSort(False)

        ' The two passes run in this order on the sorted rows. Example: stored indexes 2 and 5
        ' plus two new warehouses at 9999 become 2, 5, 6, 7 in the first pass and 1, 2, 3, 4 in
        ' the second.
        UpdateRowSortIndex()
        ReseedSortIndex()

        ' Runs after renumbering because its checks compare Poradi with 1 and with the row count.
        SetTlacitka()


    End Sub
    ''' <summary>
    ''' Walks grd.Rows in the current sort order and gives each row still holding the 9999 default
    ''' the next number after the row before it, while rows with a stored index keep it and become
    ''' the new base.
    ''' </summary>
    Private Sub UpdateRowSortIndex()
        Dim NewSortIndex As Integer = 0
        Dim ugr As UltraGridRow
        For Each ugr In grd.Rows
            ' 9999 is the isnull default from the load query, marking a warehouse without a stored
            ' rule.
            If ugr.Cells("Poradi").Value = 9999 Then
                NewSortIndex += 1
                ugr.Cells("Poradi").Value = NewSortIndex
                ' Update commits the new cell value to the row's underlying data.
                ugr.Update()
            Else
                NewSortIndex = ugr.Cells("Poradi").Value
            End If
        Next
    End Sub

    ''' <summary>
    ''' Renumbers all rows 1, 2, 3, ... in grid order, closing gaps and duplicates, so Poradi equals
    ''' the row's position. GetRowBySortIndex, MoveUp, MoveDown and SetTlacitka all rely on that.
    ''' </summary>
    Private Sub ReseedSortIndex()
        Dim cnt As Integer = 1
        Dim ugr As UltraGridRow
        For Each ugr In grd.Rows
            ' Only rows whose value differs are written, so rows already in place are left
            ' untouched.
            If ugr.Cells("Poradi").Value <> cnt Then
                ugr.Cells("Poradi").Value = cnt
                ugr.Update()
            End If
            cnt += 1
        Next
    End Sub

    ''' <summary>
    ''' Swaps the selected row with the row one place above it by exchanging their Poradi values and
    ''' then re-sorting.
    ''' </summary>
    Private Sub MoveUp()
        Dim SI As Integer = grd.SelectedID("Poradi")
        Dim ugrCurrent As UltraGridRow = grd.Selected.Rows(0)
        ' The neighbour is found by value, not by position, through GetRowBySortIndex. SetTlacitka
        ' disables Nahoru when the selected row has Poradi 1, so a click on the toolbar always
        ' finds a previous row.
        Dim ugrPrevious As UltraGridRow = GetRowBySortIndex(SI - 1)


        ugrCurrent.Cells("Poradi").Value = ugrCurrent.Cells("Poradi").Value - 1
        ugrCurrent.Update()
        ' The neighbour takes the current row's old value. Example: current 3 and previous 2
        ' become current 2 and previous 3, so the set stays 1..n.
        ugrPrevious.Cells("Poradi").Value = ugrCurrent.Cells("Poradi").Value + 1
        ugrPrevious.Update()
        ' Poradi is the sort column, so refreshing the sort moves both rows to their new places in
        ' grd.Rows and on screen.
        grd.DisplayLayout.Bands(0).SortedColumns.RefreshSort(False)
        ' The selected row has a new position, so the Up and Down buttons are evaluated again.
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Mirror of MoveUp: the selected row moves one place down and the next row moves up.
    ''' SetTlacitka disables Dolu when the selected Poradi equals the row count, so a next row
    ''' exists when this runs from the toolbar.
    ''' </summary>
    Private Sub MoveDown()
        Dim SI As Integer = grd.SelectedID("Poradi")
        Dim ugrCurrent As UltraGridRow = grd.Selected.Rows(0)
        Dim ugrNext As UltraGridRow = GetRowBySortIndex(SI + 1)


        ugrCurrent.Cells("Poradi").Value = ugrCurrent.Cells("Poradi").Value + 1
        ugrCurrent.Update()
        ' Example: current 2 and next 3 become current 3 and next 2.
        ugrNext.Cells("Poradi").Value = ugrCurrent.Cells("Poradi").Value - 1
        ugrNext.Update()
        grd.DisplayLayout.Bands(0).SortedColumns.RefreshSort(False)
        SetTlacitka()

    End Sub
    ''' <summary>
    ''' Linear scan in grid order that returns the first row whose Poradi equals SortIndex; with the
    ''' 1..n numbering each value matches one row.
    ''' </summary>
    Private Function GetRowBySortIndex(ByVal SortIndex As Integer) As UltraGridRow
        For Each ugr As UltraGridRow In grd.Rows
            If ugr.Cells("Poradi").Value = SortIndex Then
                Return ugr
            End If
        Next
        ' Returned when no row holds the requested value.
        Return Nothing
    End Function
    ''' <summary>
    ''' Items of the WhsOption drop-down. The enum value is what the grid cell stores and what
    ''' SaveOrderConfigForm writes as IDWhsOption; the text is what the user sees.
    ''' </summary>
    Private Sub LoadLimitationInfo()
        ' Clearing first keeps repeated LoadConfiguration calls from adding the three options
        ' again.
        cboOmezeni.Items.Clear()
        cboOmezeni.Items.Add(CustomOrderLimitationOptions.NO_LIMITATION, "Bez omezení")
        cboOmezeni.Items.Add(CustomOrderLimitationOptions.LIMIT_MIN, "Nad minimem")
        cboOmezeni.Items.Add(CustomOrderLimitationOptions.LIMIT_MAX, "Nad maximem")
    End Sub

    ''' <summary>
    ''' Commits the row on every cell edit, so a checkbox or drop-down change is written to the
    ''' bound row at once instead of when focus leaves the row.
    ''' </summary>
    Private Sub grd_CellChange(sender As Object, e As CellEventArgs) Handles grd.CellChange
        e.Cell.Row.Update()
    End Sub

    ''' <summary>
    ''' Sets the grid layout when data is bound. Each edit column is tied through EditorComponent to
    ''' a control on this form, which then serves as that column's editor.
    ''' </summary>
    Private Sub grd_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles grd.InitializeLayout
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        ' Header clicks select instead of sorting, so the grid stays ordered by Poradi and
        ' positions keep matching the numbers.
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.Select


        With e.Layout.Bands(0)
            ' Column 0 is IDSklad, the first column of the load query; it is hidden but still read
            ' by the save.
            .Columns(0).Hidden = True
            .Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None


            ' Poradi can't be edited in the cell; it changes only through MoveUp and MoveDown,
            ' which keeps the 1..n numbering intact.
            With .Columns("Poradi")
                .CellActivation = Activation.Disabled
                .CellClickAction = CellClickAction.RowSelect
                .CellAppearance.BackColor = Color.White
                .CellAppearance.TextHAlign = HAlign.Right
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .Header.Caption = ""
                .Width = 25
                .MinWidth = 25
                .MaxWidth = 25
                .LockedWidth = True

                ' The centre alignment set here takes effect over the right alignment set a few
                ' lines above.
                .CellAppearance.TextHAlign = HAlign.Center
                .CellAppearance.TextVAlign = VAlign.Middle
                .CellAppearance.ImageHAlign = HAlign.Center
                .CellAppearance.ImageVAlign = VAlign.Middle
                .SortIndicator = SortIndicator.None
            End With

            ' Pouzit is saved as ActiveRule. grd_InitializeRow uses it to decide whether the
            ' limitation and time-window cells of the row can be edited.
            With .Columns("Pouzit")
                .CellActivation = Activation.AllowEdit
                .CellAppearance.BackColor = Color.White
                .CellAppearance.TextHAlign = HAlign.Right
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .EditorComponent = chkSloucit
                .Header.Caption = ""
                .ButtonDisplayStyle = ButtonDisplayStyle.Always
                .Width = 25
                .MinWidth = 25
                .MaxWidth = 25
                .LockedWidth = True

                .CellAppearance.TextHAlign = HAlign.Center
                .CellAppearance.TextVAlign = VAlign.Middle
                .CellAppearance.ImageHAlign = HAlign.Center
                .CellAppearance.ImageVAlign = VAlign.Middle
            End With

            ' The seven day columns are the days a rule applies, Monday through Sunday, each with
            ' a two-letter Czech caption; the save writes 1 only when the cell value is 1,
            ' otherwise 0.
            With .Columns("ValidMo")
                .CellActivation = Activation.AllowEdit
                .CellAppearance.BackColor = Color.White
                .CellAppearance.TextHAlign = HAlign.Right
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .EditorComponent = ValidPO
                .Header.Caption = "PO"
                .ButtonDisplayStyle = ButtonDisplayStyle.Always
                .Width = 20
                .MinWidth = 20
                .MaxWidth = 20
                .LockedWidth = True

                .CellAppearance.TextHAlign = HAlign.Center
                .CellAppearance.TextVAlign = VAlign.Middle
            End With


            With .Columns("ValidTu")
                .CellActivation = Activation.AllowEdit
                .CellAppearance.BackColor = Color.White
                .CellAppearance.TextHAlign = HAlign.Right
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .EditorComponent = ValidUT
                .Header.Caption = "UT"
                .ButtonDisplayStyle = ButtonDisplayStyle.Always
                .Width = 20
                .MinWidth = 20
                .MaxWidth = 20
                .LockedWidth = True

                .CellAppearance.TextHAlign = HAlign.Center
                .CellAppearance.TextVAlign = VAlign.Middle
            End With

            With .Columns("ValidWe")
                .CellActivation = Activation.AllowEdit
                .CellAppearance.BackColor = Color.White
                .CellAppearance.TextHAlign = HAlign.Right
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .EditorComponent = ValidST
                .Header.Caption = "ST"
                .ButtonDisplayStyle = ButtonDisplayStyle.Always
                .Width = 20
                .MinWidth = 20
                .MaxWidth = 20
                .LockedWidth = True

                .CellAppearance.TextHAlign = HAlign.Center
                .CellAppearance.TextVAlign = VAlign.Middle
            End With

            With .Columns("ValidTh")
                .CellActivation = Activation.AllowEdit
                .CellAppearance.BackColor = Color.White
                .CellAppearance.TextHAlign = HAlign.Right
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .EditorComponent = ValidST
                .Header.Caption = "CT"
                .ButtonDisplayStyle = ButtonDisplayStyle.Always
                .Width = 20
                .MinWidth = 20
                .MaxWidth = 20
                .LockedWidth = True

                .CellAppearance.TextHAlign = HAlign.Center
                .CellAppearance.TextVAlign = VAlign.Middle
            End With

            With .Columns("ValidFr")
                .CellActivation = Activation.AllowEdit
                .CellAppearance.BackColor = Color.White
                .CellAppearance.TextHAlign = HAlign.Right
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .EditorComponent = ValidST
                .Header.Caption = "PA"
                .ButtonDisplayStyle = ButtonDisplayStyle.Always
                .Width = 20
                .MinWidth = 20
                .MaxWidth = 20
                .LockedWidth = True

                .CellAppearance.TextHAlign = HAlign.Center
                .CellAppearance.TextVAlign = VAlign.Middle
            End With

            With .Columns("ValidSa")
                .CellActivation = Activation.AllowEdit
                ' Saturday and Sunday get their own background colours to set the weekend apart
                ' from the white weekdays.
                .CellAppearance.BackColor = Color.PaleGreen
                .CellAppearance.TextHAlign = HAlign.Right
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .EditorComponent = ValidST
                .Header.Caption = "SO"
                .ButtonDisplayStyle = ButtonDisplayStyle.Always
                .Width = 20
                .MinWidth = 20
                .MaxWidth = 20
                .LockedWidth = True

                .CellAppearance.TextHAlign = HAlign.Center
                .CellAppearance.TextVAlign = VAlign.Middle
            End With

            With .Columns("ValidSu")
                .CellActivation = Activation.AllowEdit
                .CellAppearance.BackColor = Color.MistyRose
                .CellAppearance.TextHAlign = HAlign.Right
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .EditorComponent = ValidST
                .Header.Caption = "NE"
                .ButtonDisplayStyle = ButtonDisplayStyle.Always
                .Width = 20
                .MinWidth = 20
                .MaxWidth = 20
                .LockedWidth = True

                .CellAppearance.TextHAlign = HAlign.Center
                .CellAppearance.TextVAlign = VAlign.Middle
            End With

            ' Per-warehouse route or transport chosen from cboDoprava; warehouses without a stored
            ' rule load with -1 from the query.
            With .Columns("IDDoprava")
                .CellActivation = Activation.AllowEdit
                .CellAppearance.BackColor = Color.White
                .CellAppearance.TextHAlign = HAlign.Right
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .EditorComponent = cboDoprava
                .ButtonDisplayStyle = ButtonDisplayStyle.Always
                .Style = ColumnStyle.DropDownList
                .Header.Caption = "Trasa/doprava"
                .Width = 150
            End With

            ' Warehouse label built in the query as number and name; shown read-only and clicking
            ' it selects the whole row for the Up and Down buttons.
            With .Columns("Sklad")
                .CellActivation = Activation.ActivateOnly
                .CellClickAction = CellClickAction.RowSelect
                .CellAppearance.BackColor = Color.WhiteSmoke
                .CellAppearance.TextHAlign = HAlign.Left
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .CellAppearance.ForeColorDisabled = Color.Black
                .Header.Caption = "Sklad"
                .Width = 150
            End With

            ' Limitation option from cboOmezeni; editing is turned on or off per row in
            ' grd_InitializeRow.
            With .Columns("WhsOption")
                .CellActivation = Activation.AllowEdit
                .CellAppearance.BackColor = Color.White
                .CellAppearance.TextHAlign = HAlign.Right
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .EditorComponent = cboOmezeni
                .Header.Caption = "Omezení"
                .ButtonDisplayStyle = ButtonDisplayStyle.Always
                .Style = ColumnStyle.DropDownList
                .Width = 100
            End With

            ' The time window of a rule is held in four integer columns, hour and minute From and
            ' hour and minute To, each with its own numeric editor and a fixed 60-pixel width.
            With .Columns("OrderHourFrom")
                .CellActivation = Activation.AllowEdit
                .CellAppearance.BackColor = Color.White
                .CellAppearance.TextHAlign = HAlign.Right
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .EditorComponent = nmHodinaOd
                .Header.Caption = "Hodina" & ControlChars.NewLine & "Od"
                .ButtonDisplayStyle = ButtonDisplayStyle.Always
                .Width = 60
                .MinWidth = 60
                .MaxWidth = 60
            End With

            With .Columns("OrderMinuteFrom")
                .CellActivation = Activation.AllowEdit
                .CellAppearance.BackColor = Color.White
                .CellAppearance.TextHAlign = HAlign.Right
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .EditorComponent = nmMinutaOd
                .Header.Caption = "Minuta" & ControlChars.NewLine & "Od"
                .ButtonDisplayStyle = ButtonDisplayStyle.Always
                .Width = 60
                .MinWidth = 60
                .MaxWidth = 60
            End With


            With .Columns("OrderHour")
                .CellActivation = Activation.AllowEdit
                .CellAppearance.BackColor = Color.White
                .CellAppearance.TextHAlign = HAlign.Right
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .EditorComponent = nmHodina
                .Header.Caption = "Hodina" & ControlChars.NewLine & "Do"
                .ButtonDisplayStyle = ButtonDisplayStyle.Always
                .Width = 60
                .MinWidth = 60
                .MaxWidth = 60
            End With

            With .Columns("OrderMinute")
                .CellActivation = Activation.AllowEdit
                .CellAppearance.BackColor = Color.White
                .CellAppearance.TextHAlign = HAlign.Right
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .EditorComponent = nmMinuta
                .Header.Caption = "Minuta" & ControlChars.NewLine & "Do"
                .ButtonDisplayStyle = ButtonDisplayStyle.Always
                .Width = 60
                .MinWidth = 60
                .MaxWidth = 60
            End With

            ' Two per-warehouse flags saved as EnableQtyAlternative and EnableTimeAlternative,
            ' like the day columns written as 1 only when the cell value is 1.
            With .Columns("EnableQtyAlternative")
                .CellActivation = Activation.AllowEdit
                .CellAppearance.BackColor = Color.White
                .CellAppearance.TextHAlign = HAlign.Right
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .EditorComponent = chkAlternate1
                .Header.Caption = "Qty"
                .ButtonDisplayStyle = ButtonDisplayStyle.Always
                .Width = 25
                .MinWidth = 25
                .MaxWidth = 25
                .LockedWidth = True

                .CellAppearance.TextHAlign = HAlign.Center
                .CellAppearance.TextVAlign = VAlign.Middle
                .CellAppearance.ImageHAlign = HAlign.Center
                .CellAppearance.ImageVAlign = VAlign.Middle
            End With

            With .Columns("EnableTimeAlternative")
                .CellActivation = Activation.AllowEdit
                .CellAppearance.BackColor = Color.White
                .CellAppearance.TextHAlign = HAlign.Right
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .EditorComponent = chkAlternate2
                .Header.Caption = "Time"
                .ButtonDisplayStyle = ButtonDisplayStyle.Always
                .Width = 25
                .MinWidth = 25
                .MaxWidth = 25
                .LockedWidth = True

                .CellAppearance.TextHAlign = HAlign.Center
                .CellAppearance.TextVAlign = VAlign.Middle
                .CellAppearance.ImageHAlign = HAlign.Center
                .CellAppearance.ImageVAlign = VAlign.Middle
            End With

        End With
    End Sub

    ''' <summary>
    ''' Writes partner-level settings first, then deletes every stored row for this partner and
    ''' order type, then inserts one row per warehouse in the grid. Every listed warehouse gets a
    ''' row, including those with Pouzit unchecked. The delete and the inserts run as one batch
    ''' in one transaction; if it throws, it is rolled back and the exception goes to ErrorHandler.
    ''' </summary>
    Public Sub SaveOrderConfigForm()
        ' The whole batch runs on one command over the shared Connection; the transaction is
        ' created only after the batch text is built.
        Dim sqlCommand1 As New SqlCommand
        Dim sqlTran As SqlTransaction = Nothing
        sqlCommand1.Connection = Connection

        Try
            ' These three partner-level assignments run before the transaction starts, so a
            ' rollback of the batch doesn't undo them. If either combo has no selected item,
            ' SelectedItem is Nothing and the resulting exception reaches the Catch before the
            ' batch is sent.
            Partner.CustomOrder_StockIDAlternativeStock(iIDPartner) = cboStrediskoAlternativa.SelectedItem.DataValue
            Partner.CustomOrder_StockTakeBO(iIDPartner) = chkBackOrder.Checked
            Partner.CustomOrder_StockIDTransport(iIDPartner) = cboTrasaAlternativa.SelectedItem.DataValue

            ' The DELETE comes first in the same batch, so the following INSERTs replace the
            ' stored set instead of adding to it.
            sqlCommand1.CommandText = "DELETE	SYSTEM_Kontakty_SettingsOrder " &
                                      " WHERE IDOrderType=" & Core.NETCore.Enums.OrderTypes.STOCK_CUSTOM & " AND IDPartner=" & iIDPartner & "; "

            Dim ugr As UltraGridRow
            For Each ugr In grd.Rows
                ' Concatenating with "" and passing the result to Val turns an empty cell into 0
                ' instead of raising an error.
                Dim iIDSklad As Integer = Val(ugr.Cells("IDSklad").Value & "")
                ' The IDStredisko stored with each rule is looked up per warehouse through
                ' Sklady.IDStredisko, not read from the grid.
                Dim iIDStredisko As Integer = Sklady.IDStredisko(iIDSklad)
                Dim iOrderHour As Integer = Val(ugr.Cells("OrderHour").Value & "")

                Dim iIDDoprava As Integer = Val(ugr.Cells("IDDoprava").Value & "")

                ' Poradi is saved as SortIndex, so the next load sorts rows back into the order
                ' the user arranged.
                Dim iSort As Integer = Val(ugr.Cells("Poradi").Value & "")
                Dim iWHSOption As Integer = Val(ugr.Cells("WhsOption").Value & "")
                Dim iOrderHourFrom As Integer = Val(ugr.Cells("OrderHourFrom").Value & "")
                Dim iOrderMinuteFrom As Integer = Val(ugr.Cells("OrderMinuteFrom").Value & "")

                Dim iOrderMinute As Integer = Val(ugr.Cells("OrderMinute").Value & "")
                ' One INSERT ... SELECT per grid row is appended to the batch, each ended by a
                ' semicolon. Flag columns go through IIf, so only a value of exactly 1 is stored
                ' as 1 and anything else as 0.
                sqlCommand1.CommandText &= "INSERT INTO SYSTEM_Kontakty_SettingsOrder  " &
                                                                "				(" &
                                                                "				IDOrderType, " &
                                                                "				IDPartner, " &
                                                                "				IDSklad, " &
                                                                "				ValidMo, " &
                                                                "				ValidTu, " &
                                                                "				ValidWe, " &
                                                                "				ValidTh, " &
                                                                "				ValidFr, " &
                                                                "				ValidSa, " &
                                                                "				ValidSu, " &
                                                                "				IDStredisko, " &
                                                                "				IDDoprava, " &
                                                                "				SortIndex, " &
                                                                "				IDWhsOption, " &
                                                                "				OrderHourFrom, " &
                                                                "				OrderMinuteFrom, " &
                                                                "				OrderHour, " &
                                                                "				OrderMinute, " &
                                                                "				ActiveRule, " &
                                                                "				EnableQtyAlternative, " &
                                                                "				EnableTimeAlternative " &
                                                                "				)  SELECT  " & Core.NETCore.Enums.OrderTypes.STOCK_CUSTOM & ", " &
                                                                "				" & iIDPartner & ", " &
                                                                "				" & iIDSklad & ", " &
                                                                "				" & IIf(Val(ugr.Cells("ValidMo").Value & "") = 1, 1, 0) & ", " &
                                                                "				" & IIf(Val(ugr.Cells("ValidTu").Value & "") = 1, 1, 0) & ", " &
                                                                "				" & IIf(Val(ugr.Cells("ValidWe").Value & "") = 1, 1, 0) & ", " &
                                                                "				" & IIf(Val(ugr.Cells("ValidTh").Value & "") = 1, 1, 0) & ", " &
                                                                "				" & IIf(Val(ugr.Cells("ValidFr").Value & "") = 1, 1, 0) & ", " &
                                                                "				" & IIf(Val(ugr.Cells("ValidSa").Value & "") = 1, 1, 0) & ", " &
                                                                "				" & IIf(Val(ugr.Cells("ValidSu").Value & "") = 1, 1, 0) & ", " &
                                                                "				" & iIDStredisko & ", " &
                                                                "				" & iIDDoprava & ", " &
                                                                "				" & iSort & " , " &
                                                                "				" & iWHSOption & ", " &
                                                                "				" & iOrderHourFrom & ", " &
                                                                "				" & iOrderMinuteFrom & ", " &
                                                                "				" & iOrderHour & ", " &
                                                                "				" & iOrderMinute & ", " &
                                                                "				" & IIf(Val(ugr.Cells("Pouzit").Value & "") = 1, 1, 0) & ", " &
                                                                "				" & IIf(Val(ugr.Cells("EnableQtyAlternative").Value & "") = 1, 1, 0) & ", " &
                                                                "				" & IIf(Val(ugr.Cells("EnableTimeAlternative").Value & "") = 1, 1, 0) & "; "
            Next
            ' BeginTransaction uses the command's connection; the DELETE and all INSERTs are sent
            ' as one ExecuteNonQuery under that transaction.
            sqlTran = sqlCommand1.Connection.BeginTransaction()
            sqlCommand1.Transaction = sqlTran
            sqlCommand1.ExecuteNonQuery()
            sqlTran.Commit()

        Catch ex As Exception
            ' A completed transaction reports a null Connection, so this check rolls back only a
            ' transaction that is still open; sqlTran is still Nothing when the failure came
            ' before BeginTransaction.
            If sqlTran IsNot Nothing AndAlso sqlTran.Connection IsNot Nothing Then sqlTran.Rollback()
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Runs on success and on failure, so the command is passed to Close either way.
            Close(sqlCommand1)
        End Try
    End Sub

    ''' <summary>
    ''' Runs for each row as it is initialised. When Pouzit is 1, the limitation and the four time
    ''' cells can be edited and are white; otherwise they are locked and greyed.
    ''' </summary>
    Private Sub grd_InitializeRow(sender As Object, e As InitializeRowEventArgs) Handles grd.InitializeRow
        If e.Row.Cells("Pouzit").Value = 1 Then
            e.Row.Cells("WhsOption").Activation = Activation.AllowEdit
            e.Row.Cells("WhsOption").Appearance.BackColor = Color.White

            e.Row.Cells("OrderHourFrom").Activation = Activation.AllowEdit
            e.Row.Cells("OrderHourFrom").Appearance.BackColor = Color.White
            e.Row.Cells("OrderMinuteFrom").Activation = Activation.AllowEdit
            e.Row.Cells("OrderMinuteFrom").Appearance.BackColor = Color.White

            e.Row.Cells("OrderHour").Activation = Activation.AllowEdit
            e.Row.Cells("OrderHour").Appearance.BackColor = Color.White
            e.Row.Cells("OrderMinute").Activation = Activation.AllowEdit
            e.Row.Cells("OrderMinute").Appearance.BackColor = Color.White
        Else
            ' Locked cells keep their values, and SaveOrderConfigForm still writes them for rows
            ' with Pouzit 0.
            e.Row.Cells("WhsOption").Activation = Activation.NoEdit
            e.Row.Cells("WhsOption").Appearance.BackColor = Color.WhiteSmoke

            e.Row.Cells("OrderHourFrom").Activation = Activation.NoEdit
            e.Row.Cells("OrderHourFrom").Appearance.BackColor = Color.WhiteSmoke
            e.Row.Cells("OrderMinuteFrom").Activation = Activation.NoEdit
            e.Row.Cells("OrderMinuteFrom").Appearance.BackColor = Color.WhiteSmoke

            e.Row.Cells("OrderHour").Activation = Activation.NoEdit
            e.Row.Cells("OrderHour").Appearance.BackColor = Color.WhiteSmoke
            e.Row.Cells("OrderMinute").Activation = Activation.NoEdit
            e.Row.Cells("OrderMinute").Appearance.BackColor = Color.WhiteSmoke
        End If

    End Sub

    ''' <summary>
    ''' Enables Nahoru and Dolu from the selected row's Poradi compared with 1 and the row count.
    ''' Example with four rows: Poradi 1 gives Down only, 4 gives Up only, 2 or 3 gives both.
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

        ' The alternative warehouse and alternative route apply only with the back-order flag set.
        ' They are updated here so every caller of SetTlacitka keeps them in step.
        cboStrediskoAlternativa.Enabled = chkBackOrder.Checked
        cboTrasaAlternativa.Enabled = chkBackOrder.Checked
    End Sub
    ''' <summary>
    ''' Toolbar keys map to the moves: Nahoru moves the selected row up, Dolu moves it down.
    ''' </summary>
    Private Sub IToolbar1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles IToolbar1.ToolClick
        Select Case e.Tool.Key
            Case "Nahoru"
                MoveUp()
            Case "Dolu"
                MoveDown()
        End Select

    End Sub

    ''' <summary>
    ''' The selected row decides which move buttons apply, so they are re-evaluated on each
    ''' selection change.
    ''' </summary>
    Private Sub grd_OnSelectionChange() Handles grd.OnSelectionChange
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Calls SetTlacitka so the two alternative combos are enabled or disabled as soon as the
    ''' back-order checkbox changes.
    ''' </summary>
    Private Sub chkBackOrder_CheckedChanged(sender As Object, e As EventArgs) Handles chkBackOrder.CheckedChanged
        SetTlacitka()
    End Sub
End Class
