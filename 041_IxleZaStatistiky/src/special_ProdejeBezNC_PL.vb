' Shows a filterable grid of goods lines issued on delivery notes, with prices in domestic and
' foreign currency, document totals, payment terms, weights and customer details, and lets the
' user open the related records. The constructor registers date and search fields on
' IxlezaCaption1. Its OnSearch event calls Nacist, which assembles one SQL statement, passes it
' through the caption control's date and text helpers and the user-role filter, and hands it to
' Grd for asynchronous loading. While the load runs, the caption and toolbar are disabled. When
' the grid builds its layout, Grd_InitializeLayout hides, labels, formats and orders the columns
' by the aliases the query produces. After the load and on every key or mouse action, SetTlacitka
' enables tools from the ID columns of the first selected row, and the toolbar and double-click
' handlers open records with those IDs.
Imports Core.NETCore
Imports Core.NETCore.UI

Public Class special_ProdejeBezNC_PL
    ''' <summary>
    ''' Display name of the report. The toolbar handler passes it as both name arguments of every
    ''' access check and of the rights dialog.
    ''' </summary>
    Public Shared ReadOnly Property sNAME() As String
        Get
            Return "SPECIAL - Přehled prodejů bez NC PL"
        End Get
    End Property

    ''' <summary>
    ''' Fixed identifier passed as the first argument to the export and rights access checks and to
    ''' the rights dialog, so all of them refer to this one report; a different value gives the
    ''' report a different identity.
    ''' </summary>
    Public Shared ReadOnly Property sGUID() As String
        Get
            Return "ba438c6c-a593-4332-b6c9-a19dd69b75a3"
        End Get
    End Property

    Dim AlternativniEURKurzy As New Dictionary(Of Integer, String)

    ''' <summary>
    ''' Builds the report query and starts loading it into Grd. The method returns as soon as the
    ''' load has started, before any rows arrive; Grd_OnAsyncLoadStart and Grd_OnAsyncLoadEnd
    ''' bracket the load itself.
    ''' </summary>
    Private Sub Nacist()

        Try

            ' Each row is one document line. Only goods lines (ID_Typ Zbozi) with movement type
            ' Vydek qualify, on Prijemky records whose Je_Interni is not 1, belonging to DOKLADY
            ' of type DodaciList, and whose issue type has Statistiky = 1. These four sources are
            ' inner joins, so a line missing any of them is dropped. Every other join is LEFT, so
            ' a missing partner, product, centre or rate only leaves NULL columns. The DOKLADY
            ' subquery is the part wrapped by SQL_GetDateQry, so whatever that adds applies to the
            ' document rows before the join.
            Dim Qry As String = "  " & vbLf &
