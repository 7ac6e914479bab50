' Sets up the warehouse wizard's data grid when its layout is initialized, moves between rows
' while staying in edit mode, filters rows by a priority threshold and shows stock value totals.
' The layout handler arranges the first band into a fixed general group, one group for each
' warehouse id returned by GetSklady, and a group of other information. While doing so it also
' refills the two warehouse list views, using item keys that match the group keys. The priority
' trackbar drives ShowPreferencess, which shows or hides data rows. ShowStockValue resets two
' shared sum fields, lets an overload walk the rows, and then writes the three value labels.
Imports Infragistics.Win.UltraWinGrid
Imports Core
Imports Core.NETCore
Imports Infragistics.Win.UltraWinListView
Imports Ixleza
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinToolbars
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinEditors
Imports Ixleza.Tecdoc

Partial Public Class WHSWizard
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Runs whenever the grid raises InitializeLayout, which can happen more than once for the same
    ''' grid. Groups are therefore created only when their key is missing, while column settings are
    ''' simply applied again. Every column is looked up by key, so the bound data must contain every
    ''' listed column, including the per-warehouse set for each id that GetSklady returns.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GrdData.InitializeLayout
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        ' This view style is provisional; the end of this handler replaces it according to the
        ' GroupRow toolbar button.
        e.Layout.ViewStyleBand = ViewStyleBand.OutlookGroupBy

        With e.Layout
            .GroupByBox.Style = GroupByBoxStyle.Compact
            .GroupByBox.ButtonBorderStyle = Infragistics.Win.UIElementBorderStyle.RaisedSoft
            .GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            .GroupByBox.Appearance.BackColor = Color.White
            .GroupByBox.Appearance.BackColor2 = Color.WhiteSmoke
            .GroupByBox.Appearance.BackGradientStyle = GradientStyle.ForwardDiagonal
            .GroupByBox.PromptAppearance.BackColor = Color.Transparent
            .GroupByBox.PromptAppearance.BorderColor = Color.Gainsboro

            .GroupByBox.PromptAppearance.ForeColor = Color.DimGray
            ' Summary rows stay pinned at the bottom of the grid instead of scrolling with the
            ' data rows.
            .Override.SummaryDisplayArea = SummaryDisplayAreas.BottomFixed
        End With

        Dim MainBand As UltraGridBand = e.Layout.Bands(0)

        'skupina s informacemi o zbozi
        If Not MainBand.Groups.Exists("BASICINFO") Then
            MainBand.Groups.Add("BASICINFO", "Obecné")
            ' Marking the group header fixed keeps the general columns in place while the
            ' warehouse groups scroll horizontally.
            MainBand.Groups("BASICINFO").Header.FixedHeaderIndicator = FixedHeaderIndicator.FixedRight
            MainBand.Groups("BASICINFO").Header.Fixed = True
        End If

        With MainBand.Columns("ID")
            .Hidden = True
            .Group = e.Layout.Bands(0).Groups("BASICINFO")
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .CellClickAction = CellClickAction.EditAndSelectText
        End With


        With MainBand.Columns("KodSkupiny")
            .Header.Caption = "Číslo skupiny"
            .Group = e.Layout.Bands(0).Groups("BASICINFO")
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .CellClickAction = CellClickAction.EditAndSelectText
        End With

        With MainBand.Columns("Vyrobce")
            .Header.Caption = "Výrobce"
            .Group = e.Layout.Bands(0).Groups("BASICINFO")
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .CellClickAction = CellClickAction.EditAndSelectText
        End With

        ' Priority and IsNewInfo show only an icon in the header, and setting Width, MinWidth and
        ' MaxWidth all to 30 stops them from being resized. Priority is also the value that
        ' ShowPreferencess compares with the trackbar.
        With MainBand.Columns("Priority")
            .Header.Caption = ""
            .Header.Appearance.Image = My.Resources.flag_blue_16
            .Group = e.Layout.Bands(0).Groups("BASICINFO")
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .Width = 30
            .MinWidth = 30
            .MaxWidth = 30
            .CellAppearance.TextHAlign = HAlign.Center
            .CellAppearance.BackColor = Color.WhiteSmoke
            .CellClickAction = CellClickAction.EditAndSelectText
        End With

        With MainBand.Columns("IsNewInfo")
            .Header.Caption = ""
            .Header.Appearance.Image = My.Resources.news_16
            .Group = e.Layout.Bands(0).Groups("BASICINFO")
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .Width = 30
            .MinWidth = 30
            .MaxWidth = 30
            .CellAppearance.TextHAlign = HAlign.Center
            .CellAppearance.BackColor = Color.WhiteSmoke
            .CellClickAction = CellClickAction.EditAndSelectText
        End With

        ' Format #0.00 always shows two decimals and at least one integer digit; for example, 7
        ' becomes 7.00 and 0.456 becomes 0.46. The quantity columns of each warehouse group use
        ' the same format.
        With MainBand.Columns("MJSklad_Total")
            ' The newline followed by a space gives this caption a second, blank line, so its
            ' header is as tall as the two-line captions beside it.
            .Header.Caption = "Prodej" & vbNewLine & " "
            .Group = e.Layout.Bands(0).Groups("BASICINFO")
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Format = "#0.00"
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .CellAppearance.BackColor = Color.White
            .CellClickAction = CellClickAction.EditAndSelectText
        End With

        With MainBand.Columns("MJSklad_TotalReplacing")
            .Header.Caption = "Prodej" & vbNewLine & "(záměny)"
            .Group = e.Layout.Bands(0).Groups("BASICINFO")
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Format = "#0.00"
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .CellAppearance.BackColor = Color.White
            .CellClickAction = CellClickAction.EditAndSelectText
        End With

        With MainBand.Columns("MJSklad_OnStock")
            .Header.Caption = "Skladem" & vbNewLine
            .Group = e.Layout.Bands(0).Groups("BASICINFO")
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Format = "#0.00"
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .CellAppearance.BackColor = Color.White
            .CellClickAction = CellClickAction.EditAndSelectText
        End With


        ' GetSklady supplies the warehouse ids. Each id produces a list item in both list views, a
        ' band group, and a block of columns whose keys end in that id.
        Dim Sklady As List(Of Integer) = GetSklady()

        ' Both list views are emptied first so that running the layout again does not add the same
        ' warehouses twice. An empty image size removes the space reserved for item images.
        lstGroups.Items.Clear()
        lstGroups.ViewSettingsDetails.ImageSize = System.Drawing.Size.Empty

        lstSyncGroups.Items.Clear()
        lstSyncGroups.ViewSettingsDetails.ImageSize = System.Drawing.Size.Empty


        For Each i As Integer In Sklady

            ' Items in both lists use the key WHS_ plus the id, which is the same key as the band
            ' group created below, so each item can be matched to its grid group; for id 3 the key
            ' is WHS_3. Warehouses start checked in lstGroups and unchecked in lstSyncGroups.
            Dim sklad As UltraListViewItem = lstGroups.Items.Add("WHS_" & i, Global.Core.NETCore.Warehouse.Sklady.Name(i, True))
            sklad.CheckState = System.Windows.Forms.CheckState.Checked

            Dim skladSync As UltraListViewItem = lstSyncGroups.Items.Add("WHS_" & i, Global.Core.NETCore.Warehouse.Sklady.Name(i, True))
            skladSync.CheckState = System.Windows.Forms.CheckState.Unchecked


            If Not MainBand.Groups.Exists("WHS_" & i) Then
                MainBand.Groups.Add("WHS_" & i, Global.Core.NETCore.Warehouse.Sklady.Name(i, True))
                MainBand.Groups("WHS_" & i).Header.Appearance.Image = My.Resources.folder_directory_24
            End If

            'declarations
            Dim col As UltraGridColumn

            ' Per-warehouse columns are found by a base name followed by the id, so for id 3 this
            ' loop expects MJSklad_3, PocetSklad_3, MJSkladNahrady_3 and so on. Appending the
            ' empty string leaves the key unchanged.
            col = MainBand.Columns("MJSklad_" & i & "")
            col.Header.Caption = "Prodej" & vbNewLine & " "
            col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            col.Format = "#0.00"
            col.Group = e.Layout.Bands(0).Groups("WHS_" & i)
            col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            col.CellAppearance.BackColor = Color.White
            col.CellClickAction = CellClickAction.EditAndSelectText

            col = MainBand.Columns("PocetSklad_" & i & "")
            col.Header.Caption = "Počet" & vbNewLine & " "
            col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            col.Format = "#0.00"
            col.Group = e.Layout.Bands(0).Groups("WHS_" & i)
            col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            col.CellAppearance.BackColor = Color.White
            col.CellClickAction = CellClickAction.EditAndSelectText


            col = MainBand.Columns("MJSkladNahrady_" & i & "")
            col.Header.Caption = "Prodej" & vbNewLine & "(záměny)"
            col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            col.Format = "#0.00"
            col.Group = e.Layout.Bands(0).Groups("WHS_" & i)
            col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            col.CellAppearance.BackColor = Color.White
            col.CellAppearance.ForeColor = Color.DimGray
            col.CellClickAction = CellClickAction.EditAndSelectText


            col = MainBand.Columns("PocetSkladNahrady_" & i & "")
            col.Header.Caption = "Počet" & vbNewLine & "(záměny)"
            col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            col.Format = "#0.00"
            col.Group = e.Layout.Bands(0).Groups("WHS_" & i)
            col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            col.CellAppearance.BackColor = Color.White
            col.CellAppearance.ForeColor = Color.DimGray
            col.CellClickAction = CellClickAction.EditAndSelectText


            col = MainBand.Columns("MJSkladem_" & i & "")
            col.Header.Caption = "Skladem" & vbNewLine
            col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            col.Format = "#0.00"
            col.Group = e.Layout.Bands(0).Groups("WHS_" & i)
            col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            col.CellAppearance.BackColor = Color.White
            col.CellAppearance.ForeColor = Color.DimGray
            col.CellClickAction = CellClickAction.EditAndSelectText

            ' Min and Max are edited through the shared UltraNumericEditor1 with its buttons never
            ' shown. Unlike the neighbouring columns, they keep the grid's default cell click
            ' action.
            col = MainBand.Columns("Min_" & i & "")
            col.Header.Caption = "Min"
            col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            col.Format = "#0.00"
            col.Group = e.Layout.Bands(0).Groups("WHS_" & i)
            col.EditorComponent = UltraNumericEditor1 ' nastaveni editoru
            col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Never
            col.CellActivation = Activation.AllowEdit

            ' MinOrig and MaxOrig are set to NoEdit and locked at 70 pixels wide, so their values
            ' appear beside the editable Min and Max but cannot be changed from the grid.
            col = MainBand.Columns("MinOrig_" & i & "")
            col.Header.Caption = "Min" & vbNewLine & "(aktivní)"
            col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            col.Format = "#0.00"
            col.Group = e.Layout.Bands(0).Groups("WHS_" & i)
            col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            col.CellAppearance.BackColor = Color.White
            col.CellAppearance.ForeColor = Color.DimGray
            col.Width = 70
            col.MinWidth = 70
            col.MaxWidth = 70
            col.CellClickAction = CellClickAction.EditAndSelectText

            col = MainBand.Columns("Max_" & i & "")
            col.Header.Caption = "Max"
            col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            col.Format = "#0.00"
            col.Group = e.Layout.Bands(0).Groups("WHS_" & i)
            col.CellActivation = Activation.AllowEdit
            col.EditorComponent = UltraNumericEditor1 ' nastaveni editoru
            col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Never

            col = MainBand.Columns("MaxOrig_" & i & "")
            col.Header.Caption = "Max" & vbNewLine & "(aktivní)"
            col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            col.Format = "#0.00"
            col.Group = e.Layout.Bands(0).Groups("WHS_" & i)
            col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            col.CellAppearance.BackColor = Color.White
            col.CellAppearance.ForeColor = Color.DimGray
            col.Width = 70
            col.MinWidth = 70
            col.MaxWidth = 70
            col.CellClickAction = CellClickAction.EditAndSelectText

            ' NCSklad and PCSklad are hidden but still placed in the warehouse group. They and the
            ' two per-unit price columns use the format # ### ##0.00, whose literal spaces
            ' separate groups of three digits in large values, so 1234567 shows as 1 234 567.00.
            col = MainBand.Columns("NCSklad_" & i & "")
            col.Hidden = True
            col.Header.Caption = "NC" & vbNewLine & "(celkem)"
            col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            col.Format = "# ### ##0.00"
            col.Group = e.Layout.Bands(0).Groups("WHS_" & i)
            col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            col.CellClickAction = CellClickAction.EditAndSelectText


            col = MainBand.Columns("PCSklad_" & i & "")
            col.Hidden = True
            col.Header.Caption = "PC" & vbNewLine & "(celkem)"
            col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            col.Format = "# ### ##0.00"
            col.Group = e.Layout.Bands(0).Groups("WHS_" & i)
            col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            col.CellClickAction = CellClickAction.EditAndSelectText

            col = MainBand.Columns("CenaMJPoSleve_" & i & "")
            col.Header.Caption = "NC" & vbNewLine & "(MJ)"
            col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            col.Format = "# ### ##0.00"
            col.Group = e.Layout.Bands(0).Groups("WHS_" & i)
            col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            col.CellClickAction = CellClickAction.EditAndSelectText

            col = MainBand.Columns("CenaMJNakup_" & i & "")
            col.Header.Caption = "PC" & vbNewLine & "(MJ)"
            col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            col.Format = "# ### ##0.00"
            col.Group = e.Layout.Bands(0).Groups("WHS_" & i)
            col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            col.CellClickAction = CellClickAction.EditAndSelectText

            'WHS tlačítka
            col = MainBand.Columns("OpenPK" & i)
            ' This button column is keyed OpenPK plus the id with no underscore, so for id 3 it is
            ' OpenPK3. It is fixed at 20 pixels, shows its icon through CellButtonAppearance, and
            ' has row filtering turned off.
            col.Header.Caption = ""
            col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            col.Width = 20
            col.MinWidth = 20
            col.MaxWidth = 20
            col.Group = e.Layout.Bands(0).Groups("WHS_" & i)
            col.Style = ColumnStyle.Button
            col.CellButtonAppearance.Image = My.Resources.Shortcut_16
            col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Never
            col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            col.CellButtonAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            col.AllowRowFiltering = DefaultableBoolean.False

        Next

        'ostatni info
        If Not MainBand.Groups.Exists("OHERINFO") Then
            ' OHERINFO is the key that every column assignment below looks up, so it must stay
            ' identical in the Exists check, the Add call and each Groups lookup.
            MainBand.Groups.Add("OHERINFO", "Ostatní")
        End If
        ' Unlike the warehouse columns, PocetDodavatelu gets no numeric format and is centred
        ' rather than right-aligned.
        With MainBand.Columns("PocetDodavatelu")
            .Header.Caption = "Počet" & vbNewLine & "dodavatelů"
            .Group = e.Layout.Bands(0).Groups("OHERINFO")
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .CellClickAction = CellClickAction.EditAndSelectText
        End With


        With MainBand.Columns("IdentifA")
            .Header.Caption = "I A"
            .Width = 35

            .Group = e.Layout.Bands(0).Groups("OHERINFO")
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .CellClickAction = CellClickAction.EditAndSelectText
        End With

        With MainBand.Columns("IdentifB")
            .Header.Caption = "I B"
            .Width = 35

            .Group = e.Layout.Bands(0).Groups("OHERINFO")
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .CellClickAction = CellClickAction.EditAndSelectText
        End With

        With MainBand.Columns("IdentifC")
            .Header.Caption = "I C"
            .Width = 35
            .Group = e.Layout.Bands(0).Groups("OHERINFO")
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .CellClickAction = CellClickAction.EditAndSelectText
        End With

        With MainBand.Columns("Nazev")
            .Header.Caption = "Název"
            .Group = e.Layout.Bands(0).Groups("OHERINFO")
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .CellClickAction = CellClickAction.EditAndSelectText
        End With
        With MainBand.Columns("Sortiment")
            .Header.Caption = "Sortiment"
            .Group = e.Layout.Bands(0).Groups("OHERINFO")
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .CellClickAction = CellClickAction.EditAndSelectText
        End With

        With MainBand.Columns("ProduktPodskupina")
            .Header.Caption = "Podskupina"
            .Group = e.Layout.Bands(0).Groups("OHERINFO")
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .CellClickAction = CellClickAction.EditAndSelectText
        End With

        With MainBand.Columns("ProduktSkupina")
            .Header.Caption = "Skupina"
            .Group = e.Layout.Bands(0).Groups("OHERINFO")
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .CellClickAction = CellClickAction.EditAndSelectText
        End With

        ' The final view style follows the GroupRow state button: when it is checked the Outlook
        ' group-by box is kept, otherwise the standard view is used. The tool must be a
        ' StateButtonTool or the cast throws.
        If CType(UltraToolbarsManager1.Tools("GroupRow"), StateButtonTool).Checked Then
            e.Layout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
        Else
            e.Layout.ViewStyleBand = ViewStyleBand.Standard
        End If

    End Sub

    ''' <summary>
    ''' Up, Down and Enter each move the active row while keeping the grid in edit mode, and Enter
    ''' behaves like Down. Other keys get no special handling here.
    ''' </summary>
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdData.KeyDown
        Select Case e.KeyCode
            Case Keys.Up


                ' Leaving edit mode first closes the current cell before the active row changes.
                ' The EnterEditMode call below then opens whichever cell is active after the move.
                Me.GrdData.PerformAction(UltraGridAction.ExitEditMode, False, False)

                Me.GrdData.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.AboveRow, False, False)
                ' Marking the key as handled stops the grid from adding its own handling of the
                ' same key on top of this move.
                e.Handled = True

                Me.GrdData.PerformAction(UltraGridAction.EnterEditMode, False, False)


            Case Keys.Down


                Me.GrdData.PerformAction(UltraGridAction.ExitEditMode, False, False)

                Me.GrdData.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowRow, False, False)
                e.Handled = True

                Me.GrdData.PerformAction(UltraGridAction.EnterEditMode, False, False)


            ' Enter repeats the Down sequence exactly, so pressing it in edit mode moves to the
            ' next row instead of only committing the cell.
            Case Keys.Enter


                Me.GrdData.PerformAction(UltraGridAction.ExitEditMode, False, False)

                Me.GrdData.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowRow, False, False)
                e.Handled = True

                Me.GrdData.PerformAction(UltraGridAction.EnterEditMode, False, False)


        End Select
    End Sub

    ''' <summary>
    ''' Any change of the trackbar reapplies the priority filter to every data row.
    ''' </summary>
    Private Sub tbPriority_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbPriority.ValueChanged
        ShowPreferencess()
    End Sub

    ''' <summary>
    ''' Shows rows whose Priority is at least the trackbar value and hides the rest.
    ''' GetAllNonGroupByRows returns the data rows even when they sit inside group-by rows, so the
    ''' filter works whether or not the grid is grouped.
    ''' </summary>
    Private Sub ShowPreferencess()
        ' BeginUpdate and EndUpdate bracket the loop so the grid does not repaint once for each
        ' row it hides or shows.
        Me.GrdData.BeginUpdate()

        For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In Me.GrdData.Rows.GetAllNonGroupByRows()
            ' Appending an empty string turns a null or DBNull cell into text, and Val of empty
            ' text is 0, so rows without a priority are hidden whenever the trackbar is above 0.
            ' For example, with the trackbar at 2, a row with priority 3 stays visible and a row
            ' with priority 1 is hidden.
            If Val(row.Cells("Priority").Value & "") >= Me.tbPriority.Value Then
                row.Hidden = False
            Else
                row.Hidden = True
            End If
        Next

        Me.GrdData.EndUpdate()
    End Sub

    ''' <summary>
    ''' Recomputes the base and new stock value totals and shows both, plus their difference, in the
    ''' value labels.
    ''' </summary>
    Private Sub ShowStockValue()
        ' Both sums are shared fields that are reset here so the row-walking overload called next
        ' starts from zero. The labels then show whatever totals that overload leaves in them.
        SumOfBase = 0
        SumOfNew = 0

        ShowStockValue(GrdData.Rows)

        lblValueBase.Text = Format(SumOfBase, "# ### ##0.00")
        lblValueNew.Text = Format(SumOfNew, "# ### ##0.00")
        ' Only a positive difference gets a leading plus; a negative one already carries a minus
        ' from Format, and zero gets no sign. For example, a new sum of 1200 against a base of
        ' 1000 shows 200 with a plus, while 800 against 1000 shows 200 with a minus.
        If (SumOfNew - SumOfBase) > 0 Then
            lblValueDifference.Text = "+" & Format(SumOfNew - SumOfBase, "# ### ##0.00")
        Else
            lblValueDifference.Text = Format(SumOfNew - SumOfBase, "# ### ##0.00")
        End If

    End Sub


End Class
