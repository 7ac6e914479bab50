' Lists sold goods line by line in the Grd grid: one row per document item, joined to its slip,
' its document, the product and many customer and lookup tables. A search in IxlezaCaption1 calls
' Nacist, which builds the SQL, optionally wraps it in a CRM-folder filter and hands it to
' Grd.LoadDataAsync. Grd_InitializeLayout then hides, titles, formats and orders columns by the
' aliases that query produced. The load start and end events lock and unlock the caption and
' toolbar, and SetTlacitka keeps the record-opening tools in step with the selected row.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Core
Imports Core.NETCore.UI
Imports Core.NETCore.Warehouse
Imports Core.NETCore.Users.AdvancedAccess
Imports Core.NETCore.Manager
Imports Core.NETCore.Exporting
Imports Core.NETCore.Doklady
Imports Core.NETCore.Partneri

''' <summary>
''' The handlers share no fields of their own; their state lives in designer controls. Grd holds the
''' result rows, and IxlezaCaption1 raises OnSearch and rewrites the query through SQL_GetDateQry
''' and SQL_GetTextQry. UltraToolbarsManager1 holds the tools and the CRM_Filter toggle, and
''' Synaptic_Kontakty_Slozky1 holds the checked CRM folders.
''' </summary>
Public Class Sklad_Prodeje

