' Lays out the product grid grdNahrady when it is bound and toggles the detail panel under it. The
' layout handler puts the general product columns in a fixed "BASICINFO" group, adds one column
' group per warehouse ID returned by GetSklady(), and ends with an "OHERINFO" group of descriptive
' columns. Columns are looked up by key, so the bound data must already contain every column named
' here, including the per-warehouse ones built from each ID. The btnHide handler switches between
' DetailHide and DetailShow, which share the DetailHidden flag and the saved DetailHeight. The
' toolbar search event reloads the data through Nacist.
Imports Core.NETCore.Warehouse, Core.NETCore.Globals, Core.NETCore.Synchronizace
Partial Public Class WHSWizard
    Inherits Ixleza.Controls.IForm

    Private Sub GrdNahrady_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grdNahrady.InitializeLayout
        ' Clicking a cell selects it rather than entering edit mode, which fits the read-only
        ' columns below.
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        ' OutlookGroupBy shows the group-by box, where the user can drag column headers to group
        ' rows.
        e.Layout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        With e.Layout
            .GroupByBox.Style = Infragistics.Win.UltraWinGrid.GroupByBoxStyle.Compact
            .GroupByBox.ButtonBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
            .GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            .GroupByBox.Appearance.BackColor = Color.White
            .GroupByBox.Appearance.BackColor2 = Color.WhiteSmoke
            .GroupByBox.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
            .GroupByBox.PromptAppearance.BackColor = Color.Transparent
            .GroupByBox.PromptAppearance.BorderColor = Color.Gainsboro
            .GroupByBox.PromptAppearance.ForeColor = Color.DimGray
            ' The two flags are combined with Or, so summaries appear both in group-by rows and in
            ' a fixed area at the bottom of the grid.
            .Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows Or Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
        End With

        With e.Layout.Bands(0)
            ' Informace o produktu
            If Not (.Groups.Exists("BASICINFO")) Then
                ' Runs only when the group is absent. InitializeLayout can fire again when the
                ' grid is rebound, and the check keeps the same group key from being added a
                ' second time.
                .Groups.Add("BASICINFO", "Obecné")
                ' Fixing the group header keeps the general product columns in view while the wide
                ' per-warehouse groups scroll horizontally, and the image indicator lets the user
                ' fix or unfix the group.
                .Groups("BASICINFO").Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Image
                .Groups("BASICINFO").Header.Fixed = True
            End If
            ' ID produktu
            With .Columns("ID")
                ' The ID column stays in the band and in its group for row identification but is
                ' not shown to the user.
                .Hidden = True
                .Group = e.Layout.Bands(0).Groups("BASICINFO")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            End With
            ' Kod skupiny
            With .Columns("KodSkupiny")
                .Header.Caption = "Číslo skupiny"
                .Group = e.Layout.Bands(0).Groups("BASICINFO")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            End With
            ' Výrobce
            With .Columns("Vyrobce")
                .Header.Caption = "Výrobce"
                .Group = e.Layout.Bands(0).Groups("BASICINFO")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            End With
            ' Prioritní produkt
            With .Columns("Priority")
                .Header.Caption = ""
                ' The header shows only an icon with an empty caption, which is why the column is
                ' pinned to a narrow fixed width below.
                .Header.Appearance.Image = My.Resources.flag_blue_16
                .Group = e.Layout.Bands(0).Groups("BASICINFO")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                ' Setting Width, MinWidth and MaxWidth to the same value locks the column at 30
                ' pixels so the user cannot resize it.
                .Width = 30
                .MinWidth = 30
                .MaxWidth = 30
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .CellAppearance.BackColor = Color.WhiteSmoke
            End With
            ' Novinka
            With .Columns("IsNewInfo")
                .Header.Caption = ""
                .Header.Appearance.Image = My.Resources.news_16
                .Group = e.Layout.Bands(0).Groups("BASICINFO")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Width = 30
                .MinWidth = 30
                .MaxWidth = 30
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .CellAppearance.BackColor = Color.WhiteSmoke
            End With
            ' Globální prodejní cena
            With .Columns("MJSklad_Total")
                ' vbNewLine splits the caption over two header lines.
                .Header.Caption = "Prodej" & vbNewLine & " - centrální sklad"
                .Group = e.Layout.Bands(0).Groups("BASICINFO")
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                ' "#0.00" always shows two decimals and at least one integer digit: 3.456 displays
                ' as 3.46 and 0.5 as 0.50, using the current culture's decimal separator.
                .Format = "#0.00"
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .CellAppearance.BackColor = Color.White
            End With
            ' Builds one column group for each warehouse ID. The keys combine a fixed prefix with
            ' the ID, so for ID 5 the group is "WHS_5" and the price column is "MJSklad_5"; all of
            ' them must exist in the data source.
            For Each iSkladID As Integer In GetSklady()
                ' Same guard as for BASICINFO, so a repeated layout pass reuses the existing
                ' warehouse group instead of adding it again.
                If Not (.Groups.Exists("WHS_" & iSkladID)) Then
                    ' The group caption comes from Sklady.Name for this ID, and the header gets a
                    ' folder icon.
                    .Groups.Add("WHS_" & iSkladID, Sklady.Name(iSkladID, True))
                    .Groups("WHS_" & iSkladID).Header.Appearance.Image = My.Resources.folder_directory_24
                End If
                Dim uPrice As Infragistics.Win.UltraWinGrid.UltraGridColumn = .Columns("MJSklad_" & iSkladID & "")
                ' Every warehouse group uses the same short caption for this column; the group
                ' header above it supplies the warehouse name.
                uPrice.Header.Caption = "Prodej" & vbNewLine & " "
                uPrice.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                uPrice.Format = "#0.00"
                uPrice.Group = e.Layout.Bands(0).Groups("WHS_" & iSkladID)
                uPrice.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                uPrice.CellAppearance.BackColor = Color.White
                Dim uPocet As Infragistics.Win.UltraWinGrid.UltraGridColumn = .Columns("PocetSklad_" & iSkladID & "")
                uPocet.Header.Caption = "Počet" & vbNewLine & " "
                uPocet.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                uPocet.Format = "#0.00"
                uPocet.Group = e.Layout.Bands(0).Groups("WHS_" & iSkladID)
                uPocet.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                uPocet.CellAppearance.BackColor = Color.White
                Dim uMin As Infragistics.Win.UltraWinGrid.UltraGridColumn = .Columns("Min_" & iSkladID & "")
                uMin.Header.Caption = "Min"
                uMin.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                uMin.Format = "#0.00"
                uMin.Group = e.Layout.Bands(0).Groups("WHS_" & iSkladID)
                uMin.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                ' MinOrig and MaxOrig are captioned as the active minimum and maximum. They are
                ' fully formatted but hidden, and they keep the fixed 70-pixel width and grey text
                ' for when they are shown.
                Dim uMinOrig As Infragistics.Win.UltraWinGrid.UltraGridColumn = .Columns("MinOrig_" & iSkladID & "")
                uMinOrig.Header.Caption = "Min" & vbNewLine & "(aktivní)"
                uMinOrig.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                uMinOrig.Format = "#0.00"
                uMinOrig.Group = e.Layout.Bands(0).Groups("WHS_" & iSkladID)
                uMinOrig.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                uMinOrig.CellAppearance.BackColor = Color.White
                uMinOrig.CellAppearance.ForeColor = Color.DimGray
                uMinOrig.Width = 70
                uMinOrig.MinWidth = 70
                uMinOrig.MaxWidth = 70
                uMinOrig.Hidden = True
                Dim uMax As Infragistics.Win.UltraWinGrid.UltraGridColumn = .Columns("Max_" & iSkladID & "")
                uMax.Header.Caption = "Max"
                uMax.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                uMax.Format = "#0.00"
                uMax.Group = e.Layout.Bands(0).Groups("WHS_" & iSkladID)
                uMax.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                uMax.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                Dim uMaxOrig As Infragistics.Win.UltraWinGrid.UltraGridColumn = .Columns("MaxOrig_" & iSkladID & "")
                uMaxOrig.Header.Caption = "Max" & vbNewLine & "(aktivní)"
                uMaxOrig.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                uMaxOrig.Format = "#0.00"
                uMaxOrig.Group = e.Layout.Bands(0).Groups("WHS_" & iSkladID)
                uMaxOrig.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                uMaxOrig.CellAppearance.BackColor = Color.White
                uMaxOrig.CellAppearance.ForeColor = Color.DimGray
                uMaxOrig.Width = 70
                uMaxOrig.MinWidth = 70
                uMaxOrig.MaxWidth = 70
                uMaxOrig.Hidden = True
                ' The NC and PC totals are hidden by default but keep their captions, format and
                ' group so they display correctly if made visible.
                Dim uNCCelkem As Infragistics.Win.UltraWinGrid.UltraGridColumn = .Columns("NCSklad_" & iSkladID & "")
                uNCCelkem.Hidden = True
                uNCCelkem.Header.Caption = "NC" & vbNewLine & "(celkem)"
                uNCCelkem.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                ' In this format the spaces are literal characters, so 1234567.5 displays as "1
                ' 234 567.50", with digits grouped in threes.
                uNCCelkem.Format = "# ### ##0.00"
                uNCCelkem.Group = e.Layout.Bands(0).Groups("WHS_" & iSkladID)
                uNCCelkem.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                Dim uPCCelkem As Infragistics.Win.UltraWinGrid.UltraGridColumn = .Columns("PCSklad_" & iSkladID & "")
                uPCCelkem.Hidden = True
                uPCCelkem.Header.Caption = "PC" & vbNewLine & "(celkem)"
                uPCCelkem.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                uPCCelkem.Format = "# ### ##0.00"
                uPCCelkem.Group = e.Layout.Bands(0).Groups("WHS_" & iSkladID)
                uPCCelkem.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                ' The per-unit NC column reads from CenaMJPoSleve_ and the per-unit PC column from
                ' CenaMJNakup_, so the key prefixes differ from the captions.
                Dim uNC As Infragistics.Win.UltraWinGrid.UltraGridColumn = .Columns("CenaMJPoSleve_" & iSkladID & "")
                uNC.Header.Caption = "NC" & vbNewLine & "(MJ)"
                uNC.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                uNC.Format = "# ### ##0.00"
                uNC.Group = e.Layout.Bands(0).Groups("WHS_" & iSkladID)
                uNC.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                Dim uPC As Infragistics.Win.UltraWinGrid.UltraGridColumn = .Columns("CenaMJNakup_" & iSkladID & "")
                uPC.Header.Caption = "PC" & vbNewLine & "(MJ)"
                uPC.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                uPC.Format = "# ### ##0.00"
                uPC.Group = e.Layout.Bands(0).Groups("WHS_" & iSkladID)
                uPC.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                ' Tlacitka
                Dim u As Infragistics.Win.UltraWinGrid.UltraGridColumn = .Columns("OpenPK" & iSkladID & "")
                u.Header.Caption = ""
                u.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                u.Width = 20
                u.MinWidth = 20
                u.MaxWidth = 20
                u.Group = e.Layout.Bands(0).Groups("WHS_" & iSkladID)
                ' Turns the cell into a button that is always drawn with the shortcut icon. The
                ' click is not handled in this layout code.
                u.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
                u.CellButtonAppearance.Image = My.Resources.Shortcut_16
                u.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                u.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                u.CellButtonAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                ' Filtering makes no sense for a button-only column, so its filter UI is turned
                ' off.
                u.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False

            Next
            ' The group key is "OHERINFO", and the columns below must reference that exact
            ' spelling.
            If Not (.Groups.Exists("OHERINFO")) Then .Groups.Add("OHERINFO", "Ostatní")
            ' Pocet dodavatelu
            With .Columns("PocetDodavatelu")
                .Header.Caption = "Počet" & vbNewLine & "dodavatelů"
                .Group = e.Layout.Bands(0).Groups("OHERINFO")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            End With
            ' I A
            With .Columns("IdentifA")
                .Header.Caption = "I A"
                ' The three I A/B/C columns get a 35-pixel starting width but, with no min or max
                ' set, stay resizable.
                .Width = 35
                .Group = e.Layout.Bands(0).Groups("OHERINFO")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            End With
            ' I B
            With .Columns("IdentifB")
                .Header.Caption = "I B"
                .Width = 35
                .Group = e.Layout.Bands(0).Groups("OHERINFO")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            End With
            ' I C
            With .Columns("IdentifC")
                .Header.Caption = "I C"
                .Width = 35
                .Group = e.Layout.Bands(0).Groups("OHERINFO")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            End With
            ' Nazev
            With .Columns("Nazev")
                .Header.Caption = "Název"
                .Group = e.Layout.Bands(0).Groups("OHERINFO")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            End With
            ' Sortiment
            With .Columns("Sortiment")
                .Header.Caption = "Sortiment"
                .Group = e.Layout.Bands(0).Groups("OHERINFO")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            End With
            ' Podskupina
            With .Columns("ProduktPodskupina")
                .Header.Caption = "Podskupina"
                .Group = e.Layout.Bands(0).Groups("OHERINFO")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            End With
            ' skupina
            With .Columns("ProduktSkupina")
                .Header.Caption = "Skupina"
                .Group = e.Layout.Bands(0).Groups("OHERINFO")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            End With

        End With

    End Sub

    Private Sub lstSyncGroups_ItemActivated(sender As Object, e As Infragistics.Win.UltraWinListView.ItemActivatedEventArgs) Handles lstSyncGroups.ItemActivated

    End Sub

    Private Sub tbDetail_SelectedTabChanged(sender As Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles tbDetail.SelectedTabChanged

    End Sub
    Private Sub btnHide_Click(sender As System.Object, e As System.EventArgs) Handles btnHide.Click
        ' DetailHidden records the current state, so each click switches between the two states.
        If DetailHidden Then
            DetailShow()
        Else
            DetailHide()
        End If
    End Sub
    Private Sub DetailHide()

        ' Saves the current panel height before collapsing so DetailShow can restore it, including
        ' any size the user set with the splitter. DetailHide must therefore run before
        ' DetailShow.
        DetailHeight = pnDetails.Height
        ' The panel shrinks to Panel9's height, leaving only that strip visible.
        pnDetails.Height = Panel9.Height

        DetailHidden = True
        btnHide.Appearance.Image = My.Resources.navigate_up_16
        ' The splitter is hidden while the panel is collapsed and shown again by DetailShow.
        UltraSplitter1.Visible = False
    End Sub
    Private Sub DetailShow()
        ' Restores the height saved by the last DetailHide and flips the icon back to the collapse
        ' arrow.
        pnDetails.Height = DetailHeight
        DetailHidden = False
        btnHide.Appearance.Image = My.Resources.navigate_down_16
        UltraSplitter1.Visible = True
    End Sub


    Private Sub IFormMainBar1_OnSearch() Handles IFormMainBar1.OnSearch
        ' A search from the form's main bar reloads the grid data through Nacist.
        Nacist()
    End Sub


End Class
