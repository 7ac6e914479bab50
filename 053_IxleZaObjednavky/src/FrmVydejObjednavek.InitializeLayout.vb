' Sets up the order-release grid whenever Grd raises InitializeLayout, working only on band 0 of
' the bound data. One handler runs a fixed sequence: grid-wide behaviour, column visibility,
' captions, number and date formats, alignment, widths, column order, then per-column overrides.
' Later steps deliberately overwrite values from earlier blocks, so the last assignment to a
' property is the one that counts. After those code defaults, a stored appearance is loaded
' through CtlVzhled1. Finally, the state of the GroupBy and ViewExpanded toolbar buttons decides
' whether rows are grouped by Odberatel.
Imports Core
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FrmVydejObjednavek
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Runs each time the grid initializes its layout, typically after a new data source is bound,
    ''' so every setting here is reapplied on each rebind. Each Columns("...") lookup assumes the
    ''' bound band 0 contains a column with exactly that key; renaming or dropping a column in the
    ''' data source makes the lookup fail and stops the rest of the setup.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        ' Without row selectors and with clicks selecting whole rows, a click anywhere in a cell
        ' selects the row instead of entering the cell.
        e.Layout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect

        ' SortMulti lets the user sort by several columns from the headers, and Extended selection
        ' allows multiple rows to be picked with Shift and Ctrl.
        e.Layout.Override.HeaderClickAction = HeaderClickAction.SortMulti
        e.Layout.Override.SelectTypeRow = SelectType.Extended


        ' ResizeAllColumns stretches or shrinks the visible columns to fill the grid width, so the
        ' Width values set below act as starting proportions, while MinWidth and MaxWidth are the
        ' real limits.
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

        e.Layout.Bands(0).ColHeadersVisible = True

        ' Two header lines leave room for the captions below that contain vbNewLine; single-line
        ' captions simply leave the second line empty.
        e.Layout.Bands(0).ColHeaderLines = 2

        'Nastavim vychozi vyradeni nepouzivanych sloupcu
        With e.Layout.Bands(0)
            ' Key columns such as these are kept in the data for the rest of the form's logic but
            ' are never shown; the user can still reveal them only if a loaded layout or a column
            ' chooser changes Hidden.
            .Columns("ID").Hidden = True
            .Columns("ID_Typ").Hidden = True
            .Columns("ID_Sklad").Hidden = True
            .Columns("ID_Kontakt").Hidden = True
            .Columns("ID_Stredisko").Hidden = True
            .Columns("ID_SkladZdroj").Hidden = True
            .Columns("ID_StrediskoZdroj").Hidden = True

            .Columns("SortOrder").Hidden = True

            .Columns("ForceRelease").Hidden = True
            .Columns("MOCCenaMJ").Hidden = True
            .Columns("CenaMJ").Hidden = True

            .Columns("ID_OdeslaniZpusob").Hidden = True

            .Columns("ObjDodav").Hidden = True
            .Columns("IDTypPolozky").Hidden = True

            .Columns("Meziskladova").Hidden = True
            .Columns("ID_Prijemce").Hidden = True

            .Columns("ID_Polozka").Hidden = True
            .Columns("ID_Skupina").Hidden = True
            .Columns("ID_Produkt").Hidden = True

            .Columns("ID_Doprava").Hidden = True
            .Columns("ID_Dodavatel").Hidden = True

            ' Only the columns explicitly set to False here, plus ImgUvolneno further down, start
            ' visible; everything else in this block starts hidden.
            .Columns("AvailQty").Hidden = False
            .Columns("AvailQtyTotal").Hidden = False
            ' The numeric state stays hidden while its text form AvailStateText is the column
            ' shown to the user.
            .Columns("AvailState").Hidden = True
            .Columns("AvailStateText").Hidden = False
            .Columns("StariDny").Hidden = True
            .Columns("HourInDay").Hidden = True
            .Columns("Stredisko").Hidden = True
            .Columns("Cislo_Objednavky").Hidden = True
            .Columns("Expedice").Hidden = True
            .Columns("Vychystano").Hidden = True
            .Columns("IDVychystano").Hidden = True
            .Columns("Datum").Hidden = False

            .Columns("Odberatel").Hidden = False

            .Columns("Kod_Zbozi").Hidden = False
            .Columns("Nazev_Polozky").Hidden = False

            ' These quantity columns still receive captions, formats, widths and positions below,
            ' so they look consistent if a stored layout makes them visible.
            .Columns("Mnozstvi_Objednano").Hidden = True
            .Columns("Mnozstvi_Skladem").Hidden = True
            .Columns("Mnozstvi_Skladem_Skupina").Hidden = True
            .Columns("Mnozstvi_Dodano").Hidden = True
            .Columns("Mnozstvi_Zruseno").Hidden = True

            .Columns("MnozstviZbyvaDodat").Hidden = False

            .Columns("Cena").Hidden = True
            .Columns("CenasDPH").Hidden = True
            .Columns("CenaCizi").Hidden = True
            .Columns("CenasDPHCizi").Hidden = True
            .Columns("CenaCizi_MJ").Hidden = True
            .Columns("CenasDPHCizi_MJ").Hidden = True
            .Columns("SazbaDPH").Hidden = True

            .Columns("Poznamka").Hidden = False
            .Columns("PoznamkaPolozka").Hidden = True
            .Columns("Doprava").Hidden = False
            .Columns("TypFakturace").Hidden = True
            .Columns("TypObjednavky").Hidden = False
            .Columns("ImgUvolneno").Hidden = False
            .Columns("ReleasedQty").Hidden = True
            .Columns("ReleasedQtyCurrent").Hidden = True
            .Columns("ReleasedQtyCurrentCommited").Hidden = False

            .Columns("Proforma").Hidden = True
            .Columns("SPZ").Hidden = True
            .Columns("ProdSkupina").Hidden = True

            .Columns("Dodavatel").Hidden = True

            .Columns("ORIGQTY").Hidden = True
            .Columns("DATECOMMITED").Hidden = True
            .Columns("ORIGQTYSTATUS").Hidden = True

            .Columns("Obchodni_Marze_Procenta").Hidden = True
            .Columns("OdberatelZkratka").Hidden = True

            .Columns("WaitForNextOrder").Hidden = True
            .Columns("Objednavka_poznamka").Hidden = True
            .Columns("Pozice").Hidden = True
            .Columns("Cislo_Skupiny").Hidden = True
            .Columns("IsWaiting").Hidden = True
            .Columns("ID_IsWaiting").Hidden = True
        End With


        ' Enables the filter row for all columns; ImgUvolneno switches it off again for itself
        ' further down.
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

        ' Popisek sloupcu
        With e.Layout.Bands(0)
            ' Captions are set even for hidden columns, so a column shown later through a saved
            ' layout already has a readable header.
            .Columns("Stredisko").Header.Caption = "Středisko"
            .Columns("Cislo_Objednavky").Header.Caption = "Číslo" & vbNewLine & "objednávky"
            .Columns("Datum").Header.Caption = "Datum" & vbNewLine & "přijetí"
            .Columns("Odberatel").Header.Caption = "Odběratel"
            .Columns("OdberatelZkratka").Header.Caption = "Odběratel" & vbNewLine & "(zkratka)"
            .Columns("Kod_Zbozi").Header.Caption = "Číslo" & vbNewLine & "skupiny"
            .Columns("Nazev_Polozky").Header.Caption = "Název" & vbNewLine & "skupiny"
            .Columns("AvailQty").Header.Caption = "Připraveno" & vbNewLine & "(ihned)"
            .Columns("AvailQtyTotal").Header.Caption = "Připraveno" & vbNewLine & "(po záměně)"
            ' Appending an empty second line keeps this caption two lines tall, matching the
            ' neighbouring two-line headers under ColHeaderLines = 2.
            .Columns("Mnozstvi_Objednano").Header.Caption = "Objednáno" & vbNewLine & ""
            .Columns("Mnozstvi_Dodano").Header.Caption = "Dodáno" & vbNewLine & ""
            .Columns("Mnozstvi_Skladem").Header.Caption = "Skladem"
            .Columns("Mnozstvi_Skladem_Skupina").Header.Caption = "Skladem" & vbNewLine & "(ostatní)"
            .Columns("Mnozstvi_Zruseno").Header.Caption = "Zrušeno"
            .Columns("MnozstviZbyvaDodat").Header.Caption = "Zbývá dodat" & vbNewLine & ""
            .Columns("AvailStateText").Header.Caption = "Stav položky"
            .Columns("Vychystano").Header.Caption = "Vychystáno"
            .Columns("TypObjednavky").Header.Caption = "Druh" & vbNewLine & "objednávky"
            .Columns("Poznamka").Header.Caption = "Poznámka" & vbNewLine & "k objednávce"
            .Columns("PoznamkaPolozka").Header.Caption = "Poznámka" & vbNewLine & "k položce"
            .Columns("StariDny").Header.Caption = "Stáří" & vbNewLine & "(dny)"
            .Columns("HourInDay").Header.Caption = "Hodina" & vbNewLine & "vytvoření"
            .Columns("SazbaDPH").Header.Caption = "Sazba DPH"
            ' The empty caption leaves room for the header image assigned to this column below.
            .Columns("ImgUvolneno").Header.Caption = ""
            .Columns("ReleasedQty").Header.Caption = "Uvolněno" & vbNewLine & "(MJ) celkem"
            .Columns("ReleasedQtyCurrent").Header.Caption = "Uvolněno" & vbNewLine & "(MJ celkem) tento sklad"
            .Columns("ReleasedQtyCurrentCommited").Header.Caption = "Uvolněno" & vbNewLine & "(MJ potvrzeno) tento sklad"
            .Columns("SPZ").Header.Caption = "SPZ"
            .Columns("ProdSkupina").Header.Caption = "Produktová" & vbNewLine & "skupina"
            .Columns("Dodavatel").Header.Caption = "Zkratka" & vbNewLine & "dodavatele"

            .Columns("Obchodni_Marze_Procenta").Header.Caption = "Marže" & vbNewLine & "(%)"
            .Columns("WaitForNextOrder").Header.Caption = "Počkat na další" & vbNewLine & "objednávku"
            .Columns("Pozice").Header.Caption = "Pozice"
            .Columns("Objednavka_poznamka").Header.Caption = "Číslo objednávky" & vbNewLine & "s poznámkou"
            .Columns("Cislo_Skupiny").Header.Caption = "Číslo" & vbNewLine & "skupiny"
            .Columns("IsWaiting").Header.Caption = "Čeká"
            .Columns("ID_IsWaiting").Header.Caption = "ID Čeká"
        End With

        ' Formatovani
        With e.Layout.Bands(0)
            ' Shows day.month.year with a 24-hour time, for example 05.03.2024 14:07; DATECOMMITED
            ' below uses the same pattern.
            .Columns("Datum").Format = "dd.MM.yyyy HH:mm"

            ' Two fixed decimals: a quantity of 3 is shown as 3.00 and 0.5 as 0.50, using the
            ' current culture's decimal separator.
            .Columns("AvailQty").Format = "#0.00"
            .Columns("AvailQtyTotal").Format = "#0.00"
            .Columns("Mnozstvi_Objednano").Format = "#0.00"
            .Columns("Mnozstvi_Dodano").Format = "#0.00"
            .Columns("Mnozstvi_Skladem").Format = "#0.00"
            .Columns("Mnozstvi_Skladem_Skupina").Format = "#0.00"
            .Columns("Mnozstvi_Zruseno").Format = "#0.00"
            .Columns("MnozstviZbyvaDodat").Format = "#0.00"

            ' The spaces in this pattern are literal characters between digit placeholders, which
            ' visually groups large prices; the two decimals are always shown.
            .Columns("Cena").Format = "# ### ##0.00"
            .Columns("CenasDPH").Format = "# ### ##0.00"
            .Columns("CenaCizi").Format = "# ### ##0.00"
            .Columns("CenasDPHCizi").Format = "# ### ##0.00"
            .Columns("CenaCizi_MJ").Format = "# ### ##0.00"
            .Columns("CenasDPHCizi_MJ").Format = "# ### ##0.00"

            .Columns("SazbaDPH").Format = "# ### ##0.00"
            ' No decimals for the age in days, so a fractional value is rounded to a whole number
            ' for display.
            .Columns("StariDny").Format = "#0"

            ' The leading zero placeholder pads single-digit hours, so 7 is shown as 07.
            .Columns("HourInDay").Format = "#00"
            .Columns("ImgUvolneno").Format = ""
            .Columns("ReleasedQty").Format = "#0.00"
            .Columns("SPZ").Format = ""
            .Columns("DATECOMMITED").Format = "dd.MM.yyyy HH:mm"
            .Columns("ORIGQTY").Format = "#0.00"
            .Columns("Obchodni_Marze_Procenta").Format = "#0.00"
            .Columns("Objednavka_poznamka").Format = ""

            .Columns("Cislo_Skupiny").Format = ""

        End With


        ' Zarovnani
        With e.Layout.Bands(0)
            ' Quantities and prices are right-aligned so decimal places line up; status and flag
            ' columns are centred instead.
            .Columns("AvailQty").CellAppearance.TextHAlign = HAlign.Right
            .Columns("AvailQtyTotal").CellAppearance.TextHAlign = HAlign.Right
            .Columns("Mnozstvi_Objednano").CellAppearance.TextHAlign = HAlign.Right
            .Columns("Mnozstvi_Dodano").CellAppearance.TextHAlign = HAlign.Right
            .Columns("Mnozstvi_Skladem").CellAppearance.TextHAlign = HAlign.Right
            .Columns("Mnozstvi_Skladem_Skupina").CellAppearance.TextHAlign = HAlign.Right
            .Columns("Mnozstvi_Zruseno").CellAppearance.TextHAlign = HAlign.Right
            .Columns("MnozstviZbyvaDodat").CellAppearance.TextHAlign = HAlign.Right
            .Columns("AvailStateText").CellAppearance.TextHAlign = HAlign.Center
            .Columns("Vychystano").CellAppearance.TextHAlign = HAlign.Center

            .Columns("Cena").CellAppearance.TextHAlign = HAlign.Right
            .Columns("CenasDPH").CellAppearance.TextHAlign = HAlign.Right
            .Columns("CenaCizi").CellAppearance.TextHAlign = HAlign.Right
            .Columns("CenasDPHCizi").CellAppearance.TextHAlign = HAlign.Right
            .Columns("CenaCizi_MJ").CellAppearance.TextHAlign = HAlign.Right
            .Columns("CenasDPHCizi_MJ").CellAppearance.TextHAlign = HAlign.Right

            .Columns("SazbaDPH").CellAppearance.TextHAlign = HAlign.Right
            .Columns("StariDny").CellAppearance.TextHAlign = HAlign.Right

            .Columns("HourInDay").CellAppearance.TextHAlign = HAlign.Center
            .Columns("ImgUvolneno").Format = ""
            .Columns("ReleasedQty").CellAppearance.TextHAlign = HAlign.Right
            .Columns("SPZ").CellAppearance.TextHAlign = HAlign.Right
            .Columns("Obchodni_Marze_Procenta").CellAppearance.TextHAlign = HAlign.Right
            .Columns("WaitForNextOrder").CellAppearance.TextHAlign = HAlign.Center
            .Columns("Objednavka_poznamka").CellAppearance.TextHAlign = HAlign.Left
            .Columns("Cislo_Skupiny").CellAppearance.TextHAlign = HAlign.Left

            .Columns("IsWaiting").CellAppearance.TextHAlign = HAlign.Center
            .Columns("ID_IsWaiting").CellAppearance.TextHAlign = HAlign.Center
        End With


        ' Nastaveme sirky sloupcu
        With e.Layout.Bands(0)
            ' These widths are initial values only; several are raised and fixed by the per-column
            ' blocks further down, for example Datum from 100 to 110 and Cislo_Objednavky from 80
            ' to 150.
            .Columns("Stredisko").Width = 80
            .Columns("Cislo_Objednavky").Width = 80
            .Columns("Datum").Width = 100
            .Columns("Odberatel").Width = 250
            .Columns("Kod_Zbozi").Width = 90
            .Columns("Nazev_Polozky").Width = 150
            .Columns("AvailQty").Width = 60
            .Columns("AvailQtyTotal").Width = 60
            .Columns("Mnozstvi_Objednano").Width = 60
            .Columns("Mnozstvi_Dodano").Width = 60
            .Columns("Mnozstvi_Skladem").Width = 60
            .Columns("Mnozstvi_Skladem_Skupina").Width = 60
            .Columns("Mnozstvi_Zruseno").Width = 60
            .Columns("MnozstviZbyvaDodat").Width = 60
            .Columns("Vychystano").Width = 60
            .Columns("AvailStateText").Width = 140
            .Columns("Obchodni_Marze_Procenta").Width = 60
            .Columns("WaitForNextOrder").Width = 60


        End With

        ' Poradi
        With e.Layout.Bands(0)
            ' VisiblePosition orders headers from left to right; hidden columns keep their slot in
            ' this order if a loaded layout shows them.
            .Columns("Stredisko").Header.VisiblePosition = 1
            .Columns("Datum").Header.VisiblePosition = 2
            .Columns("Cislo_Objednavky").Header.VisiblePosition = 3
            .Columns("Odberatel").Header.VisiblePosition = 4
            .Columns("Kod_Zbozi").Header.VisiblePosition = 5
            .Columns("Nazev_Polozky").Header.VisiblePosition = 6
            .Columns("AvailQty").Header.VisiblePosition = 7
            .Columns("AvailQtyTotal").Header.VisiblePosition = 8
            .Columns("Mnozstvi_Objednano").Header.VisiblePosition = 9
            .Columns("Mnozstvi_Dodano").Header.VisiblePosition = 10
            .Columns("Mnozstvi_Zruseno").Header.VisiblePosition = 11
            .Columns("MnozstviZbyvaDodat").Header.VisiblePosition = 12
            .Columns("Mnozstvi_Skladem").Header.VisiblePosition = 13
            .Columns("Mnozstvi_Skladem_Skupina").Header.VisiblePosition = 14
            .Columns("AvailStateText").Header.VisiblePosition = 15
            .Columns("SPZ").Header.VisiblePosition = 16

            .Columns("ImgUvolneno").Format = ""
            .Columns("ReleasedQty").CellAppearance.TextHAlign = HAlign.Right
        End With



        ' This block runs after the ordering block, so its VisiblePosition = 1 is applied last and
        ' takes the slot that Stredisko was given above.
        With e.Layout.Bands(0).Columns("ImgUvolneno")
            .Header.Caption = ""
            .Hidden = False
            ' The header shows an arrow image instead of text; the cell images are aligned with
            ' the same middle and centre settings below.
            .Header.Appearance.Image = My.Resources.gray_up_arrow_16
            .Header.Appearance.ImageVAlign = VAlign.Middle
            .Header.Appearance.ImageHAlign = HAlign.Center
            ' Filtering is turned off for this image column only, overriding the band-wide
            ' AllowRowFiltering set earlier.
            .AllowRowFiltering = DefaultableBoolean.False
            .Header.VisiblePosition = 1
            ' Setting Width, MaxWidth and MinWidth to the same 30 keeps this column at a fixed
            ' width, even while ResizeAllColumns resizes the other columns.
            .Width = 30
            .MaxWidth = 30
            .MinWidth = 30
            .CellAppearance.ImageVAlign = VAlign.Middle
            .CellAppearance.ImageHAlign = HAlign.Center
        End With


        ' Equal Width, MaxWidth and MinWidth pin the date column at 110, replacing the 100 from
        ' the width block and keeping the full date-time text readable.
        With e.Layout.Bands(0).Columns("Datum")
            .Width = 110
            .MaxWidth = 110
            .MinWidth = 110
            .CellAppearance.TextHAlign = HAlign.Center
        End With

        ' Only a minimum is set, so autofit can widen the customer column beyond 200 but never
        ' narrow it below that; this replaces the 250 set earlier.
        With e.Layout.Bands(0).Columns("Odberatel")
            .Width = 200
            .MinWidth = 200
        End With

        With e.Layout.Bands(0).Columns("Kod_Zbozi")
            .Width = 150
            .MinWidth = 150
        End With

        ' Wider and bold, this order-number column stands out from the rest once it is made
        ' visible.
        With e.Layout.Bands(0).Columns("Cislo_Objednavky")
            .Width = 150
            .MinWidth = 150
            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        End With

        ' White background and bold type set the two availability columns apart; the format
        ' repeats the one from the formatting block so this block fully describes the column by
        ' itself.
        With e.Layout.Bands(0).Columns("AvailQty")

            .Width = 80
            .MinWidth = 80
            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            .CellAppearance.BackColor = Color.White
            .Format = "#0.00"
        End With

        With e.Layout.Bands(0).Columns("AvailQtyTotal")

            .Width = 80
            .MinWidth = 80
            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            .CellAppearance.BackColor = Color.White
            .Format = "#0.00"
        End With

        With e.Layout.Bands(0).Columns("MnozstviZbyvaDodat")
            .Width = 80
            .MinWidth = 80
            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            .Format = "#0.00"
        End With

        ' The total released quantity is explicitly non-bold, while the two per-warehouse released
        ' columns below are bold.
        With e.Layout.Bands(0).Columns("ReleasedQty")
            .Width = 80
            .MinWidth = 80
            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
            .CellAppearance.TextHAlign = HAlign.Right
            .Format = "#0.00"
        End With

        With e.Layout.Bands(0).Columns("ReleasedQtyCurrent")
            .Width = 80
            .MinWidth = 80
            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            .CellAppearance.TextHAlign = HAlign.Right
            .Format = "#0.00"
        End With

        With e.Layout.Bands(0).Columns("ReleasedQtyCurrentCommited")
            .Width = 80
            .MinWidth = 80
            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            .CellAppearance.TextHAlign = HAlign.Right
            .Format = "#0.00"
        End With


        ' These captions are the last assignment to the price headers, so they are the ones in
        ' effect.
        With e.Layout.Bands(0).Columns("Cena")
            .Header.Caption = "Cena"
        End With

        With e.Layout.Bands(0).Columns("CenasDPH")
            .Header.Caption = "Cena s DPH"
        End With

        With e.Layout.Bands(0).Columns("CenaCizi")
            .Header.Caption = "Cena" & vbNewLine & "(cizí měna)"
        End With

        With e.Layout.Bands(0).Columns("CenasDPHCizi")
            .Header.Caption = "Cena s DPH" & vbNewLine & "(cizí měna)"
        End With

        With e.Layout.Bands(0).Columns("CenaCizi_MJ")
            .Header.Caption = "Cena MJ" & vbNewLine & "(cizí měna)"
        End With

        With e.Layout.Bands(0).Columns("CenasDPHCizi_MJ")
            .Header.Caption = "Cena MJ s DPH" & vbNewLine & "(cizí měna)"
        End With


        ' Adds sum rows for the two price columns through the grid's own SummariesAdd helper,
        ' formatted as numbers in black.
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Cena", IxleZaGrid.SummaryField.SummaryFormat.NumberFormat, Color.Black)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "CenasDPH", IxleZaGrid.SummaryField.SummaryFormat.NumberFormat, Color.Black)


        ' Called after all code defaults, so anything the stored appearance applies to Grd is
        ' applied on top of them. When iIDPartner is above zero the key gets the _WP suffix, so
        ' the two cases pass different layout keys.
        CtlVzhled1.GridLayout.LoadVzhled(Grd, "REALIZACE_OBJEDNAVEK_ODBER_SDSGDFH_654564654L" & IIf(iIDPartner > 0, "_WP", ""))

        ' The casts assume the toolbar tools keyed GroupBy and ViewExpanded are state buttons; a
        ' tool of any other type would make CType throw here.
        If CType(UltraToolbarsManager1.Tools("GroupBy"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked Then

            ' OutlookGroupBy switches band 0 into group-by mode, in which grouped columns appear
            ' as collapsible group rows.
            e.Layout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy

            ' The If and ElseIf together cover both Boolean values, so exactly one initial
            ' expansion state is always chosen from the ViewExpanded button.
            Dim bExpand As Boolean = CType(UltraToolbarsManager1.Tools("ViewExpanded"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked
            If bExpand = False Then
                e.Layout.Override.GroupByRowInitialExpansionState = GroupByRowInitialExpansionState.Collapsed
            ElseIf bExpand = True Then
                e.Layout.Override.GroupByRowInitialExpansionState = GroupByRowInitialExpansionState.Expanded
            End If

            ' The two True arguments sort the column descending and make it a group-by column, so
            ' rows are grouped per customer.
            e.Layout.Bands(0).SortedColumns.Add(e.Layout.Bands(0).Columns("Odberatel"), True, True)
            ' Summaries are refreshed after grouping so the Cena and CenasDPH sums are
            ' recalculated for the new group rows.
            Grd.RefreshSummaries()


            ' While grouped, the customer name already appears in each group row, so the column
            ' itself is hidden to avoid showing it twice.
            e.Layout.Bands(0).Columns("Odberatel").HiddenWhenGroupBy = Infragistics.Win.DefaultableBoolean.True

        Else
            ' Without grouping the flag is reset, so the customer column stays visible even if an
            ' earlier run of this handler had set it to hide.
            e.Layout.Bands(0).Columns("Odberatel").HiddenWhenGroupBy = Infragistics.Win.DefaultableBoolean.False

        End If


    End Sub


End Class
