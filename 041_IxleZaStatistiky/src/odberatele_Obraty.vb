' Shows a per-company turnover report in a grid for a date range chosen on IxlezaCaption1. A
' search raises OnSearch, which calls Nacist. Nacist builds one SQL statement from the current
' DateFrom and DateTo, passes it through SQL_GetTextQry, fills a DataSet table named Tbl and binds
' it to Grd. The grid then raises InitializeLayout, where columns are hidden, captioned, aligned,
' formatted, ordered and given footer sums. The toolbar handler gates export and access management
' behind checks keyed on sGUID and sNAME. The column keys used in the layout handler must stay in
' step with the aliases in the query's outer SELECT.
Imports System.Reflection
Imports Infragistics.Win.UltraWinToolbars
Imports Core
Imports Core.Enums
Imports Core.NETCore.Users.AdvancedAccess

Public Class odberatele_Obraty
    ''' <summary>
    ''' Display name passed as both name arguments to every access check and to the access
    ''' management dialog in this class.
    ''' </summary>
    Public Shared ReadOnly Property sNAME As String
        Get
            Return "Obraty zákazníků"
        End Get
    End Property

    ''' <summary>
    ''' Identifier passed as the first argument of each access call here, so export and management
    ''' rights are looked up under this exact value.
    ''' </summary>
    Public Shared ReadOnly Property sGUID As String
        Get
            Return "A2589BC8-8369-11DF-BE30-B6D6DED72085"
        End Get
    End Property
    ''' <summary>
    ''' Runs the whole report in one call: it shows a progress task, builds and executes the query,
    ''' rebinds the grid and hides the task. Rows start from std_NazevFirmy inner-joined to
    ''' SYSTEM_Kontakty. The remaining joins are outer joins, with GLOBAL_Cenovehladiny reached
    ''' through a RIGHT OUTER JOIN so that firms without a price level are kept. As a result,
    ''' companies with no documents in the period still appear, with null Obrat and ObratProdej.
    ''' Eshop is NE only when both the e-shop login and password are null or empty and no branch
    ''' rows are counted; otherwise it is ANO.
    ''' </summary>
    Private Sub Nacist()
        ' The message embeds the period from DateFrom and DateTo. TaskHide sits after the Try
        ' block, so the task is removed on both the success path and the error path.
        Core.NETCore.UserInterface.UI.TaskShow(Nothing, "Generování přehledu", "Generování přehledu", "Probíhá generování přehledu : Obraty odběratelů za období od " & IxlezaCaption1.DateFrom & " do " & IxlezaCaption1.DateTo & ". Generování může trvat i několik minut v závislosti na rozsahu data.")

        ' Two aggregated subqueries are left-joined by company ID. OBRATY_FIREM reads
        ' DOKLADY_Prijemky with ID_Typ 2, keyed on ID_Dodavatel and kept only for Druh_Vydeje
        ' kinds with Statistiky = 1. OBRATY_FIREM2 reads DOKLADY with ID_TypDokladu 2, keyed on
        ' ID_Kontakt. Both count only item lines with ID_DruhPohybu 2 and ID_Typ 1. The HAVING
        ' clause leaves one Statistiky value, so each subquery gives at most one row per company
        ' and adds no duplicates. std_Kontakt is reduced to the smallest ObsahKontaktu per company
        ' for the same reason. Dates span whole days, from 00:00:00 on DateFrom to 23:59:59 on
        ' DateTo.
        Dim sQry As String = "  SELECT     SEZNAM_FIREM.ID, " & _
                             "		    SEZNAM_FIREM.Nazev_Firmy, " & _
                             " 		    SEZNAM_FIREM.Adresa_Ulice, " & _
                             " 		    SEZNAM_FIREM.Adresa_PSC, " & _
                             " 		    SEZNAM_FIREM.Adresa_Mesto, " & _
                             " 		    SEZNAM_FIREM.Adresa_Okres, " & _
                             "            SEZNAM_FIREM.Adresa_Kraj, " & _
                             " 		    SEZNAM_FIREM.Stat, " & _
                             " 		    SEZNAM_FIREM.Stat_Skupina, " & _
                             "            SEZNAM_FIREM.ICO_text, " & _
                             "            SEZNAM_FIREM.DatumZavedeni, " & _
                             " 		    SEZNAM_FIREM.Je_Odberatel, " & _
                             " 		    SEZNAM_FIREM.Je_Dodavatel, " & _
                             " 		    SEZNAM_FIREM.Cenova_Hladina, " & _
                             "            SEZNAM_FIREM.Eshop, " & _
                             "            OBRATY_FIREM.Obrat AS Obrat, " & _
                             "            OBRATY_FIREM2.Obrat AS ObratProdej, " & _
                             "          SEZNAM_FIREM.SpisovaZnacka, " & _
                             "            Vlastnici.Uzivatel as Vlastnik  , " & _
                             "            std_Kontakt.ObsahKontaktu AS Telefon, " & _
                             "			DOPRAVA_CIS_SkupinyDoprav.NazevDopravy as Doprava, " & _
                             "           a_Ciselnik_AnoNe.Val_N AS Archivace, " & _
                             "          SEZNAM_FIREM.Stredisko, " & _
                             "          OBRATY_FIREM.Obchodni_Marze_Procenta AS Marze_procenta_vydej, " & _
                             "          OBRATY_FIREM2.Obchodni_Marze_Procenta AS Marze_procenta_prodej" & _
                             " FROM        (SELECT     ID, Nazev_Firmy, Adresa_Ulice, Archivace, Adresa_PSC, Adresa_Mesto, Adresa_Okres, Adresa_Kraj, Stat, Stat_Skupina, " & _
                             "            ICO_text, DatumZavedeni, Je_Odberatel, Je_Dodavatel, Cenova_Hladina, SpisovaZnacka, Eshop, Stredisko " & _
                             "           FROM          (SELECT     std_NazevFirmy.ID, std_NazevFirmy.Archivace, std_NazevFirmy.Nazev_Firmy, " & _
                             "            std_NazevFirmy.Adresa_Ulice, std_NazevFirmy.Adresa_PSC, std_NazevFirmy.Adresa_Mesto, " & _
                             "            std_NazevFirmy.Adresa_Okres, std_NazevFirmy.Adresa_Kraj, std_NazevFirmy.ICO_text, System_Kontakty.DatumZavedeni, a_Ciselnik.Val_1 AS Stat, " & _
                             "            CASE WHEN (isnull(EshopZak_Login,'') = '' AND isnull(EshopZak_Heslo,'') = '') AND isnull(Pobocky.Pocet,0) = 0 then 'NE' ELSE 'ANO' END AS Eshop, " & _
                             "             a_Ciselnik_CIS_SkupinyStatu.Nazev AS Stat_Skupina, a_Ciselnik_AnoNe_2.Val_N AS Je_Odberatel, " & _
                             "            a_Ciselnik_AnoNe_1.Val_N AS Je_Dodavatel, GLOBAL_Cenovehladiny.Nazev AS Cenova_Hladina, System_Kontakty.SpisovaZnacka, Provozovny_CIS_Strediska.Nazev as Stredisko" & _
                             "           FROM          GLOBAL_Cenovehladiny RIGHT OUTER JOIN" & _
                             "           std_NazevFirmy INNER JOIN" & _
                             "            SYSTEM_Kontakty ON std_NazevFirmy.ID = SYSTEM_Kontakty.ID ON " & _
                             "            GLOBAL_Cenovehladiny.ID = SYSTEM_Kontakty.CenovaSkupina LEFT OUTER JOIN" & _
                             "           a_Ciselnik_AnoNe a_Ciselnik_AnoNe_1 ON " & _
                             "            SYSTEM_Kontakty.JeDodavatel_Zbozi = a_Ciselnik_AnoNe_1.ID LEFT OUTER JOIN" & _
                             "            a_Ciselnik_AnoNe a_Ciselnik_AnoNe_2 ON " & _
                             "           SYSTEM_Kontakty.JeOdberatel = a_Ciselnik_AnoNe_2.ID LEFT OUTER JOIN" & _
                             "           PROVOZOVNY_CIS_Strediska on PROVOZOVNY_CIS_Strediska.ID = SYSTEM_Kontakty.Eshop_IDStredisko LEFT OUTER JOIN" & _
                             "           a_Ciselnik_Staty_Skupiny INNER JOIN" & _
                             "            a_Ciselnik_CIS_SkupinyStatu ON " & _
                             "            a_Ciselnik_Staty_Skupiny.ID_Skupina = a_Ciselnik_CIS_SkupinyStatu.ID ON " & _
                             "           SYSTEM_Kontakty.Stat = a_Ciselnik_Staty_Skupiny.ID_Stat LEFT OUTER JOIN" & _
                             "           a_Ciselnik ON SYSTEM_Kontakty.Stat = a_Ciselnik.ID" & _
                             "           LEFT JOIN (SELECT count(ID) AS Pocet, ID_Centraly" & _
                             "           FROM SYSTEM_Kontakty with (nolock) where isnull(EshopZak_Login,'') != '' and isnull(EshopZak_Login,'') != '' AND ID_Centraly > 0 and isnull(Je_Provozovna,0)=1 GROUP BY ID_Centraly) Pobocky ON" & _
                             "           Pobocky.ID_Centraly = SYSTEM_Kontakty.ID) SEZNAM_FIREM ) SEZNAM_FIREM " & _
                             " 			                     LEFT JOIN " & _
                             "               (SELECT     DOKLADY_Prijemky.ID_Dodavatel, " & _
                             "                           avg(CASE WHEN isnull(Cena_MJ_Nakupni,0)=0 THEN 100 ELSE 100 / NULLIF(DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej, 0) * (Cena_Celkem_PoSleve - (DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej)) END) as Obchodni_Marze_Procenta, " & _
                             "                           SUM(DOKLADY_Polozky.Cena_Celkem_PoSleve) AS Obrat " & _
                             "                   FROM       (SELECT *" & _
                             "                               FROM DOKLADY_Prijemky with(nolock)" & _
                             "                               WHERE   Datum>='" & Format(IxlezaCaption1.DateFrom, "dd.MM.yyyy") & " 00:00:00' AND " & _
                             "                                       Datum<='" & Format(IxlezaCaption1.DateTo, "dd.MM.yyyy") & " 23:59:59' AND DOKLADY_Prijemky.ID_Typ = 2" & _
                             "                               ) DOKLADY_Prijemky " & _
                             " 			                    JOIN " & _
                             "                               (SELECT DOKLADY_Polozky.* FROM DOKLADY_Polozky with(nolock) LEFT JOIN (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) Produkty ON Produkty.ID=DOKLADY_Polozky.ID_Produkt LEFT JOIN (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1) Skupiny ON Produkty.ID_Parent=Skupiny.ID WHERE DOKLADY_Polozky.ID_DruhPohybu = 2 AND DOKLADY_Polozky.ID_Typ = 1) DOKLADY_Polozky ON DOKLADY_Prijemky.ID = DOKLADY_Polozky.ID_Prijemka " & _
                             "                           JOIN " & _
                             "                           DOKLADY_CIS_Druh_Vydeje ON DOKLADY_Prijemky.ID_DruhVydeje = DOKLADY_CIS_Druh_Vydeje.ID " & _
                             "                               GROUP BY    DOKLADY_Prijemky.ID_Dodavatel, DOKLADY_CIS_Druh_Vydeje.Statistiky " & _
                             "                               HAVING     DOKLADY_CIS_Druh_Vydeje.Statistiky = 1" & _
                             "               ) OBRATY_FIREM ON OBRATY_FIREM.ID_Dodavatel=SEZNAM_FIREM.ID " & _
                             "               LEFT JOIN" & _
                             "               (SELECT     DOKLADY_Prijemky.ID_Kontakt as ID_Dodavatel," & _
                             "                           avg(CASE WHEN isnull(Cena_MJ_Nakupni,0)=0 THEN 100 ELSE 100 / NULLIF(DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej, 0) * (Cena_Celkem_PoSleve - (DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej)) END) as Obchodni_Marze_Procenta, " & _
                             "                           SUM(DOKLADY_Polozky.Cena_Celkem_PoSleve) AS Obrat" & _
                             "                   FROM       (SELECT * from DOKLADY with (nolock)" & _
                             "                                         WHERE   DOKLADY.Datum>='" & Format(IxlezaCaption1.DateFrom, "dd.MM.yyyy") & " 00:00:00' AND " & _
                             "                                       DOKLADY.Datum<='" & Format(IxlezaCaption1.DateTo, "dd.MM.yyyy") & " 23:59:59' AND " & _
                             "                                       DOKLADY.ID_TypDokladu = 2 " & _
                             "                               ) DOKLADY_Prijemky " & _
                             " 			                    JOIN " & _
                             "                               (SELECT DOKLADY_Polozky.* FROM DOKLADY_Polozky with(nolock) LEFT JOIN (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) Produkty ON Produkty.ID=DOKLADY_Polozky.ID_Produkt LEFT JOIN (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1) Skupiny ON Produkty.ID_Parent=Skupiny.ID WHERE " & _
                             " DOKLADY_Polozky.ID_DruhPohybu = 2 AND DOKLADY_Polozky.ID_Typ = 1) DOKLADY_Polozky ON DOKLADY_Prijemky.ID = DOKLADY_Polozky.ID_Doklad " & _
                             "               GROUP BY    DOKLADY_Prijemky.ID_Kontakt ) OBRATY_FIREM2 " & _
                             "           ON OBRATY_FIREM2.ID_Dodavatel=SEZNAM_FIREM.ID" & _
                             "           LEFT JOIN" & _
                             "           a_Ciselnik_AnoNe ON SEZNAM_FIREM.Archivace = a_Ciselnik_AnoNe.ID" & _
                             "           LEFT JOIN" & _
                             "           (SELECT KontaktID, MIN(ObsahKontaktu) AS ObsahKontaktu FROM std_Kontakt GROUP BY KontaktID) std_Kontakt ON SEZNAM_FIREM.ID = std_Kontakt.KontaktID" & _
                             "           LEFT JOIN" & _
                             "           SYSTEM_Kontakty as KontaktyVlastnik ON SEZNAM_FIREM.ID = KontaktyVlastnik.ID" & _
                             "           LEFT JOIN" & _
                             "           v_UZIVATELE_Jmeno Vlastnici ON Vlastnici.ID=KontaktyVlastnik.ID_Vlastnik " & _
                             "			LEFT JOIN DOPRAVA_CIS_SkupinyDoprav with (nolock) ON DOPRAVA_CIS_SkupinyDoprav.ID=KontaktyVlastnik.Doprava_Ostatni_Val " & _
                             " "

        ' Only the text returned by SQL_GetTextQry is executed, so whatever it does to the
        ' statement applies to both date filters and every join above.
        sQry = IxlezaCaption1.SQL_GetTextQry(sQry)
        Dim dsData As DataSet
        Dim daData As SqlClient.SqlDataAdapter
        Dim ex As Exception
        Try
            dsData = New DataSet
            ' The adapter runs the select on the shared Core.NETCore.Database.Connection.
            daData = New SqlClient.SqlDataAdapter(sQry, Core.NETCore.Database.Connection)
            ' The value is in seconds, far above ADO.NET's 30-second default, so a slow
            ' aggregation over a long period is not cut off by the timeout.
            daData.SelectCommand.CommandTimeout = 80000
            ' The table name Tbl must match the data member passed to SetDataBinding below; a
            ' mismatch would bind the grid to nothing.
            daData.Fill(dsData, "Tbl")

            ' Clearing the data source and bindings first makes the grid drop the previous result
            ' completely before the new DataSet is attached.
            Grd.DataSource = Nothing
            Grd.DataBindings.Clear()
            ' Binding raises Grd_InitializeLayout, which configures columns by the aliases of this
            ' result.
            Grd.SetDataBinding(dsData, "Tbl")
            Core.NETCore.Database.Close(daData)
            SetTlacitka()
        Catch ex
            ' If the query or Fill throws, the rebinding lines are never reached and the grid
            ' keeps showing the previous result. The error goes to HandleErr together with this
            ' method's info.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodInfo.GetCurrentMethod)
        End Try
        Core.NETCore.UserInterface.UI.TaskHide()
    End Sub
    Private Sub SetTlacitka()
    End Sub
    ''' <summary>
    ''' Routes a find request to the same full reload as a search, using the current date range.
    ''' </summary>
    Private Sub IxlezaCaption1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy)
        Nacist()
    End Sub
    
    ''' <summary>
    ''' Configures the single band produced by the query. Each column key used here must exist among
    ''' the query's output aliases, so renaming an alias means changing every line that uses it in
    ''' this handler.
    ''' </summary>
    Private Sub Grd_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        ' Header clicks sort on several columns at once, rows can be filtered, and clicking a cell
        ' selects the whole row.
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

        ' Two header lines let the captions built with vbNewLine below show both of their parts.
        e.Layout.Bands(0).ColHeaderLines = 2
        ' Column 0 is the company ID, the first column of the outer SELECT; it stays in the data
        ' but is not shown.
        e.Layout.Bands(0).Columns(0).Hidden = True
        ' These hidden columns still get captions, alignment and formats below, so they display
        ' consistently if they are shown again.
        e.Layout.Bands(0).Columns("SpisovaZnacka").Hidden = True
        e.Layout.Bands(0).Columns("Eshop").Hidden = True
        e.Layout.Bands(0).Columns("Stredisko").Hidden = True
        e.Layout.Bands(0).Columns("Marze_procenta_vydej").Hidden = True
        e.Layout.Bands(0).Columns("Marze_procenta_prodej").Hidden = True

        ' Captions come from Translator.LocalizedString by number; the two-part captions join two
        ' translated strings on separate lines.
        e.Layout.Bands(0).Columns("Nazev_Firmy").Header.Caption = Translator.LocalizedString(78)
        e.Layout.Bands(0).Columns("Adresa_Ulice").Header.Caption = Translator.LocalizedString(79)
        e.Layout.Bands(0).Columns("Adresa_PSC").Header.Caption = Translator.LocalizedString(80)
        e.Layout.Bands(0).Columns("Adresa_Mesto").Header.Caption = Translator.LocalizedString(81)
        e.Layout.Bands(0).Columns("Adresa_Okres").Header.Caption = Translator.LocalizedString(82)
        e.Layout.Bands(0).Columns("Adresa_Kraj").Header.Caption = Translator.LocalizedString(83)
        e.Layout.Bands(0).Columns("Stat").Header.Caption = Translator.LocalizedString(84)
        e.Layout.Bands(0).Columns("Stat_Skupina").Header.Caption = Translator.LocalizedString(85)
        e.Layout.Bands(0).Columns("Je_Odberatel").Header.Caption = Translator.LocalizedString(86) & vbNewLine & Translator.LocalizedString(87)
        e.Layout.Bands(0).Columns("ICO_text").Header.Caption = Translator.LocalizedString(148)
        e.Layout.Bands(0).Columns("Je_Dodavatel").Header.Caption = Translator.LocalizedString(88) & vbNewLine & Translator.LocalizedString(89)
        e.Layout.Bands(0).Columns("Cenova_Hladina").Header.Caption = Translator.LocalizedString(90) & vbNewLine & Translator.LocalizedString(91)
        e.Layout.Bands(0).Columns("Obrat").Header.Caption = Translator.LocalizedString(92) & vbNewLine & Translator.LocalizedString(93)
        e.Layout.Bands(0).Columns("ObratProdej").Header.Caption = Translator.LocalizedString(94) & vbNewLine & Translator.LocalizedString(95)
        e.Layout.Bands(0).Columns("Telefon").Header.Caption = Translator.LocalizedString(96)
        e.Layout.Bands(0).Columns("Archivace").Header.Caption = Translator.LocalizedString(97)
        e.Layout.Bands(0).Columns("Vlastnik").Header.Caption = Translator.LocalizedString(98) & vbNewLine & Translator.LocalizedString(99)
        ' These six captions are fixed Czech text rather than translated strings.
        e.Layout.Bands(0).Columns("DatumZavedeni").Header.Caption = "Datum Zavedení"
        e.Layout.Bands(0).Columns("SpisovaZnacka").Header.Caption = "Spisová značka"
        e.Layout.Bands(0).Columns("Eshop").Header.Caption = "Eshop"
        e.Layout.Bands(0).Columns("Stredisko").Header.Caption = "Středisko"
        ' Each margin column is an unweighted average of per-line percentages, 100 / cost ×
        ' (Cena_Celkem_PoSleve − cost), where cost is Cena_MJ_Nakupni × Mnozstvi_Vydej. For
        ' example, unit cost 10, quantity 3 and a line total of 45 give 100 / 30 × 15 = 50. A line
        ' with null or zero unit cost counts as 100. A zero quantity makes NULLIF return null, and
        ' AVG skips that line.
        e.Layout.Bands(0).Columns("Marze_procenta_vydej").Header.Caption = "Marže/výdej" & vbNewLine & "(%)"
        e.Layout.Bands(0).Columns("Marze_procenta_prodej").Header.Caption = "Marže/prodej" & vbNewLine & "(%)"

        ' Text columns align left, the turnover and margin figures align right, and Archivace is
        ' centred.
        e.Layout.Bands(0).Columns("Nazev_Firmy").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Adresa_Ulice").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Adresa_PSC").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Adresa_Mesto").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Adresa_Okres").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Adresa_Kraj").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Stat").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Stat_Skupina").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("ICO_text").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Je_Odberatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Je_Dodavatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Cenova_Hladina").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Obrat").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("ObratProdej").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Telefon").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Archivace").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("DatumZavedeni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("SpisovaZnacka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Eshop").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Stredisko").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Marze_procenta_vydej").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Marze_procenta_prodej").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        ' An empty format leaves text columns displayed as returned by the query.
        e.Layout.Bands(0).Columns("Nazev_Firmy").Format = ""
        e.Layout.Bands(0).Columns("Adresa_Ulice").Format = ""
        e.Layout.Bands(0).Columns("Adresa_PSC").Format = ""
        e.Layout.Bands(0).Columns("Adresa_Mesto").Format = ""
        e.Layout.Bands(0).Columns("Adresa_Okres").Format = ""
        e.Layout.Bands(0).Columns("Adresa_Kraj").Format = ""
        e.Layout.Bands(0).Columns("Stat").Format = ""
        e.Layout.Bands(0).Columns("Stat_Skupina").Format = ""
        e.Layout.Bands(0).Columns("ICO_text").Format = ""
        e.Layout.Bands(0).Columns("Je_Odberatel").Format = ""
        e.Layout.Bands(0).Columns("Je_Dodavatel").Format = ""
        e.Layout.Bands(0).Columns("Cenova_Hladina").Format = ""
        ' Digit grouping uses literal spaces: 1234567.5 shows as 1 234 567.50, with the current
        ' culture's decimal separator.
        e.Layout.Bands(0).Columns("Obrat").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("ObratProdej").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Telefon").Format = ""
        e.Layout.Bands(0).Columns("Archivace").Format = ""
        ' DatumZavedeni shows the date only, in day.month.year order.
        e.Layout.Bands(0).Columns("DatumZavedeni").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("SpisovaZnacka").Format = ""
        e.Layout.Bands(0).Columns("Eshop").Format = ""
        e.Layout.Bands(0).Columns("Stredisko").Format = ""

        e.Layout.Bands(0).Columns("Marze_procenta_vydej").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Marze_procenta_prodej").Format = "# ### ##0.00"

        ' Obrat is the only bold column.
        e.Layout.Bands(0).Columns("Obrat").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        ' Positions put the company name first, followed directly by both turnover columns, then
        ' address and classification fields. The margin columns get no explicit position.
        e.Layout.Bands(0).Columns("Nazev_Firmy").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("Obrat").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("ObratProdej").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Adresa_Ulice").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns("Adresa_PSC").Header.VisiblePosition = 5
        e.Layout.Bands(0).Columns("Adresa_Mesto").Header.VisiblePosition = 6
        e.Layout.Bands(0).Columns("Adresa_Okres").Header.VisiblePosition = 7
        e.Layout.Bands(0).Columns("Adresa_Kraj").Header.VisiblePosition = 8
        e.Layout.Bands(0).Columns("Stat").Header.VisiblePosition = 9
        e.Layout.Bands(0).Columns("Stat_Skupina").Header.VisiblePosition = 10
        e.Layout.Bands(0).Columns("ICO_text").Header.VisiblePosition = 11
        e.Layout.Bands(0).Columns("Je_Odberatel").Header.VisiblePosition = 12
        e.Layout.Bands(0).Columns("Je_Dodavatel").Header.VisiblePosition = 13
        e.Layout.Bands(0).Columns("Cenova_Hladina").Header.VisiblePosition = 14
        e.Layout.Bands(0).Columns("Telefon").Header.VisiblePosition = 15
        e.Layout.Bands(0).Columns("Archivace").Header.VisiblePosition = 16
        e.Layout.Bands(0).Columns("DatumZavedeni").Header.VisiblePosition = 17
        e.Layout.Bands(0).Columns("SpisovaZnacka").Header.VisiblePosition = 18
        e.Layout.Bands(0).Columns("Eshop").Header.VisiblePosition = 19
        e.Layout.Bands(0).Columns("Stredisko").Header.VisiblePosition = 20

        ' Footer sums cover both turnover columns, formatted with SummaryFormat.mena.
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Obrat", IxleZaGrid.SummaryField.SummaryFormat.mena)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "ObratProdej", IxleZaGrid.SummaryField.SummaryFormat.mena)

        ' Runs after all the defaults above, so any layout it applies is laid over them rather
        ' than being overwritten by them.
        IxlezaCaption1.GridLayout.LoadVzhled(Grd, "STAT_ODBERATELE_OBRATY_56474546489498")

        ' Moves the active row to the first row once the layout is complete.
        Grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
    End Sub

    ''' <summary>
    ''' InitializeComponent must run first because it creates IxlezaCaption1, which the next two
    ''' lines configure.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        IxlezaCaption1.StartDateRange = IxlezaCaption.StartDateRanges.LastMonth
        ' Registers Datum as the date column used by IxlezaCaption1.
        IxlezaCaption1.AddDateColumn("Datum", "Datum")
    End Sub
    ''' <summary>
    ''' Dispatches toolbar buttons by key. Both Export and Restrictions return without acting when
    ''' the user lacks the matching right for this report's sGUID.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Export"
                ' Export needs the AccessExport right; only then is the grid exported as currently
                ' shown.
                If Not Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(sGUID, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.AccessExport, sNAME, sNAME) Then Exit Sub
                Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)

            Case "Graf"

            Case "Restrictions"
                ' Opening the access management dialog needs the AdvancedManagement right.
                If Not Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(sGUID, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.AdvancedManagement, sNAME, sNAME) Then Exit Sub
                Core.NETCore.Users.AdvancedAccess.UI.ShowAdvancedManagement(sGUID, sNAME, sNAME, True, False, True, True, False)
        End Select
    End Sub

    ''' <summary>
    ''' Each search re-runs the full query with the date range currently set on IxlezaCaption1.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub

End Class