#Region "Properties"
    ''' <summary>
    ''' Passed, as both name arguments, with sGUID to the two HaveAccess calls and to
    ''' ShowAdvancedManagement in the toolbar handler.
    ''' </summary>
    Public Shared ReadOnly Property sNAME As String
        Get
            Return "SKLAD - Přehled prodejů zboží"
        End Get
    End Property
    ''' <summary>
    ''' The key that ToolClick passes to HaveAccess before export and before opening restrictions,
    ''' and also to ShowAdvancedManagement. Because of that, the rights edited in that dialog and
    ''' the rights checked are looked up under the same value.
    ''' </summary>
    Public Shared ReadOnly Property sGUID As String
        Get
            Return "2F52A0BA-838C-11DF-806C-CB01DFD72085"
        End Get
    End Property
#End Region
#Region "Metody Nacist Grid"

    ''' <summary>
    '''  Funkce provede smazání všech dat od gridu a naplní grid novými daty
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Nacist()
        ' The steps run in a fixed order: the base query plus the user-role filter, then the
        ' optional CRM folder wrap, then SQL_GetTextQry, then the asynchronous load. The role
        ' filter is given the aliases Odberatele, Prijemci and DOKLADY, so those aliases have to
        ' stay in the FROM part. The first seven select items are hidden by position in
        ' Grd_InitializeLayout, and every other alias is looked up there by name. Reordering or
        ' renaming select items must therefore be matched in that handler.
        Try

            ' Only the first four sources are inner joins. A line is listed only when its slip has
            ' Je_Interni not equal to 1 and Zapujcka 0 or NULL, the item has ID_DruhPohybu 2 and
            ' ID_Typ 1, its DOKLADY row has ID_TypDokladu 2 after the SQL_GetDateQry wrapper, and
            ' the slip's issue kind has Statistiky = 1. A NULL Je_Interni also fails the != test.
            ' Every other join is LEFT, so a missing product, contact or lookup leaves NULLs
            ' instead of dropping the line. The contact-list and payment subqueries group by
            ' contact or document, so each adds at most one row.
            Dim qry As String
            ' Marze_Procenta measures the sale price against the purchase price. With
            ' Cena_MJ_Nakupni 80 and Cena_MJ_PoSleve 100 it gives (100/80)*(100-80) = 25. A sale
            ' price of -100 uses ABS and then flips the sign, giving -25, and a zero purchase
            ' price yields 100 rather than a division. FormaUhradyShort counts whole days from
            ' Datum to Datum_Splatnost, so only exactly 40, 60 or 90 days get one of the three
            ' codes; anything else shows '---'. CisloPolozkyDokladu numbers each document's lines
            ' from 1, ordered by order ID, product code and item ID.
            qry = "  SELECT         DOKLADY_Polozky.ID,                 " &
                "std_Kontakty.ID AS ID_Kontakt,                 " &
                "SKLAD_Produkty.ID AS ID_Podprodukt,                 " &
                "std_Produkty.ID AS ID_Produkt,                 " &
                "DOKLADY_Polozky.ID_SkladKarta,                 " &
                "DOKLADY_Prijemky.ID AS ID_Vydejka,                 " &
                "DOKLADY_Polozky.ID_Doklad,                 " &
                "DOKLADY.Datum,                 " &
                "DOKLADY_Prijemky.Cislo AS Cislo_Vydejky,                 " &
                "DOKLADY_CIS_Druhy.Nazev AS Druh_Dokladu,                 " &
                "DOKLADY.Cislo_Dokladu,                 " &
                "std_Produkty.Kod_Zbozi,                 " &
                "Skupiny.TecDoc_BrandName as Znacka,                " &
                "std_Produkty.Nazev_Polozky AS Nazev,                 " &
                "std_Produkty.Sortiment,                 " &
                "ProdPodskupiny.Nazev as Podskupina,                 " &
                "ProdSkupiny.Nazev as Skupina,                 " &
                "std_Produkty.MJednotka_Zkratka AS MJednotka,                 " &
                "convert(decimal(18,0),DOKLADY_Polozky.Mnozstvi_Vydej) AS Mnozstvi,                 " &
                "DOKLADY_Polozky.Cena_MJ_Nakupni,                 " &
                "DOKLADY_Polozky.Mnozstvi_Vydej * DOKLADY_Polozky.Cena_MJ_Nakupni AS Cena_Celkem_Nakupni,                 " &
                "DOKLADY_Polozky.Cena_MJ,                " &
                "DOKLADY_Polozky.Cena_Celkem,                " &
                "CASE WHEN DOKLADY.ID_TypCeny = 0 THEN REPLACE(convert(nvarchar(20),convert(decimal(18,2),DOKLADY_Polozky.Cena_Celkem_DPH)),'.',',') ELSE '0' END AS Cena_Celkem_DPH,                " &
                "CASE WHEN DOKLADY.ID_TypCeny = 0 THEN convert(decimal(18,0),DOKLADY_Polozky.DPHSazba) ELSE 0 END AS DPHSazba,                " &
                "DOKLADY_Polozky.Sleva_Castka,                " &
                "DOKLADY_Polozky.Sleva_Procenta ,                " &
                "DOKLADY_Polozky.Cena_MJ_PoSleve,                " &
                "convert(decimal(18,2),DOKLADY_Polozky.Cena_MJ_PoSleve_Cizi) AS Cena_MJ_PoSleve_Cizi,                " &
                "DOKLADY_Polozky.Cena_Celkem_PoSleve,                " &
                "convert(decimal(18,2),DOKLADY_Polozky.Cena_Celkem_PoSleve_Cizi) AS Cena_Celkem_PoSleve_Cizi,                " &
                "DOKLADY.Kurz,                " &
                "std_Uzivatele.Uzivatel,                " &
                "DOKLADY_Polozky.Cena_Celkem_PoSleve - DOKLADY_Polozky.Mnozstvi_Vydej * DOKLADY_Polozky.Cena_MJ_Nakupni AS Zisk,                 " &
                "SYSTEM_Kontakty.JeDodavatel_Zkratka,                " &
                "std_Kontakty.Nazev_Firmy AS Odberatel,                 " &
                "Odberatele.ZaraditJako AS OdberatelZkratka,                " &
                "std_Kontakty.Adresa_Stat,                " &
                "CASE  WHEN DOKLADY_Polozky.Cena_MJ_Nakupni <> 0 THEN                          " &
                "CASE WHEN DOKLADY_Polozky.Cena_MJ_PoSleve >= 0 THEN (100 / DOKLADY_Polozky.Cena_MJ_Nakupni) * (ABS(DOKLADY_Polozky.Cena_MJ_PoSleve) - DOKLADY_Polozky.Cena_MJ_Nakupni)                               " &
                "ELSE -1 * (100 / DOKLADY_Polozky.Cena_MJ_Nakupni) * (ABS(DOKLADY_Polozky.Cena_MJ_PoSleve) - DOKLADY_Polozky.Cena_MJ_Nakupni)                          " &
                "END                      " &
                "ELSE 100                      " &
                "END AS Marze_Procenta,                " &
                "v_UZIVATELE_Jmeno.Uzivatel as Prodejce,                " &
                "'[' + isnull(PROVOZOVNY_CIS_Strediska.Number,'') + '] '+ isnull(PROVOZOVNY_CIS_Strediska.Nazev,'') as Stredisko,                " &
                "Vlastnici.Uzivatel as Vlastnik,                " &
                "VlastniciPrijemce.Uzivatel as VlastnikPrijemce,              " &
                "Adresa.Ulice ,             " &
                "Adresa.Mesto ,             " &
                "Adresa.PSC ,             " &
                "Adresa.Okres ,             " &
                "Adresa.Kraj ,             " &
                "GLOBAL_CenoveHladiny.Nazev as CenovaHladina ,             " &
                "KontaktEmail.Obsah as Email ,             " &
                "KontaktTelefon.Obsah as Telefon ,             " &
                "KontaktMobil.Obsah as Mobil,  " & vbTab & vbTab & vbTab & "   Skupiny.Cena_Nakupni as RefCena,             " &
                "DOPRAVA_CIS_SkupinyDoprav.NazevDopravy AS Doprava, " & vbTab & vbTab & vbTab & vbTab & "  VRACENKY.Cislo as Vratka,                " &
                "CASE WHEN ISNULL(Skupiny.CelniKod,'') = '' THEN CASE WHEN Isnull(ProdPodskupiny.CelniKod,'') = '' THEN Isnull(ProdSkupiny.CelniKod,'') ELSE Isnull(ProdPodskupiny.CelniKod,'') END  ELSE ISNULL(Skupiny.CelniKod,'') END as CelniKod,                 " &
                "CASE WHEN ISNULL(SKLAD_Produkty.DINFO_Vaha,0.00) > 0.00 THEN ISNULL(SKLAD_Produkty.DINFO_Vaha,0.00) ELSE ISNULL(Skupiny.DINFO_Vaha,0.00) END as VahaMJ,                " &
                "CASE WHEN ISNULL(SKLAD_Produkty.DINFO_VahaCelkem,0.00) > 0.00 THEN ISNULL(SKLAD_Produkty.DINFO_VahaCelkem,0.00) ELSE ISNULL(Skupiny.DINFO_VahaCelkem,0.00) END as VahaCelkemMJ,                " &
                "CASE WHEN ISNULL(SKLAD_Produkty.DINFO_Vaha,0.00) > 0.00 THEN ISNULL(SKLAD_Produkty.DINFO_Vaha,0.00) * ISNULL(DOKLADY_Polozky.Mnozstvi_Vydej ,0) ELSE ISNULL(Skupiny.DINFO_Vaha,0.00) * ISNULL(DOKLADY_Polozky.Mnozstvi_Vydej ,0) END as VahaKs,                " &
                "CASE WHEN ISNULL(SKLAD_Produkty.DINFO_VahaCelkem,0.00) > 0.00 THEN ISNULL(SKLAD_Produkty.DINFO_VahaCelkem,0.00) * ISNULL(DOKLADY_Polozky.Mnozstvi_Vydej ,0) ELSE ISNULL(Skupiny.DINFO_VahaCelkem,0.00) * ISNULL(DOKLADY_Polozky.Mnozstvi_Vydej ,0) END as VahaCelkemKs,                " &
                "Prijemce.NazevFirmy as NazevPrijemce, " & vbTab & vbTab & vbTab & vbTab & vbTab & "UhradyDatum.DatumUhrady, " & vbTab & vbTab & vbTab & vbTab &
                "CASE WHEN isnull(DOKLADY_Polozky.ActionPrice,0) = 1 THEN 'ANO' ELSE 'NE' END as AkcniCena, " & vbTab & vbTab & vbTab & vbTab &
                "Skupiny.IdentifA as I1, " & vbTab & vbTab & vbTab & vbTab &
                "Skupiny.IdentifB as I2, " & vbTab & vbTab & vbTab & vbTab &
                "Skupiny.IdentifC as I3,              " &
                "PROVOZOVNY_CIS_Sklady.Name AS Sklad,              " &
                "DATEPART(week,DOKLADY.Datum) AS Tyden,              " &
                "DOKLADY_Prijemky.Datum AS Datum_Vydejky,               " &
                "Mena.Val_2 AS Mena,              " &
                "Mena_cizi.Val_2 AS Mena_cizi,              " &
                "Prijemce.Poznamka_2 as ID_prijemce,               " &
                "Odberatele.Poznamka_2 as ID_odberatel,               " &
                "DOKLADY.Adresa_ODB_Stat AS Stat_odberatele,              " &
                "DOKLADY.Adresa_PRJ_Stat AS Stat_prijemce,               " &
                "DOKLADY_Prijemky.Adresa_ODB_Stat AS Stat_odberatele_Vydejka,              " &
                "DOKLADY_Prijemky.Adresa_PRJ_Stat AS Stat_prijemce_Vydejka,               " &
                "ROW_NUMBER() OVER(PARTITION BY DOKLADY_Polozky.ID_Doklad ORDER BY OBJEDNAVKY_Polozky.ID_Objednavka, std_Produkty.Kod_Zbozi, DOKLADY_Polozky.ID) AS CisloPolozkyDokladu,                " &
                "convert(decimal(18,2), DOKLADY.Castka_Zaklad_Cizi * DOKLADY.Kurz_Ucto2) AS SpecPL_Castka_Zaklad,                 " &
                "convert(decimal(18,2), DOKLADY.Castka_Zaklad_Cizi) AS SpecPL_Castka_Zaklad_Cizi,                 " &
                "CASE WHEN DOKLADY.ID_TypCeny = 0 THEN REPLACE(convert(nvarchar(20),convert(decimal(18,2), DOKLADY.Castka_Zaklad_Cizi * DOKLADY.Kurz_Ucto2 * (DOKLADY_Polozky.DPHSazba / 100))),'.',',') ELSE '0' END AS SpecPL_Castka_DPH,                 " &
                "CASE WHEN DOKLADY.ID_TypCeny = 0 THEN convert(nvarchar(20),convert(decimal(18,2), DOKLADY.Castka_Zaklad_Cizi * (DOKLADY_Polozky.DPHSazba / 100))) ELSE '0' END AS SpecPL_Castka_DPH_Cizi,                 " &
                "CASE WHEN DOKLADY.ID_TypCeny = 0 THEN convert(decimal(18,2), DOKLADY.Castka_Zaklad_Cizi * DOKLADY.Kurz_Ucto2 * (1 + DOKLADY_Polozky.DPHSazba / 100)) ELSE DOKLADY.Castka_Zaklad_Cizi * DOKLADY.Kurz_Ucto2 END AS SpecPL_Castka_Celkem,                 " &
                "CASE WHEN DOKLADY.ID_TypCeny = 0 THEN convert(decimal(18,2), DOKLADY.Castka_Zaklad_Cizi * (1 + DOKLADY_Polozky.DPHSazba / 100)) ELSE DOKLADY.Castka_Zaklad_Cizi END AS SpecPL_Castka_Celkem_Cizi,                 " &
                "convert(decimal(18,4), ISNULL(DOKLADY.Kurz_Ucto2,1.0000)) AS Kurz_Ucto2,                " &
                "convert(nvarchar(8),DOKLADY.Datum_Vytvoreni,112) AS Datum_Vytvoreni,                 " &
                "convert(nvarchar(8),DOKLADY.Datum_Splatnost,112) AS Datum_Splatnost,                 " &
                "ISNULL(FormyUhrady.FormaUhrady,'') AS FormaUhrady,                " &
                "CASE WHEN DATEDIFF(day, convert(datetime,DOKLADY.Datum,120), convert(date,DOKLADY.Datum_Splatnost,120)) > 39 AND DATEDIFF(day, convert(datetime,DOKLADY.Datum,120), convert(date,DOKLADY.Datum_Splatnost,120)) < 41 THEN 'VF4A'                       " &
                "WHEN DATEDIFF(day, convert(datetime,DOKLADY.Datum,120), convert(date,DOKLADY.Datum_Splatnost,120)) > 59 AND DATEDIFF(day, convert(datetime,DOKLADY.Datum,120), convert(date,DOKLADY.Datum_Splatnost,120)) < 61 THEN 'VF6A'                       " &
                "WHEN DATEDIFF(day, convert(datetime,DOKLADY.Datum,120), convert(date,DOKLADY.Datum_Splatnost,120)) > 89 AND DATEDIFF(day, convert(datetime,DOKLADY.Datum,120), convert(date,DOKLADY.Datum_Splatnost,120)) < 91 THEN 'VF9A'                       " &
                "ELSE '---' END AS FormaUhradyShort,                " &
                "convert(decimal(18,0),ISNULL(OBJEDNAVKY_Polozky.Mnozstvi,0)) AS MnozstviObjednano,                " &
                "CASE WHEN ISNULL(a_Ciselnik_Staty_Skupiny.ID_Skupina, 0) = 1 THEN '060038' ELSE '060075' END AS CisloLogistiky,            " &
                "dbo.fn_CustomerCRMFolders (DOKLADY_Prijemky.id_dodavatel) as Folders_Names,              " &
                "Objednavky.Cislo_objednavky, " & vbTab & vbTab & vbTab & vbTab &
                Core.Translator.TSQLYesNo("CASE WHEN isnull(OBJEDNAVKY.ID_Podrizeny,-1) > 0 THEN 1 ELSE 0 END", "Podrizeny") &
                ", " & vbTab & vbTab & vbTab & vbTab &
                "CASE WHEN isnull(OBJEDNAVKY.ID_Podrizeny,-1) > 0 THEN isnull(Podrizeni.Nazev,'') ELSE '' END as NazevPodrizeny , " & vbTab & vbTab & vbTab & vbTab & vbTab &
                "CASE WHEN isnull(Skupiny.Vyprodej,0) = 1 THEN 'ANO' ELSE CASE WHEN isnull(SKLAD_Produkty.Vyprodej,0) = 1 THEN 'ANO' ELSE 'NE' END END as Vyprodej                " &
                "FROM      (SELECT * FROM DOKLADY_Prijemky with (nolock)  WHERE DOKLADY_Prijemky.Je_Interni !=1 AND ISNULL(DOKLADY_Prijemky.Zapujcka, 0) = 0) DOKLADY_Prijemky                JOIN                " &
                "(SELECT * FROM DOKLADY_Polozky with (nolock)  WHERE   DOKLADY_Polozky.ID_DruhPohybu = " & 2 &
                " AND  DOKLADY_Polozky.ID_Typ = " & 1 &
                " )  DOKLADY_Polozky ON DOKLADY_Polozky.ID_Prijemka = DOKLADY_Prijemky.ID                JOIN                (" &
                IxlezaCaption1.SQL_GetDateQry("SELECT * FROM DOKLADY   with (nolock)  WHERE ID_TypDokladu=" & 2) &
                ") DOKLADY                ON  DOKLADY_Polozky.ID_Doklad = DOKLADY.ID                               " &
                "JOIN                (SELECT ID FROM DOKLADY_CIS_Druh_Vydeje WHERE DOKLADY_CIS_Druh_Vydeje.Statistiky = 1) DOKLADY_CIS_Druh_Vydeje                " &
                "ON DOKLADY_Prijemky.ID_DruhVydeje = DOKLADY_CIS_Druh_Vydeje.ID                " &
                "LEFT JOIN                DOKLADY_CIS_Druhy ON DOKLADY_CIS_Druhy.ID = DOKLADY.ID_DruhDokladu                " &
                "LEFT JOIN                SKLAD_Produkty  with (nolock)  ON DOKLADY_Polozky.ID_Produkt = SKLAD_Produkty.ID AND SKLAD_Produkty.ID_Level=2                " &
                "LEFT JOIN                SKLAD_Produkty  Skupiny with (nolock)  ON SKLAD_Produkty.ID_Parent = Skupiny.ID AND Skupiny.ID_Level=1                " &
                "LEFT JOIN                std_Produkty  with (nolock) ON SKLAD_Produkty.ID_Parent = std_Produkty.ID                " &
                "LEFT OUTER JOIN                std_Kontakty  with (nolock) ON DOKLADY_Prijemky.ID_Dodavatel = std_Kontakty.ID                " &
                "LEFT OUTER JOIN                SYSTEM_Kontakty Odberatele with (nolock) ON DOKLADY_Prijemky.ID_Dodavatel = Odberatele.ID                " &
                "LEFT OUTER JOIN                SYSTEM_Kontakty  Prijemci with (nolock) ON DOKLADY_Prijemky.ID_Prijemce = Prijemci.ID                " &
                "LEFT OUTER JOIN                std_Uzivatele  with (nolock) ON DOKLADY_Prijemky.ID_Uzivatel = std_Uzivatele.ID                " &
                "LEFT OUTER JOIN                SYSTEM_Kontakty  with (nolock) ON SKLAD_Produkty.ID_Dodavatel = SYSTEM_Kontakty.ID                " &
                "LEFT OUTER JOIN                v_UZIVATELE_Jmeno  with (nolock) ON DOKLADY_Polozky.ID_Prodejce = v_UZIVATELE_Jmeno.ID                " &
                "LEFT JOIN                PROVOZOVNY_CIS_Strediska with (nolock) ON PROVOZOVNY_CIS_Strediska.ID=DOKLADY.ID_Stredisko                " &
                "LEFT JOIN                PROVOZOVNY_CIS_Sklady with (nolock) ON PROVOZOVNY_CIS_Sklady.ID=DOKLADY.ID_Sklad                " &
                "LEFT JOIN                v_UZIVATELE_Jmeno Vlastnici ON Vlastnici.ID=Odberatele.ID_Vlastnik                " &
                "LEFT JOIN                SKLAD_CIS_Nazvy ON Skupiny.ID_Nazev=SKLAD_CIS_Nazvy.ID                " &
                "LEFT JOIN                SKLAD_CIS_Sortimenty ON  SKLAD_CIS_Nazvy.ID_Sortiment=SKLAD_CIS_Sortimenty.ID                " &
                "LEFT JOIN                (SELECT ID, ID_Parent, Nazev,CelniKod FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=2) ProdPodskupiny ON  ProdPodskupiny.ID=SKLAD_CIS_Sortimenty.ID_Skupina                " &
                "LEFT JOIN                (SELECT ID, ID_Parent, Nazev,CelniKod FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=1) ProdSkupiny ON  ProdPodskupiny.ID_Parent=ProdSkupiny.ID                                " &
                "LEFT JOIN   SYSTEM_Kontakty Adresa with (nolock) ON Adresa.ID=DOKLADY.ID_Kontakt                 " &
                "LEFT JOIN   GLOBAL_CenoveHladiny with (nolock) ON Adresa.CenovaSkupina=GLOBAL_CenoveHladiny.ID                  " &
                "LEFT JOIN   (SELECT Max(ObsahKontaktu) as Obsah, KontaktID as ID_Partner FROM SYSTEM_Kontakty_SeznamKontaktu WHERE TypKontaktuID=424 GROUP BY KontaktID, TypKontaktuID)  KontaktEmail ON Adresa.ID=KontaktEmail.ID_Partner                  " &
                "LEFT JOIN   (SELECT Max(ObsahKontaktu) as Obsah, KontaktID as ID_Partner FROM SYSTEM_Kontakty_SeznamKontaktu WHERE TypKontaktuID=421 GROUP BY KontaktID, TypKontaktuID)  KontaktTelefon ON Adresa.ID=KontaktTelefon.ID_Partner                  " &
                "LEFT JOIN   (SELECT Max(ObsahKontaktu) as Obsah, KontaktID as ID_Partner FROM SYSTEM_Kontakty_SeznamKontaktu WHERE TypKontaktuID=423 GROUP BY KontaktID, TypKontaktuID)  KontaktMobil ON Adresa.ID=KontaktMobil.ID_Partner                " &
                "LEFT JOIN                 DOPRAVA_CIS_SkupinyDoprav ON Odberatele.Doprava_Ostatni_Val = DOPRAVA_CIS_SkupinyDoprav.ID                " &
                "LEFT JOIN                VRACENKY with (nolock) ON DOKLADY_Polozky.ID_Vratka = VRACENKY.ID                " &
                "LEFT JOIN " & vbTab & vbTab & vbTab & vbTab & "  (SELECT  Max(Datum) as DatumUhrady, ID_Doklad FROM DOKLADY_Uhrady with (Nolock) GROUP BY ID_Doklad) UhradyDatum ON UhradyDatum.ID_Doklad=DOKLADY.ID " & vbTab & vbTab & vbTab & "      " &
                "LEFT JOIN                v_UZIVATELE_Jmeno VlastniciPrijemce with (nolock) ON VlastniciPrijemce.ID=Prijemci.ID_Vlastnik                " &
                "LEFT JOIN                a_Ciselnik Mena with (nolock) ON Mena.ID=DOKLADY.ID_Mena                " &
                "LEFT JOIN                a_Ciselnik Mena_cizi with (nolock) ON Mena_cizi.ID=DOKLADY.ID_Mena_Cizi " & vbTab & vbTab & vbTab & vbTab &
                "LEFT JOIN " & vbTab & vbTab & vbTab & vbTab & "SYSTEM_Kontakty Prijemce with (nolock) ON Prijemce.ID=DOKLADY_Prijemky.ID_Prijemce              " &
                "LEFT JOIN              DOKLADY_CIS_FormyUhrady FormyUhrady with (nolock) ON FormyUhrady.ID = DOKLADY.ID_FormaUhrady              " &
                "LEFT JOIN              OBJEDNAVKY_Polozky with (nolock) ON OBJEDNAVKY_Polozky.ID = DOKLADY_Polozky.ID_Objednavka_Polozka              " &
                "LEFT JOIN              OBJEDNAVKY with (nolock) ON Objednavky.ID = OBJEDNAVKY_Polozky.ID_Objednavka              " &
                "LEFT JOIN              a_Ciselnik_Staty_Skupiny with (nolock) ON a_Ciselnik_Staty_Skupiny.ID_Stat = Odberatele.Stat " & vbTab & vbTab & vbTab & vbTab & vbTab &
                "LEFT JOIN " & vbTab & vbTab & vbTab & vbTab & vbTab & "v_KONTAKTY_Nazev Podrizeni with (nolock) ON Podrizeni.ID=OBJEDNAVKY.ID_Podrizeny              "

            ' join na SYSTEM_Kontakty zde musi byt, kvuli dalsim joinum
            qry = qry & Core.NETCore.Users.User.SQL_ByUserRoleFilter(True, Core.NETCore.Users.User.RoleSectionFilter.CRM, "Odberatele.ID_Vlastnik", "Prijemci.ID_Vlastnik", "DOKLADY.ID_Stredisko", "") & " "

            ' The folder restriction is added only when the CRM_Filter button is checked and not
            ' every folder is ticked. With all folders ticked, no wrap is added and no folder
            ' restriction applies.
            If CType(UltraToolbarsManager1.Tools("CRM_Filter"), StateButtonTool).Checked AndAlso Not Synaptic_Kontakty_Slozky1.IsCheckedAll Then
                ' Seeding the list with -1 keeps the IN list valid even when no folder is checked;
                ' then only connections to folder -1 could match. Checked folders 5 and 9 give
                ' "-1,5,9".
                Dim slozky As String = "-1"
                ' CheckedIDs are read as Integer, so the list built here holds only digits, minus
                ' signs and commas.
                For Each i As Integer In Synaptic_Kontakty_Slozky1.CheckedIDs
                    slozky = slozky & "," & i
                Next
                ' The whole query becomes the derived table DTBL, so its column aliases must be
                ' unique. The outer filter matches ID_Kontakt, which is the slip's ID_Dodavatel
                ' contact, not DOKLADY.ID_Kontakt. Row numbering is computed inside the wrap, so
                ' CisloPolozkyDokladu keeps the numbering of the full document even when some of
                ' its lines are filtered out.
                qry = "SELECT * from (" & qry & ") DTBL WHERE ID_Kontakt IN (SELECT DISTINCT IDPartner FROM SYSTEM_KONTAKTY_CRM_FolderConnection with (nolock) WHERE IDCRMFolder in (" & slozky & ")) "
            End If

            ' SQL_GetTextQry is applied after the folder wrap, so whatever it adds applies to the
            ' final text. The search columns registered in the constructor include aliases defined
            ' in this select list, such as Nazev, Znacka and Odberatel.
            qry = IxlezaCaption1.SQL_GetTextQry(qry)

            ' CType throws if the host form doesn't implement Ixleza.Controls.IForm, and that
            ' exception lands in the Catch below. Grd_OnAsyncLoadStart and Grd_OnAsyncLoadEnd lock
            ' and unlock the caption and toolbar around this load.
            Grd.LoadDataAsync(qry, True, CType(ParentForm, Ixleza.Controls.IForm))

        Catch ex As Exception
            ' The failure is reported through ErrorHandler with this method's reflection info.
            ' Nacist then returns normally, so the OnSearch handler sees no exception.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Runs when the grid initializes its layout for the data Nacist loads, so every column key
    ''' used below has to match an alias in Nacist's select list. The settings go in this order:
    ''' behaviour, hidden columns, captions, alignment, formats, visible positions, summaries, and
    ''' finally LoadVzhled.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        ' Header clicks sort the grid, and SortMulti allows sorting by several columns at once;
        ' row filtering adds filter controls to the headers.
        e.Layout.Override.HeaderClickAction = HeaderClickAction.SortMulti
        e.Layout.Override.AllowRowFiltering = DefaultableBoolean.True
        ' A click puts the cell into edit mode with its text selected, which lets users copy
        ' values.
        e.Layout.Override.CellClickAction = CellClickAction.EditAndSelectText
        ' Two header lines let the captions below split at their vbCrLf into two rows.
        e.Layout.Bands(0).ColHeaderLines = 2

        ' Columns 0 to 6 are hidden by position; in Nacist's select order they are ID, ID_Kontakt,
        ' ID_Podprodukt, ID_Produkt, ID_SkladKarta, ID_Vydejka and ID_Doklad. SetTlacitka, the
        ' toolbar handler and the double-click handler still read these hidden cells by name, so
        ' they must stay in the result.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(3).Hidden = True
        e.Layout.Bands(0).Columns(4).Hidden = True
        e.Layout.Bands(0).Columns(5).Hidden = True
        e.Layout.Bands(0).Columns(6).Hidden = True
        ' CelniKod takes the first non-empty code from Skupiny, then ProdPodskupiny, then
        ' ProdSkupiny, and is an empty string when all three are empty or NULL.
        e.Layout.Bands(0).Columns("CelniKod").Hidden = True
        ' VahaMJ and VahaCelkemMJ use the SKLAD_Produkty value when it is above zero and otherwise
        ' fall back to the Skupiny value. VahaKs and VahaCelkemKs multiply that choice by
        ' Mnozstvi_Vydej. Example: a product weight of 0, a Skupiny weight of 2.5 and a quantity
        ' of 4 give VahaMJ 2.5 and VahaKs 10.
        e.Layout.Bands(0).Columns("VahaMJ").Hidden = True
        e.Layout.Bands(0).Columns("VahaCelkemMJ").Hidden = True
        e.Layout.Bands(0).Columns("VahaKs").Hidden = True
        e.Layout.Bands(0).Columns("VahaCelkemKs").Hidden = True
        ' příjemce zde není nutný
        e.Layout.Bands(0).Columns("NazevPrijemce").Hidden = True
        ' VlastnikPrijemce is the owner of the slip's recipient contact (Prijemci.ID_Vlastnik),
        ' the same column the role filter in Nacist receives.
        e.Layout.Bands(0).Columns("VlastnikPrijemce").Hidden = True

        ' Both foreign-currency prices are already rounded to two decimals by the SQL conversion
        ' before they reach the grid.
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve_Cizi").Hidden = True
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve_Cizi").Hidden = True

        ' Sklad, Týden v roce, Datum výdejky
        e.Layout.Bands(0).Columns("Sklad").Hidden = True
        ' Tyden is SQL Server's DATEPART(week) of the document date, so its numbering follows the
        ' session's DATEFIRST setting rather than ISO weeks.
        e.Layout.Bands(0).Columns("Tyden").Hidden = True
        ' Datum_Vydejky is the slip's own date, while Datum is the DOKLADY date; they come from
        ' different tables.
        e.Layout.Bands(0).Columns("Datum_Vydejky").Hidden = True
        ' měna
        e.Layout.Bands(0).Columns("Mena").Hidden = True
        e.Layout.Bands(0).Columns("Mena_cizi").Hidden = True
        ' ID kontaktu příjemce a plátce
        e.Layout.Bands(0).Columns("ID_prijemce").Hidden = True
        ' Both values come from the Poznamka_2 field of the recipient and customer contacts, not
        ' from their database IDs.
        e.Layout.Bands(0).Columns("ID_odberatel").Hidden = True
        ' Země odběratele a příjemce
        e.Layout.Bands(0).Columns("Stat_odberatele").Hidden = True
        ' These countries come from DOKLADY. The query also returns the slip's countries as
        ' Stat_odberatele_Vydejka and Stat_prijemce_Vydejka, which this handler leaves at their
        ' default visibility.
        e.Layout.Bands(0).Columns("Stat_prijemce").Hidden = True

        ' Cena_Celkem_DPH arrives as text, not as a number. When ID_TypCeny is 0, the item's
        ' Cena_Celkem_DPH is rounded to two places and its point replaced by a comma, so 1234.5
        ' becomes '1234,50'; otherwise it is '0'. DPHSazba is likewise 0 unless ID_TypCeny is 0.
        e.Layout.Bands(0).Columns("Cena_Celkem_DPH").Hidden = True
        e.Layout.Bands(0).Columns("DPHSazba").Hidden = True

        e.Layout.Bands(0).Columns("CisloPolozkyDokladu").Hidden = True
        ' The SpecPL_ amounts come from the whole document's Castka_Zaklad_Cizi, so they repeat on
        ' every line of that document, each with that line's DPHSazba applied. With 1000,
        ' Kurz_Ucto2 25.5 and a rate of 21, Zaklad is 25500.00, DPH is the comma text '5355,00'
        ' and Celkem is 30855.00. When ID_TypCeny isn't 0, DPH is '0' and Celkem equals the base.
        ' SpecPL_Castka_DPH_Cizi is also text but keeps its decimal point.
        e.Layout.Bands(0).Columns("SpecPL_Castka_Zaklad").Hidden = True
        e.Layout.Bands(0).Columns("SpecPL_Castka_Zaklad_Cizi").Hidden = True
        e.Layout.Bands(0).Columns("SpecPL_Castka_DPH").Hidden = True
        e.Layout.Bands(0).Columns("SpecPL_Castka_DPH_Cizi").Hidden = True
        e.Layout.Bands(0).Columns("SpecPL_Castka_Celkem").Hidden = True
        e.Layout.Bands(0).Columns("SpecPL_Castka_Celkem_Cizi").Hidden = True
        ' A NULL rate is shown here as 1.0000 through ISNULL. The SpecPL_ amounts multiply by the
        ' raw Kurz_Ucto2, so a NULL rate gives NULL in those columns.
        e.Layout.Bands(0).Columns("Kurz_Ucto2").Hidden = True
        ' Both dates arrive as 8-character yyyymmdd text from SQL conversion style 112, not as
        ' date values.
        e.Layout.Bands(0).Columns("Datum_Vytvoreni").Hidden = True
        e.Layout.Bands(0).Columns("Datum_Splatnost").Hidden = True
        e.Layout.Bands(0).Columns("FormaUhrady").Hidden = True
        e.Layout.Bands(0).Columns("FormaUhradyShort").Hidden = True
        ' MnozstviObjednano comes from the order item linked to the document item and is 0 when
        ' there is none; Cislo_objednavky is NULL in that case.
        e.Layout.Bands(0).Columns("MnozstviObjednano").Hidden = True
        ' CisloLogistiky is one of two fixed texts, chosen by whether Odberatele.Stat belongs to
        ' state group 1 in a_Ciselnik_Staty_Skupiny. A country with no group row counts as not in
        ' group 1.
        e.Layout.Bands(0).Columns("CisloLogistiky").Hidden = True
        ' OdberatelZkratka is the ZaraditJako field of the slip's ID_Dodavatel contact.
        e.Layout.Bands(0).Columns("OdberatelZkratka").Hidden = True

        e.Layout.Bands(0).Columns("Cislo_objednavky").Hidden = True

        ' Folders_Names is computed per row by the database function fn_CustomerCRMFolders from
        ' the slip's ID_Dodavatel, the same contact the CRM filter in Nacist matches on.
        e.Layout.Bands(0).Columns("Folders_Names").Header.Caption = "CRM" & vbCrLf & "(zařazení)"
        ' Localized captions are built in pairs joined by vbCrLf, filling the two header lines set
        ' above. Each number is a key passed to Translator.LocalizedString and stays tied to its
        ' column.
        e.Layout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(213) & vbCrLf & Translator.LocalizedString(214)
        e.Layout.Bands(0).Columns("Cislo_Vydejky").Header.Caption = Translator.LocalizedString(215) & vbCrLf & Translator.LocalizedString(216)
        e.Layout.Bands(0).Columns("Druh_Dokladu").Header.Caption = Translator.LocalizedString(217) & vbCrLf & Translator.LocalizedString(218)
        e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = Translator.LocalizedString(219) & vbCrLf & Translator.LocalizedString(220)
        e.Layout.Bands(0).Columns("Kod_Zbozi").Header.Caption = Translator.LocalizedString(221) & vbCrLf & Translator.LocalizedString(222)
        e.Layout.Bands(0).Columns("Znacka").Header.Caption = Translator.LocalizedString(223)
        e.Layout.Bands(0).Columns("Nazev").Header.Caption = Translator.LocalizedString(224) & vbCrLf & Translator.LocalizedString(225)
        e.Layout.Bands(0).Columns("Sortiment").Header.Caption = Translator.LocalizedString(226)
        e.Layout.Bands(0).Columns("MJednotka").Header.Caption = Translator.LocalizedString(227)
        e.Layout.Bands(0).Columns("Mnozstvi").Header.Caption = Translator.LocalizedString(228)
        e.Layout.Bands(0).Columns("Cena_MJ_Nakupni").Header.Caption = Translator.LocalizedString(229) & vbCrLf & Translator.LocalizedString(230)
        e.Layout.Bands(0).Columns("Cena_Celkem_Nakupni").Header.Caption = Translator.LocalizedString(231) & vbCrLf & Translator.LocalizedString(232)
        e.Layout.Bands(0).Columns("Cena_MJ").Header.Caption = Translator.LocalizedString(233) & vbCrLf & Translator.LocalizedString(234)
        e.Layout.Bands(0).Columns("Cena_Celkem").Header.Caption = Translator.LocalizedString(235) & vbCrLf & Translator.LocalizedString(236)
        e.Layout.Bands(0).Columns("Sleva_Castka").Header.Caption = Translator.LocalizedString(237) & vbCrLf & Translator.LocalizedString(238)
        e.Layout.Bands(0).Columns("Sleva_Procenta").Header.Caption = "Sleva" & vbCrLf & "%"
        e.Layout.Bands(0).Columns("Cena_Celkem_DPH").Header.Caption = "DPH"
        e.Layout.Bands(0).Columns("DPHSazba").Header.Caption = "Sazba" & vbCrLf & "DPH"
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").Header.Caption = Translator.LocalizedString(239) & vbCrLf & Translator.LocalizedString(240)
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").Header.Caption = Translator.LocalizedString(241) & vbCrLf & Translator.LocalizedString(242)
        e.Layout.Bands(0).Columns("Uzivatel").Header.Caption = Translator.LocalizedString(243)
        e.Layout.Bands(0).Columns("Zisk").Header.Caption = Translator.LocalizedString(244)
        ' JeDodavatel_Zkratka comes from the contact joined on the product's ID_Dodavatel, so it
        ' describes the product's supplier, not the customer on the slip.
        e.Layout.Bands(0).Columns("JeDodavatel_Zkratka").Header.Caption = Translator.LocalizedString(245)
        e.Layout.Bands(0).Columns("Odberatel").Header.Caption = Translator.LocalizedString(246)
        e.Layout.Bands(0).Columns("OdberatelZkratka").Header.Caption = "Odběratel" & vbCrLf & "zkratka"
        e.Layout.Bands(0).Columns("Adresa_Stat").Header.Caption = Translator.LocalizedString(247) & vbCrLf & Translator.LocalizedString(248)
        e.Layout.Bands(0).Columns("Marze_Procenta").Header.Caption = Translator.LocalizedString(249) & vbCrLf & Translator.LocalizedString(250)
        e.Layout.Bands(0).Columns("Stredisko").Header.Caption = Translator.LocalizedString(251)
        e.Layout.Bands(0).Columns("Vlastnik").Header.Caption = Translator.LocalizedString(252) & vbCrLf & Translator.LocalizedString(253)
        ' příjemce
        e.Layout.Bands(0).Columns("VlastnikPrijemce").Header.Caption = "Vlastník" & vbCrLf & "(podle příjemce)"
        ' datum úhrady
        e.Layout.Bands(0).Columns("DatumUhrady").Header.Caption = "Datum" & vbCrLf & "úhrady"

        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve_Cizi").Header.Caption = "Cizí cena" & vbCrLf & "(po slevě)"
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve_Cizi").Header.Caption = "Cizí cena celkem" & vbCrLf & "(po slevě)"

        e.Layout.Bands(0).Columns("Sklad").Header.Caption = "Sklad"
        e.Layout.Bands(0).Columns("Tyden").Header.Caption = "Týden" & vbCrLf & "v roce"
        e.Layout.Bands(0).Columns("Datum_Vydejky").Header.Caption = "Datum" & vbCrLf & "Výdejky"
        e.Layout.Bands(0).Columns("Mena").Header.Caption = "Měna"
        e.Layout.Bands(0).Columns("Mena_cizi").Header.Caption = "Měna (cizí)"
        e.Layout.Bands(0).Columns("ID_prijemce").Header.Caption = "ID příjemce"
        e.Layout.Bands(0).Columns("ID_odberatel").Header.Caption = "ID plátce"
        e.Layout.Bands(0).Columns("Stat_odberatele").Header.Caption = "Stát" & vbCrLf & "odběratele"
        e.Layout.Bands(0).Columns("Stat_prijemce").Header.Caption = "Stát" & vbCrLf & "příjemce"

        e.Layout.Bands(0).Columns("CisloPolozkyDokladu").Header.Caption = "Číslo položky" & vbCrLf & "na dokladu"
        e.Layout.Bands(0).Columns("Cislo_objednavky").Header.Caption = "Číslo" & vbCrLf & "objednávky"
        ' podřízený zákazník
        e.Layout.Bands(0).Columns("Podrizeny").Header.Caption = "Podřízený" & vbCrLf & "zákazník"

        ' Vratka is the number of the VRACENKY record the item points to through ID_Vratka, and is
        ' NULL when the item has none.
        e.Layout.Bands(0).Columns("Vratka").Header.Caption = "Zpětný" & vbCrLf & "list"

        e.Layout.Bands(0).Columns("CelniKod").Header.Caption = Translator.LocalizedString(365)
        e.Layout.Bands(0).Columns("VahaMJ").Header.Caption = Translator.LocalizedString(366)
        e.Layout.Bands(0).Columns("VahaCelkemMJ").Header.Caption = Translator.LocalizedString(367)
        e.Layout.Bands(0).Columns("VahaKs").Header.Caption = Translator.LocalizedString(368)
        e.Layout.Bands(0).Columns("VahaCelkemKs").Header.Caption = Translator.LocalizedString(369)
        ' příjemce
        e.Layout.Bands(0).Columns("NazevPrijemce").Header.Caption = "Příjemce"

        ' akční cena
        e.Layout.Bands(0).Columns("AkcniCena").Header.Caption = "Akční" & vbCrLf & "cena"

        e.Layout.Bands(0).Columns("SpecPL_Castka_Zaklad").Header.Caption = "Částka na dokladu" & vbCrLf & "základ"
        e.Layout.Bands(0).Columns("SpecPL_Castka_Zaklad_Cizi").Header.Caption = "Částka na dokladu" & vbCrLf & "základ (cizí)"
        e.Layout.Bands(0).Columns("SpecPL_Castka_DPH").Header.Caption = "Částka na dokladu" & vbCrLf & "DPH"
        e.Layout.Bands(0).Columns("SpecPL_Castka_DPH_Cizi").Header.Caption = "Částka na dokladu" & vbCrLf & "DPH (cizí)"
        e.Layout.Bands(0).Columns("SpecPL_Castka_Celkem").Header.Caption = "Částka na dokladu" & vbCrLf & "celkem"
        e.Layout.Bands(0).Columns("SpecPL_Castka_Celkem_Cizi").Header.Caption = "Částka na dokladu" & vbCrLf & "celkem (cizí)"
        e.Layout.Bands(0).Columns("Kurz_Ucto2").Header.Caption = "Kurz" & vbCrLf & "DPH"
        e.Layout.Bands(0).Columns("Datum_Vytvoreni").Header.Caption = "Datum" & vbCrLf & "vytvoření"
        e.Layout.Bands(0).Columns("Datum_Splatnost").Header.Caption = "Datum" & vbCrLf & "splatnosti"
        e.Layout.Bands(0).Columns("FormaUhrady").Header.Caption = "Forma" & vbCrLf & "úhrady"
        e.Layout.Bands(0).Columns("FormaUhradyShort").Header.Caption = "Forma" & vbCrLf & "úhrady zkráceně"
        e.Layout.Bands(0).Columns("MnozstviObjednano").Header.Caption = "Množství" & vbCrLf & "objednáno"
        e.Layout.Bands(0).Columns("CisloLogistiky").Header.Caption = "Logistické" & vbCrLf & "číslo"

        ' RefCena is Skupiny.Cena_Nakupni. It gets a caption, alignment and format even though it
        ' is hidden, so those apply whenever it is shown.
        e.Layout.Bands(0).Columns("RefCena").Header.Caption = "Referenční" & vbCrLf & "cena"
        e.Layout.Bands(0).Columns("RefCena").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("RefCena").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("RefCena").Hidden = True
        ' AkcniCena is 'ANO' when the item's ActionPrice is 1; a NULL ActionPrice counts as 0 and
        ' gives 'NE'.
        e.Layout.Bands(0).Columns("AkcniCena").Hidden = True

        ' Text columns are aligned left and amounts, quantities and rates right, so digits line up
        ' in their columns.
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
        e.Layout.Bands(0).Columns("Cena_Celkem_DPH").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("DPHSazba").CellAppearance.TextHAlign = HAlign.Right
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
        e.Layout.Bands(0).Columns("CelniKod").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("VahaMJ").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("VahaCelkemMJ").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("VahaKs").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("VahaCelkemKs").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("DatumUhrady").CellAppearance.TextHAlign = HAlign.Center

        e.Layout.Bands(0).Columns("CelniKod").Format = ""
        e.Layout.Bands(0).Columns("VahaMJ").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("VahaCelkemMJ").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("VahaKs").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("VahaCelkemKs").Format = "# ### ##0.00"

        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve_Cizi").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve_Cizi").CellAppearance.TextHAlign = HAlign.Right

        e.Layout.Bands(0).Columns("Sklad").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Tyden").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Datum_Vydejky").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Mena").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Mena_cizi").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("ID_prijemce").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("ID_odberatel").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Stat_odberatele").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("Stat_prijemce").CellAppearance.TextHAlign = HAlign.Left

        e.Layout.Bands(0).Columns("CisloPolozkyDokladu").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("SpecPL_Castka_Zaklad").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("SpecPL_Castka_Zaklad_Cizi").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("SpecPL_Castka_DPH").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("SpecPL_Castka_DPH_Cizi").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("SpecPL_Castka_Celkem").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("SpecPL_Castka_Celkem_Cizi").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Kurz_Ucto2").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Datum_Vytvoreni").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Datum_Splatnost").CellAppearance.TextHAlign = HAlign.Right

        e.Layout.Bands(0).Columns("MnozstviObjednano").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("CisloLogistiky").CellAppearance.TextHAlign = HAlign.Right

        e.Layout.Bands(0).Columns("Cislo_objednavky").CellAppearance.TextHAlign = HAlign.Right

        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("Cislo_Vydejky").Format = ""
        e.Layout.Bands(0).Columns("Druh_Dokladu").Format = ""
        e.Layout.Bands(0).Columns("Cislo_Dokladu").Format = ""
        e.Layout.Bands(0).Columns("Kod_Zbozi").Format = ""
        e.Layout.Bands(0).Columns("Nazev").Format = ""
        e.Layout.Bands(0).Columns("Sortiment").Format = ""
        e.Layout.Bands(0).Columns("MJednotka").Format = ""
        ' Mnozstvi was converted to decimal(18,0) in SQL, so fractional quantities are rounded
        ' before display. Cena_Celkem_Nakupni and Zisk, however, are computed from the unrounded
        ' Mnozstvi_Vydej.
        e.Layout.Bands(0).Columns("Mnozstvi").Format = "#0"
        e.Layout.Bands(0).Columns("Cena_MJ_Nakupni").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_Celkem_Nakupni").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_MJ").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_Celkem").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Sleva_Castka").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Sleva_Procenta").Format = "#0.00"
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Uzivatel").Format = ""
        e.Layout.Bands(0).Columns("Zisk").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("JeDodavatel_Zkratka").Format = ""
        e.Layout.Bands(0).Columns("Odberatel").Format = ""
        e.Layout.Bands(0).Columns("Adresa_Stat").Format = ""
        e.Layout.Bands(0).Columns("Marze_Procenta").Format = "#0.00"
        ' DatumUhrady is the latest payment date among the document's DOKLADY_Uhrady rows, and is
        ' empty when the document has no payment.
        e.Layout.Bands(0).Columns("DatumUhrady").Format = "dd.MM.yyyy"

        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve_Cizi").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve_Cizi").Format = "# ### ##0.00"

        e.Layout.Bands(0).Columns("Sklad").Format = ""
        e.Layout.Bands(0).Columns("Tyden").Format = "#0"
        e.Layout.Bands(0).Columns("Datum_Vydejky").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("Mena").Format = ""
        e.Layout.Bands(0).Columns("Mena_cizi").Format = ""
        e.Layout.Bands(0).Columns("ID_prijemce").Format = ""
        e.Layout.Bands(0).Columns("ID_odberatel").Format = ""
        e.Layout.Bands(0).Columns("Stat_odberatele").Format = ""
        e.Layout.Bands(0).Columns("Stat_prijemce").Format = ""

        e.Layout.Bands(0).Columns("SpecPL_Castka_Zaklad").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("SpecPL_Castka_Zaklad_Cizi").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("SpecPL_Castka_DPH").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("SpecPL_Castka_DPH_Cizi").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("SpecPL_Castka_Celkem").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("SpecPL_Castka_Celkem_Cizi").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Kurz_Ucto2").Format = "#0.0000"
        e.Layout.Bands(0).Columns("Datum_Vytvoreni").Format = "yyyyMMdd"
        e.Layout.Bands(0).Columns("Datum_Splatnost").Format = "yyyyMMdd"
        e.Layout.Bands(0).Columns("MnozstviObjednano").Format = "#0"
        e.Layout.Bands(0).Columns("CisloLogistiky").Format = "#0"

        e.Layout.Bands(0).Columns("Cislo_objednavky").Format = ""

        ' Bold Arial makes the product code stand out, since it is placed first among the visible
        ' columns.
        e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Bold = DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Name = "Arial"

        ' Positions 1 to 24 put product, quantity and price columns first, then document and
        ' customer data. Columns not listed here keep the grid's default order after them.
        e.Layout.Bands(0).Columns("Kod_Zbozi").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("JeDodavatel_Zkratka").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("Nazev").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Znacka").Header.VisiblePosition = 4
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

        ' The quantity sum uses the Pocet format and the money sums use Cena. The margin summary
        ' is a plain average of row percentages, not weighted by amount: rows at 10 and 30 average
        ' to 20 whatever their totals.
        Grd.SummariesAdd(SummaryType.Sum, "Mnozstvi", IxleZaGrid.SummaryField.SummaryFormat.Pocet)
        Grd.SummariesAdd(SummaryType.Sum, "Cena_Celkem_Nakupni", IxleZaGrid.SummaryField.SummaryFormat.Cena)
        Grd.SummariesAdd(SummaryType.Sum, "Cena_Celkem", IxleZaGrid.SummaryField.SummaryFormat.Cena)
        Grd.SummariesAdd(SummaryType.Sum, "Sleva_Castka", IxleZaGrid.SummaryField.SummaryFormat.Cena)
        Grd.SummariesAdd(SummaryType.Sum, "Cena_Celkem_PoSleve", IxleZaGrid.SummaryField.SummaryFormat.Cena)
        Grd.SummariesAdd(SummaryType.Sum, "Zisk", IxleZaGrid.SummaryField.SummaryFormat.Cena)
        Grd.SummariesAdd(SummaryType.Average, "Marze_Procenta", IxleZaGrid.SummaryField.SummaryFormat.Cena)
        ' Called after all the defaults above, so anything it restores under this layout key is
        ' set later than they are.
        IxlezaCaption1.GridLayout.LoadVzhled(Grd, "SKLAD_PRODEJE_5647489498")

    End Sub
