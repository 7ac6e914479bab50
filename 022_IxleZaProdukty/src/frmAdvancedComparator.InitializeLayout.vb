' Sets up the layout of the comparison result grid whenever its InitializeLayout event fires:
' grid-wide behaviour, a fixed product-group header, one column group per supplier and one per
' competitor. Groups are cleared and rebuilt on every call. Column keys are composed from the
' supplier ids in iDodavatele and the TableKey of each Konkurence in iKonkurence, so the bound
' table must contain columns built from those same lists. The checkboxes chkMinMax, chkStavySkladu
' and chkViewArchiv, and the options OptMinMax_Vse and optStavySkladu_Vse, decide which optional
' columns get a group, caption and format. Price, margin and difference columns receive a
' ColumnType tag, and identifier and turnover columns receive _NA.
Imports Core.NETCore.Partneri

Partial Public Class frmAdvancedComparator
    Inherits Ixleza.Controls.IForm

#Region "Inicializace grid"

    ''' <summary>
    ''' Runs once per data binding, so a new search with a different set of suppliers or competitors
    ''' rebuilds the whole group structure. Both collections are indexed from 1, and each loop runs
    ''' from 1 to Count, so an empty collection simply adds no supplier or competitor groups.
    ''' </summary>
    Private Sub GrdResult_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GrdResult.InitializeLayout
        Dim i As Integer, j As Integer, ik As Konkurence
        Dim BandVysledek As Infragistics.Win.UltraWinGrid.UltraGridBand

        ' Clicking selects a single cell rather than entering edit mode. Header clicks allow
        ' sorting by several columns at once, and every column gets a filter row icon.
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        ' Only the root band is configured here, and all of the columns below are looked up on it
        ' by key.
        BandVysledek = e.Layout.Bands(0)

        With BandVysledek
            ' The first three columns of the root band are hidden by position, so the data source
            ' must keep its hidden key fields in those three leading positions.
            .Columns(0).Hidden = True : .Columns(1).Hidden = True : .Columns(2).Hidden = True
            ' Two header lines leave room for captions split with Chr(13) & Chr(10), such as
            ' "Obrátkovost" over "(počet)".
            .ColHeaderLines = 2
            Dim grpGenerator As Infragistics.Win.UltraWinGrid.UltraGridGroup

            'Ocistit Groups, pri opakovanem vyhledani se jinymi skupinami sloupcu
            .Groups.Clear()

            ' vytvorim group grid pro skupiny produktu
            grpGenerator = New Infragistics.Win.UltraWinGrid.UltraGridGroup
            .Groups.Add(grpGenerator)
            grpGenerator.Key = "GGP_Default"
            grpGenerator.Header.Caption = "Skupina produktů"
            grpGenerator.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            ' A column is placed into a group by looking the group up by its key, so "GGP_Default"
            ' must already be in the Groups collection at this point. That is why Groups.Add runs
            ' before this lookup.
            .Columns("Kod_Skupiny").Group = .Groups("GGP_Default")
            .Columns("Kod_Skupiny").Header.Caption = "Číslo skupiny"
            .Columns("Kod_Skupiny").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            .Columns("Znacka").Group = .Groups("GGP_Default")
            .Columns("Znacka").Header.Caption = "Výrobce/značka"
            .Columns("Znacka").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            .Columns("Sortiment").Group = .Groups("GGP_Default")
            .Columns("Sortiment").Header.Caption = "Sortiment"
            .Columns("Sortiment").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

            .Columns("ProduktPodskupina").Group = .Groups("GGP_Default")
            .Columns("ProduktPodskupina").Header.Caption = "Produktová podskupina"
            .Columns("ProduktPodskupina").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

            .Columns("Nazev").Group = .Groups("GGP_Default")
            .Columns("Nazev").Header.Caption = "Název"
            .Columns("Nazev").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
            .Columns("Nazev").Width = 80

            .Columns("Nazev2").Group = .Groups("GGP_Default")
            .Columns("Nazev2").Header.Caption = "Název 2"
            .Columns("Nazev2").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
            .Columns("Nazev2").Width = 120

            .Columns("Pocet_Pohybu_Skupina").Group = .Groups("GGP_Default")
            ' The "#0" format shows turnover as a whole number with at least one digit, so a value
            ' of 0 appears as "0" and not as an empty cell.
            .Columns("Pocet_Pohybu_Skupina").Header.Caption = "Obrátkovost" & Chr(13) & Chr(10) & "(počet)"
            .Columns("Pocet_Pohybu_Skupina").Width = 70
            .Columns("Pocet_Pohybu_Skupina").Format = "#0"
            .Columns("Pocet_Pohybu_Skupina").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Columns("Mnozstvi_Pohybu_Skupina").Group = .Groups("GGP_Default")
            .Columns("Mnozstvi_Pohybu_Skupina").Header.Caption = "Obrátkovost" & Chr(13) & Chr(10) & "(množství)"
            .Columns("Mnozstvi_Pohybu_Skupina").Width = 70
            .Columns("Mnozstvi_Pohybu_Skupina").Format = "#0"
            .Columns("Mnozstvi_Pohybu_Skupina").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            ' The group-level minimum and maximum columns are only styled and grouped when
            ' chkMinMax is checked. If it is unchecked, these columns are left untouched and
            ' outside GGP_Default.
            If chkMinMax.Checked Then
                .Columns("Minimum_Skupina").Group = .Groups("GGP_Default")
                .Columns("Minimum_Skupina").Header.Caption = "Minimum" & Chr(13) & Chr(10) & "(MJ)"
                .Columns("Minimum_Skupina").Width = 70
                .Columns("Minimum_Skupina").Format = "#0"
                .Columns("Minimum_Skupina").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

                .Columns("Maximum_Skupina").Group = .Groups("GGP_Default")
                .Columns("Maximum_Skupina").Header.Caption = "Maximum" & Chr(13) & Chr(10) & "(MJ)"
                .Columns("Maximum_Skupina").Width = 70
                .Columns("Maximum_Skupina").Format = "#0"
                .Columns("Maximum_Skupina").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            End If

            ' The stock balance column for the group is handled the same way and depends only on
            ' chkStavySkladu.
            If chkStavySkladu.Checked Then
                .Columns("Zustatek_Skupina").Group = .Groups("GGP_Default")
                .Columns("Zustatek_Skupina").Header.Caption = "Skladem" & Chr(13) & Chr(10) & "(MJ)"
                .Columns("Zustatek_Skupina").Width = 70
                .Columns("Zustatek_Skupina").Format = "#0"
                .Columns("Zustatek_Skupina").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            End If

            ' Archive flags are centred instead of right aligned, because they hold a yes/no value
            ' rather than a quantity.
            If chkViewArchiv.Checked Then
                .Columns("Skupina_Archivace").Group = .Groups("GGP_Default")
                .Columns("Skupina_Archivace").Header.Caption = "Archivace" & Chr(13) & Chr(10) & "(ANO/NE)"
                .Columns("Skupina_Archivace").Width = 70
                .Columns("Skupina_Archivace").Format = "#0"
                .Columns("Skupina_Archivace").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            End If

            ' The first pass only creates one group per supplier. Every GGP_ key then exists
            ' before the second pass assigns columns to groups by key.
            For i = 1 To iDodavatele.Count
                ' vytvorim group grid pro jednotlive dodavatele
                grpGenerator = New Infragistics.Win.UltraWinGrid.UltraGridGroup
                .Groups.Add(grpGenerator)
                ' Partner is looked up with the id converted by CInt, so each entry in iDodavatele
                ' must be convertible to an integer.
                grpGenerator.Header.Caption = Partner.ZkratkaDodavatele(CInt(iDodavatele(i))) & " - " & Partner.Nazev(CInt(iDodavatele(i)))
                ' The group key uses the raw value of the entry. For example, supplier id 12 gives
                ' the group "GGP_12" and columns such as "Cena_Nakupni_12", and the later lookups
                ' must build exactly the same strings.
                grpGenerator.Key = "GGP_" & iDodavatele(i)
                grpGenerator.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                grpGenerator.CellAppearance.BorderColor = Color.Black
            Next

            ' The second pass places each supplier's nine columns into its group, then sets their
            ' captions, formats, widths, alignment, tint and tags. The lock date and the lock user
            ' only get a group, a caption and, for the date, a format.
            For i = 1 To iDodavatele.Count
                .Columns("Kod_Produktu_" & iDodavatele(i)).Group = .Groups("GGP_" & iDodavatele(i))
                .Columns("Cena_Nakupni_" & iDodavatele(i)).Group = .Groups("GGP_" & iDodavatele(i))
                .Columns("Cena_Pultova_" & iDodavatele(i)).Group = .Groups("GGP_" & iDodavatele(i))
                .Columns("Marze_Pultova_" & iDodavatele(i)).Group = .Groups("GGP_" & iDodavatele(i))
                .Columns("Pocet_Pohybu_" & iDodavatele(i)).Group = .Groups("GGP_" & iDodavatele(i))
                .Columns("Mnozstvi_Pohybu_" & iDodavatele(i)).Group = .Groups("GGP_" & iDodavatele(i))
                .Columns("ZamekCeny_" & iDodavatele(i)).Group = .Groups("GGP_" & iDodavatele(i))
                .Columns("ZamekCenyDatum_" & iDodavatele(i)).Group = .Groups("GGP_" & iDodavatele(i))
                .Columns("ZamekCenyUzivatel_" & iDodavatele(i)).Group = .Groups("GGP_" & iDodavatele(i))

                .Columns("Kod_Produktu_" & iDodavatele(i)).Header.Caption = "Číslo" & Chr(13) & Chr(10) & "produktu"
                .Columns("Cena_Nakupni_" & iDodavatele(i)).Header.Caption = "Cena" & Chr(13) & Chr(10) & "(nákupní)"
                .Columns("Cena_Pultova_" & iDodavatele(i)).Header.Caption = "Cena" & Chr(13) & Chr(10) & "(pultová)"
                .Columns("Marze_Pultova_" & iDodavatele(i)).Header.Caption = "Marže" & Chr(13) & Chr(10) & "(%)"
                .Columns("Pocet_Pohybu_" & iDodavatele(i)).Header.Caption = "Obrátkovost" & Chr(13) & Chr(10) & "(počet)"
                .Columns("Mnozstvi_Pohybu_" & iDodavatele(i)).Header.Caption = "Obrátkovost" & Chr(13) & Chr(10) & "(množství)"
                .Columns("ZamekCeny_" & iDodavatele(i)).Header.Caption = "Zámek" & Chr(13) & Chr(10) & "ceny"
                .Columns("ZamekCenyDatum_" & iDodavatele(i)).Header.Caption = "Datum" & Chr(13) & Chr(10) & "uzamčení"
                .Columns("ZamekCenyUzivatel_" & iDodavatele(i)).Header.Caption = "Uzamknul"

                .Columns("Kod_Produktu_" & iDodavatele(i)).Format = ""
                ' Purchase and counter prices are shown with three decimal places. Competitor
                ' prices use two decimal places, and margins use two.
                .Columns("Cena_Nakupni_" & iDodavatele(i)).Format = "# ### ##0.000"
                .Columns("Cena_Pultova_" & iDodavatele(i)).Format = "# ### ##0.000"
                .Columns("Marze_Pultova_" & iDodavatele(i)).Format = "#0.00"
                .Columns("Pocet_Pohybu_" & iDodavatele(i)).Format = "#0"
                .Columns("Mnozstvi_Pohybu_" & iDodavatele(i)).Format = "#0"
                ' Lock timestamps are shown as day.month.year followed by hours and minutes in
                ' 24-hour time.
                .Columns("ZamekCenyDatum_" & iDodavatele(i)).Format = "dd.MM.yyyy HH:mm"

                .Columns("Kod_Produktu_" & iDodavatele(i)).Width = 70
                .Columns("Cena_Nakupni_" & iDodavatele(i)).Width = 70
                .Columns("Cena_Pultova_" & iDodavatele(i)).Width = 70
                .Columns("Marze_Pultova_" & iDodavatele(i)).Width = 70
                .Columns("Pocet_Pohybu_" & iDodavatele(i)).Width = 70
                .Columns("Mnozstvi_Pohybu_" & iDodavatele(i)).Width = 70
                .Columns("ZamekCeny_" & iDodavatele(i)).Width = 70

                .Columns("Kod_Produktu_" & iDodavatele(i)).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Columns("Cena_Nakupni_" & iDodavatele(i)).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Cena_Pultova_" & iDodavatele(i)).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Marze_Pultova_" & iDodavatele(i)).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Pocet_Pohybu_" & iDodavatele(i)).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Mnozstvi_Pohybu_" & iDodavatele(i)).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("ZamekCeny_" & iDodavatele(i)).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

                ' The tint darkens with the supplier's position, so each supplier's block looks
                ' different from its neighbours. For i = 1 the colour is RGB(240, 250, 253), and
                ' for i = 2 it is RGB(225, 245, 251). The red channel reaches 0 at i = 17. The
                ' same expression is repeated for every column of the supplier, so the whole block
                ' shares one colour.
                .Columns("Kod_Produktu_" & iDodavatele(i)).CellAppearance.BackColor = Color.FromArgb(255 - i * 15, 255 - i * 5, 255 - i * 2)
                .Columns("Cena_Nakupni_" & iDodavatele(i)).CellAppearance.BackColor = Color.FromArgb(255 - i * 15, 255 - i * 5, 255 - i * 2)
                .Columns("Cena_Pultova_" & iDodavatele(i)).CellAppearance.BackColor = Color.FromArgb(255 - i * 15, 255 - i * 5, 255 - i * 2)
                .Columns("Marze_Pultova_" & iDodavatele(i)).CellAppearance.BackColor = Color.FromArgb(255 - i * 15, 255 - i * 5, 255 - i * 2)
                .Columns("Pocet_Pohybu_" & iDodavatele(i)).CellAppearance.BackColor = Color.FromArgb(255 - i * 15, 255 - i * 5, 255 - i * 2)
                .Columns("Mnozstvi_Pohybu_" & iDodavatele(i)).CellAppearance.BackColor = Color.FromArgb(255 - i * 15, 255 - i * 5, 255 - i * 2)
                .Columns("ZamekCeny_" & iDodavatele(i)).CellAppearance.BackColor = Color.FromArgb(255 - i * 15, 255 - i * 5, 255 - i * 2)

                ' tag pro radici podminky pri formatovani bunek
                .Columns("Kod_Produktu_" & iDodavatele(i)).Tag = ColumnType._NA
                ' The three price and margin columns get distinct ColumnType values, while the
                ' code and turnover columns are marked _NA. The lock columns get no Tag at all.
                .Columns("Cena_Nakupni_" & iDodavatele(i)).Tag = ColumnType.NakupniCena
                .Columns("Cena_Pultova_" & iDodavatele(i)).Tag = ColumnType.PultovaCena
                .Columns("Marze_Pultova_" & iDodavatele(i)).Tag = ColumnType.PultovaMarze
                .Columns("Pocet_Pohybu_" & iDodavatele(i)).Tag = ColumnType._NA
                .Columns("Mnozstvi_Pohybu_" & iDodavatele(i)).Tag = ColumnType._NA

                ' Per-supplier minimum and maximum columns need both chkMinMax and the option
                ' OptMinMax_Vse. With only the checkbox checked, just the group-level columns in
                ' GGP_Default are set up. Because the operator is And, both conditions are always
                ' evaluated.
                If chkMinMax.Checked And OptMinMax_Vse.Checked Then
                    ' sloupec pro minimum u v prvni skupine
                    .Columns("Minimum_Produkt_" & iDodavatele(i)).Group = .Groups("GGP_" & iDodavatele(i))
                    .Columns("Minimum_Produkt_" & iDodavatele(i)).Header.Caption = "Minimum" & Chr(13) & Chr(10) & "(MJ)"
                    .Columns("Minimum_Produkt_" & iDodavatele(i)).Format = "#0"
                    .Columns("Minimum_Produkt_" & iDodavatele(i)).Width = 70
                    .Columns("Minimum_Produkt_" & iDodavatele(i)).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("Minimum_Produkt_" & iDodavatele(i)).Tag = ColumnType._NA
                    .Columns("Minimum_Produkt_" & iDodavatele(i)).CellAppearance.BackColor = Color.FromArgb(255 - i * 15, 255 - i * 5, 255 - i * 2)

                    ' sloupec pro maximum u v prvni skupine
                    .Columns("Maximum_Produkt_" & iDodavatele(i)).Group = .Groups("GGP_" & iDodavatele(i))
                    .Columns("Maximum_Produkt_" & iDodavatele(i)).Header.Caption = "Maximum" & Chr(13) & Chr(10) & "(MJ)"
                    .Columns("Maximum_Produkt_" & iDodavatele(i)).Format = "#0"
                    .Columns("Maximum_Produkt_" & iDodavatele(i)).Width = 70
                    .Columns("Maximum_Produkt_" & iDodavatele(i)).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("Maximum_Produkt_" & iDodavatele(i)).Tag = ColumnType._NA
                    .Columns("Maximum_Produkt_" & iDodavatele(i)).CellAppearance.BackColor = Color.FromArgb(255 - i * 15, 255 - i * 5, 255 - i * 2)
                End If

                ' Per-supplier stock columns need both chkStavySkladu and optStavySkladu_Vse. With
                ' only the checkbox checked, only Zustatek_Skupina is shown, in the default group.
                If chkStavySkladu.Checked And optStavySkladu_Vse.Checked Then
                    ' sloupec pro zustatek u v prvni skupine
                    .Columns("Zustatek_Produkt_" & iDodavatele(i)).Group = .Groups("GGP_" & iDodavatele(i))
                    .Columns("Zustatek_Produkt_" & iDodavatele(i)).Header.Caption = "Skladem" & Chr(13) & Chr(10) & "(MJ)"
                    .Columns("Zustatek_Produkt_" & iDodavatele(i)).Format = "#0"
                    .Columns("Zustatek_Produkt_" & iDodavatele(i)).Width = 70
                    .Columns("Zustatek_Produkt_" & iDodavatele(i)).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("Zustatek_Produkt_" & iDodavatele(i)).Tag = ColumnType._NA
                    .Columns("Zustatek_Produkt_" & iDodavatele(i)).CellAppearance.BackColor = Color.FromArgb(255 - i * 15, 255 - i * 5, 255 - i * 2)
                End If
            Next

            ' Each competitor entry is cast to Konkurence. An element of any other type makes
            ' CType throw before a group is created for it.
            For i = 1 To iKonkurence.Count
                ik = CType(iKonkurence(i), Konkurence)
                ' vytvorim group grid pro jednotlive konkurenty
                grpGenerator = New Infragistics.Win.UltraWinGrid.UltraGridGroup
                .Groups.Add(grpGenerator)
                ' The caption takes the name from Partner by the competitor's ID and appends its
                ' Dodavatel value in parentheses. The key, by contrast, is built from TableKey.
                grpGenerator.Header.Caption = "KONKURENCE - " & Partner.Nazev(ik.ID) & " (" & ik.Dodavatel & ")"
                ' Competitor groups use the prefix "GGPK_" so that their keys cannot collide with
                ' supplier groups named "GGP_" followed by an id.
                grpGenerator.Key = "GGPK_" & ik.TableKey
                grpGenerator.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                grpGenerator.CellAppearance.BorderColor = Color.Black

                ' Unlike the supplier groups, each competitor group is created and filled in the
                ' same iteration. Its columns only reference their own group, so no separate first
                ' pass is needed.
                .Columns("Konkurencni_Kod_Polozky_" & ik.TableKey).Group = .Groups("GGPK_" & ik.TableKey)
                .Columns("Konkurencni_Cena_" & ik.TableKey).Group = .Groups("GGPK_" & ik.TableKey)
                .Columns("Konkurencni_Kod_Polozky_" & ik.TableKey).Header.Caption = "Kód položky"
                .Columns("Konkurencni_Cena_" & ik.TableKey).Header.Caption = "Cena"
                .Columns("Konkurencni_Kod_Polozky_" & ik.TableKey).Width = 90
                .Columns("Konkurencni_Cena_" & ik.TableKey).Width = 70

                .Columns("Konkurencni_Kod_Polozky_" & ik.TableKey).Format = ""
                ' The competitor price column is the only competitor column tagged as a price,
                ' with KonkurencniCena. The item code stays _NA so that it is not treated as a
                ' value.
                .Columns("Konkurencni_Cena_" & ik.TableKey).Format = "# ### ##0.00"

                .Columns("Konkurencni_Kod_Polozky_" & ik.TableKey).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Columns("Konkurencni_Cena_" & ik.TableKey).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

                ' tag pro radici podminky pri formatovani bunek
                .Columns("Konkurencni_Kod_Polozky_" & ik.TableKey).Tag = ColumnType._NA
                .Columns("Konkurencni_Cena_" & ik.TableKey).Tag = ColumnType.KonkurencniCena

                ' The inner loop adds one percentage-difference column for each supplier to every
                ' competitor group. With 3 competitors and 4 suppliers, that makes 12 difference
                ' columns, each keyed by TableKey and supplier id.
                For j = 1 To iDodavatele.Count
                    ' sloupec zelenou vizualnich rozdilu ceny konkurence a dodavatelu
                    .Columns("KonkurencniCeny_Rozdil_Procenta_" & ik.TableKey & "_" & iDodavatele(j)).Group = .Groups("GGPK_" & ik.TableKey)
                    ' The second caption line names the supplier the difference is measured
                    ' against, using the same short code that Partner supplies for the supplier
                    ' group headers.
                    .Columns("KonkurencniCeny_Rozdil_Procenta_" & ik.TableKey & "_" & iDodavatele(j)).Header.Caption = "Rozdíl (%)" & Chr(13) & Chr(10) & "od: " & Partner.ZkratkaDodavatele(CInt(iDodavatele(j)))
                    .Columns("KonkurencniCeny_Rozdil_Procenta_" & ik.TableKey & "_" & iDodavatele(j)).Width = 70

                    .Columns("KonkurencniCeny_Rozdil_Procenta_" & ik.TableKey & "_" & iDodavatele(j)).Format = "#0.00"

                    .Columns("KonkurencniCeny_Rozdil_Procenta_" & ik.TableKey & "_" & iDodavatele(j)).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    ' tag pro radici podminky pri formatovani bunek
                    .Columns("KonkurencniCeny_Rozdil_Procenta_" & ik.TableKey & "_" & iDodavatele(j)).Tag = ColumnType.KonkurencniMarze
                    ' The tint uses the supplier index j instead of the competitor index. Each
                    ' difference column therefore matches the colour of the supplier block it is
                    ' compared with, so the difference against supplier 2 has the same RGB(225,
                    ' 245, 251) as that supplier's columns.
                    .Columns("KonkurencniCeny_Rozdil_Procenta_" & ik.TableKey & "_" & iDodavatele(j)).CellAppearance.BackColor = Color.FromArgb(255 - j * 15, 255 - j * 5, 255 - j * 2)
                Next
            Next
        End With
    End Sub

#End Region

End Class
