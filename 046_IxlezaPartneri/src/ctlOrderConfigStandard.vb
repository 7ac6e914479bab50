' Edits one partner's standard automatic ordering setup. The general back-order options are read
' and written through Partner properties. Each active main-level warehouse has its own grid row
' with ordering days, route, limitation option, an order time window and two alternative flags.
' LoadConfiguration must run first: it stores the partner ID, fills the combo boxes that serve as
' grid editors, loads the grid from SYSTEM_Kontakty_SettingsOrder left-joined onto the warehouse
' list, then sorts by Poradi and renumbers it to 1..N. The Nahoru/Dolu toolbar buttons swap Poradi
' between the selected row and its neighbour, and SetTlacitka enables them by the selected row's
' position. SaveOrderConfigForm deletes the partner's standard-order rows and reinserts every grid
' row in one transaction.
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Core.NETCore.Database
Imports Core.NETCore.Partneri
Imports Core.NETCore.UI
Imports InterfaceDefinition.IConfigurable

''' <summary>
''' Konfigurace automatického standardního objednání na straně dodavatele...
''' </summary>
''' <remarks></remarks>
Public Class ctlOrderConfigStandard

    ''' <summary>
    ''' Partner whose settings are shown, set by LoadConfiguration. Both the load query and
    ''' SaveOrderConfigForm embed it directly in SQL text, so a save before any load would work
    ''' against partner -1.
    ''' </summary>
    Private iIDPartner As Integer = -1

    ''' <summary>
    ''' Must be called before SaveOrderConfigForm. The combos used as grid editors (cboOmezeni here
    ''' and cboDoprava below) are filled before grd.LoadData, so their lists already exist when the
    ''' grid columns are bound to them.
    ''' </summary>
    Public Sub LoadConfiguration(ByVal IDPartner As Integer)

        ' Stored first because every following step, including the SQL text, reads iIDPartner.
        iIDPartner = IDPartner

        ' Clears and refills cboOmezeni, so calling LoadConfiguration again does not duplicate its
        ' items.
        LoadLimitationInfo()

        ' Obecné nastavení auto standard
        chkBackOrder.Checked = Partner.CustomOrder_BasicTakeBO(iIDPartner)
        ' The alternative warehouse list holds main warehouses only, with the partner's stored
        ' alternative stock preselected.
        Core.NETCore.Warehouse.UI.SeznamSkladu(cboStrediskoAlternativa, New Core.NETCore.Warehouse.UI.WarehouseListOptions With {.SelectID = Partner.CustomOrder_BasicIDAlternativeStock(iIDPartner), .JenHlavni = True})
        ' Route combo for back orders, preselected with the partner's stored transport ID and
        ' offering a "<nenastaveno>" entry.
        Core.NETCore.Dopravy.Doprava.ListOfDopravniSluzby(cboTrasaAlternativa, Partner.CustomOrder_BasicIDTransport(iIDPartner), True, False, True, Core.NETCore.Payments.Enums.PaymentTypes.All, "<nenastaveno>", False)
        ' -- Defaultní trasa --
        Core.NETCore.Dopravy.Doprava.ListOfDopravniSluzby(cboDoprava, -1, True, False, True, Core.NETCore.Payments.Enums.PaymentTypes.All, "<nenastaveno>", False)

        '  -- Nastavení jednotlivých položek pro automatické standardní objednávky--
        Dim strSql As String = "SELECT			PROVOZOVNY_CIS_Sklady.ID as IDSklad, " & _
                               "				isnull(Settings.SortIndex, 9999) as Poradi , " & _
                               "				isnull(Settings.ActiveRule,0)  as Pouzit, " & _
                               "				PROVOZOVNY_CIS_Sklady.Number + ' - ' + PROVOZOVNY_CIS_Sklady.Name as Sklad, " & _
                               "				isnull(ValidMo,0) as ValidMo, " & _
                               "				isnull(ValidTu,0) as ValidTu, " & _
                               "				isnull(ValidWe,0) as ValidWe, " & _
                               "				isnull(ValidTh,0) as ValidTh, " & _
                               "				isnull(ValidFr,0) as ValidFr, " & _
                               "				isnull(ValidSa,0) as ValidSa, " & _
                               "				isnull(ValidSu,0) as ValidSu, " & _
                               "				isnull(Settings.IDDoprava,-1) as IDDoprava , " & _
                               "				isnull(Settings.IDWhsOption,0) as WhsOption , " & _
                               "				isnull(Settings.OrderHourFrom,0) as OrderHourFrom, " & _
                               "				isnull(Settings.OrderMinuteFrom,0) as OrderMinuteFrom, " & _
                               "				isnull(Settings.OrderHour,0) as OrderHour, " & _
                               "				isnull(Settings.OrderMinute,0) as OrderMinute, " & _
                               "				isnull(Settings.EnableQtyAlternative,0) as EnableQtyAlternative, " & _
                               "				isnull(Settings.EnableTimeAlternative,0) as EnableTimeAlternative FROM			PROVOZOVNY_CIS_Sklady with (nolock)  " & _
                               "				LEFT JOIN " & _
                               "				(SELECT * FROM SYSTEM_Kontakty_SettingsOrder with (nolock) WHERE IDOrderType=" & CInt(Core.NETCore.Enums.OrderTypes.Standard) & " AND IDPartner=" & iIDPartner & ")  Settings ON Settings.IDSklad=PROVOZOVNY_CIS_Sklady.ID " & _
                               "WHERE			PROVOZOVNY_CIS_Sklady.ID_Level=1 AND " & _
                               "				isnull(PROVOZOVNY_CIS_Sklady.Archivace,0)=0 " & _
                               "				"

        ' Naplnění komponenty
        grd.LoadData(strSql, False)

        ' Ascending sort on Poradi. Warehouses with no stored setting got 9999 from isnull in the
        ' query, so they sort after all configured rows.
        grd.DisplayLayout.Bands(0).SortedColumns.Add("Poradi", False)
        ' Applies the sort so grd.Rows is iterated in Poradi order, which the two renumbering
        ' passes below depend on.
        grd.DisplayLayout.Bands(0).SortedColumns.RefreshSort(False)

        ' Order matters: placeholders are numbered first, then the whole list is compacted.
        ' Example: loaded Poradi 3, 7, 9999, 9999 becomes 3, 7, 8, 9, and then 1, 2, 3, 4.
        UpdateRowSortIndex()
        ' After this every row has a distinct Poradi from 1 to the row count, which MoveUp,
        ' MoveDown, GetRowBySortIndex and SetTlacitka rely on.
        ReseedSortIndex()

        ' Nastavení stavů toolbaru
        SetTlacitka()

    End Sub

    ''' <summary>
    ''' Doplní chybějící řádky SortIndex na aktuální maximální hodnotu + 1
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdateRowSortIndex()
        ' Holds the last Poradi seen, so each placeholder row continues from its predecessor. If
        ' all rows are placeholders, they become 1, 2, 3, and so on.
        Dim i As Integer = 0
        ' Assumes rows are already sorted by Poradi, so all 9999 rows come after the stored ones.
        For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In grd.Rows
            ' 9999 is the isnull default from the load query and marks a warehouse with no stored
            ' SortIndex.
            If r.Cells("Poradi").Value = 9999 Then
                i += 1
                ' Example: rows 2, 5, 9999 become 2, 5, 6.
                r.Cells("Poradi").Value = i
                ' Commits the changed cell to the row's data source.
                r.Update()
            Else
                ' A stored value resets the counter, so gaps between stored values are kept here
                ' and removed only by ReseedSortIndex.
                i = r.Cells("Poradi").Value
            End If
        Next
    End Sub
    ''' <summary>
    ''' Zajistí zpětný reseeding řádků po přesouvání - bez toho se ve vysoké frekvenci přemísťování řádků nahoru dolu 
    ''' může stát, že dojde řádků s nízkým coe
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ReseedSortIndex()
        ' Expected position of the current row, starting at 1, taken from the grid's current row
        ' order.
        Dim i As Integer = 1
        For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In grd.Rows
            ' Only rows whose value differs are written, so an already compact list causes no
            ' updates.
            If r.Cells("Poradi").Value <> i Then
                r.Cells("Poradi").Value = i
                r.Update()
            End If
            ' Advances once per row, whether or not that row needed a change, so the last row ends
            ' with Poradi equal to grd.Rows.Count.
            i += 1
        Next
    End Sub

    ''' <summary>
    ''' Posune aktuální položku na vyšší pozici
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MoveUp()

        ' Position of the selected row. The Nahoru button is enabled only when this is above 1.
        Dim iSortIndex As Integer = grd.SelectedID("Poradi")

        ' The row being moved up.
        Dim rNahoru As Infragistics.Win.UltraWinGrid.UltraGridRow = grd.Selected.Rows(0)
        ' The row currently one position higher, found by value. With compact numbering and a
        ' position above 1 it exists.
        Dim rDolu As Infragistics.Win.UltraWinGrid.UltraGridRow = GetRowBySortIndex(iSortIndex - 1)

        ' Example: the selected row at 3 becomes 2.
        rNahoru.Cells("Poradi").Value -= 1
        ' Commits the new position before the neighbour is changed.
        rNahoru.Update()

        ' The neighbour takes the moved row's new value plus one, its old position, so the example
        ' neighbour goes from 2 to 3 and the numbers stay unique.
        rDolu.Cells("Poradi").Value = rNahoru.Cells("Poradi").Value + 1
        rDolu.Update()

        ' Re-sorts the display on the changed Poradi values, so the moved row shows at its new
        ' place.
        grd.DisplayLayout.Bands(0).SortedColumns.RefreshSort(False)

        ' Re-evaluates the buttons for the new position. For example, a row that reached 1
        ' disables Nahoru.
        SetTlacitka()

    End Sub
    ''' <summary>
    ''' Posune aktuální položku na nižší pozici
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MoveDown()

        ' Position of the selected row. The Dolu button is enabled only when this is below the row
        ' count.
        Dim iSortIndex As Integer = grd.SelectedID("Poradi")

        ' The selected row, which moves down despite the variable name.
        Dim rNahoru As Infragistics.Win.UltraWinGrid.UltraGridRow = grd.Selected.Rows(0)
        ' The row currently one position lower, found by value.
        Dim rDolu As Infragistics.Win.UltraWinGrid.UltraGridRow = GetRowBySortIndex(iSortIndex + 1)

        ' Example: the selected row at 2 becomes 3.
        rNahoru.Cells("Poradi").Value += 1
        ' Commits the moved row first.
        rNahoru.Update()

        ' The neighbour takes the moved row's new value minus one, so the example neighbour goes
        ' from 3 to 2 and no number is shared.
        rDolu.Cells("Poradi").Value = rNahoru.Cells("Poradi").Value - 1
        rDolu.Update()

        ' Re-sorts the display so the swap becomes visible.
        grd.DisplayLayout.Bands(0).SortedColumns.RefreshSort(False)

        ' Refreshes the buttons. For example, a row that reached the last position disables Dolu.
        SetTlacitka()

    End Sub
    ''' <summary>
    ''' Vrátí grid row, který má nastavený požadovaný sort index
    ''' </summary>
    ''' <param name="SortIndex"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetRowBySortIndex(ByVal SortIndex As Integer) As Infragistics.Win.UltraWinGrid.UltraGridRow
        ' Linear scan over all rows, matching by value rather than by grid position.
        For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In grd.Rows
            If r.Cells("Poradi").Value = SortIndex Then
                ' Returns the first matching row. With compact numbering there is only one.
                Return r
            End If
        Next
        ' No row carries that Poradi.
        Return Nothing
    End Function

    ''' <summary>
    ''' Načtení omezujících informací pro auto standard objednávky
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadLimitationInfo()
        ' Clearing first keeps the list free of duplicates when LoadConfiguration runs more than
        ' once.
        cboOmezeni.Items.Clear()
        ' Item values are enum values. The WhsOption column uses this combo as its editor, so
        ' these values are what gets saved as IDWhsOption.
        cboOmezeni.Items.Add(Core.Shared.Objednavky.Enums.CustomOrderLimitationOptions.None, "Bez omezení")
        cboOmezeni.Items.Add(Core.Shared.Objednavky.Enums.CustomOrderLimitationOptions.UnderMin, "Nad minimem")
        cboOmezeni.Items.Add(Core.Shared.Objednavky.Enums.CustomOrderLimitationOptions.AboveMax, "Nad maximem")
    End Sub

    '#################################################################################################################
    '###################################### Nastavení UltraGridu #####################################
    '#################################################################################################################

    Private Sub grd_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grd.CellChange
        ' Writes the row back to its data source on every cell change, instead of waiting for the
        ' row to lose focus.
        e.Cell.Row.Update()
    End Sub

    ''' <summary>
    ''' Runs when the grid builds its layout after LoadData. Columns are looked up by the aliases in
    ''' the load query, so renaming an alias there breaks the lookup here.
    ''' </summary>
    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.Select

        With e.Layout.Bands(0)

            ' The first query column is IDSklad. It is hidden but stays in the row because
            ' SaveOrderConfigForm reads it.
            .Columns(0).Hidden = True

            .Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None

            ' Poradi cannot be edited in the cell. It changes only through MoveUp, MoveDown and
            ' the renumbering on load.
            With .Columns("Poradi")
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
                ' Replaces the right alignment set a few lines above. Center is the alignment in
                ' effect.
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
                .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                ' No sort indicator is shown, since sorting is set from code on Poradi.
                .SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.None

            End With

            ' Pouzit is edited through the chkSloucit checkbox. Its value decides in
            ' grd_InitializeRow whether the limitation and time cells can be edited.
            With .Columns("Pouzit")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                .CellAppearance.BackColor = Color.White
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .EditorComponent = chkSloucit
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

            ' Weekday columns. Each shows a Czech day abbreviation as its caption and uses a
            ' checkbox editor.
            With .Columns("ValidMo")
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

            With .Columns("ValidTu")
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

            With .Columns("ValidWe")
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

            With .Columns("ValidTh")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                .CellAppearance.BackColor = Color.White
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                ' ValidTh, ValidFr, ValidSa and ValidSu reuse the ValidST editor that ValidWe also
                ' uses.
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


            With .Columns("ValidFr")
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

            ' Saturday is tinted to set the weekend apart.
            With .Columns("ValidSa")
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

            ' Sunday gets its own tint.
            With .Columns("ValidSu")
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

            ' Route dropdown backed by cboDoprava, which LoadConfiguration fills with no
            ' preselection. A warehouse without a stored route loads as -1.
            With .Columns("IDDoprava")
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

            ' Warehouse label built in the query as number and name. It selects the row on click
            ' but cannot be edited.
            With .Columns("Sklad")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
                .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
                .CellAppearance.BackColor = Color.WhiteSmoke
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .CellAppearance.ForeColorDisabled = Color.Black
                .Header.Caption = "Sklad"
                .Width = 150
            End With

            ' Limitation dropdown backed by cboOmezeni, with the values added in
            ' LoadLimitationInfo.
            With .Columns("WhsOption")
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

            ' Start of the ordering time window, as a separate hour and minute.
            With .Columns("OrderHourFrom")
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


            With .Columns("OrderMinuteFrom")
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

            ' End of the ordering time window, stored as OrderHour and OrderMinute.
            With .Columns("OrderHour")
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


            With .Columns("OrderMinute")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                .CellAppearance.BackColor = Color.White
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .EditorComponent = nmMinuta
                .Header.Caption = "Minuta" & vbNewLine & "Do"
                .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                .Width = 60
                .MinWidth = 60
                .MaxWidth = 60
            End With

            ' Checkbox for the quantity alternative, saved as EnableQtyAlternative.
            With .Columns("EnableQtyAlternative")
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


            ' Checkbox for the time alternative, saved as EnableTimeAlternative.
            With .Columns("EnableTimeAlternative")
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

        End With

    End Sub

    ''' <summary>
    ''' Builds one SQL batch: a DELETE of the partner's standard-order settings, then one INSERT ...
    ''' SELECT per grid row. The batch runs as a single command inside a transaction, so a failing
    ''' statement rolls back the delete too. The three general Partner properties are written first,
    ''' outside that transaction.
    ''' </summary>
    Public Sub SaveOrderConfigForm()

        Dim objCommand As SqlClient.SqlCommand
        ' Per-row values converted to Integer, so they are embedded in the SQL as plain numbers.
        Dim iDoprava, iSklad, iStr, iWH, hoursF, minutesF, hours, minutes, iPoradi As Integer
        ' Stays Nothing until the batch is fully built, which the rollback guard below relies on.
        Dim objTran As SqlClient.SqlTransaction = Nothing

        objCommand = New SqlClient.SqlCommand
        ' BeginTransaction below needs this connection to be open already.
        objCommand.Connection = Connection
        Try
            ' Uložení obecnýcch informací
            Partner.CustomOrder_BasicIDAlternativeStock(iIDPartner) = cboStrediskoAlternativa.SelectedItem.DataValue
            ' Written straight through the Partner property, so it is not undone if the batch
            ' later fails.
            Partner.CustomOrder_BasicTakeBO(iIDPartner) = chkBackOrder.Checked
            ' Likewise written directly, outside the transaction.
            Partner.CustomOrder_BasicIDTransport(iIDPartner) = cboTrasaAlternativa.SelectedItem.DataValue

            ' The text starts with the DELETE so the inserts replace the partner's rows rather
            ' than adding to them. Every grid row is reinserted, including those with Pouzit 0.
            objCommand.CommandText = "DELETE	" & _
                        "SYSTEM_Kontakty_SettingsOrder  " & _
                        "WHERE IDOrderType=" & CInt(Core.NETCore.Enums.OrderTypes.Standard) & " AND " & _
                        "IDPartner=" & iIDPartner & "; "

            'konstrukce řádku gridu nepokrývá konstrukci tabulky, vložení se řeší z
            'jednotlivých řádků

            'vložení 

            For Each Row As Infragistics.Win.UltraWinGrid.UltraGridRow In grd.Rows

                ' Appending "" turns Nothing or DBNull into a string, and Val then yields 0 for an
                ' empty or non-numeric value.
                iSklad = Val(Row.Cells("IDSklad").Value & "")
                ' IDStredisko is not held in the grid. It is looked up from the warehouse ID for
                ' each row.
                iStr = Warehouse.Sklady.IDStredisko(iSklad)
                ' The cboOmezeni value chosen for the row, or 0 when empty.
                iWH = Val(Row.Cells("WhsOption").Value & "")

                ' The hour and minute values are taken as shown. No range check is done here.
                hoursF = Val(Row.Cells("OrderHourFrom").Value & "")
                minutesF = Val(Row.Cells("OrderMinuteFrom").Value & "")

                hours = Val(Row.Cells("OrderHour").Value & "")
                minutes = Val(Row.Cells("OrderMinute").Value & "")

                ' After load and any moves this is the compact 1..N position. It is saved as
                ' SortIndex, which the next load sorts by.
                iPoradi = Val(Row.Cells("Poradi").Value & "")

                ' -1 is kept when no route is chosen, matching the isnull default in the load
                ' query.
                iDoprava = Val(Row.Cells("IDDoprava").Value & "")

                ' Every IIf flag saves 1 only when Val of the cell is exactly 1. Any other value,
                ' including 0 or empty, saves 0.
                objCommand.CommandText &= "INSERT INTO SYSTEM_Kontakty_SettingsOrder  " & _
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
                    "SELECT  " & CInt(Enums.OrderTypes.Standard) & ", " & _
                    "				" & iIDPartner & ", " & _
                    "				" & iSklad & ", " & _
                    "				" & IIf(Val(Row.Cells("ValidMo").Value & "") = 1, 1, 0) & ", " & _
                    "				" & IIf(Val(Row.Cells("ValidTu").Value & "") = 1, 1, 0) & ", " & _
                    "				" & IIf(Val(Row.Cells("ValidWe").Value & "") = 1, 1, 0) & ", " & _
                    "				" & IIf(Val(Row.Cells("ValidTh").Value & "") = 1, 1, 0) & ", " & _
                    "				" & IIf(Val(Row.Cells("ValidFr").Value & "") = 1, 1, 0) & ", " & _
                    "				" & IIf(Val(Row.Cells("ValidSa").Value & "") = 1, 1, 0) & ", " & _
                    "				" & IIf(Val(Row.Cells("ValidSu").Value & "") = 1, 1, 0) & ", " & _
                    "				" & iStr & ", " & _
                    "				" & iDoprava & ", " & _
                    "				" & iPoradi & " , " & _
                    "				" & iWH & ", " & _
                    "				" & hoursF & ", " & _
                    "				" & minutesF & ", " & _
                    "				" & hours & ", " & _
                    "				" & minutes & ", " & _
                    "				" & IIf(Val(Row.Cells("Pouzit").Value & "") = 1, 1, 0) & ", " & _
                    "				" & IIf(Val(Row.Cells("EnableQtyAlternative").Value & "") = 1, 1, 0) & ", " & _
                    "				" & IIf(Val(Row.Cells("EnableTimeAlternative").Value & "") = 1, 1, 0) & "; "

            Next

            ' Begun only after the whole batch is built, so an exception while building leaves
            ' objTran as Nothing and nothing needs rolling back.
            objTran = objCommand.Connection.BeginTransaction()
            objCommand.Transaction = objTran
            ' A single round trip runs the DELETE and all INSERT statements.
            objCommand.ExecuteNonQuery()
            ' The new settings become visible only at commit. Until then the old rows stay in
            ' place for other readers within the transaction's isolation.
            objTran.Commit()

        Catch ex As Exception
            ' A SqlTransaction's Connection becomes Nothing once it is committed or rolled back,
            ' so this guard skips a transaction that has already completed.
            If objTran IsNot Nothing AndAlso objTran.Connection IsNot Nothing Then objTran.Rollback()
            ' The exception is handled here and not rethrown, so the caller gets no sign that the
            ' save failed.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Runs after success and failure alike.
            Close(objCommand)
        End Try
    End Sub

    ''' <summary>
    ''' Sets per-row editability from Pouzit. Limitation and time-window cells are editable on white
    ''' only when Pouzit is 1, otherwise disabled on grey. Days, route and alternative flags are not
    ''' affected.
    ''' </summary>
    Private Sub grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grd.InitializeRow

        ' Pouzit is never null after load, because the query defaults it to 0.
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
            ' Disabled cells keep their values, and SaveOrderConfigForm still saves them.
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

    '#################################################################################################################
    '###################################################### TOOBARY ##################################################
    '#################################################################################################################

    Private Sub SetTlacitka()


        ' No selection, so neither move is possible.
        If grd.Selected.Rows.Count = 0 Then

            ' Both move buttons are turned off.
            IToolbar1.Tools("Nahoru").SharedProps.Enabled = False
            IToolbar1.Tools("Dolu").SharedProps.Enabled = False

        ElseIf grd.Selected.Rows(0).Cells("Poradi").Value = 1 Then

            ' The first position cannot move up.
            IToolbar1.Tools("Nahoru").SharedProps.Enabled = False
            IToolbar1.Tools("Dolu").SharedProps.Enabled = True

        ElseIf grd.Selected.Rows(0).Cells("Poradi").Value = grd.Rows.Count Then

            ' The last position, equal to the row count under compact numbering, cannot move down.
            IToolbar1.Tools("Nahoru").SharedProps.Enabled = True
            IToolbar1.Tools("Dolu").SharedProps.Enabled = False

        ElseIf grd.Selected.Rows(0).Cells("Poradi").Value > 1 And grd.Selected.Rows(0).Cells("Poradi").Value < grd.Rows.Count Then

            ' A middle row can move either way.
            IToolbar1.Tools("Nahoru").SharedProps.Enabled = True
            IToolbar1.Tools("Dolu").SharedProps.Enabled = True

        Else

            ' Covers any Poradi outside 1..row count.
            IToolbar1.Tools("Nahoru").SharedProps.Enabled = False
            IToolbar1.Tools("Dolu").SharedProps.Enabled = False

        End If


        ' The alternative warehouse and route combos can be used only while back orders are
        ' enabled.
        cboStrediskoAlternativa.Enabled = chkBackOrder.Checked
        cboTrasaAlternativa.Enabled = chkBackOrder.Checked
    End Sub

    ''' <summary>
    ''' Toolbar dispatch by tool key. Keys other than Nahoru and Dolu are ignored.
    ''' </summary>
    Private Sub IToolbar1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles IToolbar1.ToolClick

        ' The keys must match those used in SetTlacitka.
        Select Case e.Tool.Key
            Case "Nahoru"
                MoveUp()

            Case "Dolu"
                MoveDown()
        End Select

    End Sub

    '#################################################################################################################
    '################################################ OSTATNI EVENTY #################################################
    '#################################################################################################################

    Private Sub grd_OnSelectionChange() Handles grd.OnSelectionChange
        ' A change of the selected row can change which move buttons apply.
        SetTlacitka()
    End Sub

    Private Sub chkBackOrder_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBackOrder.CheckedChanged
        ' Updates whether the alternative warehouse and route combos are enabled, through the last
        ' lines of SetTlacitka.
        SetTlacitka()
    End Sub

End Class
