' Lists documents from DOKLADY in an asynchronously loaded grid and carries out toolbar actions on
' the selected rows. Nacist builds the query in layers: base joins and computed columns, then a
' role-dependent outer filter, then the caption control's date and text filters, then an
' ID-descending wrapper. It then hands the query to the grid's async loader. OnAsyncLoadStart
' disables the caption and toolbar. OnAsyncLoadEnd enables them again, re-fires InitializeRow so
' the icon appearances get applied, and calls Set_Tlacitka to match the buttons to the selection.
' The refresh event, search, Aktualizovat, a successful delete and a confirmed supplier change all
' end in Nacist, so the grid is rebuilt from the database rather than patched in place.
Imports Core
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinGrid
Public Class Seznam_Doklady_DodaciListy
    ''' <summary>
    ''' InitializeComponent must run first because Set_Tlacitka reads Grd and UltraToolbarsManager1.
    ''' No row is selected at this point, so Edit, Delete, CompareOrders and mnVyuctovani start out
    ''' disabled.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Set_Tlacitka()
        ' Every column name registered here (Datum_Vytvoreni, Cislo_Dokladu, Cislo_Interni,
        ' Nazev_Firmy) is an output column of the query Nacist builds, and Nacist passes that
        ' query through SQL_GetDateQry and SQL_GetTextQry. Renaming a column in the SELECT
        ' therefore means renaming it here too.
        Me.IxlezaCaption1.AddDateColumn("Datum zavedení", "Datum_Vytvoreni")
        Me.IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(1481), "Cislo_Dokladu")
        Me.IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(1482), "Cislo_Interni")
        Me.IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(1483), "Nazev_Firmy")
        ' Each field listed for the approving feature is an output column of Nacist's query, as
        ' are the indicator and document fields set below.
        Me.Grd.ApprovingVisibleFields.Add("Cislo_Dokladu")
        Me.Grd.ApprovingVisibleFields.Add("Nazev_Firmy")
        Me.Grd.ApprovingVisibleFields.Add("Cislo_Interni")
        Me.Grd.ApprovingVisibleFields.Add("Datum")
        Me.Grd.ApprovingVisibleFields.Add("Datum_Vytvoreni")
        Me.Grd.ApprovingFieldIndicator = "Cislo_Dokladu"
        ' ID_Provereni is selected in the base query only to serve this setting. It sits among the
        ' first thirteen columns, which Grd_InitializeLayout hides by index.
        Me.Grd.ApprovingFieldDocument = "ID_Provereni"
        Me.Grd.ApprovingAutoCheck = True
    End Sub

