' Shows the accounting journal (UCTO_Denik) in a grid, either row by row or summed per document
' and account pair, filtered by year and month or by a date range, optionally by an account group,
' and by the search columns. The Nacist overloads set the period and group, then build one SQL
' string in layers: each filter wraps the previous query as a derived table, and the result goes
' to the grid's asynchronous loader. Load start and end events lock and unlock the controls, while
' layout and row events style the columns and mark locked or operation rows. The toolbar drives
' add, edit, delete, export and reload, and every change ends in a fresh Nacist. iShowSummary and
' iSkupina are shared state read by the query, the caption and the buttons, so they must be set
' before Nacist runs.
Imports Core
Imports Ixleza
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Public Class DenikUcetnichOperaci
    ''' <summary>
    ''' Backing field for ShowSummary; False means the detailed journal with one grid row per
    ''' UCTO_Denik record.
    ''' </summary>
    Dim iShowSummary As Boolean = False
    ''' <summary>
    ''' Must be set before calling a Nacist overload, because the caption, the GROUP BY wrapper and
    ''' the Edit/Delete buttons all read it; the setter itself refreshes nothing, so the buttons
    ''' only follow the new value on the next Set_Tlacitka call (load end, selection change or
    ''' option change).
    ''' </summary>
    Public Property ShowSummary() As Boolean
        Get
            Return iShowSummary
        End Get
        Set(ByVal value As Boolean)
            iShowSummary = value
        End Set
    End Property

    ''' <summary>
    ''' Account group prefix; empty means all groups, while a 3- or 6-character value filters the
    ''' journal and blanks amounts on the side whose account does not start with it.
    ''' </summary>
    Dim iSkupina As String = ""

    ''' <summary>
    ''' Prepares the filters but loads nothing; the caller must invoke one of the Nacist overloads
    ''' or use the reload/search controls.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Periody.UI.SeznamRoku(cboRok, Now.Year, False)
        ' Fills the period combos with the current year and month; Nacist later reads their
        ' SelectedItem.DataValue.
        Periody.UI.SeznamMesicu(cboMesic, Now.Month, True, False)

        ' Default date range is the last month up to now, used only when the date option
        ' (optDatum) is checked.
        DTFrom.Value = Now.AddMonths(-1)
        DTTo.Value = Now

        ' The second argument of each search column must match a column name produced by the
        ' journal query, since the search filter is applied to the wrapped query text in Nacist.
        Me.IxlezaCaptionSublist1.AddSearchColumn("Účet MD", "UCT_MD")
        Me.IxlezaCaptionSublist1.AddSearchColumn("Účet DL", "UCT_DL")
        Me.IxlezaCaptionSublist1.AddSearchColumn("Název účtu MD", "NazevMD")
        Me.IxlezaCaptionSublist1.AddSearchColumn("Název účtu DL", "NazevDL")
        Me.IxlezaCaptionSublist1.AddSearchColumn("Zodpovědná osoba", "Osoba")
        Me.IxlezaCaptionSublist1.AddSearchColumn("Číslo dokladu", "Vazba_Cislo")
        Me.IxlezaCaptionSublist1.AddSearchColumn("Číslo doladu (interní)", "Vazba_CisloInterni")

        ' Runs before any data exists, so in detailed mode Edit and Delete start disabled because
        ' no row is selected.
        Set_Tlacitka()

    End Sub

    ''' <summary>
    ''' Selects the given year and month in the combos, stores the account group for the query and
    ''' sets the window caption. Only the combos change, so if optDatum is checked the date range
    ''' still decides which rows load.
    ''' </summary>
    Public Overloads Sub Nacist(ByVal UCTRok As Integer, ByVal UCTMesic As Integer, ByVal Skupina As String)

        Periody.UI.SeznamRoku(cboRok, UCTRok, False)
        Periody.UI.SeznamMesicu(cboMesic, UCTMesic, False, False)
        iSkupina = Skupina

        ' ShowSummary is read here, so it has to be assigned before this overload is called for
        ' the caption to match the loaded data.
        If ShowSummary = False Then
            Me.Text = "Účetní deník (podrobný) - skupina : " & iSkupina & ", účetní rok : " & UCTRok
        Else
            Me.Text = "Účetní deník (sumární) - skupina : " & iSkupina & ", účetní rok : " & UCTRok
        End If

        Me.Nacist()

    End Sub

    ''' <summary>
    ''' Same as the three-argument overload but clears iSkupina, so every account group is loaded
    ''' and amounts are never blanked.
    ''' </summary>
    Public Overloads Sub Nacist(ByVal UCTRok As Integer, ByVal UCTMesic As Integer)

        Periody.UI.SeznamRoku(cboRok, UCTRok, False)
        Periody.UI.SeznamMesicu(cboMesic, UCTMesic, False, False)
        iSkupina = ""

        If ShowSummary = False Then
            Me.Text = "Účetní deník (podrobný) - skupina : <všechny skupiny>, účetní rok : " & UCTRok
        Else
            Me.Text = "Účetní deník (sumární) - skupina : <všechny skupiny>, účetní rok : " & UCTRok
        End If

        Me.Nacist()

    End Sub

    ''' <summary>
    ''' Builds the journal query from the current state and starts an asynchronous grid load. Layers
    ''' are applied in this order: base select, account-group filter, period filter (date range or
    ''' year/month), search filter, and, in summary mode, the GROUP BY wrapper. Any exception while
    ''' building is passed to the shared error handler, and then no load starts.
    ''' </summary>
    Public Overloads Sub Nacist()
        Try

            ' Doubles apostrophes so the group text can sit inside the SQL string literals used
            ' below.
            Dim SkupinaSql As String = Replace(iSkupina, "'", "''")

            ' Base select over UCTO_Denik. MD and DL account names come from UCTO_Predkontace,
            ' joined on characters 9 to 14 of each account column. When a group is set, an amount
            ' is kept only on the side whose raw account starts with the group. For example, with
            ' group 501 a row debiting 501100 and crediting 211000 keeps its MD amount and gets
            ' NULL as its DL amount. When ID_Typ is 6, the linked-document columns come from
            ' DOKLADY_Prijemky and DOKLADY_CIS_DruhPohybu instead of DOKLADY. Ikona and IkonaZamek
            ' are empty placeholders that InitializeRow fills with images.
            Dim qry As String = "" & _
            "SELECT" & _
            "		UCTO_Denik.ID, " & _
            "			UCTO_Denik.ID_Doklad , " & _
            "			UCTO_Denik.Uzamceno , " & _
            "			ID_TypOperace, " & _
            "			'' as Ikona, " & _
            "			'' as IkonaZamek , " & _
            "			month(UCTO_Denik.Datum) as UCTMesic , " & _
            "			year(UCTO_Denik.Datum) as UCTRok, " & _
            "			UCTO_Denik.Datum, " & _
            "			UCTO_Denik.UCT_MD_Raw as UCT_MD , " & _
            "			UCTO_PredkontaceMD.Nazev as NazevMD , " & _
            "			CASE WHEN len('" & SkupinaSql & "') > 0 THEN CASE WHEN UCTO_Denik.UCT_MD_Raw Like '" & SkupinaSql & "%' THEN UCTO_Denik.UCT_MD_Castka ELSE NULL END ELSE UCTO_Denik.UCT_MD_Castka END as UCT_MD_Castka  , " & _
            "			UCTO_Denik.UCT_DL_Raw as UCT_DL , " & _
            "			UCTO_PredkontaceDL.Nazev as NazevDL,  " & _
            "			CASE WHEN len('" & SkupinaSql & "') > 0 THEN CASE WHEN UCTO_Denik.UCT_DL_Raw Like '" & SkupinaSql & "%' THEN UCTO_Denik.UCT_DL_Castka ELSE NULL END ELSE UCTO_Denik.UCT_DL_Castka END as UCT_DL_Castka  , " & _
            "			CASE WHEN ID_TypOperace>0 THEN UCTO_Denik_CIS_TypyOperaci.Nazev ELSE UCTO_Denik_CIS_TypyPolozek.Nazev END as TypVazby , " & _
            "			CASE WHEN UCTO_Denik.ID_Typ=" & 6 & " THEN isnull(DOKLADY_CIS_DruhPohybu.Nazev,'') ELSE  isnull(DOKLADY_CIS_Typy.Nazev,'') END as Vazba_Typ , " & _
            "			CASE WHEN UCTO_Denik.ID_Typ=" & 6 & " THEN '' ELSE  isnull(DOKLADY_CIS_Druhy.Nazev,'') END as Vazba_Druh , " & _
            "			CASE WHEN UCTO_Denik.ID_Typ=" & 6 & " THEN isnull(DOKLADY_Prijemky.Cislo,'') ELSE  isnull(DOKLADY.Cislo_Dokladu,'---') END as Vazba_Cislo , " & _
            "			isnull(DOKLADY.Cislo_Interni,'---') as Vazba_CisloInterni, " & _
            "			CASE WHEN UCTO_Denik.ID_Typ=" & 6 & " THEN '---' ELSE  a_Ciselnik_CIS_SkupinyStatu.Nazev END as Lokace , " & _
            "			v_UZIVATELE_Jmeno.Uzivatel as Osoba, " & _
            "			CASE WHEN  isnull(pocitatvpocatecnimstavu,0)=1 THEN 'ANO' ELSE 'NE' END as PocitatDoPocStavu,     " & _
            "       DOKLADY.Poznamka,   " & _
            "			UCTO_Denik.Text as PopisPolozky " & _
            "FROM		UCTO_Denik   with (nolock) " & _
            "       LEFT OUTER JOIN " & _
            "       UCTO_Predkontace UCTO_PredkontaceMD with (nolock) " & _
            "       ON UCTO_PredkontaceMD.Cislo=SUBSTRING(UCT_MD,9,6) " & _
            "       LEFT OUTER JOIN " & _
            "       UCTO_Predkontace UCTO_PredkontaceDL with (nolock) " & _
            "       ON UCTO_PredkontaceDL.Cislo=SUBSTRING(UCT_DL,9,6) " & _
            "                                                                  " & _
            "LEFT OUTER JOIN                     " & _
            "                       DOKLADY  with (nolock) ON UCTO_Denik.ID_Doklad=DOKLADY.ID " & _
            "                    " & _
            "LEFT OUTER JOIN                     " & _
            "                       DOKLADY_CIS_Typy with (nolock) ON DOKLADY.ID_TypDokladu=DOKLADY_CIS_Typy.ID " & _
            "                    " & _
            "LEFT OUTER JOIN                     " & _
            "                       DOKLADY_CIS_Druhy with (nolock) ON DOKLADY.ID_DruhDokladu=DOKLADY_CIS_Druhy.ID " & _
            "                                                                               " & _
            "LEFT OUTER JOIN                     " & _
            "                       UCTO_Denik_CIS_TypyPolozek ON UCTO_Denik_CIS_TypyPolozek.ID=UCTO_Denik.ID_Typ " & _
            "                                                                        		       " & _
            "LEFT OUTER JOIN                     " & _
            "                       DOKLADY_Prijemky  with (nolock) ON UCTO_Denik.ID_Prijemka=DOKLADY_Prijemky.ID " & _
            "                    " & _
            "LEFT OUTER JOIN                     " & _
            "                       DOKLADY_CIS_DruhPohybu with (nolock) ON DOKLADY_Prijemky.ID_Typ=DOKLADY_CIS_DruhPohybu.ID " & _
            "                           " & _
            "LEFT OUTER JOIN                     " & _
            "                       v_UZIVATELE_Jmeno with (nolock) ON v_UZIVATELE_Jmeno.ID=UCTO_Denik.UD_Uzivatel " & _
            "                    " & _
            "LEFT JOIN " & _
            "        UCTO_Denik_CIS_TypyOperaci with (nolock) ON isnull(UCTO_Denik.ID_TypOperace,-1) = UCTO_Denik_CIS_TypyOperaci.ID               " & _
            "LEFT JOIN" & _
            "        v_KONTAKTY_Nazev with (nolock) ON DOKLADY.ID_Kontakt=v_KONTAKTY_Nazev.ID " & _
            "       LEFT JOIN " & _
            "       SYSTEM_Kontakty with (nolock) ON DOKLADY.ID_Kontakt=SYSTEM_Kontakty.ID               " & _
            "LEFT JOIN " & _
            "        a_Ciselnik_Staty_Skupiny with (nolock) ON a_Ciselnik_Staty_Skupiny.ID_Stat = SYSTEM_Kontakty.Stat " & _
            "       LEFT JOIN " & _
            "       a_Ciselnik_CIS_SkupinyStatu with (nolock) ON a_Ciselnik_Staty_Skupiny.ID_Skupina=a_Ciselnik_CIS_SkupinyStatu.ID        " & _
            "			"


            ' optDatum decides between the explicit date range and the year/month combos; the two
            ' options are exclusive, as Set_Tlacitka enables only the panel of the checked one.
            Dim SimetriePodleData As Boolean = optDatum.Checked

            Dim qrySkupina As String = ""

            ' Only group lengths 3 and 6 produce a WHERE clause; any other non-empty length still
            ' wraps the query with no row filter, while the CASE expressions above keep blanking
            ' the amounts of non-matching sides.
            If iSkupina <> "" Then
                ' A 3-character group compares the first 3 characters of either account, so a row
                ' is kept if its MD or its DL account falls in the group.
                If Len(iSkupina) = 3 Then
                    qrySkupina = "WHERE    SUBSTRING(UCT_MD,1,3)='" & SkupinaSql & "' OR" & _
                                 "            SUBSTRING(UCT_DL,1,3)='" & SkupinaSql & "' "
                ElseIf Len(iSkupina) = 6 Then
                    qrySkupina = "WHERE    SUBSTRING(UCT_MD,1,6)='" & SkupinaSql & "' OR" & _
                                 "            SUBSTRING(UCT_DL,1,6)='" & SkupinaSql & "' "
                End If

                ' Wrapping as a derived table lets the filter use the aliased output columns
                ' UCT_MD and UCT_DL instead of the table's own columns.
                qry = "SELECT * from (" & qry & ") DTBL1 " & qrySkupina
            End If

            If SimetriePodleData Then
                ' Inclusive range from the start of the DTFrom day to 23:59:59 of the DTTo day,
                ' compared against the journal Datum.
                qry = "SELECT * from (" & qry & ") DTBL1 WHERE     Datum >=' " & Format(DTFrom.Value, "dd.MM.yyyy") & " 00:00:00' AND" & _
                                                            "  Datum <=' " & Format(DTTo.Value, "dd.MM.yyyy") & " 23:59:59' "
            Else
                ' Year filter built from the computed UCTRok column of the derived table.
                qry = "SELECT * from (" & qry & ") DTBL1  WHERE    UCTRok=" & cboRok.SelectedItem.DataValue
                ' A month DataValue above 0 narrows the year query to one month; for example,
                ' month 3 wraps it again with UCTRok and UCTMesic = 3, while 0 or less leaves the
                ' whole year.
                If cboMesic.SelectedItem.DataValue > 0 Then
                    qry = "SELECT * from (" & qry & ") DTBL1 WHERE    UCTRok=" & cboRok.SelectedItem.DataValue & " AND " & _
                                                                    " UCTMesic=" & cboMesic.SelectedItem.DataValue
                End If
            End If

            ' Passes the filtered query through the caption sublist, whose returned text replaces
            ' qry; this is the point where the search columns registered in the constructor come
            ' into play.
            qry = Me.IxlezaCaptionSublist1.SQL_GetTextQry(qry)

            ' Summary mode groups by every output column except ID, Poznamka and the two amounts,
            ' and sums the amounts. Journal rows that share the document, date, accounts, link and
            ' user collapse into one grid row, and their amounts add up.
            If ShowSummary Then

                ' Poznamka is returned as an empty constant so the grid still finds the column it
                ' hides and captions in InitializeLayout.
                qry = " SELECT " & _
                         "         ID_Doklad , " & _
                         "       Uzamceno , " & _
                         "       ID_TypOperace, " & _
                         "       Ikona, " & _
                         "       IkonaZamek , " & _
                         "       UCTMesic , " & _
                         "       UCTRok, " & _
                         "       Datum, " & _
                         "       UCT_MD , " & _
                         "       NazevMD , " & _
                         "       sum(UCT_MD_Castka) as UCT_MD_Castka  , " & _
                         "       UCT_DL , " & _
                         "       NazevDL,  " & _
                         "       sum(UCT_DL_Castka) as UCT_DL_Castka,  " & _
                         "       TypVazby , " & _
                         "       Vazba_Typ , " & _
                         "       Vazba_Druh , " & _
                         "       Vazba_Cislo , " & _
                         "       Vazba_CisloInterni, " & _
                         "       Lokace, " & _
                         "       Osoba,  " & _
                         "       '' AS Poznamka, " & _
                         "       PocitatDoPocStavu" & _
                         " FROM  (" & qry & ") DTBL" & _
                         " GROUP BY  ID_Doklad , " & _
                         "          Uzamceno , " & _
                         "          ID_TypOperace, " & _
                         "          Ikona, " & _
                         "          IkonaZamek , " & _
                         "          UCTMesic , " & _
                         "          UCTRok, " & _
                         "          Datum, " & _
                         "          UCT_MD , " & _
                         "          NazevMD , " & _
                         "          UCT_DL , " & _
                         "          NazevDL,   " & _
                         "          TypVazby , " & _
                         "          Vazba_Typ , " & _
                         "          Vazba_Druh , " & _
                         "          Vazba_Cislo , " & _
                         "          Vazba_CisloInterni, " & _
                         "          Lokace, " & _
                         "          Osoba,  " & _
                         "          PocitatDoPocStavu "

                ' Summary rows carry no ID column, so "*" is passed as the last argument instead
                ' of "ID".
                Me.Grd.LoadDataAsync(qry, True, Me.ParentForm, "Datum", "*")

            Else
                ' The detailed load passes "ID" as the last argument; Delete and the edit path
                ' rely on that ID column being present.
                Me.Grd.LoadDataAsync(qry, True, Me.ParentForm, "Datum", "ID")
            End If


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Formats the journal grid whenever the layout is initialised. It hides the technical columns,
    ''' sets captions, alignment, fonts, widths and number formats, adds footer sums for both amount
    ''' columns, then applies the saved layout and finally fixes the two icon columns.
    ''' </summary>
    Private Sub Grd_Ukoly_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Bands(0).ColHeaderLines = 2
        e.Layout.Bands.Item(0).ColHeadersVisible = True
        ' Hides by position. In the detailed query the first four columns are ID, ID_Doklad,
        ' Uzamceno and ID_TypOperace, while in the summary query they are ID_Doklad, Uzamceno,
        ' ID_TypOperace and Ikona, so reordering either SELECT list changes which columns
        ' disappear.
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item(0).Hidden = True
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item(1).Hidden = True
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item(2).Hidden = True
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item(3).Hidden = True
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("NazevMD").Hidden = True
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("NazevDL").Hidden = True
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("Poznamka").Hidden = True
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("Ikona").Header.Caption = ""
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("IkonaZamek").Header.Caption = ""
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("Datum").Header.Caption = "Datum"
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("UCT_MD").Header.Caption = "MD"

        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("UCT_MD_Castka").Header.Caption = "MD částka"

        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("UCT_DL").Header.Caption = "DL"

        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("UCT_DL_Castka").Header.Caption = "DL částka"
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("NazevMD").Header.Caption = "MD název"
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("NazevDL").Header.Caption = "DL název"
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("UCTMesic").Header.Caption = "Měsíc"
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("UCTRok").Header.Caption = "Rok"

        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("Vazba_Typ").Header.Caption = "Typ dokladu"
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("Vazba_Druh").Header.Caption = "Druh dokladu"
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("Vazba_Cislo").Header.Caption = "Číslo dokladu"
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("Vazba_CisloInterni").Header.Caption = "Číslo interní"

        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("TypVazby").Header.Caption = "Typ spojení"

        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("Osoba").Header.Caption = "Uživatel"

        ' A two-line caption fits because ColHeaderLines was set to 2 at the start of this
        ' handler.
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("PocitatDoPocStavu").Header.Caption = "Počítat jako" & vbCrLf & "počáteční stav"
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("Poznamka").Header.Caption = "Poznámka"


        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("Datum").CellAppearance.TextHAlign = HAlign.Left
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("UCT_MD").CellAppearance.TextHAlign = HAlign.Center
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("UCT_MD_Castka").CellAppearance.TextHAlign = HAlign.Right
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("UCT_DL").CellAppearance.TextHAlign = HAlign.Center
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("UCT_DL_Castka").CellAppearance.TextHAlign = HAlign.Right
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("PocitatDoPocStavu").CellAppearance.TextHAlign = HAlign.Center
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("Poznamka").CellAppearance.TextHAlign = HAlign.Center

        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("UCT_MD").CellAppearance.FontData.SizeInPoints = 10
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("UCT_MD").CellAppearance.FontData.Name = "Arial"
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("UCT_MD").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("UCT_DL").CellAppearance.FontData.SizeInPoints = 10
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("UCT_DL").CellAppearance.FontData.Name = "Arial"
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("UCT_DL").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("TypVazby").CellAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("TypVazby").CellAppearance.ForeColor = Color.DarkGray
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("Vazba_Typ").CellAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("Vazba_Typ").CellAppearance.ForeColor = Color.DarkGray
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("Vazba_Typ").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("Vazba_Typ").CellAppearance.FontData.Name = "Arial"
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("Vazba_Typ").CellAppearance.FontData.SizeInPoints = 10

        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("Ikona").Width = 35
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("IkonaZamek").Width = 35
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("Datum").Width = 80
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("UCT_MD").Width = 80
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("UCT_MD_Castka").Width = 80
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("UCT_DL").Width = 80
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("UCT_DL_Castka").Width = 80

        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("NazevMD").Width = 250
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("NazevDL").Width = 250
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("UCTMesic").Width = 40
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("UCTRok").Width = 40

        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("TypVazby").Width = 180

        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("Vazba_Typ").Width = 110
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("Vazba_Druh").Width = 110
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("Vazba_Cislo").Width = 110
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("Vazba_CisloInterni").Width = 110

        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("Osoba").Width = 150

        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("Datum").Format = "dd.MM.yyyy"
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("UCT_MD").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        ' Both amount columns and their footer sums share this number format so totals line up
        ' with the cells.
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("UCT_MD_Castka").Format = "# ### ##0.00"

        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("UCT_DL").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Me.Grd.DisplayLayout.Bands.Item(0).Columns.Item("UCT_DL_Castka").Format = "# ### ##0.00"


        ' Clearing first keeps repeated layout initialisation from stacking sums, and it makes the
        ' two summaries added next indexes 0 and 1 for the appearance lines below.
        Me.Grd.DisplayLayout.Bands(0).Summaries.Clear()
        Me.Grd.DisplayLayout.Bands(0).Summaries.Add("1", SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("UCT_MD_Castka"), SummaryPosition.UseSummaryPositionColumn)
        Me.Grd.DisplayLayout.Bands(0).Summaries.Add("2", SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("UCT_DL_Castka"), SummaryPosition.UseSummaryPositionColumn)

        Me.Grd.DisplayLayout.Bands(0).Summaries(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.Grd.DisplayLayout.Bands(0).Summaries(1).Appearance.TextHAlign = Infragistics.Win.HAlign.Right

        Me.Grd.DisplayLayout.Bands(0).Summaries(0).DisplayFormat = "{0:# ### ##0.00}"
        Me.Grd.DisplayLayout.Bands(0).Summaries(1).DisplayFormat = "{0:# ### ##0.00}"

        Me.Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooter = UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryValue = UIElementBorderStyle.Dotted
        Me.Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooterCaption = UIElementBorderStyle.None
        ' Also registers the two amount sums with the grid's own summary list, in addition to the
        ' band summaries above.
        Me.Grd.SummariesAdd(SummaryType.Sum, "UCT_MD_Castka", Core.IxleZaGrid.SummaryField.SummaryFormat.Default)
        Me.Grd.SummariesAdd(SummaryType.Sum, "UCT_DL_Castka", Core.IxleZaGrid.SummaryField.SummaryFormat.Default)

        ' Applies the layout stored under this key; the settings that follow are made after it, so
        ' they take effect last.
        IxlezaCaptionSublist1.GridLayout.LoadVzhled(Grd, "DENIK_UCETNICH_OPERACI_HLAVNI__V_7_1_294")

        ' The icon columns get a fixed 30-pixel width and positions 1 and 2, with no filtering or
        ' sort indicator, and only a header image in place of a caption.
        With e.Layout.Bands(0)

            .Columns("Ikona").Header.Caption = ""
            .Columns("Ikona").Header.Appearance.Image = My.Resources.Document_Disabled16
            .Columns("Ikona").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .Columns("Ikona").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
            .Columns("Ikona").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .Columns("Ikona").SortIndicator = UltraWinGrid.SortIndicator.None
            .Columns("Ikona").Header.VisiblePosition = 1
            .Columns("Ikona").LockedWidth = True
            .Columns("Ikona").Width = 30
            .Columns("Ikona").MinWidth = 30
            .Columns("Ikona").MaxWidth = 30

            .Columns("IkonaZamek").Header.Caption = ""
            .Columns("IkonaZamek").Header.Appearance.Image = My.Resources.lock_16
            .Columns("IkonaZamek").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .Columns("IkonaZamek").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
            .Columns("IkonaZamek").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .Columns("IkonaZamek").SortIndicator = UltraWinGrid.SortIndicator.None
            .Columns("IkonaZamek").Header.VisiblePosition = 2
            .Columns("IkonaZamek").LockedWidth = True
            .Columns("IkonaZamek").Width = 30
            .Columns("IkonaZamek").MinWidth = 30
            .Columns("IkonaZamek").MaxWidth = 30

        End With


    End Sub

    ''' <summary>
    ''' Styles each row as it is initialised, using named appearances that are created once per
    ''' layout and then reused by every row.
    ''' </summary>
    Private Sub Grd_Ukoly_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

            ' The existence check means each appearance is built only for the first row, not again
            ' for every row that follows.
            If Me.Grd.DisplayLayout.Appearances.Exists("LockInfo") = False Then
                Dim AppLock As New Appearance("LockInfo")
                Me.Grd.DisplayLayout.Appearances.Add(AppLock)
                AppLock.Image = My.Resources.lock_16
            End If

            If Me.Grd.DisplayLayout.Appearances.Exists("OpType") = False Then
                Dim AppType As New Appearance("OpType")
                Me.Grd.DisplayLayout.Appearances.Add(AppType)
                AppType.Image = My.Resources.clockhistory_16
            End If

            If Me.Grd.DisplayLayout.Appearances.Exists("OpTypeStandard") = False Then
                Dim AppType As New Appearance("OpTypeStandard")
                Me.Grd.DisplayLayout.Appearances.Add(AppType)
                AppType.Image = My.Resources.Document_16
            End If

            If Me.Grd.DisplayLayout.Appearances.Exists("RowBG1") = False Then
                Dim AppBG1 As New Appearance("RowBG1")
                Me.Grd.DisplayLayout.Appearances.Add(AppBG1)
                AppBG1.BackColor = Color.LightCyan
            End If

            ' Appending "" and calling Val turns a NULL cell into 0, so only an Uzamceno value of
            ' 1 counts as locked; such rows get the lock icon and the light cyan background.
            If Val(e.Row.Cells.Item("Uzamceno").Value & "") = 1 Then
                Dim app As Appearance = Me.Grd.DisplayLayout.Appearances.Item("LockInfo")
                e.Row.Cells("IkonaZamek").Appearance = app

                e.Row.CellAppearance = Me.Grd.DisplayLayout.Appearances.Item("RowBG1")
            End If

            ' A positive operation type shows the clock icon and also the cyan background, while
            ' 0, negative or NULL values show the plain document icon and keep the row's
            ' background unchanged.
            If Val(e.Row.Cells.Item("ID_TypOperace").Value & "") > 0 Then
                Dim app As Appearance = Me.Grd.DisplayLayout.Appearances.Item("OpType")
                e.Row.Cells("Ikona").Appearance = app

                e.Row.CellAppearance = Me.Grd.DisplayLayout.Appearances.Item("RowBG1")
            Else
                Dim app As Appearance = Me.Grd.DisplayLayout.Appearances.Item("OpTypeStandard")
                e.Row.Cells("Ikona").Appearance = app
            End If


        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Syncs the toolbar and period panels with the current mode and selection; it is called from
    ''' the constructor, after each load, and on every selection or option change.
    ''' </summary>
    Private Sub Set_Tlacitka()

        If ShowSummary = False Then

            ' In detailed mode Edit and Delete need at least one selected row.
            If Me.Grd.Selected.Rows.Count = 0 Then
                'VYPINA ZA NEMA ZADNY ROW KTERY VYBER
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False

                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            Else
                'Zapina zase za mame vybrano neco
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True

                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            End If

            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Visible = True
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Visible = True
        Else
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False

            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Visible = False
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Visible = False
        End If

        ' Only the panel of the chosen period option is enabled, matching the optDatum test in
        ' Nacist.
        If optRok.Checked Then
            pnObdobi.Enabled = True
            pnDatum.Enabled = False
        Else
            pnObdobi.Enabled = False
            pnDatum.Enabled = True
        End If

    End Sub


    ''' <summary>
    ''' Dispatches toolbar commands by tool key; several keys have no action here.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Dim Index As String = e.Tool.Key

        Select Case Index
            Case "Add"
                Add()
            Case "Edit"
                Edit()
            Case "Delete"
                Delete()

            ' mn_Refresh and Aktualizovat both just reload with the current filters.
            Case "mn_Refresh"

                Me.Nacist()

            Case "Export"
                NETCore.Exporting.DataExporter.ExportGrid(Grd)
            Case "GenerovatDenik_Obdobi"

            Case "Predkontace_Ucetnich_Pohybu"

            Case "Aktualizovat"
                Me.Nacist()

            Case "Export"
                NETCore.Exporting.DataExporter.ExportGrid(Grd)

            Case "UctDoklad"

            ' Opens the source document of the first selected row through its ID_Doklad.
            Case "PrvDoklad"
                If Grd.Selected.Rows.Count > 0 Then
                    Core.NETCore.Doklady.UniversalController.Open(Grd.Selected.Rows(0).Cells("ID_Doklad").Value)
                End If
            Case "Tisk"

        End Select
    End Sub

    ''' <summary>
    ''' Reloads only when the add dialog returns a positive value.
    ''' </summary>
    Private Sub Add()
        If Core.NETCore.Accounting.UI.Add() > 0 Then
            Nacist()
        End If
    End Sub

    ''' <summary>
    ''' Edits the selected record; the grid reloads only when the dialog returns a positive value.
    ''' </summary>
    Private Sub Edit()
        If Core.NETCore.Accounting.UI.Edit(Grd.SelectedID()) > 0 Then
            Nacist()
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then deletes each selected journal row by ID with one DELETE per row,
    ''' showing progress on the main form. The loop has no surrounding transaction, so rows deleted
    ''' before a cancel or an error stay deleted.
    ''' </summary>
    Private Sub Delete()
        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybrané položky deníku účetních operací?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
        ' A single command on the shared connection is reused for every row; its parameters are
        ' cleared before each execution so @ID holds only the current row's value.
        Dim iCmd As New SqlClient.SqlCommand("", Core.NETCore.Database.Connection)
        Try


            For i As Integer = 0 To Grd.Selected.Rows.Count - 1
                Dim icancel As Boolean = False
                NETCore.UserInterface.MainForm.GetNew.RaiseProgress(Grd.Selected.Rows.Count, i, "Odstraňování záznamů...", icancel, True)
                ' Exit Sub from inside Try still runs the Finally block, so a cancel also closes
                ' the command, resets progress and reloads the grid.
                If icancel Then Exit Sub
                iCmd.CommandText = "DELETE UCTO_Denik WHERE ID=@ID"
                iCmd.Parameters.Clear()
                iCmd.Parameters.AddWithValue("@ID", Me.Grd.Selected.Rows(i).Cells("ID").Value)
                iCmd.ExecuteNonQuery()
            Next

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(iCmd)
            Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
            Nacist()
        End Try

    End Sub

    ''' <summary>
    ''' Reloads with the current filters.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy)

        Me.Nacist()

    End Sub

    Private Sub AxFindBar1_SwitchDate()

    End Sub

    ''' <summary>
    ''' The load end re-enables what load start disabled, then recomputes the buttons for the new
    ''' rows and selection.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        Me.UltraToolbarsManager1.Enabled = True
        Me.IxlezaCaptionSublist1.Enabled = True
        Me.pnTools.Enabled = True
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Disables the toolbar, the search sublist and the tool panel so that no second Nacist or
    ''' delete can start while a load is running.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        Me.UltraToolbarsManager1.Enabled = False
        Me.IxlezaCaptionSublist1.Enabled = False
        Me.pnTools.Enabled = False

    End Sub

    ''' <summary>
    ''' Grid edit requests are ignored in summary mode, since those rows have no journal ID.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        If ShowSummary = False Then Edit()
    End Sub

    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Reloads with whatever period, group and search are currently set.
    ''' </summary>
    Private Sub btnNacist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNacist.Click
        Nacist()
    End Sub

    ''' <summary>
    ''' Search in the caption sublist reloads, and Nacist passes the query through its
    ''' SQL_GetTextQry.
    ''' </summary>
    Private Sub IxlezaCaptionSublist1_OnSearch() Handles IxlezaCaptionSublist1.OnSearch
        Nacist()
    End Sub

    ''' <summary>
    ''' Both period options call Set_Tlacitka, so the panel matching the checked option becomes
    ''' active; the data reloads only on an explicit load.
    ''' </summary>
    Private Sub optRok_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRok.CheckedChanged
        Set_Tlacitka()
    End Sub

    Private Sub optDatum_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDatum.CheckedChanged
        Set_Tlacitka()
    End Sub


End Class
