' A cash-book screen that lists cash receipts and payouts for one user and one currency in a grid,
' together with the balance for the year and for the selected period. Nacist(IDUzivatel) stores
' the user, fills the currency combo and builds the grid query, and the grid then loads it
' asynchronously. When loading ends, the balance labels, the coin-counter control and the toolbar
' state are refreshed. The search caption, the currency combo and the toolbar all lead back to the
' private Nacist. Toolbar actions either open documents through the cash-document interface or
' write flags straight to the database and then reload.
Imports Core
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.NETCore.Pokladna
Imports GridExports = Infragistics.Win.UltraWinGrid.ExcelExport

Imports Infragistics.Win.UltraWinGrid

Public Class Pokladni_Kniha
    ''' <summary>
    ''' Stays False until the public Nacist has run once, so currency-combo changes made while the
    ''' combo is being filled do not start a grid load before the user ID is known.
    ''' </summary>
    Private Loaded As Boolean = False

    ''' <summary>
    ''' Cash-keeper user ID, -1 until the public Nacist sets it. It is written into the grid SQL,
    ''' used to choose the row icon for ID_Druh 4 rows, and passed on when new documents are added
    ''' or the print dialog is opened.
    ''' </summary>
    Private iIDUzivatel As Integer = -1

    ''' <summary>
    ''' The search columns pair a caption label with a column name from the query built in Nacist,
    ''' so each name here must stay present in that query's output.
    ''' </summary>
    Public Sub New()
        ' V tomto bodě volejte InitializeComponent.
        InitializeComponent()
        Me.IxlezaCaption2.AddSearchColumn("Číslo pokladního dokladu", "Cislo")
        Me.IxlezaCaption2.AddSearchColumn("Účel platby", "Ucel")
        Me.IxlezaCaption2.AddSearchColumn("Číslo dokladu partnera", "Doklad_Dodavatele")
        Me.IxlezaCaption2.AddSearchColumn("Plátce/příjemce", "Nazev_Firmy")
        Me.IxlezaCaption2.AddDateColumn("Datum příjmu/výdeje", "Datum")

        ' In the Premium system state the caption's date range starts at the current date, and the
        ' balance caption shows today's date until GetStavPokladny replaces it.
        If Core.CoreProperties.CoreInfo.State = Core.Enums.SystemState.Premium Then
            IxlezaCaption2.StartDateRange = Core.IxlezaCaption.StartDateRanges.CurrentDate
            LblCaptZustatek.Text = "Konečný zůstatek v pokladně k dnešnímu dni (" & Format(Now, "dd.MM.yyyy") & ") :"
        End If
        ' The grid is still empty here, so this starts with Edit, Delete and the internal-document
        ' button disabled and both fiscal-flag tools hidden.
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Entry point for the screen. The user ID must be stored before anything else because both
    ''' queries embed it, and the currency combo must be filled before the private Nacist, which
    ''' reads CboMena.SelectedItem.
    ''' </summary>
    Public Sub Nacist(ByVal IDUzivatel As Integer)
        Me.iIDUzivatel = IDUzivatel
        NacistPokladny()
        Nacist()
        ' Set only after the first load, so the ValueChanged event fired by NacistPokladny's
        ' SelectedIndex = 0 is ignored instead of loading the grid twice.
        Loaded = True
    End Sub

    ''' <summary>
    ''' Builds the grid query in layers: an inner SELECT with derived columns, a wrapper that keeps
    ''' ID_Druh 1 or 2, the caption's date and text filters, then a wrapper for the chosen currency
    ''' and a descending date sort. It then starts the asynchronous load, and the results are
    ''' handled in the OnAsyncLoad events.
    ''' </summary>
    Private Sub Nacist()
        Dim strSQL As String
        Try

            ' The column order matters: the first eleven columns (ID through IDStredisko2) are
            ' hidden by index in Grd_InitializeLayout. In Castka_Prijem and Castka_Vydaj, a signed
            ' ID_Druh 4 row whose ID_Uzivatel equals the current user lands in the payout column
            ' and any other signed 4 row lands in the receipt column. Castka_Prouctovana is the
            ' posted share in percent, for example Castka 50 with posted sum 25 gives 100 / 50 *
            ' 25 = 50.
            strSQL = "SELECT " & _
            "     DOKLADY_PrijmoveDoklady.ID, " & _
            " DOKLADY_PrijmoveDoklady.ID_Druh, " & _
            " DOKLADY_PrijmoveDoklady.ID_Doklad, " & _
            " DOKLADY_PrijmoveDoklady.ID_Kontakt, " & _
            " DOKLADY_PrijmoveDoklady.ID_Uzivatel, " & _
            " DOKLADY_PrijmoveDoklady.Podepsano, " & _
            " DOKLADY_PrijmoveDoklady.ID_Uzivatel_2, " & _
            " DOKLADY_PrijmoveDoklady.ID_Mena, " & _
            "isnull(FILES.PocetPriloh,0) as PocetPriloh , " & _
            "				Uzivatele.set_ID_Stredisko as IDStredisko1 , " & _
            "				Uzivatele_2.set_ID_Stredisko  as IDStredisko2 , " & _
            "           '' as Ikona, " & _
            "           '' as Prilohy, " & _
            "           CASE WHEN ID_Druh=3 OR ID_Druh=4 " & _
            "           THEN " & _
            "                   CASE WHEN isnull(Podepsano,0)=0 THEN 'Nepodepsaný převod' " & _
            "                   ELSE " & _
            "                       CASE WHEN isnull(ID_Uzivatel,-1)=" & iIDUzivatel & " THEN 'Výdej - převod mezi pokladnami' " & _
            "                           ELSE 'Příjem - převod mezi pokladnami' " & _
            "                       END " & _
            "                   END " & _
            "           WHEN ID_Druh=6 " & _
            "           THEN " & _
            "                   CASE WHEN isnull(Podepsano,0)=0 THEN 'Nepodepsaná kontrola' " & _
            "                   ELSE " & _
            "                       'Kontrola pokladny'" & _
            "                   END " & _
            "           ELSE " & _
            "           isnull(DOKLADY_PrijmoveDoklady_Druhy.Nazev,'') " & _
            "           END as Druh_Pohybu, " & _
            "           DOKLADY_PrijmoveDoklady.Datum, " & _
            " DOKLADY_PrijmoveDoklady.Datum2 , " & _
            "           DOKLADY_PrijmoveDoklady.Cislo, " & _
            "           " & _
            "           CASE WHEN ID_Druh=1 OR (ID_Druh=4 AND isnull(DOKLADY_PrijmoveDoklady.Podepsano,0)=1 AND isnull(ID_Uzivatel,-1)<>" & iIDUzivatel & ") " & _
            "           THEN " & _
            "               DOKLADY_PrijmoveDoklady.Castka  " & _
            "           ELSE " & _
            "               NULL " & _
            "           END as Castka_Prijem , " & _
            "            CASE WHEN ID_Druh=2 OR (ID_Druh=4 AND isnull(DOKLADY_PrijmoveDoklady.Podepsano,0)=1 AND isnull(ID_Uzivatel,-1)=" & Me.iIDUzivatel & ") " & _
            "           THEN " & _
            "               DOKLADY_PrijmoveDoklady.Castka  " & _
            "           ELSE " & _
            "               NULL " & _
            "           END as Castka_Vydaj , " & _
            "            CASE WHEN ID_Druh=3 OR ID_Druh=4 " & _
            "           THEN " & _
            "               NULL " & _
            "           ELSE " & _
            "               DOKLADY_PrijmoveDoklady.Kurz " & _
            "           END as Kurz , " & _
            "           CASE WHEN ID_Druh=1 " & _
            "           THEN " & _
            "               DOKLADY_PrijmoveDoklady.Castka_Zakladni " & _
            "           ELSE " & _
            "               NULL " & _
            "           END as Castka_Prijem_Zakladni , " & _
            "            CASE WHEN ID_Druh=2 " & _
            "           THEN " & _
            "               DOKLADY_PrijmoveDoklady.Castka_Zakladni " & _
            "           ELSE " & _
            "               NULL " & _
            "           END as Castka_Vydaj_Zakladni , " & _
            "              " & _
            "           CASE WHEN isnull(ID_TypOdberatele,0) " & _
            "           > 0 THEN  ISNULL(Zamestnanci.Uzivatel, N'') + ISNULL(Uzivatele_2.Uzivatel, N'') " & _
            "           ELSE " & _
            "           std_NazevFirmy.Nazev_Firmy END AS Nazev_Firmy, " & _
            "            Uzivatele.Uzivatel, " & _
            "            DOKLADY_PrijmoveDoklady.DokladDodav AS Doklad_Dodavatele, " & _
            "            DOKLADY_PrijmoveDoklady.Ucel, " & _
            "            CASE WHEN isnull(DOKLADY_PrijmoveDoklady.Castka,0)>0 THEN abs(((100 / DOKLADY_PrijmoveDoklady.Castka ) * isnull(Prouctovani.Castka,0))) ELSE 0 END as Castka_Prouctovana , " & _
            "           CASE WHEN isnull(PrintedOnFiskal,0)=1 THEN 'Ano'ELSE 'Ne' END as PrintedOnFiskal , " & _
            "          ISNULL(PrintedOnFiskal,0) as PrintedOnFM " & _
            "FROM       DOKLADY_PrijmoveDoklady  " & _
            "           INNER JOIN  " & _
            "           v_UZIVATELE_Jmeno       Uzivatele  " & _
            "           ON DOKLADY_PrijmoveDoklady.ID_Uzivatel=Uzivatele.ID  " & _
            "           LEFT OUTER JOIN  " & _
            "           v_UZIVATELE_Jmeno       Uzivatele_2   " & _
            "           ON DOKLADY_PrijmoveDoklady.ID_Uzivatel_2 = Uzivatele_2.ID   " & _
            "           LEFT OUTER JOIN  " & _
            "           std_Uzivatele       Zamestnanci  " & _
            "           ON DOKLADY_PrijmoveDoklady.ID_Zamestnanec=Zamestnanci.ID  " & _
            "            " & _
            "           LEFT OUTER JOIN  " & _
            "           std_NazevFirmy  " & _
            "           ON DOKLADY_PrijmoveDoklady.ID_Kontakt = std_NazevFirmy.ID  " & _
            "                      " & _
            "                      " & _
            "           LEFT OUTER JOIN  " & _
            "           (SELECT Sum(Castka_Cizi) as Castka ,ID_Uhrada FROM (SELECT * FROM DOKLADY_Uhrady  with(nolock) WHERE ID_Uhrada_Typ=" & 2 & " OR ID_Uhrada_Typ=" & 20 & ") DTBL GROUP BY ID_Uhrada ) Prouctovani  " & _
            "           ON DOKLADY_PrijmoveDoklady.ID=Prouctovani.ID_Uhrada   " & _
            "                    " & _
            "             " & _
            "           LEFT OUTER JOIN   " & _
            "           DOKLADY_PrijmoveDoklady_Druhy  " & _
            "           ON DOKLADY_PrijmoveDoklady_Druhy.ID=DOKLADY_PrijmoveDoklady.ID_Druh  " & _
            "            " & _
            "                      " & _
            "           LEFT OUTER JOIN  " & _
            "           (SELECT Count(ID) as PocetPriloh, AttachDocID, AttachDocType FROM (SELECT * FROM FILES WHERE AttachDocType=" & 7 & " and isnull(deleted,0)=0 ) FILES GROUP BY AttachDocID, AttachDocType ) FILES " & _
            " ON DOKLADY_PrijmoveDoklady.ID=FILES.AttachDocID "


            ' Wrapping the inner query lets the outer WHERE filter on ID_Druh as a plain column of
            ' the derived table DTBL5.
            strSQL = "SELECT * from (" & strSQL & ") DTBL5 WHERE ID_Druh=1 OR ID_Druh=2 "

            ' The caption control adds its date-range and then its text-search conditions to the
            ' wrapped query, and each call takes the output of the one before it.
            strSQL = Me.IxlezaCaption2.SQL_GetDateQry(strSQL)
            strSQL = Me.IxlezaCaption2.SQL_GetTextQry(strSQL)

            ' Filtering on currency is done after the caption filters, so the combo's DataValue
            ' must hold a currency ID; NacistPokladny always leaves at least one item selected.
            strSQL = "SELECT * from (" & strSQL & ") DTBL5 WHERE ID_Mena=" & Me.CboMena.SelectedItem.DataValue & " "

            ' The sort is added last, outside every wrapper, because the derived tables above
            ' cannot carry an ORDER BY.
            strSQL = strSQL & "  ORDER BY Datum Desc"

            ' Loads in the background; Grd_OnAsyncLoadStart and Grd_OnAsyncLoadEnd disable and
            ' re-enable the controls around it and recompute the balances.
            Me.Grd.LoadDataAsync(strSQL, True, Me.ParentForm)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the four icon appearances to the grid layout only when they are missing, so calling it
    ''' from every InitializeRow creates them once and then only runs the Exists checks.
    ''' </summary>
    Private Sub CreateRowAppearances()
        If Grd.DisplayLayout.Appearances.Exists("sp_minus") = False Then
            Dim ap As New Infragistics.Win.Appearance("sp_minus")
            Grd.DisplayLayout.Appearances.Add(ap)
            ap.Image = My.Resources.minus_16
            ap.ImageHAlign = Infragistics.Win.HAlign.Center
            ap.ImageVAlign = Infragistics.Win.VAlign.Middle
        End If

        If Grd.DisplayLayout.Appearances.Exists("sp_plus") = False Then
            Dim ap As New Infragistics.Win.Appearance("sp_plus")
            Grd.DisplayLayout.Appearances.Add(ap)
            ap.Image = My.Resources.Plus_16
            ap.ImageHAlign = Infragistics.Win.HAlign.Center
            ap.ImageVAlign = Infragistics.Win.VAlign.Middle
        End If

        If Grd.DisplayLayout.Appearances.Exists("sp_info") = False Then
            Dim ap As New Infragistics.Win.Appearance("sp_info")
            Grd.DisplayLayout.Appearances.Add(ap)
            ap.Image = My.Resources.Info_16
            ap.ImageHAlign = Infragistics.Win.HAlign.Center
            ap.ImageVAlign = Infragistics.Win.VAlign.Middle
        End If

        If Grd.DisplayLayout.Appearances.Exists("sp_attach") = False Then
            Dim ap As New Infragistics.Win.Appearance("sp_attach")
            Grd.DisplayLayout.Appearances.Add(ap)
            ap.Image = My.Resources.attachment_16
            ap.ImageHAlign = Infragistics.Win.HAlign.Center
            ap.ImageVAlign = Infragistics.Win.VAlign.Middle
        End If
    End Sub

    ''' <summary>
    ''' Runs when the grid gets a new data source, so it is repeated after every reload and rebuilds
    ''' the captions, formats and summaries each time.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try



            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            e.Layout.Override.HeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).ColHeaderLines = 2


            ' Hides columns by position, and positions 0 to 10 match the key and helper columns at
            ' the start of the SELECT in Nacist. Adding or reordering columns there changes which
            ' columns get hidden.
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(5).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(6).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(7).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(8).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(9).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(10).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("PrintedOnFM").Hidden = True

            ' Most captions come from the translator by numeric key; a few use two keys joined by
            ' a newline, which needs the two header lines set above.
            Grd.DisplayLayout.Bands(0).Columns("Druh_Pohybu").Header.Caption = Translator.LocalizedString(144)
            Grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(145) & vbNewLine & Translator.LocalizedString(146)

            Grd.DisplayLayout.Bands(0).Columns("Datum2").Header.Caption = Translator.LocalizedString(147) & vbNewLine & Translator.LocalizedString(148)
            Grd.DisplayLayout.Bands(0).Columns("Cislo").Header.Caption = Translator.LocalizedString(149) & vbNewLine & Translator.LocalizedString(150)
            Grd.DisplayLayout.Bands(0).Columns("Castka_Prijem").Header.Caption = Translator.LocalizedString(277)
            Grd.DisplayLayout.Bands(0).Columns("Castka_Vydaj").Header.Caption = Translator.LocalizedString(278)
            Grd.DisplayLayout.Bands(0).Columns("Kurz").Header.Caption = Translator.LocalizedString(276)
            Grd.DisplayLayout.Bands(0).Columns("Castka_Prijem_Zakladni").Header.Caption = Translator.LocalizedString(279)
            Grd.DisplayLayout.Bands(0).Columns("Castka_Vydaj_Zakladni").Header.Caption = Translator.LocalizedString(280)
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Header.Caption = Translator.LocalizedString(152)
            Grd.DisplayLayout.Bands(0).Columns("Doklad_Dodavatele").Header.Caption = Translator.LocalizedString(153) & vbNewLine & Translator.LocalizedString(154)
            Grd.DisplayLayout.Bands(0).Columns("Castka_Prouctovana").Header.Caption = Translator.LocalizedString(155)
            Grd.DisplayLayout.Bands(0).Columns("PrintedOnFiskal").Header.Caption = "Tisk přes " & vbNewLine & "fiskální modul"

            ' The amount formats use a space as thousands separator with two decimals, the
            ' exchange rate uses four decimals and the posted percentage is shown as a whole
            ' number.
            Grd.DisplayLayout.Bands(0).Columns("Druh_Pohybu").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands(0).Columns("Datum2").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands(0).Columns("Cislo").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Castka_Prijem").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Vydaj").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Kurz").Format = "#0.0000"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Prijem_Zakladni").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Vydaj_Zakladni").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Doklad_Dodavatele").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Castka_Prouctovana").Format = "#0"
            Grd.DisplayLayout.Bands(0).Columns("Druh_Pohybu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Datum2").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Cislo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Castka_Prijem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Castka_Vydaj").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Kurz").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Castka_Prijem_Zakladni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Castka_Vydaj_Zakladni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Doklad_Dodavatele").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Castka_Prouctovana").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            Grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            Grd.DisplayLayout.Bands(0).ColHeaderLines = 2

            ' The summaries are cleared first because this handler runs again on every reload.
            ' After that, the two sums are reached by index 0 and 1, so the order of the Add calls
            ' must stay as it is.
            Grd.DisplayLayout.Bands(0).Summaries.Clear()
            Grd.DisplayLayout.Bands(0).Summaries.Add("1", _
              Infragistics.Win.UltraWinGrid.SummaryType.Sum, _
              Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Prijem"), _
              Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
            Grd.DisplayLayout.Bands(0).Summaries(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Summaries(0).DisplayFormat = "{0:# ### ##0.00}"

            Grd.DisplayLayout.Bands(0).Summaries.Add("2", _
              Infragistics.Win.UltraWinGrid.SummaryType.Sum, _
              Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Vydaj"), _
              Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
            Grd.DisplayLayout.Bands(0).Summaries(1).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Summaries(1).DisplayFormat = "{0:# ### ##0.00}"

            ' The footer shows "Celkem:" followed by the receipt and payout totals placed under
            ' their own columns.
            Grd.DisplayLayout.Bands(0).SummaryFooterCaption = "Celkem: "
            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.None

            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Dotted
            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.None

            ' Applies the user's saved grid layout stored under this key. The icon columns are set
            ' up after it, so their fixed width, position and empty caption override anything the
            ' saved layout holds for them.
            Me.IxlezaCaption2.GridLayout.LoadVzhled(Me.Grd, "ASDAJKSDJKS34654-s564794798aweruiwerasdf-sef-sdfwe-45gf-45-2-30_v2")
            ' Ikona and Prilohy are empty text columns from the query that only carry the images
            ' set in Grd_InitializeRow, so they are kept at a fixed 30-pixel width and cannot be
            ' filtered.
            Grd.DisplayLayout.Bands(0).Columns("Ikona").Header.VisiblePosition = 1
            Grd.DisplayLayout.Bands(0).Columns("Ikona").Width = 30
            Grd.DisplayLayout.Bands(0).Columns("Ikona").MaxWidth = 30
            Grd.DisplayLayout.Bands(0).Columns("Ikona").MinWidth = 30
            Grd.DisplayLayout.Bands(0).Columns("Ikona").Header.Caption = ""
            Grd.DisplayLayout.Bands(0).Columns("Ikona").AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
            Grd.DisplayLayout.Bands(0).Columns("Ikona").LockedWidth = True
            Grd.DisplayLayout.Bands(0).Columns("Ikona").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False

            Grd.DisplayLayout.Bands(0).Columns("Prilohy").Header.VisiblePosition = 2
            Grd.DisplayLayout.Bands(0).Columns("Prilohy").Width = 30
            Grd.DisplayLayout.Bands(0).Columns("Prilohy").MaxWidth = 30
            Grd.DisplayLayout.Bands(0).Columns("Prilohy").MinWidth = 30
            Grd.DisplayLayout.Bands(0).Columns("Prilohy").Header.Caption = ""
            Grd.DisplayLayout.Bands(0).Columns("Prilohy").AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
            Grd.DisplayLayout.Bands(0).Columns("Prilohy").LockedWidth = True
            Grd.DisplayLayout.Bands(0).Columns("Prilohy").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the icons for each row. ID_Druh 1 gets plus, 2 gets minus, 6 gets info, and 4 gets
    ''' minus when the row's user is the current user and plus otherwise. Other values get no icon.
    ''' The empty Catch discards any error raised while a row is styled.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            CreateRowAppearances()

            ' The cell value is joined with "" before Val, so a DBNull gives 0 and matches no
            ' branch.
            If Val(e.Row.Cells("ID_Druh").Value & "") = 1 Then
                e.Row.Cells("Ikona").Appearance = Grd.DisplayLayout.Appearances("sp_plus")
            ElseIf Val(e.Row.Cells("ID_Druh").Value & "") = 2 Then
                e.Row.Cells("Ikona").Appearance = Grd.DisplayLayout.Appearances("sp_minus")
            ElseIf Val(e.Row.Cells("ID_Druh").Value & "") = 6 Then
                e.Row.Cells("Ikona").Appearance = Grd.DisplayLayout.Appearances("sp_info")
            ElseIf Val(e.Row.Cells("ID_Druh").Value & "") = 4 Then

                If Val(e.Row.Cells("ID_Uzivatel").Value & "") = iIDUzivatel Then
                    e.Row.Cells("Ikona").Appearance = Grd.DisplayLayout.Appearances("sp_minus")
                Else
                    e.Row.Cells("Ikona").Appearance = Grd.DisplayLayout.Appearances("sp_plus")
                End If

            End If

            ' PocetPriloh cannot be NULL because the query uses isnull(...,0), so this shows the
            ' clip icon only for rows that have at least one attachment.
            If e.Row.Cells("PocetPriloh").Value <> 0 Then
                e.Row.Cells("Prilohy").Appearance = Grd.DisplayLayout.Appearances("sp_attach")
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Syncs the toolbar with the selection. Edit, Delete and the internal-document button need at
    ''' least one selected row. The fiscal-flag tools are shown only to supervisors, and only one of
    ''' them at a time, chosen by the first selected row's PrintedOnFM value. Visibility of the
    ''' coin-counter control follows the checked state of the Mincovka toggle.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Me.Grd.Selected.Rows.Count > 0 Then
            Me.IToolbar1.Tools("Edit").SharedProps.Enabled = True
            Me.IToolbar1.Tools("Delete").SharedProps.Enabled = True

            btnInterniDoklad.Enabled = True

            If Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
                ' Only the first selected row is checked, and the fiscal handlers in
                ' IToolbar1_ToolClick also act only on that row.
                If Val(Grd.Selected.Rows(0).Cells("PrintedOnFM").Value & "") = 1 Then
                    Me.IToolbar1.Tools("FiskalSetPrinted").SharedProps.Visible = False
                    Me.IToolbar1.Tools("FiskalUnSetPrinted").SharedProps.Visible = True
                Else
                    Me.IToolbar1.Tools("FiskalSetPrinted").SharedProps.Visible = True
                    Me.IToolbar1.Tools("FiskalUnSetPrinted").SharedProps.Visible = False
                End If
            Else
                Me.IToolbar1.Tools("FiskalSetPrinted").SharedProps.Visible = False
                Me.IToolbar1.Tools("FiskalUnSetPrinted").SharedProps.Visible = False
            End If

        Else



            btnInterniDoklad.Enabled = False

            Me.IToolbar1.Tools("Edit").SharedProps.Enabled = False
            Me.IToolbar1.Tools("Delete").SharedProps.Enabled = False
            Me.IToolbar1.Tools("FiskalSetPrinted").SharedProps.Visible = False
            Me.IToolbar1.Tools("FiskalUnSetPrinted").SharedProps.Visible = False

        End If

        ' The cast requires the Mincovka tool to be a StateButtonTool, and its Checked state is
        ' the only thing that controls the coin-counter's visibility.
        If CType(Me.IToolbar1.Tools("Mincovka"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked Then
            CtlMincovka1.Visible = True
        Else
            CtlMincovka1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation, deletes the selected document through the cash-document interface and
    ''' reloads only when that call reports success, so a refused delete leaves the grid as it was.
    ''' </summary>
    Private Sub Delete()
        Try
            If MsgboxTranslated("Opravdu odstranit vybraný pokladní doklad?", _
                MsgBoxStyle.YesNo + MsgBoxStyle.Question, Nothing, "") = MsgBoxResult.Yes Then
                If Core.NETCore.Pokladna.PokladniDoklad.GetInterface.Delete(Grd.SelectedID) Then
                    Nacist()
                End If
            End If


        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the currency combo with the currencies that have cash documents in the year of the
    ''' caption's DateTo, using the ID as value and Val_2 as text. When that year has no documents,
    ''' it adds the main trading currency from settings so that an item always exists to select.
    ''' </summary>
    Private Sub NacistPokladny()
        CboMena.Items.Clear()

        Dim cmd As New SqlClient.SqlCommand("SELECT " _
      & "    a_Ciselnik.ID, " _
      & "    a_Ciselnik.Val_1, " _
      & "    a_Ciselnik.Val_2, " _
      & "    a_Ciselnik.Val_3 " _
      & " FROM   " _
      & "    a_Ciselnik   JOIN   " _
      & "    (SELECT ID_Mena FROM DOKLADY_PrijmoveDoklady with (nolock)  WHERE Year(Datum)=" & IxlezaCaption2.DateTo.Year & " GROUP BY ID_Mena) Meny " _
      & "    ON Meny.ID_Mena=a_Ciselnik.ID ORDER BY   a_Ciselnik.ID", _
        NETCore.Database.Connection)

        ' The reader uses the shared connection and is released through Database.Close together
        ' with the command before the selection changes.
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader

        If dr.HasRows Then

            While dr.Read
                CboMena.Items.Add(Val(dr("ID") & ""), dr("Val_2") & "")
            End While
        Else
            ' The fallback item's text is built from two code-list entries of the main currency in
            ' the form "item1 - (item2)".
            CboMena.Items.Add(Core.Setting.SettingForMenaKurz.HlavniObchodniMena, Core.NETCore.Ciselniky.Ciselnik.GetItem(Core.Setting.SettingForMenaKurz.HlavniObchodniMena, 1) & " - (" & Core.NETCore.Ciselniky.Ciselnik.GetItem(Core.Setting.SettingForMenaKurz.HlavniObchodniMena, 2) & ")")
        End If

        NETCore.Database.Close(dr, cmd)
        ' Selecting index 0 raises CboMena_ValueChanged. That handler returns early on the first
        ' load because Loaded is still False, and on later calls it reloads the grid.
        Me.CboMena.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Fills the balance labels after each grid load. Stav is the balance for the whole year of
    ''' DateTo, while Obrat covers only DateFrom to DateTo, so the two differ whenever the period is
    ''' shorter than that year. The year balance also initialises the coin-counter control.
    ''' </summary>
    Private Sub GetStavPokladny()
        Dim Stav As Double = 0
        Dim Obrat As Double = 0

        Stav = Me.StavPokladnyFirmy(IxlezaCaption2.DateTo.Year, CboMena.SelectedItem.DataValue)

        Obrat = StavPokladnyFirmy(Me.IxlezaCaption2.DateFrom, Me.IxlezaCaption2.DateTo, CboMena.SelectedItem.DataValue)

        ' For the current year the final balance is labelled with today's date; for any other year
        ' it is labelled with 31 December of the year of DateTo.
        If IxlezaCaption2.DateTo.Year = Now.Year Then
            LblCaptZustatek.Text = "Konečný zůstatek (" & Format(Now, "dd.MM.yyyy") & ") :"
        Else
            LblCaptZustatek.Text = "Konečný zůstatek (" & Format(DateSerial(IxlezaCaption2.DateTo.Year, 12, 31), "dd.MM.yyyy") & ") :"
        End If

        ' The currency suffix is code-list item 4 for the selected currency ID.
        LblCelkem.Text = Format(Stav, "# ### ##0.00") & " " & Core.NETCore.Ciselniky.Ciselnik.GetItem(CInt(CboMena.SelectedItem.DataValue), 4)
        Me.txtObratZaObdobi.Text = Format(Obrat, "# ### ##0.00") & " " & Core.NETCore.Ciselniky.Ciselnik.GetItem(CInt(CboMena.SelectedItem.DataValue), 4)

        'Mincovka
        CtlMincovka1.InitControl(CInt(CboMena.SelectedItem.DataValue), Stav)
    End Sub

    ''' <summary>
    ''' Year balance of one currency, built from three scalar sums of Castka for ID_Druh 1, 2 and 9
    ''' in that year, combined as Prevod + Prijem - Vydej. For example, receipts 1000, payouts 300
    ''' and ID_Druh 9 sum 200 give 900. On any error the problem is reported and 0 is returned, and
    ''' the command is closed in every case.
    ''' </summary>
    Private ReadOnly Property StavPokladnyFirmy(ByVal Rok As Integer, ByVal IDMena As Integer) As Double
        Get
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = NETCore.Database.Connection
            Dim Prijem As Double = 0
            Dim Vydej As Double = 0
            Dim Prevod As Double = 0
            Dim Vysledek As Double


            Try
                cmd.CommandText = "SELECT " _
                & " Sum(isnull(Castka,0.00)) as Castka " _
                & "FROM " _
                & "   DOKLADY_PrijmoveDoklady with (nolock) " _
                & "WHERE " _
                & "   ID_Druh=1 and " _
                & "   ID_Mena=" & IDMena & " AND " _
                & "   Year(Datum)=" & Rok


                ' SUM over no rows returns NULL, and joining the scalar with "" turns it into a
                ' string before it is passed to cSysnum.
                Prijem = NETCore.Database.cSysnum(cmd.ExecuteScalar & "")

                cmd.CommandText = "SELECT " _
                & " Sum(isnull(Castka,0.00)) as Castka " _
                & "FROM " _
                & "   DOKLADY_PrijmoveDoklady with (nolock) " _
                & "WHERE " _
                & "   ID_Druh=2 and " _
                & "   ID_Mena=" & IDMena & " AND " _
                & "   Year(Datum)=" & Rok

                Vydej = NETCore.Database.cSysnum(cmd.ExecuteScalar & "")

                cmd.CommandText = "SELECT " _
                & " Sum(isnull(Castka,0.00)) as Castka " _
                & "FROM " _
                & "   DOKLADY_PrijmoveDoklady with (nolock) " _
                & "WHERE " _
                & "   ID_Druh=9 and " _
                & "   ID_Mena=" & IDMena & " AND " _
                & "   Year(Datum)=" & Rok


                Prevod = NETCore.Database.cSysnum(cmd.ExecuteScalar & "")

                ' ID_Druh 9 amounts are added unchanged, just as receipts are; only ID_Druh 2
                ' amounts are subtracted.
                Vysledek = Prevod + (Prijem - Vydej)

                Return Vysledek
            Catch ex As Exception
                NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
                Return 0
            Finally
                NETCore.Database.Close(cmd)
            End Try

        End Get
    End Property

    ''' <summary>
    ''' The same three-sum balance as the year overload, limited to a date range instead of a
    ''' calendar year. It is used for the period turnover label.
    ''' </summary>
    Private ReadOnly Property StavPokladnyFirmy(ByVal DatumOd As Date, ByVal DatumDo As Date, ByVal IDMena As Integer) As Double
        Get
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = NETCore.Database.Connection
            Dim Prijem As Double = 0
            Dim Vydej As Double = 0
            Dim Prevod As Double = 0
            Dim Vysledek As Double


            Try
                ' The range includes both end days, running from 00:00:00 on DatumOd through
                ' 23:59:59 on DatumDo. The dates are sent as dd.MM.yyyy text literals, so the
                ' server has to read them in that day-month order.
                cmd.CommandText = "SELECT " _
                & " Sum(isnull(Castka,0.00)) as Castka " _
                & "FROM " _
                & "   DOKLADY_PrijmoveDoklady with (nolock) " _
                & "WHERE " _
                & "   ID_Druh=1 and " _
                & "   ID_Mena=" & IDMena & " AND " _
                & "   Datum>='" & Format(DatumOd, "dd.MM.yyyy 00:00:00") & "' AND " _
                & "   Datum<='" & Format(DatumDo, "dd.MM.yyyy 23:59:59") & "' "


                Prijem = NETCore.Database.cSysnum(cmd.ExecuteScalar & "")

                cmd.CommandText = "SELECT " _
                & " Sum(isnull(Castka,0.00)) as Castka " _
                & "FROM " _
                & "   DOKLADY_PrijmoveDoklady with (nolock) " _
                & "WHERE " _
                & "   ID_Druh=2 and " _
                & "   ID_Mena=" & IDMena & " AND " _
                & "   Datum>='" & Format(DatumOd, "dd.MM.yyyy 00:00:00") & "' AND " _
                & "   Datum<='" & Format(DatumDo, "dd.MM.yyyy 23:59:59") & "' "

                Vydej = NETCore.Database.cSysnum(cmd.ExecuteScalar & "")

                cmd.CommandText = "SELECT " _
                & " Sum(isnull(Castka,0.00)) as Castka " _
                & "FROM " _
                & "   DOKLADY_PrijmoveDoklady with (nolock) " _
                & "WHERE " _
                & "   ID_Druh=9 and " _
                & "   ID_Mena=" & IDMena & " AND " _
                & "   Datum>='" & Format(DatumOd, "dd.MM.yyyy 00:00:00") & "' AND " _
                & "   Datum<='" & Format(DatumDo, "dd.MM.yyyy 23:59:59") & "' "

                Prevod = NETCore.Database.cSysnum(cmd.ExecuteScalar & "")

                ' The same combination as the year overload: ID_Druh 9 plus receipts minus
                ' payouts.
                Vysledek = Prevod + (Prijem - Vydej)

                Return Vysledek
            Catch ex As Exception
                NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
                Return 0
            Finally
                NETCore.Database.Close(cmd)
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Reloads the grid for the newly chosen currency, but only after the first full load.
    ''' </summary>
    Private Sub CboMena_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboMena.ValueChanged
        If Not Loaded Then Exit Sub
        Nacist()
    End Sub

    ''' <summary>
    ''' Dispatches the toolbar commands. The Add commands pass the selected currency and the current
    ''' user to the cash-document interface. Edit, Delete, ZmenaPokladnika and the fiscal-flag
    ''' commands act on the grid selection. Most commands that change data reload the grid
    ''' afterwards.
    ''' </summary>
    Private Sub IToolbar1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles IToolbar1.ToolClick
        Select Case (e.Tool.Key)
            Case "Edit"
                Core.NETCore.Pokladna.PokladniDoklad.GetInterface.Open(Grd.SelectedID)
            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(Me.Grd)
            Case "AddPrijem"
                Core.NETCore.Pokladna.PokladniDoklad.GetInterface.Add(CType(Me.CboMena.SelectedItem.DataValue, Integer), iIDUzivatel, False, Core.NETCore.Pokladna.Enums.TypPohybu.Prijem)
            Case "AddVydaj"
                Core.NETCore.Pokladna.PokladniDoklad.GetInterface.Add(CType(Me.CboMena.SelectedItem.DataValue, Integer), iIDUzivatel, False, Core.NETCore.Pokladna.Enums.TypPohybu.Vydej)
            Case "AddPrevod"
                Core.NETCore.Pokladna.PokladniDoklad.GetInterface.Add(CType(Me.CboMena.SelectedItem.DataValue, Integer), iIDUzivatel, False, Core.NETCore.Pokladna.Enums.TypPohybu.Prevod)
            Case "Delete"
                Delete()
            ' These menu keys, and mnNastroje and mn_PrepocetZustatku below, only open submenus or
            ' have nothing bound here, so they do nothing.
            Case "mnPopUp"
            Case "Aktualizovat"
                Nacist()
            Case "mnNastroje"


            ' Toggling the coin-counter button only needs the visibility refresh done in
            ' Set_Tlacitka.
            Case "Mincovka"
                Set_Tlacitka()
            Case "mn_PrepocetZustatku"
            Case "PocatecniStavy"
                ' The grid is reloaded only when the dialog closes with OK, and the form is
                ' disposed either way.
                Dim frm As New frmPrevodPS
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then Me.Nacist()
                frm.Dispose()

            Case "Print"
                ' The print dialog gets the year and month of the caption's DateTo, and the user
                ' ID goes through Tag before Nacist fills it.
                Dim UCPK As New Tisk_Pokladna(IxlezaCaption2.DateTo.Year, IxlezaCaption2.DateTo.Month)
                UCPK.Tag = iIDUzivatel
                UCPK.Nacist()
                UCPK.ShowDialog()
                UCPK.Dispose()

            Case "ZmenaPokladnika"

                ' Reassigning documents to another cash keeper is blocked for users who are not
                ' supervisors.
                If Not CurrentConnection.mdCurrent.User.IsSupervisor Then
                    MsgboxTranslated("Pro tuto činnost je potřeba oprávnění správce (SUPERVISOR).", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If

                Dim ID_User As Integer = Core.NETCore.Users.UI.List(-1, Core.NETCore.Users.Enums.UserTypes.Users, False, True)

                ' A result of 0 or less from the user picker is treated as a cancel and changes
                ' nothing, although the grid is reloaded anyway.
                If ID_User > 0 Then
                    Core.NETCore.Pokladna.PokladniDoklad.IDUzivatel(Grd.SelectedID) = ID_User
                End If

                Nacist()
            Case "FiskalSetPrinted"
                If MsgboxTranslated("Nastavit vybranému dokladu příznak ""Tisknuto přes fiskální modul""?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                    ' Writes the fiscal flag directly for the first selected row's ID and closes
                    ' the command even if the update fails. The reload then refreshes PrintedOnFM,
                    ' so Set_Tlacitka shows the opposite tool.
                    Dim cmdSetFiskalFlag As New SqlClient.SqlCommand("UPDATE DOKLADY_PrijmoveDoklady SET PrintedOnFiskal=1 WHERE ID=" & Val(Grd.Selected.Rows(0).Cells("ID").Value & ""), Core.NETCore.Database.Connection)
                    Try
                        cmdSetFiskalFlag.ExecuteNonQuery()
                    Finally
                        Core.NETCore.Database.Close(cmdSetFiskalFlag)
                    End Try
                    Nacist()
                End If
            Case "FiskalUnSetPrinted"
                ' Mirror of FiskalSetPrinted: it clears the flag for the first selected row and
                ' reloads.
                If MsgboxTranslated("Odstranit vybranému dokladu příznak ""Tisknuto přes fiskální modul""?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                    Dim cmdSetFiskalFlag As New SqlClient.SqlCommand("UPDATE DOKLADY_PrijmoveDoklady SET PrintedOnFiskal=0 WHERE ID=" & Val(Grd.Selected.Rows(0).Cells("ID").Value & ""), Core.NETCore.Database.Connection)
                    Try
                        cmdSetFiskalFlag.ExecuteNonQuery()
                    Finally
                        Core.NETCore.Database.Close(cmdSetFiskalFlag)
                    End Try
                    Nacist()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' A search from the caption rebuilds the query with its current date and text filters.
    ''' </summary>
    Private Sub IxlezaCaption2_OnSearch() Handles IxlezaCaption2.OnSearch
        Nacist()
    End Sub

    ''' <summary>
    ''' Runs when the asynchronous load finishes. It re-enables the controls disabled at load start,
    ''' then recomputes the balances and toolbar state for the new rows.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        Me.IToolbar1.Enabled = True
        Me.IxlezaCaption2.Enabled = True
        GetStavPokladny()
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Disables the toolbar and the caption so that no new search or action starts while a load is
    ''' running.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        Me.IToolbar1.Enabled = False
        Me.IxlezaCaption2.Enabled = False
    End Sub

    ''' <summary>
    ''' Opening a row from the grid does the same as the toolbar's Edit command.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Core.NETCore.Pokladna.PokladniDoklad.GetInterface.Open(Me.Grd.SelectedID)
    End Sub

    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub

    Private Sub btnFM_Click(sender As Object, e As System.EventArgs) Handles btnFM.Click
        ' The parent form is cast to IForm so the list can be shown as an MDI child; any other
        ' parent type makes the cast throw.
        CType(Me.ParentForm, Ixleza.Controls.IForm).ChildManager.ShowFormInMDI(New FMControlList)
    End Sub

    ''' <summary>
    ''' Links the selected cash rows to a newly created internal document. The user picks a document
    ''' type, the document is created, and then a payment record is created for each selected row,
    ''' after which the document is opened. Nothing is created when the type or the new document ID
    ''' comes back as 0 or less.
    ''' </summary>
    Private Sub btnInterniDoklad_Click(sender As System.Object, e As System.EventArgs) Handles btnInterniDoklad.Click
        If Me.Grd.Selected.Rows.Count = 0 Then
            MsgboxTranslated("Není vybrána žádná platba ke spárování.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        '-- choose the type of the doc
        Dim _DocTypeID As Integer = Core.NETCore.Doklady.Ostatni.InterniDokladUI.ShowListOfInternalDocTypes(-1)
        If _DocTypeID > 0 Then
            '-- create new doc
            Dim IDDoklad As Integer = Core.NETCore.Doklady.Ostatni.InterniDoklad.Create(_DocTypeID, "")
            '-- add payments
            If IDDoklad > 0 Then
                Try
                    ' Every selected row is processed, not just the first. Because the receipt and
                    ' payout columns are checked independently, a row that had both amounts would
                    ' produce two payment records.
                    For Each R As Infragistics.Win.UltraWinGrid.UltraGridRow In Me.Grd.Selected.Rows
                        ' Receipt amounts are recorded with the VydaneZalohovePlatby payment type,
                        ' while payout amounts below use PrijateZalohovePlatby. Both use the
                        ' combo's currency and the current time.
                        If Not IsDBNull(R.Cells("Castka_Prijem").Value) Then
                            Dim _money As Double = CType(R.Cells("Castka_Prijem").Value, Double)
                            Core.Uhrady.Uhrada.Create(IDDoklad, _
                                                 CType(R.Cells("ID").Value, Integer), _
                                                 Core.NETCore.Payments.Enums.PaymentDocTypes.VydaneZalohovePlatby, _
                                                 1, _
                                                 CType(Me.CboMena.SelectedItem.DataValue, Integer), _
                                                 _money, _
                                                 Now, _
                                                 "", _
                                                 False, _
                                                 -1, _
                                                 False)
                        End If

                        If Not IsDBNull(R.Cells("Castka_Vydaj").Value) Then
                            Dim _money As Double = CType(R.Cells("Castka_Vydaj").Value, Double)
                            Core.Uhrady.Uhrada.Create(IDDoklad, _
                                                 CType(R.Cells("ID").Value, Integer), _
                                                 Core.NETCore.Payments.Enums.PaymentDocTypes.PrijateZalohovePlatby, _
                                                 1, _
                                                 CType(Me.CboMena.SelectedItem.DataValue, Integer), _
                                                 _money, _
                                                 Now, _
                                                 "", _
                                                 False, _
                                                 -1, _
                                                 False)
                        End If
                    Next
                    ' The new document is opened only after every payment is created. An error in
                    ' any row skips the opening and is passed to the error handler, and payments
                    ' created before the error stay in place.
                    Core.NETCore.Doklady.UniversalController.Open(IDDoklad)
                Catch ex As Exception
                    NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
                End Try
            End If
        End If
    End Sub
End Class
