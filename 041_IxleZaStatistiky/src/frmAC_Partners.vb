' Builds a turnover statistic that compares customers month by month across the chosen years, with
' their branches shown as child rows. The constructor fills a year list and a month list. The
' start button checks that both lists have a selection and then calls Create. Create turns the
' checked years and months into two SQL queries, one for customers and one for branches, and
' passes both to the grid for a two-band load. Grd_InitializeLayout and Grd_InitializeRow rebuild
' the same year and month keys from the lists to caption, group, format and color the generated
' columns, so the list selections are state shared by the query and the layout. SetButtons runs
' after grid clicks, key presses and selection changes and enables Karta when a row is selected
' and Export when the grid has rows.
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Core.NETCore.UserInterface.UI
Imports Core.NETCore.Partneri.Partner
Imports Core.NETCore.Exporting
Imports Ixleza.Controls
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinToolbars
Imports System.ComponentModel

Public Class frmAC_Partners


    ''' <summary>
    ''' Fills the selection lists first, then calls SetButtons while the grid is still empty, so
    ''' Karta and Export start disabled.
    ''' </summary>
    Public Sub New()

        ' Tento kód vyžaduje Návrháře Windows Forms.
        InitializeComponent()

        ' Přidejte libovolnou inicializaci po volání funkce InitializeComponent().
        Nacist()
        SetButtons()
    End Sub

