' Sets up the grid Grd each time it raises InitializeLayout, which Infragistics UltraWinGrid
' raises when it builds the layout for a bound data source. The handler works on band 0 in a fixed
' order: it hides columns, then sets captions, number formats, alignment and visible positions,
' then sets up the two icon columns, colours and column sums. After that it calls LoadVzhled on
' IxlezaCaption1.GridLayout, hides two ID columns and turns on a one-line preview of Poznamka
' under each row. When a later line sets a property that an earlier line also set on the same
' column, the later value wins, so the order of these blocks matters. Any exception stops the
' remaining steps and is passed to HandleErr.
Imports Core.NETCore.UI.ErrorHandler
Imports Core.Translator
Imports Core.NETCore.UserInterface
Imports Core.IxleZaGrid
Imports Core.IxleZa
Imports Core.IxleZa.Shared
Imports Core.IxleZa.SqlShare

Partial Public Class ctlDoklady
    Inherits System.Windows.Forms.UserControl

#Region "Delegates"

''' <summary>
''' Runs on every layout initialization of Grd. Every setting here targets band 0 or the layout-wide
''' Override, so any child bands keep the grid defaults except where the Override applies.
''' </summary>
Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
  ' All the setup sits in one Try. If a step fails, the grid keeps the settings applied up to that
  ' step, and every later one is skipped, including the sums, LoadVzhled and the row preview.
  Try

    With e.Layout
      ' RowSelect makes a click on any cell select the whole row instead of activating that single
      ' cell.
      e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
      ' Two header lines leave room for the captions below that are built from two parts joined by
      ' vbNewLine, such as those for Castka_Zaklad_Cizi or Vlastnik. With one line, the second
      ' part would not have its own line.
      e.Layout.Bands(0).ColHeaderLines = 2
      e.Layout.Override.HeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
      ' SortMulti sorts when a header is clicked and lets several columns combine into one sort
      ' order.
      e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
      With .Bands(0)
        ' Columns 0 to 18 are hidden by position, not by key, so which fields they are depends on
        ' the column order of the bound data. If that order changes, different fields are hidden.
        ' The named Hidden settings further down run later and override these for any key that
        ' falls at one of these positions.
        .Columns(0).Hidden = True
        .Columns(1).Hidden = True
        .Columns(2).Hidden = True
        .Columns(3).Hidden = True
        .Columns(4).Hidden = True
        .Columns(5).Hidden = True
        .Columns(6).Hidden = True
        .Columns(7).Hidden = True
        .Columns(8).Hidden = True
        .Columns(9).Hidden = True
        .Columns(10).Hidden = True
        .Columns(11).Hidden = True
        .Columns(12).Hidden = True
        .Columns(13).Hidden = True
        .Columns(14).Hidden = True
        .Columns(15).Hidden = True
        .Columns(16).Hidden = True
        .Columns(17).Hidden = True
        .Columns(18).Hidden = True
        ' Poznamka is hidden as a column, but its text comes back as the row preview set up at the
        ' end of the method.
        .Columns("Poznamka").Hidden = True
        .Columns("Je_Storno_Duvod").Hidden = True
        .Columns("Potvrzeno").Hidden = True
        .Columns("PrintedOnFiskal").Hidden = True
        .Columns("Marze").Hidden = True
        .Columns("MarzeProcenta").Hidden = True
        .Columns("DatumUhrady").Hidden = True

        ' The _Neplatna tax columns and the tax breakdown below start hidden, but they still get
        ' captions, formats and alignment further down, so they are ready if shown later.
        .Columns("Zakladni_Zaklad_Neplatna").Hidden = True
        .Columns("Zakladni_Dan_Neplatna").Hidden = True
        .Columns("Snizena_Zaklad_Neplatna").Hidden = True
        .Columns("Snizena_Dan_Neplatna").Hidden = True

        .Columns("Zakladni_Zaklad").Hidden = True
        .Columns("Zakladni_Dan").Hidden = True
        .Columns("Snizena_Zaklad").Hidden = True
        .Columns("Snizena_Dan").Hidden = True
        .Columns("Osvobozeno_Zaklad").Hidden = True
        .Columns("Adresa_ODB_ICO").Hidden = True
        .Columns("Adresa_ODB_DIC").Hidden = True

        .Columns("ZaraditJako").Hidden = True
        .Columns("NC").Hidden = True

        ' These Hidden = False lines make up the visible default set. They come after the
        ' positional hides, so they win if any of these keys lies among columns 0 to 18.
        .Columns("Cislo_Dokladu").Hidden = False
        .Columns("Nazev_Firmy").Hidden = False
        .Columns("Datum").Hidden = False
        .Columns("Datum_ZdanPlneni").Hidden = True
        .Columns("Datum_Splatnost").Hidden = False
        .Columns("DruhDokladu").Hidden = False
        .Columns("DruhDokladu_Zkratka").Hidden = True
        .Columns("Uhrazeno").Hidden = False
        .Columns("Castka_Zaklad").Hidden = True
        .Columns("Castka_DPH").Hidden = True
        .Columns("Castka_Fakturovano").Hidden = True
        .Columns("Castka_Zaloha").Hidden = True
        .Columns("Castka_Zaklad_Cizi").Hidden = True
        .Columns("StornovanoDatum").Hidden = True

        ' Datum_Den and Datum_Mesic stay hidden by default, but they are still styled below with a
        ' whole-number format and centred text.
        .Columns("Datum_Den").Hidden = True
        .Columns("Datum_Mesic").Hidden = True

        .Columns("Datum_prijeti").Hidden = True
        .Columns("Adresa_PRJ_Mesto").Hidden = True
        .Columns("VarSym").Hidden = True
        .Columns("Adresa_ODB_Mesto").Hidden = True
        .Columns("VlastnikPrijemce").Hidden = True
        .Columns("Cas").Hidden = True
        .Columns("CasHodina").Hidden = True
        .Columns("CasMinuta").Hidden = True
        .Columns("SentByEmail").Hidden = True
        .Columns("PrintedAsInvoice").Hidden = True
        .Columns("IsBonusInvoice").Hidden = True
        .Columns("BonusInvoice_Points").Hidden = True
        .Columns("Nazev_reportu").Hidden = True

        ' The position set here is overwritten further down, where DruhDokladu is given
        ' VisiblePosition 3. The width of 100 is not set again here.
        .Columns("DruhDokladu").Header.VisiblePosition = 1
        .Columns("DruhDokladu").Width = 100

        ' Short fixed widths for Mena, Mena_Cizi and Kurz. Nazev_Firmy and Stornovano get their
        ' widths near the colour block further down.
        .Columns("Mena").Width = 45
        .Columns("Mena_Cizi").Width = 45
        .Columns("Kurz").Width = 60

        ' Many captions are looked up through LocalizedString by number, while others below are
        ' literal Czech strings and stay the same whatever LocalizedString returns. The DirectCast
        ' to HeaderBase is a cast to the base type of the header and only gives access to Caption.
        DirectCast(.Columns("Castka_Zaklad").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(604) 'Základ Kč'
        DirectCast(.Columns("Castka_DPH").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(605) 'DP Kč'
        DirectCast(.Columns("Castka_Fakturovano").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(606) 'celk. Kč'
        DirectCast(.Columns("Castka_Zaloha").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(607) 'zálohy Kč'
        DirectCast(.Columns("Castka").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(608) 'fakturováno Kč'
        DirectCast(.Columns("Castka_Uhrazena").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(609) 'uhrazeno Kč'
        DirectCast(.Columns("Zbyva_Uhradit").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(610) 'zbývá Kč'
        DirectCast(.Columns("Je_Storno_Duvod").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(611) 'Důvod storna'
        ' This caption and the other two-part ones joined with vbNewLine rely on ColHeaderLines =
        ' 2 set above.
        DirectCast(.Columns("Castka_Zaklad_Cizi").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Částka bez DPH" & vbNewLine & "(cizí)"
        DirectCast(.Columns("Castka_Cizi").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(612) 'fakturováno cizí
        DirectCast(.Columns("Castka_Uhrazena_Cizi").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(613) 'uhrazeno cizí
        DirectCast(.Columns("Zbyva_Uhradit_Cizi").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(614) 'zbyva cizí
        DirectCast(.Columns("NazevPrijemce").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Příjemce"
        DirectCast(.Columns("Vlastnik").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Vlastník karty" & vbNewLine & "(obchodník)"
        DirectCast(.Columns("VlastnikPrijemce").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Vlastník" & vbNewLine & "(podle příjemce)"

        DirectCast(.Columns("Cislo_Dokladu").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(615) 'cislo dokl'
        DirectCast(.Columns("Nazev_Firmy").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(616) 'firma'
        DirectCast(.Columns("Datum").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(617) 'vystaveno'
        DirectCast(.Columns("Datum_ZdanPlneni").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(618) 'zdanit plneni'
        DirectCast(.Columns("Datum_Splatnost").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(619) 'splatnost'
        DirectCast(.Columns("DruhDokladu").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(620) 'druh dokladu'
        ' A single space gives DruhDokladu_Zkratka a header that looks blank.
        DirectCast(.Columns("DruhDokladu_Zkratka").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = " "
        DirectCast(.Columns("Kurz").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(621) 'kurz
        DirectCast(.Columns("Mena").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(622) 'mena
        DirectCast(.Columns("Mena_Cizi").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(623) 'kurz cizi
        DirectCast(.Columns("Stat").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(624) '#Stat
        DirectCast(.Columns("Lokace").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(625) '#Lokace
        DirectCast(.Columns("FormaUhrady").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(626) '#Forma uhrady
        DirectCast(.Columns("UCT_Mesic").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(627) '#UCT_Mesic
        DirectCast(.Columns("UCT_Rok").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(628) '#UCT_Rok
        DirectCast(.Columns("Stornovano").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(629) 'Storno
        DirectCast(.Columns("Potvrzeno").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(630) 'Potvrzeno
        ' Built from two localized pieces on separate lines, one for each of the two header lines.
        DirectCast(.Columns("TisknutoPresFiskal").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(631) & vbNewLine & LocalizedString(632) 'Tisknuto přes fiskální tiskárnu'
        DirectCast(.Columns("StornovanoDatum").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(633) 'Datum storna

        ' The same two-piece pattern as above, using consecutive LocalizedString numbers for the
        ' first and second header line.
        DirectCast(.Columns("Datum_Den").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(634) & vbNewLine & LocalizedString(635) 'Vystaveno - den
        DirectCast(.Columns("Datum_Mesic").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(636) & vbNewLine & LocalizedString(637) 'Vystaveno - měsíc
        DirectCast(.Columns("Vystavil").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(638) & vbNewLine & LocalizedString(639) 'Vystavil
        DirectCast(.Columns("Stredisko").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = LocalizedString(640) 'Stř."
        ' Literal two-line captions, so they are not routed through LocalizedString.
        DirectCast(.Columns("Rozvoz").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Rozvozová" & vbNewLine & "pokladna"
        DirectCast(.Columns("JmenoRidice").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Rozvozový" & vbNewLine & "řidič"

        ' The tax breakdown captions share one wording and differ only in the bracketed second
        ' line, which tells the rate columns apart when they are shown side by side.
        DirectCast(.Columns("Zakladni_Zaklad").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Základ daně" & vbNewLine & "(základní sazba)"
        DirectCast(.Columns("Zakladni_Dan").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Daň" & vbNewLine & "(základní sazba)"
        DirectCast(.Columns("Snizena_Zaklad").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Základ daně" & vbNewLine & "(snížená sazba)"
        DirectCast(.Columns("Snizena_Dan").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Daň" & vbNewLine & "(snížená sazba)"
        DirectCast(.Columns("Osvobozeno_Zaklad").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Základ daně" & vbNewLine & "(osvobozeno)"
        DirectCast(.Columns("Adresa_ODB_ICO").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "IČ" & vbNewLine & "odběratele"
        DirectCast(.Columns("Adresa_ODB_DIC").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "DIČ" & vbNewLine & "odběratele"
        DirectCast(.Columns("Marze").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Marže"
        DirectCast(.Columns("MarzeProcenta").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Marže (%)"
        DirectCast(.Columns("ZaraditJako").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Odběratel-zkratka"
        DirectCast(.Columns("DatumUhrady").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Datum" & vbNewLine & "úhrady"
        ' The _Neplatna captions follow the same pattern as the tax breakdown above, with a
        ' different second line.
        DirectCast(.Columns("Zakladni_Zaklad_Neplatna").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Základ daně" & vbNewLine & "(neplatná základní sazba)"
        DirectCast(.Columns("Zakladni_Dan_Neplatna").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Daň" & vbNewLine & "(neplatná základní sazba)"
        DirectCast(.Columns("Snizena_Zaklad_Neplatna").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Základ daně" & vbNewLine & "(neplatná snížená sazba)"
        DirectCast(.Columns("Snizena_Dan_Neplatna").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Daň" & vbNewLine & "(neplatná snížená sazba)"
        DirectCast(.Columns("NC").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "NC" & vbNewLine & "Celkem"

        ' Captions for columns hidden by default in the block near the top, so they read correctly
        ' once shown.
        DirectCast(.Columns("Datum_Prijeti").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Datum přijetí"
        DirectCast(.Columns("Adresa_PRJ_Mesto").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Příjemce (město)"
        DirectCast(.Columns("VarSym").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Variabilní symbol"
        DirectCast(.Columns("Adresa_ODB_Mesto").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Odběratel (město)"
        DirectCast(.Columns("Cas").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Čas" & vbNewLine & "(vystavení)"
        DirectCast(.Columns("CasHodina").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Čas" & vbNewLine & "(hodina)"
        DirectCast(.Columns("CasMinuta").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Čas" & vbNewLine & "(minuta)"
        DirectCast(.Columns("IntrastatLock").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Intrastat" & vbNewLine & "(hlášeno)"
        DirectCast(.Columns("SentByEmail").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Odesláno" & vbNewLine & "e-mailem"
        DirectCast(.Columns("PrintedAsInvoice").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Paragon tištěn" & vbNewLine & "jako faktura"
        DirectCast(.Columns("IsBonusInvoice").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Faktura" & vbNewLine & "za body"
        DirectCast(.Columns("BonusInvoice_Points").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Částka" & vbNewLine & "(body)"
        DirectCast(.Columns("Nazev_reportu").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Poslední" & vbNewLine & "tiskopis"

        'formaty sloupcu
        .Columns("Datum").Format = "dd.MM.yyyy"
        ' Date columns use day.month.year with leading zeros, so day 5 of month 3 shows as 05.03
        ' followed by the four-digit year. Datum, on the line above, uses the same pattern.
        .Columns("Datum_ZdanPlneni").Format = "dd.MM.yyyy"
        .Columns("Datum_Splatnost").Format = "dd.MM.yyyy"

        .Columns("DatumUhrady").Format = "dd.MM.yyyy"

        .Columns("Datum_Prijeti").Format = "dd.MM.yyyy"

        ' Castka amounts use two decimals. The spaces in the pattern are literal characters in a
        ' .NET custom format, not group separators, and the '.' prints as the decimal separator of
        ' the current culture.
        .Columns("Castka_Zaklad").Format = "# ### ##0.00"
        .Columns("Castka_DPH").Format = "# ### ##0.00"
        .Columns("Castka_Fakturovano").Format = "# ### ##0.00"
        .Columns("Castka_Zaloha").Format = "# ### ##0.00"
        .Columns("Castka").Format = "# ### ##0.00"
        .Columns("Castka_Uhrazena").Format = "# ### ##0.00"
        .Columns("Zbyva_Uhradit").Format = "# ### ##0.00"
        .Columns("Castka_Zaklad_Cizi").Format = "# ### ##0.00"
        ' Three decimals here, so a value of 1.5 is shown with 500 after the decimal separator,
        ' while the same value in a two-decimal column above ends in 50.
        .Columns("Castka_Cizi").Format = "# ### ##0.000"
        .Columns("Castka_Uhrazena_Cizi").Format = "# ### ##0.000"
        .Columns("Zbyva_Uhradit_Cizi").Format = "# ### ##0.000"

        ' Kurz shows four decimals and at least one integer digit, so 25.5 appears as 25 with 5000
        ' after the decimal separator.
        .Columns("Kurz").Format = "#0.0000"

        ' StornovanoDatum includes the time in 24-hour form, because HH is used rather than hh.
        .Columns("StornovanoDatum").Format = "dd.MM.yyyy HH:mm:ss"
        ' '#0' prints whole numbers without padding, so day 7 shows as 7. CasHodina and CasMinuta
        ' further down use '#00', so 7 shows as 07 there.
        .Columns("Datum_Den").Format = "#0"
        .Columns("Datum_Mesic").Format = "#0"
        .Columns("Marze").Format = "# ### ##0.00"
        ' Two decimals with no percent sign from the format, so 12.5 shows as 12.50. The caption
        ' Marže (%) supplies the percent sign.
        .Columns("MarzeProcenta").Format = "#0.00"
        .Columns("Zakladni_Zaklad").Format = "# ### ##0.00"
        .Columns("Zakladni_Dan").Format = "# ### ##0.00"
        .Columns("Snizena_Zaklad").Format = "# ### ##0.00"
        .Columns("Snizena_Dan").Format = "# ### ##0.00"
        .Columns("Osvobozeno_Zaklad").Format = "# ### ##0.00"
        .Columns("Zakladni_Zaklad_Neplatna").Format = "# ### ##0.00"
        .Columns("Zakladni_Dan_Neplatna").Format = "# ### ##0.00"
        .Columns("Snizena_Zaklad_Neplatna").Format = "# ### ##0.00"
        .Columns("Snizena_Dan_Neplatna").Format = "# ### ##0.00"

        ' NC gets three decimals, like the Castka_Cizi group, rather than the two used for the
        ' other amounts.
        .Columns("NC").Format = "# ### ##0.000"

        ' An empty Format leaves these two columns and Nazev_reportu below without a format
        ' string.
        .Columns("Adresa_PRJ_Mesto").Format = ""
        .Columns("Adresa_ODB_Mesto").Format = ""
        .Columns("CasHodina").Format = "#00"
        .Columns("CasMinuta").Format = "#00"
        .Columns("Nazev_reportu").Format = ""
        'zarovnani sloupcu

        .Columns("DruhDokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        ' Dates and flag columns are centred. Amount columns below are right-aligned, and with a
        ' fixed number of decimals per column their decimal places line up from row to row.
        .Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        .Columns("Datum_ZdanPlneni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        .Columns("Datum_Splatnost").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        .Columns("Uhrazeno").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        .Columns("Mena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        .Columns("Mena_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        .Columns("Kurz").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        .Columns("Castka_Zaklad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        .Columns("Castka_DPH").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        .Columns("Castka_Fakturovano").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        .Columns("Castka_Zaloha").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        .Columns("Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        .Columns("Castka_Uhrazena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        .Columns("Zbyva_Uhradit").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        .Columns("Castka_Zaklad_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        .Columns("Castka_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        .Columns("Castka_Uhrazena_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        .Columns("Zbyva_Uhradit_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        .Columns("Stornovano").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        .Columns("TisknutoPresFiskal").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        .Columns("Datum_Den").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        .Columns("Datum_Mesic").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        .Columns("Rozvoz").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        ' The tax breakdown, Marze, the _Neplatna columns and NC follow the same right alignment
        ' as the other amounts.
        .Columns("Zakladni_Zaklad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        .Columns("Zakladni_Dan").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        .Columns("Snizena_Zaklad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        .Columns("Snizena_Dan").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        .Columns("Osvobozeno_Zaklad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        .Columns("Marze").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        .Columns("Zakladni_Zaklad_Neplatna").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        .Columns("Zakladni_Dan_Neplatna").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        .Columns("Snizena_Zaklad_Neplatna").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        .Columns("Snizena_Dan_Neplatna").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        .Columns("NC").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        ' Datum_Prijeti, VarSym and the two town columns are right-aligned, unlike Datum and the
        ' text columns above.
        .Columns("Datum_Prijeti").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        .Columns("VarSym").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        .Columns("Adresa_PRJ_Mesto").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        .Columns("Adresa_ODB_Mesto").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        ' Cas is centred while its split parts CasHodina and CasMinuta are right-aligned, like
        ' numbers.
        .Columns("Cas").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        .Columns("CasHodina").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        .Columns("CasMinuta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        .Columns("SentByEmail").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        .Columns("PrintedAsInvoice").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        .Columns("IsBonusInvoice").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        .Columns("BonusInvoice_Points").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        .Columns("Nazev_reportu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

        ' Positions are assigned in a single run. For the same column a later line wins, so
        ' DruhDokladu ends at 3, not the 1 set earlier. Positions 6, 15 to 18 and 25 are not given
        ' to any column here, and 1 and 2 are assigned again below to Zauctovano and Prilohy.
        .Columns("Cislo_Dokladu").Header.VisiblePosition = 1
        .Columns("DruhDokladu_Zkratka").Header.VisiblePosition = 2
        .Columns("DruhDokladu").Header.VisiblePosition = 3
        .Columns("Datum").Header.VisiblePosition = 4
        .Columns("Nazev_Firmy").Header.VisiblePosition = 5
        .Columns("Castka_Zaklad").Header.VisiblePosition = 7
        .Columns("Castka_DPH").Header.VisiblePosition = 8
        .Columns("Castka_Fakturovano").Header.VisiblePosition = 9
        .Columns("Castka_Zaloha").Header.VisiblePosition = 10
        .Columns("Castka").Header.VisiblePosition = 11
        .Columns("Castka_Uhrazena").Header.VisiblePosition = 12
        .Columns("Zbyva_Uhradit").Header.VisiblePosition = 13
        .Columns("Mena").Header.VisiblePosition = 14
        .Columns("Castka_Cizi").Header.VisiblePosition = 19
        .Columns("Castka_Uhrazena_Cizi").Header.VisiblePosition = 20
        .Columns("Zbyva_Uhradit_Cizi").Header.VisiblePosition = 21
        .Columns("Kurz").Header.VisiblePosition = 22
        .Columns("Mena_Cizi").Header.VisiblePosition = 23
        .Columns("Uhrazeno").Header.VisiblePosition = 24

        .Columns("Datum_ZdanPlneni").Header.VisiblePosition = 26
        .Columns("Datum_Splatnost").Header.VisiblePosition = 27
        .Columns("Je_Storno_Duvod").Header.VisiblePosition = 28
        .Columns("NC").Header.VisiblePosition = 29

        'locker
        DirectCast(.Columns("Zauctovano").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = ""
        ' Zauctovano becomes an icon column: its header shows the lock image instead of text, and
        ' its cells centre their image. Row filtering is turned off for it.
        DirectCast(.Columns("Zauctovano").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.Image = My.Resources.lock_16
        DirectCast(.Columns("Zauctovano").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        .Columns("Zauctovano").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
        .Columns("Zauctovano").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
        ' Zauctovano is given position 1, the same number Cislo_Dokladu received above.
        .Columns("Zauctovano").Header.VisiblePosition = 1
        ' Width, MinWidth and LockedWidth together keep the column at 30, and LockedWidth stops
        ' the user from resizing it.
        .Columns("Zauctovano").Width = 30
        .Columns("Zauctovano").MinWidth = 30
        .Columns("Zauctovano").LockedWidth = True


        'prilohy
        DirectCast(.Columns("Prilohy").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = ""
        ' Prilohy uses the same setup as Zauctovano with the attachment image and position 2, the
        ' number DruhDokladu_Zkratka received above.
        DirectCast(.Columns("Prilohy").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.Image = My.Resources.attachment_16
        DirectCast(.Columns("Prilohy").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        .Columns("Prilohy").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
        .Columns("Prilohy").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
        .Columns("Prilohy").Header.VisiblePosition = 2
        .Columns("Prilohy").Width = 30
        .Columns("Prilohy").LockedWidth = True
        .Columns("Prilohy").MinWidth = 30


        ' Cislo_Dokladu is drawn bold in Arial so that this column stands out among the others.
        .Columns("Cislo_Dokladu").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        .Columns("Cislo_Dokladu").CellAppearance.FontData.Name = "Arial"
        .Columns("Nazev_Firmy").Width = 180
        .Columns("Stornovano").Width = 60

        ' Background colours group the columns: PeachPuff for the seven Castka columns at
        ' positions 7 to 13, PapayaWhip for Mena, Gainsboro for the three Castka_Cizi columns, and
        ' WhiteSmoke for Kurz and Mena_Cizi.
        .Columns("Castka_Zaklad").CellAppearance.BackColor = Color.PeachPuff
        .Columns("Castka_DPH").CellAppearance.BackColor = Color.PeachPuff
        .Columns("Castka_Fakturovano").CellAppearance.BackColor = Color.PeachPuff
        .Columns("Castka_Zaloha").CellAppearance.BackColor = Color.PeachPuff
        .Columns("Castka").CellAppearance.BackColor = Color.PeachPuff
        .Columns("Castka_Uhrazena").CellAppearance.BackColor = Color.PeachPuff
        .Columns("Zbyva_Uhradit").CellAppearance.BackColor = Color.PeachPuff

        .Columns("Mena").CellAppearance.BackColor = Color.PapayaWhip

        .Columns("Castka_Cizi").CellAppearance.BackColor = Color.Gainsboro
        .Columns("Castka_Uhrazena_Cizi").CellAppearance.BackColor = Color.Gainsboro
        .Columns("Zbyva_Uhradit_Cizi").CellAppearance.BackColor = Color.Gainsboro

        .Columns("Kurz").CellAppearance.BackColor = Color.WhiteSmoke
        .Columns("Mena_Cizi").CellAppearance.BackColor = Color.WhiteSmoke

        ' Grd.SummariesAdd is called once per column with SummaryType.Sum and SummaryFormat.Users,
        ' in the same grouping as the colours and formats above. The first block covers the seven
        ' PeachPuff columns.
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum,
                         "Castka_Zaklad", SummaryField.SummaryFormat.Users)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum,
                         "Castka_DPH", SummaryField.SummaryFormat.Users)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum,
                         "Castka_Fakturovano", SummaryField.SummaryFormat.Users)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum,
                         "Castka_Zaloha", SummaryField.SummaryFormat.Users)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum,
                         "Castka", SummaryField.SummaryFormat.Users)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum,
                         "Castka_Uhrazena", SummaryField.SummaryFormat.Users)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum,
                         "Zbyva_Uhradit", SummaryField.SummaryFormat.Users)

        ' The three Gainsboro Castka_Cizi columns get their own sums. Castka_Zaklad_Cizi is
        ' formatted above but is not summed.
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum,
                         "Castka_Cizi", SummaryField.SummaryFormat.Users)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum,
                         "Castka_Uhrazena_Cizi", SummaryField.SummaryFormat.Users)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum,
                         "Zbyva_Uhradit_Cizi", SummaryField.SummaryFormat.Users)

        ' Sums are also requested for columns hidden by default: the tax breakdown, Marze, NC and
        ' BonusInvoice_Points. The _Neplatna columns get formats and alignment but no sum.
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum,
                         "Zakladni_Zaklad", SummaryField.SummaryFormat.Users)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum,
                         "Zakladni_Dan", SummaryField.SummaryFormat.Users)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum,
                         "Snizena_Zaklad", SummaryField.SummaryFormat.Users)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum,
                         "Snizena_Dan", SummaryField.SummaryFormat.Users)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum,
                         "Osvobozeno_Zaklad", SummaryField.SummaryFormat.Users)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum,
                         "Marze", SummaryField.SummaryFormat.Users)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum,
                         "NC", SummaryField.SummaryFormat.Users)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum,
                         "BonusInvoice_Points", SummaryField.SummaryFormat.Users)

        ' LoadVzhled runs after every default in this method has been set, so anything it applies
        ' to Grd comes last and can override those defaults. The string argument is passed through
        ' unchanged.
        IxlezaCaption1.GridLayout.LoadVzhled(Grd, "ASDAJKSDJKS456434455654-s564794798aweruiwerasdf-sef-sdfwe-45gf-45")
        ' ID_Prijemce and ID_Stredisko are hidden after LoadVzhled, so whatever it applies cannot
        ' leave these two columns visible.
        .Columns("ID_Prijemce").Hidden = True
        .Columns("ID_Stredisko").Hidden = True
      End With

      'Preview poznamky
      e.Layout.Bands(0).AutoPreviewField = "Poznamka"

      ' The preview takes its text from Poznamka, the field named just above. With
      ' AutoPreviewMaxLines = 1, each row shows at most one line of that text beneath it.
      e.Layout.Bands(0).AutoPreviewEnabled = True
      e.Layout.Bands(0).AutoPreviewMaxLines = 1
      ' SteelBlue on white sets the preview line apart from the row's own cells, several of which
      ' have coloured backgrounds.
      e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.SteelBlue
      e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White
    End With

  Catch ex As Exception
    ' HandleErr receives the exception together with the current method. The grid keeps whatever
    ' settings were applied before the failure, and no step after it is retried.
    HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
  End Try
End Sub

#End Region

End Class
