' Lists order items together with how and when they were realized, plus document items of fixed
' type codes that belong to no order item, in one grid with footer sums. Nacist builds a
' two-branch UNION ALL query, adds the user's role filter and the caption's text and date filters,
' and starts the grid's asynchronous load; the caption's OnSearch event is its only caller. The
' load start and end events lock and unlock the caption and toolbar, and InitializeLayout
' captions, hides, aligns and sums the result columns by the aliases the query defines. Toolbar
' actions pass access checks keyed by sGUID and sNAME, and a double-click on a row opens the
' document stored in its ID_Doklad column.
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Users
Imports Core.NETCore.Users.AdvancedAccess
Imports Core.NETCore.Objednavky
Imports Core.NETCore.UI
Imports Core.NETCore.DatabaseHelper
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Reflection
Imports Infragistics.Win.UltraWinToolbars
Imports Core.NETCore.Exporting
Imports Core.NETCore.Stornovani


''' <summary>
''' The column aliases in Nacist bind the whole class together: InitializeLayout, the caption
''' filters registered in New, the summaries and the double-click lookup all refer to those result
''' columns by name.
''' </summary>
Public Class special_Objednavky_PL


#Region "Uzivatelske nastaveni modulu"

    ''' <summary>
    ''' Display name passed together with sGUID to each access check and to the access management
    ''' dialog in the toolbar handler.
    ''' </summary>
    Public Shared ReadOnly Property sNAME() As String
        Get
            Return "SPECIAL - Přehled objednávek PL"
        End Get
    End Property

    ''' <summary>
    ''' Fixed module identifier that both toolbar access checks and the restrictions dialog are
    ''' keyed by.
    ''' </summary>
    Public Shared ReadOnly Property sGUID() As String
        Get
            Return "da32de70-a390-41df-8bca-3e814f009069"
        End Get
    End Property


#End Region


#Region "Nacitani zaznamu v gridu"

    ''' <summary>
    ''' Builds the statistic query and hands it to the grid; the method returns once the load has
    ''' started, not when rows have arrived.
    ''' </summary>
    Private Sub Nacist()
        ' In the first branch the item status uses remaining quantity (ordered minus delivered
        ' minus cancelled, nulls as 0): ordered 10, delivered 4, cancelled 0 leaves 6 with
        ' delivery above 0, so 'Částečně zrealizováno'; delivered 10 leaves 0, so 'Vyřízeno';
        ' delivered 0 gives 'Nevyřízeno'. Realized value prorates the order line total by issued
        ' quantity: total 1000, ordered 10, issued 4 gives 400.00. Realized quantity, realized
        ' value and both document numbers fall to 0 or '' unless the item's document has the same
        ' date as the order's document.
        Try
            ' ---------------------------------------------------------------------------------------------------------------------------------------------------
            ' NASTAVENI OKNA 
            ' ---------------------------------------------------------------------------------------------------------------------------------------------------


            Dim iSQL As String

            ' The first branch keeps only orders with at least one linked document item (the IS
            ' NOT NULL test turns that left join into a filter) and gives every item row the
            ' order's lowest-ID document for date, warehouse, customer and ID_Doklad; DOKLADY2 is
            ' the document of the item's lowest-ID document line. OBJEDNAVKY_Status2 counts
            ' distinct document dates per order, so the 'po první realizaci' status is 'Vyřízeno'
            ' only when the summed remaining units are 0 and all those documents share one date.
            ' The second branch adds document items with ID_TypDokladu 2, ID_DruhDokladu not 8 and
            ' ID_Typ 1 that match no order item.
            iSQL = "  " & vbCrLf & _
 " select		DOKLADY.Datum [Date_Czas]," & vbCrLf & _
 "              convert(date, DOKLADY.Datum) Date," & vbCrLf & _
 "              convert(time, DOKLADY.Datum) Czas," & vbCrLf & _
 "" & vbCrLf & _
 " 			1 [Realization_Type]," & vbCrLf & _
 " 			YEAR(DOKLADY.Datum) Rok," & vbCrLf & _
 " 			DATEPART(wk,DOKLADY.Datum) [Nr_Tygodnia]," & vbCrLf & _
 " 			(select top 1 ADR_Nazev from GLOBAL_SidloFirmy) [Byt]," & vbCrLf & _
 " 			Sklad.Name [Magazyn]," & vbCrLf & _
 " 			ProduktovaSkupina.Nazev [Producent]," & vbCrLf & _
 " 			ProduktovaPodskupina.Nazev [Kategoria1]," & vbCrLf & _
 " 			Sortiment.Nazev [Kategoria2]," & vbCrLf & _
 " 			OBJEDNAVKY.Cislo_Objednavky [Nr_Zamowienia]," & vbCrLf & _
 " 			CASE " & vbCrLf & _
 " 				WHEN isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0)=0 THEN 'Vyřízeno'" & vbCrLf & _
 " 				WHEN isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0) > 0 AND isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)>0 THEN 'Částečně zrealizováno'" & vbCrLf & _
 " 				ELSE 'Nevyřízeno' " & vbCrLf & _
 " 			END [Status_Zamowienia_Pozycji]," & vbCrLf & _
 "" & vbCrLf & _
 " 			CASE WHEN Objednavky_Status.PocetNevyrizenychMJ = 0 THEN 'Vyřízeno' ELSE 'Nevyřízeno' END [Status_Zamowienia_Aktualny]," & vbCrLf & _
 " 			CASE WHEN Objednavky_Status.PocetNevyrizenychMJ = 0 and isnull(OBJEDNAVKY_Status2.PocetDni, 0) = 1 THEN 'Vyřízeno' ELSE 'Nevyřízeno' END [Status_Zamowienia_Po_Pierwszej_Realizacji]," & vbCrLf & _
 "" & vbCrLf & _
 " 			CASE WHEN convert(date,DOKLADY.datum) = convert(date,DOKLADY2.datum) THEN isnull(DOKLADY_Prijemky.Cislo, '') ELSE '' END [Nr_Dokumentu_Magazynowego]," & vbCrLf & _
 " 			CASE WHEN convert(date,DOKLADY.datum) = convert(date,DOKLADY2.datum) THEN isnull(DOKLADY2.Cislo_Dokladu, '') ELSE '' END [Nr_Dokumentu_Handlowego]," & vbCrLf & _
 "" & vbCrLf & _
 " 			DOKLADY.Adresa_ODB_Nazev [Nazwa_Platnika]," & vbCrLf & _
 " 			PRJ.NazevFirmy [Nazwa_Odbiorcy]," & vbCrLf & _
 " 			Skupina.Kod_Zbozi [Nr_Artykulu]," & vbCrLf & _
 " 			SKLAD_CIS_Nazvy.Nazev [Nazwa_Artykulu]," & vbCrLf & _
 "" & vbCrLf & _
 " 			convert(decimal(20,0), OBJEDNAVKY_Polozky.Mnozstvi) [Ilosc_Zamowiona]," & vbCrLf & _
 " 			CASE WHEN convert(date,DOKLADY.datum) = convert(date,DOKLADY2.datum) THEN convert(decimal(20,0), isnull(DOKLADY_Polozky.Mnozstvi_Vydej, 0)) ELSE convert(decimal(20,0), 0.0) END [Ilosc_Zrealizovana]," & vbCrLf & _
 "" & vbCrLf & _
 " 			convert(decimal(18,2), OBJEDNAVKY_Polozky.Cena_Celkem_PoSleve) [Wartosc_Zamowiona]," & vbCrLf & _
 " 			CASE WHEN convert(date,DOKLADY.datum) = convert(date,DOKLADY2.datum) THEN convert(decimal(18,2), OBJEDNAVKY_Polozky.Cena_Celkem_PoSleve * isnull(DOKLADY_Polozky.Mnozstvi_Vydej, 0) / OBJEDNAVKY_Polozky.Mnozstvi) ELSE convert(decimal(18,2), 0) END [Wartosc_Zrealizowana]," & vbCrLf & _
 "" & vbCrLf & _
 " 			isnull(VlastnikODB.Jmeno, '') [Predstawicel_Handlowy_Platnika]," & vbCrLf & _
 " 			isnull(VlastnikPRJ.Jmeno, '') [Predstawicel_Handlowy_Odbiorca]," & vbCrLf & _
 " 			DOKLADY.ID [ID_Doklad]" & vbCrLf & _
 "" & vbCrLf & _
 " from		(select OBJEDNAVKY_Polozky.ID_Objednavka, min(DOKLADY_Polozky.ID_Doklad) ID_Doklad " & vbCrLf & _
 " 			from		OBJEDNAVKY_Polozky with (nolock) " & vbCrLf & _
 " 			left join	DOKLADY_Polozky with (nolock) on DOKLADY_Polozky.ID_Objednavka_Polozka = OBJEDNAVKY_Polozky.ID " & vbCrLf & _
 " 			where DOKLADY_Polozky.ID is not null" & vbCrLf & _
 " 			group by OBJEDNAVKY_Polozky.ID_Objednavka) OBJEDNAVKY_ID" & vbCrLf & _
 " left join	OBJEDNAVKY_Polozky with (nolock) on OBJEDNAVKY_Polozky.ID_Objednavka = OBJEDNAVKY_ID.ID_Objednavka" & vbCrLf & _
 " left join	(select min(ID) minID, ID_Objednavka_polozka from DOKLADY_Polozky with (nolock) group by ID_Objednavka_Polozka) DOKLADY_Polozky_ID on DOKLADY_Polozky_ID.ID_Objednavka_polozka = OBJEDNAVKY_Polozky.ID" & vbCrLf & _
 " left join	DOKLADY_Polozky with (nolock) on DOKLADY_Polozky.ID = DOKLADY_Polozky_ID.minID" & vbCrLf & _
 " left join	(select ID, Cislo_Dokladu, Adresa_ODB_Nazev, Adresa_PRJ_Nazev, Datum, ID_Stredisko, ID_Sklad, ID_Kontakt, ID_Prijemce from DOKLADY with (nolock)) DOKLADY on DOKLADY.ID = OBJEDNAVKY_ID.ID_Doklad" & vbCrLf & _
 " left join	(select ID, Cislo_Dokladu, Adresa_ODB_Nazev, Adresa_PRJ_Nazev, Datum, ID_Stredisko, ID_Sklad, ID_Kontakt, ID_Prijemce from DOKLADY with (nolock)) DOKLADY2 on DOKLADY2.ID = DOKLADY_Polozky.ID_Doklad" & vbCrLf & _
 " left join	(select ID, Cislo_Objednavky from OBJEDNAVKY with (nolock)) OBJEDNAVKY on OBJEDNAVKY.ID = OBJEDNAVKY_Polozky.ID_Objednavka" & vbCrLf & _
 " left join (select ID_Objednavka, sum(isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0)) PocetNevyrizenychMJ from OBJEDNAVKY_Polozky group by ID_Objednavka) Objednavky_Status on Objednavky_Status.ID_Objednavka = OBJEDNAVKY_Polozky.ID_Objednavka" & vbCrLf & _
 " left join	(select ID_Objednavka, count(*) PocetDni from (select DOKLADY_Polozky.ID_Objednavka, convert(date, DOKLADY.Datum) AS Datum from DOKLADY_Polozky left join DOKLADY on DOKLADY.ID = Doklady_Polozky.ID_Doklad where isnull(ID_Doklad, -1) <> -1 group by ID_Objednavka, convert(date, DOKLADY.Datum)) DOKLADY_polozky group by ID_Objednavka) OBJEDNAVKY_Status2 on OBJEDNAVKY_Status2.ID_Objednavka = OBJEDNAVKY_Polozky.ID_Objednavka" & vbCrLf & _
 " left join	(select ID, ID_Parent, Kod_Zbozi from SKLAD_Produkty with (nolock)) Produkt on Produkt.ID = OBJEDNAVKY_Polozky.ID_Produkt" & vbCrLf & _
 " left join	(select ID, Kod_Zbozi, ID_Nazev, ID_Skupina, ID_Podskupina, ID_Sortiment from SKLAD_Produkty with (nolock)) Skupina on Skupina.ID = Produkt.ID_Parent" & vbCrLf & _
 " left join	(select ID, Nazev from SKLAD_CIS_Nazvy with (nolock)) SKLAD_CIS_Nazvy on SKLAD_CIS_Nazvy.ID = Skupina.ID_Nazev" & vbCrLf & _
 " left join	(select ID, Nazev from SKLAD_CIS_ProduktoveSkupiny with (nolock)) ProduktovaSkupina on ProduktovaSkupina.ID = Skupina.ID_Skupina" & vbCrLf & _
 " left join	(select ID, Nazev from SKLAD_CIS_ProduktoveSkupiny with (nolock)) ProduktovaPodskupina on ProduktovaPodskupina.ID = Skupina.ID_Podskupina" & vbCrLf & _
 " left join	(select ID, Nazev from SKLAD_CIS_Sortimenty with (nolock)) Sortiment on Sortiment.ID = Skupina.ID_Sortiment" & vbCrLf & _
 " left join	(select ID, Number, Nazev from PROVOZOVNY_CIS_Strediska with (nolock)) Stredisko on Stredisko.ID = DOKLADY.ID_Stredisko" & vbCrLf & _
 " left join	(select ID, Name from PROVOZOVNY_CIS_Sklady with (nolock)) Sklad on Sklad.ID = DOKLADY.ID_Sklad" & vbCrLf & _
 " left join	(select ID, ID_vlastnik from SYSTEM_Kontakty with (nolock)) ODB on ODB.ID = DOKLADY.ID_Kontakt" & vbCrLf & _
 " left join	(select ID, NazevFirmy, ID_vlastnik from SYSTEM_Kontakty with (nolock)) PRJ on PRJ.ID = DOKLADY.ID_Prijemce" & vbCrLf & _
 " left join	(select ID, Jmeno + ' ' + Prijmeni Jmeno from UZIVATELE with (nolock)) VlastnikODB on VlastnikODB.ID = ODB.ID_Vlastnik" & vbCrLf & _
 " left join	(select ID, Jmeno + ' ' + Prijmeni Jmeno from UZIVATELE with (nolock)) VlastnikPRJ on VlastnikPRJ.ID = PRJ.ID_Vlastnik" & vbCrLf & _
 " left join	(select ID, Cislo from DOKLADY_Prijemky with (nolock)) DOKLADY_Prijemky on DOKLADY_Prijemky.ID = DOKLADY_Polozky.ID_Prijemka" & vbCrLf & _
 "             " & vbCrLf & _
 " where 1 = 1 " & User.SQL_ByUserRoleFilter(True, User.RoleSectionFilter.Statistiky) & " " & vbCrLf & _
 "             " & vbCrLf & _
 " union all     " & vbCrLf & _
 "             " & vbCrLf & _
 " select		DOKLADY.Datum [Date_Czas]," & vbCrLf & _
 "              convert(date, DOKLADY.Datum) Date," & vbCrLf & _
 " 			convert(time, DOKLADY.Datum) Czas," & vbCrLf & _
 " 			2 [Realization_Type]," & vbCrLf & _
 " 			YEAR(DOKLADY.Datum) Rok," & vbCrLf & _
 " 			DATEPART(wk,DOKLADY.Datum) [Nr tygodnia]," & vbCrLf & _
 " 			(select top 1 ADR_Nazev from GLOBAL_SidloFirmy) [Byt]," & vbCrLf & _
 " 			Sklad.Name [Magazyn]," & vbCrLf & _
 " 			ProduktovaSkupina.Nazev [Producent]," & vbCrLf & _
 " 			ProduktovaPodskupina.Nazev [Kategoria1]," & vbCrLf & _
 " 			Sortiment.Nazev [Kategoria2]," & vbCrLf & _
 " 			'---' [Nr_Zamowienia]," & vbCrLf & _
 " 			'Vyřízeno' [Status_Zamowienia_Pozycji]," & vbCrLf & _
 " 			'Vyřízeno' [Status_Zamowienia_Aktualny]," & vbCrLf & _
 " 			'Vyřízeno' [Status_Zamowienia_Po_Pierwszej_Realizacji]," & vbCrLf & _
 " 			DOKLADY_Prijemky.Cislo [Nr_Dokumentu_Magazynowego]," & vbCrLf & _
 " 			DOKLADY.Cislo_Dokladu [Nr_Dokumentu_Handlowego]," & vbCrLf & _
 " 			DOKLADY.Adresa_ODB_Nazev [Nazwa_Platnika]," & vbCrLf & _
 " 			PRJ.NazevFirmy [Nazwa_Odbiorcy]," & vbCrLf & _
 " 			Skupina.Kod_Zbozi [Nr_Artykulu]," & vbCrLf & _
 " 			SKLAD_CIS_Nazvy.Nazev [Nazwa_Artykulu]," & vbCrLf & _
 " 			convert(decimal(20,0), 0) [Ilosc_Zamowiona]," & vbCrLf & _
 " 			convert(decimal(20,0), DOKLADY_Polozky.Mnozstvi_Vydej) [Ilosc_Zrealizovana]," & vbCrLf & _
 " 			convert(decimal(18,2), 0) [Wartosc_Zamowiona]," & vbCrLf & _
 " 			convert(decimal(18,2), DOKLADY_Polozky.Cena_Celkem_PoSleve) [Wartosc_Zrealizowana]," & vbCrLf & _
 " 			isnull(VlastnikODB.Jmeno, '') [Predstawicel_Handlowy_Platnika]," & vbCrLf & _
 " 			isnull(VlastnikPRJ.Jmeno, '') [Predstawicel_Handlowy_Odbiorca]," & vbCrLf & _
 " 			DOKLADY.ID [ID_Doklad]" & vbCrLf & _
 " from		DOKLADY_Polozky with (nolock) " & vbCrLf & _
 " left join	(select ID, ID_TypDokladu, ID_DruhDokladu, Cislo_Dokladu, Adresa_ODB_Nazev, Adresa_PRJ_Nazev, Datum, ID_Stredisko, ID_Sklad, ID_Kontakt, ID_Prijemce from DOKLADY with (nolock)) DOKLADY on DOKLADY.ID = DOKLADY_Polozky.ID_Doklad" & vbCrLf & _
 " left join	(select ID, ID_Parent, Kod_Zbozi from SKLAD_Produkty with (nolock)) Produkt on Produkt.ID = DOKLADY_Polozky.ID_Produkt" & vbCrLf & _
 " left join	(select ID, Kod_Zbozi, ID_Nazev, ID_Skupina, ID_Podskupina, ID_Sortiment from SKLAD_Produkty with (nolock)) Skupina on Skupina.ID = Produkt.ID_Parent" & vbCrLf & _
 " left join	(select ID, Nazev from SKLAD_CIS_Nazvy with (nolock)) SKLAD_CIS_Nazvy on SKLAD_CIS_Nazvy.ID = Skupina.ID_Nazev" & vbCrLf & _
 " left join	(select ID, Nazev from SKLAD_CIS_ProduktoveSkupiny with (nolock)) ProduktovaSkupina on ProduktovaSkupina.ID = Skupina.ID_Skupina" & vbCrLf & _
 " left join	(select ID, Nazev from SKLAD_CIS_ProduktoveSkupiny with (nolock)) ProduktovaPodskupina on ProduktovaPodskupina.ID = Skupina.ID_Podskupina" & vbCrLf & _
 " left join	(select ID, Nazev from SKLAD_CIS_Sortimenty with (nolock)) Sortiment on Sortiment.ID = Skupina.ID_Sortiment" & vbCrLf & _
 " left join	(select ID, Number, Nazev from PROVOZOVNY_CIS_Strediska with (nolock)) Stredisko on Stredisko.ID = DOKLADY.ID_Stredisko" & vbCrLf & _
 " left join	(select ID, Name from PROVOZOVNY_CIS_Sklady with (nolock)) Sklad on Sklad.ID = DOKLADY.ID_Sklad" & vbCrLf & _
 " left join	(select ID, ID_vlastnik from SYSTEM_Kontakty with (nolock)) ODB on ODB.ID = DOKLADY.ID_Kontakt" & vbCrLf & _
 " left join	(select ID, NazevFirmy, ID_vlastnik from SYSTEM_Kontakty with (nolock)) PRJ on PRJ.ID = DOKLADY.ID_Prijemce" & vbCrLf & _
 " left join	(select ID, Jmeno + ' ' + Prijmeni Jmeno from UZIVATELE with (nolock)) VlastnikODB on VlastnikODB.ID = ODB.ID_Vlastnik" & vbCrLf & _
 " left join	(select ID, Jmeno + ' ' + Prijmeni Jmeno from UZIVATELE with (nolock)) VlastnikPRJ on VlastnikPRJ.ID = PRJ.ID_Vlastnik" & vbCrLf & _
 " left join	(select ID, Cislo from DOKLADY_Prijemky with (nolock)) DOKLADY_Prijemky on DOKLADY_Prijemky.ID = DOKLADY_Polozky.ID_Prijemka" & vbCrLf & _
 " left join	(select ID from OBJEDNAVKY_Polozky with (nolock)) OBJEDENAVKY_Polozky on OBJEDENAVKY_Polozky.ID = DOKLADY_Polozky.ID_Objednavka_Polozka " & vbCrLf & _
 "             " & vbCrLf & _
 " where		DOKLADY.ID_TypDokladu = 2 and DOKLADY.ID_DruhDokladu <> 8 and DOKLADY_Polozky.ID_Typ = 1 and OBJEDENAVKY_Polozky.ID is null " & vbCrLf & _
 "             " & vbCrLf & _
    ""


            ' RLS:
            iSQL &= User.SQL_ByUserRoleFilter(True, User.RoleSectionFilter.Statistiky) & " "

            ' The role filter appended after the string's last WHERE binds only to the second
            ' select, which is why the first select carries its own copy after 'where 1 = 1'.
            ' UNION ALL matches columns by position and takes names from the first select, so both
            ' branches must keep the same column count and order; the second branch fills
            ' order-only columns with '---', 'Vyřízeno' and zero ordered amounts. The caption's
            ' text and date steps then run on the finished query, and each result replaces iSQL.
            iSQL = IxlezaCaption1.SQL_GetTextQry(iSQL)
            iSQL = IxlezaCaption1.SQL_GetDateQry(iSQL)
            ' The OnAsyncLoadStart and OnAsyncLoadEnd handlers below bracket this load, disabling
            ' and then re-enabling the caption and toolbar.
            Grd.LoadDataAsync(iSQL, True, Me.ParentForm)
        Catch ex As Exception
            ' Errors from building the query or starting the load are reported with this method's
            ' identity and not rethrown, so the search handler returns normally.
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally

        End Try
    End Sub 'Nacist

#End Region

#Region "Formátování Gridu"


    ''' <summary>
    ''' Runs when the grid builds its layout for loaded data, and every column key used here must be
    ''' one of the first select's aliases. Multi-column header sorting and row filtering are
    ''' enabled, and two header lines let the captions split with vbCrLf show both parts.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.HeaderClickAction = HeaderClickAction.SortMulti
        e.Layout.Override.AllowRowFiltering = DefaultableBoolean.True
        e.Layout.Override.CellClickAction = CellClickAction.EditAndSelectText
        e.Layout.Bands(0).ColHeaderLines = 2


        ' These columns are hidden rather than removed, so their values stay in the rows; Date
        ' stays visible and is the column registered as the caption's date filter in New.
        e.Layout.Bands(0).Columns("Date_Czas").Hidden = True
        e.Layout.Bands(0).Columns("Czas").Hidden = True
        e.Layout.Bands(0).Columns("Realization_Type").Hidden = True

        ' Captions turn the query's aliases into Czech headers; those containing vbCrLf depend on
        ' ColHeaderLines = 2 set above.
        e.Layout.Bands(0).Columns("Date_Czas").Header.Caption = "Datum a čas"
        e.Layout.Bands(0).Columns("Date").Header.Caption = "Datum"
        e.Layout.Bands(0).Columns("Czas").Header.Caption = "Čas"
        e.Layout.Bands(0).Columns("Realization_type").Header.Caption = "Typ realizace"
        e.Layout.Bands(0).Columns("Rok").Header.Caption = "Rok"
        e.Layout.Bands(0).Columns("Nr_Tygodnia").Header.Caption = "Číslo týdne"
        e.Layout.Bands(0).Columns("Byt").Header.Caption = "Sídlo"
        e.Layout.Bands(0).Columns("Magazyn").Header.Caption = "Sklad"
        e.Layout.Bands(0).Columns("Producent").Header.Caption = "Skupina"
        e.Layout.Bands(0).Columns("Kategoria1").Header.Caption = "Podskupina"
        e.Layout.Bands(0).Columns("Kategoria2").Header.Caption = "Sortiment"
        e.Layout.Bands(0).Columns("Nr_Zamowienia").Header.Caption = "Číslo objednávky"
        e.Layout.Bands(0).Columns("Status_Zamowienia_Pozycji").Header.Caption = "Stav položky" & vbCrLf & "objednávky"
        e.Layout.Bands(0).Columns("Status_Zamowienia_Aktualny").Header.Caption = "Stav objednávky" & vbCrLf & "aktuální"
        e.Layout.Bands(0).Columns("Status_Zamowienia_Po_Pierwszej_Realizacji").Header.Caption = "Stav objednávky" & vbCrLf & "po první realizaci"
        e.Layout.Bands(0).Columns("Nr_Dokumentu_Magazynowego").Header.Caption = "Skladový" & vbCrLf & "doklad"
        e.Layout.Bands(0).Columns("Nr_Dokumentu_Handlowego").Header.Caption = "Daňový" & vbCrLf & "doklad"
        e.Layout.Bands(0).Columns("Nazwa_Platnika").Header.Caption = "Název" & vbCrLf & "odběratele"
        e.Layout.Bands(0).Columns("Nazwa_Odbiorcy").Header.Caption = "Název" & vbCrLf & "příjemce"
        e.Layout.Bands(0).Columns("Nr_Artykulu").Header.Caption = "Kód zboží"
        e.Layout.Bands(0).Columns("Nazwa_Artykulu").Header.Caption = "Název zboží"
        e.Layout.Bands(0).Columns("Ilosc_Zamowiona").Header.Caption = "Množství" & vbCrLf & "na objednávce"
        e.Layout.Bands(0).Columns("Ilosc_Zrealizovana").Header.Caption = "Množství" & vbCrLf & "zrealizované"
        e.Layout.Bands(0).Columns("Wartosc_Zamowiona").Header.Caption = "Cena celkem za položku" & vbCrLf & "na objednávce"
        e.Layout.Bands(0).Columns("Wartosc_Zrealizowana").Header.Caption = "Cena celkem za položku" & vbCrLf & "zrealizované"
        e.Layout.Bands(0).Columns("Predstawicel_Handlowy_Platnika").Header.Caption = "Vlastník" & vbCrLf & "odběratele"
        e.Layout.Bands(0).Columns("Predstawicel_Handlowy_Odbiorca").Header.Caption = "Vlastník" & vbCrLf & "příjemce"

        ' Dates, times and amounts are right-aligned; the realization type flag, 1 for order rows
        ' and 2 for unlinked document items, is centered.
        e.Layout.Bands(0).Columns("Date_Czas").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Date").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Czas").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Realization_Type").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Rok").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Nr_Tygodnia").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Ilosc_Zamowiona").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Ilosc_Zrealizovana").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Wartosc_Zamowiona").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Wartosc_Zrealizowana").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        ' Display formats only; Date and Czas are the date and time parts of the same document
        ' timestamp that Date_Czas holds in full.
        e.Layout.Bands(0).Columns("Date_Czas").Format = "dd.MM.yyyy HH:mm:ss"
        e.Layout.Bands(0).Columns("Date").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("Czas").Format = "HH:mm:ss"


        ' Footer sums use the Quantity format for quantities and the Price format for values.
        ' Second-branch rows add 0 to the ordered sums, so their quantities and values count only
        ' toward the realized totals.
        Grd.SummariesAdd(SummaryType.Sum, "Ilosc_Zamowiona", IxleZaGrid.SummaryField.SummaryFormat.Quantity)
        Grd.SummariesAdd(SummaryType.Sum, "Ilosc_Zrealizovana", IxleZaGrid.SummaryField.SummaryFormat.Quantity)
        Grd.SummariesAdd(SummaryType.Sum, "Wartosc_Zamowiona", IxleZaGrid.SummaryField.SummaryFormat.Price)
        Grd.SummariesAdd(SummaryType.Sum, "Wartosc_Zrealizowana", IxleZaGrid.SummaryField.SummaryFormat.Price)
        ' Called after all default settings and summaries above, with a fixed key string that
        ' identifies this grid's layout to GridLayout.
        IxlezaCaption1.GridLayout.LoadVzhled(Grd, "SPECIAL_OBJEDNAVKY_PL_3e814f009069")


    End Sub


#End Region


    Private AlternativniEURKurzy As New Dictionary(Of Integer, String)

    ''' <summary>
    ''' InitializeComponent must run first because it creates IxlezaCaption1. The second argument of
    ''' each Add call is a result alias from Nacist's query, so renaming an alias there needs the
    ''' same change here.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

        ' Filters in caption:
        IxlezaCaption1.AddDateColumn("Datum", "Date", True)
        ' Search fields cover product code, product name, product group and customer name; the
        ' first argument is the label shown to the user, the second the column the search is
        ' applied to.
        IxlezaCaption1.AddSearchColumn("Kód zboží", "Nr_Artykulu")
        IxlezaCaption1.AddSearchColumn("Název zboží", "Nazwa_Artykulu")
        IxlezaCaption1.AddSearchColumn("Výrobce", "Producent")
        IxlezaCaption1.AddSearchColumn("Odběratel", "Nazwa_Platnika")

    End Sub

#Region "Tlacitka v okne"


    ''' <summary>
    ''' Only the Export and Restrictions keys are handled and any other tool key does nothing; each
    ''' handled key first checks this module's advanced access and returns without action when it is
    ''' denied.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Export"


                ' Export requires the Export access type before DataExporter receives the grid.
                If AdvancedAccessManager.HaveAccess(sGUID, AdvancedAccessManager.AdvancedAccessTypes.Export, sNAME, sNAME) = False Then
                    Return
                End If


                DataExporter.ExportGrid(Grd)
            Case "Restrictions"




                ' Restrictions requires the settings access type before the access management
                ' dialog opens for this module.
                If AdvancedAccessManager.HaveAccess(sGUID, AdvancedAccessManager.AdvancedAccessTypes.NastvaveniAccess, sNAME, sNAME) = False Then
                    Return
                End If

                AdvancedAccess.UI.ShowAdvancedManagement(sGUID, sNAME, sNAME, True, False, True, True, False)

        End Select
    End Sub 'UltraToolbarsManager1_ToolClick

    ''' <summary>
    ''' Opens the document of the first selected row, but only when the double-click landed on a
    ''' row: the element last entered must be a row element or lie inside one, so double-clicks on
    ''' headers or scrollbars end here.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Grd.DoubleClick
        Dim iGrd As Core.IxleZaGrid
        iGrd = CType(sender, Core.IxleZaGrid)

        ' ---------------------------------------------------------------------------------------------------------------------------------------------------
        ' POKUD BYL KLIKNUT NA OBSAH GRIDU A NE NA JINE KONTROLY
        ' ---------------------------------------------------------------------------------------------------------------------------------------------------
        Dim oItem As Infragistics.Win.UIElement = iGrd.DisplayLayout.UIElement.LastElementEntered
        Dim oRowUIElement As Infragistics.Win.UltraWinGrid.RowUIElement
        If TypeOf oItem Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            oRowUIElement = CType(oItem, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            ' jsme v pameti, vlastnik je zaskrtavatko, nebo comboedit -> ten u nas ma indikator vypnuty.
            oRowUIElement = CType(oItem.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            If oRowUIElement Is Nothing Then Exit Sub
        End If
        ' ID_Doklad holds the order's lowest-ID document for order rows and the item's own
        ' document for second-branch rows.
        If Grd.Selected.Rows.Count > 0 Then
            Doklady.UniversalController.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Doklad").Value))
        End If

    End Sub 'Grd_DoubleClick

#End Region

#Region "Povoleni/zakazani tlacitek dle selectu v Gridu"

    ''' <summary>
    ''' Every key and mouse event on the grid refreshes button state through SetTlacitka, as does
    ''' the end of each load.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        SetTlacitka()
    End Sub 'Grd_KeyDown


    Private Sub Grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        SetTlacitka()
    End Sub 'Grd_KeyUp


    Private Sub Grd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseDown
        SetTlacitka()
    End Sub 'Grd_MouseDown


    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        SetTlacitka()
    End Sub 'Grd_MouseUp

    'povoleni/zakazani tlacitek
    Private Sub SetTlacitka()

        Try

        Catch
        End Try

    End Sub 'SetTlacitka

#End Region

#Region "IxlezaCaption"

    ''' <summary>
    ''' A search raised by the caption is the only path in this class that reloads the grid.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub 'IxlezaCaption1_OnSearch

    ''' <summary>
    ''' Disabling the caption and toolbar keeps a second search or a toolbar action from starting
    ''' while rows are still loading.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        Me.IxlezaCaption1.Enabled = False
        Me.UltraToolbarsManager1.Enabled = False
    End Sub 'Grd_OnAsyncLoadStart

    ''' <summary>
    ''' After re-enabling the controls the grid enters edit mode on its active cell, which matches
    ''' the EditAndSelectText click action set in InitializeLayout.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        Me.IxlezaCaption1.Enabled = True
        Me.UltraToolbarsManager1.Enabled = True
        Grd.PerformAction(UltraGridAction.EnterEditMode)
        SetTlacitka()
    End Sub 'Grd_OnAsyncLoadEnd

#End Region


#Region "Ridici udalosti IxlezaCaption"


    Private Sub IxlezaCaption1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IxlezaCaption1.Load

    End Sub 'IxlezaCaption1_Load


#End Region

    
End Class