#Region "Nacist"

    ''' <summary>
    ''' Rebuilds the year and month check lists from scratch, and clearing them first means a second
    ''' call does not duplicate items. Each item's Tag holds the plain integer that Create and the
    ''' grid handlers read back to build keys such as 2023_4, so Tag must stay an unpadded number.
    ''' </summary>
    Private Sub Nacist()

        lstRok.Groups.Clear()
        lstRok.Items.Clear()
        lstRok.ViewSettingsDetails.ImageSize = Size.Empty


        lstMesic.Items.Clear()
        lstMesic.ViewSettingsDetails.ImageSize = Size.Empty

        ' Adds one year item for each year from 2000 through Now.Year inclusive, so if Now.Year
        ' were 2010 the list would hold 11 items.
        Dim limitRokOd As Integer = 2000
        Dim mesic As Integer
        Dim rok As Integer
        For rok = limitRokOd To Now.Year
            ' Items are keyed "Y_<year>". Value is the text the list shows, and Tag is the value
            ' the code reads.
            Dim row1 As Infragistics.Win.UltraWinListView.UltraListViewItem = New Infragistics.Win.UltraWinListView.UltraListViewItem("Y_" & rok)
            row1.Value = rok
            row1.Tag = rok
            lstRok.Items.Add(row1)
        Next

        For mesic = 1 To 12

            ' Month items are keyed "M_<month>", with Tag holding 1 to 12.
            Dim Mesice As Infragistics.Win.UltraWinListView.UltraListViewItem = New Infragistics.Win.UltraWinListView.UltraListViewItem("M_" & mesic)
            ' The caption is the zero-padded month number followed by the month name in the
            ' current culture, so month 3 gives "03 - " and then that month's name. Here rok holds
            ' the value the For loop left, one past Now.Year, but only the month part of the date
            ' is formatted, so it does not affect the name.
            Mesice.Value = Format(mesic, "0#") & " - " & Format(DateSerial(rok, mesic, 1), "MMMM")
            Mesice.Tag = mesic
            lstMesic.Items.Add(Mesice)

        Next


    End Sub

#End Region


#Region "Create"

    ''' <summary>
    ''' Builds both queries and starts the load. Callers must make sure at least one year and one
    ''' month are checked, as the click handler does, because each yearly sum expression is trimmed
    ''' by two characters and per-year columns are generated from the lists. The busy indicator is
    ''' shown first and hidden after the Try block, so it is also hidden once an exception has gone
    ''' to the error handler.
    ''' </summary>
    Private Sub Create()
        TaskShow(Nothing, "Srovnání vývoje obratu zákazníků", "Probíhá vytváření statistiky...", "Probíhá vytváření statistiky '" & "Srovnání vývoje obratu zákazníků" & "'")
        Try
            Dim sqlSelect As String
            Dim sqlSelectProv As String
            Dim Suma As String
            Dim SumaMinusJeden As String

            Dim Mesic As Integer
            Dim Key As String
            Dim iRok As Integer
            Dim jRok As Integer
            Dim iMesic As Integer
            Dim iRokProv As Integer
            Dim jRokProv As Integer
            Dim iMesicProv As Integer
            Dim KeyProv As String


            sqlSelect = ""
            ' The customer column list starts with fixed contact and address columns. For each
            ' checked year and month it adds one turnover column, then one yearly sum per year,
            ' and from the second checked year on a change column. It ends with Vlastnik and
            ' LastCRM, which take no leading comma, so every generated column must end with ", ".
            sqlSelect = sqlSelect + "SELECT      SYSTEM_Kontakty.ID, " & _
            "            v_KONTAKTY_Nazev.Nazev as NazevFirmy, " & _
            "			PROVOZOVNY_CIS_Strediska.Number + '-' + PROVOZOVNY_CIS_Strediska.Nazev as Stredisko , " & _
            "            Adresa.Ulice , " & _
            "            Adresa.Mesto , " & _
            "            Adresa.PSC , " & _
            "            Adresa.Okres , " & _
            "            Adresa.Kraj , " & _
            "            Staty.Val_1 as Stat , " & _
            "            GLOBAL_CenoveHladiny.Nazev as CenovaHladina , " & _
            "            KontaktEmail.Obsah as Email , " & _
            "            KontaktTelefon.Obsah as Telefon , " & _
            "            KontaktMobil.Obsah as Mobil , "

            Suma = ""
            SumaMinusJeden = ""
            ' Column aliases use the key <year>_<month> with the month unpadded, for example
            ' Obrat_2023_4. The OBRAT_Vydej_<key> join aliases built further down and the layout
            ' code use the same format, so changing the format in one place breaks the others.
            For iRok = 0 To lstRok.CheckedItems.Count - 1
                jRok = lstRok.CheckedItems(iRok).Tag
                ' From the second year on, the previous checked year's finished expression is kept
                ' in SumaMinusJeden and Suma starts empty. Each year is therefore compared with
                ' its neighbour in CheckedItems order, not with a fixed base year.
                If iRok > 0 Then
                    SumaMinusJeden = Suma
                    Suma = ""
                End If
                ' The month loop runs inside the year loop, so the columns of one year sit
                ' together, followed by that year's sum and change columns.
                For iMesic = 0 To lstMesic.CheckedItems.Count - 1 : Mesic = lstMesic.CheckedItems(iMesic).Tag
                    Key = jRok & "_" & Mesic

                    ' The three options scale every generated value: unchanged, divided by 1000 or
                    ' divided by 100. The same option is read again in the layout to pick the
                    ' display format.
                    If OptValOrigin.Checked = True Then
                        sqlSelect = sqlSelect & _
                        "            OBRAT_Vydej_" & Key & ".Obrat as Obrat_" & Key & ", "
                    ElseIf optValTisice.Checked = True Then
                        sqlSelect = sqlSelect & _
                        "            OBRAT_Vydej_" & Key & ".Obrat / 1000 as Obrat_" & Key & ", "
                    ElseIf optValSta.Checked = True Then
                        sqlSelect = sqlSelect & _
                        "            OBRAT_Vydej_" & Key & ".Obrat / 100 as Obrat_" & Key & ", "
                    End If

                    ' Each month adds its turnover with NULL treated as 0, followed by " +". A
                    ' partner with no receipts in some month still gets a year total from the
                    ' other months.
                    Suma = Suma & " isnull(OBRAT_Vydej_" & Key & ".Obrat,0.0) +"

                Next

                ' Mid drops the trailing " +", so " isnull(A,0.0) + isnull(B,0.0) +" becomes "
                ' isnull(A,0.0) + isnull(B,0.0)".
                Suma = Mid(Suma, 1, Suma.Length - 2)

                If OptValOrigin.Checked = True Then
                    ' A year whose summed turnover is exactly 0 becomes NULL rather than 0. Such
                    ' cells stay blank and are colored as stagnation in Grd_InitializeRow.
                    sqlSelect = sqlSelect & " CASE WHEN isnull((" & Suma & "),0.0) <> 0.0 THEN (" & Suma & ") ELSE NULL END as Obrat_Suma_" & jRok & ", "
                ElseIf optValTisice.Checked = True Then
                    sqlSelect = sqlSelect & " CASE WHEN isnull((" & Suma & "),0.0) <> 0.0 THEN (" & Suma & ") / 1000 ELSE NULL END as Obrat_Suma_" & jRok & ", "
                ElseIf optValSta.Checked = True Then
                    sqlSelect = sqlSelect & " CASE WHEN isnull((" & Suma & "),0.0) <> 0.0 THEN (" & Suma & ") / 100 ELSE NULL END as Obrat_Suma_" & jRok & ", "
                End If

                If lstRok.CheckedItems.Count > 1 Then
                    If iRok > 0 Then
                        ' The empty text column only reserves a cell beside the change column.
                        ' Grd_InitializeRow puts the up, down or same image into it.
                        sqlSelect = sqlSelect & " '' as Obrat_Suma_Rozdil_Trend_" & jRok & ", "
                        ' Computes the percentage change against the previous checked year as 100
                        ' / previous * (current - previous). With previous 200 and current 250
                        ' this gives 100 / 200 * 50 = 25, and with current 150 it gives -25. The
                        ' result is NULL when the previous total is 0, which avoids division by
                        ' zero, or when the current total is negative.
                        sqlSelect = sqlSelect & " CASE WHEN isnull((" & Suma & "),0.0) >= 0.0 AND isnull((" & SumaMinusJeden & "),0.0) != 0.0 THEN 100 / isnull((" & SumaMinusJeden & "),0.0) * (isnull((" & Suma & "),0.0)  - isnull((" & SumaMinusJeden & "),0.0)) ELSE NULL END as Obrat_Suma_Rozdil_" & jRok & ", "
                    End If
                End If
            Next

            ' Only contacts with Je_Provozovna unset or 0 become customer rows. The address,
            ' country, centre and price-level joins and the three contact-list lookups all join on
            ' the same ID. Each lookup takes Max(ObsahKontaktu) per contact for one type ID, so a
            ' partner with several entries of that type still yields a single row.
            sqlSelect = sqlSelect & "				 v_UZIVATELE_Jmeno.Uzivatel as Vlastnik, " & _
                             "				CRM.Datum as LastCRM " & _
                             "FROM        (SELECT ID, ID_Vlastnik FROM SYSTEM_Kontakty with (nolock) WHERE isnull(Je_Provozovna,0)=0) SYSTEM_Kontakty " & _
                             "                LEFT JOIN   SYSTEM_Kontakty Adresa with (nolock) ON Adresa.ID=SYSTEM_Kontakty.ID " & _
                             "                LEFT JOIN   a_Ciselnik Staty with (nolock) ON Adresa.Stat=Staty.ID " & _
                             "                LEFT JOIN   PROVOZOVNY_CIS_Strediska  with (nolock) ON PROVOZOVNY_CIS_Strediska.ID=Adresa.Eshop_IDStredisko " & _
                             "                LEFT JOIN   GLOBAL_CenoveHladiny with (nolock) ON Adresa.CenovaSkupina=GLOBAL_CenoveHladiny.ID " & _
                             "                LEFT JOIN   (SELECT Max(ObsahKontaktu) as Obsah, KontaktID as ID_Partner FROM SYSTEM_Kontakty_SeznamKontaktu WHERE TypKontaktuID=424 GROUP BY KontaktID, TypKontaktuID)  KontaktEmail ON Adresa.ID=KontaktEmail.ID_Partner " & _
                             "                LEFT JOIN   (SELECT Max(ObsahKontaktu) as Obsah, KontaktID as ID_Partner FROM SYSTEM_Kontakty_SeznamKontaktu WHERE TypKontaktuID=421 GROUP BY KontaktID, TypKontaktuID)  KontaktTelefon ON Adresa.ID=KontaktTelefon.ID_Partner " & _
                             "                LEFT JOIN   (SELECT Max(ObsahKontaktu) as Obsah, KontaktID as ID_Partner FROM SYSTEM_Kontakty_SeznamKontaktu WHERE TypKontaktuID=423 GROUP BY KontaktID, TypKontaktuID)  KontaktMobil ON Adresa.ID=KontaktMobil.ID_Partner " & _
                             "            " & _
                             "            "

            ' Adds one LEFT JOIN per checked year and month, so 2 years and 12 months give 24
            ' derived tables in this query and another 24 in the branch query. LEFT JOIN keeps
            ' partners with no receipts in a month, whose column for that month is then NULL.
            For iRok = 0 To lstRok.CheckedItems.Count - 1
                iRokProv = lstRok.CheckedItems(iRok).Tag
                For iMesic = 0 To lstMesic.CheckedItems.Count - 1 : iMesicProv = lstMesic.CheckedItems(iMesic).Tag
                    KeyProv = iRokProv & "_" & iMesicProv
                    ' Each derived table sums Cena_Celkem_PoSleve per ID_Dodavatel for one month.
                    ' Its alias must equal the one used in the column list above, or the query
                    ' fails on an unknown prefix.
                    sqlSelect &= "    LEFT JOIN " & _
                "    (               " & _
                "    SELECT			DOKLADY_Prijemky.ID_Dodavatel, " & _
                "						SUM(DOKLADY_Polozky.Cena_Celkem_PoSleve) AS Obrat "

                    ' Filters receipts with Month and Year applied to Datum, and takes the
                    ' document and item type values from DoklRec.EnumDoklType cast to integers.
                    ' Only receipts whose DOKLADY_CIS_Druh_Vydeje row has Statistiky = 1 are
                    ' counted, and items are linked to their receipt through ID_Prijemka.
                    sqlSelect &= "    FROM			(SELECT ID, ID_DruhVydeje, ID_Dodavatel FROM DOKLADY_Prijemky with(nolock) WHERE Month(Datum)=" & iMesicProv & " AND Year(Datum)=" & iRokProv & " AND DOKLADY_Prijemky.ID_Typ = " & CInt(DoklRec.EnumDoklType.Prijemka) & " ) DOKLADY_Prijemky "
                    sqlSelect &= "						JOIN "
                    sqlSelect &= "						(SELECT ID FROM DOKLADY_CIS_Druh_Vydeje WHERE Statistiky = 1) DOKLADY_CIS_Druh_Vydeje ON DOKLADY_Prijemky.ID_DruhVydeje = DOKLADY_CIS_Druh_Vydeje.ID "
                    sqlSelect &= "						JOIN "
                    sqlSelect &= "						(SELECT isnull(DOKLADY_Polozky.Cena_Celkem_PoSleve,0.0) as Cena_Celkem_PoSleve , ID_Doklad, ID_Prijemka FROM DOKLADY_Polozky with(nolock) WHERE ID_Typ=" & CInt(DoklRec.EnumDoklType.Polozka) & " ) DOKLADY_Polozky ON DOKLADY_Prijemky.ID = DOKLADY_Polozky.ID_Prijemka "

                    ' Grouping by ID_Dodavatel gives one Obrat per supplier ID for the month,
                    ' which the ON clause then matches to the contact ID.
                    sqlSelect &= "    GROUP BY   DOKLADY_Prijemky.ID_Dodavatel "

                    sqlSelect &= "    ) OBRAT_Vydej_" & KeyProv & "  "
                    sqlSelect &= "    ON SYSTEM_Kontakty.ID=OBRAT_Vydej_" & KeyProv & ".ID_Dodavatel "
                Next
            Next

            ' Name, owner user name and the latest CRM session date are joined last. CRM takes
            ' Max(Datum) per IDKontakt, so each partner gets at most one LastCRM value.
            sqlSelect = sqlSelect & _
                               "            LEFT JOIN " & _
                               "            v_KONTAKTY_Nazev ON SYSTEM_Kontakty.ID=v_KONTAKTY_Nazev.ID " & _
                               "            LEFT JOIN " & _
            "            v_UZIVATELE_Jmeno ON SYSTEM_Kontakty.ID_Vlastnik=v_UZIVATELE_Jmeno.ID " & _
            "            LEFT JOIN " & _
            "            (SELECT Max(Datum) as Datum, IDKontakt FROM System_Kontakty_CRM_Session GROUP BY IDKontakt) CRM ON SYSTEM_Kontakty.ID=CRM.IDKontakt "

            ' The branch query has the same column set as the customer query plus ID_Centraly. It
            ' uses the same key and scaling rules, so both bands carry identical generated column
            ' names.
            sqlSelectProv = "SELECT " & _
                    "    Provozovny.ID," & _
                    "            Provozovny.ID_Centraly," & _
                    "            Provozovny.NazevFirmy, " & _
                    "		    PROVOZOVNY_CIS_Strediska.Number + '-' + PROVOZOVNY_CIS_Strediska.Nazev as Stredisko ," & _
                    "            Provozovny.Ulice ," & _
                    "            Provozovny.Mesto ," & _
                    "            Provozovny.PSC ," & _
                    "            Provozovny.Okres ," & _
                    "            Provozovny.Kraj ," & _
                    "            Staty.Val_1 as Stat ," & _
                    "            GLOBAL_CenoveHladiny.Nazev as CenovaHladina ," & _
                    "            KontaktEmail.Obsah as Email ," & _
                    "            KontaktTelefon.Obsah as Telefon ," & _
                    "            KontaktMobil.Obsah as Mobil , "


            ' Repeats the per-year and per-month column construction above, including the per-year
            ' reset of Suma and SumaMinusJeden. Any change to the customer columns needs the same
            ' change here.
            Suma = ""
            SumaMinusJeden = ""
            For iRok = 0 To lstRok.CheckedItems.Count - 1
                iRokProv = lstRok.CheckedItems(iRok).Tag
                If iRok > 0 Then
                    SumaMinusJeden = Suma
                    Suma = ""
                End If
                For iMesic = 0 To lstMesic.CheckedItems.Count - 1 : iMesicProv = lstMesic.CheckedItems(iMesic).Tag
                    KeyProv = iRokProv & "_" & iMesicProv

                    If OptValOrigin.Checked = True Then
                        sqlSelectProv = sqlSelectProv & _
                        "            OBRAT_Vydej_" & KeyProv & ".Obrat as Obrat_" & KeyProv & ", "
                    ElseIf optValTisice.Checked = True Then
                        sqlSelectProv = sqlSelectProv & _
                        "            OBRAT_Vydej_" & KeyProv & ".Obrat / 1000 as Obrat_" & KeyProv & ", "
                    ElseIf optValSta.Checked = True Then
                        sqlSelectProv = sqlSelectProv & _
                        "            OBRAT_Vydej_" & KeyProv & ".Obrat / 100 as Obrat_" & KeyProv & ", "
                    End If

                    Suma = Suma & " isnull(OBRAT_Vydej_" & KeyProv & ".Obrat,0.0) +"

                Next

                Suma = Mid(Suma, 1, Suma.Length - 2)

                If OptValOrigin.Checked = True Then
                    sqlSelectProv = sqlSelectProv & " CASE WHEN isnull((" & Suma & "),0.0) <> 0.0 THEN (" & Suma & ") ELSE NULL END as Obrat_Suma_" & iRokProv & ", "
                ElseIf optValTisice.Checked = True Then
                    sqlSelectProv = sqlSelectProv & " CASE WHEN isnull((" & Suma & "),0.0) <> 0.0 THEN (" & Suma & ") / 1000 ELSE NULL END as Obrat_Suma_" & iRokProv & ", "
                ElseIf optValSta.Checked = True Then
                    sqlSelectProv = sqlSelectProv & " CASE WHEN isnull((" & Suma & "),0.0) <> 0.0 THEN (" & Suma & ") / 100 ELSE NULL END as Obrat_Suma_" & iRokProv & ", "
                End If

                If lstRok.CheckedItems.Count > 1 Then
                    If iRok > 0 Then
                        sqlSelectProv = sqlSelectProv & " '' as Obrat_Suma_Rozdil_Trend_" & iRokProv & ", "
                        sqlSelectProv = sqlSelectProv & " CASE WHEN isnull((" & Suma & "),0.0) >= 0.0 AND isnull((" & SumaMinusJeden & "),0.0) != 0.0 THEN 100 / isnull((" & SumaMinusJeden & "),0.0) * (isnull((" & Suma & "),0.0)  - isnull((" & SumaMinusJeden & "),0.0)) ELSE NULL END as Obrat_Suma_Rozdil_" & iRokProv & ", "
                    End If
                End If
            Next

            ' The complete customer query is nested here as a derived table, so sqlSelect must be
            ' finished before this point. Only its IDs are used: they restrict branches to
            ' contacts with Je_Provozovna = 1 whose ID_Centraly is one of those customers. Branch
            ' address fields come from the branch row itself.
            sqlSelectProv = sqlSelectProv & "				 v_UZIVATELE_Jmeno.Uzivatel as Vlastnik, " & _
                             "				 CRM.Datum as LastCRM " & _
                             "FROM            (SELECT ID FROM (" & sqlSelect & ") DTBL ) Kontakty " & _
                             "                JOIN   (SELECT ID, NazevFirmy, ID_Centraly, Ulice, PSC, Mesto, Okres, Kraj, Stat, Eshop_IDStredisko, CenovaSkupina, ID_Vlastnik FROM SYSTEM_Kontakty with (nolock) WHERE isnull(Je_Provozovna,0)=1) Provozovny ON Provozovny.ID_Centraly = Kontakty.ID " & _
                             "                LEFT JOIN   a_Ciselnik Staty with (nolock) ON Provozovny.Stat=Staty.ID " & _
                             "                LEFT JOIN   PROVOZOVNY_CIS_Strediska  with (nolock) ON PROVOZOVNY_CIS_Strediska.ID=Provozovny.Eshop_IDStredisko " & _
                             "                LEFT JOIN   GLOBAL_CenoveHladiny with (nolock) ON Provozovny.CenovaSkupina=GLOBAL_CenoveHladiny.ID " & _
                             "                LEFT JOIN   (SELECT Max(ObsahKontaktu) as Obsah, KontaktID as ID_Partner FROM SYSTEM_Kontakty_SeznamKontaktu WHERE TypKontaktuID=424 GROUP BY KontaktID, TypKontaktuID)  KontaktEmail ON Provozovny.ID=KontaktEmail.ID_Partner " & _
                             "                LEFT JOIN   (SELECT Max(ObsahKontaktu) as Obsah, KontaktID as ID_Partner FROM SYSTEM_Kontakty_SeznamKontaktu WHERE TypKontaktuID=421 GROUP BY KontaktID, TypKontaktuID)  KontaktTelefon ON Provozovny.ID=KontaktTelefon.ID_Partner " & _
                             "                LEFT JOIN   (SELECT Max(ObsahKontaktu) as Obsah, KontaktID as ID_Partner FROM SYSTEM_Kontakty_SeznamKontaktu WHERE TypKontaktuID=423 GROUP BY KontaktID, TypKontaktuID)  KontaktMobil ON Provozovny.ID=KontaktMobil.ID_Partner "

            ' The branch turnover joins match OBRAT_Vydej_<key>.ID_Dodavatel against the branch's
            ' own ID, so each branch shows its own receipts rather than its customer's.
            For iRok = 0 To lstRok.CheckedItems.Count - 1
                jRokProv = lstRok.CheckedItems(iRok).Tag
                For iMesic = 0 To lstMesic.CheckedItems.Count - 1 : iMesicProv = lstMesic.CheckedItems(iMesic).Tag
                    ' Uses the same key format again so these aliases match the branch column
                    ' list.
                    Dim KeyProvProv As String = jRokProv & "_" & iMesicProv
                    sqlSelectProv = _
                        sqlSelectProv & _
                        "    LEFT JOIN     (" & _
                        "                   SELECT" & _
                        "			DOKLADY_Prijemky.ID_Dodavatel, " & _
                        "					SUM(DOKLADY_Polozky.Cena_Celkem_PoSleve) AS Obrat " & _
                        "    FROM			(SELECT ID, ID_DruhVydeje, ID_Dodavatel FROM DOKLADY_Prijemky with(nolock) WHERE Month(Datum)=" & iMesicProv & " AND Year(Datum)=" & jRokProv & " AND DOKLADY_Prijemky.ID_Typ = " & CInt(DoklRec.EnumDoklType.Prijemka) & " ) DOKLADY_Prijemky " & _
                        "					JOIN " & _
                        "					(SELECT ID FROM DOKLADY_CIS_Druh_Vydeje WHERE Statistiky = 1) DOKLADY_CIS_Druh_Vydeje ON DOKLADY_Prijemky.ID_DruhVydeje = DOKLADY_CIS_Druh_Vydeje.ID " & _
                        "						JOIN " & _
                        "						(SELECT isnull(DOKLADY_Polozky.Cena_Celkem_PoSleve,0.0) as Cena_Celkem_PoSleve , ID_Doklad, ID_Prijemka FROM DOKLADY_Polozky with(nolock) WHERE ID_Typ=" & CInt(DoklRec.EnumDoklType.Polozka) & " ) DOKLADY_Polozky ON DOKLADY_Prijemky.ID = DOKLADY_Polozky.ID_Prijemka " & _
                        "    GROUP BY   DOKLADY_Prijemky.ID_Dodavatel " & _
                        "    ) OBRAT_Vydej_" & KeyProvProv & "  " & _
                        "    ON Provozovny.ID=OBRAT_Vydej_" & KeyProvProv & ".ID_Dodavatel "
                Next
            Next


            ' Name, owner and last CRM date are looked up by the branch's own ID and owner.
            sqlSelectProv = sqlSelectProv & _
                               "            LEFT JOIN " & _
                               "            v_KONTAKTY_Nazev ON Provozovny.ID=v_KONTAKTY_Nazev.ID " & _
                               "            LEFT JOIN " & _
                               "            v_UZIVATELE_Jmeno ON Provozovny.ID_Vlastnik=v_UZIVATELE_Jmeno.ID " & _
                               "            LEFT JOIN " & _
                               "            (SELECT Max(Datum) as Datum, IDKontakt FROM System_Kontakty_CRM_Session GROUP BY IDKontakt) CRM ON Provozovny.ID=CRM.IDKontakt "


            ' Passes both queries to the grid along with the column names ID and ID_Centraly,
            ' which match the join of branch ID_Centraly to customer ID, and the parent form.
            ' Captions, groups and colors are applied afterwards in the grid's layout and row
            ' events.
            Grd.LoadDataAsyncMultiBand(sqlSelect, sqlSelectProv, "ID", "ID_Centraly", True, Me.ParentForm)


        Catch ex As Exception
            ' Any exception raised while building or starting the load goes to the shared error
            ' handler together with the current method.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

        TaskHide()
    End Sub

