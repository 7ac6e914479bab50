''' <summary>
''' Shows received documents from the DOKLADY table in a grid, with text and date search, role-based
''' row limits and a toolbar of document, import, payment and printing actions. The constructor
''' registers the search columns and approval settings. Nacist builds the query in layers: the base
''' SELECT, a role filter wrapper, the caption filters, then ordering. It then loads the grid
''' asynchronously. The grid events then style the columns and rows, and the async start and end
''' events lock and unlock the caption and toolbar. Set_Tlacitka recomputes which toolbar buttons
''' are enabled after construction, after each load and on every selection change. Tool clicks
''' dispatch by key, and many of them end by calling Nacist again.
''' </summary>
Public Class Seznam_Doklady

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The second argument of each search column is a column alias produced by Nacist's query.
        ' The caption filters are applied to that query's output, so renaming an alias there
        ' breaks the matching search here.
        IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(1486), "VariabilniSymbol")
        IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(1472), "Nazev_Firmy")
        IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(1476), "Cislo_Dokladu")
        IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(1482), "Cislo_Interni")
        ' This entry uses a literal caption instead of a localized string, and it passes an extra
        ' False argument, as three of the date columns below also do.
        IxlezaCaption1.AddSearchColumn("Poznámka", "Poznamka", False)

        ' These date filter columns also refer to aliases in Nacist's result. Datum_Prijeti is
        ' selected there but is not registered as a filter.
        IxlezaCaption1.AddDateColumn(Translator.LocalizedString(1484), "Datum")
        IxlezaCaption1.AddDateColumn(Translator.LocalizedString(1487), "Datum_Vytvoreni", False)
        IxlezaCaption1.AddDateColumn(Translator.LocalizedString(1488), "Datum_ZdanPlneni", False)
        IxlezaCaption1.AddDateColumn(Translator.LocalizedString(1489), "Datum_Splatnost", False)

        ' These are the approval settings for the grid. Every field listed, along with the
        ' indicator and document fields, must be present in Nacist's result set. ID_Provereni is
        ' selected there for this purpose only.
        With Grd
            .ApprovingVisibleFields.Add("Datum_Vytvoreni")
            .ApprovingVisibleFields.Add("DruhDokladu")
            .ApprovingVisibleFields.Add("Nazev_Firmy")
            .ApprovingVisibleFields.Add("Cislo_Dokladu")
            .ApprovingVisibleFields.Add("Cislo_Interni")
            ' The approval indicator is keyed on the document number column, and the approval
            ' document is keyed on ID_Provereni.
            .ApprovingFieldIndicator = "Cislo_Dokladu"
            .ApprovingFieldDocument = "ID_Provereni"
            .ApprovingAutoCheck = True
        End With
        ' The grid has no rows yet at this point, so this call takes the no-selection branch and
        ' disables every selection-dependent tool until data loads.
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Private event subscription, created with True and wired through WithEvents. It is detached
    ''' and disposed in ThisDisposed below.
    ''' </summary>
    Private WithEvents SystemEvents As Core.NETCore.Events.FormPrivateEventsHandler = New Core.NETCore.Events.FormPrivateEventsHandler(True)
    Private Sub ThisDisposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' The handler is removed before Dispose, so the disposed subscription no longer calls into
        ' this control.
        RemoveHandler SystemEvents.PrivateEventHandled, AddressOf eh_NewPrivateEvent
        SystemEvents.Dispose()
    End Sub
    Private Sub eh_NewPrivateEvent(ByVal IDEvent As Core.NETCore.Events.Enums.EventsPrivate, ByVal EventText As String) Handles SystemEvents.PrivateEventHandled
        ' An event can still arrive while the control is being torn down. Reloading then would
        ' touch disposed grid and caption objects.
        If Me.IsDisposed Then Exit Sub
        Select Case IDEvent
            ' Only the list-refresh event is handled. Every other private event ID falls through
            ' the Select and is ignored.
            Case Core.NETCore.Events.Enums.EventsPrivate.E001_Aktualizace_Seznamu
                Nacist()
        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds the whole query text from scratch on each call and starts an asynchronous grid
    ''' load. Grid content is replaced only when that load finishes, not when this method returns.
    ''' </summary>
    Public Sub Nacist()

        Try


            Dim QueryText As String


            ' Column order in this SELECT matters. InitializeLayout hides columns 0 to 12 by
            ' position, which are ID through JeZauctovano. The three icon columns zamek,
            ' zauctovano and Prilohy follow them at positions 13 to 15. Inserting a column before
            ' them shifts which columns get hidden.
            QueryText = "SELECT      DOKLADY.ID,            DOKLADY.ID_Kontakt,            DOKLADY.ID_Sklad,            DOKLADY.ID_Stredisko,            DOKLADY.ID_TypDokladu,            DOKLADY.ID_DruhDokladu,            DOKLADY.ID_FormaUhrady, "
            QueryText = QueryText & "             DOKLADY.ID_Provereni , "
            ' The attachment count comes from the FILES subquery further down. ISNULL turns
            ' documents with no attachment rows into 0, and InitializeRow relies on that when it
            ' compares the value with 0.
            QueryText = QueryText & "             isnull(FILES.PocetPriloh,0) as PocetPriloh , "
            ' JePodepsano carries the level-5 signature flag with NULL read as 0. The constant
            ' JeZauctovano and the three constant text columns carry no data. InitializeLayout and
            ' InitializeRow give those three columns header and cell images.
            QueryText = QueryText & "            DOKLADY.Je_Uhrazeno,            DOKLADY.VariabilniSymbol,            isnull(DOKLADY.Podpis_LEVEL5,0) as  JePodepsano ,            0 as  JeZauctovano,            '' as zamek,            '' as zauctovano ,            '' as Prilohy,"
            QueryText = QueryText & "            DOKLADY.Cislo_Dokladu,            DOKLADY.Cislo_Interni, "
            QueryText = QueryText & "             DOKLADY.UCT_Mesic,            DOKLADY.UCT_Rok,"
            QueryText = QueryText & "            v_KONTAKTY_Nazev.Nazev as Nazev_Firmy ,"
            QueryText = QueryText & "            DOKLADY.Datum,            DOKLADY.Datum_Vytvoreni,"
            QueryText = QueryText & "            DOKLADY.Datum_Prijeti, "
            QueryText = QueryText & "             "
            ' Home-currency amounts. Castka_Uhrazena comes from std_Uhrady and is 0 when the
            ' document has no payment row.
            QueryText = QueryText & "            DOKLADY.Castka_Zaklad as        Castka_Zaklad ,            DOKLADY.Castka_DPH as           Castka_DPH ,            DOKLADY.Castka_Celkem AS        Castka_Fakturovano,            DOKLADY.Castka_Zaloha AS        Castka_Zaloha,            DOKLADY.Castka          AS      Castka,            isnull(std_Uhrady.Castka,0) AS  Castka_Uhrazena,"
            ' Remaining amount equals the payable amount minus the amount paid, with NULLs read as
            ' 0. For example, Castka 1210 with 1000 paid gives 210. With no payment row, it gives
            ' the full 1210.
            QueryText = QueryText & "            isnull(DOKLADY.Castka, 0) - ISNULL(std_Uhrady.Castka,0) AS Zbyva_Uhradit, "
            QueryText = QueryText & "             "

            ' The same set of amounts in the foreign currency, with the remaining amount derived
            ' the same way from the _Cizi columns.
            QueryText = QueryText & "            DOKLADY.Castka_Zaklad_Cizi as   Castka_Zaklad_Cizi ,            DOKLADY.Castka_DPH_Cizi as      Castka_DPH_Cizi ,            DOKLADY.Castka_Celkem_Cizi AS   Castka_Fakturovano_Cizi,            DOKLADY.Castka_Zaloha_Cizi AS   Castka_Zaloha_Cizi,            DOKLADY.Castka_Cizi     AS      Castka_Cizi,            isnull(std_Uhrady.Castka_Cizi,0) AS  Castka_Uhrazena_Cizi,"
            QueryText = QueryText & "            isnull(DOKLADY.Castka_Cizi, 0) - ISNULL(std_Uhrady.Castka_Cizi,0) AS Zbyva_Uhradit_Cizi, "
            QueryText = QueryText & "             "
            QueryText = QueryText & "             "
            QueryText = QueryText & "            DOKLADY.Datum_ZdanPlneni,            DOKLADY.Datum_Splatnost,            DOKLADY.Kurz,"
            QueryText = QueryText & "            CISMena.Val_2 AS Mena,"
            QueryText = QueryText & "            CISMenaCizi.Val_2 AS Mena_Cizi,"

            QueryText = QueryText & "            DOKLADY_CIS_Druhy.Nazev AS DruhDokladu,  "
            QueryText = QueryText & "             DOKLADY_CIS_Druhy.Nazev + ' : ' AS DruhDokladu_Zkratka,            DOKLADY_CIS_FormyUhrady.FormaUhrady ,            DOKLADY.Poznamka, "
            ' Uhrazeno uses Castka_Celkem, not Castka, and a tolerance under 0.009. A total of
            ' 100.00 against 99.995 paid differs by 0.005 and gives 'Ano', while 99.99 paid
            ' differs by 0.01 and gives 'NE'. Because Zbyva_Uhradit uses Castka, the two columns
            ' can disagree when the amounts differ.
            QueryText = QueryText & "            CASE WHEN  abs(isnull(DOKLADY.Castka_Celkem, 0) - ISNULL(std_Uhrady.Castka,0)) < 0.009 THEN 'Ano' ELSE 'NE' END as  Uhrazeno,            CISStaty.Val_1 AS Stat,"
            QueryText = QueryText & "            a_Ciselnik_CIS_SkupinyStatu.Nazev AS Lokace,"
            QueryText = QueryText & "            DOKLADY_ObchodniPripady.Cislo as CisloPripadu, "
            QueryText = QueryText & "             "
            ' The seven signature levels become ANO or NE text, with NULL treated as unsigned.
            ' InitializeLayout gives each level its step caption.
            QueryText = QueryText & "            CASE WHEN isnull(Podpis_LEVEL1,0)=1 THEN 'ANO' ELSE 'NE' END as Podpis1,"
            QueryText = QueryText & "            CASE WHEN isnull(Podpis_LEVEL2,0)=1 THEN 'ANO' ELSE 'NE' END as Podpis2,"
            QueryText = QueryText & "            CASE WHEN isnull(Podpis_LEVEL3,0)=1 THEN 'ANO' ELSE 'NE' END as Podpis3,"
            QueryText = QueryText & "            CASE WHEN isnull(Podpis_LEVEL4,0)=1 THEN 'ANO' ELSE 'NE' END as Podpis4,"
            QueryText = QueryText & "            CASE WHEN isnull(Podpis_LEVEL5,0)=1 THEN 'ANO' ELSE 'NE' END as Podpis5,"
            QueryText = QueryText & "            CASE WHEN isnull(Podpis_LEVEL6,0)=1 THEN 'ANO' ELSE 'NE' END as Podpis6,"
            QueryText = QueryText & "            CASE WHEN isnull(Podpis_LEVEL7,0)=1 THEN 'ANO' ELSE 'NE' END as Podpis7, "
            QueryText = QueryText & "             "
            QueryText = QueryText & "            DOKLADY_CIS_Obsah.Obsah,"
            QueryText = QueryText & "            DOKLADY_CIS_ObsahStav.StavObsahu, "
            QueryText = QueryText & "             "
            ' With SQL Server's default NULL concatenation, a missing cost-centre number or name
            ' makes the whole Stredisko text NULL.
            QueryText = QueryText & "            '(' + PROVOZOVNY_CIS_Strediska.Number + ') -' + PROVOZOVNY_CIS_Strediska.Nazev as Stredisko, "
            QueryText = QueryText & "             "
            QueryText = QueryText & "				Dodavatel.ZaraditJako, "
            ' The CASE yields 1 when at least one INTRASTAT_Report_Items row points at the
            ' document. TSQLYesNo turns that expression and the IntrastatLock alias into the
            ' column fragment inserted here.
            QueryText = QueryText & "				" & Core.Translator.TSQLYesNo("CASE WHEN isnull(Intrastat.Pocet,0) > 0 THEN 1 ELSE 0 END", "IntrastatLock") & ", "
            QueryText = QueryText & "            DOKLADY.DokladDod_1,"
            ' Earliest payment date, taken from the Min(Datum) subquery over DOKLADY_Uhrady. It is
            ' NULL when there are no payments.
            QueryText = QueryText & "            Datum_Uhrady.DatumUhrady as DatumUhrady,"
            QueryText = QueryText & "            UZIVATELE.Jmeno + ' ' + UZIVATELE.Prijmeni AS Vystavil,"
            ' Month numbers, from 1 to 12, extracted from the three dates for grouping or
            ' filtering in the grid. A NULL date gives a NULL month.
            QueryText = QueryText & "            Month(DOKLADY.Datum ) as MesicVystaveni,"
            QueryText = QueryText & "           Month(DOKLADY.Datum_ZdanPlneni) as MesicDUZP,"
            QueryText = QueryText & "           Month(DOKLADY.Datum_Prijeti) as MesicDPH  "
            QueryText = QueryText & "             "
            ' The NOLOCK hints here and on most joins read without shared locks. The list can
            ' therefore include uncommitted changes from other sessions.
            QueryText = QueryText & "  FROM       DOKLADY with (nolock)  "
            QueryText = QueryText & "             "
            ' Every join is a LEFT JOIN, so documents with no contact, currency, kind or cost
            ' centre still appear, with NULLs in those columns.
            QueryText = QueryText & "            LEFT JOIN            v_KONTAKTY_Nazev with (nolock) ON DOKLADY.ID_Kontakt = v_KONTAKTY_Nazev.ID  "
            QueryText = QueryText & "            LEFT JOIN            SYSTEM_Kontakty Dodavatel with (nolock) ON DOKLADY.ID_Kontakt = Dodavatel.ID  "
            QueryText = QueryText & "            LEFT JOIN            a_Ciselnik_Staty_Skupiny with (nolock) ON a_Ciselnik_Staty_Skupiny.ID_Stat=v_KONTAKTY_Nazev.ID_Stat  "
            QueryText = QueryText & "            LEFT JOIN            a_Ciselnik_CIS_SkupinyStatu with (nolock) ON a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina  "
            QueryText = QueryText & "            LEFT JOIN            std_Uhrady with (nolock)  ON DOKLADY.ID = std_Uhrady.ID_Doklad  "
            QueryText = QueryText & "            LEFT JOIN            a_Ciselnik CISMena with (nolock) ON DOKLADY.ID_Mena = CISMena.ID  "
            QueryText = QueryText & "            LEFT JOIN            DOKLADY_CIS_Druhy with (nolock) ON DOKLADY.ID_DruhDokladu = DOKLADY_CIS_Druhy.ID  "
            QueryText = QueryText & "            LEFT JOIN            a_Ciselnik CISStaty with (nolock) ON v_KONTAKTY_Nazev.ID_Stat=CISStaty.ID  "
            QueryText = QueryText & "            LEFT JOIN            a_Ciselnik CISMenaCizi with (nolock) ON DOKLADY.ID_Mena_Cizi=CISMenaCizi.ID  "
            QueryText = QueryText & "            LEFT JOIN            DOKLADY_ObchodniPripady with (nolock) ON DOKLADY.ID_Pripad=DOKLADY_ObchodniPripady.ID  "
            QueryText = QueryText & "            LEFT JOIN            DOKLADY_CIS_FormyUhrady with (nolock) ON DOKLADY.ID_FormaUhrady=DOKLADY_CIS_FormyUhrady.ID  "
            ' The attachment subquery counts only non-deleted files of the received-document
            ' attach type. The enum is concatenated as its number. Because the type is already
            ' filtered inside, the join compares only the document ID.
            QueryText = QueryText & "            LEFT JOIN            (SELECT Count(ID) as PocetPriloh, AttachDocID, AttachDocType FROM (SELECT * FROM FILES with (nolock) WHERE AttachDocType=" & Core.IO.Files.Enums.AttachDocType.Doklady_Prijate & " and isnull(deleted,0)=0 ) FILES GROUP BY AttachDocID, AttachDocType ) FILES  ON DOKLADY.ID=FILES.AttachDocID "
            QueryText = QueryText & "            LEFT OUTER JOIN            DOKLADY_CIS_Obsah ON DOKLADY.ID_Obsah=DOKLADY_CIS_Obsah.ID  "
            QueryText = QueryText & "            LEFT OUTER JOIN            DOKLADY_CIS_ObsahStav ON DOKLADY.ID_Obsah_Stav=DOKLADY_CIS_ObsahStav.ID  "
            ' Taking MIN per document keeps this join at one row per document, whatever the number
            ' of payments.
            QueryText = QueryText & "            LEFT JOIN            (SELECT ID_Doklad, Min(Datum) as DatumUhrady FROM DOKLADY_Uhrady with (nolock) GROUP BY ID_Doklad) Datum_Uhrady ON DOKLADY.ID = Datum_Uhrady.ID_Doklad  "
            QueryText = QueryText & "            LEFT JOIN            UZIVATELE with (nolock) ON DOKLADY.ID_Uzivatel = UZIVATELE.ID  "
            QueryText = QueryText & "            LEFT JOIN            PROVOZOVNY_CIS_Strediska ON PROVOZOVNY_CIS_Strediska.ID = DOKLADY.ID_Stredisko "
            QueryText = QueryText & "										LEFT JOIN "
            ' Counting per IDInvoice reduces the report items to one row per document, so the join
            ' does not repeat document rows.
            QueryText = QueryText & "				(SELECT Count(ID) as Pocet, IDInvoice FROM INTRASTAT_Report_Items with (nolock) GROUP BY IDInvoice) Intrastat "
            QueryText = QueryText & "					ON Intrastat.IDInvoice=DOKLADY.ID "
            ' Restricts the list to the received-document type. Each enum value is placed into the
            ' SQL text as its numeric value.
            QueryText = QueryText & "					WHERE      DOKLADY.ID_TypDokladu = " & Core.NETCore.Doklady.Common.Enums.DruhDokladu.Prijate_doklady & " AND "
            ' Two document kinds are excluded from this list.
            QueryText = QueryText & "                        ID_DruhDokladu<>" & (CInt(Core.NETCore.Doklady.Prijate.Enums.FakturyDruhy.Interni_uctovy_doklad)) & "  AND "
            QueryText = QueryText & "                        ID_DruhDokladu<>" & (CInt(Core.NETCore.Doklady.Prijate.Enums.FakturyDruhy.Vyplaceni_mezd)) & "  "

            ' Users with a role get the row filter chosen for the received-documents section.
            ' Users without one fall to the cost-centre setting in the outer Else. Every branch
            ' wraps the base query as derived table DTBL, so outer WHERE clauses can use its
            ' aliases, such as ID_Kontakt and ID_Stredisko.
            If Core.NETCore.Users.User.IDRole(Core.CurrentConnection.mdCurrent.User.ID) > 0 Then
                Dim u As Core.NETCore.Users.User.RoleSectionOption = Core.NETCore.Users.User.RoleOption(Core.CurrentConnection.mdCurrent.User.ID, Core.NETCore.Users.User.RoleSectionFilter.DokladyPrijate)
                Select Case u
                    Case Core.NETCore.Users.User.RoleSectionOption.AllAll
                        ' Role allows everything, so only the wrapper is added.
                        QueryText = "SELECT * FROM (" & QueryText & ") DTBL   "
                    Case Core.NETCore.Users.User.RoleSectionOption.AllOwnUserID
                        ' Keeps documents whose contact is owned by the current user, plus the
                        ' central contacts of branch contacts the user owns. For example, if user
                        ' 7 owns branch contact 40 whose central is 12, documents of contacts 40
                        ' and 12 both appear.
                        QueryText = "SELECT * FROM (" & QueryText & ") DTBL  WHERE ID_Kontakt  IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty with (nolock) WHERE Je_Provozovna =1 AND ID_Vlastnik=" & Core.CurrentConnection.mdCurrent.User.ID & " UNION SELECT ID FROM SYSTEM_Kontakty with (nolock) WHERE ID_Vlastnik=" & Core.CurrentConnection.mdCurrent.User.ID & ") "
                    Case Core.NETCore.Users.User.RoleSectionOption.OwnALL
                        ' Only the cost centre of the current session.
                        QueryText = "SELECT * FROM (" & QueryText & ") DTBL  WHERE ID_Stredisko =  " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                    Case Core.NETCore.Users.User.RoleSectionOption.OwnALLpripojene
                        ' The session's cost centre plus every centre attached to it. A session
                        ' centre 3 with attached centres 5 and 8 gives IN (3, 5, 8).
                        QueryText = "SELECT * FROM (" & QueryText & ") DTBL  WHERE ID_Stredisko IN (SELECT " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) WHERE ID_Stredisko=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") "
                    Case Core.NETCore.Users.User.RoleSectionOption.AllOwnstredisko
                        ' Same as the session filter but based on the cost centre stored for the
                        ' user, so it does not change when the session switches centres.
                        QueryText = "SELECT * FROM (" & QueryText & ") DTBL  WHERE ID_Stredisko = " & Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & "  "
                    Case Core.NETCore.Users.User.RoleSectionOption.AllPripojenestrediska
                        ' The user's stored cost centre plus its attached centres, built the same
                        ' way as the session variant above.
                        QueryText = "SELECT * FROM (" & QueryText & ") DTBL  WHERE ID_Stredisko IN (SELECT " & Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) WHERE ID_Stredisko=" & Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & ")  "
                    Case Else
                        ' An unknown role option falls back to the same rule as a user without a
                        ' role.
                        If Core.NETCore.Users.User.ZobrazitVsechnaStrediska = True Then
                            QueryText = "SELECT * FROM (" & QueryText & ") DTBL   "
                        Else
                            QueryText = "SELECT * FROM (" & QueryText & ") DTBL  WHERE ID_Stredisko =  " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                        End If
                End Select
            Else
                ' No role: either all cost centres or only the session's, depending on the global
                ' setting.
                If Core.NETCore.Users.User.ZobrazitVsechnaStrediska = True Then
                    QueryText = "SELECT * FROM (" & QueryText & ") DTBL   "
                Else
                    QueryText = "SELECT * FROM (" & QueryText & ") DTBL  WHERE ID_Stredisko =  " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                End If
            End If

            ' The caption adds its date filter and then its text filter. Each call takes the
            ' complete query and returns the text used next, so both run after the role wrapper
            ' and see its column aliases.
            QueryText = IxlezaCaption1.SQL_GetDateQry(QueryText)
            QueryText = IxlezaCaption1.SQL_GetTextQry(QueryText)

            ' Ordering is applied in one more outer wrapper, because SQL Server rejects ORDER BY
            ' inside a derived table without TOP. Newest IDs come first.
            QueryText = "SELECT * from (" & QueryText & ") DTBLORDER ORDER BY ID Desc "

            ' Returns before the data arrives. OnAsyncLoadStart and OnAsyncLoadEnd lock and unlock
            ' the caption and toolbar around the load.
            Grd.LoadDataAsync(QueryText, True, Me.ParentForm)

        Catch ex As Exception
            ' Errors while building the query are reported here and not rethrown. The grid then
            ' keeps whatever it showed before.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the grid builds its layout for loaded data. It sets default visibility, captions,
    ''' formats, alignment and order, and then applies the stored layout last.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            ' Any cell click selects the whole row. Set_Tlacitka and the tool actions read
            ' Selected.Rows, so this keeps them working on rows and not on cells.
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            ' Two header lines make room for captions joined with vbNewLine below, such as the
            ' foreign-currency ones.
            e.Layout.Bands(0).ColHeaderLines = 2
            ' Hides by position the first 13 query columns, ID through JeZauctovano, as laid out
            ' in Nacist's SELECT.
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
            Grd.DisplayLayout.Bands(0).Columns(11).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(12).Hidden = True

            'PojmenovÃ¡nÃ­ sloupcÅ¯
            Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Hidden = False
            ' From here on, columns are addressed by key, so these settings do not depend on query
            ' order.
            Grd.DisplayLayout.Bands(0).Columns("Cislo_Interni").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Hidden = False

            Grd.DisplayLayout.Bands(0).Columns("Datum_Vytvoreni").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Datum").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Datum_ZdanPlneni").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Datum_Prijeti").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu_Zkratka").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("zauctovano").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Uhrazeno").Hidden = False
            e.Layout.Bands(0).Columns("ZaraditJako").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("DatumUhrady").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Vystavil").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("MesicVystaveni").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("MesicDUZP").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("MesicDPH").Hidden = True

            ' VisiblePosition for DruhDokladu is set again further down, so this value does not
            ' decide its final place.
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Header.VisiblePosition = 1
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Width = 100

            Grd.DisplayLayout.Bands(0).Columns("Mena").Width = 45
            Grd.DisplayLayout.Bands(0).Columns("Mena_Cizi").Width = 45
            Grd.DisplayLayout.Bands(0).Columns("Kurz").Width = 60

            ' Home-currency amount captions. The _Cizi set below repeats them with a second header
            ' line.
            Grd.DisplayLayout.Bands(0).Columns("Castka_Zaklad").Header.Caption = "Bez DPH"
            Grd.DisplayLayout.Bands(0).Columns("Castka_DPH").Header.Caption = "DPH"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Fakturovano").Header.Caption = "Fakturováno"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Zaloha").Header.Caption = "Zálohy"
            Grd.DisplayLayout.Bands(0).Columns("Castka").Header.Caption = "K úhradě"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").Header.Caption = "Uhrazeno"
            Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit").Header.Caption = "Zbývá uhradit"

            ' Each foreign-currency caption puts the qualifier on its own line, which relies on
            ' ColHeaderLines being 2.
            Grd.DisplayLayout.Bands(0).Columns("Castka_Zaklad_Cizi").Header.Caption = "Bez DPH" & vbNewLine & "(cizí)"
            Grd.DisplayLayout.Bands(0).Columns("Castka_DPH_Cizi").Header.Caption = "DPH" & vbNewLine & "(cizí)"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Fakturovano_Cizi").Header.Caption = "Fakturováno" & vbNewLine & "(cizí)"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Zaloha_Cizi").Header.Caption = "Zálohy" & vbNewLine & "(cizí)"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Cizi").Header.Caption = "K úhradě" & vbNewLine & "(cizí)"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena_Cizi").Header.Caption = "Uhrazeno" & vbNewLine & "(cizí)"
            Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit_Cizi").Header.Caption = "Zbývá uhradit" & vbNewLine & "(cizí)"

            Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = "Číslo dokladu"
            Grd.DisplayLayout.Bands(0).Columns("Cislo_Interni").Header.Caption = "Interní číslo"
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Header.Caption = "Dodavatel"
            Grd.DisplayLayout.Bands(0).Columns("Datum_Vytvoreni").Header.Caption = "Zavedeno"
            Grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = "Datum vystavení"
            Grd.DisplayLayout.Bands(0).Columns("Datum_ZdanPlneni").Header.Caption = "DUZP"
            Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Header.Caption = "Datum splatnosti"
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Header.Caption = "Druh dokladu"
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu_Zkratka").Header.Caption = "Druh dokladu (zkratka)"

            Grd.DisplayLayout.Bands(0).Columns("Datum_Prijeti").Header.Caption = "Datum DPH"
            Grd.DisplayLayout.Bands(0).Columns("Kurz").Header.Caption = "Kurz"
            Grd.DisplayLayout.Bands(0).Columns("Mena").Header.Caption = "Měna"
            Grd.DisplayLayout.Bands(0).Columns("Mena_Cizi").Header.Caption = "Měna" & vbNewLine & "(cizí)"

            Grd.DisplayLayout.Bands(0).Columns("Stat").Header.Caption = "Stát"
            Grd.DisplayLayout.Bands(0).Columns("Lokace").Header.Caption = "Lokace"
            Grd.DisplayLayout.Bands(0).Columns("CisloPripadu").Header.Caption = "Obchodní případ"
            Grd.DisplayLayout.Bands(0).Columns("FormaUhrady").Header.Caption = "Forma úhrady"

            Grd.DisplayLayout.Bands(0).Columns("UCT_Mesic").Header.Caption = "Měsíc" & vbNewLine & "(účetní)"
            Grd.DisplayLayout.Bands(0).Columns("UCT_Rok").Header.Caption = "Rok" & vbNewLine & "(účetní)"


            Grd.DisplayLayout.Bands(0).Columns("Obsah").Header.Caption = "Obsah dokladu"
            Grd.DisplayLayout.Bands(0).Columns("StavObsahu").Header.Caption = "Stav obsahu"

            ' The seven signature levels are captioned by process step. Level 5 is also the flag
            ' that drives the lock icon through JePodepsano.
            Grd.DisplayLayout.Bands(0).Columns("Podpis1").Header.Caption = "Podpis" & vbNewLine & "Základní informace"
            Grd.DisplayLayout.Bands(0).Columns("Podpis2").Header.Caption = "Podpis" & vbNewLine & "Navedení položek"
            Grd.DisplayLayout.Bands(0).Columns("Podpis3").Header.Caption = "Podpis" & vbNewLine & "Fyzická přejímka"
            Grd.DisplayLayout.Bands(0).Columns("Podpis4").Header.Caption = "Podpis" & vbNewLine & "Formální správnost"
            Grd.DisplayLayout.Bands(0).Columns("Podpis5").Header.Caption = "Podpis" & vbNewLine & "Příjem na sklad"
            Grd.DisplayLayout.Bands(0).Columns("Podpis6").Header.Caption = "Podpis" & vbNewLine & "Zaúčtování"
            Grd.DisplayLayout.Bands(0).Columns("Podpis7").Header.Caption = "Podpis" & vbNewLine & "Schválení úhrady"

            Grd.DisplayLayout.Bands(0).Columns("Stredisko").Header.Caption = "Středisko"
            Grd.DisplayLayout.Bands(0).Columns("DokladDod_1").Header.Caption = "Původní" & vbNewLine & "doklady"

            e.Layout.Bands(0).Columns("ZaraditJako").Header.Caption = "Dodavatel-zkratka"
            Grd.DisplayLayout.Bands(0).Columns("IntrastatLock").Header.Caption = "Intrastat" & vbNewLine & "(hlášeno)"

            Grd.DisplayLayout.Bands(0).Columns("DatumUhrady").Header.Caption = "Datum" & vbNewLine & "úhrady"
            Grd.DisplayLayout.Bands(0).Columns("Vystavil").Header.Caption = "Vystavil" & vbNewLine & "(uživatel)"
            Grd.DisplayLayout.Bands(0).Columns("MesicVystaveni").Header.Caption = "Datum vystavení" & vbNewLine & "(měsíc)"
            Grd.DisplayLayout.Bands(0).Columns("MesicDUZP").Header.Caption = "DUZP" & vbNewLine & "(měsíc)"
            Grd.DisplayLayout.Bands(0).Columns("MesicDPH").Header.Caption = "DPH" & vbNewLine & "(měsíc)"

            ''PojmenovÃ¡nÃ­ sloupcÅ¯

            'formÃ¡tovÃ¡nÃ­ pro ÄÃ­selnÃ© nebo datovÃ© sloupce, TotoÅ¾ nelze provÃ©st v poÅadÃ­
            Grd.DisplayLayout.Bands(0).Columns("Datum_Vytvoreni").Format = "dd.MM.yyyy"
            ' Five date columns share one day.month.year display format. DatumUhrady gets the same
            ' format further down.
            Grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands(0).Columns("Datum_ZdanPlneni").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands(0).Columns("Datum_Prijeti").Format = "dd.MM.yyyy"

            ' Home-currency amounts show two decimals, with spaces in the pattern for grouping.
            Grd.DisplayLayout.Bands(0).Columns("Castka_Zaklad").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Castka_DPH").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Fakturovano").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Zaloha").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Castka").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit").Format = "# ### ##0.00"

            ' Foreign-currency amounts get three decimals, one more than the home-currency ones.
            Grd.DisplayLayout.Bands(0).Columns("Castka_Zaklad_Cizi").Format = "# ### ##0.000"
            Grd.DisplayLayout.Bands(0).Columns("Castka_DPH_Cizi").Format = "# ### ##0.000"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Fakturovano_Cizi").Format = "# ### ##0.000"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Zaloha_Cizi").Format = "# ### ##0.000"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Cizi").Format = "# ### ##0.000"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena_Cizi").Format = "# ### ##0.000"
            Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit_Cizi").Format = "# ### ##0.000"

            ' Exchange rate shows four decimals. For example, 25.1 displays as 25.1000.
            Grd.DisplayLayout.Bands(0).Columns("Kurz").Format = "#0.0000"
            Grd.DisplayLayout.Bands(0).Columns("DatumUhrady").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands(0).Columns("Vystavil").Format = ""


            ''SeÅadÃ­me vÅ¡e na stÅedy z dÅ¯vodu pÅehlednosti

            'VyrovnÃ¡nÃ­ uvnitÅ AX

            Grd.DisplayLayout.Bands(0).Columns("Datum_Vytvoreni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            ' Dates and month numbers are centred, text columns are left-aligned, and rate and
            ' amounts are right-aligned so digits line up.
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Datum_ZdanPlneni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Datum_Prijeti").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Uhrazeno").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("MesicVystaveni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("MesicDUZP").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("MesicDPH").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center


            Grd.DisplayLayout.Bands(0).Columns("Mena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Mena_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left


            Grd.DisplayLayout.Bands(0).Columns("Kurz").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Castka_Zaklad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Castka_DPH").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Castka_Fakturovano").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Castka_Zaloha").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right


            Grd.DisplayLayout.Bands(0).Columns("Castka_Zaklad_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Castka_DPH_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Castka_Fakturovano_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Castka_Zaloha_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Castka_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right


            Grd.DisplayLayout.Bands(0).Columns("DatumUhrady").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Vystavil").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

            ' Final column order for the main block. The three icon columns below then take
            ' positions 1 to 3 again, after these assignments.
            Grd.DisplayLayout.Bands(0).Columns("Datum_Vytvoreni").Header.VisiblePosition = 1
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu_Zkratka").Header.VisiblePosition = 2
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Header.VisiblePosition = 3
            Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Header.VisiblePosition = 4
            Grd.DisplayLayout.Bands(0).Columns("Cislo_Interni").Header.VisiblePosition = 5
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Header.VisiblePosition = 6

            Grd.DisplayLayout.Bands(0).Columns("Castka_Zaklad").Header.VisiblePosition = 7
            Grd.DisplayLayout.Bands(0).Columns("Castka_DPH").Header.VisiblePosition = 8
            Grd.DisplayLayout.Bands(0).Columns("Castka_Fakturovano").Header.VisiblePosition = 9
            Grd.DisplayLayout.Bands(0).Columns("Castka_Zaloha").Header.VisiblePosition = 10
            Grd.DisplayLayout.Bands(0).Columns("Castka").Header.VisiblePosition = 11
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").Header.VisiblePosition = 12
            Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit").Header.VisiblePosition = 13
            Grd.DisplayLayout.Bands(0).Columns("Mena").Header.VisiblePosition = 14

            Grd.DisplayLayout.Bands(0).Columns("Castka_Zaklad_Cizi").Header.VisiblePosition = 15
            Grd.DisplayLayout.Bands(0).Columns("Castka_DPH_Cizi").Header.VisiblePosition = 16
            Grd.DisplayLayout.Bands(0).Columns("Castka_Fakturovano_Cizi").Header.VisiblePosition = 17
            Grd.DisplayLayout.Bands(0).Columns("Castka_Zaloha_Cizi").Header.VisiblePosition = 18
            Grd.DisplayLayout.Bands(0).Columns("Castka_Cizi").Header.VisiblePosition = 19
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena_Cizi").Header.VisiblePosition = 20
            Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit_Cizi").Header.VisiblePosition = 21

            Grd.DisplayLayout.Bands(0).Columns("Kurz").Header.VisiblePosition = 22
            Grd.DisplayLayout.Bands(0).Columns("Mena_Cizi").Header.VisiblePosition = 23

            Grd.DisplayLayout.Bands(0).Columns("Uhrazeno").Header.VisiblePosition = 24
            Grd.DisplayLayout.Bands(0).Columns("Datum").Header.VisiblePosition = 25
            Grd.DisplayLayout.Bands(0).Columns("Datum_ZdanPlneni").Header.VisiblePosition = 26
            Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Header.VisiblePosition = 27

            Grd.DisplayLayout.Bands(0).Columns("Poznamka").Header.VisiblePosition = 28

            ' The high numbers push the business case and cost-centre columns behind every column
            ' positioned above.
            Grd.DisplayLayout.Bands(0).Columns("CisloPripadu").Header.VisiblePosition = 82
            Grd.DisplayLayout.Bands(0).Columns("Stredisko").Header.VisiblePosition = 83

            '_____________SloupecZÃ¡mkuPodepsÃ¡no_______
            e.Layout.Bands(0).Columns("Zamek").Header.Caption = ""
            ' The lock column has an image in place of header text. Filtering is off because its
            ' cells hold only constant text, and the width is locked at 30 so the icon column
            ' cannot be resized.
            e.Layout.Bands(0).Columns("Zamek").Header.Appearance.Image = My.Resources.lock_16
            e.Layout.Bands(0).Columns("Zamek").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("Zamek").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
            e.Layout.Bands(0).Columns("Zamek").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("Zamek").Header.VisiblePosition = 1
            e.Layout.Bands(0).Columns("Zamek").Width = 30
            e.Layout.Bands(0).Columns("Zamek").LockedWidth = True
            e.Layout.Bands(0).Columns("Zamek").MinWidth = 30
            '_____________SloupecZamkuPodepsano_______

            '_____________SloupecZauctovano_______
            e.Layout.Bands(0).Columns("Zauctovano").Header.Caption = ""
            ' Posting column, set up like the lock column but with a book image. No cell image is
            ' assigned to it in InitializeRow.
            e.Layout.Bands(0).Columns("Zauctovano").Header.Appearance.Image = My.Resources.Book_Dictionary
            e.Layout.Bands(0).Columns("Zauctovano").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("Zauctovano").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
            e.Layout.Bands(0).Columns("Zauctovano").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("Zauctovano").Header.VisiblePosition = 2
            e.Layout.Bands(0).Columns("Zauctovano").Width = 30
            e.Layout.Bands(0).Columns("Zauctovano").MinWidth = 30
            e.Layout.Bands(0).Columns("Zauctovano").LockedWidth = True
            '_____________SloupecZauctovano_______

            '_____________Prilohy_______
            e.Layout.Bands(0).Columns("Prilohy").Header.Caption = ""
            ' Attachment column. InitializeRow puts the clip image into its cells for documents
            ' with at least one attachment.
            e.Layout.Bands(0).Columns("Prilohy").Header.Appearance.Image = My.Resources.attachment_16
            e.Layout.Bands(0).Columns("Prilohy").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("Prilohy").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
            e.Layout.Bands(0).Columns("Prilohy").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("Prilohy").Header.VisiblePosition = 3
            e.Layout.Bands(0).Columns("Prilohy").Width = 30
            e.Layout.Bands(0).Columns("Prilohy").MinWidth = 30
            e.Layout.Bands(0).Columns("Prilohy").LockedWidth = True
            '_____________Prilohy_______


            Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka_Zaklad", Core.IxleZaGrid.SummaryField.SummaryFormat.CZK)
            ' Sums are added only for the seven home-currency amounts, all formatted as CZK. The
            ' foreign-currency columns get no totals.
            Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka_DPH", Core.IxleZaGrid.SummaryField.SummaryFormat.CZK)
            Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka_Fakturovano", Core.IxleZaGrid.SummaryField.SummaryFormat.CZK)
            Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka_Zaloha", Core.IxleZaGrid.SummaryField.SummaryFormat.CZK)
            Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka", Core.IxleZaGrid.SummaryField.SummaryFormat.CZK)
            Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka_Uhrazena", Core.IxleZaGrid.SummaryField.SummaryFormat.CZK)
            Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Zbyva_Uhradit", Core.IxleZaGrid.SummaryField.SummaryFormat.CZK)

            ' Called after every default above, so any column settings it loads take precedence
            ' over them.
            IxlezaCaption1.GridLayout.LoadVzhled(Grd, "ASDAJKSDJKS356ff4794798aweruiwerasdf-sef-sdfwdde-45gf-45")

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub

    ''' <summary>
    ''' Runs for each row as the grid initializes it. It assigns icon appearances based on the
    ''' hidden PocetPriloh and JePodepsano values.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

            ' The named appearances are created on the first row only and reused for later rows.
            ' The Exists check stops a second Add with the same key.
            If Not Grd.DisplayLayout.Appearances.Exists("PocetPriloh") Then
                Dim app As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("PocetPriloh")
                app.Image = My.Resources.attachment_16
                app.ImageHAlign = Infragistics.Win.HAlign.Center
                Grd.DisplayLayout.Appearances.Add(app)
            End If

            If Not Grd.DisplayLayout.Appearances.Exists("JePodepsano") Then
                Dim app As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("JePodepsano")
                app.Image = My.Resources.lock_16
                app.ImageHAlign = Infragistics.Win.HAlign.Center
                Grd.DisplayLayout.Appearances.Add(app)
            End If



            ' Rows with one or more attachments get the clip image in the Prilohy cell. Rows with
            ' 0 keep the default appearance.
            If e.Row.Cells("PocetPriloh").Value <> 0 Then
                e.Row.Cells("Prilohy").Appearance = Grd.DisplayLayout.Appearances("PocetPriloh")
            End If
            ' Appending an empty string lets Val turn DBNull into 0 instead of failing. Only a
            ' value of exactly 1 gets the lock: "1" becomes 1 and shows the lock, while 0 or NULL
            ' show nothing.
            If Val(e.Row.Cells("JePodepsano").Value & "") = 1 Then
                e.Row.Cells("zamek").Appearance = Grd.DisplayLayout.Appearances("JePodepsano")
            End If


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Enables the six selection-dependent tools. No selection or a group-by row disables all six.
    ''' Any data-row selection enables Delete and Uhradit. Edit, payments, compare and copy need
    ''' exactly one selected ID.
    ''' </summary>
    Private Sub Set_Tlacitka()
        ' Only the first selected row is tested for being a group-by row.
        If Grd.Selected.Rows.Count > 0 Then
            If Grd.Selected.Rows(0).IsGroupByRow Then
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("mn_Uhrady").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("CompareOrders").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Copy").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Uhradit").SharedProps.Enabled = False
            Else
                ' Delete stays enabled for multi-row selections too.
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                ' For example, with three rows selected, only Delete and Uhradit end up enabled.
                If Grd.SelectedIDs.Count = 1 Then
                    UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("mn_Uhrady").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("CompareOrders").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("Copy").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("Uhradit").SharedProps.Enabled = True
                Else
                    ' Uhradit stays enabled here because its action loops over all selected rows,
                    ' while the other four work on a single document.
                    UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("mn_Uhrady").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("CompareOrders").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("Copy").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("Uhradit").SharedProps.Enabled = True
                End If
            End If
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("mn_Uhrady").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("CompareOrders").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Copy").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Uhradit").SharedProps.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Dispatches toolbar clicks by tool key inside one Try, with a wait cursor on this control and
    ''' the main form. The cursor reset after the Try runs on success and on handled errors alike.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' DoEvents on both sides of the cursor change lets the wait cursor repaint before long
        ' work blocks the UI thread.
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.WaitCursor)
        System.Windows.Forms.Application.DoEvents()
        Try
            ' The first Select handles document, import and refresh keys. The second one below
            ' handles the rest. No key appears in both, so one click runs at most one case.
            Select Case e.Tool.Key


                Case "Edit"
                    ' Opens the first selected row only. Val, then CInt, turns a missing ID into
                    ' 0.
                    Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(CInt(Val(Grd.Selected.Rows(0).Cells("ID").Value)), Core.NETCore.Doklady.Prijate.Enums.OpenType.Normal)

                Case "Export"
                    ' Without the export right, Exit Select skips the export. The cursor is still
                    ' reset after the Try.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(Core.NETCore.Users.Enums.AccessRight.XX_Export_Prijate) Then Exit Select
                    Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)


                Case "Add"
                    Core.NETCore.Doklady.Prijate.Doklad.GetNew.Add()

                Case "Copy"
                    ' Copies the document identified by the grid's SelectedID. The toolbar enables
                    ' Copy only when exactly one ID is selected.
                    Core.NETCore.Doklady.Prijate.Doklad.CopyToIncomming(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Grd.SelectedID, True)

                Case "AddEDI" ''Nový doklad od jiných systémů Ixleza
                    ' The import dialog returns the IDs it created. When the user ticks the
                    ' open-new checkbox, each one is opened with OpenType -1. The list itself is
                    ' not reloaded here.
                    Dim frm As New IxleZa.EDI.ImportEDI(IxleZa.EDI.ImportEDI.ImportType.Incomming)
                    Select Case frm.ShowDialog
                        Case DialogResult.OK
                            ' The same open-after-import loop is repeated in each supplier import
                            ' case below.
                            If frm.chkOtevritNove.Checked Then
                                For Each i In frm.IDs
                                    Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(i, CType(-1, Core.NETCore.Doklady.Prijate.Enums.OpenType))
                                Next
                            End If
                        Case Else
                    End Select


                Case "AddMP" 'Nový doklad od MotoProfil
                    ' Each supplier import first looks up the configured partner of that service
                    ' type. A value above 0 is passed to the import form. Otherwise this case and
                    ' the next two show a message, while the later supplier cases silently do
                    ' nothing.
                    If Core.NETCore.Partneri.Dodavatel.Dodavatel.GetPartnerByWSType(Core.NETCore.Partneri.Dodavatel.OnLine.Suppliers.MotoProfil) > 0 Then
                        Dim frm As New IxleZa.EDI.ImportDokladyMP(Core.NETCore.Partneri.Dodavatel.Dodavatel.GetPartnerByWSType(Core.NETCore.Partneri.Dodavatel.OnLine.Suppliers.MotoProfil), IxleZa.EDI.ImportDokladyMP.ImportType.Incomming)
                        Select Case frm.ShowDialog
                            Case DialogResult.OK
                                If frm.chkOtevritNove.Checked Then
                                    For Each i In frm.IDs
                                        Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(i, CType(-1, Core.NETCore.Doklady.Prijate.Enums.OpenType))
                                    Next
                                End If
                            Case Else
                        End Select
                    Else
                        Ixleza.Controls.UI.MsgboxTranslated("Dodavatel není nakonfigurován pro on-line EDI komunikaci.", MsgBoxStyle.Information, Nothing, "")
                    End If


                Case "AddGeParts" 'Nový doklad od GeParts
                    ' Same pattern as the previous case, with its own partner type and import
                    ' form.
                    If Core.NETCore.Partneri.Dodavatel.Dodavatel.GetPartnerByWSType(Core.NETCore.Partneri.Dodavatel.OnLine.Suppliers.GeParts) > 0 Then
                        Dim frm As New IxleZa.EDI.ImportDokladyGeParts(Core.NETCore.Partneri.Dodavatel.Dodavatel.GetPartnerByWSType(Core.NETCore.Partneri.Dodavatel.OnLine.Suppliers.GeParts), IxleZa.EDI.ImportDokladyGeParts.ImportType.Incomming)
                        Select Case frm.ShowDialog
                            Case DialogResult.OK
                                If frm.chkOtevritNove.Checked Then
                                    For Each i In frm.IDs
                                        Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(i, CType(-1, Core.NETCore.Doklady.Prijate.Enums.OpenType))
                                    Next
                                End If
                            Case Else
                        End Select
                    Else
                        Ixleza.Controls.UI.MsgboxTranslated("Dodavatel není nakonfigurován pro on-line EDI komunikaci.", MsgBoxStyle.Information, Nothing, "")
                    End If

                Case "AddACI" 'Nový doklad od ACI
                    If Core.NETCore.Partneri.Dodavatel.Dodavatel.GetPartnerByWSType(Core.NETCore.Partneri.Dodavatel.OnLine.Suppliers.ACI) > 0 Then
                        Dim frm As New IxleZa.EDI.ImportDokladyACI(Core.NETCore.Partneri.Dodavatel.Dodavatel.GetPartnerByWSType(Core.NETCore.Partneri.Dodavatel.OnLine.Suppliers.ACI), IxleZa.EDI.ImportDokladyACI.ImportType.Incomming)
                        Select Case frm.ShowDialog
                            Case DialogResult.OK
                                If frm.chkOtevritNove.Checked Then
                                    For Each i In frm.IDs
                                        Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(i, CType(-1, Core.NETCore.Doklady.Prijate.Enums.OpenType))
                                    Next
                                End If
                            Case Else
                        End Select
                    Else
                        Ixleza.Controls.UI.MsgboxTranslated("Dodavatel není nakonfigurován pro on-line EDI komunikaci.", MsgBoxStyle.Information, Nothing, "")
                    End If

                Case "AddHart" 'Nový doklad od HART
                    ' The form is constructed from the partner ID alone. This case and the
                    ' following supplier cases have no Else message.
                    If Core.NETCore.Partneri.Dodavatel.Dodavatel.GetPartnerByWSType(Core.NETCore.Partneri.Dodavatel.OnLine.Suppliers.Hart) > 0 Then
                        Dim frm As New ImportHart(Core.NETCore.Partneri.Dodavatel.Dodavatel.GetPartnerByWSType(Core.NETCore.Partneri.Dodavatel.OnLine.Suppliers.Hart))
                        Select Case frm.ShowDialog
                            Case DialogResult.OK
                                If frm.chkOtevritNove.Checked Then
                                    For Each i In frm.IDs
                                        Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(i, CType(-1, Core.NETCore.Doklady.Prijate.Enums.OpenType))
                                    Next
                                End If
                            Case Else
                        End Select
                    End If


                Case "AddGALLENEX" 'Nový doklad od GALLENEX
                    ' Uses a dedicated import form for this partner type.
                    If Core.NETCore.Partneri.Dodavatel.Dodavatel.GetPartnerByWSType(Core.NETCore.Partneri.Dodavatel.OnLine.Suppliers.GALLENEX) > 0 Then
                        Dim frm As New ImportGALLENEXFaktura(Core.NETCore.Partneri.Dodavatel.Dodavatel.GetPartnerByWSType(Core.NETCore.Partneri.Dodavatel.OnLine.Suppliers.GALLENEX))
                        Select Case frm.ShowDialog
                            Case DialogResult.OK
                                If frm.chkOtevritNove.Checked Then
                                    For Each i In frm.IDs
                                        Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(i, CType(-1, Core.NETCore.Doklady.Prijate.Enums.OpenType))
                                    Next
                                End If
                            Case Else
                        End Select
                    End If

                Case "AddGALLENEXWs" 'Nový doklad od GALLENEX WS
                    ' Looks up the same partner type as the previous case but opens a different
                    ' import form.
                    If Core.NETCore.Partneri.Dodavatel.Dodavatel.GetPartnerByWSType(Core.NETCore.Partneri.Dodavatel.OnLine.Suppliers.GALLENEX) > 0 Then
                        Dim frm As New IxleZa.EDI.ImportDokladyGALLENEX(Core.NETCore.Partneri.Dodavatel.Dodavatel.GetPartnerByWSType(Core.NETCore.Partneri.Dodavatel.OnLine.Suppliers.GALLENEX))
                        Select Case frm.ShowDialog
                            Case DialogResult.OK
                                If frm.chkOtevritNove.Checked Then
                                    For Each i In frm.IDs
                                        Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(i, CType(-1, Core.NETCore.Doklady.Prijate.Enums.OpenType))
                                    Next
                                End If
                            Case Else
                        End Select
                    End If

                Case "AddSelbenix" 'Nový doklad od SELBENIX
                    If Core.NETCore.Partneri.Dodavatel.Dodavatel.GetPartnerByWSType(Core.NETCore.Partneri.Dodavatel.OnLine.Suppliers.SELBENIX) > 0 Then
                        Dim frm As New ImportSelbenix(Core.NETCore.Partneri.Dodavatel.Dodavatel.GetPartnerByWSType(Core.NETCore.Partneri.Dodavatel.OnLine.Suppliers.SELBENIX))
                        Select Case frm.ShowDialog
                            Case DialogResult.OK
                                If frm.chkOtevritNove.Checked Then
                                    For Each i In frm.IDs
                                        Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(i, CType(-1, Core.NETCore.Doklady.Prijate.Enums.OpenType))
                                    Next
                                End If
                            Case Else
                        End Select
                    End If

                Case "AddMotorol" 'Nový doklad od MOTOROL
                    If Core.NETCore.Partneri.Dodavatel.Dodavatel.GetPartnerByWSType(Core.NETCore.Partneri.Dodavatel.OnLine.Suppliers.MOTOROL) > 0 Then
                        Dim frm As New ImportMotorol(Core.NETCore.Partneri.Dodavatel.Dodavatel.GetPartnerByWSType(Core.NETCore.Partneri.Dodavatel.OnLine.Suppliers.MOTOROL))
                        Select Case frm.ShowDialog
                            Case DialogResult.OK
                                If frm.chkOtevritNove.Checked Then
                                    For Each i In frm.IDs
                                        Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(i, CType(-1, Core.NETCore.Doklady.Prijate.Enums.OpenType))
                                    Next
                                End If
                            Case Else
                        End Select
                    End If

                Case "Delete"
                    ' The database delete runs first. Only when it returns True is the first
                    ' selected grid row removed locally, with no extra prompt (False), instead of
                    ' reloading the list.
                    If Core.NETCore.Doklady.Prijate.Doklad.Delete(Grd.SelectedID, True) Then
                        Grd.Selected.Rows(0).Delete(False)
                    End If

                Case "Aktualizovat"
                    Nacist()

                ' The key is matched here so that clicking it does nothing.
                Case "mn_Precislovat"

                Case "mn_Uhrady"
                    ' The ID is converted through string concatenation before CInt.
                    Call Core.Uhrady.Uhrada.UHRADY_Show(CInt(Grd.Selected.Rows(0).Cells("ID").Value & ""))

                Case "ImportZavazkuMimoIS"
                    ' The import form is modal. The list reloads only when it closes with OK.
                    Dim form As New Core.NETCore.Doklady.Importy.ImportZavazekPohledavka(Core.NETCore.Doklady.Importy.ImportZavazekPohledavka.DruhImportu.Zavazek)
                    Select Case form.ShowDialog()
                        Case DialogResult.OK
                            Nacist()
                        Case Else
                    End Select

                Case "RefakturaceVydejka"
                    ' Collects the IDs of every selected row, in selection order, for a single
                    ' batch copy.
                    Dim lstIDs As New List(Of Integer)
                    For i As Integer = 0 To Grd.Selected.Rows.Count - 1
                        lstIDs.Add(CInt(Grd.Selected.Rows(i).Cells("ID").Value))
                    Next
                    ' Passes a kind value of -1 and False in the flag that the invoice variant
                    ' below sets to True.
                    Core.NETCore.Doklady.Prijate.Doklad.CopyToOutcomming(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, lstIDs, False, CType(-1, Core.NETCore.Doklady.Vydane.Enums.Druhy), True, True, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Prijemka_na_sklad)
                Case "RefakturaceFaktura"
                    Dim lstIDs As New List(Of Integer)
                    For i As Integer = 0 To Grd.Selected.Rows.Count - 1
                        lstIDs.Add(CInt(Grd.Selected.Rows(i).Cells("ID").Value))
                    Next
                    ' Same batch copy as above, but with an explicit invoice kind and True in
                    ' place of False.
                    Core.NETCore.Doklady.Prijate.Doklad.CopyToOutcomming(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, lstIDs, True, Core.NETCore.Doklady.Vydane.Enums.Druhy.FAKTURY, True, True, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Prijemka_na_sklad)

            End Select
            ' Second dispatch over the same key. It covers actions that check permissions or
            ' confirmations themselves.
            Select Case e.Tool.Key
                Case "Predkontace"
                    ' Reposting is limited to supervisors. Others get a message, and Exit Select
                    ' leaves the case before the confirmation.
                    If Not Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
                        Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1333), MsgBoxStyle.Information, Nothing, "")
                        Exit Select
                    End If

                    ' Any answer other than Yes cancels before any document is touched.
                    If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1334) & vbNewLine & Translator.LocalizedString(1335), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Select

                    ' Reports progress as total and index for each selected row, then reposts that
                    ' document by ID. Rows are processed one at a time with no reload afterwards.
                    For i As Integer = 0 To Grd.Selected.Rows.Count - 1
                        Core.NETCore.UserInterface.MainForm.GetNew().RaiseProgress(Grd.Selected.Rows.Count, i, Translator.LocalizedString(1336))
                        Core.NETCore.Accounting.Uctovani.PreuctovatDoklad(CInt(Grd.Selected.Rows(i).Cells("ID").Value))
                    Next
                    ' The call without arguments follows the loop and ends the progress display.
                    Core.NETCore.UserInterface.MainForm.GetNew().RaiseProgress()


                Case "CompareOrders"
                    ' Compares the selected document using its supplier ID, looked up from the
                    ' document, and passes -1 as the third argument.
                    PCLDoklady.ShowComparator(Core.NETCore.Doklady.Prijate.Doklad.IDDodavatel(Grd.SelectedID), Grd.SelectedID, -1)

                Case "Uhradit"
                    ' Batch payment is limited to supervisors. The button itself is enabled for
                    ' any data-row selection.
                    If Not Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
                        Ixleza.Controls.UI.MsgboxTranslated("K tomuto je potřeba oprávnění SUPERVISOR.", MsgBoxStyle.OkOnly, Nothing, "")
                        Exit Select
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    Me.Cursor = Cursors.WaitCursor
                    Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.WaitCursor)
                    System.Windows.Forms.Application.DoEvents()

                    ' Amounts are read fresh for each document through UniversalController, not
                    ' from the grid cells, which may be stale.
                    For i As Integer = 0 To Grd.Selected.Rows.Count - 1
                        Dim c As Core.NETCore.Doklady.UniversalController.CastkaDokladu = Core.NETCore.Doklady.UniversalController.Castka(CInt(Grd.Selected.Rows(i).Cells("ID").Value))
                        ' A payment is created when either remainder is non-zero. It uses the
                        ' foreign-currency remainder, the foreign currency ID, the stored rate and
                        ' the current time. A document with both remainders at 0 is skipped.
                        If Not c.Castka_ZbyvaUhradit = 0 Or Not c.Castka_ZbyvaUhradit_Cizi = 0 Then
                            Core.Uhrady.Uhrada.Create(CInt(Grd.Selected.Rows(i).Cells("ID").Value), -1, Core.NETCore.Payments.Enums.PaymentDocTypes.Prijate_doklady, -1, c.IDMenaCizi, c.Castka_ZbyvaUhradit_Cizi, Now, "", False, c.Kurz, False)
                        End If
                    Next



                    ' Reloads so that the paid, remaining and Uhrazeno columns show the new
                    ' payments.
                    Nacist()


                Case "ZmenaDodavatele"
                    ' Needs the change-supplier right. The form works on all selected IDs, and the
                    ' list reloads only on OK.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(Core.NETCore.Users.Enums.AccessRight.DokladyPrijate_Zmena_Dodavatele) Then Exit Select
                    Dim frm As New frmZmenaDodavatele(Grd.SelectedIDs)
                    Select Case frm.ShowDialog
                        Case DialogResult.OK
                            Nacist()
                    End Select

                Case "HromadnyTisk"
                    HromadnyTisk()
            End Select


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
        ' Runs after both Selects and after any handled exception, so the wait cursors set at the
        ' start are always cleared.
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.Default)
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Ends the async load started in Nacist by re-enabling what OnAsyncLoadStart disabled.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        IxlezaCaption1.Enabled = True
        UltraToolbarsManager1.Enabled = True
        ' Columns are auto-sized only when the caption's layout is not a different view. Otherwise
        ' the widths from that view are left as loaded.
        If Not IxlezaCaption1.GridLayout.IsDifferentView Then Grd.DisplayLayout.PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.None)
        ' Rows were replaced, so the button state is recomputed for the new selection.
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' Disabling the caption and toolbar stops new searches or tool clicks from acting on a grid
    ''' that is being refilled.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        IxlezaCaption1.Enabled = False
        UltraToolbarsManager1.Enabled = False
    End Sub
    ''' <summary>
    ''' The grid's edit gesture opens the first selected row, exactly like the Edit tool.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(CInt(Val(Grd.Selected.Rows(0).Cells("ID").Value)), Core.NETCore.Doklady.Prijate.Enums.OpenType.Normal)
    End Sub

    ''' <summary>
    ''' Any selection change recomputes the button state through Set_Tlacitka.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub

    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy)
        Nacist()
    End Sub

    ''' <summary>
    ''' Before any dropdown opens, the attachment list is filled. It gets the first selected row's
    ''' ID for the Prilohy tool, and -1 for any other dropdown or when nothing is selected.
    ''' </summary>
    Private Sub UltraToolbarsManager1_BeforeToolDropdown(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs) Handles UltraToolbarsManager1.BeforeToolDropdown
        If e.Tool.Key = "Prilohy" And Grd.Selected.Rows.Count > 0 Then
            Files_Attached1.Nacist(Grd.Selected.Rows(0).Cells("ID").Value, Core.IO.Files.Enums.AttachDocType.Doklady_Prijate)
        Else
            ' Any dropdown other than Prilohy also lands here and resets the list to ID -1.
            Files_Attached1.Nacist(-1, Core.IO.Files.Enums.AttachDocType.Doklady_Prijate)
        End If

    End Sub

    ''' <summary>
    ''' Each search from the caption rebuilds and reloads the whole query.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub
    ''' <summary>
    ''' Collects the selected IDs for batch receipt printing. Every row must have the same document
    ''' kind text as the first selected row, and each must have at least one stock receipt. The
    ''' first row that fails shows a message and cancels the whole print.
    ''' </summary>
    Private Sub HromadnyTisk()
        Dim Ids As New List(Of String)
        For cnt1 As Integer = 0 To Grd.Selected.Rows.Count - 1
            ' String.Compare with default arguments is case-sensitive. For selected kinds A, A, B,
            ' the third row fails here and nothing is printed.
            If String.Compare(CStr(Grd.Selected.Rows(0).Cells("DruhDokladu").Value), CStr(Grd.Selected.Rows(cnt1).Cells("DruhDokladu").Value)) = 0 Then
                ' A document with no stock receipts stops the batch at that row, even if earlier
                ' rows passed.
                If Core.NETCore.Doklady.Prijate.Doklad.GetListPrijemky(CInt(Grd.Selected.Rows(cnt1).Cells("ID").Value)).Count <= 0 Then
                    Ixleza.Controls.UI.MsgboxTranslated("Položky dokladu " & Core.NETCore.Doklady.Prijate.Doklad.CisloDokladu(CInt(Grd.Selected.Rows(cnt1).Cells("ID").Value)) & " nebyly příjmuty na sklad. Tisk skladové příjemky nelze provést!.", MsgBoxStyle.Exclamation, Nothing, "")
                    Exit Sub
                End If
            Else
                Ixleza.Controls.UI.MsgboxTranslated("Pro hromadný tisk je nutné vybrat stejné typy dokumentů.", MsgBoxStyle.Exclamation, Nothing, "")
                Exit Sub
            End If
            ' The ID is added only after both checks pass for the row. With no selection, the list
            ' stays empty and the form still opens.
            Ids.Add(CStr(Grd.Selected.Rows(cnt1).Cells("ID").Value))
        Next
        ' The print form gets the IDs as strings. It is loaded with Nacist before FormManager
        ' shows it with this control as owner.
        Dim frm As New Tisk_Hromadny_Prijemka(Tisk_Hromadny_Prijemka.TypID.Faktura, Ids)
        frm.Nacist()
        Core.NETCore.UserInterface.FormManager.Show(frm, Me)
    End Sub

End Class