"SELECT         DOKLADY_Polozky.ID,  " & vbLf &
"               std_Kontakty.ID AS ID_Kontakt,  " & vbLf &
"               SKLAD_Produkty.ID AS ID_Podprodukt,  " & vbLf &
"               std_Produkty.ID AS ID_Produkt,  " & vbLf &
"               DOKLADY_Polozky.ID_SkladKarta,  " & vbLf &
"               DOKLADY_Prijemky.ID AS ID_Vydejka,  " & vbLf &
"               DOKLADY_Polozky.ID_Doklad,  " & vbLf &
"               DOKLADY.Datum,  " & vbLf &
"               DOKLADY_Prijemky.Cislo AS Cislo_Vydejky,  " & vbLf &
"               DOKLADY_CIS_Druhy.Nazev AS Druh_Dokladu,  " & vbLf &
"               DOKLADY.Cislo_Dokladu,  " & vbLf &
"               std_Produkty.Kod_Zbozi,  " & vbLf &
"               Skupiny.TecDoc_BrandName as Znacka, " & vbLf &
"               std_Produkty.Nazev_Polozky AS Nazev,  " & vbLf &
"               std_Produkty.Sortiment,  " & vbLf &
"               ProdPodskupiny.Nazev as Podskupina,  " & vbLf &
"               ProdSkupiny.Nazev as Skupina,  " & vbLf &
"               std_Produkty.MJednotka_Zkratka AS MJednotka,  " & vbLf &
"               convert(decimal(18,0),DOKLADY_Polozky.Mnozstvi_Vydej) AS Mnozstvi,  " & vbLf &
"               ABS(DOKLADY_Polozky.Cena_MJ) AS Cena_MJ, " & vbLf &
"               DOKLADY_Polozky.Cena_Celkem, " & vbLf &
"               CASE WHEN DOKLADY.ID_TypCeny = 0 THEN REPLACE(convert(nvarchar(20),convert(decimal(18,2),DOKLADY_Polozky.Cena_Celkem_DPH)),'.',',') ELSE '0' END AS Cena_Celkem_DPH, " & vbLf &
"               CASE WHEN DOKLADY.ID_TypCeny = 0 THEN convert(decimal(18,0),DOKLADY_Polozky.DPHSazba) ELSE 0 END AS DPHSazba, " & vbLf &
"               DOKLADY_Polozky.Sleva_Castka, " & vbLf &
"               DOKLADY_Polozky.Sleva_Procenta , " & vbLf &
"               CASE WHEN Mena_cizi.Val_2 = 'PLN' THEN convert(decimal(18,2),ABS(DOKLADY_Polozky.Cena_MJ_PoSleve)) ELSE convert(decimal(18,2),ABS(DOKLADY_Polozky.Cena_MJ_PoSleve_Cizi) * convert(decimal(16,4),ISNULL([TblAltEURKurz1].Kurz, [TblAltEURKurz1Doklad].Kurz))) END AS Cena_MJ_PoSleve, " & vbLf &
"               CASE WHEN Mena_cizi.Val_2 = 'PLN' THEN convert(decimal(18,2),ABS(DOKLADY_Polozky.Cena_MJ_PoSleve_Cizi) / convert(decimal(16,4),ISNULL([TblAltEURKurz1].Kurz, [TblAltEURKurz1Doklad].Kurz))) ELSE convert(decimal(18,2),ABS(DOKLADY_Polozky.Cena_MJ_PoSleve_Cizi)) END AS Cena_MJ_PoSleve_Cizi, " & vbLf &
"               CASE WHEN Mena_cizi.Val_2 = 'PLN' THEN convert(decimal(18,2),DOKLADY_Polozky.Mnozstvi_Vydej * ABS(DOKLADY_Polozky.Cena_MJ_PoSleve)) ELSE convert(decimal(18,2),DOKLADY_Polozky.Mnozstvi_Vydej * convert(decimal(18,2),ABS(DOKLADY_Polozky.Cena_MJ_PoSleve_Cizi) * convert(decimal(16,4),ISNULL([TblAltEURKurz1].Kurz, [TblAltEURKurz1Doklad].Kurz)))) END AS Cena_Celkem_PoSleve, " & vbLf &
"               CASE WHEN Mena_cizi.Val_2 = 'PLN' THEN convert(decimal(18,2),DOKLADY_Polozky.Mnozstvi_Vydej * convert(decimal(18,2),ABS(DOKLADY_Polozky.Cena_MJ_PoSleve_Cizi) / convert(decimal(16,4),ISNULL([TblAltEURKurz1].Kurz, [TblAltEURKurz1Doklad].Kurz)))) ELSE convert(decimal(18,2),DOKLADY_Polozky.Mnozstvi_Vydej * convert(decimal(18,2),ABS(DOKLADY_Polozky.Cena_MJ_PoSleve_Cizi))) END AS Cena_Celkem_PoSleve_Cizi, " & vbLf &
"               DOKLADY.Kurz, " & vbLf &
"               std_Uzivatele.Uzivatel, " & vbLf &
"               SYSTEM_Kontakty.JeDodavatel_Zkratka, " & vbLf &
"               std_Kontakty.Nazev_Firmy AS Odberatel,  " & vbLf &
"               Odberatele.ZaraditJako AS OdberatelZkratka, " & vbLf &
"               std_Kontakty.Adresa_Stat, " & vbLf &
"               v_UZIVATELE_Jmeno.Uzivatel as Prodejce, " & vbLf &
"               '[' + isnull(PROVOZOVNY_CIS_Strediska.Number,'') + '] '+ isnull(PROVOZOVNY_CIS_Strediska.Nazev,'') as Stredisko, " & vbLf &
"               Vlastnici.Uzivatel as Vlastnik, " & vbLf &
"               VlastniciPrijemce.Uzivatel as VlastnikPrijemce,  " & vbLf &
"               Adresa.Ulice , " & vbLf &
"               Adresa.Mesto , " & vbLf &
"               Adresa.PSC , " & vbLf &
"               Adresa.Okres , " & vbLf &
"               Adresa.Kraj , " & vbLf &
"               GLOBAL_CenoveHladiny.Nazev as CenovaHladina , " & vbLf &
"               KontaktEmail.Obsah as Email , " & vbLf &
"               KontaktTelefon.Obsah as Telefon , " & vbLf &
"               KontaktMobil.Obsah as Mobil,  " & vbLf &
"               DOPRAVA_CIS_SkupinyDoprav.NazevDopravy AS Doprava, " & vbLf &
vbTab & vbTab & vbTab & vbTab & "VRACENKY.Cislo as Vratka, " & vbLf &
"               CASE WHEN ISNULL(Skupiny.CelniKod,'') = '' THEN CASE WHEN Isnull(ProdPodskupiny.CelniKod,'') = '' THEN Isnull(ProdSkupiny.CelniKod,'') ELSE Isnull(ProdPodskupiny.CelniKod,'') END  ELSE ISNULL(Skupiny.CelniKod,'') END as CelniKod,  " & vbLf &
"               CASE WHEN ISNULL(SKLAD_Produkty.DINFO_Vaha,0.00) > 0.00 THEN ISNULL(SKLAD_Produkty.DINFO_Vaha,0.00) ELSE ISNULL(Skupiny.DINFO_Vaha,0.00) END as VahaMJ, " & vbLf &
"               CASE WHEN ISNULL(SKLAD_Produkty.DINFO_VahaCelkem,0.00) > 0.00 THEN ISNULL(SKLAD_Produkty.DINFO_VahaCelkem,0.00) ELSE ISNULL(Skupiny.DINFO_VahaCelkem,0.00) END as VahaCelkemMJ, " & vbLf &
"               CASE WHEN ISNULL(SKLAD_Produkty.DINFO_Vaha,0.00) > 0.00 THEN ISNULL(SKLAD_Produkty.DINFO_Vaha,0.00) * ISNULL(DOKLADY_Polozky.Mnozstvi_Vydej ,0) ELSE ISNULL(Skupiny.DINFO_Vaha,0.00) * ISNULL(DOKLADY_Polozky.Mnozstvi_Vydej ,0) END as VahaKs, " & vbLf &
"               CASE WHEN ISNULL(SKLAD_Produkty.DINFO_VahaCelkem,0.00) > 0.00 THEN ISNULL(SKLAD_Produkty.DINFO_VahaCelkem,0.00) * ISNULL(DOKLADY_Polozky.Mnozstvi_Vydej ,0) ELSE ISNULL(Skupiny.DINFO_VahaCelkem,0.00) * ISNULL(DOKLADY_Polozky.Mnozstvi_Vydej ,0) END as VahaCelkemKs, " & vbLf &
"               Prijemce.NazevFirmy as NazevPrijemce, " & vbLf &
vbTab & vbTab & "        UhradyDatum.DatumUhrady, " & vbLf &
vbTab & vbTab & vbTab & vbTab & "CASE WHEN isnull(DOKLADY_Polozky.ActionPrice,0) = 1 THEN 'ANO' ELSE 'NE' END as AkcniCena, " & vbLf &
vbTab & vbTab & vbTab & vbTab & "Skupiny.IdentifA as I1, " & vbLf &
vbTab & vbTab & vbTab & vbTab & "Skupiny.IdentifB as I2, " & vbLf &
vbTab & vbTab & vbTab & vbTab & "Skupiny.IdentifC as I3, " & vbLf &
"               PROVOZOVNY_CIS_Sklady.Name AS Sklad, " & vbLf &
"               DATEPART(week,DOKLADY.Datum) AS Tyden, " & vbLf &
"               DOKLADY_Prijemky.Datum AS Datum_Vydejky,  " & vbLf &
"               Mena.Val_2 AS Mena, " & vbLf &
"               Mena_cizi.Val_2 AS Mena_cizi, " & vbLf &
"               Prijemce.Poznamka_2 as ID_prijemce,  " & vbLf &
"               Odberatele.Poznamka_2 as ID_odberatel,  " & vbLf &
"               DOKLADY.Adresa_ODB_Stat AS Stat_odberatele, " & vbLf &
"               DOKLADY.Adresa_PRJ_Stat AS Stat_prijemce,  " & vbLf &
"               ROW_NUMBER() OVER(PARTITION BY DOKLADY_Polozky.ID_Doklad ORDER BY OBJEDNAVKY_Polozky.ID_Objednavka, std_Produkty.Kod_Zbozi, DOKLADY_Polozky.ID) AS CisloPolozkyDokladu, " & vbLf &
"               convert(decimal(18,2), DOKLADY.Castka_Zaklad_Cizi * DOKLADY.Kurz_Ucto2) AS SpecPL_Castka_Zaklad,  " & vbLf &
"               convert(decimal(18,2), DOKLADY.Castka_Zaklad_Cizi) AS SpecPL_Castka_Zaklad_Cizi,  " & vbLf &
"               CASE WHEN DOKLADY.ID_TypCeny = 0 THEN REPLACE(convert(nvarchar(20),convert(decimal(18,2), DOKLADY.Castka_Zaklad_Cizi * DOKLADY.Kurz_Ucto2 * (DOKLADY_Polozky.DPHSazba / 100))),'.',',') ELSE '0' END AS SpecPL_Castka_DPH,  " & vbLf &
"               CASE WHEN DOKLADY.ID_TypCeny = 0 THEN convert(nvarchar(20),convert(decimal(18,2), DOKLADY.Castka_Zaklad_Cizi * (DOKLADY_Polozky.DPHSazba / 100))) ELSE '0' END AS SpecPL_Castka_DPH_Cizi,  " & vbLf &
"               CASE WHEN DOKLADY.ID_TypCeny = 0 THEN convert(decimal(18,2), DOKLADY.Castka_Zaklad_Cizi * DOKLADY.Kurz_Ucto2 * (1 + DOKLADY_Polozky.DPHSazba / 100)) ELSE DOKLADY.Castka_Zaklad_Cizi * DOKLADY.Kurz_Ucto2 END AS SpecPL_Castka_Celkem,  " & vbLf &
"               CASE WHEN DOKLADY.ID_TypCeny = 0 THEN convert(decimal(18,2), DOKLADY.Castka_Zaklad_Cizi * (1 + DOKLADY_Polozky.DPHSazba / 100)) ELSE DOKLADY.Castka_Zaklad_Cizi END AS SpecPL_Castka_Celkem_Cizi,  " & vbLf &
"               convert(decimal(18,4), ISNULL(DOKLADY.Kurz_Ucto2,1.0000)) AS Kurz_Ucto2, " & vbLf &
"               convert(nvarchar(8),DOKLADY.Datum_Vytvoreni,112) AS Datum_Vytvoreni,  " & vbLf &
"               convert(nvarchar(8),DOKLADY.Datum_Splatnost,112) AS Datum_Splatnost,  " & vbLf &
"               ISNULL(FormyUhrady.FormaUhrady,'') AS FormaUhrady, " & vbLf &
"               CASE WHEN DOKLADY.ID_FormaUhrady = 2 THEN 'Bank Transfer' ELSE ISNULL(FormyUhrady.FormaUhrady,'') END AS FormaUhradyEng, " & vbLf &
"               CASE WHEN DATEDIFF(day, convert(datetime,DOKLADY.Datum,120), convert(date,DOKLADY.Datum_Splatnost,120)) > 39 AND DATEDIFF(day, convert(datetime,DOKLADY.Datum,120), convert(date,DOKLADY.Datum_Splatnost,120)) < 41 THEN 'VF4A' " & vbLf &
"                   WHEN DATEDIFF(day, convert(datetime,DOKLADY.Datum,120), convert(date,DOKLADY.Datum_Splatnost,120)) > 59 AND DATEDIFF(day, convert(datetime,DOKLADY.Datum,120), convert(date,DOKLADY.Datum_Splatnost,120)) < 61 THEN 'VF6A' " & vbLf &
"                   WHEN DATEDIFF(day, convert(datetime,DOKLADY.Datum,120), convert(date,DOKLADY.Datum_Splatnost,120)) > 89 AND DATEDIFF(day, convert(datetime,DOKLADY.Datum,120), convert(date,DOKLADY.Datum_Splatnost,120)) < 91 THEN 'VF9A' " & vbLf &
"                   ELSE '---' END AS FormaUhradyShort,   " & vbLf &
"               convert(decimal(16,4),ISNULL([TblAltEURKurz1].Kurz, [TblAltEURKurz1Doklad].Kurz)) AS [AltEURKurz1], " & vbLf &
"               CASE WHEN convert(decimal(18,0),DOKLADY_Polozky.Mnozstvi_Vydej) >= 0 THEN convert(decimal(18,0),ISNULL(OBJEDNAVKY_Polozky.Mnozstvi,0)) ELSE convert(decimal(18,0),DOKLADY_Polozky.Mnozstvi_Vydej) END AS MnozstviObjednano, " & vbLf &
"               CASE WHEN ISNULL(a_Ciselnik_Staty_Skupiny.ID_Skupina, 0) = 1 THEN '060038' ELSE '060075' END AS CisloLogistiky " & vbLf &
"FROM           (SELECT * FROM DOKLADY_Prijemky with (nolock)  WHERE DOKLADY_Prijemky.Je_Interni !=1) DOKLADY_Prijemky " & vbLf &
"               JOIN " & vbLf &
"               (SELECT * FROM DOKLADY_Polozky with (nolock)  WHERE   DOKLADY_Polozky.ID_DruhPohybu = " & DOKLADY_Polozky_Enums.ID_DruhPohybu.Vydek & " AND  DOKLADY_Polozky.ID_Typ = " & DOKLADY_Polozky_Enums.ID_Typ.Zbozi & " )  DOKLADY_Polozky ON DOKLADY_Polozky.ID_Prijemka = DOKLADY_Prijemky.ID " & vbLf &
"               JOIN " & vbLf &
"               (" & IxlezaCaption1.SQL_GetDateQry("SELECT * FROM DOKLADY   with (nolock)  WHERE ID_TypDokladu=" & Enums.TypyDokladu.DodaciList) & ") DOKLADY " & vbLf &
"               ON  DOKLADY_Polozky.ID_Doklad = DOKLADY.ID " & vbLf &
"               " & vbLf &
"               JOIN " & vbLf &
"               (SELECT ID FROM DOKLADY_CIS_Druh_Vydeje WHERE DOKLADY_CIS_Druh_Vydeje.Statistiky = 1) DOKLADY_CIS_Druh_Vydeje " & vbLf &
"               ON DOKLADY_Prijemky.ID_DruhVydeje = DOKLADY_CIS_Druh_Vydeje.ID " & vbLf &
"               LEFT JOIN " & vbLf &
"               DOKLADY_CIS_Druhy ON DOKLADY_CIS_Druhy.ID = DOKLADY.ID_DruhDokladu " & vbLf &
"               LEFT JOIN " & vbLf &
"               (SELECT * FROM SKLAD_Produkty  with (nolock) WHERE ID_Level=2) SKLAD_Produkty ON DOKLADY_Polozky.ID_Produkt = SKLAD_Produkty.ID " & vbLf &
"               LEFT JOIN " & vbLf &
"               (SELECT * FROM SKLAD_Produkty  with (nolock) WHERE ID_Level=1) Skupiny ON SKLAD_Produkty.ID_Parent = Skupiny.ID " & vbLf &
"               LEFT JOIN " & vbLf &
"               std_Produkty  with (nolock) ON SKLAD_Produkty.ID_Parent = std_Produkty.ID " & vbLf &
"               LEFT OUTER JOIN " & vbLf &
"               std_Kontakty  with (nolock) ON DOKLADY_Prijemky.ID_Dodavatel = std_Kontakty.ID " & vbLf &
"               LEFT OUTER JOIN " & vbLf &
"               SYSTEM_Kontakty Odberatele with (nolock) ON DOKLADY_Prijemky.ID_Dodavatel = Odberatele.ID " & vbLf &
"               LEFT OUTER JOIN " & vbLf &
"               SYSTEM_Kontakty  Prijemci with (nolock) ON DOKLADY_Prijemky.ID_Prijemce = Prijemci.ID " & vbLf &
"               LEFT OUTER JOIN " & vbLf &
"               std_Uzivatele  with (nolock) ON DOKLADY_Prijemky.ID_Uzivatel = std_Uzivatele.ID " & vbLf &
"               LEFT OUTER JOIN " & vbLf &
"               SYSTEM_Kontakty  with (nolock) ON SKLAD_Produkty.ID_Dodavatel = SYSTEM_Kontakty.ID " & vbLf &
"               LEFT OUTER JOIN " & vbLf &
"               v_UZIVATELE_Jmeno  with (nolock) ON DOKLADY_Polozky.ID_Prodejce = v_UZIVATELE_Jmeno.ID " & vbLf &
"               LEFT JOIN " & vbLf &
"               PROVOZOVNY_CIS_Strediska with (nolock) ON PROVOZOVNY_CIS_Strediska.ID=DOKLADY.ID_Stredisko " & vbLf &
"               LEFT JOIN " & vbLf &
"               PROVOZOVNY_CIS_Sklady with (nolock) ON PROVOZOVNY_CIS_Sklady.ID=DOKLADY.ID_Sklad " & vbLf &
"               LEFT JOIN " & vbLf &
"               v_UZIVATELE_Jmeno Vlastnici ON Vlastnici.ID=Odberatele.ID_Vlastnik " & vbLf &
"               LEFT JOIN " & vbLf &
"               SKLAD_CIS_Nazvy ON Skupiny.ID_Nazev=SKLAD_CIS_Nazvy.ID " & vbLf &
"               LEFT JOIN " & vbLf &
"               SKLAD_CIS_Sortimenty ON  SKLAD_CIS_Nazvy.ID_Sortiment=SKLAD_CIS_Sortimenty.ID " & vbLf &
"               LEFT JOIN " & vbLf &
"               (SELECT ID, ID_Parent, Nazev,CelniKod FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=2) ProdPodskupiny ON  ProdPodskupiny.ID=SKLAD_CIS_Sortimenty.ID_Skupina " & vbLf &
"               LEFT JOIN " & vbLf &
"               (SELECT ID, ID_Parent, Nazev,CelniKod FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=1) ProdSkupiny ON  ProdPodskupiny.ID_Parent=ProdSkupiny.ID " & vbLf &
"               " & vbLf &
"                LEFT JOIN   SYSTEM_Kontakty Adresa with (nolock) ON Adresa.ID=DOKLADY.ID_Kontakt " & vbLf &
"                LEFT JOIN   GLOBAL_CenoveHladiny with (nolock) ON Adresa.CenovaSkupina=GLOBAL_CenoveHladiny.ID  " & vbLf &
"                LEFT JOIN   (SELECT Max(ObsahKontaktu) as Obsah, KontaktID as ID_Partner FROM SYSTEM_Kontakty_SeznamKontaktu WHERE TypKontaktuID=424 GROUP BY KontaktID, TypKontaktuID)  KontaktEmail ON Adresa.ID=KontaktEmail.ID_Partner  " & vbLf &
"                LEFT JOIN   (SELECT Max(ObsahKontaktu) as Obsah, KontaktID as ID_Partner FROM SYSTEM_Kontakty_SeznamKontaktu WHERE TypKontaktuID=421 GROUP BY KontaktID, TypKontaktuID)  KontaktTelefon ON Adresa.ID=KontaktTelefon.ID_Partner  " & vbLf &
"                LEFT JOIN   (SELECT Max(ObsahKontaktu) as Obsah, KontaktID as ID_Partner FROM SYSTEM_Kontakty_SeznamKontaktu WHERE TypKontaktuID=423 GROUP BY KontaktID, TypKontaktuID)  KontaktMobil ON Adresa.ID=KontaktMobil.ID_Partner  " & vbLf &
"              LEFT JOIN " & vbLf &
"                DOPRAVA_CIS_SkupinyDoprav ON Odberatele.Doprava_Ostatni_Val = DOPRAVA_CIS_SkupinyDoprav.ID " & vbLf &
"               LEFT JOIN " & vbLf &
"               VRACENKY with (nolock) ON DOKLADY_Polozky.ID_Vratka = VRACENKY.ID " & vbLf &
"               LEFT JOIN " & vbLf &
vbTab & vbTab & vbTab & vbTab & "  (SELECT  Max(Datum) as DatumUhrady, ID_Doklad FROM DOKLADY_Uhrady with (Nolock) GROUP BY ID_Doklad) UhradyDatum ON UhradyDatum.ID_Doklad=DOKLADY.ID " & vbLf &
vbTab & vbTab & vbTab & "      LEFT JOIN " & vbLf &
"               v_UZIVATELE_Jmeno VlastniciPrijemce ON VlastniciPrijemce.ID=Prijemci.ID_Vlastnik " & vbLf &
"               LEFT JOIN " & vbLf &
"               a_Ciselnik Mena ON Mena.ID=DOKLADY.ID_Mena " & vbLf &
"               LEFT JOIN " & vbLf &
"               a_Ciselnik Mena_cizi ON Mena_cizi.ID=DOKLADY.ID_Mena_Cizi " & vbLf &
vbTab & vbTab & vbTab & vbTab & "LEFT JOIN " & vbLf &
vbTab & vbTab & vbTab & vbTab & "SYSTEM_Kontakty Prijemce with (nolock) ON Prijemce.ID=DOKLADY_Prijemky.ID_Prijemce " & vbLf &
"             LEFT JOIN " & vbLf &
"             DOKLADY_CIS_FormyUhrady FormyUhrady with (nolock) ON FormyUhrady.ID = DOKLADY.ID_FormaUhrady " & vbLf &
"             LEFT JOIN " & vbLf &
"             OBJEDNAVKY_Polozky with (nolock) ON OBJEDNAVKY_Polozky.ID = DOKLADY_Polozky.ID_Objednavka_Polozka " & vbLf &
"             LEFT JOIN " & vbLf &
"             (SELECT ID, Datum FROM OBJEDNAVKY with (nolock)) AS OBJEDNAVKY ON OBJEDNAVKY.ID = OBJEDNAVKY_Polozky.ID_Objednavka " & vbLf &
"             LEFT JOIN " & vbLf &
"             a_Ciselnik_Staty_Skupiny with (nolock) ON a_Ciselnik_Staty_Skupiny.ID_Stat = Odberatele.Stat " & vbLf &
"             LEFT JOIN " & vbLf &
"             (SELECT ID_Mena, YEAR(Datum) Year, MONTH(Datum) Month, DAY(Datum) Day, min(Kurz) Kurz FROM  GLOBAL_KurzyMen_Alternativy_Polozky  with (nolock) WHERE ID_Alternativa = 1 GROUP BY ID_Mena, YEAR(Datum), MONTH(Datum), DAY(Datum)) AS [TblAltEURKurz1] " & vbLf &
"             ON [TblAltEURKurz1].ID_Mena = 15907 " & vbLf &
"             AND [TblAltEURKurz1].Year = YEAR(OBJEDNAVKY.Datum) " & vbLf &
"             AND [TblAltEURKurz1].Month = MONTH(OBJEDNAVKY.Datum) " & vbLf &
"             AND [TblAltEURKurz1].Day = DAY(OBJEDNAVKY.Datum) " & vbLf &
"             LEFT JOIN " & vbLf &
"             (SELECT ID_Mena, YEAR(Datum) Year, MONTH(Datum) Month, DAY(Datum) Day, min(Kurz) Kurz FROM  GLOBAL_KurzyMen_Alternativy_Polozky  with (nolock) WHERE ID_Alternativa = 1 GROUP BY ID_Mena, YEAR(Datum), MONTH(Datum), DAY(Datum)) AS [TblAltEURKurz1Doklad] " & vbLf &
"             ON [TblAltEURKurz1Doklad].ID_Mena = 15907 " & vbLf &
"             AND [TblAltEURKurz1Doklad].Year = YEAR(DOKLADY.Datum) " & vbLf &
"             AND [TblAltEURKurz1Doklad].Month = MONTH(DOKLADY.Datum) " & vbLf &
"             AND [TblAltEURKurz1Doklad].Day = DAY(DOKLADY.Datum) " & vbLf &
"             "

            ' Appends the user-role restriction for the PartnersDoklady section. The column names
            ' passed must match the query's aliases (the owners of Odberatele and Prijemci, and
            ' the document's centre), so renaming those aliases means changing these strings too.
            ' The query text ends right after its last join, with no WHERE or ORDER BY, and the
            ' fragment is appended there followed by one more space.
            Qry = Qry & Users.User.SQL_ByUserRoleFilter(True, _
                                            Users.User.RoleSectionFilter.PartnersDoklady, _
                                            "Odberatele.ID_Vlastnik", _
                                            "Prijemci.ID_Vlastnik", _
                                            "DOKLADY.ID_Stredisko", _
                                            "") & " "


            ' The finished statement, role filter included, goes through the caption control's
            ' SQL_GetTextQry. SQL_GetDateQry wrapped only the DOKLADY subquery, but this call
            ' receives the whole statement. The search fields registered in the constructor use
            ' output aliases such as Kod_Zbozi and Odberatel, so those SELECT aliases and the
            ' registrations have to change together.
            Qry = IxlezaCaption1.SQL_GetTextQry(Qry)
            ' Starts the asynchronous load and returns at once. Column setup, re-enabling the UI
            ' and refreshing the tool states all happen later, in the grid's events.
            Grd.LoadDataAsync(Qry, True, Me.ParentForm)
 
        Catch ex As Exception
            ' Errors raised while building the query or starting the load are passed on with this
            ' method's reflection info and are not rethrown from here.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally

        End Try


    End Sub


    ''' <summary>
    ''' Configures the grid each time it builds its layout for loaded data: behaviour, hidden
    ''' columns, captions, alignment, formats, order and totals, and, as the last step, the stored
    ''' appearance under a fixed key. Columns are addressed by the aliases of Nacist's query, so a
    ''' renamed or removed alias makes the lookup by name fail here.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        ' A cell click selects the whole row. This matters because SetTlacitka, the toolbar and
        ' the double-click handler all act on Selected.Rows(0), not on the active cell.
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

        ' Two header lines fit the captions that are built as two parts joined by vbNewLine.
        e.Layout.Bands(0).ColHeaderLines = 2

        ' Positions 0 to 6 are the ID columns at the start of the query: ID, ID_Kontakt,
        ' ID_Podprodukt, ID_Produkt, ID_SkladKarta, ID_Vydejka and ID_Doklad. They are hidden
        ' rather than removed because the handlers below read them from the selected row.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(3).Hidden = True
        e.Layout.Bands(0).Columns(4).Hidden = True
        e.Layout.Bands(0).Columns(5).Hidden = True
        e.Layout.Bands(0).Columns(6).Hidden = True

        ' These detail columns are hidden by default but stay in the row data, and they still
        ' receive captions, alignment and formats below.
        e.Layout.Bands(0).Columns("CelniKod").Hidden = True
        e.Layout.Bands(0).Columns("VahaMJ").Hidden = True
        e.Layout.Bands(0).Columns("VahaCelkemMJ").Hidden = True
        e.Layout.Bands(0).Columns("VahaKs").Hidden = True
        e.Layout.Bands(0).Columns("VahaCelkemKs").Hidden = True
        e.Layout.Bands(0).Columns("NazevPrijemce").Hidden = True

        e.Layout.Bands(0).Columns("VlastnikPrijemce").Hidden = True
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve_Cizi").Hidden = True
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve_Cizi").Hidden = True

        e.Layout.Bands(0).Columns("Sklad").Hidden = True
        e.Layout.Bands(0).Columns("Tyden").Hidden = True
        e.Layout.Bands(0).Columns("Datum_Vydejky").Hidden = True
        e.Layout.Bands(0).Columns("Mena").Hidden = True
        e.Layout.Bands(0).Columns("Mena_cizi").Hidden = True
        e.Layout.Bands(0).Columns("ID_prijemce").Hidden = True
        e.Layout.Bands(0).Columns("ID_odberatel").Hidden = True
        e.Layout.Bands(0).Columns("Stat_odberatele").Hidden = True
        e.Layout.Bands(0).Columns("Stat_prijemce").Hidden = True

        ' The VAT, line-number, document-total, rate, date and payment-form columns built in the
        ' query are hidden by default as well.
        e.Layout.Bands(0).Columns("Cena_Celkem_DPH").Hidden = True
        e.Layout.Bands(0).Columns("DPHSazba").Hidden = True
        e.Layout.Bands(0).Columns("CisloPolozkyDokladu").Hidden = True

        e.Layout.Bands(0).Columns("SpecPL_Castka_Zaklad").Hidden = True
        e.Layout.Bands(0).Columns("SpecPL_Castka_Zaklad_Cizi").Hidden = True
        e.Layout.Bands(0).Columns("SpecPL_Castka_DPH").Hidden = True
        e.Layout.Bands(0).Columns("SpecPL_Castka_DPH_Cizi").Hidden = True
        e.Layout.Bands(0).Columns("SpecPL_Castka_Celkem").Hidden = True
        e.Layout.Bands(0).Columns("SpecPL_Castka_Celkem_Cizi").Hidden = True

        e.Layout.Bands(0).Columns("Kurz_Ucto2").Hidden = True
        e.Layout.Bands(0).Columns("Datum_Vytvoreni").Hidden = True
        e.Layout.Bands(0).Columns("Datum_Splatnost").Hidden = True
        e.Layout.Bands(0).Columns("FormaUhrady").Hidden = True

        e.Layout.Bands(0).Columns("FormaUhradyEng").Hidden = True
        e.Layout.Bands(0).Columns("FormaUhradyShort").Hidden = True
        e.Layout.Bands(0).Columns("MnozstviObjednano").Hidden = True
        e.Layout.Bands(0).Columns("CisloLogistiky").Hidden = True
        e.Layout.Bands(0).Columns("OdberatelZkratka").Hidden = True

        ' Captions combine numbered Translator entries with fixed Czech text, and two-part
        ' captions fill the two header lines. The constructor's search fields reuse the same
        ' Translator numbers, so the search labels match these headers.
        e.Layout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(213) & vbNewLine & Translator.LocalizedString(214)
        e.Layout.Bands(0).Columns("Cislo_Vydejky").Header.Caption = Translator.LocalizedString(215) & vbNewLine & Translator.LocalizedString(216)

        e.Layout.Bands(0).Columns("Druh_Dokladu").Header.Caption = Translator.LocalizedString(217) & vbNewLine & Translator.LocalizedString(218)
        e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = Translator.LocalizedString(219) & vbNewLine & Translator.LocalizedString(220)

        e.Layout.Bands(0).Columns("Kod_Zbozi").Header.Caption = Translator.LocalizedString(221) & vbNewLine & Translator.LocalizedString(222)
        e.Layout.Bands(0).Columns("Znacka").Header.Caption = Translator.LocalizedString(223)
        e.Layout.Bands(0).Columns("Nazev").Header.Caption = Translator.LocalizedString(224) & vbNewLine & Translator.LocalizedString(225)
        e.Layout.Bands(0).Columns("Sortiment").Header.Caption = Translator.LocalizedString(226)
        e.Layout.Bands(0).Columns("MJednotka").Header.Caption = Translator.LocalizedString(227)
        e.Layout.Bands(0).Columns("Mnozstvi").Header.Caption = Translator.LocalizedString(228)

        e.Layout.Bands(0).Columns("Cena_MJ").Header.Caption = Translator.LocalizedString(233) & vbNewLine & Translator.LocalizedString(234)
        e.Layout.Bands(0).Columns("Cena_Celkem").Header.Caption = Translator.LocalizedString(235) & vbNewLine & Translator.LocalizedString(236)

        e.Layout.Bands(0).Columns("Sleva_Castka").Header.Caption = Translator.LocalizedString(237) & vbNewLine & Translator.LocalizedString(238)
        e.Layout.Bands(0).Columns("Sleva_Procenta").Header.Caption = "Sleva" & vbNewLine & "%"

        e.Layout.Bands(0).Columns("Cena_Celkem_DPH").Header.Caption = "DPH"
        e.Layout.Bands(0).Columns("DPHSazba").Header.Caption = "Sazba" & vbNewLine & "DPH"

        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").Header.Caption = Translator.LocalizedString(239) & vbNewLine & Translator.LocalizedString(240)
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").Header.Caption = Translator.LocalizedString(241) & vbNewLine & Translator.LocalizedString(242)

        e.Layout.Bands(0).Columns("Uzivatel").Header.Caption = Translator.LocalizedString(243)

        e.Layout.Bands(0).Columns("JeDodavatel_Zkratka").Header.Caption = Translator.LocalizedString(245)
        e.Layout.Bands(0).Columns("Odberatel").Header.Caption = Translator.LocalizedString(246)

        e.Layout.Bands(0).Columns("OdberatelZkratka").Header.Caption = "Odběratel" & vbNewLine & "zkratka"

        e.Layout.Bands(0).Columns("Adresa_Stat").Header.Caption = Translator.LocalizedString(247) & vbNewLine & Translator.LocalizedString(248)
        e.Layout.Bands(0).Columns("Stredisko").Header.Caption = Translator.LocalizedString(251)
        e.Layout.Bands(0).Columns("Vlastnik").Header.Caption = Translator.LocalizedString(252) & vbNewLine & Translator.LocalizedString(253)

        e.Layout.Bands(0).Columns("VlastnikPrijemce").Header.Caption = "Vlastník" & vbNewLine & "(podle příjemce)"

        e.Layout.Bands(0).Columns("DatumUhrady").Header.Caption = "Datum" & vbNewLine & "úhrady"

        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve_Cizi").Header.Caption = "Cizí cena" & vbNewLine & "(po slevě)"
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve_Cizi").Header.Caption = "Cizí cena celkem" & vbNewLine & "(po slevě)"
        e.Layout.Bands(0).Columns("Sklad").Header.Caption = "Sklad"
        e.Layout.Bands(0).Columns("Tyden").Header.Caption = "Týden" & vbNewLine & "v roce"
        e.Layout.Bands(0).Columns("Datum_Vydejky").Header.Caption = "Datum" & vbNewLine & "Výdejky"
        e.Layout.Bands(0).Columns("Mena").Header.Caption = "Měna"
        e.Layout.Bands(0).Columns("Mena_cizi").Header.Caption = "Měna (cizí)"
        e.Layout.Bands(0).Columns("ID_prijemce").Header.Caption = "ID příjemce"
        e.Layout.Bands(0).Columns("ID_odberatel").Header.Caption = "ID plátce"
        e.Layout.Bands(0).Columns("Stat_odberatele").Header.Caption = "Stát" & vbNewLine & "odběratele"
        e.Layout.Bands(0).Columns("Stat_prijemce").Header.Caption = "Stát" & vbNewLine & "příjemce"

        e.Layout.Bands(0).Columns("CisloPolozkyDokladu").Header.Caption = "Číslo položky" & vbNewLine & "na dokladu"

        e.Layout.Bands(0).Columns("Vratka").Header.Caption = "Zpětný" & vbNewLine & "list"

        e.Layout.Bands(0).Columns("CelniKod").Header.Caption = Translator.LocalizedString(365)
        e.Layout.Bands(0).Columns("VahaMJ").Header.Caption = Translator.LocalizedString(366)
        e.Layout.Bands(0).Columns("VahaCelkemMJ").Header.Caption = Translator.LocalizedString(367)
        e.Layout.Bands(0).Columns("VahaKs").Header.Caption = Translator.LocalizedString(368)
        e.Layout.Bands(0).Columns("VahaCelkemKs").Header.Caption = Translator.LocalizedString(369)
        e.Layout.Bands(0).Columns("NazevPrijemce").Header.Caption = "Příjemce"
        e.Layout.Bands(0).Columns("AkcniCena").Header.Caption = "Akční" & vbNewLine & "cena"

        e.Layout.Bands(0).Columns("SpecPL_Castka_Zaklad").Header.Caption = "Částka na dokladu" & vbNewLine & "základ"
        e.Layout.Bands(0).Columns("SpecPL_Castka_Zaklad_Cizi").Header.Caption = "Částka na dokladu" & vbNewLine & "základ (cizí)"
        e.Layout.Bands(0).Columns("SpecPL_Castka_DPH").Header.Caption = "Částka na dokladu" & vbNewLine & "DPH"
        e.Layout.Bands(0).Columns("SpecPL_Castka_DPH_Cizi").Header.Caption = "Částka na dokladu" & vbNewLine & "DPH (cizí)"
        e.Layout.Bands(0).Columns("SpecPL_Castka_Celkem").Header.Caption = "Částka na dokladu" & vbNewLine & "celkem"
        e.Layout.Bands(0).Columns("SpecPL_Castka_Celkem_Cizi").Header.Caption = "Částka na dokladu" & vbNewLine & "celkem (cizí)"

        e.Layout.Bands(0).Columns("Kurz_Ucto2").Header.Caption = "Kurz" & vbNewLine & "DPH"
        e.Layout.Bands(0).Columns("Datum_Vytvoreni").Header.Caption = "Datum" & vbNewLine & "vytvoření"
        e.Layout.Bands(0).Columns("Datum_Splatnost").Header.Caption = "Datum" & vbNewLine & "splatnosti"
        e.Layout.Bands(0).Columns("FormaUhrady").Header.Caption = "Forma" & vbNewLine & "úhrady"
        e.Layout.Bands(0).Columns("FormaUhradyEng").Header.Caption = "Forma" & vbNewLine & "úhrady"
        e.Layout.Bands(0).Columns("FormaUhradyShort").Header.Caption = "Forma" & vbNewLine & "úhrady zkráceně"

        e.Layout.Bands(0).Columns("MnozstviObjednano").Header.Caption = "Množství" & vbNewLine & "objednáno"
        e.Layout.Bands(0).Columns("CisloLogistiky").Header.Caption = "Logistické" & vbNewLine & "číslo"
        ' Shows, for each line, the rate that fed Cena_MJ_PoSleve and the foreign-currency price
        ' columns.
        e.Layout.Bands(0).Columns("AltEURKurz1").Header.Caption = "Altern. EUR kurz" & vbNewLine & "PKO"


        ' AkcniCena is hidden after it gets its caption; the order of these two settings has no
        ' effect.
        e.Layout.Bands(0).Columns("AkcniCena").Hidden = True

        ' Text and dates are aligned left; amounts, quantities and IDs right; short codes such as
        ' the supplier abbreviation and transport are centred.
        e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Cislo_Vydejky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Druh_Dokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Cislo_Dokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Nazev").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Sortiment").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("MJednotka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Mnozstvi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        e.Layout.Bands(0).Columns("Cena_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Cena_Celkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Cena_Celkem_DPH").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("DPHSazba").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Sleva_Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Sleva_Procenta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        e.Layout.Bands(0).Columns("Uzivatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("JeDodavatel_Zkratka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Odberatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Adresa_Stat").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Kurz").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Doprava").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("CelniKod").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("VahaMJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("VahaCelkemMJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("VahaKs").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("VahaCelkemKs").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("DatumUhrady").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        ' Weights show two decimals with space-separated thousands, and the empty format leaves
        ' the CelniKod text unchanged.
        e.Layout.Bands(0).Columns("CelniKod").Format = ""
        e.Layout.Bands(0).Columns("VahaMJ").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("VahaCelkemMJ").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("VahaKs").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("VahaCelkemKs").Format = "# ### ##0.00"

        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Sklad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Tyden").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Datum_Vydejky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Mena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Mena_cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("ID_prijemce").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("ID_odberatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Stat_odberatele").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Stat_prijemce").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        e.Layout.Bands(0).Columns("CisloPolozkyDokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        e.Layout.Bands(0).Columns("SpecPL_Castka_Zaklad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("SpecPL_Castka_Zaklad_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("SpecPL_Castka_DPH").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("SpecPL_Castka_DPH_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("SpecPL_Castka_Celkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("SpecPL_Castka_Celkem_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        e.Layout.Bands(0).Columns("Kurz_Ucto2").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Datum_Vytvoreni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Datum_Splatnost").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        e.Layout.Bands(0).Columns("MnozstviObjednano").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("CisloLogistiky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        ' Dates use the day.month.year pattern. The "#0" format on Mnozstvi fits the whole number
        ' the query produces through decimal(18,0).
        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("Cislo_Vydejky").Format = ""
        e.Layout.Bands(0).Columns("Druh_Dokladu").Format = ""
        e.Layout.Bands(0).Columns("Cislo_Dokladu").Format = ""
        e.Layout.Bands(0).Columns("Kod_Zbozi").Format = ""
        e.Layout.Bands(0).Columns("Nazev").Format = ""
        e.Layout.Bands(0).Columns("Sortiment").Format = ""
        e.Layout.Bands(0).Columns("MJednotka").Format = ""
        e.Layout.Bands(0).Columns("Mnozstvi").Format = "#0"
        e.Layout.Bands(0).Columns("Cena_MJ").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_Celkem").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Sleva_Castka").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Sleva_Procenta").Format = "#0.00"
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Uzivatel").Format = ""
        e.Layout.Bands(0).Columns("JeDodavatel_Zkratka").Format = ""
        e.Layout.Bands(0).Columns("Odberatel").Format = ""
        e.Layout.Bands(0).Columns("Adresa_Stat").Format = ""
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
        ' Kurz_Ucto2 and AltEURKurz1 get four decimals, matching the decimal(18,4) and
        ' decimal(16,4) conversions in the query. Datum_Vytvoreni and Datum_Splatnost already
        ' arrive as yyyymmdd text.
        e.Layout.Bands(0).Columns("Kurz_Ucto2").Format = "#0.0000"
        e.Layout.Bands(0).Columns("Datum_Vytvoreni").Format = "yyyyMMdd"
        e.Layout.Bands(0).Columns("Datum_Splatnost").Format = "yyyyMMdd"

        e.Layout.Bands(0).Columns("MnozstviObjednano").Format = "#0"
        e.Layout.Bands(0).Columns("CisloLogistiky").Format = "#0"
        e.Layout.Bands(0).Columns("AltEURKurz1").Format = "#0.0000"

        ' The product code stands out in bold Arial.
        e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Name = "Arial"

        ' The leading order puts product identification and supplier first, then quantity and
        ' prices, then the issue, document and customer columns.
        e.Layout.Bands(0).Columns("Kod_Zbozi").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("JeDodavatel_Zkratka").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("Nazev").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Znacka").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns("Sortiment").Header.VisiblePosition = 5
        e.Layout.Bands(0).Columns("Mnozstvi").Header.VisiblePosition = 6
        e.Layout.Bands(0).Columns("MJednotka").Header.VisiblePosition = 7
        e.Layout.Bands(0).Columns("Cena_MJ").Header.VisiblePosition = 8
        e.Layout.Bands(0).Columns("Cena_Celkem").Header.VisiblePosition = 9
        e.Layout.Bands(0).Columns("Sleva_Castka").Header.VisiblePosition = 10
        e.Layout.Bands(0).Columns("Sleva_Procenta").Header.VisiblePosition = 11
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").Header.VisiblePosition = 12
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").Header.VisiblePosition = 13
        e.Layout.Bands(0).Columns("Cislo_Vydejky").Header.VisiblePosition = 14
        e.Layout.Bands(0).Columns("Datum").Header.VisiblePosition = 15
        e.Layout.Bands(0).Columns("Druh_Dokladu").Header.VisiblePosition = 16
        e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.VisiblePosition = 17
        e.Layout.Bands(0).Columns("Odberatel").Header.VisiblePosition = 18
        e.Layout.Bands(0).Columns("Adresa_Stat").Header.VisiblePosition = 19
        e.Layout.Bands(0).Columns("Uzivatel").Header.VisiblePosition = 20

        ' Only the quantity and amount columns are totalled, and unit prices and percentages are
        ' not summed. Mnozstvi uses the number format, and the money columns use the currency
        ' format.
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Mnozstvi", Core.IxleZaGrid.SummaryField.SummaryFormat.Number)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Cena_Celkem", Core.IxleZaGrid.SummaryField.SummaryFormat.Currency)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Sleva_Castka", Core.IxleZaGrid.SummaryField.SummaryFormat.Currency)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Cena_Celkem_PoSleve", Core.IxleZaGrid.SummaryField.SummaryFormat.Currency)

        ' Applies the stored appearance under this fixed key after all the defaults above have
        ' been set.
        IxlezaCaption1.GridLayout.LoadVzhled(Grd, "SKLAD_PRODEJE_BEZ_NC_PL_c153b270-f44e-4ba3-b6e5-99d0d7f5ca9b")

    End Sub

    ''' <summary>
    ''' InitializeComponent has to run first, because the caption control configured below must
    ''' already exist.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Registers two date fields: the one labelled DUZP on Datum_ZdanPlneni with True, and
        ' 'Datum prodeje' on Datum with False. Both columns belong to DOKLADY, the subquery Nacist
        ' passes through SQL_GetDateQry.
        IxlezaCaption1.AddDateColumn("DUZP", "Datum_ZdanPlneni", True)
        IxlezaCaption1.AddDateColumn("Datum prodeje", "Datum", False)
        ' The search fields reuse the Translator entries of the matching grid headers and point at
        ' the query's output aliases.
        IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(221) & " " & Translator.LocalizedString(222), "Kod_Zbozi")
        IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(224) & " " & Translator.LocalizedString(225), "Nazev")
        IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(245), "JeDodavatel_Zkratka")
        IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(226), "Sortiment")
        IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(223), "Znacka")
        IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(246), "Odberatel")


    End Sub


    ''' <summary>
    ''' Tool keys here must match the keys defined on UltraToolbarsManager1 and those used in
    ''' SetTlacitka. The record-opening cases read Selected.Rows(0) without checking the selection.
    ''' They depend on SetTlacitka having disabled the tool when nothing is selected or the ID is
    ''' not positive.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Select Case e.Tool.Key

            Case "ToBasket"
                ' This is the only case that checks the selection count. It adds the selected
                ' row's parent product, ID_Produkt, through SelectedID.
                If Me.Grd.SelectedIDs.Count > 0 Then Manager.Manager.GetInterface.AddItemByGroup(Grd.SelectedID("ID_Produkt"))

            Case "Export"
                ' Export runs only after the export access check passes; otherwise the handler
                ' returns without a message. ExportGrid works on Grd itself.
                If Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(sGUID, _
                                                    Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.Export, _
                                                    sNAME, _
                                                    sNAME) = False Then Exit Sub

                Exporting.DataExporter.ExportGrid(Grd)

            Case "Open_AK"
                ' The second argument names the caller as the module name, an underscore and this
                ' handler's method name.
                NETCore.Partneri.Partner.GetNew.Open(Grd.Selected.Rows(0).Cells("ID_Kontakt").Value, System.Reflection.MethodBase.GetCurrentMethod().Module.Name.ToString & "_" & System.Reflection.MethodBase.GetCurrentMethod().Name.ToString)

            Case "Výdejka"
                Warehouse.Vydejka.GetNew.Open(Grd.Selected.Rows(0).Cells("ID_Vydejka").Value)

            Case "Vydaný doklad"
                Doklady.UniversalController.Open(Grd.Selected.Rows(0).Cells("ID_Doklad").Value)

            Case "Karta produktu"
                Produkty.Skupina.GetNew.Open(Grd.Selected.Rows(0).Cells("ID_Produkt").Value)

            Case "Karta podproduktu"
                Produkty.Produkt.GetNew.Open(Grd.Selected.Rows(0).Cells("ID_Podprodukt").Value)

            ' The stock card opens with ID_Produkt, the same ID as the product card, while the
            ' stock subcard uses the line's ID_SkladKarta.
            Case "Skladová karta"
                Warehouse.SkladoveKarty.Skupina.GetNew.Open(Grd.Selected.Rows(0).Cells("ID_Produkt").Value)

            Case "Skladová podkarta"
                Warehouse.SkladoveKarty.Karta.GetNew.Open(Grd.Selected.Rows(0).Cells("ID_SkladKarta").Value)

            Case "Restrictions"
                ' Only a user who passes the rights check reaches the management dialog, which
                ' receives the same identifier and name as the checks.
                If Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(sGUID, _
                                                Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.Rights, _
                                                sNAME, _
                                               sNAME) = False Then Exit Sub

                Users.AdvancedAccess.UI.ShowAdvancedManagement(sGUID, _
                                                 sNAME, _
                                                 sNAME, _
                                                 True, _
                                                 False, _
                                                 True, _
                                                 True, _
                                                 False)


        End Select
    End Sub

    ''' <summary>
    ''' Opens the document of the selected row, but only when the double-click lands on a row
    ''' element or inside one, such as a cell. A header gives no row ancestor, so nothing happens
    ''' there. Because clicks select whole rows, the first click of the double-click has already
    ''' selected the row that is opened.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick

        Dim SenderGrd As Core.IxleZaGrid = sender
        Dim RUI As Infragistics.Win.UIElement = SenderGrd.DisplayLayout.UIElement.LastElementEntered

        Dim r As Infragistics.Win.UltraWinGrid.RowUIElement

        If TypeOf RUI Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            r = RUI
        Else
            r = RUI.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement))
            If r Is Nothing Then
                Exit Sub
            End If

        End If
        ' The row element only decides whether to act; the document ID comes from the first
        ' selected row.
        If Grd.Selected.Rows.Count > 0 Then
            Doklady.UniversalController.Open(Grd.Selected.Rows(0).Cells("ID_Doklad").Value)
        End If
    End Sub

    ''' <summary>
    ''' The selection can change by keyboard or by mouse, so all four events refresh the tool
    ''' states.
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
    ''' Enables each record-opening tool only when its ID in the first selected row is positive.
    ''' Val(value &amp; "") turns a NULL or DBNull cell into "" and so into 0, which means a line
    ''' without ID_Vydejka disables the issue tool, while 123 enables it. Karta produktu and
    ''' Skladová karta both depend on ID_Produkt. With no selection, all seven tools are off. Any
    ''' exception is swallowed, so tools set before it keep their new state and the rest keep their
    ''' old one.
    ''' </summary>
    Private Sub SetTlacitka()
        Try
            If Grd.Selected.Rows.Count > 0 Then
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

    ''' <summary>
    ''' A search from the caption control is the event that runs Nacist.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub

    ''' <summary>
    ''' The caption and toolbar stay disabled during the load, which blocks another search or tool
    ''' click until Grd_OnAsyncLoadEnd re-enables them.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        Me.IxlezaCaption1.Enabled = False
        Me.UltraToolbarsManager1.Enabled = False
    End Sub

    ''' <summary>
    ''' Re-enables the controls and moves to the last row. SetTlacitka then recomputes the tool
    ''' states from whatever is selected after the new rows and the move.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd

        Me.IxlezaCaption1.Enabled = True
        Me.UltraToolbarsManager1.Enabled = True

        Grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInGrid)
        SetTlacitka()
    End Sub

    Private Sub IxlezaCaption1_Load(ByVal sender As System.Object,
                                    ByVal e As System.EventArgs) Handles IxlezaCaption1.Load

    End Sub

End Class