#End Region

    ''' <summary>
    ''' The start button stops with a localized message when no year or no month is checked, because
    ''' Create needs at least one of each.
    ''' </summary>
    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        If lstRok.CheckedItems.Count = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(360), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        If lstMesic.CheckedItems.Count = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(361), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        Create()
    End Sub

#Region "Grid_AfterSelectChange"

    ''' <summary>
    ''' Refreshes the toolbar whenever the selection changes, so Karta follows whether a row is
    ''' selected.
    ''' </summary>
    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        SetButtons()
    End Sub

#End Region


#Region "Grid_Initializelayout"
    ''' <summary>
    ''' Configures both bands after a load. The checked years and months are read again from the
    ''' lists, so they must be the same selections Create used to build the query; a column name
    ''' built here that the query did not return would not be found.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout


        ' Filtering, multi-column sorting by header click, row selection on cell click and the
        ' group-by view are set through Override and apply to all bands.
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Override.HeaderClickAction = HeaderClickAction.SortMulti
        e.Layout.Override.ExpansionIndicator = UltraWinGrid.ShowExpansionIndicator.CheckOnExpand
        e.Layout.Override.CellClickAction = UltraWinGrid.CellClickAction.RowSelect
        e.Layout.ViewStyleBand = ViewStyleBand.OutlookGroupBy



        ' Puts the fixed partner columns into one header group on band 0. ID stays hidden because
        ' it only links rows and is read when opening the partner card.
        e.Layout.Bands(0).Groups.Add("Default", "Zákazník")

        e.Layout.Bands(0).Columns("ID").Hidden = True
        e.Layout.Bands(0).Columns("ID").Group = e.Layout.Bands(0).Groups("Default")

        e.Layout.Bands(0).Columns("NazevFirmy").Header.Caption = "Název firmy"
        e.Layout.Bands(0).Columns("NazevFirmy").Group = e.Layout.Bands(0).Groups("Default")

        e.Layout.Bands(0).Columns("Vlastnik").Header.Caption = "Vlastník (obchodník)"
        e.Layout.Bands(0).Columns("Vlastnik").Group = e.Layout.Bands(0).Groups("Default")

        e.Layout.Bands(0).Columns("LastCRM").Header.Caption = "Poslední CRM zápis"
        e.Layout.Bands(0).Columns("LastCRM").Group = e.Layout.Bands(0).Groups("Default")
        e.Layout.Bands(0).Columns("LastCRM").Format = "dd.MM.yyyy"

        e.Layout.Bands(0).Columns("Ulice").Group = e.Layout.Bands(0).Groups("Default")
        e.Layout.Bands(0).Columns("Mesto").Group = e.Layout.Bands(0).Groups("Default")
        e.Layout.Bands(0).Columns("PSC").Group = e.Layout.Bands(0).Groups("Default")
        e.Layout.Bands(0).Columns("Okres").Group = e.Layout.Bands(0).Groups("Default")
        e.Layout.Bands(0).Columns("Kraj").Group = e.Layout.Bands(0).Groups("Default")
        e.Layout.Bands(0).Columns("Stat").Group = e.Layout.Bands(0).Groups("Default")

        e.Layout.Bands(0).Columns("CenovaHladina").Group = e.Layout.Bands(0).Groups("Default")

        e.Layout.Bands(0).Columns("Email").Group = e.Layout.Bands(0).Groups("Default")
        e.Layout.Bands(0).Columns("Telefon").Group = e.Layout.Bands(0).Groups("Default")
        e.Layout.Bands(0).Columns("Mobil").Group = e.Layout.Bands(0).Groups("Default")

        e.Layout.Bands(0).Columns("Stredisko").Group = e.Layout.Bands(0).Groups("Default")
        e.Layout.Bands(0).Columns("Stredisko").Header.Caption = "Středisko"

        Dim iRok As Integer
        Dim jRok As Integer
        Dim jMesic As Integer
        Dim Key As String
        Dim iMesic As Integer

        ' Creates the year groups G_<year> before LoadVzhled and before the columns are assigned
        ' to them, so the assignments below find their group.
        For iRok = 0 To lstRok.CheckedItems.Count - 1 : jRok = lstRok.CheckedItems(iRok).Tag
            e.Layout.Bands(0).Groups.Add("G_" & jRok, "Rok: " & jRok)
        Next

        ' LoadVzhled runs after the groups exist and before the generated columns are configured.
        ' The statements that follow overwrite anything it set on those same properties.
        CtlVzhled1.GridLayout.LoadVzhled(Grd, "ADR_VYVOJ_PARTNERI_7_1_303")

        For iRok = 0 To lstRok.CheckedItems.Count - 1 : jRok = lstRok.CheckedItems(iRok).Tag

            For iMesic = 0 To lstMesic.CheckedItems.Count - 1 : jMesic = lstMesic.CheckedItems(iMesic).Tag
                Key = jRok & "_" & jMesic
                With e.Layout.Bands(0)
                    ' The header shows month.year, so key 2023_4 gives "4.2023". Unscaled values
                    ' get two decimals and scaled ones none. The column, the yearly sum and the
                    ' year group are each unhidden explicitly.
                    .Columns("Obrat_" & Key).Header.Caption = Format(jMesic, "#0") & "." & jRok
                    .Columns("Obrat_" & Key).CellAppearance.TextHAlign = HAlign.Right
                    .Columns("Obrat_" & Key).Group = .Groups("G_" & jRok)
                    If OptValOrigin.Checked = True Then
                        .Columns("Obrat_" & Key).Format = "# ### ##0.00"
                    ElseIf optValTisice.Checked = True Then
                        .Columns("Obrat_" & Key).Format = "# ### ##0"
                    ElseIf optValSta.Checked = True Then
                        .Columns("Obrat_" & Key).Format = "# ### ##0"
                    End If
                    .Columns("Obrat_" & Key).Hidden = False
                    .Columns("Obrat_Suma_" & jRok).Hidden = False
                    .Groups("G_" & jRok).Hidden = False
                End With
            Next

            ' Yearly sum cells get a grey background, bold right-aligned text, the caption
            ' "Součet" and a place in their year group. They use the same format rule as the month
            ' columns.
            e.Layout.Bands(0).Columns("Obrat_Suma_" & jRok).CellAppearance.BackColor = Color.Gainsboro
            e.Layout.Bands(0).Columns("Obrat_Suma_" & jRok).Header.Caption = "Součet"
            e.Layout.Bands(0).Columns("Obrat_Suma_" & jRok).Group = e.Layout.Bands(0).Groups("G_" & jRok)
            e.Layout.Bands(0).Columns("Obrat_Suma_" & jRok).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            e.Layout.Bands(0).Columns("Obrat_Suma_" & jRok).CellAppearance.TextHAlign = HAlign.Right
            If OptValOrigin.Checked = True Then
                e.Layout.Bands(0).Columns("Obrat_Suma_" & jRok).Format = "# ### ##0.00"
            ElseIf optValTisice.Checked = True Then
                e.Layout.Bands(0).Columns("Obrat_Suma_" & jRok).Format = "# ### ##0"
            ElseIf optValSta.Checked = True Then
                e.Layout.Bands(0).Columns("Obrat_Suma_" & jRok).Format = "# ### ##0"
            End If
            ' Change columns exist only from the second checked year on, mirroring the condition
            ' in Create. Configuring them for the first year would reference a column the query
            ' did not return.
            If lstRok.CheckedItems.Count > 1 Then
                If iRok > 0 Then

                    ' The trend column is a narrow cell of fixed width 30 with an icon in its
                    ' header and filtering turned off, because its values are empty text that only
                    ' carries the arrow image.
                    e.Layout.Bands(0).Columns("Obrat_Suma_Rozdil_Trend_" & jRok).CellAppearance.BackColor = Color.WhiteSmoke
                    e.Layout.Bands(0).Columns("Obrat_Suma_Rozdil_Trend_" & jRok).Group = e.Layout.Bands(0).Groups("G_" & jRok)
                    e.Layout.Bands(0).Columns("Obrat_Suma_Rozdil_Trend_" & jRok).Header.Caption = ""
                    e.Layout.Bands(0).Columns("Obrat_Suma_Rozdil_Trend_" & jRok).Header.Appearance.Image = My.Resources.Info_16__2_
                    e.Layout.Bands(0).Columns("Obrat_Suma_Rozdil_Trend_" & jRok).Header.Appearance.ImageHAlign = HAlign.Center
                    e.Layout.Bands(0).Columns("Obrat_Suma_Rozdil_Trend_" & jRok).AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                    e.Layout.Bands(0).Columns("Obrat_Suma_Rozdil_Trend_" & jRok).CellAppearance.ImageHAlign = HAlign.Center
                    e.Layout.Bands(0).Columns("Obrat_Suma_Rozdil_Trend_" & jRok).Width = 30
                    e.Layout.Bands(0).Columns("Obrat_Suma_Rozdil_Trend_" & jRok).LockedWidth = True
                    e.Layout.Bands(0).Columns("Obrat_Suma_Rozdil_Trend_" & jRok).MinWidth = 30
                    e.Layout.Bands(0).Columns("Obrat_Suma_Rozdil_Trend_" & jRok).MaxWidth = 30

                    ' The change percentage is shown bold and right aligned with two decimals.
                    e.Layout.Bands(0).Columns("Obrat_Suma_Rozdil_" & jRok).CellAppearance.BackColor = Color.WhiteSmoke
                    e.Layout.Bands(0).Columns("Obrat_Suma_Rozdil_" & jRok).Header.Caption = "Rozdíl"
                    e.Layout.Bands(0).Columns("Obrat_Suma_Rozdil_" & jRok).Group = e.Layout.Bands(0).Groups("G_" & jRok)
                    e.Layout.Bands(0).Columns("Obrat_Suma_Rozdil_" & jRok).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    e.Layout.Bands(0).Columns("Obrat_Suma_Rozdil_" & jRok).CellAppearance.TextHAlign = HAlign.Right
                    e.Layout.Bands(0).Columns("Obrat_Suma_Rozdil_" & jRok).Format = "#0.00"
                    e.Layout.Bands(0).Columns("Obrat_Suma_Rozdil_" & jRok).Hidden = False
                End If
            End If

        Next


        ' Band 1 holds the branch rows and repeats the band 0 setup, with "Název Provozovny" as
        ' the name caption.
        e.Layout.Bands(1).Groups.Add("Default", "Zákazník")

        ' ID is hidden here as in band 0, and it is still read when Karta opens a selected branch
        ' row.
        e.Layout.Bands(1).Columns("ID").Hidden = True
        e.Layout.Bands(1).Columns("ID").Group = e.Layout.Bands(1).Groups("Default")

        e.Layout.Bands(1).Columns("NazevFirmy").Header.Caption = "Název Provozovny"
        e.Layout.Bands(1).Columns("NazevFirmy").Group = e.Layout.Bands(1).Groups("Default")

        e.Layout.Bands(1).Columns("Vlastnik").Header.Caption = "Vlastník (obchodník)"
        e.Layout.Bands(1).Columns("Vlastnik").Group = e.Layout.Bands(1).Groups("Default")

        e.Layout.Bands(1).Columns("LastCRM").Header.Caption = "Poslední CRM zápis"
        e.Layout.Bands(1).Columns("LastCRM").Group = e.Layout.Bands(1).Groups("Default")
        e.Layout.Bands(1).Columns("LastCRM").Format = "dd.MM.yyyy"

        e.Layout.Bands(1).Columns("Ulice").Group = e.Layout.Bands(1).Groups("Default")
        e.Layout.Bands(1).Columns("Mesto").Group = e.Layout.Bands(1).Groups("Default")
        e.Layout.Bands(1).Columns("PSC").Group = e.Layout.Bands(1).Groups("Default")
        e.Layout.Bands(1).Columns("Okres").Group = e.Layout.Bands(1).Groups("Default")
        e.Layout.Bands(1).Columns("Kraj").Group = e.Layout.Bands(1).Groups("Default")
        e.Layout.Bands(1).Columns("Stat").Group = e.Layout.Bands(1).Groups("Default")

        e.Layout.Bands(1).Columns("CenovaHladina").Group = e.Layout.Bands(1).Groups("Default")

        e.Layout.Bands(1).Columns("Email").Group = e.Layout.Bands(1).Groups("Default")
        e.Layout.Bands(1).Columns("Telefon").Group = e.Layout.Bands(1).Groups("Default")
        e.Layout.Bands(1).Columns("Mobil").Group = e.Layout.Bands(1).Groups("Default")

        e.Layout.Bands(1).Columns("Stredisko").Group = e.Layout.Bands(1).Groups("Default")
        e.Layout.Bands(1).Columns("Stredisko").Header.Caption = "Středisko"

        Dim iRokProv As Integer
        Dim jRokProv As Integer
        Dim KeyProv As String
        Dim iMesicProv As Integer

        ' Creates the year groups for the branch band before its columns are assigned to them.
        For iRok = 0 To lstRok.CheckedItems.Count - 1 : iRokProv = lstRok.CheckedItems(iRok).Tag
            e.Layout.Bands(1).Groups.Add("G_" & iRokProv, "Rok: " & iRokProv)
        Next

        ' Applies the same per-month and per-year formatting as band 0, using the generated names
        ' that both queries share.
        For iRok = 0 To lstRok.CheckedItems.Count - 1 : jRokProv = lstRok.CheckedItems(iRok).Tag
            For iMesic = 0 To lstMesic.CheckedItems.Count - 1 : iMesicProv = lstMesic.CheckedItems(iMesic).Tag
                KeyProv = jRokProv & "_" & iMesicProv
                With e.Layout.Bands(1)
                    .Columns("Obrat_" & KeyProv).Header.Caption = Format(iMesicProv, "#0") & "." & jRokProv
                    .Columns("Obrat_" & KeyProv).CellAppearance.TextHAlign = HAlign.Right
                    .Columns("Obrat_" & KeyProv).Group = .Groups("G_" & jRokProv)
                    If OptValOrigin.Checked = True Then
                        .Columns("Obrat_" & KeyProv).Format = "# ### ##0.00"
                    ElseIf optValTisice.Checked = True Then
                        .Columns("Obrat_" & KeyProv).Format = "# ### ##0"
                    ElseIf optValSta.Checked = True Then
                        .Columns("Obrat_" & KeyProv).Format = "# ### ##0"
                    End If
                    .Columns("Obrat_" & KeyProv).Hidden = False
                    .Columns("Obrat_Suma_" & jRokProv).Hidden = False
                    .Groups("G_" & jRokProv).Hidden = False
                End With
            Next

            e.Layout.Bands(1).Columns("Obrat_Suma_" & jRokProv).CellAppearance.BackColor = Color.Gainsboro
            e.Layout.Bands(1).Columns("Obrat_Suma_" & jRokProv).Header.Caption = "Součet"
            e.Layout.Bands(1).Columns("Obrat_Suma_" & jRokProv).Group = e.Layout.Bands(1).Groups("G_" & jRokProv)
            e.Layout.Bands(1).Columns("Obrat_Suma_" & jRokProv).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            e.Layout.Bands(1).Columns("Obrat_Suma_" & jRokProv).CellAppearance.TextHAlign = HAlign.Right
            If OptValOrigin.Checked = True Then
                e.Layout.Bands(1).Columns("Obrat_Suma_" & jRokProv).Format = "# ### ##0.00"
            ElseIf optValTisice.Checked = True Then
                e.Layout.Bands(1).Columns("Obrat_Suma_" & jRokProv).Format = "# ### ##0"
            ElseIf optValSta.Checked = True Then
                e.Layout.Bands(1).Columns("Obrat_Suma_" & jRokProv).Format = "# ### ##0"
            End If
            ' As in band 0, change and trend columns are configured only from the second checked
            ' year on.
            If lstRok.CheckedItems.Count > 1 Then
                If iRok > 0 Then

                    e.Layout.Bands(1).Columns("Obrat_Suma_Rozdil_Trend_" & jRokProv).CellAppearance.BackColor = Color.WhiteSmoke
                    e.Layout.Bands(1).Columns("Obrat_Suma_Rozdil_Trend_" & jRokProv).Group = e.Layout.Bands(1).Groups("G_" & jRokProv)
                    e.Layout.Bands(1).Columns("Obrat_Suma_Rozdil_Trend_" & jRokProv).Header.Caption = ""
                    e.Layout.Bands(1).Columns("Obrat_Suma_Rozdil_Trend_" & jRokProv).Header.Appearance.Image = My.Resources.Info_16__2_
                    e.Layout.Bands(1).Columns("Obrat_Suma_Rozdil_Trend_" & jRokProv).Header.Appearance.ImageHAlign = HAlign.Center
                    e.Layout.Bands(1).Columns("Obrat_Suma_Rozdil_Trend_" & jRokProv).AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                    e.Layout.Bands(1).Columns("Obrat_Suma_Rozdil_Trend_" & jRokProv).CellAppearance.ImageHAlign = HAlign.Center
                    e.Layout.Bands(1).Columns("Obrat_Suma_Rozdil_Trend_" & jRokProv).Width = 30
                    e.Layout.Bands(1).Columns("Obrat_Suma_Rozdil_Trend_" & jRokProv).LockedWidth = True
                    e.Layout.Bands(1).Columns("Obrat_Suma_Rozdil_Trend_" & jRokProv).MinWidth = 30
                    e.Layout.Bands(1).Columns("Obrat_Suma_Rozdil_Trend_" & jRokProv).MaxWidth = 30

                    e.Layout.Bands(1).Columns("Obrat_Suma_Rozdil_" & jRokProv).CellAppearance.BackColor = Color.WhiteSmoke
                    e.Layout.Bands(1).Columns("Obrat_Suma_Rozdil_" & jRokProv).Header.Caption = "Rozdíl"
                    e.Layout.Bands(1).Columns("Obrat_Suma_Rozdil_" & jRokProv).Group = e.Layout.Bands(1).Groups("G_" & jRokProv)
                    e.Layout.Bands(1).Columns("Obrat_Suma_Rozdil_" & jRokProv).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    e.Layout.Bands(1).Columns("Obrat_Suma_Rozdil_" & jRokProv).CellAppearance.TextHAlign = HAlign.Right
                    e.Layout.Bands(1).Columns("Obrat_Suma_Rozdil_" & jRokProv).Format = "#0.00"
                    e.Layout.Bands(1).Columns("Obrat_Suma_Rozdil_" & jRokProv).Hidden = False
                End If
            End If
        Next

    End Sub
