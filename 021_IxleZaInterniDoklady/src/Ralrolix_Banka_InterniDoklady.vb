' Lists internal documents (rows of DOKLADY whose ID_TypDokladu equals
' Core.Doklady.Doklady.TypDokladu.InterniDoklad) in the grid Grd. Date and text search come from
' IxlezaCaption1. Nacist builds the SQL in layers: a base select with joins, then a role-dependent
' wrapper that limits rows by ID_Stredisko or ID_Kontakt, then the caption's date and text
' conditions, then an outer ORDER BY, and hands the result to the grid's asynchronous load.
' Grd_InitializeLayout sets columns, captions, sums and icon columns, and Grd_InitializeRow picks
' icons for each row from hidden flag columns. Set_Tlacitka keeps the selection-dependent toolbar
' commands in step with the grid. The toolbar, search and double click all route to Nacist or to
' the shared internal-document operations.
Imports System.Data.SqlClient
Imports Core.CurrentConnection
Imports Core.CurrentConnection.mdCurrent


Public Class Ralrolix_Banka_InterniDoklady


    Public iIDKontakt As Integer = -1

    ''' <summary>
    ''' Reloads the list through Nacist; the event argument is ignored, so every find request runs
    ''' the full query again.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy)
        Nacist()
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Registers the caption's date filters. "Datum" and "Datum_Splatnost" are column aliases
        ' produced by Nacist's query, and the query is wrapped before SQL_GetDateQry is applied,
        ' so these names must stay in its SELECT list.
        IxlezaCaption1.AddDateColumn("Datum vystavení", "Datum")
        IxlezaCaption1.AddDateColumn("Datum splatnosti", "Datum_Splatnost", False)
        ' The search columns Interni_Cislo, Nazev_Firmy and VariabilniSymbol are also output
        ' aliases of Nacist's query. Nazev_Firmy is computed there, so searching on it matches
        ' either a contact name or a user name.
        IxlezaCaption1.AddSearchColumn("Interní číslo", "Interni_Cislo")
        IxlezaCaption1.AddSearchColumn("Vazba", "Nazev_Firmy")
        IxlezaCaption1.AddSearchColumn("Variabilní symbol", "VariabilniSymbol")

        ' JePodepsano and JeZauctovano are 0/1 values produced by isnull(Podpis_LEVEL6,0) and
        ' isnull(Podpis_LEVEL7,0). They must stay in the data because Grd_InitializeRow reads them
        ' to place the lock and ledger icons, but they are kept out of view.
        IxlezaCaption1.GridLayout.HiddenColumns = "JePodepsano;JeZauctovano"


        ' Every field named for approving (Interni_Cislo, TypIntDokladu, Nazev_Firmy,
        ' ID_Provereni) is selected by Nacist. Renaming an alias in the query therefore requires
        ' changing it here too.
        Grd.ApprovingVisibleFields.Add("Interni_Cislo")
        Grd.ApprovingVisibleFields.Add("TypIntDokladu")
        Grd.ApprovingVisibleFields.Add("Nazev_Firmy")

        Grd.ApprovingFieldIndicator = "Interni_Cislo"
        ' ID_Provereni is taken straight from DOKLADY and sits in column index 1, so it is also
        ' among the ten columns hidden by index in Grd_InitializeLayout.
        Grd.ApprovingFieldDocument = "ID_Provereni"
        Grd.ApprovingAutoCheck = True


        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' Builds the whole query string and starts loading the grid. Any exception raised while
    ''' building the query or starting the load goes to the shared error handler. The cursor reset
    ''' after the Try block runs in both cases.
    ''' </summary>
    Public Sub Nacist()

        Try


            Dim SQLQry As String

            ' All joins are LEFT OUTER, so a document with no contact, user, type, payment,
            ' attachment or currency still appears, with NULLs that isnull turns into 0. The
            ' empty-string columns zamek, zauctovano, Prilohy, icoTypDokladu and icoTyp are
            ' placeholders that only receive icons in Grd_InitializeRow. The first ten selected
            ' columns (ID through JeZauctovano) are hidden by position in Grd_InitializeLayout, so
            ' their order must not change. Each std_Uhrady row that matches a document produces
            ' its own output row.
            SQLQry = "SELECT      " _
                                & "DOKLADY.ID, " _
                                & "           DOKLADY.ID_Provereni, " _
                                & "           DOKLADY.ID_Kontakt, " _
                                & "           DOKLADY.ID_Stredisko, " _
                                & "           ID_TypZavazku, " _
                                & "           ID_TypOdberatele, " _
                                & "           ID_Zamestnanec, " _
                                & "           isnull(FILES.PocetPriloh,0) as PocetPriloh , " _
                                & "           isnull(Podpis_LEVEL6,0) as JePodepsano , " _
                                & "           isnull(Podpis_LEVEL7,0) as JeZauctovano, " _
                                & "           '' as zamek, " _
                                & "           '' as zauctovano , " _
                                & "           '' as Prilohy, " _
                                & "           '' as icoTypDokladu , " _
                                & "           '' as icoTyp, " _
                                & "           DOKLADY.Cislo_Dokladu as Interni_Cislo , " _
                                & "           DOKLADY_CIS_InterniDoklady.Nazev as TypIntDokladu , " _
                                & "           CASE WHEN isnull(ID_TypZavazku,0)=0 THEN 'Náš závazek' WHEN isnull(ID_TypZavazku,0)=1 THEN 'Naše pohledávka' WHEN isnull(ID_TypZavazku,0)=2 THEN 'Neutrální interní doklad' END as Typ , " _
                                & "           CASE WHEN isnull(ID_TypOdberatele,0)=0 THEN  v_KONTAKTY_Nazev.Nazev ELSE std_Uzivatele.Uzivatel END as Nazev_Firmy , " _
                                & "           Datum, " _
                                & "           Datum_Splatnost, " _
                                & "           DOKLADY.Castka          AS      Castka, " _
                                & "           isnull(std_Uhrady.Castka,0) AS  Castka_Uhrazena, " _
                                & "           isnull(DOKLADY.Castka, 0) - ISNULL(std_Uhrady.Castka,0) AS Zbyva_Uhradit, " _
                                & "           Mena.Val_2 as Mena, " _
                                & "           DOKLADY.Castka_Cizi     AS      Castka_Cizi, " _
                                & "           isnull(std_Uhrady.Castka_Cizi,0) AS  Castka_Uhrazena_Cizi, " _
                                & "           isnull(DOKLADY.Castka_Cizi, 0) - ISNULL(std_Uhrady.Castka_Cizi,0) AS Zbyva_Uhradit_Cizi, " _
                                & "           DOKLADY.Kurz , " _
                                & "           MenaCizi.Val_2 as Mena_Cizi, " _
                                & "           VariabilniSymbol, " _
                                & " CASE WHEN  abs(CASE WHEN isnull(DOKLADY.Castka_Cizi, 0) <> 0 THEN isnull(DOKLADY.Castka_Cizi, 0) - ISNULL(std_Uhrady.Castka_Cizi,0) ELSE isnull(DOKLADY.Castka, 0) - ISNULL(std_Uhrady.Castka,0) END) < 0.009 THEN 'Ano' ELSE 'NE' END as  Uhrazeno , " _
                                & "           DOKLADY.Poznamka " _
                                & "FROM       DOKLADY with (nolock) " _
                                & "           LEFT OUTER JOIN " _
                                & "           v_Kontakty_Nazev with (nolock) ON DOKLADY.ID_Kontakt=v_Kontakty_Nazev.ID " _
                                & "           LEFT OUTER JOIN " _
                                & "           std_Uzivatele with (nolock) ON DOKLADY.ID_Zamestnanec=std_Uzivatele.ID " _
                                & "           LEFT OUTER JOIN " _
                                & "           DOKLADY_CIS_InterniDoklady with (nolock) ON DOKLADY.ID_TypIntDokladu=DOKLADY_CIS_InterniDoklady.ID " _
                                & "           LEFT OUTER JOIN " _
                                & "           std_Uhrady with (nolock) ON DOKLADY.ID=std_Uhrady.ID_Doklad " _
                                & "           LEFT OUTER JOIN" _
                                & "           (SELECT Count(ID) as PocetPriloh, AttachDocID, AttachDocType " _
                                & " FROM (SELECT * FROM FILES with (nolock) WHERE AttachDocType=" & Core.UploadType.Internal_Doc & " and isnull(deleted,0)=0 ) FILES GROUP BY AttachDocID, AttachDocType ) FILES " _
                                & "            ON DOKLADY.ID=FILES.AttachDocID " _
                                & "           LEFT OUTER JOIN " _
                                & "           a_Ciselnik Mena with (nolock) ON Mena.ID=DOKLADY.ID_Mena " _
                                & "           LEFT OUTER JOIN " _
                                & "           a_Ciselnik MenaCizi with (nolock) ON MenaCizi.ID=DOKLADY.ID_Mena_Cizi " _
                                & "WHERE      ID_TypDokladu=" & Core.Doklady.Doklady.TypDokladu.InterniDoklad

            ' A role ID above zero selects the role-based filter; any other value takes the
            ' general branch below. Every branch wraps the base query as the derived table DTBL,
            ' so later WHERE clauses and the caption's conditions can refer to computed aliases
            ' such as ID_Stredisko, ID_Kontakt and Nazev_Firmy.
            If Core.NETCore.Users.User.IDRole(mdCurrent.User.ID) > 0 Then

                ' The role option for the internal-document section decides which of the wrappers
                ' below is used.
                Dim iFilterValue As Core.NETCore.Users.User.RoleSectionOption = Core.NETCore.Users.User.RoleOption(mdCurrent.User.ID, Core.NETCore.Users.User.RoleSectionFilter.Doklad_InternDoklad)

                If iFilterValue = Core.NETCore.Users.User.RoleSectionOption.Internal_All Then
                    ' Internal_All adds no restriction, but it still wraps the query so that every
                    ' branch hands the same derived-table shape to the caption methods.
                    SQLQry = "SELECT * FROM (" & SQLQry & ") DTBL   "

                ElseIf iFilterValue = Core.NETCore.Users.User.RoleSectionOption.Internal_All_PartneriMini Then
                    ' Keeps documents whose contact is owned by the current user (ID_Vlastnik),
                    ' plus the central contact (ID_Centraly) of any contact owned by the user that
                    ' has Je_Provozovna = 1. The user ID is concatenated into the SQL text.
                    SQLQry = "SELECT * FROM (" & SQLQry & ") DTBL  WHERE ID_Kontakt  IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty with (nolock) WHERE Je_Provozovna =1 AND ID_Vlastnik=" & mdCurrent.User.ID & " UNION SELECT ID FROM SYSTEM_Kontakty with (nolock) WHERE ID_Vlastnik=" & mdCurrent.User.ID & ") "

                ElseIf iFilterValue = Core.NETCore.Users.User.RoleSectionOption.Internal_My Then
                    ' Limits the list to the cost centre of the current session, not the user's
                    ' own stored one.
                    SQLQry = "SELECT * FROM (" & SQLQry & ") DTBL  WHERE ID_Stredisko =  " & mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "

                ElseIf iFilterValue = Core.NETCore.Users.User.RoleSectionOption.Internal_My_Partneri Then
                    ' Allows the session's cost centre plus every centre linked to it in
                    ' PROVOZOVNY_PripojeneStrediska. For example, session centre 5 with linked
                    ' rows 7 and 9 yields IN (5, 7, 9). The constant SELECT keeps centre 5 even
                    ' when it has no linked rows.
                    SQLQry = "SELECT * FROM (" & SQLQry & ") DTBL  WHERE ID_Stredisko IN (SELECT " & mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) WHERE ID_Stredisko=" & mdCurrent.GetCurrentSessionInfo.IDStredisko & ") "

                ElseIf iFilterValue = Core.NETCore.Users.User.RoleSectionOption.Internal_Owner_All Then
                    ' Uses the user's assigned cost centre from User.IDStredisko, not the
                    ' session's, so switching the session centre does not change this list.
                    SQLQry = "SELECT * FROM (" & SQLQry & ") DTBL  WHERE ID_Stredisko = " & Core.NETCore.Users.User.IDStredisko(mdCurrent.User.ID) & "  "

                ElseIf iFilterValue = Core.NETCore.Users.User.RoleSectionOption.Internal_Owner_My_Partneri Then
                    ' Same as the linked-centre variant above, but anchored on the user's assigned
                    ' cost centre. That centre is fetched three times while the string is built.
                    SQLQry = "SELECT * FROM (" & SQLQry & ") DTBL  WHERE ID_Stredisko IN (SELECT " & Core.NETCore.Users.User.IDStredisko(mdCurrent.User.ID) & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) WHERE ID_Stredisko=" & Core.NETCore.Users.User.IDStredisko(mdCurrent.User.ID) & ")  "

                Else

                    ' Any option value not matched above falls back to the same rule as a user
                    ' without a role. The ZobrazitVsechnaStrediska flag decides between no
                    ' restriction and the session's cost centre.
                    If Core.NETCore.Users.User.ZobrazitVsechnaStrediska Then
                        SQLQry = "SELECT * FROM (" & SQLQry & ") DTBL   "
                    Else
                        SQLQry = "SELECT * FROM (" & SQLQry & ") DTBL  WHERE ID_Stredisko =  " & GetCurrentSessionInfo.IDStredisko & "  "
                    End If

                End If


            Else ' Jestlize nema vubec definovanou roli


                ' With no role, the ZobrazitVsechnaStrediska flag decides between showing all cost
                ' centres and only the session's one.
                If Core.NETCore.Users.User.ZobrazitVsechnaStrediska Then
                    SQLQry = "SELECT * FROM (" & SQLQry & ") DTBL   "
                Else
                    SQLQry = "SELECT * FROM (" & SQLQry & ") DTBL  WHERE ID_Stredisko =  " & GetCurrentSessionInfo.IDStredisko & "  "
                End If


            End If

            ' The date conditions are applied first and the text conditions second. Each call
            ' receives the query as already wrapped by the role filter, so the search narrows only
            ' rows the role allows.
            SQLQry = IxlezaCaption1.SQL_GetDateQry(SQLQry)
            SQLQry = IxlezaCaption1.SQL_GetTextQry(SQLQry)

            ' The ORDER BY goes in the outermost wrapper because SQL Server rejects ORDER BY
            ' inside a derived table without TOP. Adding it earlier would break the caption
            ' wrappers. Highest ID comes first.
            SQLQry = "SELECT * from (" & SQLQry & ") DTBLORD ORDER BY ID Desc "

            ' Set_Tlacitka runs right after this call, so the toolbar reflects whatever selection
            ' the grid holds at that moment.
            Grd.LoadDataAsync(SQLQry, True, Me.ParentForm)

            Set_Tlacitka()

        Catch ex As Exception
            ' Passes the exception together with this method's metadata. Execution then continues
            ' to the cursor reset below.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        End Try


        ' Messages are pumped before and after the cursor is set back to the default on both this
        ' control and the main form.
        Application.DoEvents()

        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)

        Application.DoEvents()

    End Sub


    ''' <summary>
    ''' Applies fixed formatting first and then the saved layout, and finally forces the icon
    ''' columns. Settings made after LoadVzhled are applied last.
    ''' </summary>
    Private Sub Grd_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        ' Clicking any cell selects its whole row, and only one row can be selected.
        ' Grd_DoubleClick and the mnUhrady command read Selected.Rows(0).
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single

        ' Indices 0–9 are ID, ID_Provereni, ID_Kontakt, ID_Stredisko, ID_TypZavazku,
        ' ID_TypOdberatele, ID_Zamestnanec, PocetPriloh, JePodepsano and JeZauctovano, in the
        ' SELECT order of Nacist. Inserting a column earlier in that list would shift which ones
        ' are hidden.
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


        ' Header captions come from numbered localized strings. vbNewLine splits the longer ones
        ' into two-line headers.
        Grd.DisplayLayout.Bands(0).Columns("Interni_Cislo").Header.Caption = Translator.LocalizedString(43) & vbNewLine & Translator.LocalizedString(44)
        Grd.DisplayLayout.Bands(0).Columns("TypIntDokladu").Header.Caption = Translator.LocalizedString(45) & vbNewLine & Translator.LocalizedString(46)
        Grd.DisplayLayout.Bands(0).Columns("Typ").Header.Caption = Translator.LocalizedString(47)
        Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Header.Caption = Translator.LocalizedString(48)
        Grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(49) & vbNewLine & Translator.LocalizedString(50)
        Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Header.Caption = Translator.LocalizedString(51) & vbNewLine & Translator.LocalizedString(52)
        Grd.DisplayLayout.Bands(0).Columns("Castka").Header.Caption = Translator.LocalizedString(53)
        Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").Header.Caption = Translator.LocalizedString(54)
        Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit").Header.Caption = Translator.LocalizedString(55)
        Grd.DisplayLayout.Bands(0).Columns("Mena").Header.Caption = Translator.LocalizedString(56)
        Grd.DisplayLayout.Bands(0).Columns("Castka_Cizi").Header.Caption = Translator.LocalizedString(57)
        Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena_Cizi").Header.Caption = Translator.LocalizedString(58)
        Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit_Cizi").Header.Caption = Translator.LocalizedString(59)
        Grd.DisplayLayout.Bands(0).Columns("Kurz").Header.Caption = Translator.LocalizedString(60)
        Grd.DisplayLayout.Bands(0).Columns("Mena_Cizi").Header.Caption = Translator.LocalizedString(61) & vbNewLine & Translator.LocalizedString(62)
        Grd.DisplayLayout.Bands(0).Columns("VariabilniSymbol").Header.Caption = Translator.LocalizedString(63) & vbNewLine & Translator.LocalizedString(64)


        ' Home-currency amounts show two decimals, foreign-currency amounts three, and the
        ' exchange rate Kurz four.
        Grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
        Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Format = "dd.MM.yyyy"
        Grd.DisplayLayout.Bands(0).Columns("Castka").Format = "# ### ##0.00"
        Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").Format = "# ### ##0.00"
        Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit").Format = "# ### ##0.00"

        Grd.DisplayLayout.Bands(0).Columns("Castka_Cizi").Format = "# ### ##0.000"
        Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena_Cizi").Format = "# ### ##0.000"
        Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit_Cizi").Format = "# ### ##0.000"
        Grd.DisplayLayout.Bands(0).Columns("Kurz").Format = "#0.0000"

        Grd.DisplayLayout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Grd.DisplayLayout.Bands(0).Columns("Uhrazeno").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        Grd.DisplayLayout.Bands(0).Columns("Mena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        Grd.DisplayLayout.Bands(0).Columns("Mena_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

        Grd.DisplayLayout.Bands(0).Columns("Kurz").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        Grd.DisplayLayout.Bands(0).Columns("Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Columns("Castka_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right


        Grd.DisplayLayout.Bands(0).Columns("Interni_Cislo").CellAppearance.FontData.Name = "Arial"
        Grd.DisplayLayout.Bands(0).Columns("Interni_Cislo").CellAppearance.FontData.SizeInPoints = 10
        Grd.DisplayLayout.Bands(0).Columns("Interni_Cislo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        ' Background colours group the columns visually: home-currency amounts, the home currency,
        ' foreign amounts, and the rate with its foreign currency.
        Grd.DisplayLayout.Bands(0).Columns("Castka").CellAppearance.BackColor = Color.PeachPuff
        Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").CellAppearance.BackColor = Color.PeachPuff
        Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit").CellAppearance.BackColor = Color.PeachPuff


        Grd.DisplayLayout.Bands(0).Columns("Mena").CellAppearance.BackColor = Color.PapayaWhip


        Grd.DisplayLayout.Bands(0).Columns("Castka_Cizi").CellAppearance.BackColor = Color.Gainsboro
        Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena_Cizi").CellAppearance.BackColor = Color.Gainsboro
        Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit_Cizi").CellAppearance.BackColor = Color.Gainsboro

        Grd.DisplayLayout.Bands(0).Columns("Kurz").CellAppearance.BackColor = Color.WhiteSmoke
        Grd.DisplayLayout.Bands(0).Columns("Mena_Cizi").CellAppearance.BackColor = Color.WhiteSmoke

        Grd.DisplayLayout.Bands(0).Columns("Mena").Width = 45
        Grd.DisplayLayout.Bands(0).Columns("Mena_Cizi").Width = 45
        Grd.DisplayLayout.Bands(0).Columns("Kurz").Width = 60

        Grd.DisplayLayout.Bands(0).Columns("Interni_Cislo").Width = 80
        Grd.DisplayLayout.Bands(0).Columns("TypIntDokladu").Width = 130
        Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Width = 130


        ' Clearing first keeps exactly three summaries when the layout is initialized more than
        ' once. Indices 0–2 below then always mean the sums of Castka, Castka_Uhrazena and
        ' Zbyva_Uhradit, in the order added. Only home-currency columns are totalled.
        Grd.DisplayLayout.Bands(0).Summaries.Clear()
        Grd.DisplayLayout.Bands(0).Summaries.Add("Částka", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Castka"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
        Grd.DisplayLayout.Bands(0).Summaries.Add("Uhrazeno", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
        Grd.DisplayLayout.Bands(0).Summaries.Add("Zbývá uhradit", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)

        Grd.DisplayLayout.Bands(0).Summaries(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Summaries(1).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Summaries(2).Appearance.TextHAlign = Infragistics.Win.HAlign.Right


        Grd.DisplayLayout.Bands(0).Summaries(0).DisplayFormat = "{0:# ### ##0.00}"
        Grd.DisplayLayout.Bands(0).Summaries(1).DisplayFormat = "{0:# ### ##0.00}"
        Grd.DisplayLayout.Bands(0).Summaries(2).DisplayFormat = "{0:# ### ##0.00}"


        ' Shows the start of Poznamka as a single preview line under each row.
        e.Layout.Bands(0).AutoPreviewField = "Poznamka"
        e.Layout.Bands(0).AutoPreviewEnabled = True
        e.Layout.Bands(0).AutoPreviewMaxLines = 1
        e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.SteelBlue
        e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White


        ' A footer caption is set, but the footer caption row itself is turned off by the line
        ' after.
        Grd.DisplayLayout.Bands(0).SummaryFooterCaption = "Statistika dokladů : "
        e.Layout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.False

        Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.Solid
        Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Dotted
        Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.Solid

        ' Applies the layout stored under this key. It follows the defaults above and precedes the
        ' icon-column settings below.
        IxlezaCaption1.GridLayout.LoadVzhled(Grd, "INTERNI_DOKLADY_7_2_442")


        ' Visible positions 1–5 move the five icon columns to the front, directly after position
        ' 0.
        Grd.DisplayLayout.Bands(0).Columns("Zauctovano").Header.VisiblePosition = 1
        Grd.DisplayLayout.Bands(0).Columns("Zauctovano").Header.Caption = ""
        Grd.DisplayLayout.Bands(0).Columns("Zauctovano").Width = 30

        Grd.DisplayLayout.Bands(0).Columns("Zamek").Header.VisiblePosition = 2
        Grd.DisplayLayout.Bands(0).Columns("Zamek").Width = 30
        Grd.DisplayLayout.Bands(0).Columns("Zamek").Header.Caption = ""


        Grd.DisplayLayout.Bands(0).Columns("Prilohy").Header.VisiblePosition = 3
        Grd.DisplayLayout.Bands(0).Columns("Prilohy").Header.Caption = ""
        Grd.DisplayLayout.Bands(0).Columns("Prilohy").Width = 30

        Grd.DisplayLayout.Bands(0).Columns("icoTypDokladu").Header.VisiblePosition = 4
        Grd.DisplayLayout.Bands(0).Columns("icoTypDokladu").Header.Caption = ""
        Grd.DisplayLayout.Bands(0).Columns("icoTypDokladu").Width = 30

        Grd.DisplayLayout.Bands(0).Columns("icoTyp").Header.VisiblePosition = 5
        Grd.DisplayLayout.Bands(0).Columns("icoTyp").Header.Caption = ""
        Grd.DisplayLayout.Bands(0).Columns("icoTyp").Width = 30

        ' Each icon column is pinned to 20 pixels with locked width, no auto-size, filtering or
        ' sort indicator, and a header image in place of text. These settings override the
        ' 30-pixel widths set just above.
        With e.Layout.Bands(0)


            With .Columns("icoTyp")
                .Width = 20
                .LockedWidth = True
                .AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
                .MinWidth = 20
                .MaxWidth = 20
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.None

                .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center

                .Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Header.Caption = ""
                .Header.Appearance.Image = My.Resources.Document_16

            End With

            With .Columns("icoTypDokladu")
                .Width = 20
                .LockedWidth = True
                .AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
                .MinWidth = 20
                .MaxWidth = 20
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.None

                .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center

                .Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Header.Caption = ""
                .Header.Appearance.Image = My.Resources.Document_16

            End With


            With .Columns("Prilohy")
                .Width = 20
                .LockedWidth = True
                .AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
                .MinWidth = 20
                .MaxWidth = 20
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.None

                .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center

                .Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Header.Caption = ""
                .Header.Appearance.Image = My.Resources.attachment_16

            End With

            With .Columns("Zauctovano")
                .Width = 20
                .LockedWidth = True
                .AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
                .MinWidth = 20
                .MaxWidth = 20
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.None

                .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center

                .Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Header.Caption = ""
                .Header.Appearance.Image = My.Resources.Book_Dictionary

            End With

            With .Columns("Zamek")
                .Width = 20
                .LockedWidth = True
                .AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
                .MinWidth = 20
                .MaxWidth = 20
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.None

                .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center

                .Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Header.Caption = ""
                .Header.Appearance.Image = My.Resources.lock_16

            End With

        End With


    End Sub

    ''' <summary>
    ''' Named appearances are created once in the layout's shared collection and reused by every
    ''' row, so repeated row initialization does not add duplicates. The row's icon cells are then
    ''' pointed at them according to the hidden flag columns.
    ''' </summary>
    Private Sub Grd_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            If Not Grd.DisplayLayout.Appearances.Exists("APUserDoc") Then
                Dim Ap_MyCollection_color As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("APUserDoc")
                Ap_MyCollection_color.Image = My.Resources.Casual_Blue_Male
                Grd.DisplayLayout.Appearances.Add(Ap_MyCollection_color)
            End If

            If Not Grd.DisplayLayout.Appearances.Exists("APPartnerDoc") Then
                Dim Ap_MyCollection_color As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("APPartnerDoc")
                Ap_MyCollection_color.Image = My.Resources.ContactCard_16
                Grd.DisplayLayout.Appearances.Add(Ap_MyCollection_color)
            End If


            If Not Grd.DisplayLayout.Appearances.Exists("APMinus") Then
                Dim Ap_MyCollection_color As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("APMinus")
                Ap_MyCollection_color.Image = My.Resources.minus_16_b
                Grd.DisplayLayout.Appearances.Add(Ap_MyCollection_color)
            End If


            If Not Grd.DisplayLayout.Appearances.Exists("APPlus") Then
                Dim Ap_MyCollection_color As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("APPlus")
                Ap_MyCollection_color.Image = My.Resources.plus_16_b
                Grd.DisplayLayout.Appearances.Add(Ap_MyCollection_color)
            End If

            If Not Grd.DisplayLayout.Appearances.Exists("APNeutral") Then
                Dim Ap_MyCollection_color As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("APNeutral")
                Ap_MyCollection_color.Image = My.Resources.Document_16
                Grd.DisplayLayout.Appearances.Add(Ap_MyCollection_color)
            End If

            If Not Grd.DisplayLayout.Appearances.Exists("APAttach") Then
                Dim Ap_MyCollection_color As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("APAttach")
                Ap_MyCollection_color.Image = My.Resources.Attachment
                Grd.DisplayLayout.Appearances.Add(Ap_MyCollection_color)
            End If


            If Not Grd.DisplayLayout.Appearances.Exists("APLock") Then
                Dim Ap_MyCollection_color As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("APLock")
                Ap_MyCollection_color.Image = My.Resources.lock_16
                Grd.DisplayLayout.Appearances.Add(Ap_MyCollection_color)
            End If

            If Not Grd.DisplayLayout.Appearances.Exists("APAccount") Then
                Dim Ap_MyCollection_color As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("APAccount")
                Ap_MyCollection_color.Image = My.Resources.Book_Dictionary
                Grd.DisplayLayout.Appearances.Add(Ap_MyCollection_color)
            End If


            ' Val(value & "") turns a DBNull into "" and then into 0, so a NULL ID_TypZavazku
            ' counts as 0 and gets the minus icon, as in the SQL CASE. The values 0, 1 and 2 map
            ' to minus, plus and neutral. Any other value leaves icoTyp without an icon.
            If Val(e.Row.Cells("ID_TypZavazku").Value & "") = 0 Then
                e.Row.Cells("icoTyp").Appearance = Grd.DisplayLayout.Appearances("APMinus")
            ElseIf Val(e.Row.Cells("ID_TypZavazku").Value & "") = 1 Then
                e.Row.Cells("icoTyp").Appearance = Grd.DisplayLayout.Appearances("APPlus")
            ElseIf Val(e.Row.Cells("ID_TypZavazku").Value & "") = 2 Then
                e.Row.Cells("icoTyp").Appearance = Grd.DisplayLayout.Appearances("APNeutral")
            End If


            ' Mirrors the Nazev_Firmy CASE in Nacist. A value of 0 or NULL means a contact, shown
            ' with the contact card; anything else means a user, shown with the user icon.
            If Val(e.Row.Cells("ID_TypOdberatele").Value & "") = 0 Then
                e.Row.Cells("icoTypDokladu").Appearance = Grd.DisplayLayout.Appearances("APPartnerDoc")
            Else
                e.Row.Cells("icoTypDokladu").Appearance = Grd.DisplayLayout.Appearances("APUserDoc")
            End If

            ' PocetPriloh is never NULL because the query wraps it in isnull. Any nonzero count
            ' shows the attachment icon.
            If e.Row.Cells("PocetPriloh").Value <> 0 Then e.Row.Cells("Prilohy").Appearance = Grd.DisplayLayout.Appearances("APAttach")

            ' Only the exact value 1 shows the ledger or lock icon; 0, NULL or any other number
            ' leaves the cell blank.
            If Val(e.Row.Cells("JeZauctovano").Value & "") = 1 Then e.Row.Cells("Zauctovano").Appearance = Grd.DisplayLayout.Appearances("APAccount")
            If Val(e.Row.Cells("JePodepsano").Value & "") = 1 Then e.Row.Cells("Zamek").Appearance = Grd.DisplayLayout.Appearances("APLock")

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Edit, Delete and mnUhrady all act on the selected row, so they are enabled only while at
    ''' least one row is selected. Add, Export and Refresh are not touched here.
    ''' </summary>
    Private Sub Set_Tlacitka()

        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools.Item("mnUhrady").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("mnUhrady").SharedProps.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Keyboard navigation can change the selection, so the toolbar state is recomputed.
    ''' </summary>
    Private Sub Grd_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' A mouse click can select or clear a row, so the toolbar state is recomputed after each
    ''' button release.
    ''' </summary>
    Private Sub Grd_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub


    ''' <summary>
    ''' Uses the element last entered by the mouse to tell a row double click from one on a header,
    ''' scrollbar or empty area. Only in the row case does it open a document.
    ''' </summary>
    Private Sub Grd_DoubleClick(sender As Object, e As System.EventArgs) Handles Grd.DoubleClick

        Dim grid As Infragistics.Win.UltraWinGrid.UltraGrid = sender

        Dim elem As Infragistics.Win.UIElement = grid.DisplayLayout.UIElement.LastElementEntered

        Dim rowUIElement As Infragistics.Win.UltraWinGrid.RowUIElement

        If TypeOf elem Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            rowUIElement = CType(elem, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            ' GetAncestor returns Nothing when the element is not inside a row, which ends the
            ' handler without opening anything.
            rowUIElement = elem.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement))

            If rowUIElement Is Nothing Then
                Exit Sub
            End If
        End If


        ' Opens the first selected row. Because a click selects the whole row, the double-clicked
        ' row is already selected at this point.
        Core.NETCore.Doklady.Ostatni.InterniDoklad.GetNew.Open(Grd.Selected.Rows(0).Cells("ID").Value)

        Exit Sub

    End Sub


    ''' <summary>
    ''' Dispatches toolbar commands by tool key. Only Delete and Refresh reload the list; Add, Edit,
    ''' Export and mnUhrady leave the grid as it is.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key

            Case "Add"
                Core.NETCore.Doklady.Ostatni.InterniDoklad.GetNew.Add()

            Case "Edit"
                Core.NETCore.Doklady.Ostatni.InterniDoklad.GetNew.Open(Grd.SelectedID)

            Case "Delete"
                ' The list reloads only when Delete returns True, so a cancelled or failed delete
                ' keeps the current rows and selection.
                If Core.NETCore.Doklady.Ostatni.InterniDoklad.Delete(Grd.SelectedID) = True Then
                    Nacist()
                End If

            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)

            Case "mnUhrady"
                ' Takes the ID from the first selected row. It is reachable only while
                ' Set_Tlacitka has the command enabled, that is, while a row is selected.
                Core.Uhrady.Uhrada.UHRADY_Show(Grd.Selected.Rows(0).Cells("ID").Value)
            Case "Refresh"
                Nacist()
        End Select


    End Sub


    ''' <summary>
    ''' A search from the caption reruns Nacist, which rebuilds the query with the caption's current
    ''' date and text conditions.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()

    End Sub

End Class