#End Region
    ''' <summary>
    ''' Registers the filters on IxlezaCaption1 before any search can run: two date columns and six
    ''' search columns. Datum_ZdanPlneni is not in Nacist's select list; Nacist wraps the plain
    ''' DOKLADY select in SQL_GetDateQry, where that table's own columns can be named.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        IxlezaCaption1.AddDateColumn("DUZP", "Datum_ZdanPlneni", True)
        IxlezaCaption1.AddDateColumn("Datum prodeje", "Datum", False)

        ' The search captions reuse the localized keys of the matching grid headers, for example
        ' 221 and 222 for Kod_Zbozi, so both show the same wording.
        IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(221) & " " & Translator.LocalizedString(222), "Kod_Zbozi")
        IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(224) & " " & Translator.LocalizedString(225), "Nazev")
        IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(245), "JeDodavatel_Zkratka")
        IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(226), "Sortiment")
        IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(223), "Znacka")
        IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(246), "Odberatel")

        ' Fills the folder control whose CheckedIDs and IsCheckedAll Nacist reads when CRM_Filter
        ' is checked.
        Synaptic_Kontakty_Slozky1.Nacist(-1)
    End Sub

#Region "Menu"
    ''' <summary>
    ''' Dispatches by tool key. The record-opening cases read the first selected row. SetTlacitka
    ''' disables those tools whenever no row is selected, and also when the row's ID for the tool
    ''' isn't positive.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "ToBasket"
                ' This case checks SelectedIDs instead of Selected.Rows and passes the selection's
                ' ID_Produkt, the parent of the sold SKLAD_Produkty row, to the manager's
                ' AddItemByGroup.
                If Grd.SelectedIDs.Count > 0 Then
                    Dim oManager As IxlezaInterface_Manager
                    oManager = Manager.GetInterface
                    oManager.AddItemByGroup(Grd.SelectedID("ID_Produkt"))
                End If
            Case "Export"
                ' Without OpenExport access the handler returns at once, so the panel visibility
                ' sync at the end of this method is skipped for that click.
                If Not AdvancedAccessManager.HaveAccess(sGUID, AdvancedAccessManager.AdvancedAccessTypes.OpenExport, sNAME, sNAME) Then Return
                DataExporter.ExportGrid(Grd)
            Case "Open_AK"
                ' The second argument names the caller as the module name, an underscore and this
                ' method's name, both taken through reflection.
                Partner.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Kontakt").Value), System.Reflection.MethodBase.GetCurrentMethod().Module.Name.ToString() & "_" & System.Reflection.MethodBase.GetCurrentMethod().Name.ToString())
            Case "Výdejka"
                Vydejka.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Vydejka").Value))
            Case "Vydaný doklad"
                ' Opens the same ID_Doklad through UniversalController as a double-click on a row
                ' does.
                UniversalController.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Doklad").Value))
            Case "Karta produktu"
                ' Karta produktu and Skladová karta both open from ID_Produkt, through different
                ' classes; the two sub-card tools use ID_Podprodukt and ID_SkladKarta instead.
                Core.NETCore.Produkty.Skupina.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Produkt").Value))
            Case "Karta podproduktu"
                Core.NETCore.Produkty.Produkt.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Podprodukt").Value))
            Case "Skladová karta"
                Core.NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Produkt").Value))
            Case "Skladová podkarta"
                Core.NETCore.Warehouse.SkladoveKarty.Karta.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID_SkladKarta").Value))
            Case "Restrictions"
                ' Without OpenRestrictions access the handler returns before the dialog opens,
                ' again skipping the panel sync below.
                If Not AdvancedAccessManager.HaveAccess(sGUID, AdvancedAccessManager.AdvancedAccessTypes.OpenRestrictions, sNAME, sNAME) Then Return
                NETCore.Users.AdvancedAccess.UI.ShowAdvancedManagement(sGUID, sNAME, sNAME, True, False, True, True, False)
        End Select
        ' Runs after every tool click that doesn't return early, including the CRM_Filter toggle,
        ' which has no Case of its own; the folder panel and splitter follow the button's state.
        ' Toggling doesn't reload the grid; Nacist reads the button on the next search.
        If CType(UltraToolbarsManager1.Tools("CRM_Filter"), StateButtonTool).Checked Then
            Me.Panel3.Visible = True
            UltraSplitter1.Visible = True
            IxlezaCaption1.SendToBack()
        Else
            Me.Panel3.Visible = False
            UltraSplitter1.Visible = False
        End If
    End Sub