#End Region

#Region "Grid_InitializeRow"
    ''' <summary>
    ''' Colors the yearly sums and changes of each row. This works for customer and branch rows
    ''' alike, because both bands carry the same generated column names.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow

        ' Each named appearance is registered once in the layout's collection. The Exists checks
        ' stop later rows from adding a duplicate name, so all rows share one instance per name.
        If Grd.DisplayLayout.Appearances.Exists("UpTrend") = False Then
            Dim upTrend As New Infragistics.Win.Appearance("UpTrend")
            upTrend.ForeColor = Color.SeaGreen
            Grd.DisplayLayout.Appearances.Add(upTrend)
        End If
        If Grd.DisplayLayout.Appearances.Exists("DownTrend") = False Then
            Dim downTrend As New Infragistics.Win.Appearance("DownTrend")
            downTrend.ForeColor = Color.Crimson
            Grd.DisplayLayout.Appearances.Add(downTrend)
        End If
        If Grd.DisplayLayout.Appearances.Exists("Stagnation") = False Then
            Dim stagnation As New Infragistics.Win.Appearance("Stagnation")
            stagnation.ForeColor = Color.DimGray
            Grd.DisplayLayout.Appearances.Add(stagnation)
        End If
        If Grd.DisplayLayout.Appearances.Exists("ImageUpTrend") = False Then
            Dim imageUpTrend As New Infragistics.Win.Appearance("ImageUpTrend")
            imageUpTrend.Image = My.Resources.PlanUp_16
            Grd.DisplayLayout.Appearances.Add(imageUpTrend)
        End If
        If Grd.DisplayLayout.Appearances.Exists("ImageDownTrend") = False Then
            Dim imageDownTrend As New Infragistics.Win.Appearance("ImageDownTrend")
            imageDownTrend.Image = My.Resources.PlanDown_16
            Grd.DisplayLayout.Appearances.Add(imageDownTrend)
        End If
        If Grd.DisplayLayout.Appearances.Exists("ImageStagnation") = False Then
            Dim imageStagnation As New Infragistics.Win.Appearance("ImageStagnation")
            imageStagnation.Image = My.Resources.PlanSame_16
            Grd.DisplayLayout.Appearances.Add(imageStagnation)
        End If

        Dim iRok As Integer
        Dim j As Integer
        ' j is the position in the checked-year list, which decides whether a change column
        ' exists, and iRok is the year taken from its Tag.
        For j = 0 To lstRok.CheckedItems.Count - 1 : iRok = lstRok.CheckedItems(j).Tag
            ' The value is converted with the invariant culture so a decimal prints with "."; Val
            ' reads "." as the decimal point whatever the current culture is.
            With e.Row
                ' A NULL cell converts to "", so Val gets 0 and the cell is shown as
                ' stagnation. Only the sign of the value is used.
                If Val(Convert.ToString(.Cells("Obrat_Suma_" & iRok).Value, System.Globalization.CultureInfo.InvariantCulture)) > 0 Then
                    .Cells("Obrat_Suma_" & iRok).Appearance = Grd.DisplayLayout.Appearances("UpTrend")
                ElseIf Val(Convert.ToString(.Cells("Obrat_Suma_" & iRok).Value, System.Globalization.CultureInfo.InvariantCulture)) < 0 Then
                    .Cells("Obrat_Suma_" & iRok).Appearance = Grd.DisplayLayout.Appearances("DownTrend")
                Else
                    .Cells("Obrat_Suma_" & iRok).Appearance = Grd.DisplayLayout.Appearances("Stagnation")
                End If
                ' Change cells are colored only for j > 0, the same rule that decides whether the
                ' query has those columns. A change of 25 gets green text with the up image, and
                ' -25 gets crimson text with the down image. A NULL change, from a zero previous
                ' total or a negative current total, gets gray text and the stagnation image.
                If j > 0 Then
                    If Val(Convert.ToString(.Cells("Obrat_Suma_Rozdil_" & iRok).Value, System.Globalization.CultureInfo.InvariantCulture)) > 0 Then
                        .Cells("Obrat_Suma_Rozdil_" & iRok).Appearance = Grd.DisplayLayout.Appearances("UpTrend")
                        .Cells("Obrat_Suma_Rozdil_Trend_" & iRok).Appearance = Grd.DisplayLayout.Appearances("ImageUpTrend")
                    ElseIf Val(Convert.ToString(.Cells("Obrat_Suma_Rozdil_" & iRok).Value, System.Globalization.CultureInfo.InvariantCulture)) < 0 Then
                        .Cells("Obrat_Suma_Rozdil_" & iRok).Appearance = Grd.DisplayLayout.Appearances("DownTrend")
                        .Cells("Obrat_Suma_Rozdil_Trend_" & iRok).Appearance = Grd.DisplayLayout.Appearances("ImageDownTrend")
                    Else
                        .Cells("Obrat_Suma_Rozdil_" & iRok).Appearance = Grd.DisplayLayout.Appearances("Stagnation")
                        .Cells("Obrat_Suma_Rozdil_Trend_" & iRok).Appearance = Grd.DisplayLayout.Appearances("ImageStagnation")
                    End If
                End If
            End With
        Next

    End Sub
#End Region

#Region "UltraToolbarsManager1_ToolClick"

    ''' <summary>
    ''' Karta opens the ID of the first selected row through GetNew.Open, which is the branch's own
    ''' ID when a branch row is selected. It relies on SetButtons having disabled Karta when nothing
    ''' is selected. Export passes the whole grid to DataExporter.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Dim nKey As String = e.Tool.Key
        Select Case nKey
            Case "Karta"
                GetNew.Open(Grd.Selected.Rows(0).Cells("ID").Value)
            Case "Export"
                DataExporter.ExportGrid(Grd)
        End Select
    End Sub


#End Region

#Region "SetButtons"
    ''' <summary>
    ''' Enables Karta only when a row is selected and Export only when the grid has rows. Any
    ''' exception is ignored, leaving both tools as they were.
    ''' </summary>
    Private Sub SetButtons()
        Try
            If Grd.Selected.Rows.Count = 0 Then
                UltraToolbarsManager1.Tools.Item("Karta").SharedProps.Enabled = False
            Else
                UltraToolbarsManager1.Tools.Item("Karta").SharedProps.Enabled = True
            End If
            If Grd.Rows.Count = 0 Then
                UltraToolbarsManager1.Tools.Item("Export").SharedProps.Enabled = False
            Else
                UltraToolbarsManager1.Tools.Item("Export").SharedProps.Enabled = True
            End If
        Catch : End Try
    End Sub

    ''' <summary>
    ''' The key, mouse and drag handlers all refresh the tool state, since the selection can change
    ''' through any of them.
    ''' </summary>
    Private Sub Grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        SetButtons()
    End Sub
    Private Sub Grd_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseDown
        SetButtons()
    End Sub
    Private Sub Grd_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        SetButtons()
    End Sub
    Private Sub Grd_SelectionDrag(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Grd.SelectionDrag
        SetButtons()
    End Sub

#End Region
 

End Class
