' Builds a sales report of invoiced stock-issue items and shows it in a grid. Nacist assembles one
' large SQL query that joins issue notes, their standard outgoing items and issued invoices with
' product, partner, currency-rate, order and payment data. It then appends a role filter and the
' caption's search text and hands the query to the grid for an asynchronous load.
' Grd_InitializeLayout hides, captions, formats, orders and sums the result columns by their
' aliases, so query aliases and layout code must change together. The toolbar handlers open
' related records through the hidden ID columns of the first selected row, and selection events
' keep the tool states in step with that row.
Imports Ixleza.Controls
Imports Core.NETCore.UI
Imports Core.NETCore.Doklady
Imports Core.NETCore.Partneri
Imports System.Data.SqlClient
Imports Core.NETCore.Produkty
Imports Ixleza.Shared
Imports Core.NETCore.Warehouse
Imports System.Reflection
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports Core.NETCore.Users.AdvancedAccess

''' <summary>
''' Přehled prodejů PL
''' </summary>
''' <remarks></remarks>
Public Class special_Prodeje_PL

    Private AlternativniEURKurzy As New Dictionary(Of Integer, String)


    ''' <summary>
    ''' Shared name passed as both the display name and the description to AdvancedAccessManager for
    ''' the export and restriction checks, and to the advanced-management dialog.
    ''' </summary>
    Public Shared ReadOnly Property sNAME() As String
        Get
            Return "SPECIAL - Přehled prodejů PL"
        End Get
    End Property

    ''' <summary>
    ''' Shared key under which HaveAccess and ShowAdvancedManagement look up this report's rights,
    ''' so changing it changes the key those calls receive.
    ''' </summary>
    Public Shared ReadOnly Property sGUID() As String
        Get
            Return "49c46c73-f0f9-4013-a4a8-2c1ff6059715"
        End Get
    End Property

    ''' <summary>
    ''' Builds the report query and starts an asynchronous grid load, returning before any data
    ''' arrives. Rows are standard issue-movement items of issue notes whose Je_Interni is not 1 (a
    ''' NULL flag also fails that test), on issued invoices, with an issue kind flagged for
    ''' statistics. Those are inner joins; everything else is left-joined, so missing products,
    ''' partners, rates or orders give NULL columns instead of dropping the row. The e-mail, phone
    ''' and mobile subqueries group by partner and take MAX, so several entries still give one value
    ''' and do not multiply rows. Most tables are read WITH (NOLOCK), so uncommitted rows can
    ''' appear.
    ''' </summary>
    Private Sub Nacist()

        ' Price columns switch on the foreign currency code. When it is 'PLN', the after-discount
        ' price is the stored one and the foreign price is divided by the alternative rate;
        ' otherwise the foreign price is multiplied by that rate. The rate is the lowest rate of
        ' alternative 1 for the fixed currency id on the order date, falling back to the invoice
        ' date; when neither exists these expressions are NULL. Example for a non-PLN currency: a
        ' foreign unit price of 10 at rate 4.3 gives Cena_MJ_PoSleve 43.00, and with 3 units
        ' Cena_Celkem_PoSleve is 129.00.
        Try
            '------------------------------------------------------------------------------------------------------------

            Dim iQuery As String = "  " & vbLf & _
                                   "SELECT         DOKLADY_Polozky.ID,  " & vbLf & _
                                   "               std_Kontakty.ID AS ID_Kontakt,  " & vbLf & _
                                   "               SKLAD_Produkty.ID AS ID_Podprodukt,  " & vbLf & _
                                   "               std_Produkty.ID AS ID_Produkt,  " & vbLf & _
                                   "               DOKLADY_Polozky.ID_SkladKarta,  " & vbLf & _
                                   "               DOKLADY_Prijemky.ID AS ID_Vydejka,  " & vbLf & _
                                   "               DOKLADY_Polozky.ID_Doklad,  " & vbLf & _
                                   "               DOKLADY.Datum,  " & vbLf & _
                                   "               DOKLADY_Prijemky.Cislo AS Cislo_Vydejky,  " & vbLf & _
                                   "               DOKLADY_CIS_Druhy.Nazev AS Druh_Dokladu,  " & vbLf & _
                                   "               DOKLADY.Cislo_Dokladu,  " & vbLf & _
                                   "               std_Produkty.Kod_Zbozi,  " & vbLf & _
                                   "               Skupiny.TecDoc_BrandName as Znacka, " & vbLf & _
                                   "               std_Produkty.Nazev_Polozky AS Nazev,  " & vbLf & _
                                   "               std_Produkty.Sortiment,  " & vbLf & _
                                   "               ProdPodskupiny.Nazev as Podskupina,  " & vbLf & _
                                   "               ProdSkupiny.Nazev as Skupina,  " & vbLf & _
                                   "               std_Produkty.MJednotka_Zkratka AS MJednotka,  " & vbLf & _
                                   "               convert(decimal(18,0),DOKLADY_Polozky.Mnozstvi_Vydej) AS Mnozstvi,  " & vbLf & _
                                   "               ABS(DOKLADY_Polozky.Cena_MJ_Nakupni) AS Cena_MJ_Nakupni,  " & vbLf & _
                                   "               DOKLADY_Polozky.Mnozstvi_Vydej * ABS(DOKLADY_Polozky.Cena_MJ_Nakupni) AS Cena_Celkem_Nakupni,  " & vbLf & _
                                   "               ABS(DOKLADY_Polozky.Cena_MJ) AS Cena_MJ, " & vbLf & _
                                   "               DOKLADY_Polozky.Cena_Celkem, " & vbLf & _
                                   "               CASE WHEN DOKLADY.ID_TypCeny = 0 THEN REPLACE(convert(nvarchar(20),convert(decimal(18,2),DOKLADY_Polozky.Cena_Celkem_DPH)),'.',',') ELSE '0' END AS Cena_Celkem_DPH, " & vbLf & _
                                   "               CASE WHEN DOKLADY.ID_TypCeny = 0 THEN convert(decimal(18,0),DOKLADY_Polozky.DPHSazba) ELSE 0 END AS DPHSazba, " & vbLf & _
                                   "               DOKLADY_Polozky.Sleva_Castka, " & vbLf & _
                                   "               DOKLADY_Polozky.Sleva_Procenta , " & vbLf & _
                                   "               CASE WHEN Mena_cizi.Val_2 = 'PLN' THEN ABS(DOKLADY_Polozky.Cena_MJ_PoSleve) ELSE ABS(convert(decimal(18,2),DOKLADY_Polozky.Cena_MJ_PoSleve_Cizi * convert(decimal(16,4),ISNULL([TblAltEURKurz1].Kurz, [TblAltEURKurz1Doklad].Kurz)))) END AS Cena_MJ_PoSleve, " & vbLf & _
                                   "               CASE WHEN Mena_cizi.Val_2 = 'PLN' THEN ABS(convert(decimal(18,4),DOKLADY_Polozky.Cena_MJ_PoSleve_Cizi / convert(decimal(16,4),ISNULL([TblAltEURKurz1].Kurz, [TblAltEURKurz1Doklad].Kurz)))) ELSE ABS(convert(decimal(18,4),DOKLADY_Polozky.Cena_MJ_PoSleve_Cizi)) END AS Cena_MJ_PoSleve_Cizi, " & vbLf & _
                                   "               CASE WHEN Mena_cizi.Val_2 = 'PLN' THEN convert(decimal(18,2),DOKLADY_Polozky.Mnozstvi_Vydej * ABS(DOKLADY_Polozky.Cena_MJ_PoSleve)) ELSE convert(decimal(18,2),DOKLADY_Polozky.Mnozstvi_Vydej * ABS(convert(decimal(18,2),DOKLADY_Polozky.Cena_MJ_PoSleve_Cizi * convert(decimal(16,4),ISNULL([TblAltEURKurz1].Kurz, [TblAltEURKurz1Doklad].Kurz))))) END AS Cena_Celkem_PoSleve, " & vbLf & _
                                   "               DOKLADY_Polozky.Cena_Celkem_PoSleve_Cizi AS Cena_Celkem_PoSleve_Cizi, " & vbLf & _
                                   "               CASE WHEN Mena_cizi.Val_2 = 'PLN' THEN convert(decimal(18,2),DOKLADY_Polozky.Mnozstvi_Vydej * ABS(convert(decimal(18,2),DOKLADY_Polozky.Cena_MJ_PoSleve_Cizi / convert(decimal(16,4),ISNULL([TblAltEURKurz1].Kurz, [TblAltEURKurz1Doklad].Kurz))))) ELSE convert(decimal(18,2),DOKLADY_Polozky.Mnozstvi_Vydej * ABS(convert(decimal(18,2),DOKLADY_Polozky.Cena_MJ_PoSleve_Cizi))) END AS Cena_Celkem_PoSleve_Cizi_MJZaokr, " & vbLf & _
                                   "               DOKLADY.Kurz, " & vbLf & _
                                   "               std_Uzivatele.Uzivatel, " & vbLf & _
                                   "               DOKLADY_Polozky.Cena_Celkem_PoSleve - DOKLADY_Polozky.Mnozstvi_Vydej * DOKLADY_Polozky.Cena_MJ_Nakupni AS Zisk,  " & vbLf & _
                                   "               SYSTEM_Kontakty.JeDodavatel_Zkratka, " & vbLf & _
                                   "               std_Kontakty.Nazev_Firmy AS Odberatel,  " & vbLf & _
                                   "               Odberatele.ZaraditJako AS OdberatelZkratka, " & vbLf & _
                                   "               std_Kontakty.Adresa_Stat, " & vbLf & _
                                   "               CASE WHEN DOKLADY_Polozky.Cena_MJ_Nakupni <> 0 THEN (100 / DOKLADY_Polozky.Cena_MJ_Nakupni) * (DOKLADY_Polozky.Cena_MJ_PoSleve - DOKLADY_Polozky.Cena_MJ_Nakupni) ELSE 100 END AS Marze_Procenta, " & vbLf & _
                                   "               v_UZIVATELE_Jmeno.Uzivatel as Prodejce, " & vbLf & _
                                   "               '[' + isnull(PROVOZOVNY_CIS_Strediska.Number,'') + '] '+ isnull(PROVOZOVNY_CIS_Strediska.Nazev,'') as Stredisko, " & vbLf & _
                                   "               Vlastnici.Uzivatel as Vlastnik, " & vbLf & _
                                   "               VlastniciPrijemce.Uzivatel as VlastnikPrijemce,  " & vbLf & _
                                   "               Adresa.Ulice , " & vbLf & _
                                   "               Adresa.Mesto , " & vbLf & _
                                   "               Adresa.PSC , " & vbLf & _
                                   "               Adresa.Okres , " & vbLf & _
                                   "               Adresa.Kraj , " & vbLf & _
                                   "               GLOBAL_CenoveHladiny.Nazev as CenovaHladina , " & vbLf & _
                                   "               KontaktEmail.Obsah as Email , " & vbLf & _
                                   "               KontaktTelefon.Obsah as Telefon , " & vbLf & _
                                   "               KontaktMobil.Obsah as Mobil,  " & vbLf & _
                                   "			    Skupiny.Cena_Nakupni as RefCena, " & vbLf & _
                                   "               DOPRAVA_CIS_SkupinyDoprav.NazevDopravy AS Doprava, " & vbLf & _
                                   "				VRACENKY.Cislo as Vratka, " & vbLf & _
                                   "               CASE WHEN ISNULL(Skupiny.CelniKod,'') = '' THEN CASE WHEN Isnull(ProdPodskupiny.CelniKod,'') = '' THEN Isnull(ProdSkupiny.CelniKod,'') ELSE Isnull(ProdPodskupiny.CelniKod,'') END  ELSE ISNULL(Skupiny.CelniKod,'') END as CelniKod,  " & vbLf & _
                                   "               CASE WHEN ISNULL(SKLAD_Produkty.DINFO_Vaha,0.00) > 0.00 THEN ISNULL(SKLAD_Produkty.DINFO_Vaha,0.00) ELSE ISNULL(Skupiny.DINFO_Vaha,0.00) END as VahaMJ, " & vbLf & _
                                   "               CASE WHEN ISNULL(SKLAD_Produkty.DINFO_VahaCelkem,0.00) > 0.00 THEN ISNULL(SKLAD_Produkty.DINFO_VahaCelkem,0.00) ELSE ISNULL(Skupiny.DINFO_VahaCelkem,0.00) END as VahaCelkemMJ, " & vbLf & _
                                   "               CASE WHEN ISNULL(SKLAD_Produkty.DINFO_Vaha,0.00) > 0.00 THEN ISNULL(SKLAD_Produkty.DINFO_Vaha,0.00) * ISNULL(DOKLADY_Polozky.Mnozstvi_Vydej ,0) ELSE ISNULL(Skupiny.DINFO_Vaha,0.00) * ISNULL(DOKLADY_Polozky.Mnozstvi_Vydej ,0) END as VahaKs, " & vbLf & _
                                   "               CASE WHEN ISNULL(SKLAD_Produkty.DINFO_VahaCelkem,0.00) > 0.00 THEN ISNULL(SKLAD_Produkty.DINFO_VahaCelkem,0.00) * ISNULL(DOKLADY_Polozky.Mnozstvi_Vydej ,0) ELSE ISNULL(Skupiny.DINFO_VahaCelkem,0.00) * ISNULL(DOKLADY_Polozky.Mnozstvi_Vydej ,0) END as VahaCelkemKs, " & vbLf & _
                                   "               Prijemce.NazevFirmy as NazevPrijemce, " & vbLf & _
                                   "		        UhradyDatum.DatumUhrady, " & vbLf & _
                                   "				CASE WHEN isnull(DOKLADY_Polozky.ActionPrice,0) = 1 THEN 'ANO' ELSE 'NE' END as AkcniCena, " & vbLf & _
                                   "				Skupiny.IdentifA as I1, " & vbLf & _
                                   "				Skupiny.IdentifB as I2, " & vbLf & _
                                   "				Skupiny.IdentifC as I3, " & vbLf & _
                                   "               PROVOZOVNY_CIS_Sklady.Name AS Sklad, " & vbLf & _
                                   "               DATEPART(week,DOKLADY.Datum) AS Tyden, " & vbLf & _
                                   "               DOKLADY_Prijemky.Datum AS Datum_Vydejky,  " & vbLf & _
                                   "               Mena.Val_2 AS Mena, " & vbLf & _
                                   "               Mena_cizi.Val_2 AS Mena_cizi, " & vbLf & _
                                   "               Prijemce.Poznamka_2 as ID_prijemce,  " & vbLf & _
                                   "               Odberatele.Poznamka_2 as ID_odberatel,  " & vbLf & _
                                   "               DOKLADY.Adresa_ODB_Stat AS Stat_odberatele, " & vbLf & _
                                   "               DOKLADY.Adresa_PRJ_Stat AS Stat_prijemce,  " & vbLf & _
                                   "               ROW_NUMBER() OVER(PARTITION BY DOKLADY_Polozky.ID_Doklad ORDER BY OBJEDNAVKY_Polozky.ID_Objednavka, std_Produkty.Kod_Zbozi, DOKLADY_Polozky.ID) AS CisloPolozkyDokladu, " & vbLf & _
                                   "               convert(decimal(18,2), DOKLADY.Castka_Zaklad_Cizi * DOKLADY.Kurz_Ucto2) AS SpecPL_Castka_Zaklad,  " & vbLf & _
                                   "               convert(decimal(18,2), DOKLADY.Castka_Zaklad_Cizi) AS SpecPL_Castka_Zaklad_Cizi,  " & vbLf & _
                                   "               CASE WHEN DOKLADY.ID_TypCeny = 0 THEN REPLACE(convert(nvarchar(20),convert(decimal(18,2), DOKLADY.Castka_Zaklad_Cizi * DOKLADY.Kurz_Ucto2 * (DOKLADY_Polozky.DPHSazba / 100))),'.',',') ELSE '0' END AS SpecPL_Castka_DPH,  " & vbLf & _
                                   "               CASE WHEN DOKLADY.ID_TypCeny = 0 THEN convert(nvarchar(20),convert(decimal(18,2), DOKLADY.Castka_Zaklad_Cizi * (DOKLADY_Polozky.DPHSazba / 100))) ELSE '0' END AS SpecPL_Castka_DPH_Cizi,  " & vbLf & _
                                   "               CASE WHEN DOKLADY.ID_TypCeny = 0 THEN convert(decimal(18,2), DOKLADY.Castka_Zaklad_Cizi * DOKLADY.Kurz_Ucto2 * (1 + DOKLADY_Polozky.DPHSazba / 100)) ELSE DOKLADY.Castka_Zaklad_Cizi * DOKLADY.Kurz_Ucto2 END AS SpecPL_Castka_Celkem,  " & vbLf & _
                                   "               CASE WHEN DOKLADY.ID_TypCeny = 0 THEN convert(decimal(18,2), DOKLADY.Castka_Zaklad_Cizi * (1 + DOKLADY_Polozky.DPHSazba / 100)) ELSE DOKLADY.Castka_Zaklad_Cizi END AS SpecPL_Castka_Celkem_Cizi,  " & vbLf & _
                                   "               convert(decimal(18,4), ISNULL(DOKLADY.Kurz_Ucto2,1.0000)) AS Kurz_Ucto2, " & vbLf & _
                                   "               convert(nvarchar(8),DOKLADY.Datum_Vytvoreni,112) AS Datum_Vytvoreni,  " & vbLf & _
                                   "               convert(nvarchar(8),DOKLADY.Datum_Splatnost,112) AS Datum_Splatnost,  " & vbLf & _
                                   "               ISNULL(FormyUhrady.FormaUhrady,'') AS FormaUhrady, " & vbLf & _
                                   "               CASE WHEN DOKLADY.ID_FormaUhrady = 2 THEN 'Bank Transfer' ELSE ISNULL(FormyUhrady.FormaUhrady,'') END AS FormaUhradyEng, " & vbLf & _
                                   "               CASE WHEN DATEDIFF(day, convert(datetime,DOKLADY.Datum,120), convert(date,DOKLADY.Datum_Splatnost,120)) > 39 AND DATEDIFF(day, convert(datetime,DOKLADY.Datum,120), convert(date,DOKLADY.Datum_Splatnost,120)) < 41 THEN 'VF4A' " & vbLf & _
                                   "                   WHEN DATEDIFF(day, convert(datetime,DOKLADY.Datum,120), convert(date,DOKLADY.Datum_Splatnost,120)) > 59 AND DATEDIFF(day, convert(datetime,DOKLADY.Datum,120), convert(date,DOKLADY.Datum_Splatnost,120)) < 61 THEN 'VF6A' " & vbLf & _
                                   "                   WHEN DATEDIFF(day, convert(datetime,DOKLADY.Datum,120), convert(date,DOKLADY.Datum_Splatnost,120)) > 89 AND DATEDIFF(day, convert(datetime,DOKLADY.Datum,120), convert(date,DOKLADY.Datum_Splatnost,120)) < 91 THEN 'VF9A' " & vbLf & _
                                   "                   ELSE '---' END AS FormaUhradyShort,   " & vbLf & _
                                   "               convert(decimal(16,4),ISNULL([TblAltEURKurz1].Kurz, [TblAltEURKurz1Doklad].Kurz)) AS [AltEURKurz1], " & vbLf & _
                                   "               CASE WHEN convert(decimal(18,0),DOKLADY_Polozky.Mnozstvi_Vydej) >= 0 THEN convert(decimal(18,0),ISNULL(OBJEDNAVKY_Polozky.Mnozstvi,0)) ELSE convert(decimal(18,0),DOKLADY_Polozky.Mnozstvi_Vydej) END AS MnozstviObjednano, " & vbLf & _
                                   "               CASE WHEN ISNULL(a_Ciselnik_Staty_Skupiny.ID_Skupina, 0) = 1 THEN '060038' ELSE '060075' END AS CisloLogistiky " & vbLf & _
                                   "FROM           (SELECT * FROM DOKLADY_Prijemky with (nolock)  WHERE DOKLADY_Prijemky.Je_Interni !=1) DOKLADY_Prijemky " & vbLf & _
                                   "               JOIN " & vbLf & _
                                   "               (SELECT * FROM DOKLADY_Polozky with (nolock)  WHERE   DOKLADY_Polozky.ID_DruhPohybu = " & eDoklPolDruhPohybu.Vydej & " AND  DOKLADY_Polozky.ID_Typ = " & eDoklPolTyp.Standard & " )  DOKLADY_Polozky ON DOKLADY_Polozky.ID_Prijemka = DOKLADY_Prijemky.ID " & vbLf & _
                                   "               JOIN " & vbLf & _
                                   "               (" & IxlezaCaption1.SQL_GetDateQry("SELECT * FROM DOKLADY   with (nolock)  WHERE ID_TypDokladu=" & Core.NETCore.Doklady.eDoklTyp.Vydaná_faktura) & ") DOKLADY " & vbLf & _
                                   "               ON  DOKLADY_Polozky.ID_Doklad = DOKLADY.ID " & vbLf & _
                                   "               " & vbLf & _
                                   "               JOIN " & vbLf & _
                                   "               (SELECT ID FROM DOKLADY_CIS_Druh_Vydeje WHERE DOKLADY_CIS_Druh_Vydeje.Statistiky = 1) DOKLADY_CIS_Druh_Vydeje " & vbLf & _
                                   "               ON DOKLADY_Prijemky.ID_DruhVydeje = DOKLADY_CIS_Druh_Vydeje.ID " & vbLf & _
                                   "               LEFT JOIN " & vbLf & _
                                   "               DOKLADY_CIS_Druhy ON DOKLADY_CIS_Druhy.ID = DOKLADY.ID_DruhDokladu " & vbLf & _
                                   "               LEFT JOIN " & vbLf & _
                                   "               (SELECT * FROM SKLAD_Produkty  with (nolock) WHERE ID_Level=2) SKLAD_Produkty ON DOKLADY_Polozky.ID_Produkt = SKLAD_Produkty.ID " & vbLf & _
                                   "               LEFT JOIN " & vbLf & _
                                   "               (SELECT * FROM SKLAD_Produkty  with (nolock) WHERE ID_Level=1) Skupiny ON SKLAD_Produkty.ID_Parent = Skupiny.ID " & vbLf & _
                                   "               LEFT JOIN " & vbLf & _
                                   "               std_Produkty  with (nolock) ON SKLAD_Produkty.ID_Parent = std_Produkty.ID " & vbLf & _
                                   "               LEFT OUTER JOIN " & vbLf & _
                                   "               std_Kontakty  with (nolock) ON DOKLADY_Prijemky.ID_Dodavatel = std_Kontakty.ID " & vbLf & _
                                   "               LEFT OUTER JOIN " & vbLf & _
                                   "               SYSTEM_Kontakty Odberatele with (nolock) ON DOKLADY_Prijemky.ID_Dodavatel = Odberatele.ID " & vbLf & _
                                   "               LEFT OUTER JOIN " & vbLf & _
                                   "               SYSTEM_Kontakty  Prijemci with (nolock) ON DOKLADY_Prijemky.ID_Prijemce = Prijemci.ID " & vbLf & _
                                   "               LEFT OUTER JOIN " & vbLf & _
                                   "               std_Uzivatele  with (nolock) ON DOKLADY_Prijemky.ID_Uzivatel = std_Uzivatele.ID " & vbLf & _
                                   "               LEFT OUTER JOIN " & vbLf & _
                                   "               SYSTEM_Kontakty  with (nolock) ON SKLAD_Produkty.ID_Dodavatel = SYSTEM_Kontakty.ID " & vbLf & _
                                   "               LEFT OUTER JOIN " & vbLf & _
                                   "               v_UZIVATELE_Jmeno  with (nolock) ON DOKLADY_Polozky.ID_Prodejce = v_UZIVATELE_Jmeno.ID " & vbLf & _
                                   "               LEFT JOIN " & vbLf & _
                                   "               PROVOZOVNY_CIS_Strediska with (nolock) ON PROVOZOVNY_CIS_Strediska.ID=DOKLADY.ID_Stredisko " & vbLf & _
                                   "               LEFT JOIN " & vbLf & _
                                   "               PROVOZOVNY_CIS_Sklady with (nolock) ON PROVOZOVNY_CIS_Sklady.ID=DOKLADY.ID_Sklad " & vbLf & _
                                   "               LEFT JOIN " & vbLf & _
                                   "               v_UZIVATELE_Jmeno Vlastnici ON Vlastnici.ID=Odberatele.ID_Vlastnik " & vbLf & _
                                   "               LEFT JOIN " & vbLf & _
                                   "               SKLAD_CIS_Nazvy ON Skupiny.ID_Nazev=SKLAD_CIS_Nazvy.ID " & vbLf & _
                                   "               LEFT JOIN " & vbLf & _
                                   "               SKLAD_CIS_Sortimenty ON  SKLAD_CIS_Nazvy.ID_Sortiment=SKLAD_CIS_Sortimenty.ID " & vbLf & _
                                   "               LEFT JOIN " & vbLf & _
                                   "               (SELECT ID, ID_Parent, Nazev,CelniKod FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=2) ProdPodskupiny ON  ProdPodskupiny.ID=SKLAD_CIS_Sortimenty.ID_Skupina " & vbLf & _
                                   "               LEFT JOIN " & vbLf & _
                                   "               (SELECT ID, ID_Parent, Nazev,CelniKod FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=1) ProdSkupiny ON  ProdPodskupiny.ID_Parent=ProdSkupiny.ID " & vbLf & _
                                   "               " & vbLf & _
                                   "                LEFT JOIN   SYSTEM_Kontakty Adresa with (nolock) ON Adresa.ID=DOKLADY.ID_Kontakt " & vbLf & _
                                   "                LEFT JOIN   GLOBAL_CenoveHladiny with (nolock) ON Adresa.CenovaSkupina=GLOBAL_CenoveHladiny.ID  " & vbLf & _
                                   "                LEFT JOIN   (SELECT Max(ObsahKontaktu) as Obsah, KontaktID as ID_Partner FROM SYSTEM_Kontakty_SeznamKontaktu WHERE TypKontaktuID=424 GROUP BY KontaktID, TypKontaktuID)  KontaktEmail ON Adresa.ID=KontaktEmail.ID_Partner  " & vbLf & _
                                   "                LEFT JOIN   (SELECT Max(ObsahKontaktu) as Obsah, KontaktID as ID_Partner FROM SYSTEM_Kontakty_SeznamKontaktu WHERE TypKontaktuID=421 GROUP BY KontaktID, TypKontaktuID)  KontaktTelefon ON Adresa.ID=KontaktTelefon.ID_Partner  " & vbLf & _
                                   "                LEFT JOIN   (SELECT Max(ObsahKontaktu) as Obsah, KontaktID as ID_Partner FROM SYSTEM_Kontakty_SeznamKontaktu WHERE TypKontaktuID=423 GROUP BY KontaktID, TypKontaktuID)  KontaktMobil ON Adresa.ID=KontaktMobil.ID_Partner  " & vbLf & _
                                   "              LEFT JOIN " & vbLf & _
                                   "                DOPRAVA_CIS_SkupinyDoprav ON Odberatele.Doprava_Ostatni_Val = DOPRAVA_CIS_SkupinyDoprav.ID " & vbLf & _
                                   "               LEFT JOIN " & vbLf & _
                                   "               VRACENKY with (nolock) ON DOKLADY_Polozky.ID_Vratka = VRACENKY.ID " & vbLf & _
                                   "               LEFT JOIN " & vbLf & _
                                   "				  (SELECT  Max(Datum) as DatumUhrady, ID_Doklad FROM DOKLADY_Uhrady with (Nolock) GROUP BY ID_Doklad) UhradyDatum ON UhradyDatum.ID_Doklad=DOKLADY.ID " & vbLf & _
                                   "			      LEFT JOIN " & vbLf & _
                                   "               v_UZIVATELE_Jmeno VlastniciPrijemce ON VlastniciPrijemce.ID=Prijemci.ID_Vlastnik " & vbLf & _
                                   "               LEFT JOIN " & vbLf & _
                                   "               a_Ciselnik Mena ON Mena.ID=DOKLADY.ID_Mena " & vbLf & _
                                   "               LEFT JOIN " & vbLf & _
                                   "               a_Ciselnik Mena_cizi ON Mena_cizi.ID=DOKLADY.ID_Mena_Cizi " & vbLf & _
                                   "				LEFT JOIN " & vbLf & _
                                   "				SYSTEM_Kontakty Prijemce with (nolock) ON Prijemce.ID=DOKLADY_Prijemky.ID_Prijemce " & vbLf & _
                                   "             LEFT JOIN " & vbLf & _
                                   "             DOKLADY_CIS_FormyUhrady FormyUhrady with (nolock) ON FormyUhrady.ID = DOKLADY.ID_FormaUhrady " & vbLf & _
                                   "             LEFT JOIN " & vbLf & _
                                   "             OBJEDNAVKY_Polozky with (nolock) ON OBJEDNAVKY_Polozky.ID = DOKLADY_Polozky.ID_Objednavka_Polozka " & vbLf & _
                                   "             LEFT JOIN " & vbLf & _
                                   "             (SELECT ID, Datum FROM OBJEDNAVKY with (nolock)) AS OBJEDNAVKY ON OBJEDNAVKY.ID = OBJEDNAVKY_Polozky.ID_Objednavka " & vbLf & _
                                   "             LEFT JOIN " & vbLf & _
                                   "             a_Ciselnik_Staty_Skupiny with (nolock) ON a_Ciselnik_Staty_Skupiny.ID_Stat = Odberatele.Stat " & vbLf & _
                                   "             LEFT JOIN " & vbLf & _
                                   "             (SELECT ID_Mena, YEAR(Datum) Year, MONTH(Datum) Month, DAY(Datum) Day, min(Kurz) Kurz FROM  GLOBAL_KurzyMen_Alternativy_Polozky  with (nolock) WHERE ID_Alternativa = 1 GROUP BY ID_Mena, YEAR(Datum), MONTH(Datum), DAY(Datum)) AS [TblAltEURKurz1] " & vbLf & _
                                   "             ON [TblAltEURKurz1].ID_Mena = 15907 " & vbLf & _
                                   "             AND [TblAltEURKurz1].Year = YEAR(OBJEDNAVKY.Datum) " & vbLf & _
                                   "             AND [TblAltEURKurz1].Month = MONTH(OBJEDNAVKY.Datum) " & vbLf & _
                                   "             AND [TblAltEURKurz1].Day = DAY(OBJEDNAVKY.Datum) " & vbLf & _
                                   "             LEFT JOIN " & vbLf & _
                                   "             (SELECT ID_Mena, YEAR(Datum) Year, MONTH(Datum) Month, DAY(Datum) Day, min(Kurz) Kurz FROM  GLOBAL_KurzyMen_Alternativy_Polozky  with (nolock) WHERE ID_Alternativa = 1 GROUP BY ID_Mena, YEAR(Datum), MONTH(Datum), DAY(Datum)) AS [TblAltEURKurz1Doklad] " & vbLf & _
                                   "             ON [TblAltEURKurz1Doklad].ID_Mena = 15907 " & vbLf & _
                                   "             AND [TblAltEURKurz1Doklad].Year = YEAR(DOKLADY.Datum) " & vbLf & _
                                   "             AND [TblAltEURKurz1Doklad].Month = MONTH(DOKLADY.Datum) " & vbLf & _
                                   "             AND [TblAltEURKurz1Doklad].Day = DAY(DOKLADY.Datum) " & vbLf & _
                                   "             "

            ' Appends the role filter from SQL_ByUserRoleFilter after the last join, with a
            ' trailing space. It is given the aliases Odberatele.ID_Vlastnik, Prijemci.ID_Vlastnik
            ' and DOKLADY.ID_Stredisko, so those joins and aliases must stay in the query for the
            ' appended text to resolve.
            iQuery = iQuery & Core.NETCore.Users.User.SQL_ByUserRoleFilter(True, Core.NETCore.Users.User.RoleSectionFilter.Partner, "Odberatele.ID_Vlastnik", "Prijemci.ID_Vlastnik", "DOKLADY.ID_Stredisko", "") & " "

            ' SQL_GetTextQry runs after the role filter is appended, so it receives the finished
            ' query text including that filter.
            iQuery = IxlezaCaption1.SQL_GetTextQry(iQuery)
            '------------------------------------------------------------------------------------------------------------
            Grd.LoadDataAsync(iQuery, True, DirectCast(Me.ParentForm, Ixleza.Controls.IForm))

        Catch ex As Exception
            ' Failures while building the query or starting the load are passed to ErrorHandler
            ' together with this method's identity, and the method then returns normally.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
        End Try

    End Sub


    ''' <summary>
    ''' Runs when the grid builds the layout for a loaded result. It configures band 0 by the
    ''' aliases and positions of Nacist's SELECT, so every name used here must exist among the
    ''' query's aliases. It sets sorting and filtering, hidden columns, two-line captions,
    ''' alignment, number and date formats, display order and sum footers. LoadVzhled runs last with
    ''' a fixed layout key, so anything it restores takes effect after these defaults.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        ' SortMulti lets header clicks build sorts over several columns. Row filtering is enabled,
        ' and a cell click selects the whole row, which the tool and double-click handlers rely on
        ' through Selected.Rows.
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        ' Two header lines leave room for the captions below that join two strings with CR LF.
        e.Layout.Bands(0).ColHeaderLines = 2
        'invisible
        e.Layout.Bands(0).Columns(0).Hidden = True
        ' Columns are hidden by position for indexes 0 to 6. These are the seven ID columns at the
        ' start of the SELECT (item, contact, sub-product, product, stock card, issue note,
        ' invoice), which the handlers read but users do not see. Reordering the start of the
        ' SELECT would hide other columns instead.
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(3).Hidden = True
        e.Layout.Bands(0).Columns(4).Hidden = True
        e.Layout.Bands(0).Columns(5).Hidden = True
        e.Layout.Bands(0).Columns(6).Hidden = True
        ' CelniKod takes the first non-empty code from Skupiny, then ProdPodskupiny, then
        ' ProdSkupiny, and is an empty string when all three are empty or missing. For example, an
        ' empty Skupiny code with a subgroup code set gives the subgroup value.
        e.Layout.Bands(0).Columns("CelniKod").Hidden = True
        ' Both unit weights prefer the sub-product's value when it is above zero and otherwise
        ' take the parent's value, treating NULL as zero.
        e.Layout.Bands(0).Columns("VahaMJ").Hidden = True
        e.Layout.Bands(0).Columns("VahaCelkemMJ").Hidden = True
        ' Per-row weights multiply the chosen weight by the issued quantity: a sub-product weight
        ' of 0, a parent weight of 1.5 and a quantity of 4 give VahaKs 6.00. A negative issued
        ' quantity gives a negative weight.
        e.Layout.Bands(0).Columns("VahaKs").Hidden = True
        e.Layout.Bands(0).Columns("VahaCelkemKs").Hidden = True
        e.Layout.Bands(0).Columns("NazevPrijemce").Hidden = True
        e.Layout.Bands(0).Columns("VlastnikPrijemce").Hidden = True
        ' In the PLN branch this is the foreign unit price divided by the alternative rate and
        ' kept at four decimals, matching the four-decimal format set later; otherwise it is the
        ' stored foreign unit price. Example: 43 at rate 4.3 gives 10.0000. ABS makes it
        ' non-negative in both branches.
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve_Cizi").Hidden = True
        ' Cena_Celkem_PoSleve_Cizi is the stored item total, without conversion or ABS, so it
        ' keeps whatever sign is stored.
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve_Cizi").Hidden = True
        ' The rounded variant first rounds the unit price to two decimals and then multiplies by
        ' the quantity, so it can differ from rounding the total once. A unit price of 3.335
        ' becomes 3.34, and 3 units give 10.02 rather than 10.01 from 10.005. In the PLN branch
        ' the unit price is divided by the alternative rate before that rounding.
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve_Cizi_MJZaokr").Hidden = True
        e.Layout.Bands(0).Columns("Sklad").Hidden = True
        ' Week number from SQL Server's DATEPART(week) on the invoice date; the result depends on
        ' the session's DATEFIRST setting.
        e.Layout.Bands(0).Columns("Tyden").Hidden = True
        ' Datum_Vydejky is the issue note's own date, while Datum is the invoice date that the
        ' sale-date filter and the week number use.
        e.Layout.Bands(0).Columns("Datum_Vydejky").Hidden = True
        ' Mena and Mena_cizi are the Val_2 codes of the invoice's home and foreign currency.
        ' Mena_cizi is the value compared with 'PLN' to choose how prices are converted.
        e.Layout.Bands(0).Columns("Mena").Hidden = True
        e.Layout.Bands(0).Columns("Mena_cizi").Hidden = True
        ' ID_prijemce and ID_odberatel show the Poznamka_2 fields of the recipient and payer
        ' contacts, not their database IDs.
        e.Layout.Bands(0).Columns("ID_prijemce").Hidden = True
        e.Layout.Bands(0).Columns("ID_odberatel").Hidden = True
        e.Layout.Bands(0).Columns("Stat_odberatele").Hidden = True
        e.Layout.Bands(0).Columns("Stat_prijemce").Hidden = True
        ' Returned as text. For price type 0 it is the item's Cena_Celkem_DPH rounded to two
        ' decimals with the dot replaced by a comma, so 123.45 becomes '123,45'. Any other price
        ' type gives the text '0', and the same rule sets DPHSazba to 0.
        e.Layout.Bands(0).Columns("Cena_Celkem_DPH").Hidden = True
        e.Layout.Bands(0).Columns("DPHSazba").Hidden = True
        ' Numbers items 1, 2, 3 and so on within each invoice, ordered by source order, then
        ' product code, then item ID. Items with no order link have NULL there and, under SQL
        ' Server's ascending order, come before linked items.
        e.Layout.Bands(0).Columns("CisloPolozkyDokladu").Hidden = True
        ' The SpecPL amounts come from the invoice header, so every item of one invoice repeats
        ' them. Zaklad is the header's foreign base amount multiplied by Kurz_Ucto2 and rounded to
        ' two decimals; the foreign variant is the base alone.
        e.Layout.Bands(0).Columns("SpecPL_Castka_Zaklad").Hidden = True
        e.Layout.Bands(0).Columns("SpecPL_Castka_Zaklad_Cizi").Hidden = True
        ' The VAT amounts apply the item's VAT rate to the header's base amount. A base of 100 at
        ' Kurz_Ucto2 4.3 with rate 23 gives '98,90' in home currency. The foreign variant gives
        ' 23.00 and keeps the dot separator. Price types other than 0 give '0'.
        e.Layout.Bands(0).Columns("SpecPL_Castka_DPH").Hidden = True
        e.Layout.Bands(0).Columns("SpecPL_Castka_DPH_Cizi").Hidden = True
        ' For price type 0 the totals add VAT: a base of 100, Kurz_Ucto2 4.3 and rate 23 give 100
        ' × 4.3 × 1.23 = 528.90, and 123.00 in foreign currency. Other price types return the base
        ' alone, not rounded.
        e.Layout.Bands(0).Columns("SpecPL_Castka_Celkem").Hidden = True
        e.Layout.Bands(0).Columns("SpecPL_Castka_Celkem_Cizi").Hidden = True
        ' The displayed rate falls back to 1.0000 when the header has none. The SpecPL amounts
        ' multiply by the raw Kurz_Ucto2, so they are NULL in that case.
        e.Layout.Bands(0).Columns("Kurz_Ucto2").Hidden = True
        e.Layout.Bands(0).Columns("Datum_Vytvoreni").Hidden = True
        e.Layout.Bands(0).Columns("Datum_Splatnost").Hidden = True
        e.Layout.Bands(0).Columns("FormaUhrady").Hidden = True
        ' Payment method id 2 is shown as 'Bank Transfer'. Any other id shows the payment method
        ' name, or an empty string when none is linked.
        e.Layout.Bands(0).Columns("FormaUhradyEng").Hidden = True
        ' The short code comes from the number of days between the invoice date and the due date.
        ' Exactly 40 days gives 'VF4A', 60 gives 'VF6A' and 90 gives 'VF9A'. Any other gap, such
        ' as 41 days, or a missing due date (which makes DATEDIFF NULL) gives '---'.
        e.Layout.Bands(0).Columns("FormaUhradyShort").Hidden = True
        ' When the issued quantity is zero or positive, this is the linked order item's quantity,
        ' or 0 without an order link. A negative issued quantity is shown as itself, so -2 issued
        ' gives -2.
        e.Layout.Bands(0).Columns("MnozstviObjednano").Hidden = True
        ' One of two fixed codes: '060038' when the payer's country belongs to state group 1, and
        ' '060075' otherwise, including countries in no group.
        e.Layout.Bands(0).Columns("CisloLogistiky").Hidden = True
        e.Layout.Bands(0).Columns("OdberatelZkratka").Hidden = True


        'Caption
        e.Layout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(213) + Chr(13) + Chr(10) + Translator.LocalizedString(214)
        ' Most captions join two localized strings with CR LF to fill both header lines. Captions
        ' without a Translator entry are written directly in Czech.
        e.Layout.Bands(0).Columns("Cislo_Vydejky").Header.Caption = Translator.LocalizedString(215) + Chr(13) + Chr(10) + Translator.LocalizedString(216)
        e.Layout.Bands(0).Columns("Druh_Dokladu").Header.Caption = Translator.LocalizedString(217) + Chr(13) + Chr(10) + Translator.LocalizedString(218)
        e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = Translator.LocalizedString(219) + Chr(13) + Chr(10) + Translator.LocalizedString(220)
        e.Layout.Bands(0).Columns("Kod_Zbozi").Header.Caption = Translator.LocalizedString(221) + Chr(13) + Chr(10) + Translator.LocalizedString(222)
        e.Layout.Bands(0).Columns("Znacka").Header.Caption = Translator.LocalizedString(223)
        e.Layout.Bands(0).Columns("Nazev").Header.Caption = Translator.LocalizedString(224) + Chr(13) + Chr(10) + Translator.LocalizedString(225)
        e.Layout.Bands(0).Columns("Sortiment").Header.Caption = Translator.LocalizedString(226)
        e.Layout.Bands(0).Columns("MJednotka").Header.Caption = Translator.LocalizedString(227)
        e.Layout.Bands(0).Columns("Mnozstvi").Header.Caption = Translator.LocalizedString(228)
        ' The purchase unit price is shown as an absolute value. The purchase total is the issued
        ' quantity times that absolute price, so its sign follows the quantity.
        e.Layout.Bands(0).Columns("Cena_MJ_Nakupni").Header.Caption = Translator.LocalizedString(229) + Chr(13) + Chr(10) + Translator.LocalizedString(230)
        e.Layout.Bands(0).Columns("Cena_Celkem_Nakupni").Header.Caption = Translator.LocalizedString(231) + Chr(13) + Chr(10) + Translator.LocalizedString(232)
        ' Cena_MJ is also an absolute value, while Cena_Celkem is passed through as stored.
        e.Layout.Bands(0).Columns("Cena_MJ").Header.Caption = Translator.LocalizedString(233) + Chr(13) + Chr(10) + Translator.LocalizedString(234)
        e.Layout.Bands(0).Columns("Cena_Celkem").Header.Caption = Translator.LocalizedString(235) + Chr(13) + Chr(10) + Translator.LocalizedString(236)
        e.Layout.Bands(0).Columns("Sleva_Castka").Header.Caption = Translator.LocalizedString(237) + Chr(13) + Chr(10) + Translator.LocalizedString(238)
        e.Layout.Bands(0).Columns("Sleva_Procenta").Header.Caption = "Sleva" + Chr(13) + Chr(10) + "%"
        e.Layout.Bands(0).Columns("Cena_Celkem_DPH").Header.Caption = "DPH"
        e.Layout.Bands(0).Columns("DPHSazba").Header.Caption = "Sazba" + Chr(13) + Chr(10) + "DPH"
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").Header.Caption = Translator.LocalizedString(239) + Chr(13) + Chr(10) + Translator.LocalizedString(240)
        ' This caption sits over the computed after-discount total, which is converted through the
        ' alternative rate for non-PLN currencies. It is not the stored item total that Zisk uses.
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").Header.Caption = Translator.LocalizedString(241) + Chr(13) + Chr(10) + Translator.LocalizedString(242)
        ' Uzivatel is the user recorded on the issue note; the salesperson column Prodejce comes
        ' from the item instead.
        e.Layout.Bands(0).Columns("Uzivatel").Header.Caption = Translator.LocalizedString(243)
        ' Zisk is computed from stored item values: the stored after-discount total minus the
        ' quantity times the stored purchase price, with no ABS or currency conversion. Example: a
        ' stored total of 500 and 5 units at 80 give 100.
        e.Layout.Bands(0).Columns("Zisk").Header.Caption = Translator.LocalizedString(244)
        ' The supplier shortcut comes from the sub-product's supplier contact. Odberatel comes
        ' from the contact in the issue note's ID_Dodavatel.
        e.Layout.Bands(0).Columns("JeDodavatel_Zkratka").Header.Caption = Translator.LocalizedString(245)
        ' Odberatel is that contact's company name from std_Kontakty; OdberatelZkratka is the
        ' ZaraditJako value of the same ID in SYSTEM_Kontakty.
        e.Layout.Bands(0).Columns("Odberatel").Header.Caption = Translator.LocalizedString(246)
        e.Layout.Bands(0).Columns("OdberatelZkratka").Header.Caption = "Odběratel" & Chr(13) & Chr(10) & "zkratka"
        e.Layout.Bands(0).Columns("Adresa_Stat").Header.Caption = Translator.LocalizedString(247) + Chr(13) + Chr(10) + Translator.LocalizedString(248)
        ' Markup over the purchase price, from stored unit prices. A purchase price of 80 and an
        ' after-discount price of 100 give (100 / 80) × (100 − 80) = 25. A purchase price of zero
        ' shows 100.
        e.Layout.Bands(0).Columns("Marze_Procenta").Header.Caption = Translator.LocalizedString(249) + Chr(13) + Chr(10) + Translator.LocalizedString(250)
        ' Built as '[' + centre number + '] ' + centre name, with missing parts as empty strings,
        ' so an invoice without a centre shows '[] '.
        e.Layout.Bands(0).Columns("Stredisko").Header.Caption = Translator.LocalizedString(251)
        e.Layout.Bands(0).Columns("Vlastnik").Header.Caption = Translator.LocalizedString(252) + Chr(13) + Chr(10) + Translator.LocalizedString(253)
        ' Owner of the recipient contact on the issue note. Vlastnik is the owner of the contact
        ' in the issue note's ID_Dodavatel.
        e.Layout.Bands(0).Columns("VlastnikPrijemce").Header.Caption = "Vlastník" + Chr(13) + Chr(10) + "(podle příjemce)"
        ' Latest payment date recorded for the invoice; empty when it has no payments.
        e.Layout.Bands(0).Columns("DatumUhrady").Header.Caption = "Datum" + Chr(13) + Chr(10) + "úhrady"
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve_Cizi").Header.Caption = "Cizí cena" + Chr(13) + Chr(10) + "(po slevě)"
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve_Cizi").Header.Caption = "Cizí cena celkem" + Chr(13) + Chr(10) + "(po slevě)"
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve_Cizi_MJZaokr").Header.Caption = "Cizí cena celkem" + Chr(13) + Chr(10) + "(po slevě) (zaokr. za MJ)"
        e.Layout.Bands(0).Columns("Sklad").Header.Caption = "Sklad"
        e.Layout.Bands(0).Columns("Tyden").Header.Caption = "Týden" + Chr(13) + Chr(10) + "v roce"
        e.Layout.Bands(0).Columns("Datum_Vydejky").Header.Caption = "Datum" + Chr(13) + Chr(10) + "Výdejky"
        e.Layout.Bands(0).Columns("Mena").Header.Caption = "Měna"
        e.Layout.Bands(0).Columns("Mena_cizi").Header.Caption = "Měna (cizí)"
        e.Layout.Bands(0).Columns("ID_prijemce").Header.Caption = "ID příjemce"
        e.Layout.Bands(0).Columns("ID_odberatel").Header.Caption = "ID plátce"
        e.Layout.Bands(0).Columns("Stat_odberatele").Header.Caption = "Stát" + Chr(13) + Chr(10) + "odběratele"
        e.Layout.Bands(0).Columns("Stat_prijemce").Header.Caption = "Stát" + Chr(13) + Chr(10) + "příjemce"
        e.Layout.Bands(0).Columns("CisloPolozkyDokladu").Header.Caption = "Číslo položky" + Chr(13) + Chr(10) + "na dokladu"
        e.Layout.Bands(0).Columns("Vratka").Header.Caption = "Zpětný" + vbNewLine + "list"
        e.Layout.Bands(0).Columns("CelniKod").Header.Caption = Translator.LocalizedString(365)
        e.Layout.Bands(0).Columns("VahaMJ").Header.Caption = Translator.LocalizedString(366)
        e.Layout.Bands(0).Columns("VahaCelkemMJ").Header.Caption = Translator.LocalizedString(367)
        e.Layout.Bands(0).Columns("VahaKs").Header.Caption = Translator.LocalizedString(368)
        e.Layout.Bands(0).Columns("VahaCelkemKs").Header.Caption = Translator.LocalizedString(369)
        e.Layout.Bands(0).Columns("NazevPrijemce").Header.Caption = "Příjemce"
        ' 'ANO' when the item's ActionPrice flag is 1, and 'NE' for 0 or NULL.
        e.Layout.Bands(0).Columns("AkcniCena").Header.Caption = "Akční" + vbNewLine + "cena"
        e.Layout.Bands(0).Columns("SpecPL_Castka_Zaklad").Header.Caption = "Částka na dokladu" + vbNewLine + "základ"
        e.Layout.Bands(0).Columns("SpecPL_Castka_Zaklad_Cizi").Header.Caption = "Částka na dokladu" + vbNewLine + "základ (cizí)"
        e.Layout.Bands(0).Columns("SpecPL_Castka_DPH").Header.Caption = "Částka na dokladu" + vbNewLine + "DPH"
        e.Layout.Bands(0).Columns("SpecPL_Castka_DPH_Cizi").Header.Caption = "Částka na dokladu" + vbNewLine + "DPH (cizí)"
        e.Layout.Bands(0).Columns("SpecPL_Castka_Celkem").Header.Caption = "Částka na dokladu" + vbNewLine + "celkem"
        e.Layout.Bands(0).Columns("SpecPL_Castka_Celkem_Cizi").Header.Caption = "Částka na dokladu" + vbNewLine + "celkem (cizí)"
        e.Layout.Bands(0).Columns("Kurz_Ucto2").Header.Caption = "Kurz" + vbNewLine + "DPH"
        e.Layout.Bands(0).Columns("Datum_Vytvoreni").Header.Caption = "Datum" + vbNewLine + "vytvoření"
        e.Layout.Bands(0).Columns("Datum_Splatnost").Header.Caption = "Datum" + vbNewLine + "splatnosti"
        e.Layout.Bands(0).Columns("FormaUhrady").Header.Caption = "Forma" + vbNewLine + "úhrady"
        e.Layout.Bands(0).Columns("FormaUhradyEng").Header.Caption = "Forma" + vbNewLine + "úhrady"
        e.Layout.Bands(0).Columns("FormaUhradyShort").Header.Caption = "Forma" + vbNewLine + "úhrady zkráceně"
        e.Layout.Bands(0).Columns("MnozstviObjednano").Header.Caption = "Množství" + vbNewLine + "objednáno"
        e.Layout.Bands(0).Columns("CisloLogistiky").Header.Caption = "Logistické" & vbNewLine & "číslo"
        ' This rate column is left visible. It shows, to four decimals, the same order-date or
        ' invoice-date alternative rate that the currency conversions use.
        e.Layout.Bands(0).Columns("AltEURKurz1").Header.Caption = "Altern. EUR kurz" & vbNewLine & "PKO"
        e.Layout.Bands(0).Columns("RefCena").Header.Caption = "Referenční" & vbNewLine & "cena"

        ' RefCena is the parent group's purchase price. It is aligned and formatted before being
        ' hidden, so it displays with two decimals if it is unhidden.
        e.Layout.Bands(0).Columns("RefCena").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("RefCena").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("RefCena").Hidden = True

        e.Layout.Bands(0).Columns("AkcniCena").Hidden = True

        'Alignement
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
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve_Cizi_MJZaokr").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Sklad").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Tyden").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Datum_Vydejky").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Mena").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Mena_cizi").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("ID_prijemce").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("ID_odberatel").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Stat_odberatele").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Stat_prijemce").CellAppearance.TextHAlign = HAlign.Right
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

        ' Dates show as day.month.year. Quantities use whole numbers, matching the decimal(18,0)
        ' conversion in the query, and money uses two decimals.
        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("Cislo_Vydejky").Format = ""
        e.Layout.Bands(0).Columns("Druh_Dokladu").Format = ""
        e.Layout.Bands(0).Columns("Cislo_Dokladu").Format = ""
        e.Layout.Bands(0).Columns("Kod_Zbozi").Format = ""
        e.Layout.Bands(0).Columns("Nazev").Format = ""
        e.Layout.Bands(0).Columns("Sortiment").Format = ""
        e.Layout.Bands(0).Columns("MJednotka").Format = ""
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
        e.Layout.Bands(0).Columns("DatumUhrady").Format = "dd.MM.yyyy"
        ' Four decimals are used here because the PLN branch of the query keeps this unit price at
        ' decimal(18,4).
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve_Cizi").Format = "# ### ##0.0000"
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve_Cizi").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve_Cizi_MJZaokr").Format = "# ### ##0.00"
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
        ' These two columns arrive as yyyymmdd text from convert style 112, which matches this
        ' pattern.
        e.Layout.Bands(0).Columns("Datum_Vytvoreni").Format = "yyyyMMdd"
        e.Layout.Bands(0).Columns("Datum_Splatnost").Format = "yyyyMMdd"
        e.Layout.Bands(0).Columns("MnozstviObjednano").Format = "#0"
        e.Layout.Bands(0).Columns("CisloLogistiky").Format = "#0"
        e.Layout.Bands(0).Columns("AltEURKurz1").Format = "#0.0000"

        ' The product code is bold Arial and is placed first in the display order below.
        e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Bold = DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Name = "Arial"

        ' VisiblePosition sets the left-to-right order of the main columns from 1 to 24: product
        ' data, then prices and profit, then document and partner data.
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

        ' Sum footers cover quantity, purchase total, item total, discount, the after-discount
        ' totals and profit. The header-level SpecPL amounts are not summed; they repeat on every
        ' item of an invoice, so a sum would count them once per item.
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Mnozstvi", Core.IxleZaGrid.SummaryField.SummaryFormat.Number)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Cena_Celkem_Nakupni", Core.IxleZaGrid.SummaryField.SummaryFormat.Currency)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Cena_Celkem", Core.IxleZaGrid.SummaryField.SummaryFormat.Currency)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Sleva_Castka", Core.IxleZaGrid.SummaryField.SummaryFormat.Currency)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Cena_Celkem_PoSleve", Core.IxleZaGrid.SummaryField.SummaryFormat.Currency)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Cena_Celkem_PoSleve_Cizi", Core.IxleZaGrid.SummaryField.SummaryFormat.Currency)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Cena_Celkem_PoSleve_Cizi_MJZaokr", Core.IxleZaGrid.SummaryField.SummaryFormat.Currency)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Zisk", Core.IxleZaGrid.SummaryField.SummaryFormat.Currency)

        '''''''''''''''''
        ' načtení layoutu
        IxlezaCaption1.GridLayout.LoadVzhled(Grd, "SKLAD_PRODEJE_5647489499")
    End Sub

    ''' <summary>
    ''' InitializeComponent must run first because the filter columns below are registered on
    ''' IxlezaCaption1.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        IxlezaCaption1.AddDateColumn("DUZP", "Datum_ZdanPlneni", True)
        ' Two date filters are registered. The sale-date filter uses Datum, which the query
        ' selects from the invoice.
        IxlezaCaption1.AddDateColumn("Datum prodeje", "Datum", False)
        ' Each search column pairs a caption built from the same localized strings as the matching
        ' grid header with a column alias the query produces. Renaming an alias in Nacist means
        ' updating it here too.
        IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(221) & " " & Translator.LocalizedString(222), "Kod_Zbozi")
        IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(224) & " " & Translator.LocalizedString(225), "Nazev")
        IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(245), "JeDodavatel_Zkratka")
        IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(226), "Sortiment")
        IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(223), "Znacka")
        IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(246), "Odberatel")

    End Sub

    ''' <summary>
    ''' Dispatches toolbar clicks by tool key. The open-record tools act on the first selected row
    ''' and read its hidden ID columns, relying on SetTlacitka to have enabled them for that
    ''' selection.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "ToBasket"

                ' The basket tool does nothing without a selection; otherwise it adds by the
                ' parent product ID of the selection.
                If Me.Grd.SelectedIDs.Count > 0 Then
                    Core.NETCore.Manager.Manager.GetInterface.AddItemByGroup(Grd.SelectedID("ID_Produkt"))
                End If

            Case "Export"
                ' Export exits silently unless the user holds the export right under this report's
                ' key.
                If AdvancedAccessManager.HaveAccess(Me.sGUID, AdvancedAccessManager.AdvancedAccessTypes.Export, Me.sNAME, Me.sNAME) = False Then Exit Sub
                'exportuje zobrazený grid
                Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
            Case "Open_AK"
                ' The second argument is a caller tag made of the module name and this method's
                ' name, joined by an underscore.
                Partner.GetNew.Open(Grd.Selected.Rows(0).Cells("ID_Kontakt").Value, System.Reflection.MethodInfo.GetCurrentMethod.Module.Name.ToString & "_" & System.Reflection.MethodBase.GetCurrentMethod().Name.ToString)
            Case "Výdejka"
                Core.NETCore.Warehouse.Vydejka.GetNew.Open(Grd.Selected.Rows(0).Cells("ID_Vydejka").Value)
            Case "Vydaný doklad"
                Core.NETCore.Doklady.UniversalController.Open(Grd.Selected.Rows(0).Cells("ID_Doklad").Value)
            Case "Karta produktu"
                ' The product card opens by ID_Produkt, the parent product, while the sub-product
                ' card uses ID_Podprodukt.
                Core.NETCore.Produkty.Skupina.GetNew.Open(Grd.Selected.Rows(0).Cells("ID_Produkt").Value)
            Case "Karta podproduktu"
                Core.NETCore.Produkty.Produkt.GetNew.Open(Grd.Selected.Rows(0).Cells("ID_Podprodukt").Value)
            Case "Skladová karta"
                ' The stock card also opens by the parent product ID; the stock sub-card uses the
                ' item's ID_SkladKarta.
                Core.NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.Open(Grd.Selected.Rows(0).Cells("ID_Produkt").Value)
            Case "Skladová podkarta"
                Core.NETCore.Warehouse.SkladoveKarty.Karta.GetNew.Open(Grd.Selected.Rows(0).Cells("ID_SkladKarta").Value)
            Case "Restrictions"
                ' The restrictions tool needs its own access right before the advanced-management
                ' dialog opens for this report.
                If Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(Me.sGUID, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.Restrictions, Me.sNAME, Me.sNAME) = False Then Exit Sub
                Core.NETCore.Users.AdvancedAccess.UI.ShowAdvancedManagement(Me.sGUID, Me.sNAME, Me.sNAME, True, False, True, True, False)
        End Select
    End Sub

    ''' <summary>
    ''' A double-click opens the invoice of the first selected row, but only when the click landed
    ''' on a row or inside one. Clicks on headers, footers or empty space find no row element and
    ''' are ignored. Because cell clicks select the whole row, the selected row is normally the one
    ''' clicked.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim oGrid As Core.IxleZaGrid = DirectCast(sender, Core.IxleZaGrid)
        ' LastElementEntered is the UI element last under the mouse, which tells where the
        ' double-click happened.
        Dim currentElement As Infragistics.Win.UIElement = oGrid.DisplayLayout.UIElement.LastElementEntered
        Dim currentRowElement As Infragistics.Win.UltraWinGrid.RowUIElement

        ' A double-click directly on a row element is used as it is.
        If TypeOf currentElement Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            currentRowElement = DirectCast(currentElement, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            ' Cells and other inner elements are walked up to the row element that contains them;
            ' Nothing means the click was outside any row.
            currentRowElement = DirectCast(currentElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            If currentRowElement Is Nothing Then
                Exit Sub
            End If
        End If

        If Grd.Selected.Rows.Count > 0 Then
            Core.NETCore.Doklady.UniversalController.Open(Grd.Selected.Rows(0).Cells("ID_Doklad").Value)
        End If
    End Sub

    ''' <summary>
    ''' Key and mouse events all refresh the tool states, so the states follow selection changes
    ''' made either way.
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
    ''' Val on the value concatenated with "" turns DBNull or Nothing into 0, so a row without a
    ''' linked record does not enable that tool. The partner tool follows each selected row; the
    ''' other tools are switched off only when nothing is selected. Any exception here is ignored,
    ''' leaving tool states as they were.
    ''' </summary>
    Private Sub SetTlacitka()

        ' tlačítka
        Try
            ' Only the first selected row decides the tool states.
            If Grd.Selected.Rows.Count > 0 Then

                ' Karta partnera
                Me.UltraToolbarsManager1.Tools.Item("Open_AK").SharedProps.Enabled = (Val(Grd.Selected.Rows(0).Cells("ID_Kontakt").Value & "") > 0)

                ' Vydejka
                If Val(Grd.Selected.Rows(0).Cells("ID_Vydejka").Value & "") > 0 Then
                    Me.UltraToolbarsManager1.Tools.Item("Výdejka").SharedProps.Enabled = True
                End If

                ' Vydaný doklad
                If Val(Grd.Selected.Rows(0).Cells("ID_Doklad").Value & "") > 0 Then
                    Me.UltraToolbarsManager1.Tools.Item("Vydaný doklad").SharedProps.Enabled = True
                End If

                ' Pokud je položka "produkt"
                If Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value & "") > 0 Then
                    Me.UltraToolbarsManager1.Tools.Item("Karta produktu").SharedProps.Enabled = True
                End If

                ' Pokud je položka "produkt"
                If Val(Grd.Selected.Rows(0).Cells("ID_Podprodukt").Value & "") > 0 Then
                    Me.UltraToolbarsManager1.Tools.Item("Karta podproduktu").SharedProps.Enabled = True
                End If

                ' Pokud je položka "produkt"
                If Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value & "") > 0 Then
                    ' The stock card checks the same ID_Produkt as the product card, so the two
                    ' switch on together.
                    Me.UltraToolbarsManager1.Tools.Item("Skladová karta").SharedProps.Enabled = True
                End If

                ' Pokud je položka "produkt"
                If Val(Grd.Selected.Rows(0).Cells("ID_SkladKarta").Value & "") > 0 Then
                    Me.UltraToolbarsManager1.Tools.Item("Skladová podkarta").SharedProps.Enabled = True
                End If

            Else

                ' With no selection, all seven record tools are disabled, which keeps the click
                ' handler from reading Selected.Rows(0) on an empty selection.
                Me.UltraToolbarsManager1.Tools.Item("Open_AK").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools.Item("Výdejka").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools.Item("Vydaný doklad").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools.Item("Karta produktu").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools.Item("Karta podproduktu").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools.Item("Skladová karta").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools.Item("Skladová podkarta").SharedProps.Enabled = False

            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Each search from the caption reloads the whole report with the current filters and search
    ''' text.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Me.Nacist()
    End Sub

    ''' <summary>
    ''' The caption and toolbar stay disabled during the load, so no second search or tool action
    ''' can start on a half-loaded grid.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        IxlezaCaption1.Enabled = False
        UltraToolbarsManager1.Enabled = False
    End Sub

    ''' <summary>
    ''' Re-enabling here mirrors the load-start handler; if the two handlers are not kept paired,
    ''' the caption and toolbar stay locked.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        IxlezaCaption1.Enabled = True
        UltraToolbarsManager1.Enabled = True
        ' After loading, the grid moves to its last row, and SetTlacitka then sets the tools for
        ' whatever selection that leaves.
        Grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInGrid)
        SetTlacitka()
    End Sub

    Private Sub IxlezaCaption1_Load(sender As Object, e As System.EventArgs) Handles IxlezaCaption1.Load

    End Sub
End Class