#End Region
#Region "Didoubleclick - Zobrazeni detalu"
    ''' <summary>
    ''' Opens a document only when the last element under the mouse is a row or lies inside one, so
    ''' double-clicks on headers or empty grid area do nothing. It then opens ID_Doklad of the first
    ''' selected row.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim oGrid As IxleZaGrid = CType(sender, IxleZaGrid)
        Dim oElement As UIElement
        Dim oElementRow As RowUIElement
        oElement = oGrid.DisplayLayout.UIElement.LastElementEntered
        If TypeOf oElement Is RowUIElement Then
            oElementRow = CType(oElement, RowUIElement)
        Else
            oElementRow = CType(oElement.GetAncestor(GetType(RowUIElement)), RowUIElement)
            If oElementRow Is Nothing Then
                Exit Sub
            End If
        End If
        ' Nothing opens when no row is selected.
        If Grd.Selected.Rows.Count > 0 Then
            UniversalController.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Doklad").Value))
        End If
    End Sub
#End Region
#Region "Nastaveni tlacitek"
    ''' <summary>
    ''' Tool states are refreshed on every key and mouse press and release in the grid, because any
    ''' of these can change the selection.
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
    ''' With a row selected, each tool is enabled when the row's ID for it is positive and disabled
    ''' otherwise. All tools are disabled when nothing is selected.
    ''' </summary>
    Private Sub SetTlacitka()
        ' Any exception is swallowed silently, so tools already updated before it keep their new
        ' state and the rest keep the old one.
        Try
            If Grd.Selected.Rows.Count > 0 Then
                ' Appending "" turns a DBNull cell into an empty string, and Val of that is 0. A
                ' missing ID therefore disables the tool.
                UltraToolbarsManager1.Tools("Open_AK").SharedProps.Enabled = (Val(Grd.Selected.Rows(0).Cells("ID_Kontakt").Value & "") > 0)
                UltraToolbarsManager1.Tools("Výdejka").SharedProps.Enabled = (Val(Grd.Selected.Rows(0).Cells("ID_Vydejka").Value & "") > 0)
                UltraToolbarsManager1.Tools("Vydaný doklad").SharedProps.Enabled = (Val(Grd.Selected.Rows(0).Cells("ID_Doklad").Value & "") > 0)
                UltraToolbarsManager1.Tools("Karta produktu").SharedProps.Enabled = (Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value & "") > 0)
                UltraToolbarsManager1.Tools("Karta podproduktu").SharedProps.Enabled = (Val(Grd.Selected.Rows(0).Cells("ID_Podprodukt").Value & "") > 0)
                UltraToolbarsManager1.Tools("Skladová karta").SharedProps.Enabled = (Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value & "") > 0)
                UltraToolbarsManager1.Tools("Skladová podkarta").SharedProps.Enabled = (Val(Grd.Selected.Rows(0).Cells("ID_SkladKarta").Value & "") > 0)
            Else
                UltraToolbarsManager1.Tools("Open_AK").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Výdejka").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Vydaný doklad").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Karta produktu").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Karta podproduktu").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Skladová karta").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Skladová podkarta").SharedProps.Enabled = False
            End If

        Catch
        End Try
    End Sub
#End Region
#Region "Capion"
    ''' <summary>
    ''' Each search rebuilds the whole query from the current toolbar, folder and caption state and
    ''' reloads the grid.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()

    End Sub
#End Region
#Region "OnAsyncLoadstart"
    ''' <summary>
    ''' The caption and toolbar stay disabled for the length of the load, so a second search or a
    ''' tool click can't start while rows are arriving.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        IxlezaCaption1.Enabled = False
        UltraToolbarsManager1.Enabled = False
    End Sub
#End Region
#Region "OnAsyncLoadend"
    ''' <summary>
    ''' Re-enables the controls and moves to the last row. SetTlacitka then runs, so the tool states
    ''' match the selection after that move rather than the one before the load.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        IxlezaCaption1.Enabled = True
        UltraToolbarsManager1.Enabled = True
        Grd.PerformAction(UltraGridAction.LastRowInGrid)
        SetTlacitka()
    End Sub
#End Region
    Private Sub IxlezaCaption1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles IxlezaCaption1.Load

    End Sub
End Class
