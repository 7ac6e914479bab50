''' <summary>
''' Shows, in a grid, how each inventory count differs from book stock, either per stock card or
''' summed per product group, and lets the user open the related stock card, product or group,
''' print, export, reload or reprice. A caller passes the inventory ID and the mode to
''' Nacist(Integer, Boolean), which stores them in fields, runs the private Nacist to build and load
''' the query, then reads the closed flag through NacistZamek; only then is iLoaded set, so the
''' checkbox handler may reload. The checkbox, the search control and the Aktualizovat tool all lead
''' back to the private Nacist. Grid selection, key and mouse events call Set_Tlacitka, which
''' enables toolbar buttons from the IDs in the selected row. The closed flag blocks repricing,
''' which rewrites the stored unit prices in INVENTURA_Zapis from the FIFO prices on the stock
''' cards.
''' </summary>
Public Class Synaptic_Inventura_Rozdily

    ''' <summary>
    ''' Inventory being shown; it stays -1 until Nacist(Integer, Boolean) sets it. It is inlined
    ''' into the query text and passed to printing and repricing.
    ''' </summary>
    Private iIDInventura As Integer = -1
    ''' <summary>
    ''' Whether the inventory is closed, refreshed by NacistZamek; when True, the Ocenit repricing
    ''' is refused.
    ''' </summary>
    Private iUzavreno As Boolean = False
    ''' <summary>
    ''' True shows one row per product group, joined on ID_Produkt, instead of one row per
    ''' sub-product; it changes the query shape, the group-only layout tweaks and which toolbar
    ''' buttons can be enabled.
    ''' </summary>
    Dim NaSkupinu As Boolean = False
    ''' <summary>
    ''' Keeps the checkbox handler from loading until the first Nacist(Integer, Boolean) has set the
    ''' inventory and mode.
    ''' </summary>
    Private iLoaded As Boolean = False

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Registers the searchable columns by name; both query variants below output Kod_Zbozi and
        ' Nazev_Polozky under exactly these names.
        Me.IxlezaCaptionSublist1.AddSearchColumn("Číslo položky", "Kod_Zbozi")
        Me.IxlezaCaptionSublist1.AddSearchColumn("Název položky", "Nazev_Polozky", False)

    End Sub

    ''' <summary>
    ''' Re-reads the closed state for iIDInventura and refreshes the buttons, so the inventory ID
    ''' must already be set.
    ''' </summary>
    Public Sub NacistZamek()
        iUzavreno = Core.NETCore.InventuraSkladu.Inventura.Uzavreno(iIDInventura)
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Order matters: the fields must be set before the private Nacist builds its query, and
    ''' iLoaded is raised last so the checkbox cannot trigger a load in between.
    ''' </summary>
    Public Sub Nacist(ByVal IDInventura As Integer, ByVal PoSkupinach As Boolean)
        iIDInventura = IDInventura
        NaSkupinu = PoSkupinach
        Nacist()
        NacistZamek()
        iLoaded = True
    End Sub

   
    ''' <summary>
    ''' Builds the difference query for the current mode, passes it through the search control and
    ''' loads it into the grid. Exceptions go to the shared error handler instead of propagating,
    ''' and Finally re-evaluates the buttons whether or not loading succeeded.
    ''' </summary>
    Private Sub Nacist()
        Try
            Dim SQL As String
            Dim KartaInv As String
            ' The checkbox switches the book-stock source between INVENTURA_SkladAC and
            ' INVENTURA_Sklad. The chosen name is spliced into every column and join below, so
            ' both tables must offer the same columns.
            KartaInv = IIf(UltraCheckEditor1.Checked = True, "INVENTURA_SkladAC", "INVENTURA_Sklad")

            ' The inventory's warehouse decides how positions are produced in the group query.
            Dim iIDSklad As Integer = Core.NETCore.InventuraSkladu.Inventura.GetIDSklad(iIDInventura)


            ' True when the warehouse's position type is positionsFromCustomCreation. Only the
            ' group query uses it, replacing the stored SKLAD_Karty_Skupiny_PoziceZ position with
            ' generated position expressions.
            Dim CustomCreation = Core.Setting.SettingForSkladProdukty.TypUmisteniVeSkladu(iIDSklad) = Core.Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.positionsFromCustomCreation
            SQL = ""
            'item
            If NaSkupinu = False Then
                ' Per-item query. ProductList holds the distinct (product, sub-product) pairs
                ' found in either the book-stock table or the counted records of this inventory,
                ' so items that were only counted, or only in stock, both appear. Counted
                ' quantities are summed per sub-product, and Rozdil is counted minus book.
                ' RozdilCena is Rozdil times the average counted price, or times the stock card's
                ' FIFO price when that average is zero. Example: book 10, counted 7, no counted
                ' price, FIFO 50 gives Rozdil -3 and RozdilCena -150. Minicross keeps the lowest
                ' cross-code ID per product and supplier. Zero-difference rows are dropped.
                SQL = "SELECT        " & IIf(UltraCheckEditor1.Checked = True, "" & KartaInv & "", "INVENTURA_Sklad") & ".ID,  " & vbLf & _
                       "               " & KartaInv & ".ID_Inventura,  " & vbLf & _
                       "               ProductList.ID_Produkt,  " & vbLf & _
                       "               " & KartaInv & ".ID_SkladKarta,  " & vbLf & _
                       "               Produkty.Kod_Zbozi as KodProduktu, " & vbLf & _
                       "               std_Produkty.Kod_Zbozi,  " & vbLf & _
                       "               SYSTEM_Kontakty.ID as ID_Dodavatel, " & vbLf & _
                       "               SYSTEM_Kontakty.JeDodavatel_Zkratka as Dodavatel, " & vbLf & _
                       "               std_Produkty.Nazev_Polozky,  " & vbLf & _
                       "               std_Produkty.Sortiment ,  " & vbLf & _
                       "               isnull(" & KartaInv & ".Mnozstvi,0.00) as Skladem,  " & vbLf & _
                       "               isnull(INVENTURA_Zapis.Mnozstvi,0.00) as Nalezeno,  " & vbLf & _
                       "               isnull(INVENTURA_Zapis.Mnozstvi,0.00) - isnull(" & KartaInv & ".Mnozstvi,0.00) as Rozdil ,  " & vbLf & _
                       "               CASE WHEN  isnull(INVENTURA_Zapis.Cena_Skladova,0.0) = 0.0 THEN " & vbLf & _
                       "                       isnull(SKLAD_Karty.FIFO_Cena,0.0) " & vbLf & _
                       "               ELSE    " & vbLf & _
                       "                       isnull(INVENTURA_Zapis.Cena_Skladova,0.0) / isnull(INVENTURA_Zapis.Mnozstvi,0.00)  " & vbLf & _
                       "               END * (isnull(INVENTURA_Zapis.Mnozstvi,0.00) - isnull(" & KartaInv & ".Mnozstvi,0.00)) as  RozdilCena,  " & vbLf & _
                       "               " & KartaInv & ".Datum , " & vbLf & _
                       "               SKLAD_Karty.Pozice_Zjednodusena as Pozice, " & vbLf & _
                       "               '' as PozicePrazdne, " & vbLf & _
                       "               SYSTEM_Kontakty_Cross.Cizi_kod, " & vbLf & _
                       "               SYSTEM_Kontakty_Cross.Znacka as Cizi_znacka " & vbLf & _
                       " FROM           (SELECT ID_Produkt,ID_PodProdukt,ID_Inventura FROM (SELECT ID_Produkt,ID_PodProdukt,ID_Inventura FROM " & KartaInv & " WHERE ID_Inventura=" & iIDInventura & " UNION SELECT ID_Produkt,ID_PodProdukt,ID_Inventura FROM Inventura_Zapis WHERE ID_Inventura=" & iIDInventura & ") ProductList GROUP BY ID_Produkt,ID_PodProdukt,ID_Inventura) ProductList " & vbLf & _
                       "               LEFT OUTER JOIN " & vbLf & _
                       "               " & KartaInv & " ON " & KartaInv & ".ID_Inventura=ProductList.ID_Inventura AND " & KartaInv & ".ID_Podprodukt=ProductList.ID_Podprodukt " & vbLf & _
                       "               LEFT OUTER JOIN " & vbLf & _
                       "               std_Produkty " & vbLf & _
                       "               ON  ProductList.ID_Produkt = std_Produkty.ID  " & vbLf & _
                       "               LEFT OUTER JOIN " & vbLf & _
                       "               (SELECT Sum(Mnozstvi) as Mnozstvi , sum(isnull(Cena_MJ_Skladova,0.0) * isnull(Mnozstvi,0.0)) as Cena_Skladova, ID_Podprodukt,ID_Inventura FROM INVENTURA_Zapis GROUP BY ID_Podprodukt,ID_Inventura) INVENTURA_Zapis " & vbLf & _
                       "               ON  ProductList.ID_Podprodukt = INVENTURA_Zapis.ID_Podprodukt AND  ProductList.ID_Inventura = INVENTURA_Zapis.ID_Inventura " & vbLf & _
                       "               LEFT OUTER JOIN " & vbLf & _
                       "               (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) Produkty " & vbLf & _
                       "               ON  ProductList.ID_Podprodukt = Produkty.ID  " & vbLf & _
                       "               LEFT OUTER JOIN " & vbLf & _
                       "               SYSTEM_Kontakty " & vbLf & _
                       "               ON  Produkty.ID_Dodavatel = SYSTEM_Kontakty.ID  " & vbLf & _
                       "               LEFT JOIN " & vbLf & _
                       "               (select min(id) as min_id, id_produkt,ID_Kontakt from SYSTEM_Kontakty_Cross group by id_produkt, ID_Kontakt) as Minicross " & vbLf & _
                       "               ON ProductList.ID_Produkt=Minicross.ID_Produkt and Minicross.ID_Kontakt = SYSTEM_Kontakty.ID " & vbLf & _
                       "               LEFT JOIN " & vbLf & _
                       "               SYSTEM_Kontakty_Cross " & vbLf & _
                       "               ON SYSTEM_Kontakty_cross.ID = Minicross.min_id " & vbLf & _
                       "               LEFT JOIN " & vbLf & _
                       "               SKLAD_Karty ON SKLAD_Karty.ID=" & KartaInv & ".ID_SkladKarta " & vbLf & _
                       " WHERE   isnull(" & KartaInv & ".Mnozstvi,0) - isnull(INVENTURA_Zapis.Mnozstvi,0) <> 0 "

                ' The search control returns the text that is actually run; the outer SELECT with
                ' ORDER BY is added only afterwards, so it wraps whatever that call returns.
                SQL = IxlezaCaptionSublist1.SQL_GetTextQry(SQL)


                ' Item rows are sorted by the book-stock row ID, descending.
                SQL = "SELECT * FROM (" & SQL & ") DTBL  ORDER BY ID Desc "

                'group
            Else
                ' Per-group query: the same union of both sources, but keyed on ID_Produkt alone,
                ' with stock and counted quantities joined at product level. Columns that only
                ' make sense per item are filled with constants (-1 for ID_SkladKarta and
                ' ID_Dodavatel, empty strings for codes, 0.00 for RozdilCena), so the grid sees
                ' the same column names in both modes, and Set_Tlacitka finds no stock card. It
                ' also outputs TecDoc_BrandName, which the item query lacks. Positions come from
                ' generated expressions when CustomCreation is True; otherwise they come from
                ' SKLAD_Karty_Skupiny_PoziceZ for this warehouse.
                SQL = vbLf & "SELECT         " & KartaInv & ".ID,  " & vbLf & _
                      "               " & KartaInv & ".ID_Inventura,  " & vbLf & _
                      "               ProductList.ID_Produkt,  " & vbLf & _
                      "               -1 as ID_SkladKarta,  " & vbLf & _
                      "               '' as KodProduktu, " & vbLf & _
                      "               std_Produkty.Kod_Zbozi,  " & vbLf & _
                      "               std_Produkty.TecDoc_BrandName, " & vbLf & _
                      "               -1 as ID_Dodavatel, " & vbLf & _
                      "               '' as Dodavatel, " & vbLf & _
                      "               std_Produkty.Nazev_Polozky,  " & vbLf & _
                      "               std_Produkty.Sortiment ,  " & vbLf & _
                      "               isnull( " & KartaInv & ".Mnozstvi,0.00) as Skladem,  " & vbLf & _
                      "               isnull(INVENTURA_Zapis.Mnozstvi,0.00) as Nalezeno,  " & vbLf & _
                      "               isnull(INVENTURA_Zapis.Mnozstvi,0.00) - isnull( " & KartaInv & ".Mnozstvi,0.00) as Rozdil ,  " & vbLf & _
                      "				0.00 as  RozdilCena,  " & vbLf & _
                      "               " & KartaInv & ".Datum , " & vbLf & _
                      "               " & IIf(CustomCreation, Core.NETCore.Warehouse.Locations.Location.DynamicPositionsWithPatternInOneLine(Core.NETCore.Warehouse.Locations.Location.OnStockTypes.WithStock, "ProductList.ID_Produkt", iIDSklad), " SKLAD_Karty_Skupiny_PoziceZ.Pozice ") & " as Pozice, " & vbLf & _
                       "               " & IIf(CustomCreation, Core.NETCore.Warehouse.Locations.Location.DynamicPositionsWithPatternInOneLine(Core.NETCore.Warehouse.Locations.Location.OnStockTypes.WithoutStock, "ProductList.ID_Produkt", iIDSklad), "''") & " as PozicePrazdne, " & vbLf & _
                       "               '' as Cizi_kod, " & vbLf & _
                       "               '' as Cizi_znacka " & vbLf & _
                       "FROM      (SELECT ID_Produkt, ID_Inventura FROM (SELECT ID_Produkt, ID_Inventura FROM   " & KartaInv & "  WHERE ID_Inventura=" & iIDInventura & " UNION SELECT ID_Produkt, ID_Inventura  FROM Inventura_Zapis WHERE ID_Inventura=" & iIDInventura & ") ProductList GROUP BY ID_Produkt, ID_Inventura ) ProductList " & vbLf & _
                       "               LEFT JOIN " & vbLf & _
                       "                " & KartaInv & "  ON  " & KartaInv & ".ID_Inventura=ProductList.ID_Inventura AND  " & KartaInv & ".ID_Produkt=ProductList.ID_Produkt " & vbLf & _
                       "               LEFT JOIN " & vbLf & _
                       "               std_Produkty " & vbLf & _
                       "               ON  ProductList.ID_Produkt = std_Produkty.ID  " & vbLf & _
                       "               LEFT JOIN " & vbLf & _
                       "               (SELECT Sum(Mnozstvi) as Mnozstvi , sum(isnull(Cena_MJ_Skladova,0.0) * isnull(Mnozstvi,0.0)) as Cena_Skladova, ID_Produkt , ID_Inventura FROM INVENTURA_Zapis GROUP BY ID_Produkt,ID_Inventura) INVENTURA_Zapis " & vbLf & _
                       "               ON  ProductList.ID_Produkt = INVENTURA_Zapis.ID_Produkt AND  ProductList.ID_Inventura = INVENTURA_Zapis.ID_Inventura " & vbLf & _
                       "               LEFT JOIN " & vbLf & _
                       "               SKLAD_Karty_Skupiny_PoziceZ with (nolock) ON SKLAD_Karty_Skupiny_PoziceZ.ID_Skupina = ProductList.ID_Produkt AND SKLAD_Karty_Skupiny_PoziceZ.ID_Sklad = " & iIDSklad & " " & vbLf & _
                       "                " & vbLf & _
                       "WHERE   isnull( " & KartaInv & ".Mnozstvi,0) - isnull(INVENTURA_Zapis.Mnozstvi,0) <> 0 "


                ' Filtered through the search control as in the item variant; this wrapper adds no
                ' ORDER BY, so the database decides the row order.
                SQL = IxlezaCaptionSublist1.SQL_GetTextQry(SQL)

                SQL = "SELECT * FROM (" & SQL & ") DTBL  "
            End If

            ' Loading the result runs the grid's layout initialization, which refers to columns by
            ' name, so renaming a column in either query makes that setup fail.
            Me.Grd.LoadData(SQL, True)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Set_Tlacitka()
        End Try
    End Sub

    ''' <summary>
    ''' A selection change can change which toolbar buttons apply.
    ''' </summary>
    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Sets up the columns whenever the layout initializes. Columns 0 to 3 are hidden by position;
    ''' in both queries these are ID, ID_Inventura, ID_Produkt and ID_SkladKarta, so they must stay
    ''' first in the SELECT lists. Every column named outside the NaSkupinu block must exist in both
    ''' query variants.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        With e.Layout.Override
            ' Several rows can be selected, but the buttons and the double-click act only on
            ' Selected.Rows(0).
            .SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        End With
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
        Me.Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
        Me.Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
        Me.Grd.DisplayLayout.Bands(0).Columns("ID_Dodavatel").Hidden = True
        Me.Grd.DisplayLayout.Bands(0).Columns("PozicePrazdne").Hidden = True
        Me.Grd.DisplayLayout.Bands(0).Columns("Cizi_kod").Hidden = True
        Me.Grd.DisplayLayout.Bands(0).Columns("Cizi_znacka").Hidden = True
        Me.Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").Header.Caption = "Skladovéčíslo"
        Me.Grd.DisplayLayout.Bands(0).Columns("ID_Dodavatel").Header.Caption = "IDDodavatele"
        Me.Grd.DisplayLayout.Bands(0).Columns("Dodavatel").Header.Caption = "Dodavatel"
        Me.Grd.DisplayLayout.Bands(0).Columns("Nazev_Polozky").Header.Caption = "Názevpoložky"
        Me.Grd.DisplayLayout.Bands(0).Columns("Sortiment").Header.Caption = "Sortiment"
        Me.Grd.DisplayLayout.Bands(0).Columns("Skladem").Header.Caption = "SklademMJ"
        Me.Grd.DisplayLayout.Bands(0).Columns("Nalezeno").Header.Caption = "NalazenoMJ"
        Me.Grd.DisplayLayout.Bands(0).Columns("Rozdil").Header.Caption = "RozdílMJ"
        Me.Grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = "Datumzápisu"
        Me.Grd.DisplayLayout.Bands(0).Columns("Pozice").Header.Caption = "Pozice"
        Me.Grd.DisplayLayout.Bands(0).Columns("RozdilCena").Header.Caption = "Hodnota" & vbNewLine & "(" & Core.NETCore.WorldRegions.Currency.Currency.Zkratka & ")"
        Me.Grd.DisplayLayout.Bands(0).Columns("PozicePrazdne").Header.Caption = "Pozice" & vbNewLine & "prázdné"
        Me.Grd.DisplayLayout.Bands(0).Columns("Cizi_kod").Header.Caption = "Cizí" & vbNewLine & "kod"
        Me.Grd.DisplayLayout.Bands(0).Columns("Cizi_znacka").Header.Caption = "Cizí" & vbNewLine & "výrobce"

        Me.Grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yy HH:mm:ss"
        Me.Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").Format = ""
        Me.Grd.DisplayLayout.Bands(0).Columns("Nazev_Polozky").Format = ""
        Me.Grd.DisplayLayout.Bands(0).Columns("Skladem").Format = "#0.00"
        Me.Grd.DisplayLayout.Bands(0).Columns("Nalezeno").Format = "#0.00"
        Me.Grd.DisplayLayout.Bands(0).Columns("Rozdil").Format = "#0.00"
        Me.Grd.DisplayLayout.Bands(0).Columns("RozdilCena").Format = "# ### ##0.00"
        Me.Grd.DisplayLayout.Bands(0).Columns("Cizi_kod").Format = ""
        Me.Grd.DisplayLayout.Bands(0).Columns("Cizi_znacka").Format = ""

        Me.Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        Me.Grd.DisplayLayout.Bands(0).Columns("Nazev_Polozky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        Me.Grd.DisplayLayout.Bands(0).Columns("Sortiment").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        Me.Grd.DisplayLayout.Bands(0).Columns("Skladem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.Grd.DisplayLayout.Bands(0).Columns("Nalezeno").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.Grd.DisplayLayout.Bands(0).Columns("Rozdil").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.Grd.DisplayLayout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Me.Grd.DisplayLayout.Bands(0).Columns("RozdilCena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.Grd.DisplayLayout.Bands(0).Columns("Cizi_kod").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        Me.Grd.DisplayLayout.Bands(0).Columns("Cizi_znacka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

        Me.Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").Width = 90
        Me.Grd.DisplayLayout.Bands(0).Columns("Dodavatel").Width = 40
        Me.Grd.DisplayLayout.Bands(0).Columns("Nazev_Polozky").Width = 120
        Me.Grd.DisplayLayout.Bands(0).Columns("Sortiment").Width = 100
        Me.Grd.DisplayLayout.Bands(0).Columns("Skladem").Width = 60
        Me.Grd.DisplayLayout.Bands(0).Columns("Nalezeno").Width = 60
        Me.Grd.DisplayLayout.Bands(0).Columns("Rozdil").Width = 60
        Me.Grd.DisplayLayout.Bands(0).Columns("Datum").Width = 120
        Me.Grd.DisplayLayout.Bands(0).Columns("RozdilCena").Width = 60

        Me.Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        Me.Grd.DisplayLayout.Bands(0).Columns("Rozdil").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        Me.Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Name = "Tahoma"
        Me.Grd.DisplayLayout.Bands(0).Columns("Rozdil").CellAppearance.FontData.Name = "Tahoma"

        ' Footer sums for quantities and value. In group mode the RozdilCena sum is 0, because the
        ' query fills that column with 0.00.
        Me.Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Skladem", Core.IxleZaGrid.SummaryField.SummaryFormat.Format_ThousSeparator)
        Me.Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Nalezeno", Core.IxleZaGrid.SummaryField.SummaryFormat.Format_ThousSeparator)
        Me.Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Rozdil", Core.IxleZaGrid.SummaryField.SummaryFormat.Format_ThousSeparator)
        Me.Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "RozdilCena", Core.IxleZaGrid.SummaryField.SummaryFormat.Format_ThousSeparator)
        ' Called after the defaults above, so whatever it applies to the grid takes precedence
        ' over them.
        Me.IxlezaCaptionSublist1.GridLayout.LoadVzhled(Me.Grd, "ZAPIS_POLOZek_INVENTURY_ROZDILY_7_1_267")

        ' Group-only changes: KodProduktu and Dodavatel hold only placeholder constants in group
        ' mode. TecDoc_BrandName exists only in the group query, so it must not be touched in item
        ' mode.
        If NaSkupinu Then
            e.Layout.Bands(0).Columns("KodProduktu").Hidden = True
            e.Layout.Bands(0).Columns("Dodavatel").Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns("TecDoc_BrandName").Header.Caption = "Výrobce"
            Me.Grd.DisplayLayout.Bands(0).Columns("TecDoc_BrandName").Format = ""
            Me.Grd.DisplayLayout.Bands(0).Columns("TecDoc_BrandName").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        End If
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow

        Try
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Enables buttons from the first selected row. SK needs a positive ID_SkladKarta, and PK and
    ''' PKS need a positive ID_Produkt. PK stays off in group mode, where ID_Dodavatel, which PK
    ''' passes on, is only the -1 placeholder. With nothing selected, all three are disabled and the
    ''' checks below are skipped.
    ''' </summary>
    Private Sub Set_Tlacitka()
        Try
            If Me.Grd.Selected.Rows.Count = 0 Then
                Me.UltraToolbarsManager1.Tools("SK").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("PK").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("PKS").SharedProps.Enabled = False
                Exit Sub
            End If
            ' Concatenating the cell value lets a DBNull cell become text that Val reads as 0, so
            ' a missing ID takes the disabled path; the -1 in group rows does the same.
            If Val(Me.Grd.Selected.Rows(0).Cells("ID_SkladKarta").Value & "") > 0 Then
                Me.UltraToolbarsManager1.Tools("SK").SharedProps.Enabled = True
            Else
                Me.UltraToolbarsManager1.Tools("SK").SharedProps.Enabled = False
            End If
            If Val(Me.Grd.Selected.Rows(0).Cells("ID_Produkt").Value & "") > 0 Then
                If NaSkupinu Then
                    Me.UltraToolbarsManager1.Tools("PK").SharedProps.Enabled = False
                    Me.UltraToolbarsManager1.Tools("PKS").SharedProps.Enabled = True
                Else
                    Me.UltraToolbarsManager1.Tools("PK").SharedProps.Enabled = True
                    Me.UltraToolbarsManager1.Tools("PKS").SharedProps.Enabled = True
                End If
            Else
                Me.UltraToolbarsManager1.Tools("PK").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("PKS").SharedProps.Enabled = False
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


    ''' <summary>
    ''' Keyboard navigation can move the selection, so the buttons are refreshed here too.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Opens the stock card of the first selected row, but only if the double-click landed on a row
    ''' element or inside one. The row under the pointer only gates the action; the card that opens
    ''' always comes from Selected.Rows(0).
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim SenderGrid As Infragistics.Win.UltraWinGrid.UltraGrid = sender
        Dim ActiveEl As Infragistics.Win.UIElement = SenderGrid.DisplayLayout.UIElement.LastElementEntered
        Dim ActiveRow As Infragistics.Win.UltraWinGrid.RowUIElement
        If TypeOf (ActiveEl) Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            ActiveRow = ActiveEl
        Else
            ' Cells and other children of a row resolve to their containing row element; anything
            ' outside rows yields Nothing, and the handler exits.
            ActiveRow = ActiveEl.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement))
            If ActiveRow Is Nothing Then
                Exit Sub
            End If
        End If
        If Me.Grd.Selected.Rows.Count > 0 Then
            ' Group rows carry -1 and rows without a stock card carry null, so both are skipped
            ' here.
            If Val(Me.Grd.Selected.Rows(0).Cells("ID_SkladKarta").Value & "") > 0 Then
                Core.NETCore.Warehouse.SkladoveKarty.Karta.GetNew.Open(CInt(Me.Grd.Selected.Rows(0).Cells("ID_SkladKarta").Value))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Dispatches toolbar tools by key. SK, PK and PKS read Selected.Rows(0) directly and rely on
    ''' Set_Tlacitka having disabled them when no suitable row is selected. Any exception goes to
    ''' the shared error handler.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Print"
                    Core.Printing.UI.PrintDialogModal(49, iIDInventura, "Inventura - Rozdíly", Me.ParentForm, -1)

                Case "Export"
                    Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)

                Case "SK"
                    Core.NETCore.Warehouse.SkladoveKarty.Karta.GetNew.Open(CInt(Me.Grd.Selected.Rows(0).Cells("ID_SkladKarta").Value))

                Case "PK"
                    ' Resolves the product record from the selected row's product and supplier
                    ' IDs, then opens it.
                    Dim ID = Core.NETCore.Produkty.Produkt.GetID(CInt(Me.Grd.Selected.Rows(0).Cells("ID_Produkt").Value), CInt(Me.Grd.Selected.Rows(0).Cells("ID_Dodavatel").Value), False)
                    Core.NETCore.Produkty.Produkt.GetNew.Open(ID)

                Case "PKS"
                    ' The selected row's ID_Produkt is what opens the group, in both modes.
                    Core.NETCore.Produkty.Skupina.GetNew.Open(CInt(Me.Grd.Selected.Rows(0).Cells("ID_Produkt").Value))
                Case "Aktualizovat"
                    ' Reloads with the current checkbox and search state.
                    Me.Nacist()
                Case "Ocenit"
                    ' Repricing is refused for a closed inventory; otherwise only supervisors may
                    ' run it, and only after confirming.
                    If iUzavreno Then
                        Ixleza.Controls.UI.MsgboxTranslated("Inventura je uzavřena. Inventuru nelze editovat.", MsgBoxStyle.Information, Nothing, "")
                        Exit Sub
                    End If
                    If Core.CurrentConnection.mdCurrent.User.IsSupervisor Then

                        If Ixleza.Controls.UI.MsgboxTranslated("Provést přecenění podle aktuální skladové ceny?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then

                            ' DoEvents lets pending messages run, so the wait cursor appears
                            ' before the long update starts.
                            System.Windows.Forms.Application.DoEvents()
                            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                            Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(System.Windows.Forms.Cursors.WaitCursor)
                            System.Windows.Forms.Application.DoEvents()

                            ' Overwrites the stored unit price of each counted record in this
                            ' inventory that is tied to a stock card (ID_SkladKarta above 0) with
                            ' that card's current FIFO price; other records keep their price. The
                            ' per-item RozdilCena averages these stored unit prices.
                            Dim SqlComm = New System.Data.SqlClient.SqlCommand("UPDATE     INVENTURA_Zapis " & _
                                                             "SET        INVENTURA_Zapis.Cena_MJ_Skladova = SKLAD_Karty.FIFO_Cena " & _
                                                             "FROM       INVENTURA_Zapis  " & _
                                                             "          Join " & _
                                                             "           SKLAD_Karty ON INVENTURA_Zapis.ID_SkladKarta = SKLAD_Karty.ID " & _
                                                             "WHERE      INVENTURA_Zapis.ID_Inventura = @ID_Inventura And INVENTURA_Zapis.ID_SkladKarta > 0 ", Core.NETCore.Database.Connection)
                            SqlComm.Parameters.AddWithValue("@ID_Inventura", iIDInventura)

                            Try
                                SqlComm.CommandTimeout = 600000
                                SqlComm.ExecuteNonQuery()
                            Finally
                                ' Finally closes the command and restores both cursors even when
                                ' the update throws; the exception then still reaches the outer
                                ' Catch.
                                Core.NETCore.Database.Close(SqlComm)
                                Me.Cursor = System.Windows.Forms.Cursors.Default
                                Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(System.Windows.Forms.Cursors.Default)
                            End Try

                        Else
                            Exit Sub
                        End If
                    Else
                        Ixleza.Controls.UI.MsgboxTranslated("K ocenění položke musíte být členem skupiny supervisor.", MsgBoxStyle.Information, Nothing, "")
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(System.Windows.Forms.Cursors.Default)
                    System.Windows.Forms.Application.DoEvents()
            End Select
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Switching the book-stock source reloads at once, but only after the first full load has set
    ''' the inventory ID.
    ''' </summary>
    Private Sub UltraCheckEditor1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraCheckEditor1.CheckedChanged
        If iLoaded = False Then Exit Sub
        Nacist()
    End Sub

    Private Sub Grd_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseClick
        Set_Tlacitka()
    End Sub

    Private Sub IxlezaCaptionSublist1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IxlezaCaptionSublist1.Load

    End Sub

    ''' <summary>
    ''' A search from the caption control reloads, so the query passes through SQL_GetTextQry again
    ''' with the new search input.
    ''' </summary>
    Private Sub IxlezaCaptionSublist1_OnSearch() Handles IxlezaCaptionSublist1.OnSearch
        Nacist()
    End Sub
End Class
