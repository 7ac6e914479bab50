' Lists document line items for statistics: each row joins a line item to its product and group,
' the contact and the centre, the order, the user and the payment form, and adds computed purchase
' totals, profit and margin. Nacist builds the SQL, narrows it by user role, by an optional CRM
' folder filter and by the caption's text and date filters, then starts an asynchronous load into
' Grd. When the grid builds its layout, Grd_InitializeLayout hides the key columns and sets
' captions, formats, order and footer sums. The load start and end handlers lock and unlock the
' caption and toolbar, and SetTlacitka keeps the toolbar's open-record tools in step with the
' first selected row. Toolbar clicks read IDs from that row to open related records, export,
' manage access or run the FIFO check.
Imports Core.NETCore.Warehouse
Imports Core.NETCore.Produkty
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore.UI
Imports Core.Ixleza.Core.Shared.Reporting
Imports Infragistics.Win
Imports Core
Imports Core.NETCore
Imports Core.NETCore.ServiceTools
Imports Core.NETCore.Users.AdvancedAccess
Imports Ixleza.Controls
Imports System.Reflection

Public Class sklad_Vydeje
    ''' <summary>
    ''' Display name passed together with sGUID to every AdvancedAccessManager call and to
    ''' ShowAdvancedManagement as their name and title arguments.
    ''' </summary>
    Public Shared ReadOnly Property sNAME() As String
        Get
            Return "SKLAD - Přehled výdejů zboží"
        End Get
    End Property
    ''' <summary>
    ''' Fixed identifier used as the access key in the Export and Manage checks and in
    ''' ShowAdvancedManagement, so all three refer to the same set of rights for this view.
    ''' </summary>
    Public Shared ReadOnly Property sGUID() As String
        Get
            Return "3375F804-838C-11DF-9F86-FB01DFD72085"
        End Get
    End Property
    ''' <summary>
    ''' Builds the whole query and hands it to the grid's asynchronous loader. It returns before any
    ''' data arrives; the grid's OnAsyncLoadStart and OnAsyncLoadEnd handlers finish the work. The
    ''' caption's OnSearch event is what calls it.
    ''' </summary>
    Private Sub Nacist()
        ' Any exception raised while the query is built or while the load is started is routed to
        ' ErrorHandler with this method's info instead of reaching the caller.
        Try
            ' The first seven selected columns (ID, ID_Kontakt, ID_Podprodukt, ID_Produkt,
            ' ID_SkladKarta, ID_Vydejka, ID_Doklad) are hidden by position in Grd_InitializeLayout
            ' and read by name in the toolbar handlers. Keep them first and in this order, or
            ' other columns get hidden in their place.
            Dim Qry As String

            ' DOKLADY_Polozky is joined to itself under the alias DP on ID, and the ID_DruhPohybu
            ' = 2 filter reads that alias. The inner joins keep only items whose SKLAD_Produkty
            ' row has ID_Level 2 and whose parent exists in std_Produkty. Marze_Procenta = 100 /
            ' purchase price × (price after discount − purchase price). For a purchase price of 80
            ' and a price after discount of 100 it gives 1.25 × 20 = 25; a zero purchase price
            ' yields 100 instead of dividing by zero. Centre texts use isnull, so a missing centre
            ' shows as "[] ".
            Qry = "  " & _
                "SELECT " & _
                "        DOKLADY_Polozky.ID, " & _
                "        std_Kontakty.ID AS ID_Kontakt, " & _
                "        SKLAD_Produkty.ID AS ID_Podprodukt, " & _
                "        std_Produkty.ID AS ID_Produkt, " & _
                "        DOKLADY_Polozky.ID_SkladKarta, " & _
                "        DOKLADY_Prijemky.ID AS ID_Vydejka, " & _
                "        DOKLADY_Polozky.ID_Doklad, " & _
                "        DOKLADY_Prijemky.Datum, " & _
                "        DOKLADY_Prijemky.Cislo AS Cislo_Vydejky, " & _
                "        DOKLADY_CIS_Druhy.Nazev AS Druh_Dokladu, " & _
                "        DOKLADY.Cislo_Dokladu, " & _
                "        DOKLADY.Datum as Datum_prodeje, " & _
                "       std_Produkty.Kod_Zbozi, " & _
                "        Skupiny.TecDoc_BrandName as Znacka, " & _
                "       std_Produkty.Nazev_Polozky AS Nazev, " & _
                "        std_Produkty.Sortiment, " & _
                "        ProdPodskupiny.Nazev as Podskupina, " & _
                "        ProdSkupiny.Nazev as Skupina, " & _
                "        std_Produkty.MJednotka_Zkratka AS MJednotka, " & _
                "        DOKLADY_Polozky.Mnozstvi_Vydej AS Mnozstvi, " & _
                "        DOKLADY_Polozky.Cena_MJ_Nakupni, " & _
                "        DOKLADY_Polozky.Mnozstvi_Vydej * DOKLADY_Polozky.Cena_MJ_Nakupni AS Cena_Celkem_Nakupni, " & _
                "        DOKLADY_Polozky.Cena_MJ, " & _
                "       DOKLADY_Polozky.Cena_Celkem, " & _
                "       DOKLADY_Polozky.Sleva_Castka, " & _
                "       DOKLADY_Polozky.Sleva_Procenta , " & _
                "       DOKLADY_Polozky.Cena_MJ_PoSleve, " & _
                "       DOKLADY_Polozky.Cena_Celkem_PoSleve, " & _
                "       DOKLADY.Kurz, " & _
                "       std_Uzivatele.Uzivatel, " & _
                "       DOKLADY_Polozky.Cena_Celkem_PoSleve - (DOKLADY_Polozky.Mnozstvi_Vydej * DOKLADY_Polozky.Cena_MJ_Nakupni) AS Zisk, " & _
                "        SYSTEM_Kontakty.JeDodavatel_Zkratka, " & _
                "       std_Kontakty.Nazev_Firmy AS Odberatel, " & _
                "        std_Kontakty.Adresa_Stat, " & _
                "       CASE WHEN DOKLADY_Polozky.Cena_MJ_Nakupni <> 0 THEN (100 / DOKLADY_Polozky.Cena_MJ_Nakupni) * (DOKLADY_Polozky.Cena_MJ_PoSleve - DOKLADY_Polozky.Cena_MJ_Nakupni) ELSE 100 END AS Marze_Procenta, " & _
                "       v_UZIVATELE_Jmeno.Uzivatel as Prodejce, " & _
                "       '[' + isnull(PROVOZOVNY_CIS_Strediska.Number,'') + '] '+ isnull(PROVOZOVNY_CIS_Strediska.Nazev,'') as Stredisko, " & _
                "       CASE WHEN StrediskoZakaznik.ID is null THEN '[' + isnull(PROVOZOVNY_CIS_Strediska.Number,'') + '] '+ isnull(PROVOZOVNY_CIS_Strediska.Nazev,'') ELSE  '[' + isnull(StrediskoObjednavka.Number,'') + '] '+ isnull(StrediskoObjednavka.Nazev,'') END as StrediskoObjednavky, " & _
                "       '[' + isnull(StrediskoZakaznik.Number,'') + '] '+ isnull(StrediskoZakaznik.Nazev,'') as StrediskoZakaznika, " & _
                "       Vlastnici.Uzivatel as Vlastnik, " & _
                "        VlastniciPrijemce.Uzivatel as VlastnikPrijemce,  " & _
                "			      Skupiny.Cena_Nakupni as RefCena," & _
                "       DOPRAVA_CIS_SkupinyDoprav.NazevDopravy AS Doprava, " & _
                "		  VRACENKY.Cislo as Vratka, " & _
                "			CASE WHEN isnull(DOKLADY_Polozky.ActionPrice,0) = 1 THEN 'ANO' ELSE 'NE' END as AkcniCena, " & _
                "			Skupiny.IdentifA as I1, " & _
                "			Skupiny.IdentifB as I2, " & _
                "			Skupiny.IdentifC as I3, " & _
                "       FormyUhrady.FormaUhrady as FormaUhrady, " & _
                "    dbo.fn_CustomerCRMFolders (DOKLADY_Prijemky.id_dodavatel) as Folders_Names, " & _
                "       DruhVydeje.Nazev AS Druh_vydeje, " & _
                "      OBJEDNAVKY.Cislo_Objednavky, " & _
                "			" & Core.Translator.TSQLYesNo("CASE WHEN isnull(OBJEDNAVKY.ID_Podrizeny,-1) > 0 THEN 1 ELSE 0 END", "Podrizeny") & ", " & _
                "			CASE WHEN isnull(OBJEDNAVKY.ID_Podrizeny,-1) > 0 THEN isnull(Podrizeni.Nazev,'') ELSE '' END as NazevPodrizeny , " & _
                "			" & _
                "			CASE WHEN isnull(Skupiny.Vyprodej,0) = 1 THEN 'ANO' ELSE CASE WHEN isnull(SKLAD_Produkty.Vyprodej,0) = 1 THEN 'ANO' ELSE 'NE' END END as Vyprodej" & _
                " FROM " & _
                " DOKLADY_Polozky DP with (nolock) " & _
                " JOIN DOKLADY_Polozky with (nolock) " & _
                " ON DP.ID =  DOKLADY_Polozky.ID " & _
                "        JOIN " & _
                "       DOKLADY_Prijemky ON DOKLADY_Polozky.ID_Prijemka = DOKLADY_Prijemky.ID " & _
                "        JOIN " & _
                "       SKLAD_Produkty  with (nolock) " & _
                " ON DOKLADY_Polozky.ID_Produkt = SKLAD_Produkty.ID AND SKLAD_Produkty.ID_Level=2 " & _
                "        LEFT JOIN " & _
                "       SKLAD_Produkty  Skupiny with (nolock) " & _
                " ON SKLAD_Produkty.ID_Parent = Skupiny.ID AND Skupiny.ID_Level=1 " & _
                "        JOIN " & _
                "       std_Produkty  with (nolock) ON SKLAD_Produkty.ID_Parent = std_Produkty.ID  " & _
                "        JOIN" & _
                "       DOKLADY_CIS_Druh_Vydeje ON DOKLADY_Prijemky.ID_DruhVydeje = DOKLADY_CIS_Druh_Vydeje.ID " & _
                "        LEFT JOIN" & _
                "      DOKLADY  with (nolock) ON  DOKLADY_Polozky.ID_Doklad = DOKLADY.ID " & _
                "        LEFT JOIN" & _
                "       DOKLADY_CIS_Druhy ON DOKLADY_CIS_Druhy.ID = DOKLADY.ID_DruhDokladu " & _
                "        LEFT OUTER JOIN " & _
                "       std_Kontakty  with (nolock) ON DOKLADY_Prijemky.ID_Dodavatel = std_Kontakty.ID " & _
                "        LEFT OUTER JOIN " & _
                "        SYSTEM_Kontakty  Odberatele with (nolock) ON DOKLADY_Prijemky.ID_Dodavatel = Odberatele.ID " & _
                "        LEFT OUTER JOIN " & _
                "       SYSTEM_Kontakty  Prijemci with (nolock) ON DOKLADY_Prijemky.ID_Prijemce = Prijemci.ID" & _
                "        LEFT OUTER JOIN" & _
                "       std_Uzivatele  with (nolock) ON DOKLADY_Prijemky.ID_Uzivatel = std_Uzivatele.ID " & _
                "        LEFT OUTER JOIN" & _
                "       SYSTEM_Kontakty  with (nolock) ON SKLAD_Produkty.ID_Dodavatel = SYSTEM_Kontakty.ID  " & _
                "        LEFT OUTER JOIN " & _
                "        v_UZIVATELE_Jmeno  with (nolock) ON DOKLADY_Polozky.ID_Prodejce = v_UZIVATELE_Jmeno.ID " & _
                "        LEFT JOIN" & _
                "       PROVOZOVNY_CIS_Strediska with (nolock) ON PROVOZOVNY_CIS_Strediska.ID=DOKLADY_Prijemky.ID_Stredisko " & _
                "        LEFT JOIN" & _
                "       PROVOZOVNY_CIS_Strediska StrediskoZakaznik with (nolock) ON StrediskoZakaznik.ID=Odberatele.Eshop_IDStredisko " & _
                "					LEFT JOIN OBJEDNAVKY with (nolock) ON OBJEDNAVKY.ID=DOKLADY_Polozky.ID_Objednavka " & _
                "        LEFT JOIN" & _
                "       PROVOZOVNY_CIS_Strediska StrediskoObjednavka with (nolock) ON StrediskoObjednavka.ID=OBJEDNAVKY.ID_Stredisko " & _
                "        LEFT JOIN" & _
                "       v_UZIVATELE_Jmeno Vlastnici ON Vlastnici.ID=Odberatele.ID_Vlastnik " & _
                "        LEFT JOIN" & _
                "       SKLAD_CIS_Nazvy ON Skupiny.ID_Nazev=SKLAD_CIS_Nazvy.ID" & _
                "        LEFT JOIN" & _
                "       SKLAD_CIS_Sortimenty ON  SKLAD_CIS_Nazvy.ID_Sortiment=SKLAD_CIS_Sortimenty.ID" & _
                "        LEFT JOIN" & _
                "       (SELECT ID, ID_Parent, Nazev FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=2) ProdPodskupiny ON  ProdPodskupiny.ID=SKLAD_CIS_Sortimenty.ID_Skupina" & _
                "        LEFT JOIN" & _
                "       (SELECT ID, ID_Parent, Nazev FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=1) ProdSkupiny ON  ProdPodskupiny.ID_Parent=ProdSkupiny.ID" & _
                "        LEFT JOIN" & _
                "       DOPRAVA_CIS_SkupinyDoprav ON Odberatele.Doprava_Ostatni_Val = DOPRAVA_CIS_SkupinyDoprav.ID" & _
                "        LEFT JOIN" & _
                "       VRACENKY with (nolock) ON DOKLADY_Polozky.ID_Vratka = VRACENKY.ID" & _
                "        LEFT JOIN" & _
                "       v_UZIVATELE_Jmeno VlastniciPrijemce ON VlastniciPrijemce.ID=Prijemci.ID_Vlastnik" & _
                "        LEFT OUTER JOIN" & _
                "        DOKLADY_CIS_FormyUhrady FormyUhrady ON FormyUhrady.ID = DOKLADY.ID_FormaUhrady" & _
                "        LEFT OUTER JOIN" & _
                "       DOKLADY_CIS_Druh_Vydeje DruhVydeje with (nolock) ON DOKLADY_Prijemky.ID_DruhVydeje = DruhVydeje.ID " & _
                "					LEFT JOIN " & _
                "					v_KONTAKTY_Nazev Podrizeni with (nolock) ON Podrizeni.ID=OBJEDNAVKY.ID_Podrizeny" & _
                " WHERE" & _
                "			(DP.ID_DruhPohybu = 2) AND " & _
                "       ISNULL(DOKLADY_Prijemky.Je_Storno, 0) = 0 AND " & _
                "       isnull(Skupiny.ID_Typ,1)=1 AND " & _
                "       DOKLADY_Prijemky.ID_DruhVydeje in (SELECT ID FROM DOKLADY_CIS_Druh_Vydeje WHERE  Statistiky = 1) AND " & _
                "				  ISNULL(DOKLADY_Prijemky.Zapujcka, 0) = 0 "

            ' Appends the role-based restriction for the sklad section, naming the owner columns
            ' of the ordering and receiving contacts and the centre column. Its text is joined
            ' straight after the last WHERE condition, so it continues that WHERE clause.
            Qry &= NETCore.Users.User.SQL_ByUserRoleFilter(False, NETCore.Users.User.RoleSectionFilter.sklad, "Odberatele.ID_Vlastnik", "Prijemci.ID_Vlastnik", "DOKLADY_Prijemky.ID_Stredisko", "")
            ' Keeps a separating space at the end before the query is wrapped or passed on to the
            ' caption filters.
            Qry &= " "
            ' The CRM filter applies only while the CRM_Filter state button is checked and not
            ' every folder is ticked. When all folders are ticked no folder filter is added, so
            ' contacts that sit in no folder still appear.
            If CType(Me.UltraToolbarsManager1.Tools("CRM_Filter"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked AndAlso Not Synaptic_Kontakty_Slozky1.IsCheckedAll Then
                ' Seeding the list with -1 keeps the IN list syntactically valid even when no
                ' folder is checked. Folders 3 and 7 checked give "-1,3,7".
                Dim txtCheckedIDs As String = "-1"
                For Each ID As Integer In Synaptic_Kontakty_Slozky1.CheckedIDs
                    txtCheckedIDs &= "," & ID
                Next
                ' Wraps the query as derived table DTBL so it can filter on the alias ID_Kontakt.
                ' ID_Kontakt comes from std_Kontakty through ID_Dodavatel, so rows without a
                ' contact (NULL) never match the IN list and are dropped.
                Qry = "SELECT * from (" & Qry & ") DTBL WHERE ID_Kontakt IN (SELECT DISTINCT IDPartner FROM SYSTEM_KONTAKTY_CRM_FolderConnection with (nolock) WHERE IDCRMFolder in (" & txtCheckedIDs & ")) "
            End If
            ' Passes the query first through the caption's text search and then through its
            ' date-range filter, each returning new query text. The column names registered in the
            ' constructor (Datum and the search columns) are result columns of this query.
            Qry = IxlezaCaption1.SQL_GetTextQry(Qry)
            Qry = IxlezaCaption1.SQL_GetDateQry(Qry)
            ' Starts the load without waiting for it. The True flag and the parent form are handed
            ' to the grid's loader; the load handlers below disable and re-enable the controls
            ' around it.
            Grd.LoadDataAsync(Qry, True, Me.ParentForm)

        Catch ex As Exception
            ' Reports the error together with the current method's metadata; the grid keeps
            ' whatever it showed before.
            ErrorHandler.HandleErr(ex, MethodInfo.GetCurrentMethod)
        End Try
    End Sub
#Region " Inicializace grid "
    ''' <summary>
    ''' funkce, ktera se zavola pri nacitani GRIDoveho controlu
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        ' Header clicks sort on several columns, filter rows are on, and clicking any cell selects
        ' the whole row. The toolbar and SetTlacitka read Grd.Selected.Rows, so that row selection
        ' is what they rely on.
        e.Layout.Override.HeaderClickAction = HeaderClickAction.SortMulti
        e.Layout.Override.AllowRowFiltering = DefaultableBoolean.True
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        ' Two header lines give room for the captions below, which are mostly two parts joined
        ' with vbNewLine.
        e.Layout.Bands(0).ColHeaderLines = 2
        ' Hides the seven key columns by index; this depends on the column order of the SELECT
        ' list in Nacist.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(3).Hidden = True
        e.Layout.Bands(0).Columns(4).Hidden = True
        e.Layout.Bands(0).Columns(5).Hidden = True
        e.Layout.Bands(0).Columns(6).Hidden = True
        ' These columns are loaded but hidden by default; their captions are still set below so
        ' they read correctly if shown.
        e.Layout.Bands(0).Columns("VlastnikPrijemce").Hidden = True
        e.Layout.Bands(0).Columns("FormaUhrady").Hidden = True
        e.Layout.Bands(0).Columns("Druh_vydeje").Hidden = True
        e.Layout.Bands(0).Columns("Cislo_objednavky").Hidden = True
        e.Layout.Bands(0).Columns("Datum_prodeje").Hidden = True
        ' Captions come from Translator.LocalizedString by number, with each pair split over the
        ' two header lines; a few later captions are literal text.
        e.Layout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(254) & vbNewLine & Translator.LocalizedString(255)
        e.Layout.Bands(0).Columns("Cislo_Vydejky").Header.Caption = Translator.LocalizedString(256) & vbNewLine & Translator.LocalizedString(257)
        e.Layout.Bands(0).Columns("Druh_Dokladu").Header.Caption = Translator.LocalizedString(258) & vbNewLine & Translator.LocalizedString(259)
        e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = Translator.LocalizedString(260) & vbNewLine & Translator.LocalizedString(261)
        e.Layout.Bands(0).Columns("Kod_Zbozi").Header.Caption = Translator.LocalizedString(262) & vbNewLine & Translator.LocalizedString(263)
        e.Layout.Bands(0).Columns("Znacka").Header.Caption = Translator.LocalizedString(264)
        e.Layout.Bands(0).Columns("Nazev").Header.Caption = Translator.LocalizedString(265) & vbNewLine & Translator.LocalizedString(266)
        e.Layout.Bands(0).Columns("Sortiment").Header.Caption = Translator.LocalizedString(267)
        e.Layout.Bands(0).Columns("MJednotka").Header.Caption = Translator.LocalizedString(268)
        e.Layout.Bands(0).Columns("Mnozstvi").Header.Caption = Translator.LocalizedString(269)
        e.Layout.Bands(0).Columns("Cena_MJ_Nakupni").Header.Caption = Translator.LocalizedString(270) & vbNewLine & Translator.LocalizedString(271)
        e.Layout.Bands(0).Columns("Cena_Celkem_Nakupni").Header.Caption = Translator.LocalizedString(272) & vbNewLine & Translator.LocalizedString(273)
        e.Layout.Bands(0).Columns("Cena_MJ").Header.Caption = Translator.LocalizedString(274) & vbNewLine & Translator.LocalizedString(275)
        e.Layout.Bands(0).Columns("Cena_Celkem").Header.Caption = Translator.LocalizedString(276) & vbNewLine & Translator.LocalizedString(277)
        e.Layout.Bands(0).Columns("Sleva_Castka").Header.Caption = Translator.LocalizedString(278) & vbNewLine & Translator.LocalizedString(279)
        ' Literal caption rather than a localized one; it follows the same two-line pattern.
        e.Layout.Bands(0).Columns("Sleva_Procenta").Header.Caption = "Sleva" & vbNewLine & "%"
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").Header.Caption = Translator.LocalizedString(280) & vbNewLine & Translator.LocalizedString(281)
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").Header.Caption = Translator.LocalizedString(282) & vbNewLine & Translator.LocalizedString(283)
        e.Layout.Bands(0).Columns("Uzivatel").Header.Caption = Translator.LocalizedString(284)
        e.Layout.Bands(0).Columns("Zisk").Header.Caption = Translator.LocalizedString(285)
        e.Layout.Bands(0).Columns("JeDodavatel_Zkratka").Header.Caption = Translator.LocalizedString(286)
        e.Layout.Bands(0).Columns("Odberatel").Header.Caption = Translator.LocalizedString(287)
        e.Layout.Bands(0).Columns("Adresa_Stat").Header.Caption = Translator.LocalizedString(288) & vbNewLine & Translator.LocalizedString(289)
        e.Layout.Bands(0).Columns("Marze_Procenta").Header.Caption = Translator.LocalizedString(290) & vbNewLine & Translator.LocalizedString(291)
        e.Layout.Bands(0).Columns("Vlastnik").Header.Caption = Translator.LocalizedString(293) & vbNewLine & Translator.LocalizedString(294)
        ' Literal captions for the columns added to the query beyond the localized set, again
        ' split over two header lines.
        e.Layout.Bands(0).Columns("VlastnikPrijemce").Header.Caption = "Vlastník" & vbNewLine & "(podle příjemce)"
        e.Layout.Bands(0).Columns("Folders_Names").Header.Caption = "CRM" & vbNewLine & "(zařazení)"
        e.Layout.Bands(0).Columns("Druh_vydeje").Header.Caption = "Druh" & vbNewLine & "výdeje"
        e.Layout.Bands(0).Columns("Cislo_objednavky").Header.Caption = "Číslo" & vbNewLine & "objednávky"
        e.Layout.Bands(0).Columns("Podrizeny").Header.Caption = "Podřízený" & vbNewLine & "zákazník"
        e.Layout.Bands(0).Columns("Datum_prodeje").Header.Caption = "Datum" & vbNewLine & "prodeje"
        e.Layout.Bands(0).Columns("Vratka").Header.Caption = "Zpětný" & vbNewLine & "list"
        e.Layout.Bands(0).Columns("AkcniCena").Header.Caption = "Akční" & vbNewLine & "cena"
        e.Layout.Bands(0).Columns("Stredisko").Header.Caption = "Středisko" & vbNewLine & "(výdejka)"
        e.Layout.Bands(0).Columns("StrediskoZakaznika").Header.Caption = "Středisko" & vbNewLine & "(zákazník)"
        e.Layout.Bands(0).Columns("StrediskoObjednavky").Header.Caption = "Středisko" & vbNewLine & "(objednávka)"
        e.Layout.Bands(0).Columns("FormaUhrady").Header.Caption = "Forma" & vbNewLine & "úhrady"
        e.Layout.Bands(0).Columns("RefCena").Header.Caption = "Referenční" & vbNewLine & "cena"

        ' RefCena gets a right alignment and a two-decimal money format even though it starts
        ' hidden, so it displays consistently if a user shows it.
        e.Layout.Bands(0).Columns("RefCena").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("RefCena").Format = "# ### ##0.00"

        e.Layout.Bands(0).Columns("RefCena").Hidden = True

        ' AkcniCena holds the text 'ANO'/'NE' built in the query from ActionPrice; it starts
        ' hidden.
        e.Layout.Bands(0).Columns("AkcniCena").Hidden = True
        ' Alignment convention: text and dates left, amounts and percentages right, short
        ' flag-like columns such as JeDodavatel_Zkratka and Doprava centred.
        e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("Cislo_Vydejky").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("Druh_Dokladu").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("Cislo_Dokladu").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("Nazev").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("Sortiment").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("MJednotka").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("Mnozstvi").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Cena_MJ_Nakupni").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Cena_Celkem_Nakupni").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Cena_MJ").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Cena_Celkem").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Sleva_Castka").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Sleva_Procenta").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Uzivatel").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("Zisk").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("JeDodavatel_Zkratka").CellAppearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("Odberatel").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("Adresa_Stat").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("Marze_Procenta").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Kurz").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Doprava").CellAppearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("FormaUhrady").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Druh_vydeje").CellAppearance.TextHAlign = HAlign.Left

        e.Layout.Bands(0).Columns("Cislo_objednavky").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Datum_prodeje").CellAppearance.TextHAlign = HAlign.Left

        ' Both date columns show day.month.year; text columns get an empty format so they display
        ' as delivered.
        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("Cislo_Vydejky").Format = ""
        e.Layout.Bands(0).Columns("Druh_Dokladu").Format = ""
        e.Layout.Bands(0).Columns("Cislo_Dokladu").Format = ""

        e.Layout.Bands(0).Columns("Kod_Zbozi").Format = ""
        e.Layout.Bands(0).Columns("Nazev").Format = ""
        e.Layout.Bands(0).Columns("Sortiment").Format = ""
        e.Layout.Bands(0).Columns("MJednotka").Format = ""
        ' "#0" shows quantity as a whole number, so a fractional Mnozstvi is rounded for display
        ' only; the money columns show two decimals.
        e.Layout.Bands(0).Columns("Mnozstvi").Format = "#0"
        e.Layout.Bands(0).Columns("Cena_MJ_Nakupni").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_Celkem_Nakupni").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_MJ").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_Celkem").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Sleva_Castka").Format = "# ### ##0.00"
        ' Percentage columns use two decimals without the grouping pattern used for money.
        e.Layout.Bands(0).Columns("Sleva_Procenta").Format = "#0.00"
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Uzivatel").Format = ""
        e.Layout.Bands(0).Columns("Zisk").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("JeDodavatel_Zkratka").Format = ""
        e.Layout.Bands(0).Columns("Odberatel").Format = ""
        e.Layout.Bands(0).Columns("Adresa_Stat").Format = ""
        e.Layout.Bands(0).Columns("Marze_Procenta").Format = "#0.00"
        e.Layout.Bands(0).Columns("FormaUhrady").Format = ""
        e.Layout.Bands(0).Columns("Druh_vydeje").Format = ""

        e.Layout.Bands(0).Columns("Cislo_objednavky").Format = ""
        e.Layout.Bands(0).Columns("Datum_prodeje").Format = "dd.MM.yyyy"

        ' The product code is emphasised with a bold Arial font, making it the visual key of each
        ' row.
        e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Bold = DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Name = "Arial"

        ' Sets the display order: product code and supplier abbreviation first, then product
        ' details, quantities, prices, profit and margin, and finally the document and customer
        ' columns.
        e.Layout.Bands(0).Columns("Kod_Zbozi").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("JeDodavatel_Zkratka").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("Znacka").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Nazev").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns("Sortiment").Header.VisiblePosition = 5
        e.Layout.Bands(0).Columns("Mnozstvi").Header.VisiblePosition = 6
        e.Layout.Bands(0).Columns("MJednotka").Header.VisiblePosition = 7
        e.Layout.Bands(0).Columns("Cena_MJ_Nakupni").Header.VisiblePosition = 8
        e.Layout.Bands(0).Columns("Cena_Celkem_Nakupni").Header.VisiblePosition = 9
        e.Layout.Bands(0).Columns("Cena_MJ").Header.VisiblePosition = 10
        e.Layout.Bands(0).Columns("Cena_Celkem").Header.VisiblePosition = 11
        e.Layout.Bands(0).Columns("Sleva_Castka").Header.VisiblePosition = 12
        e.Layout.Bands(0).Columns("Sleva_Procenta").Header.VisiblePosition = 13
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").Header.VisiblePosition = 14
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").Header.VisiblePosition = 15
        e.Layout.Bands(0).Columns("Zisk").Header.VisiblePosition = 16
        e.Layout.Bands(0).Columns("Marze_Procenta").Header.VisiblePosition = 17
        e.Layout.Bands(0).Columns("Cislo_Vydejky").Header.VisiblePosition = 18
        e.Layout.Bands(0).Columns("Datum").Header.VisiblePosition = 19
        e.Layout.Bands(0).Columns("Druh_Dokladu").Header.VisiblePosition = 20
        e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.VisiblePosition = 21
        e.Layout.Bands(0).Columns("Odberatel").Header.VisiblePosition = 22
        e.Layout.Bands(0).Columns("Adresa_Stat").Header.VisiblePosition = 23
        e.Layout.Bands(0).Columns("Uzivatel").Header.VisiblePosition = 24

        ' Footer totals cover quantity and the money totals, including Zisk. Marze_Procenta and
        ' the unit prices get no sum, since adding percentages or unit prices would give no
        ' meaningful total.
        Grd.SummariesAdd(SummaryType.Sum, "Mnozstvi", Core.IxleZaGrid.SummaryField.SummaryFormat.BezeDes0)
        Grd.SummariesAdd(SummaryType.Sum, "Cena_Celkem_Nakupni", Core.IxleZaGrid.SummaryField.SummaryFormat.AllwaysNuls2)
        Grd.SummariesAdd(SummaryType.Sum, "Cena_Celkem", Core.IxleZaGrid.SummaryField.SummaryFormat.AllwaysNuls2)
        Grd.SummariesAdd(SummaryType.Sum, "Sleva_Castka", Core.IxleZaGrid.SummaryField.SummaryFormat.AllwaysNuls2)
        Grd.SummariesAdd(SummaryType.Sum, "Cena_Celkem_PoSleve", Core.IxleZaGrid.SummaryField.SummaryFormat.AllwaysNuls2)
        Grd.SummariesAdd(SummaryType.Sum, "Zisk", Core.IxleZaGrid.SummaryField.SummaryFormat.AllwaysNuls2)
        ' Runs after all defaults are set, so any stored layout it loads under this key is applied
        ' on top of them.
        Me.IxlezaCaption1.GridLayout.LoadVzhled(Grd, "SKLAD_PRODEJE_5647489498")
    End Sub
#End Region
    ''' <summary>
    ''' Prepares the caption's date range and search columns and fills the CRM folder control. It
    ''' loads no rows itself; data comes only when the caption raises OnSearch.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.IxlezaCaption1.StartDateRange = IxlezaCaption.StartDateRanges.yearDefault
        ' Přidání sloupců podle kterých je možné provádět hledání
        Me.IxlezaCaption1.AddDateColumn("Datum výdeje", "Datum")
        ' Each search column pairs a localized label with a result column alias. The alias must
        ' match a column name produced by the query in Nacist.
        Me.IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(221) & " " & Translator.LocalizedString(222), "Kod_Zbozi")
        Me.IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(224) & " " & Translator.LocalizedString(225), "Nazev")
        Me.IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(245), "JeDodavatel_Zkratka")
        Me.IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(226), "Sortiment")
        Me.IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(223), "Znacka")
        Me.IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(246), "Odberatel")


        ' The folder control must be filled before Nacist reads its IsCheckedAll and CheckedIDs
        ' for the CRM filter.
        Synaptic_Kontakty_Slozky1.Nacist(-1)

    End Sub

    ''' <summary>
    ''' Handles every toolbar tool by its key. After the Select Case, the visibility of the CRM
    ''' panel is synced with the CRM_Filter state, unless a branch left through Return or Exit Sub.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            ' Acts only when rows are selected and passes the ID_Produkt value of the selected row
            ' to the basket interface.
            Case "ToBasket"
                If Grd.SelectedIDs.Count > 0 Then
                    Manager.Manager.GetInterface.AddItemByGroup(Grd.SelectedID("ID_Produkt"))
                End If
                Exit Select
            ' Export is refused, by returning early, unless the user holds the Export right under
            ' sGUID; the whole grid is then passed to the exporter.
            Case "Export"
                If Not AdvancedAccessManager.HaveAccess(sGUID, AdvancedAccessManager.AdvancedAccessTypes.Export, sNAME, sNAME) Then
                    Return
                End If
                Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
                Exit Select
            ' The open tools read the ID from the first selected row. SetTlacitka enables each
            ' tool only when that row holds a positive ID in the matching column.
            Case "Open_AK"
                Core.NETCore.Partneri.Partner.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Kontakt").Value))
                Exit Select
            Case "Výdejka"
                Warehouse.Vydejka.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Vydejka").Value))
                Exit Select
            Case "Vydaný doklad"
                Doklady.UniversalController.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Doklad").Value))
                Exit Select
            ' "Karta produktu" and "Skladová karta" both use ID_Produkt but open different record
            ' types; the subproduct and card tools use ID_Podprodukt and ID_SkladKarta.
            Case "Karta produktu"
                Skupina.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Produkt").Value))
                Exit Select
            Case "Karta_podproduktu"
                Produkt.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Podprodukt").Value))
                Exit Select
            Case "Skladová karta"
                SkladoveKarty.Skupina.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Produkt").Value))
                Exit Select
            Case "Skladová podkarta"
                SkladoveKarty.Karta.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID_SkladKarta").Value))
                Exit Select
            ' Opening the access management dialog needs the Manage right under the same sGUID
            ' that guards Export.
            Case "Restrictions"
                If Not AdvancedAccessManager.HaveAccess(sGUID, AdvancedAccessManager.AdvancedAccessTypes.Manage, sNAME, sNAME) Then
                    Return
                End If
                Core.NETCore.Users.AdvancedAccess.UI.ShowAdvancedManagement(sGUID, sNAME, sNAME, True, False, True, True, False)
                Exit Select
            ' Only supervisors may run the FIFO check, which receives the ID_SkladKarta values of
            ' all selected rows. Other users get a message, and Exit Sub also skips the CRM panel
            ' sync below.
            Case "FifoPrepocet"
                If CurrentConnection.mdCurrent.User.IsSupervisor Then
                    UIServiceTools.ShowFIFOConsistencyCheck(False, Grd.SelectedIDs("ID_SkladKarta"))
                Else
                    Ixleza.Controls.UI.MsgboxTranslated("Pro tento nástroj je potřeba oprávnění SUPERVISOR.", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If

        End Select

        ' Shows the CRM folder panel and its splitter while CRM_Filter is checked and hides them
        ' otherwise. Toggling it does not reload the data; Nacist reads the state on the next
        ' search.
        If CType(Me.UltraToolbarsManager1.Tools("CRM_Filter"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked Then
            Panel2.Visible = True
            UltraSplitter1.Visible = True
            IxlezaCaption1.SendToBack()
        Else
            Panel2.Visible = False
            UltraSplitter1.Visible = False

        End If
    End Sub
    ''' <summary>
    ''' The local Grd shadows the field and is taken from sender. A double-click opens the Vydejka
    ''' of the first selected row.
    ''' </summary>
    Private Sub Grd_DoubleClick(sender As Object, e As EventArgs) Handles Grd.DoubleClick
        Dim Grd As IxleZaGrid = sender
        ' LastElementEntered is the element under the pointer. The code goes on only when that
        ' element is a row or lies inside one, so a double-click on a header, scrollbar or empty
        ' area does nothing.
        Dim UIE As Infragistics.Win.UIElement = Grd.DisplayLayout.UIElement.LastElementEntered
        Dim row As Infragistics.Win.UltraWinGrid.RowUIElement
        If TypeOf UIE Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            row = UIE
        Else
            ' A cell or other element inside a row is walked up to its enclosing RowUIElement; no
            ' such ancestor means the click was not on a row.
            row = UIE.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement))
            If row Is Nothing Then Return
        End If

        ' Opens the Vydejka of the first selected row, by the same lookup as the "Výdejka" toolbar
        ' tool.
        If Grd.Selected.Rows.Count > 0 Then
            Warehouse.Vydejka.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Vydejka").Value))
        End If
    End Sub
    ''' <summary>
    ''' Every key and mouse press and release on the grid refreshes the toolbar, so tool states
    ''' follow selection changes made by keyboard or mouse.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        SetTlacitka()
    End Sub
    Private Sub Grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        SetTlacitka()
    End Sub
    Private Sub Grd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseDown
        SetTlacitka()
    End Sub
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        SetTlacitka()
    End Sub
    ''' <summary>
    ''' Each open tool is enabled when the first selected row has a positive ID in its column.
    ''' Appending "" turns a DBNull cell into an empty string, which Val reads as 0. A row with a
    ''' NULL ID_Doklad therefore gives Val("") = 0 and disables "Vydaný doklad". The empty Catch
    ''' silently ignores any failure, such as a missing column or tool.
    ''' </summary>
    Private Sub SetTlacitka()
        Try
            If Grd.Selected.Rows.Count > 0 Then
                Me.UltraToolbarsManager1.Tools("Open_AK").SharedProps.Enabled = (Val(Grd.Selected.Rows(0).Cells("ID_Kontakt").Value & "") > 0)
                Me.UltraToolbarsManager1.Tools("Výdejka").SharedProps.Enabled = (Val(Grd.Selected.Rows(0).Cells("ID_Vydejka").Value & "") > 0)
                Me.UltraToolbarsManager1.Tools("Vydaný doklad").SharedProps.Enabled = (Val(Grd.Selected.Rows(0).Cells("ID_Doklad").Value & "") > 0)
                Me.UltraToolbarsManager1.Tools("Karta produktu").SharedProps.Enabled = (Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value & "") > 0)
                Me.UltraToolbarsManager1.Tools("Karta_podproduktu").SharedProps.Enabled = (Val(Grd.Selected.Rows(0).Cells("ID_Podprodukt").Value & "") > 0)
                Me.UltraToolbarsManager1.Tools("Skladová karta").SharedProps.Enabled = (Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value & "") > 0)
                Me.UltraToolbarsManager1.Tools("Skladová podkarta").SharedProps.Enabled = (Val(Grd.Selected.Rows(0).Cells("ID_SkladKarta").Value & "") > 0)
            Else
                Me.UltraToolbarsManager1.Tools("Open_AK").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Výdejka").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Vydaný doklad").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Karta produktu").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Karta_podproduktu").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Skladová karta").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Skladová podkarta").SharedProps.Enabled = False
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The caption's search event is the trigger for rebuilding the query and reloading the grid.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch

        Nacist()
    End Sub
    ''' <summary>
    ''' While rows are loading, the caption and toolbar are disabled so no second search or tool
    ''' action can start on a partly filled grid.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        Me.IxlezaCaption1.Enabled = False
        Me.UltraToolbarsManager1.Enabled = False
    End Sub
    ''' <summary>
    ''' Re-enables the controls, moves to the first row and refreshes the toolbar, so the tool
    ''' states match the row that is now active.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        Me.IxlezaCaption1.Enabled = True
        Me.UltraToolbarsManager1.Enabled = True
        Me.Grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
        SetTlacitka()
    End Sub


End Class
