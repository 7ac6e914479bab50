' Builds the SQL text for the advanced comparator from the form's current control states, with one
' row per product group and columns for each selected supplier and each selected competitor side
' by side. The select list and the FROM joins are built in two separate passes over the same
' iDodavatele and iKonkurence collections, each under the same checkbox tests, so every column
' alias refers to a join alias that is added later. Filters are then applied by wrapping the
' finished query as a derived table named DTBL, one layer per active filter. Any exception during
' assembly makes the method return an empty string.
#Region "Imports"


Imports Ixleza.Controls

Imports IxleZa.Produkty.IxleZaData.Produkty
Imports IxleZa.Produkty.IxleZaData.Produkty.XSDTableAdapters
Imports IxleZa.Produkty.IxleZaData.Sklady
Imports IxleZa.Produkty.IxleZaData.Sklady.XSDTableAdapters

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinEditors

Imports Infragistics.Win.UltraWinGrid

Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.Misc
Imports System.Text.RegularExpressions
Imports System.Drawing.Drawing2D
Imports Ixleza.Security
Imports Ixleza.Alerts
Imports Ixleza.Data
Imports Ixleza.Filters
Imports System.Drawing.Color
Imports System.Threading
Imports System.ComponentModel.Design

Imports IxleZa.Cross.Shared

Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.UltraWinStatusBar

Imports IxleZa.Cross

#End Region