#Region "Eventy"

    ''' <summary>
    ''' Declared WithEvents so eh_NewPrivateEvent can be attached with a Handles clause. The True
    ''' argument is passed straight to the handler's constructor.
    ''' </summary>
    Private WithEvents SystemEvents As New NETCore.Events.FormPrivateEventsHandler(True)
    ''' <summary>
    ''' On disposal the handler is detached first and the event source disposed afterwards, so
    ''' eh_NewPrivateEvent is not invoked through this instance once the form is gone.
    ''' </summary>
    Private Sub ThisDisposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        RemoveHandler SystemEvents.PrivateEventHandled, AddressOf eh_NewPrivateEvent
        SystemEvents.Dispose()
    End Sub

    ''' <summary>
    ''' The IsDisposed check covers events that arrive while or after the form is disposed, since
    ''' Nacist touches the grid and caption controls. Only Refresh_Dodacilisty reloads; every other
    ''' event ID, and EventText in every case, is ignored.
    ''' </summary>
    Private Sub eh_NewPrivateEvent(ByVal IDEvent As NETCore.Events.Enums.EventsPrivate, ByVal EventText As String) Handles SystemEvents.PrivateEventHandled
        If Me.IsDisposed Then Exit Sub
        If IDEvent = NETCore.Events.Enums.EventsPrivate.Refresh_Dodacilisty Then
            Me.Nacist()
        End If
    End Sub
#End Region

#Region "Nacteni"

    ''' <summary>
    ''' Nacist returns as soon as the async load has started, not when the data is in. Post-load
    ''' work (re-enabling controls, row icons, button state) therefore lives in Grd_OnAsyncLoadEnd
    ''' rather than after the LoadDataAsync call.
    ''' </summary>
    Public Sub Nacist()
        Try
            ' Column order in this SELECT is load-bearing. Grd_InitializeLayout hides indices
            ' 0–12, which here are ID through Podepsano. Inserting or moving a column ahead of
            ' Podepsano changes which columns end up hidden. The outer SELECT * wrappers keep this
            ' order.
            Dim sezQuery As String
            ' Items are counted per document through DOKLADY_Polozky.ID_DodaciList, split by
            ' whether ID_Doklad is set (NULL counts as -1). For example, 3 with ID_Doklad and 0
            ' without gives the second label; 2 and 1 gives the fourth; no items gives NULL on
            ' both sides, which isnull turns into the first label. Counts are never negative, so
            ' the four WHEN branches cover every case and the ELSE is not reached. The FILES
            ' subquery counts only rows with AttachDocType=1 that are not marked deleted.
            sezQuery = "SELECT" & _
                       "      DOKLADY.ID," & _
                       "            DOKLADY.ID_Kontakt," & _
                       "            DOKLADY.ID_Provereni," & _
                       "            DOKLADY.ID_Sklad," & _
                       "            DOKLADY.ID_Stredisko," & _
                       "            DOKLADY.ID_TypDokladu," & _
                       "            DOKLADY.ID_DruhDokladu," & _
                       "            DOKLADY.Je_Uhrazeno, " & _
                       vbTab & vbTab & vbTab & "PolozkyVyuctovane.Pocet as PocetVyuctovano," & _
                       "            isnull(FILES.PocetPriloh,0) as PocetPriloh ," & _
                       "            DOKLADY.VariabilniSymbol," & _
                       "            a_Ciselnik.Val_3 AS Format," & _
                       "            isnull(DOKLADY.Podpis_LEVEL5,0) as Podepsano," & _
                       "            '' as zamek," & _
                       "            '' as Prilohy," & _
                       "            DOKLADY.Cislo_Dokladu," & _
                       "            DOKLADY.Cislo_Interni," & _
                       "             std_Kontakty.Nazev_Firmy ," & _
                       "            DOKLADY.Datum," & _
                       "            DOKLADY.Datum_Vytvoreni," & _
                       "            ISNULL(DOKLADY.Castka_Zaklad, 0) CastkabezDPH ," & _
                       "            ISNULL(DOKLADY.Castka, 0) Castka ," & _
                       "            ISNULL(DOKLADY.Castka_Cizi, 0) Castka_Cizi ," & _
                       "            a_Ciselnik.Val_2 AS Mena," & _
                       "            DOKLADY_CIS_Druhy.Nazev AS DruhDokladu," & _
                       "             DOKLADY_CIS_Druhy.Nazev + ' : ' AS DruhDokladu_Zkratka," & _
                       "            DOKLADY.Poznamka," & _
                       "            a_Ciselnik_1.Val_1 AS Stat," & _
                       "            a_Ciselnik_CIS_SkupinyStatu.Nazev AS Lokace," & _
                       "            DOKLADY_CIS_Obsah.Obsah," & _
                       "            DOKLADY_CIS_ObsahStav.StavObsahu," & _
                       "            '(' + PROVOZOVNY_CIS_Strediska.Number + ') -' + PROVOZOVNY_CIS_Strediska.Nazev as Stredisko, " & _
                       vbTab & vbTab & vbTab & "CASE " & _
                       vbTab & vbTab & vbTab & "WHEN isnull(PolozkyVyuctovane.Pocet,0) = 0 AND isnull(PolozkyNevyuctovane.Pocet,0) = 0 THEN 'Bez položek' " & _
                       vbTab & vbTab & vbTab & "WHEN isnull(PolozkyVyuctovane.Pocet,0) > 0 AND isnull(PolozkyNevyuctovane.Pocet,0) = 0 THEN 'Vyúčtováno' " & _
                       vbTab & vbTab & vbTab & "WHEN isnull(PolozkyVyuctovane.Pocet,0) = 0 AND isnull(PolozkyNevyuctovane.Pocet,0) > 0 THEN 'Nevyúčtováno' " & _
                       vbTab & vbTab & vbTab & "WHEN isnull(PolozkyVyuctovane.Pocet,0) > 0 AND isnull(PolozkyNevyuctovane.Pocet,0) > 0 THEN 'Částečně vyúčtováno' " & _
                       vbTab & vbTab & vbTab & "ELSE '---' END as StavDokladu" & _
                       " FROM       a_Ciselnik_CIS_SkupinyStatu RIGHT OUTER JOIN            a_Ciselnik_Staty_Skupiny ON a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina RIGHT OUTER JOIN            " & _
                       "DOKLADY LEFT OUTER JOIN            std_Uhrady ON DOKLADY.ID = std_Uhrady.ID_Doklad LEFT OUTER JOIN            a_Ciselnik ON DOKLADY.ID_Mena_Cizi = a_Ciselnik.ID LEFT OUTER JOIN            DOKLADY_CIS_Druhy ON DOKLADY.ID_DruhDokladu = DOKLADY_CIS_Druhy.ID LEFT OUTER JOIN            a_Ciselnik a_Ciselnik_1 RIGHT OUTER JOIN            std_Kontakty ON a_Ciselnik_1.ID = std_Kontakty.ID_Stat ON DOKLADY.ID_Kontakt = std_Kontakty.ID ON " & _
                       "            a_Ciselnik_Staty_Skupiny.ID_Stat = std_Kontakty.ID_Stat" & _
                       "            LEFT OUTER JOIN            DOKLADY_CIS_Obsah ON DOKLADY.ID_Obsah=DOKLADY_CIS_Obsah.ID" & _
                       "            LEFT OUTER JOIN            DOKLADY_CIS_ObsahStav ON DOKLADY.ID_Obsah_Stav=DOKLADY_CIS_ObsahStav.ID" & _
                       "            LEFT OUTER JOIN            DOKLADY_ObchodniPripady ON DOKLADY.ID_Pripad=DOKLADY_ObchodniPripady.ID" & _
                       "            LEFT OUTER JOIN            DOKLADY_CIS_FormyUhrady ON DOKLADY.ID_FormaUhrady=DOKLADY_CIS_FormyUhrady.ID" & _
                       "            LEFT OUTER JOIN            (SELECT Count(ID) as PocetPriloh, AttachDocID, AttachDocType " & _
                       "FROM (SELECT * FROM FILES WHERE AttachDocType=1 and isnull(deleted,0)=0 ) FILES " & _
                       "GROUP BY AttachDocID, AttachDocType ) FILES  ON DOKLADY.ID=FILES.AttachDocID            " & _
                       "LEFT JOIN            " & _
                       "PROVOZOVNY_CIS_Strediska " & _
                       "ON PROVOZOVNY_CIS_Strediska.ID = DOKLADY.ID_Stredisko " & _
                       vbTab & vbTab & vbTab & "LEFT JOIN " & _
                       vbTab & vbTab & vbTab & "SYSTEM_Kontakty with (nolock) ON SYSTEM_Kontakty.ID=DOKLADY.ID_Kontakt " & _
                       vbTab & vbTab & vbTab & "LEFT JOIN " & _
                       vbTab & vbTab & vbTab & "(SELECT Count(ID) as Pocet, ID_DodaciList FROM DOKLADY_Polozky with (nolock) where isnull(ID_Doklad,-1) != -1 GROUP BY ID_DodaciList) PolozkyVyuctovane " & _
                       vbTab & vbTab & vbTab & "ON PolozkyVyuctovane.ID_DodaciList=DOKLADY.ID " & _
                       vbTab & vbTab & vbTab & "LEFT JOIN " & _
                       vbTab & vbTab & vbTab & "(SELECT Count(ID) as Pocet, ID_DodaciList FROM DOKLADY_Polozky with (nolock) where isnull(ID_Doklad,-1) = -1 GROUP BY ID_DodaciList) PolozkyNevyuctovane " & _
                       vbTab & vbTab & vbTab & "ON PolozkyNevyuctovane.ID_DodaciList=DOKLADY.ID " & _
                       "WHERE      DOKLADY.ID_TypDokladu = 1 AND            DOKLADY.ID_DruhDokladu=15 "

            ' A positive IDRole switches to the role's option for the DodaciList section. A zero
            ' or negative value falls through to the global ZobrazitVsechnaStrediska flag further
            ' down. Each branch wraps the base query as DTBL so its WHERE can refer to the output
            ' columns ID_Kontakt and ID_Stredisko.
            If NETCore.Users.User.IDRole(CurrentConnection.mdCurrent.User.ID) > 0 Then
                Select Case NETCore.Users.User.RoleOption(CurrentConnection.mdCurrent.User.ID, NETCore.Users.User.RoleSectionFilter.DodaciList)
                    Case NETCore.Users.User.RoleSectionOption.ZobrazitZaloveSVsemiProvozovnami
                        ' No row filter is applied. The wrap keeps the query shape the same in
                        ' every branch for the later layers.
                        sezQuery = "SELECT * FROM (" & sezQuery & ") DTBL   "
                    Case NETCore.Users.User.RoleSectionOption.ZobrazitSoucinostProvozoven
                        ' Keeps documents whose contact is owned by the current user
                        ' (ID_Vlastnik), or is the ID_Centraly of a contact with Je_Provozovna = 1
                        ' that the user owns. The user ID is spliced into the text as a number.
                        sezQuery = "SELECT * FROM (" & sezQuery & ") DTBL  WHERE ID_Kontakt " &
                            " IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty with (nolock) WHERE Je_Provozovna =1 AND ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID & " UNION SELECT ID FROM SYSTEM_Kontakty with (nolock) WHERE ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID & ") "
                    Case NETCore.Users.User.RoleSectionOption.ZobrazitProvozovnu
                        ' Restricts the list to the středisko of the current session, read from
                        ' GetCurrentSessionInfo.
                        sezQuery = "SELECT * FROM (" & sezQuery & ") DTBL  WHERE ID_Stredisko =  " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                    Case NETCore.Users.User.RoleSectionOption.ZobrazitPripojenaStrediska
                        ' The session's středisko plus every středisko linked to it. For example,
                        ' session středisko 5 with linked rows 7 and 9 gives SELECT 5 UNION 7, 9,
                        ' so ID_Stredisko IN (5, 7, 9).
                        sezQuery = "SELECT * FROM (" & sezQuery & ") DTBL  WHERE ID_Stredisko IN (SELECT " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) WHERE ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") "
                    Case NETCore.Users.User.RoleSectionOption.ZobrazitProvozovnuRoleUzivatele
                        ' Same single-středisko filter as ZobrazitProvozovnu, but it uses the
                        ' středisko tied to the user (IDStredisko of the user ID) instead of the
                        ' session's.
                        sezQuery = "SELECT * FROM (" & sezQuery & ") DTBL  WHERE ID_Stredisko = " & NETCore.Users.User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & "  "
                    Case NETCore.Users.User.RoleSectionOption.ZobrazitPripojenaStrediskaRoleUzivatele
                        ' Linked-středisko expansion as in ZobrazitPripojenaStrediska, keyed on
                        ' the user's středisko rather than the session's. IDStredisko is called
                        ' twice, once for each place it appears.
                        sezQuery = "SELECT * FROM (" & sezQuery & ") DTBL  WHERE ID_Stredisko IN (SELECT " & NETCore.Users.User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) WHERE ID_Stredisko=" & NETCore.Users.User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & ")  "
                    Case Else
                        ' Any other option value gets the same treatment as a user with no role:
                        ' the session středisko only, unless ZobrazitVsechnaStrediska is True.
                        If NETCore.Users.User.ZobrazitVsechnaStrediska = False Then
                            sezQuery = "SELECT * FROM (" & sezQuery & ") DTBL  WHERE ID_Stredisko =  " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                        Else
                            sezQuery = "SELECT * FROM (" & sezQuery & ") DTBL   "
                        End If

                End Select
            Else
                ' No role: the global flag alone decides between the session středisko and all
                ' rows.
                If NETCore.Users.User.ZobrazitVsechnaStrediska = False Then
                    sezQuery = "SELECT * FROM (" & sezQuery & ") DTBL  WHERE ID_Stredisko =  " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                Else
                    sezQuery = "SELECT * FROM (" & sezQuery & ") DTBL   "
                End If
            End If
            ' The caption's date and then text filters each take the role-filtered query and
            ' return a replacement string. These two steps must stay after the role filter and
            ' before the ORDER BY wrapper.
            sezQuery = IxlezaCaption1.SQL_GetDateQry(sezQuery)
            sezQuery = IxlezaCaption1.SQL_GetTextQry(sezQuery)

            ' ORDER BY goes in its own outermost wrapper because SQL Server does not allow ORDER
            ' BY inside a derived table without TOP. Newest IDs come first.
            sezQuery = "SELECT * from (" & sezQuery & ") DTBLORDER ORDER BY ID Desc "
            ' The query, True and the parent form are passed to the grid's async loader.
            ' OnAsyncLoadStart and OnAsyncLoadEnd bracket the load.
            Grd.LoadDataAsync(sezQuery, True, Me.ParentForm)

        Catch expe As Exception
            ' Any failure while building the query or starting the load is passed to the shared
            ' error handler together with this method's identity.
            NETCore.UI.ErrorHandler.HandleErr(expe, Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Every column name used below has to exist in Nacist's output. A missing name throws, which
    ''' jumps to the catch and skips all later settings, including the saved-layout load and the
    ''' icon-column blocks.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            ' Clicking any cell selects the whole row, and row selectors are hidden. Selection is
            ' what Set_Tlacitka and the toolbar actions read.
            e.Layout.Override.CellClickAction = CellClickAction.RowSelect
            e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            ' Hidden by position, not by name. These thirteen indices are the ID, flag and count
            ' columns (ID through Podepsano) that feed Set_Tlacitka, InitializeRow and the toolbar
            ' actions.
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
            Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Cislo_Interni").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Datum_Vytvoreni").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Datum").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Hidden = False
            ' DruhDokladu_Zkratka stays hidden. Giving it a VisiblePosition further down does not
            ' show it.
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu_Zkratka").Hidden = True
            ' This position is overwritten below, where DruhDokladu is given 3. The last
            ' assignment is the one that takes effect.
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Header.VisiblePosition = 1
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Width = 100
            Grd.DisplayLayout.Bands(0).Columns("Mena").Width = 45
            Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = Translator.LocalizedString(165)
            Grd.DisplayLayout.Bands(0).Columns("Cislo_Interni").Header.Caption = Translator.LocalizedString(166)
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Header.Caption = Translator.LocalizedString(167)
            Grd.DisplayLayout.Bands(0).Columns("Datum_Vytvoreni").Header.Caption = Translator.LocalizedString(168)
            Grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(169)
            Grd.DisplayLayout.Bands(0).Columns("CastkabezDPH").Header.Caption = "Částka bez DPH"
            Grd.DisplayLayout.Bands(0).Columns("Castka").Header.Caption = Translator.LocalizedString(170)
            Grd.DisplayLayout.Bands(0).Columns("Castka_Cizi").Header.Caption = Translator.LocalizedString(171)
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Header.Caption = Translator.LocalizedString(172)
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu_Zkratka").Header.Caption = " "
            Grd.DisplayLayout.Bands(0).Columns("Mena").Header.Caption = Translator.LocalizedString(173)
            Grd.DisplayLayout.Bands(0).Columns("Stat").Header.Caption = Translator.LocalizedString(174)
            Grd.DisplayLayout.Bands(0).Columns("Lokace").Header.Caption = Translator.LocalizedString(175)
            Grd.DisplayLayout.Bands(0).Columns("Obsah").Header.Caption = Translator.LocalizedString(176)
            Grd.DisplayLayout.Bands(0).Columns("StavObsahu").Header.Caption = Translator.LocalizedString(177)
            Grd.DisplayLayout.Bands(0).Columns("Stredisko").Header.Caption = "Středisko"
            ' Both date columns show only day, month and year. The three amount columns share one
            ' numeric pattern with two fixed decimal places.
            Grd.DisplayLayout.Bands(0).Columns("Datum_Vytvoreni").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands(0).Columns("Castka").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Cizi").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("CastkabezDPH").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Datum_Vytvoreni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Castka_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("CastkabezDPH").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Mena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            ' Positions 1–11 put the main columns first. Cislo_Interni goes to 99 and Obsah,
            ' StavObsahu and Stredisko to 80–84, so they sort to the end.
            Grd.DisplayLayout.Bands(0).Columns("Datum_Vytvoreni").Header.VisiblePosition = 1
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu_Zkratka").Header.VisiblePosition = 2
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Header.VisiblePosition = 3
            Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Header.VisiblePosition = 4
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Header.VisiblePosition = 5
            Grd.DisplayLayout.Bands(0).Columns("CastkabezDPH").Header.VisiblePosition = 6
            Grd.DisplayLayout.Bands(0).Columns("Castka").Header.VisiblePosition = 7
            Grd.DisplayLayout.Bands(0).Columns("Castka_Cizi").Header.VisiblePosition = 8
            Grd.DisplayLayout.Bands(0).Columns("Mena").Header.VisiblePosition = 9
            Grd.DisplayLayout.Bands(0).Columns("Datum").Header.VisiblePosition = 11
            Grd.DisplayLayout.Bands(0).Columns("Cislo_Interni").Header.VisiblePosition = 99
            ' Zamek gets a 30-pixel column with a fixed width and no row filtering because its
            ' cells carry only the lock image from Grd_InitializeRow and no text.
            Grd.DisplayLayout.Bands(0).Columns("Zamek").Header.VisiblePosition = 1
            Grd.DisplayLayout.Bands(0).Columns("Zamek").Width = 30

            Grd.DisplayLayout.Bands(0).Columns("Zamek").Header.Caption = ""
            ' These icon settings are overwritten after LoadVzhled by the With blocks further
            ' down, which use different resources.
            Grd.DisplayLayout.Bands(0).Columns("Zamek").Header.Appearance.Image = My.Resources.Secure16
            Grd.DisplayLayout.Bands(0).Columns("Zamek").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Zamek").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Zamek").LockedWidth = True
            Grd.DisplayLayout.Bands(0).Columns("Zamek").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False

            ' Same treatment for the Prilohy column, which shows only the attachment image set per
            ' row in Grd_InitializeRow.
            Grd.DisplayLayout.Bands(0).Columns("Prilohy").Header.Appearance.Image = My.Resources.Attachment
            Grd.DisplayLayout.Bands(0).Columns("Prilohy").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Prilohy").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Prilohy").LockedWidth = True
            Grd.DisplayLayout.Bands(0).Columns("Prilohy").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            Grd.DisplayLayout.Bands(0).Columns("Prilohy").Header.VisiblePosition = 2
            Grd.DisplayLayout.Bands(0).Columns("Prilohy").Width = 30
            Grd.DisplayLayout.Bands(0).Columns("Prilohy").Header.Caption = ""

            Grd.DisplayLayout.Bands(0).Columns("Obsah").Header.VisiblePosition = 80
            Grd.DisplayLayout.Bands(0).Columns("StavObsahu").Header.VisiblePosition = 81
            Grd.DisplayLayout.Bands(0).Columns("Stredisko").Header.VisiblePosition = 84


            ' Footer sums for the three amount columns, formatted as numbers.
            Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "CastkabezDPH", IxleZaGrid.SummaryField.SummaryFormat.Numeric)
            Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka", IxleZaGrid.SummaryField.SummaryFormat.Numeric)
            Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka_Cizi", IxleZaGrid.SummaryField.SummaryFormat.Numeric)

            ' The saved layout loads after the defaults above, so it can override them. The With
            ' blocks that follow assign caption, icon, filtering, position and width for Zamek and
            ' Prilohy afterwards, so those values hold whatever the saved layout contained.
            IxlezaCaption1.GridLayout.LoadVzhled(Grd, "PRIJATE_DODACI_LISTY_V_4_7_467")
            With e.Layout.Bands(0).Columns("Zamek")
                .Header.Caption = ""
                .Header.Appearance.Image = My.Resources.lock_16
                .Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Header.VisiblePosition = 1
                .Width = 30
                .LockedWidth = True
                ' MinWidth matches Width, which together with LockedWidth pins the icon column at
                ' 30.
                .MinWidth = 30
            End With
            With e.Layout.Bands(0).Columns("Prilohy")
                .Header.Caption = ""
                .Header.Appearance.Image = My.Resources.attachment_16
                .Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Header.VisiblePosition = 2
                .Width = 30
                .MinWidth = 30
                .LockedWidth = True
            End With

        Catch expe As Exception
            NETCore.UI.ErrorHandler.HandleErr(expe, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Runs for each row, including the forced pass from Grd_OnAsyncLoadEnd. The two named
    ''' appearances are created on first use and then shared by every row; the Exists check stops
    ''' the same key from being added twice.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            If Not Grd.DisplayLayout.Appearances.Exists("PocetPriloh") Then
                Dim AppearanceObject As New Infragistics.Win.Appearance("PocetPriloh")
                AppearanceObject.Image = My.Resources.attachment_16
                AppearanceObject.ImageHAlign = Infragistics.Win.HAlign.Center
                Grd.DisplayLayout.Appearances.Add(AppearanceObject)
            End If


            If Not Grd.DisplayLayout.Appearances.Exists("JePodepsano") Then
                Dim AppearanceObject As New Infragistics.Win.Appearance("JePodepsano")
                AppearanceObject.Image = My.Resources.lock_16
                AppearanceObject.ImageHAlign = Infragistics.Win.HAlign.Center
                Grd.DisplayLayout.Appearances.Add(AppearanceObject)

            End If

            ' PocetPriloh is never NULL because the query wraps it in isnull. For example, 3
            ' attachments puts the paperclip appearance on Prilohy, while 0 leaves the cell's
            ' appearance unchanged.
            If e.Row.Cells("PocetPriloh").Value <> 0 Then
                e.Row.Cells("Prilohy").Appearance = Grd.DisplayLayout.Appearances("PocetPriloh")
            End If

            ' Concatenating with an empty string turns a DBNull into an empty string, and Val of
            ' that is 0. A missing value therefore counts as unsigned, and only exactly 1 puts the
            ' lock appearance on zamek.
            If Val(e.Row.Cells("Podepsano").Value & "") = 1 Then
                e.Row.Cells("zamek").Appearance = Grd.DisplayLayout.Appearances("JePodepsano")
            End If

        Catch expe As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Called from the constructor, on selection change and after each load. Edit, Delete and
    ''' CompareOrders need at least one selected row. mnVyuctovani also needs the first selected row
    ''' to have PocetVyuctovano above 0, so a NULL count (no invoiced items) leaves it disabled.
    ''' Other selected rows are not checked.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("CompareOrders").SharedProps.Enabled = True
            If Val(Grd.Selected.Rows(0).Cells("PocetVyuctovano").Value & "") > 0 Then UltraToolbarsManager1.Tools("mnVyuctovani").SharedProps.Enabled = True Else UltraToolbarsManager1.Tools("mnVyuctovani").SharedProps.Enabled = False
        Else

            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("CompareOrders").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("mnVyuctovani").SharedProps.Enabled = False
        End If
    End Sub
#End Region

#Region "TOOLBARS"

    ''' <summary>
    ''' Dispatches on the tool key, and unknown keys do nothing. Everything runs inside one Try, so
    ''' an exception from any action, including one rethrown past the Delete Finally, goes to the
    ''' shared error handler.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Edit"
                    ' Uses the first selected row's ID. Set_Tlacitka keeps Edit disabled when
                    ' nothing is selected.
                    NETCore.Doklady.Prijate.Doklad.GetNew.Open(Val(Grd.Selected.Rows(0).Cells("ID").Value), NETCore.Doklady.Prijate.Enums.OpenType.Normal)
                Case "Export"
                    ' Export needs access right 171. When the check returns False the click ends
                    ' without exporting.
                    If NETCore.Users.AccessRightManager.OveritOpravneni(171) = False Then Exit Sub
                    NETCore.Exporting.DataExporter.ExportGrid(Grd)
                Case "Add"
                    ' Starts a new document of the DodaciList type. This case does not call Nacist
                    ' itself.
                    NETCore.Doklady.Prijate.Doklad.GetNew.Add(NETCore.Doklady.Vydane.Enums.TypyPrijatychFaktur.DodaciList)

                Case "AddEDI"


                    ' The import dialog is modal. Only with OK and the open-new checkbox ticked is
                    ' each imported ID opened with OpenType.Nedefinovano. This case does not
                    ' reload the grid itself.
                    Dim Import As New EDI.ImportEDI(EDI.ImportEDI.ImportType.DodaciList)

                    If Import.ShowDialog = Windows.Forms.DialogResult.OK Then
                        If Import.chkOtevritNove.Checked Then
                            For Each tmp In Import.IDs
                                NETCore.Doklady.Prijate.Doklad.GetNew.Open(tmp, NETCore.Doklady.Prijate.Enums.OpenType.Nedefinovano)
                            Next
                        End If
                    End If
                Case "Delete"
                    ' Anything but Yes cancels before any row is touched. Deleted turns True as
                    ' soon as one Delete call returns True.
                    If MsgboxTranslated("Opravdu odstranit označené doklady?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
                    Dim Deleted As Boolean = False

                    Try
                        For Each Row As UltraGridRow In Grd.Selected.Rows
                            If NETCore.Doklady.Prijate.DodaciList.Delete(Row.Cells("ID").Value) Then Deleted = True
                        Next
                    Finally
                        ' The reload sits in Finally so rows already deleted disappear from the
                        ' grid even when a later Delete throws. For example, with three rows
                        ' selected, a success on the first and an exception on the second still
                        ' reloads, and the exception then reaches the outer handler.
                        If Deleted Then
                            Nacist()
                        End If
                    End Try

                Case "Aktualizovat"
                    ' Manual refresh, running through the same query-building path as every other
                    ' reload.
                    Nacist()
                Case "mnVyuctovani"
                    ' Shown non-modally and owned by this control's form, for the grid's
                    ' SelectedID. Set_Tlacitka enables this key only when the first selected row
                    ' has invoiced items.
                    Dim frm As New frmDeliveryNotesInvoices(Grd.SelectedID)
                    frm.Show(Me)
                Case "CompareOrders"
                    ' The supplier ID is looked up from the selected document. The document ID is
                    ' passed as the second argument and -1 as the third.
                    PCLDoklady.ShowComparator(NETCore.Doklady.Prijate.Doklad.IDDodavatel(Grd.SelectedID), Grd.SelectedID, -1)
                Case "ZmenaDodavatele"
                    ' Needs access right 1101 and acts on all selected IDs. The grid is reloaded
                    ' only when the dialog returns OK.
                    If NETCore.Users.AccessRightManager.OveritOpravneni(1101) = False Then Exit Sub
                    Dim frm As New frmZmenaDodavatele(Grd.SelectedIDs)
                    If frm.ShowDialog = DialogResult.OK Then Nacist()
                Case "HromadnyTisk"
                    HromadnyTisk()
                Case "AddGallenex"

                    ' This import runs only when a partner is found for the GALLENEX XML type (a result
                    ' above 0); otherwise the click does nothing. The same rule applies to the
                    ' other supplier imports below.
                    If NETCore.Partneri.Dodavatel.Dodavatel.GetPartnerByWSType(NETCore.Partneri.Dodavatel.OnLine.Suppliers.GALLENEX_Automotive_XML) > 0 Then
                        ' The partner lookup runs once for the condition and again to build the
                        ' dialog, so each click queries it twice. The open-after-import handling
                        ' matches the EDI case.
                        Dim Import As New ImportGALLENEX(NETCore.Partneri.Dodavatel.Dodavatel.GetPartnerByWSType(NETCore.Partneri.Dodavatel.OnLine.Suppliers.GALLENEX_Automotive_XML))

                        If Import.ShowDialog = Windows.Forms.DialogResult.OK Then
                            If Import.chkOtevritNove.Checked Then
                                For Each tmp In Import.IDs
                                    NETCore.Doklady.Prijate.Doklad.GetNew.Open(tmp, NETCore.Doklady.Prijate.Enums.OpenType.Nedefinovano)
                                Next
                            End If
                        End If
                        Exit Sub
                    End If

                Case "AddGallenexWS"
                    If NETCore.Partneri.Dodavatel.Dodavatel.GetPartnerByWSType(NETCore.Partneri.Dodavatel.OnLine.Suppliers.GALLENEX_Automotive_XML) > 0 Then

                        ' Both GALLENEX buttons look up the same partner type but open different import
                        ' dialogs.
                        Dim Import As New EDI.ImportPrijDodListyGALLENEX(NETCore.Partneri.Dodavatel.Dodavatel.GetPartnerByWSType(NETCore.Partneri.Dodavatel.OnLine.Suppliers.GALLENEX_Automotive_XML))

                        ' Same OK-plus-checkbox rule: imported documents open only when both hold.
                        If Import.ShowDialog = Windows.Forms.DialogResult.OK Then
                            If Import.chkOtevritNove.Checked Then
                                For Each tmp In Import.IDs
                                    NETCore.Doklady.Prijate.Doklad.GetNew.Open(tmp, NETCore.Doklady.Prijate.Enums.OpenType.Nedefinovano)
                                Next
                            End If
                        End If
                        Exit Sub
                    End If
                Case "AddPolcar"
                    If NETCore.Partneri.Dodavatel.Dodavatel.GetPartnerByWSType(NETCore.Partneri.Dodavatel.OnLine.Suppliers.Polcar_XML) > 0 Then

                        ' Same pattern for this supplier type: a partner lookup guards the dialog,
                        ' and the IDs are opened on OK with the checkbox ticked.
                        Dim Import As New EDI.ImportPrijDodListyPolcar(NETCore.Partneri.Dodavatel.Dodavatel.GetPartnerByWSType(NETCore.Partneri.Dodavatel.OnLine.Suppliers.Polcar_XML))

                        If Import.ShowDialog = Windows.Forms.DialogResult.OK Then
                            If Import.chkOtevritNove.Checked Then
                                For Each tmp In Import.IDs
                                    NETCore.Doklady.Prijate.Doklad.GetNew.Open(tmp, NETCore.Doklady.Prijate.Enums.OpenType.Nedefinovano)
                                Next
                            End If
                        End If
                        Exit Sub
                    End If


                Case "AddMp"
                    If NETCore.Partneri.Dodavatel.Dodavatel.GetPartnerByWSType(NETCore.Partneri.Dodavatel.OnLine.Suppliers.Moto_Profil_XML) > 0 Then

                        ' Same pattern, except that this dialog's open-new checkbox is named
                        ' chkOtevritNove1.
                        Dim Import As New EDI.ImportPrijDodListyMP(NETCore.Partneri.Dodavatel.Dodavatel.GetPartnerByWSType(NETCore.Partneri.Dodavatel.OnLine.Suppliers.Moto_Profil_XML))

                        If Import.ShowDialog = Windows.Forms.DialogResult.OK Then
                            If Import.chkOtevritNove1.Checked Then
                                For Each tmp In Import.IDs
                                    NETCore.Doklady.Prijate.Doklad.GetNew.Open(tmp, NETCore.Doklady.Prijate.Enums.OpenType.Nedefinovano)
                                Next
                            End If
                        End If
                        Exit Sub
                    End If
                Case "AddHart"
                    If NETCore.Partneri.Dodavatel.Dodavatel.GetPartnerByWSType(NETCore.Partneri.Dodavatel.OnLine.Suppliers.HART_XML) > 0 Then

                        ' Same pattern as the other supplier imports, using the HART_XML partner
                        ' type and an import dialog outside the EDI namespace.
                        Dim Import As New ImportHartDL(NETCore.Partneri.Dodavatel.Dodavatel.GetPartnerByWSType(NETCore.Partneri.Dodavatel.OnLine.Suppliers.HART_XML))

                        If Import.ShowDialog = Windows.Forms.DialogResult.OK Then
                            If Import.chkOtevritNove.Checked Then
                                For Each tmp In Import.IDs
                                    NETCore.Doklady.Prijate.Doklad.GetNew.Open(tmp, NETCore.Doklady.Prijate.Enums.OpenType.Nedefinovano)
                                Next
                            End If
                        End If
                        Exit Sub
                    End If
                Case "AddAci"
                    If NETCore.Partneri.Dodavatel.Dodavatel.GetPartnerByWSType(NETCore.Partneri.Dodavatel.OnLine.Suppliers.ACI_XML) > 0 Then

                        ' Same pattern again, using the ACI_XML partner type.
                        Dim Import As New EDI.ImportPrijDodListyACI(NETCore.Partneri.Dodavatel.Dodavatel.GetPartnerByWSType(NETCore.Partneri.Dodavatel.OnLine.Suppliers.ACI_XML))

                        If Import.ShowDialog = Windows.Forms.DialogResult.OK Then
                            If Import.chkOtevritNove.Checked Then
                                For Each tmp In Import.IDs
                                    NETCore.Doklady.Prijate.Doklad.GetNew.Open(tmp, NETCore.Doklady.Prijate.Enums.OpenType.Nedefinovano)
                                Next
                            End If
                        End If
                        Exit Sub
                    End If

                Case "RefakturaceVydejka"
                    ' Collects the IDs of all selected rows. Set_Tlacitka never enables or
                    ' disables this key, so with no selection an empty list is passed.
                    Dim IDdoklady As New List(Of Integer)
                    For i As Integer = 0 To Grd.Selected.Rows.Count - 1
                        IDdoklady.Add(Grd.Selected.Rows(i).Cells("ID").Value)
                    Next
                    ' Differs from RefakturaceFaktura only in the third and fourth arguments
                    ' (False with Druhy.Nedefinovano here, True with Druhy.Faktura there). The
                    ' other arguments are identical.
                    NETCore.Doklady.Prijate.Doklad.CopyToOutcomming(CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDdoklady, False, NETCore.Doklady.Vydane.Enums.Druhy.Nedefinovano, True, True, NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.NovaPolozka)

                Case "RefakturaceFaktura"
                    Dim IDdoklady As New List(Of Integer)
                    For i As Integer = 0 To Grd.Selected.Rows.Count - 1
                        IDdoklady.Add(Grd.Selected.Rows(i).Cells("ID").Value)
                    Next
                    NETCore.Doklady.Prijate.Doklad.CopyToOutcomming(CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDdoklady, True, NETCore.Doklady.Vydane.Enums.Druhy.Faktura, True, True, NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.NovaPolozka)

            End Select
        Catch expE As Exception
            NETCore.UI.ErrorHandler.HandleErr(expE, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Reloads through Nacist and ignores which find source raised the event.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As AXFindBar.FindEventRaiseBy)
        Nacist()
    End Sub

    ''' <summary>
    ''' For every DOKLADY row with ID_TypDokladu = 1, not marked paid and dated before the fixed
    ''' cutoff in the query, it computes the document's amounts. If anything remains to pay, it
    ''' creates one payment for the whole remainder, dated on the document date. For example, a
    ''' remainder of 1200 gives a single payment of 1200, and a remainder of 0 is skipped.
    ''' </summary>
    Private Sub UhraditPrijateDoklady()
        Dim com As New SqlClient.SqlCommand
        com.Connection = NETCore.Database.Connection
        Dim RDR As SqlClient.SqlDataReader = Nothing
        Try
            com.CommandText = "SELECT * from DOKLADY WITH (NOLOCK) WHERE " &
                              "     ID_TypDokladu=1 AND " &
                              "           isnull(Je_Uhrazeno,0)=0 AND " &
                              "           Datum<'01.01.2005 00:00:01'"
            RDR = com.ExecuteReader
            While RDR.Read
                Dim Castka As Core.NETCore.Doklady.UniversalController.CastkaDokladu = Core.NETCore.Doklady.UniversalController.Castka(Val(RDR("ID") & ""))
                If Castka.Castka_ZbyvaUhradit > 0 Then
                    Uhrady.Uhrada.Create(RDR("ID"), -1, Core.NETCore.Payments.Enums.PaymentDocTypes.UhradaProDoklad, 1, Castka.IDMenaCizi, Castka.Castka_ZbyvaUhradit, Core.DateTime.mdDateTime.DateTimeFromString(RDR("Datum") & ""), Translator.LocalizedString(1312), True, -1, False)
                End If
            End While
        Catch expE As Exception
            NETCore.UI.ErrorHandler.HandleErr(expE, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Finally closes the reader and command, and raises main-form progress, whether the
            ' loop finished or failed.
            NETCore.Database.Close(RDR, com)
            Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
        End Try
    End Sub

    ''' <summary>
    ''' Each search from the caption control triggers a full reload, which picks up the current date
    ''' and text filter values.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub

    ''' <summary>
    ''' Runs once the async load finishes. Columns are auto-resized only when IsDifferentView is
    ''' False. Otherwise the current widths stay as they are.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        Me.IxlezaCaption1.Enabled = True
        UltraToolbarsManager1.Enabled = True
        If Me.IxlezaCaption1.GridLayout.IsDifferentView = False Then Grd.DisplayLayout.PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.None)
        ' Forcing InitializeRow on every row applies the attachment and lock icons once data is
        ' present. Set_Tlacitka then runs because the selection may have changed with the new
        ' rows.
        Grd.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.FireInitializeRow)
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Disabling the caption and toolbar stops search and toolbar clicks from starting another
    ''' Nacist mid-load. The private refresh event is not blocked by this.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        Me.IxlezaCaption1.Enabled = False
        UltraToolbarsManager1.Enabled = False
    End Sub

    ''' <summary>
    ''' Opens the grid's SelectedID with OpenType.Normal, as the Edit toolbar key does with the
    ''' first selected row.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        NETCore.Doklady.Prijate.Doklad.GetNew.Open(Grd.SelectedID, NETCore.Doklady.Prijate.Enums.OpenType.Normal)
    End Sub

    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Every selected row must have the same DruhDokladu as the first selected row (an ordinal
    ''' String.Compare returning 0). Each must also have at least one entry from GetListPrijemky.
    ''' The first row that fails shows a message and ends the method before any print form is
    ''' created. For example, with rows A and B of equal type where B has no entries, A is
    ''' collected, B triggers the message, and nothing is printed.
    ''' </summary>
    Private Sub HromadnyTisk()
        Dim IDs As New List(Of String)
        For i As Integer = 0 To Grd.Selected.Rows.Count - 1
            If String.Compare(Grd.Selected.Rows(0).Cells("DruhDokladu").Value, Grd.Selected.Rows(i).Cells("DruhDokladu").Value) = 0 Then
                If Core.NETCore.Doklady.Prijate.DodaciList.GetListPrijemky(Grd.Selected.Rows(i).Cells("ID").Value).Count <= 0 Then
                    MsgboxTranslated("Položky dokladu " & Grd.Selected.Rows(i).Cells("ID").Value & " nebyly příjmuty na sklad. Tisk skladové příjemky nelze provést!.", MsgBoxStyle.Exclamation, Nothing, "")
                    Exit Sub
                End If
            Else
                MsgboxTranslated("Pro hromadný tisk je nutné vybrat stejné typy dokumentů.", MsgBoxStyle.Exclamation, Nothing, "")
                Exit Sub
            End If
            IDs.Add(Grd.Selected.Rows(i).Cells("ID").Value)
        Next
        ' IDs travel to the print form as strings. Nacist on the form runs before it is shown
        ' through FormManager.
        Dim frm As New Tisk_Hromadny_Prijemka(Tisk_Hromadny_Prijemka.TypID.DodaciList, IDs)
        frm.Nacist()
        NETCore.UserInterface.FormManager.Show(frm, Me)
    End Sub


End Class