Partial Public Class frmAdvancedComparator
	Inherits Ixleza.Controls.IForm

	#Region "Private functions"
       ''' <summary>
       ''' All control values are read while the string is built, so the result reflects the form at
       ''' the moment of the call. Indexed collections are read from 1 to Count.
       ''' </summary>
       Private Function GetQuery() As String
		Try

               ' Used only in the price join, where it is compared with isnull(ID_Area,-1), so a
               ' value of -1 selects prices stored with no area.
               Dim IDRegionalniceniku As Integer = cboRegionalniCenik.SelectedItem.DataValue
               ' cboSklad is read only while its checkbox is on. -1 means no warehouse filter,
               ' because it is tested with > 0 below.
               Dim IDSklad As Integer = If(chkObratkovost_Sklad.Checked, cboSklad.SelectedItem.DataValue, -1)
               ' The same rule as IDSklad applies here: cboStredisko is read only while its
               ' checkbox is on, and -1 disables the filter.
               Dim IDStredisko As Integer = If(chkObratkovost_Stredisko.Checked, cboStredisko.SelectedItem.DataValue, -1)
               ' Only the date parts are used. The turnover filters write them as day.month.year
               ' and append 00:00:00 and 23:59:59, so both end days are included in full.
               Dim DatumOd As DateTime = CDate(dtObratyOd.Value)
               Dim DatumDo As DateTime = CDate(dtObratyDo.Value)

               Dim strQuery As String = ""

               ' Every column below ends with a comma. The plain Skupiny.Nazev_2 column after the
               ' loops closes the list, so the loops can add columns without tracking which one is
               ' last.
               strQuery += "SELECT      Skupiny.ID, "
               strQuery += "            SKLAD_CIS_Nazvy.ID_Sortiment as ID_Sortiment, "
               strQuery += "            SKLAD_CIS_Sortimenty.ID_Skupina as ID_ProduktPodskupina, "
               strQuery += "            ProduktovePodSkupiny.ID_Parent as ID_ProduktSkupina, "
               strQuery += "            Skupiny.Kod_Zbozi as Kod_Skupiny ,  "
               strQuery += "            Skupiny.TecDoc_BrandName as Znacka ,  "
               strQuery += "            isnull(SKLAD_CIS_Nazvy.Nazev,'')    as Nazev ,  "
               strQuery += "            isnull(Skupiny.Nazev_2,'')          as Nazev2 ,  "
               strQuery += "            isnull(SKLAD_CIS_Sortimenty.Nazev,'') as Sortiment ,  "
               strQuery += "            isnull(ProduktovePodSkupiny.Nazev,'') as ProduktPodskupina ,  "
               strQuery += "            Obratkovost_Skupiny.Pocet as Pocet_Pohybu_Skupina,  "
               strQuery += "            Obratkovost_Skupiny.Mnozstvi as Mnozstvi_Pohybu_Skupina,  "
               ' The MinMax_Skupiny and Zustatek_Skupiny aliases used here exist only because the
               ' matching joins further down are added under the same checkboxes.
               If chkMinMax.Checked Then
                   strQuery += "            MinMax_Skupiny.Minimum_MJ as Minimum_Skupina,  "
                   strQuery += "            MinMax_Skupiny.Maximum_MJ as Maximum_Skupina,  "
               End If
               If chkStavySkladu.Checked Then
                   strQuery += "            Zustatek_Skupiny.Zustatek as Zustatek_Skupina,  "
               End If
               If chkViewArchiv.Checked Then
                   strQuery += "            CASE WHEN Skupiny.Archivace=1 THEN 'ANO' ELSE 'NE' END as Skupina_Archivace,  "
               End If

               ' Each supplier value serves both as the ID_Dodavatel filter in its join and as the
               ' suffix of its aliases and column names. For example, supplier 7 gives Produkty_7
               ' and Kod_Produktu_7.
               For i As Integer = 1 To iDodavatele.Count
                   strQuery += "            Produkty_" & iDodavatele(i) & ".Kod_Zbozi as Kod_Produktu_" & iDodavatele(i) & ",  "
                   strQuery += "            Produkty_" & iDodavatele(i) & ".Cena_Nakupni as Cena_Nakupni_" & iDodavatele(i) & ",  "
                   strQuery += "            ProduktyCeny_" & iDodavatele(i) & ".Cena_Prodejni as Cena_Pultova_" & iDodavatele(i) & ",  "
                   ' Retail margin as a percent of the purchase price: a purchase price of 80 and
                   ' a retail price of 100 give (100/80)*(100-80) = 25. When either price is not
                   ' above zero or is missing, the column is NULL, which also avoids a division by
                   ' zero.
                   strQuery += "            CASE WHEN Produkty_" & iDodavatele(i) & ".Cena_Nakupni > 0 AND ProduktyCeny_" & iDodavatele(i) & ".Cena_Prodejni > 0 THEN (100 / Produkty_" & iDodavatele(i) & ".Cena_Nakupni) * (ProduktyCeny_" & iDodavatele(i) & ".Cena_Prodejni - Produkty_" & iDodavatele(i) & ".Cena_Nakupni) ELSE NULL END as Marze_Pultova_" & iDodavatele(i) & ",  "
                   strQuery += "            Obratkovost_Produkty_" & iDodavatele(i) & ".Pocet as Pocet_Pohybu_" & iDodavatele(i) & ",  "
                   strQuery += "            Obratkovost_Produkty_" & iDodavatele(i) & ".Mnozstvi as Mnozstvi_Pohybu_" & iDodavatele(i) & ",  "
                   ' Per-product MinMax and stock columns need both the feature checkbox and its
                   ' Vse option. The per-product joins below test the same pair.
                   If chkMinMax.Checked And OptMinMax_Vse.Checked Then
                       strQuery += "            MinMax_Produkty_" & iDodavatele(i) & ".Minimum_MJ as Minimum_Produkt_" & iDodavatele(i) & ",  "
                       strQuery += "            MinMax_Produkty_" & iDodavatele(i) & ".Maximum_MJ as Maximum_Produkt_" & iDodavatele(i) & ",  "
                   End If
                   If chkStavySkladu.Checked And optStavySkladu_Vse.Checked Then
                       strQuery += "            Zustatek_Produkty_" & iDodavatele(i) & ".Zustatek as Zustatek_Produkt_" & iDodavatele(i) & ",  "
                   End If
                   ' A missing lock flag counts as unlocked and shows as NE.
                   strQuery += "            CASE WHEN isnull(Produkty_" & iDodavatele(i) & ".Price_Locked,0) = 1 THEN 'ANO' ELSE 'NE' END as ZamekCeny_" & iDodavatele(i) & ",  "
                   strQuery += "           Produkty_" & iDodavatele(i) & ".Price_Locked_Date as ZamekCenyDatum_" & iDodavatele(i) & ",  "
                   strQuery += "           PriceLockUsers_" & iDodavatele(i) & ".Uzivatel  as ZamekCenyUzivatel_" & iDodavatele(i) & ",  "
               Next

               ' k.TableKey only names the aliases and columns of a competitor. k.ID and
               ' k.Dodavatel select its price list rows in the competitor join further down.
               For i As Integer = 1 To iKonkurence.Count
                   Dim k As Konkurence = iKonkurence(i)
                   strQuery += "         KonkurencniCeny_" & k.TableKey & ".Kod_Polozky as Konkurencni_Kod_Polozky_" & k.TableKey & ", "
                   strQuery += "         KonkurencniCeny_" & k.TableKey & ".Cena as Konkurencni_Cena_" & k.TableKey & ", "
                   For t As Integer = 1 To iDodavatele.Count
                       ' Adds one column per competitor and supplier pair, holding the
                       ' competitor's price difference as a percent of the supplier's retail
                       ' price. A retail price of 100 and a competitor price of 90 give
                       ' (100/100)*(90-100) = -10. The column is NULL when either price is not
                       ' above zero.
                       strQuery += "     CASE WHEN ProduktyCeny_" & iDodavatele(t) & ".Cena_Prodejni > 0 AND KonkurencniCeny_" & k.TableKey & ".Cena > 0 THEN (100 / ProduktyCeny_" & iDodavatele(t) & ".Cena_Prodejni) * (KonkurencniCeny_" & k.TableKey & ".Cena - ProduktyCeny_" & iDodavatele(t) & ".Cena_Prodejni) ELSE NULL END as KonkurencniCeny_Rozdil_Procenta_" & k.TableKey & "_" & iDodavatele(t) & " ,  "
                   Next
               Next


               strQuery += "            Skupiny.Nazev_2 "
               strQuery += "           FROM "

               ' With the box off, rows are driven by the level-2 products of the first supplier,
               ' so only groups holding such a product appear, once per such product.
               ' iDodavatele(1) must then exist. With the box on, every level-1 group is a row.
               If chkVsechnyProdukty.Checked = False Then
                   strQuery += "           (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2 AND ID_Dodavatel=" & iDodavatele(1) & ") Produkty_Hlavni "
               End If

               If chkVsechnyProdukty.Checked = False Then
                   strQuery += "            LEFT JOIN "
               End If

               ' Archived groups are left out unless chkViewArchiv is on, the same box that adds
               ' the Skupina_Archivace column.
               strQuery += "            (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1 " & IIf(chkViewArchiv.Checked = False, " AND isnull(Archivace,0)=0 ", "") & ") Skupiny "
               If chkVsechnyProdukty.Checked = False Then
                   strQuery += "            ON Produkty_Hlavni.ID_Parent=Skupiny.ID "
               End If

               'Sorting table
               strQuery += "            LEFT JOIN "
               ' The classification joins form a chain: name, then sortiment, then subgroup, then
               ' group. A group without a name entry therefore leaves every later level NULL.
               strQuery += "            SKLAD_CIS_Nazvy  "
               strQuery += "            ON SKLAD_CIS_Nazvy.ID=Skupiny.ID_Nazev "
               ' 3.Trida
               strQuery += "            LEFT JOIN "
               strQuery += "            SKLAD_CIS_Sortimenty  "
               strQuery += "            ON SKLAD_CIS_Sortimenty.ID=SKLAD_CIS_Nazvy.ID_Sortiment "
               ' 2.Trida
               strQuery += "            LEFT JOIN "
               strQuery += "            (SELECT * FROM SKLAD_CIS_ProduktoveSkupiny with (nolock) WHERE ID_Level=2) ProduktovePodSkupiny  "
               strQuery += "            ON SKLAD_CIS_Sortimenty.ID_Skupina=ProduktovePodSkupiny.ID "
               ' 1.Trida
               strQuery += "            LEFT JOIN "
               strQuery += "            (SELECT * FROM SKLAD_CIS_ProduktoveSkupiny with (nolock) WHERE ID_Level=1) ProduktoveSkupiny  "
               strQuery += "            ON ProduktovePodSkupiny.ID_Parent=ProduktoveSkupiny.ID "

               'Join Produkty
               For i As Integer = 1 To iDodavatele.Count
                   strQuery += "        LEFT JOIN  "
                   ' Archived supplier products are always left out here, whatever chkViewArchiv
                   ' says, so their code, price and turnover columns come out NULL.
                   strQuery += "        (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2 AND ID_Dodavatel=" & iDodavatele(i) & " and isnull(Archivace,0)=0) Produkty_" & iDodavatele(i) & " "
                   strQuery += "         ON Produkty_" & iDodavatele(i) & ".ID_Parent=Skupiny.ID "

               Next


               'Join information user - price lock
               For i As Integer = 1 To iDodavatele.Count
                   strQuery += "        LEFT JOIN  "
                   ' Must follow the product joins because its ON clause refers to the Produkty_
                   ' alias of the same supplier.
                   strQuery += "        v_UZIVATELE_Jmeno  PriceLockUsers_" & iDodavatele(i) & " "
                   strQuery += "         ON Produkty_" & iDodavatele(i) & ".Price_Locked_IDUser = PriceLockUsers_" & iDodavatele(i) & ".ID "
               Next

               'Join MinMax
               If chkMinMax.Checked Then
                   strQuery += "            LEFT JOIN "
                   ' Sums the minima and maxima of every stock card of a group's level-2 products,
                   ' with missing values counted as 0. The sum covers all warehouses, or only
                   ' cboSkladMinMax when chk_MinMax_OmezitSklad is on.
                   strQuery += "            (SELECT Sum(isnull(Minimum_MJ,0.0)) as Minimum_MJ, Sum(isnull(Maximum_MJ,0.0)) as Maximum_MJ , ID_Skupina FROM (SELECT Minimum_MJ, Maximum_MJ, Produkty.ID as ID_Produkt, Produkty.ID_Parent as ID_Skupina FROM SKLAD_Karty with (nolock) JOIN (SELECT * FROM SKLAD_Produkty WHERE ID_Level=2) Produkty ON SKLAD_Karty.ID_Produkt = Produkty.ID " & If(chk_MinMax_OmezitSklad.Checked, " WHERE SKLAD_Karty.ID_Sklad=" & cboSkladMinMax.SelectedItem.DataValue & " ", "") & ") MinMax_Skupiny GROUP BY ID_Skupina) MinMax_Skupiny "
                   strQuery += "            ON Skupiny.ID=MinMax_Skupiny.ID_Skupina "
               End If
               'Join Zustatek
               If chkStavySkladu.Checked Then
                   strQuery += "            LEFT JOIN "
                   ' Group stock is the sum of MJ_FIFO over the cards of the group's level-2
                   ' products, optionally limited to the warehouse chosen in cboSkladZustatky.
                   strQuery += "            (SELECT Sum(isnull(MJ_FIFO,0.0)) as Zustatek , ID_Skupina FROM (SELECT MJ_FIFO , Produkty.ID as ID_Produkt, Produkty.ID_Parent as ID_Skupina FROM SKLAD_Karty with (nolock) JOIN (SELECT * FROM SKLAD_Produkty WHERE ID_Level=2) Produkty ON SKLAD_Karty.ID_Produkt = Produkty.ID " & If(chkStavySkladu_OmezitNaSklad.Checked, " WHERE SKLAD_Karty.ID_Sklad=" & cboSkladZustatky.SelectedItem.DataValue & " ", "") & ") Zustatek_Skupiny GROUP BY ID_Skupina) Zustatek_Skupiny "
                   strQuery += "            ON Skupiny.ID=Zustatek_Skupiny.ID_Skupina "
               End If

               'Join MinMax produkt
               If chkMinMax.Checked And OptMinMax_Vse.Checked Then
                   For i As Integer = 1 To iDodavatele.Count
                       strQuery += "            LEFT JOIN "
                       ' Uses the same warehouse rule as the group MinMax join, but sums per
                       ' product and attaches the result to each supplier's product.
                       strQuery += "            (SELECT Sum(isnull(Minimum_MJ,0.0)) as Minimum_MJ, Sum(isnull(Maximum_MJ,0.0)) as Maximum_MJ , ID_Produkt FROM (SELECT Minimum_MJ, Maximum_MJ, ID_Produkt FROM SKLAD_Karty with (nolock) " & If(chk_MinMax_OmezitSklad.Checked, " WHERE SKLAD_Karty.ID_Sklad=" & cboSkladMinMax.SelectedItem.DataValue & " ", "") & ") MinMax_Produkty GROUP BY ID_Produkt) MinMax_Produkty_" & iDodavatele(i) & " "
                       strQuery += "            ON Produkty_" & iDodavatele(i) & ".ID=MinMax_Produkty_" & iDodavatele(i) & ".ID_Produkt "
                   Next
               End If

               'Join Zustatek producktu
               If chkStavySkladu.Checked And optStavySkladu_Vse.Checked Then
                   For i As Integer = 1 To iDodavatele.Count
                       strQuery += "            LEFT JOIN "
                       ' Per-product stock uses the same warehouse rule as the group stock join,
                       ' summed per product card owner.
                       strQuery += "            (SELECT Sum(isnull(MJ_FIFO,0.0)) as Zustatek, ID_Produkt FROM (SELECT MJ_FIFO, ID_Produkt FROM SKLAD_Karty with (nolock) " & If(chkStavySkladu_OmezitNaSklad.Checked, " WHERE SKLAD_Karty.ID_Sklad=" & cboSkladZustatky.SelectedItem.DataValue & " ", "") & ") Zustatek_Produkty GROUP BY ID_Produkt) Zustatek_Produkty_" & iDodavatele(i) & " "
                       strQuery += "            ON Produkty_" & iDodavatele(i) & ".ID=Zustatek_Produkty_" & iDodavatele(i) & ".ID_Produkt "
                   Next
               End If

               'Join Price
               For i As Integer = 1 To iDodavatele.Count
                   strQuery += "        LEFT JOIN  "
                   ' Only price level 0 of the chosen regional list is used. Because isnull maps a
                   ' missing area to -1, a combo value of -1 matches prices with no area.
                   strQuery += "        (SELECT * FROM SKLAD_Produkty_Ceny with (nolock) WHERE ID_Hladina=0 AND isnull(ID_Area,-1)=" & IDRegionalniceniku & ") ProduktyCeny_" & iDodavatele(i) & " "
                   strQuery += "         ON ProduktyCeny_" & iDodavatele(i) & ".ID_Produkt=Produkty_" & iDodavatele(i) & ".ID "
               Next

               'Join obratkovost
               For i As Integer = 1 To iDodavatele.Count
                   strQuery += "        LEFT JOIN  "
                   strQuery += "        (SELECT Count(DOKLADY_Prijemky.ID) as Pocet , "
                   strQuery += "                Sum(DOKLADY_Polozky.Mnozstvi) as Mnozstvi, "
                   strQuery += "                DOKLADY_Polozky.ID_Produkt "
                   ' Only receipts of type 2 inside the date range count. The centre and warehouse
                   ' conditions are added only for IDs above 0. The inner join to
                   ' DOKLADY_CIS_Druh_Vydeje then keeps only documents whose kind has
                   ' Statistiky=1.
                   strQuery += "        FROM    (SELECT * FROM DOKLADY_Prijemky with (nolock) WHERE Datum>='" & Format(DatumOd, "dd.MM.yyyy") & " 00:00:00' AND Datum <='" & Format(DatumDo, "dd.MM.yyyy") & " 23:59:59' AND ID_Typ=2 " & IIf(IDStredisko > 0, "AND ID_Stredisko=" & IDStredisko, "") & " " & IIf(IDSklad > 0, "AND ID_Sklad=" & IDSklad, "") & ") DOKLADY_Prijemky "
                   strQuery += "                JOIN   "
                   strQuery += "                (SELECT ID FROM DOKLADY_CIS_Druh_Vydeje with (nolock)  WHERE Statistiky=1) DruhyVydeje "
                   strQuery += "                ON DOKLADY_Prijemky.ID_DruhVydeje=DruhyVydeje.ID "
                   strQuery += "                LEFT JOIN   "
                   ' Items are first summed per document and product, so the outer Count counts
                   ' documents rather than item lines. For example, three lines of one product on
                   ' one receipt add 1 to Pocet and their summed quantity to Mnozstvi.
                   strQuery += "                (SELECT Sum(Mnozstvi_Vydej) as Mnozstvi, ID_Produkt, ID_Prijemka FROM  DOKLADY_Polozky with (nolock) GROUP BY ID_Prijemka, ID_Produkt) DOKLADY_Polozky "
                   strQuery += "                ON DOKLADY_Polozky.ID_Prijemka=DOKLADY_Prijemky.ID "
                   strQuery += "         GROUP BY DOKLADY_Polozky.ID_Produkt) Obratkovost_Produkty_" & iDodavatele(i) & " "
                   strQuery += "        ON Obratkovost_Produkty_" & iDodavatele(i) & ".ID_Produkt=Produkty_" & iDodavatele(i) & ".ID "
               Next

               'Overview
               strQuery += "        LEFT JOIN  "
               ' Follows the same turnover rules as the per-supplier block, but maps items to
               ' their parent group. The group figures therefore cover all level-2 products of
               ' that group, from any supplier.
               strQuery += "        (SELECT Count(DOKLADY_Prijemky.ID) as Pocet , "
               strQuery += "                Sum(DOKLADY_Polozky.Mnozstvi) as Mnozstvi, "
               strQuery += "                DOKLADY_Polozky.ID_Skupina "
               strQuery += "        FROM    (SELECT * FROM DOKLADY_Prijemky with (nolock) WHERE Datum>='" & Format(DatumOd, "dd.MM.yyyy") & " 00:00:00' AND Datum <='" & Format(DatumDo, "dd.MM.yyyy") & " 23:59:59' AND ID_Typ=2 " & IIf(IDStredisko > 0, "AND ID_Stredisko=" & IDStredisko, "") & " " & IIf(IDSklad > 0, "AND ID_Sklad=" & IDSklad, "") & ") DOKLADY_Prijemky "
               strQuery += "                JOIN   "
               strQuery += "                (SELECT ID FROM DOKLADY_CIS_Druh_Vydeje with (nolock)  WHERE Statistiky=1) DruhyVydeje "
               strQuery += "                ON DOKLADY_Prijemky.ID_DruhVydeje=DruhyVydeje.ID "
               strQuery += "                LEFT JOIN   "
               ' The inner join to level-2 products drops items whose product is not level 2, so
               ' they do not reach any group.
               strQuery += "                (SELECT Sum(Mnozstvi_Vydej) as Mnozstvi, Produkty.ID_Parent as ID_Skupina , ID_Prijemka FROM  DOKLADY_Polozky with (nolock) JOIN (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) Produkty ON Produkty.ID=DOKLADY_Polozky.ID_Produkt  GROUP BY ID_Prijemka, Produkty.ID_Parent) DOKLADY_Polozky "
               strQuery += "                ON DOKLADY_Polozky.ID_Prijemka=DOKLADY_Prijemky.ID "
               strQuery += "         GROUP BY DOKLADY_Polozky.ID_Skupina) Obratkovost_Skupiny "
               strQuery += "        ON Obratkovost_Skupiny.ID_Skupina=Skupiny.ID "

               'Join konkurence
               For i As Integer = 1 To iKonkurence.Count
                   Dim k As Konkurence = iKonkurence(i)
                   strQuery += "        LEFT JOIN  "
                   ' Single quotes in the supplier name are doubled so the name stays one SQL
                   ' string literal. Competitor prices attach to the group itself, not to a
                   ' supplier product.
                   strQuery += "        (SELECT * FROM SYSTEM_Kontakty_ConcurencyPriceList with (nolock) WHERE ID_Partner=" & k.ID & " AND Dodavatel='" & Replace(k.Dodavatel, "'", "''") & "') KonkurencniCeny_" & k.TableKey & " "
                   strQuery += "         ON KonkurencniCeny_" & k.TableKey & ".ID_Skupina=Skupiny.ID "
               Next

               'Omezeni
               If chkOmezitSkupinu.Checked Then
                   ' Each filter wraps the whole query as SELECT * FROM (...) DTBL WHERE ..., so
                   ' filters stack. Each DTBL sits at its own nesting level, and the conditions
                   ' use output aliases such as ID_Sortiment.
                   If cboSortimenty.SelectedItem IsNot Nothing AndAlso chkOmezitSortiment.Checked Then
                       strQuery = " SELECT * FROM (" & strQuery & ") DTBL WHERE ID_Sortiment=" & Val(cboSortimenty.SelectedItem.DataValue)
                   End If
                   If cboProduktPodskupiny.SelectedItem IsNot Nothing AndAlso chkOmezitPodSkupinu.Checked Then
                       strQuery = " SELECT * FROM (" & strQuery & ") DTBL WHERE ID_ProduktPodskupina=" & Val(cboProduktPodskupiny.SelectedItem.DataValue)
                   End If
                   ' This condition tests chkOmezitSkupinu, the same box as the enclosing If.
                   ' Inside that block, only a selected item is needed for the filter to apply.
                   If cboProduktSkupiny.SelectedItem IsNot Nothing AndAlso chkOmezitSkupinu.Checked Then
                       strQuery = " SELECT * FROM (" & strQuery & ") DTBL WHERE ID_ProduktSkupina=" & Val(cboProduktSkupiny.SelectedItem.DataValue)
                   End If
               End If

               If chkOmezitNazev.Checked And cboNazvy.Text.Length > 0 Then
                   ' The text is used as a LIKE pattern, so any % or _ the user types acts as a
                   ' wildcard. Without a wildcard, the text must match the whole name.
                   strQuery = " SELECT * FROM (" & strQuery & ") DTBL WHERE Nazev Like '" & Replace(cboNazvy.Text, "'", "''") & "'"
               End If

               If chkOmezitSkupinuKodu.Checked Then
                   ' Both bounds are inclusive and compare in string order, not numeric order.
                   ' With bounds A100 and A199, the code A15 passes but A2 does not.
                   strQuery = " SELECT * FROM (" & strQuery & ") DTBL WHERE Kod_Skupiny >= '" & Replace(txtKodOd.Text, "'", "''") & "' AND Kod_Skupiny <= '" & Replace(txtKodDo.Text, "'", "''") & "'"
               End If

               If chkOmezitZnacku.Checked And cboZnacka.Text.Length > 0 Then
                   ' Works like the name filter: the brand text is a LIKE pattern with quotes
                   ' doubled.
                   strQuery = " SELECT * FROM (" & strQuery & ") DTBL WHERE Znacka Like '" & Replace(cboZnacka.Text, "'", "''") & "' "
               End If

               'Limitace poctu produktu
               If chkOmezitPocetZaznamu.Checked Then
                   ' Runs after the classification, name, code and brand filters but before the
                   ' shared-card filter below. That later filter can therefore return fewer than
                   ' nmMaxRows rows.
                   strQuery = " SELECT TOP " & nmMaxRows.Value & " * FROM (" & strQuery & ") DTBL "
               End If

               ' When competitors are selected, the shared-card filter checks only competitor
               ' codes, and chkShodneKartyDodavatel is ignored.
               If iKonkurence.Count > 0 Then
                   'Omezeni sdileni produktu
                   If chkShodneKartyKonkurence.Checked = True Then
                       Dim strWhere As String = ""
                       For i As Integer = 1 To iKonkurence.Count
                           Dim k As Konkurence = iKonkurence(i)
                           strWhere += " Konkurencni_Kod_Polozky_" & k.TableKey & " is not null  OR "
                       Next
                       ' Removes the trailing " OR " left by the loop. The loop has run at least
                       ' once because Count > 0 was checked above.
                       strWhere = Mid(strWhere, 1, strWhere.Length - 4)
                       strQuery = " SELECT * FROM (" & strQuery & ") DTBL WHERE " & strWhere
                   End If
               Else
                   If chkShodneKartyDodavatel.Checked = True Then
                       If iDodavatele.Count > 1 Then
                           Dim strWhere As String = ""
                           ' Starts at 2, so a row is kept when any supplier other than the first
                           ' has a product in the group. With a single supplier there is nothing
                           ' to compare, and no filter is added.
                           For i As Integer = 2 To iDodavatele.Count
                               strWhere += " Kod_Produktu_" & iDodavatele(i) & " is not null  OR "
                           Next
                           strWhere = Mid(strWhere, 1, strWhere.Length - 4)
                           strQuery = " SELECT * FROM (" & strQuery & ") DTBL WHERE " & strWhere
                       End If
                   End If
               End If

               Return strQuery
           Catch

               ' Any failure returns an empty string instead of an exception. Examples are a combo
               ' with no selected item, or an empty iDodavatele while rows are driven by the first
               ' supplier.
               Return ""
           End Try
	End Function
	#End Region

End Class
