' Shows a grid of one kind of document, narrowed by the user's role and by the caption's search
' and date filters, and lets the user open, add, delete, export and bulk-update the rows. Nacist
' is the single reload path. It is called by a caption search, by the Refresh tool, by a
' Refresh_Doklady_Nakupni private event and after a successful delete. It builds the SQL in layers
' and hands it to the grid's asynchronous loader. While a load runs, OnAsyncLoadStart and
' OnAsyncLoadEnd switch the toolbar and caption off and back on. InitializeLayout and
' InitializeRow then shape columns and set per-row icons, and Set_Tlacitka enables tools from the
' current selection and the supervisor flag.
Imports Core.IO.Files
Imports Core.GUI
Imports Core.IO
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinToolbars
Imports System.ComponentModel
Imports Core.NETCore.Events

''' <summary>
''' List form for the documents whose ID_DruhDokladu matches the value fixed in Nacist_Doklady; all
''' data access goes through the grid's async loader and the Core document classes.
''' </summary>
Public Class Synaptic_Zapocty_Seznam

#Region "Factory / Declarations .ctor() "

    ''' <summary>
    ''' Source of cross-form private events. Its PrivateEventHandled event drives reloads through
    ''' eh_NewPrivateEvent, and ThisDisposed unhooks and disposes it when the form goes away.
    ''' </summary>
    Private WithEvents SystemEvents As New FormPrivateEventsHandler(True)


#End Region

#Region " Disposed "
    ''' <summary>
    ''' Detaches the event handler before disposing the event source, so no private event can reach
    ''' this form once it is torn down.
    ''' </summary>
    Private Sub ThisDisposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyClass.Disposed

        RemoveHandler SystemEvents.PrivateEventHandled, AddressOf eh_NewPrivateEvent
        SystemEvents.Dispose()
    End Sub

    Private Sub eh_NewPrivateEvent(ByVal IDEvent As Core.NETCore.Events.Enums.EventsPrivate, ByVal EventText As String) Handles SystemEvents.PrivateEventHandled
        ' An event can still arrive after disposal; without this guard Nacist would start a load
        ' on disposed controls.
        If Me.IsDisposed Then Exit Sub
        ' Only the Refresh_Doklady_Nakupni event reloads the list; every other event ID is
        ' ignored, and EventText is never read.
        Select Case IDEvent
            Case Core.NETCore.Events.Enums.EventsPrivate.Refresh_Doklady_Nakupni
                Call Me.Nacist()
        End Select
    End Sub

#End Region


    ''' <summary>
    ''' The caption filters must be registered after InitializeComponent, because IxlezaCaption1 is
    ''' only created there.
    ''' </summary>
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()


        ' The second argument of each search column is a column alias from the select list built
        ' in Nacist_Doklady (Cislo_Dokladu, Nazev_Firmy), so renaming an alias there means
        ' changing it here too.
        Me.IxlezaCaption1.AddSearchColumn("Číslo zápočtu", "Cislo_Dokladu")
        Me.IxlezaCaption1.AddSearchColumn("Odběratel/dodavatel", "Nazev_Firmy")

        ' Date filters over the five date aliases of the query; only the first is added without
        ' the trailing False argument.
        Me.IxlezaCaption1.AddDateColumn("Datum vystavení", "Datum")
        Me.IxlezaCaption1.AddDateColumn("Datum zavedení", "Datum_Vytvoreni", False)
        Me.IxlezaCaption1.AddDateColumn("Datum splatnosti", "Datum_Splatnost", False)
        Me.IxlezaCaption1.AddDateColumn("Datum odeslání", "Datum_Odeslani", False)
        Me.IxlezaCaption1.AddDateColumn("Datum přijetí", "Datum_Prijeti", False)

        ' Add any initialization after the InitializeComponent() call.
    End Sub


    ''' <summary>
    ''' Public reload entry point shared by every refresh trigger on this form; it only delegates to
    ''' Nacist_Doklady.
    ''' </summary>
    Sub Nacist()

        Nacist_Doklady()

    End Sub

    ''' <summary>
    ''' Builds the query in four layers: the base select, a role wrapper, the caption's text and
    ''' date filters, and finally an ordering wrapper. It then starts the asynchronous grid load.
    ''' </summary>
    Private Sub Nacist_Doklady()

        ' Any exception while building the query or starting the load goes to the shared error
        ' handler, and the method returns normally.
        Try
            ' The first thirteen aliases, ID through JePodepsano, are hidden by index in
            ' Grd_InitializeLayout, so inserting or reordering columns before zamek changes which
            ' columns are hidden. The empty zamek, zauctovano and Prilohy columns are placeholders
            ' that Grd_InitializeRow fills with icons. Amounts treat a missing payment as zero: a
            ' Castka of 1000 with 250 paid gives Zbyva_Uhradit 750. Uhrazeno is 'Ano' when the
            ' foreign remainder is under 0.009 in absolute value, so 100.000 against 99.995 paid
            ' counts as paid. The FILES subquery counts only non-deleted attachments of the
            ' Dokument type per document.
            Dim sql As String = "SELECT " & _
                      "     DOKLADY.ID, " & _
                      "     DOKLADY.ID_Kontakt, " & _
                      "     DOKLADY.ID_Sklad, " & _
                      "     DOKLADY.ID_Stredisko, " & _
                      "     DOKLADY.ID_TypDokladu, " & _
                      "     DOKLADY.ID_DruhDokladu, " & _
                      "     DOKLADY.ID_FormaUhrady, " & _
                      "     isnull(FILES.PocetPriloh,0) as PocetPriloh , " & _
                      "     DOKLADY.Je_Uhrazeno, " & _
                      "     DOKLADY.VariabilniSymbol, " & _
                      "     a_Ciselnik.Val_3 AS Format, " & _
                      "     isnull(DOKLADY.Podpis_LEVEL6,0) as  JeZauctovano , " & _
                      "     isnull(DOKLADY.Podpis_LEVEL7,0) as  JePodepsano, " & _
                      "     '' as zamek, " & _
                      "     '' as zauctovano , " & _
                      "     '' as Prilohy, " & _
                      "     DOKLADY.Cislo_Dokladu, " & _
                      "     DOKLADY.UCT_Mesic, " & _
                      "     DOKLADY.UCT_Rok, " & _
                      "     std_Kontakty.Nazev_Firmy , " & _
                      "     DOKLADY.Datum, " & _
                      "     DOKLADY.Datum_Vytvoreni, " & _
                      "      " & _
                      "     DOKLADY.Castka          AS      Castka, " & _
                      "     isnull(std_Uhrady.Castka,0) AS  Castka_Uhrazena, " & _
                      "     isnull(DOKLADY.Castka, 0) - ISNULL(std_Uhrady.Castka,0) AS Zbyva_Uhradit, " & _
                      "      " & _
                      "     DOKLADY.Castka_Cizi     AS      Castka_Cizi, " & _
                      "     isnull(std_Uhrady.Castka_Cizi,0) AS  Castka_Uhrazena_Cizi, " & _
                      "     isnull(DOKLADY.Castka_Cizi, 0) - ISNULL(std_Uhrady.Castka_Cizi,0) AS Zbyva_Uhradit_Cizi, " & _
                      "      " & _
                      "       " & _
                      "     DOKLADY.Datum_Splatnost, " & _
                      "     DOKLADY.Kurz, " & _
                      "     a_Ciselnik.Val_2 AS Mena, " & _
                      "     MenaCizi.Val_2 AS Mena_Cizi, " & _
                      "     DOKLADY_CIS_Druhy.Nazev AS DruhDokladu, " & _
                      "      DOKLADY_CIS_Druhy.Nazev + ' : ' AS DruhDokladu_Zkratka, " & _
                      "     DOKLADY_CIS_FormyUhrady.FormaUhrady , " & _
                      "     DOKLADY.Poznamka, " & _
                      "     CASE WHEN  abs(isnull(DOKLADY.Castka_Cizi, 0) - ISNULL(std_Uhrady.Castka_Cizi,0)) < 0.009 THEN 'Ano' ELSE 'NE' END as  Uhrazeno, " & _
                      "     a_Ciselnik_1.Val_1 AS Stat, " & _
                      "     a_Ciselnik_CIS_SkupinyStatu.Nazev AS Lokace, " & _
                      "     Doklady.Datum_Odeslani, " & _
                      "    DOKLADY.Datum_Prijeti, " & _
                      "     CASE WHEN isnull(DOKLADY.ID_TypZapoctu,0)=0 THEN 'Zápočet' ELSE 'Interní zápočet' END as TypZapoctu " & _
                      "     FROM       a_Ciselnik_CIS_SkupinyStatu RIGHT OUTER JOIN " & _
                      "     a_Ciselnik_Staty_Skupiny ON a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina RIGHT OUTER JOIN " & _
                      "     DOKLADY LEFT OUTER JOIN " & _
                      "     std_Uhrady ON DOKLADY.ID = std_Uhrady.ID_Doklad LEFT OUTER JOIN " & _
                      "     a_Ciselnik ON DOKLADY.ID_Mena = a_Ciselnik.ID LEFT OUTER JOIN " & _
                      "     DOKLADY_CIS_Druhy ON DOKLADY.ID_DruhDokladu = DOKLADY_CIS_Druhy.ID LEFT OUTER JOIN " & _
                      "     a_Ciselnik a_Ciselnik_1 RIGHT OUTER JOIN " & _
                      "     std_Kontakty ON a_Ciselnik_1.ID = std_Kontakty.ID_Stat ON DOKLADY.ID_Kontakt = std_Kontakty.ID ON  " & _
                      "     a_Ciselnik_Staty_Skupiny.ID_Stat = std_Kontakty.ID_Stat " & _
                      "     LEFT OUTER JOIN " & _
                      "     DOKLADY_CIS_Obsah ON DOKLADY.ID_Obsah=DOKLADY_CIS_Obsah.ID " & _
                      "     LEFT OUTER JOIN " & _
                      "     a_Ciselnik MenaCizi ON DOKLADY.ID_Mena_Cizi=MenaCizi.ID " & _
                      "     LEFT OUTER JOIN " & _
                      "     DOKLADY_CIS_ObsahStav ON DOKLADY.ID_Obsah_Stav=DOKLADY_CIS_ObsahStav.ID " & _
                      "     LEFT OUTER JOIN " & _
                      "     DOKLADY_ObchodniPripady ON DOKLADY.ID_Pripad=DOKLADY_ObchodniPripady.ID " & _
                      "     LEFT OUTER JOIN " & _
                      "     DOKLADY_CIS_FormyUhrady ON DOKLADY.ID_FormaUhrady=DOKLADY_CIS_FormyUhrady.ID " & _
                        "    LEFT OUTER JOIN " & _
                      "    (SELECT Count(ID) as PocetPriloh, AttachDocID, AttachDocType FROM (SELECT * FROM FILES WHERE AttachDocType=" & CInt(Core.IO.Files.Enums.AttachDocType.Dokument) & " and isnull(deleted,0)=0 ) FILES GROUP BY AttachDocID, AttachDocType ) FILES " & _
                      " ON DOKLADY.ID=FILES.AttachDocID" & _
                      " WHERE      DOKLADY.ID_DruhDokladu=" & 15551 & " "





            ' A role ID above zero selects a per-section option for Doklady. Zero or a negative
            ' role falls through to the all-centres flag at the bottom. Each branch wraps the base
            ' query as derived table DTBL, so its WHERE can use output aliases such as ID_Kontakt
            ' and ID_Stredisko.
            Select Case Core.NETCore.Users.User.IDRole(Core.CurrentConnection.mdCurrent.User.ID)
                Case Is > 0
                    Dim TypRole As Core.NETCore.Users.User.RoleSectionOption = Core.NETCore.Users.User.RoleOption(Core.CurrentConnection.mdCurrent.User.ID, Core.NETCore.Users.User.RoleSectionFilter.Doklady)
                    Select Case TypRole
                        Case Is = Core.NETCore.Users.User.RoleSectionOption.VlastniDoklady
                            ' The VlastniDoklady option wraps the query without any WHERE clause,
                            ' so it returns the same rows as the base query.
                            sql = "SELECT * FROM (" & sql & ") DTBL   "
                        Case Is = Core.NETCore.Users.User.RoleSectionOption.VlastniKontakty
                            ' Keeps documents whose contact is either the central contact of a
                            ' branch owned by the current user or any contact the user owns. For
                            ' example, if user 7 owns branch contact 120 (central 100) and contact
                            ' 130, documents of contacts 100, 120 and 130 are kept.
                            sql = "SELECT * FROM (" & sql & ") DTBL  WHERE ID_Kontakt " & _
                                " IN (SELECT DISTINCT ID_Centraly FROM" & _
                                " SYSTEM_Kontakty with (nolock) WHERE Je_Provozovna =1 AND ID_Vlastnik=" & Core.CurrentConnection.mdCurrent.User.ID & _
                                " UNION SELECT ID FROM" & _
                                " SYSTEM_Kontakty with (nolock) WHERE ID_Vlastnik=" & Core.CurrentConnection.mdCurrent.User.ID & ") "
                        Case Is = Core.NETCore.Users.User.RoleSectionOption.VlastniStredisko
                            ' Restricts rows to the centre of the current session.
                            sql = "SELECT * FROM (" & sql & ") DTBL  WHERE ID_Stredisko =  " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                        Case Is = Core.NETCore.Users.User.RoleSectionOption.VlastniStrediskoAPripojene
                            ' Session centre plus every centre connected to it. With session
                            ' centre 5 connected to 8 and 9, the list becomes IN (5, 8, 9), and
                            ' UNION drops any duplicate of 5.
                            sql = "SELECT * FROM (" & sql & ") DTBL  WHERE ID_Stredisko " & _
                            "IN (SELECT " & CStr(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko) & " UNION SELECT ID_Stredisko_Pripojene FROM" & _
                                          " PROVOZOVNY_PripojeneStrediska with (nolock) WHERE ID_Stredisko=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") "
                        Case Is = Core.NETCore.Users.User.RoleSectionOption.VlastniStrediskoUzivatele
                            ' Same as the session variant, but the centre comes from the user
                            ' record via IDStredisko rather than from the session.
                            sql = "SELECT * FROM (" & sql & ") DTBL  WHERE ID_Stredisko = " & Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & "  "
                        Case Is = Core.NETCore.Users.User.RoleSectionOption.VlastniStrediskoUzivateleAPripojene
                            ' User's own centre plus its connected centres, looked up the same way
                            ' as the session-based variant above.
                            sql = "SELECT * FROM (" & sql & ") DTBL  WHERE ID_Stredisko " & _
                                 "IN (SELECT " & CStr(Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID)) & _
                                 " UNION SELECT ID_Stredisko_Pripojene FROM" & _
                               " PROVOZOVNY_PripojeneStrediska with (nolock) WHERE ID_Stredisko=" & Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & ")  "
                        ' Any other section option falls back to the global flag: all centres, or
                        ' only the session centre.
                        Case Else
                            If Core.NETCore.Users.User.ZobrazitVsechnaStrediska Then
                                sql = "SELECT * FROM (" & sql & ") DTBL   "
                            Else
                                sql = "SELECT * FROM (" & sql & ") DTBL  WHERE ID_Stredisko =  " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                            End If
                    End Select

                ' Roles not above zero use the same fallback as the unmatched option above.
                Case Else
                    If Core.NETCore.Users.User.ZobrazitVsechnaStrediska Then
                        sql = "SELECT * FROM (" & sql & ") DTBL   "
                    Else
                        sql = "SELECT * FROM (" & sql & ") DTBL  WHERE ID_Stredisko =  " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                    End If
            End Select


            ' The caption filters are applied to the already role-restricted query, text filter
            ' first and then date filter, each receiving the SQL built so far.
            sql = Me.IxlezaCaption1.SQL_GetTextQry(sql)
            sql = Me.IxlezaCaption1.SQL_GetDateQry(sql)

            ' SQL Server rejects ORDER BY inside a derived table unless TOP is used, so the sort
            ' must stay the outermost wrapper. Rows come newest ID first.
            sql = "SELECT * from (" & sql & ") DTBLORDER ORDER BY ID Desc "

            ' Returns immediately; the grid raises OnAsyncLoadStart and OnAsyncLoadEnd around the
            ' load, and InitializeLayout and InitializeRow fire as the data is bound.
            Me.DocumentGrid.LoadDataAsync(sql, True, Me.ParentForm)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub


    ''' <summary>
    ''' Runs when the grid builds its layout for loaded data. Defaults for visibility, captions,
    ''' formats, order, icon columns, summaries, preview and colours are set first. The saved layout
    ''' is loaded last, so anything it stores takes precedence over these defaults.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles DocumentGrid.InitializeLayout

        Try

            ' A click selects the whole row, which is what Set_Tlacitka and the Edit, Delete and
            ' Uhrady tools read through Selected.Rows.
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect


            ' Two header lines leave room for the longer translated captions.
            e.Layout.Bands(0).ColHeaderLines = 2


            ' Header clicks sort by several columns instead of replacing the current sort.
            e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti

            ' Indexes 0 to 12 are ID, ID_Kontakt, ID_Sklad, ID_Stredisko, ID_TypDokladu,
            ' ID_DruhDokladu, ID_FormaUhrady, PocetPriloh, Je_Uhrazeno, VariabilniSymbol, Format,
            ' JeZauctovano and JePodepsano. This mapping holds only because every SELECT * wrapper
            ' keeps the base column order.
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns(3).Hidden = True
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns(4).Hidden = True
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns(5).Hidden = True
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns(6).Hidden = True
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns(7).Hidden = True
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns(8).Hidden = True
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns(9).Hidden = True
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns(10).Hidden = True
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns(11).Hidden = True
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns(12).Hidden = True

            ' The note column is hidden here but still shown, through the auto-preview set further
            ' down, as text under each row.
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Poznamka").Hidden = True

            ' Visibility is set explicitly by key after the index-based hiding; DruhDokladu and
            ' DruhDokladu_Zkratka stay hidden.
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Hidden = False
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Hidden = False
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Datum_Vytvoreni").Hidden = False
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Datum").Hidden = False
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Hidden = False
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("DruhDokladu").Hidden = True
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("DruhDokladu_Zkratka").Hidden = True
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Uhrazeno").Hidden = False
            ' This position of 1 is overwritten later in this method, where DruhDokladu gets
            ' position 4.
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("DruhDokladu").Header.VisiblePosition = 1
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("DruhDokladu").Width = 100

            ' Narrow fixed widths for the short currency code and rate columns.
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Mena").Width = 45
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Mena_Cizi").Width = 45
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Kurz").Width = 60

            ' Captions come from the translator by numeric key, so the headers follow the user's
            ' language instead of the SQL aliases.
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Castka").Header.Caption = Translator.LocalizedString(39)
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").Header.Caption = Translator.LocalizedString(40)
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit").Header.Caption = Translator.LocalizedString(41)

            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Castka_Cizi").Header.Caption = Translator.LocalizedString(42)
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Castka_Uhrazena_Cizi").Header.Caption = Translator.LocalizedString(43)
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit_Cizi").Header.Caption = Translator.LocalizedString(44)

            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = Translator.LocalizedString(45)
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Header.Caption = Translator.LocalizedString(46)
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Datum_Vytvoreni").Header.Caption = Translator.LocalizedString(47)
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(48)
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Header.Caption = Translator.LocalizedString(49)
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("DruhDokladu").Header.Caption = Translator.LocalizedString(50)
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("DruhDokladu_Zkratka").Header.Caption = Translator.LocalizedString(51)
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Kurz").Header.Caption = Translator.LocalizedString(52)
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Mena").Header.Caption = Translator.LocalizedString(53)
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Mena_Cizi").Header.Caption = Translator.LocalizedString(54)
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Stat").Header.Caption = Translator.LocalizedString(55)
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Lokace").Header.Caption = Translator.LocalizedString(56)
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("FormaUhrady").Header.Caption = Translator.LocalizedString(57)
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("UCT_Mesic").Header.Caption = Translator.LocalizedString(58)
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("UCT_Rok").Header.Caption = Translator.LocalizedString(59)
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Datum_Odeslani").Header.Caption = Translator.LocalizedString(60)
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Datum_Prijeti").Header.Caption = Translator.LocalizedString(61)
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("TypZapoctu").Header.Caption = Translator.LocalizedString(93)

            ' The lock column shows only an icon, so its text caption is blank.
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Zamek").Header.Caption = ""

            ' Dates are shown as day, month and four-digit year separated by dots, whatever the
            ' culture's default date pattern is.
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Datum_Vytvoreni").Format = "dd.MM.yyyy"
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Format = "dd.MM.yyyy"
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Datum_Odeslani").Format = "dd.MM.yyyy"
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Datum_Prijeti").Format = "dd.MM.yyyy"

            ' Local-currency amounts use two decimals; the foreign amounts below use three and the
            ' rate four. The decimal separator still follows the current culture.
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Castka").Format = "# ### ##0.00"
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").Format = "# ### ##0.00"
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit").Format = "# ### ##0.00"

            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Castka_Cizi").Format = "# ### ##0.000"
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Castka_Uhrazena_Cizi").Format = "# ### ##0.000"
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit_Cizi").Format = "# ### ##0.000"

            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Kurz").Format = "#0.0000"

            ' Dates and the paid flag are centred, codes left-aligned and all amounts
            ' right-aligned so that digits line up.
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Datum_Vytvoreni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("DruhDokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Datum_Splatnost").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Uhrazeno").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Datum_Odeslani").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Datum_Prijeti").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Mena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Mena_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Kurz").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Castka_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Castka_Uhrazena_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            ' Explicit positions for the leading identity columns; the numbering leaves gaps, and
            ' columns not listed keep the grid's own positions.
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Header.VisiblePosition = 1
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Datum_Vytvoreni").Header.VisiblePosition = 2
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("DruhDokladu_Zkratka").Header.VisiblePosition = 3
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("DruhDokladu").Header.VisiblePosition = 4
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Header.VisiblePosition = 5

            ' The local amounts sit in positions 11 to 14 next to their currency, and the foreign
            ' amounts with rate and foreign currency in positions 19 to 23.
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Castka").Header.VisiblePosition = 11
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").Header.VisiblePosition = 12
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit").Header.VisiblePosition = 13
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Mena").Header.VisiblePosition = 14

            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Castka_Cizi").Header.VisiblePosition = 19
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Castka_Uhrazena_Cizi").Header.VisiblePosition = 20
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit_Cizi").Header.VisiblePosition = 21
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Kurz").Header.VisiblePosition = 22
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Mena_Cizi").Header.VisiblePosition = 23

            ' Paid flag and dates close the visible order.
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Uhrazeno").Header.VisiblePosition = 24
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Datum").Header.VisiblePosition = 25
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Header.VisiblePosition = 27

            'Zamek
            e.Layout.Bands(0).Columns("Zamek").Header.Caption = ""
            ' Lock column header shows a padlock image; Grd_InitializeRow puts the same image into
            ' cells of signed rows.
            e.Layout.Bands(0).Columns("Zamek").Header.Appearance.Image = My.Resources.lock_16
            e.Layout.Bands(0).Columns("Zamek").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center

            ' Placeholder columns hold only empty strings, so row filtering on them is switched
            ' off.
            e.Layout.Bands(0).Columns("Zamek").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            e.Layout.Bands(0).Columns("Zamek").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center

            e.Layout.Bands(0).Columns("Zamek").Header.VisiblePosition = 1

            ' Fixed 30-pixel width with a matching minimum keeps the icon column from being
            ' resized.
            e.Layout.Bands(0).Columns("Zamek").Width = 30
            e.Layout.Bands(0).Columns("Zamek").LockedWidth = True
            e.Layout.Bands(0).Columns("Zamek").MinWidth = 30

            ' Posting column: same icon-column setup as the lock column, showing the image used
            ' for posted rows.
            e.Layout.Bands(0).Columns("Zauctovano").Header.Caption = ""
            e.Layout.Bands(0).Columns("Zauctovano").Header.Appearance.Image = My.Resources.Book_Dictionary
            e.Layout.Bands(0).Columns("Zauctovano").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center

            e.Layout.Bands(0).Columns("Zauctovano").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            e.Layout.Bands(0).Columns("Zauctovano").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center

            e.Layout.Bands(0).Columns("Zauctovano").Header.VisiblePosition = 2

            e.Layout.Bands(0).Columns("Zauctovano").Width = 30
            e.Layout.Bands(0).Columns("Zauctovano").LockedWidth = True
            e.Layout.Bands(0).Columns("Zauctovano").MinWidth = 30

            ' Attachments column: same setup, with the image Grd_InitializeRow uses for rows with
            ' at least one attachment.
            e.Layout.Bands(0).Columns("Prilohy").Header.Caption = ""
            e.Layout.Bands(0).Columns("Prilohy").Header.Appearance.Image = My.Resources.attachment_16
            e.Layout.Bands(0).Columns("Prilohy").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center

            e.Layout.Bands(0).Columns("Prilohy").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            e.Layout.Bands(0).Columns("Prilohy").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center

            e.Layout.Bands(0).Columns("Prilohy").Header.VisiblePosition = 3

            e.Layout.Bands(0).Columns("Prilohy").Width = 30
            e.Layout.Bands(0).Columns("Prilohy").LockedWidth = True
            e.Layout.Bands(0).Columns("Prilohy").MinWidth = 30

            ' Sum summaries for local amounts; all six sums, the foreign ones included, use the
            ' Currency summary format.
            Me.DocumentGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka", Core.IxleZaGrid.SummaryField.SummaryFormat.Currency)
            Me.DocumentGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka_Uhrazena", Core.IxleZaGrid.SummaryField.SummaryFormat.Currency)
            Me.DocumentGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Zbyva_Uhradit", Core.IxleZaGrid.SummaryField.SummaryFormat.Currency)

            Me.DocumentGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka_Cizi", Core.IxleZaGrid.SummaryField.SummaryFormat.Currency)
            Me.DocumentGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka_Uhrazena_Cizi", Core.IxleZaGrid.SummaryField.SummaryFormat.Currency)
            Me.DocumentGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Zbyva_Uhradit_Cizi", Core.IxleZaGrid.SummaryField.SummaryFormat.Currency)

            ' The note appears as up to three preview lines under each row, in steel blue.
            e.Layout.Bands(0).AutoPreviewField = "Poznamka"
            e.Layout.Bands(0).AutoPreviewEnabled = True
            e.Layout.Bands(0).AutoPreviewMaxLines = 3

            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.SteelBlue

            ' Background colours group the local-amount columns and the foreign-amount columns
            ' visually.
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Castka").CellAppearance.BackColor = Color.PeachPuff
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").CellAppearance.BackColor = Color.PeachPuff
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit").CellAppearance.BackColor = Color.PeachPuff

            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Mena").CellAppearance.BackColor = Color.PapayaWhip

            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Castka_Cizi").CellAppearance.BackColor = Color.Gainsboro
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Castka_Uhrazena_Cizi").CellAppearance.BackColor = Color.Gainsboro
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit_Cizi").CellAppearance.BackColor = Color.Gainsboro
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Kurz").CellAppearance.BackColor = Color.WhiteSmoke
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Mena_Cizi").CellAppearance.BackColor = Color.WhiteSmoke

            ' Document number in bold as the main identifier of each row.
            Me.DocumentGrid.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            ' Applies the saved grid layout stored under this key, after all defaults above are in
            ' place.
            Me.IxlezaCaption1.GridLayout.LoadVzhled(Me.DocumentGrid, "ZAPOCT_SEZNAM_7_1_272")

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


    ''' <summary>
    ''' Runs for each row as it is bound. The three named appearances are created once, on the first
    ''' row, and shared by all later rows. Each placeholder cell gets its icon only when the
    ''' matching flag is set.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles DocumentGrid.InitializeRow

        Try

            ' Exists prevents adding a second appearance with the same key on later rows.
            If Not Me.DocumentGrid.DisplayLayout.Appearances.Exists("PocetPriloh") Then
                Dim Img As New Infragistics.Win.Appearance("PocetPriloh")
                Img.Image = My.Resources.attachment_16
                Img.ImageHAlign = Infragistics.Win.HAlign.Center
                Me.DocumentGrid.DisplayLayout.Appearances.Add(Img)
            End If

            If Not Me.DocumentGrid.DisplayLayout.Appearances.Exists("JePodepsano") Then
                Dim Img As New Infragistics.Win.Appearance("JePodepsano")
                Img.Image = My.Resources.lock_16
                Img.ImageHAlign = Infragistics.Win.HAlign.Center
                Me.DocumentGrid.DisplayLayout.Appearances.Add(Img)
            End If

            If Not Me.DocumentGrid.DisplayLayout.Appearances.Exists("JeZauctovano") Then
                Dim Img As New Infragistics.Win.Appearance("JeZauctovano")
                Img.Image = My.Resources.Book_Dictionary
                Img.ImageHAlign = Infragistics.Win.HAlign.Center
                Me.DocumentGrid.DisplayLayout.Appearances.Add(Img)
            End If


            ' PocetPriloh comes from isnull(..., 0) in the query, so it is a number here; any
            ' nonzero count shows the attachment icon.
            If e.Row.Cells("PocetPriloh").Value <> 0 Then
                e.Row.Cells("Prilohy").Appearance = Me.DocumentGrid.DisplayLayout.Appearances("PocetPriloh")
            End If

            ' Appending "" turns DBNull into empty text, and Val of empty text is 0, so only a
            ' value of exactly 1 shows the lock. A null flag gives 0 and no icon.
            If Val(e.Row.Cells("JePodepsano").Value & "") = 1 Then
                e.Row.Cells("zamek").Appearance = Me.DocumentGrid.DisplayLayout.Appearances("JePodepsano")
            End If

            ' Same test for the posted flag, which sets the book icon in the Zauctovano cell.
            If Val(e.Row.Cells("JeZauctovano").Value & "") = 1 Then
                e.Row.Cells("Zauctovano").Appearance = Me.DocumentGrid.DisplayLayout.Appearances("JeZauctovano")
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' SupervisorTools follows the supervisor flag alone. Edit, Delete, Uhrady and RefreshDodavatel
    ''' are enabled when at least one row is selected, which keeps Rows(0) in ToolClick from failing
    ''' on an empty selection.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If (Core.CurrentConnection.mdCurrent.User.IsSupervisor = True) Then
            Me.UltraToolbarsManager1.Tools("SupervisorTools").SharedProps.Enabled = True
        Else
            Me.UltraToolbarsManager1.Tools("SupervisorTools").SharedProps.Enabled = False
        End If

        If Me.DocumentGrid.Selected.Rows.Count > 0 Then
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Uhrady").SharedProps.Enabled = True

            Me.UltraToolbarsManager1.Tools("RefreshDodavatel").SharedProps.Enabled = True
        Else
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Uhrady").SharedProps.Enabled = False

            Me.UltraToolbarsManager1.Tools("RefreshDodavatel").SharedProps.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Dispatches toolbar clicks by tool key; any exception resets progress and goes to the error
    ''' handler.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try

            Select Case e.Tool.Key
                Case Is = "Edit"

                    ' Opens the first selected row for editing. Val makes an empty ID 0 instead of
                    ' throwing.
                    Core.NETCore.Doklady.Ostatni.Zapocet.GetNew.Open(CInt(Val(Me.DocumentGrid.Selected.Rows(0).Cells("ID").Value)), False)

                Case Is = "Export"
                    ' Export happens only when the access check for right 171 returns True;
                    ' otherwise the method returns without exporting.
                    If Core.NETCore.Users.AccessRightManager.OveritOpravneni(171) = False Then Exit Sub
                    Call Core.NETCore.Exporting.DataExporter.ExportGrid(Me.DocumentGrid)

                Case Is = "Add"
                    Call Core.NETCore.Doklady.Ostatni.Zapocet.GetNew.Add()
                Case Is = "Delete"

                    ' The Delete tool is enabled for any selection, so the supervisor check has to
                    ' happen here before anything is deleted.
                    If Core.CurrentConnection.mdCurrent.User.IsSupervisor = False Then
                        Call Ixleza.Controls.UI.MsgboxTranslated("Nemáte potřebné oprávnění.", MsgBoxStyle.Information, Nothing, "")
                        Exit Sub
                    End If

                    ' Deletes the first selected row, and reloads the list only when Delete
                    ' reports success.
                    If Core.NETCore.Doklady.Ostatni.Zapocet.Delete(Me.DocumentGrid.Selected.Rows(0).Cells("ID").Value) = True Then Call Me.Nacist()

                Case Is = "Refresh" : Call Me.Nacist()

                ' Opens payments for the first selected row's ID.
                Case Is = "Uhrady" : Core.Uhrady.Uhrada.UHRADY_Show(CInt(Me.DocumentGrid.Selected.Rows(0).Cells("ID").Value & ""))
                    'SUPERVISOR TOOLS

                Case Is = "RefreshDodavatel"
                    ' Unlike the other tools, which use only the first selected row, this one
                    ' processes every selected row.
                    Call Me.AktualizovatInfoDodavatel()

            End Select

        Catch ex As Exception
            ' The same no-argument progress call that ends the loop in AktualizovatInfoDodavatel,
            ' so a failure partway through does not leave progress showing.
            Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Asks for confirmation, then refreshes supplier data row by row. Progress reports the total
    ''' and a 1-based index, for example 1/3, 2/3 and 3/3 for three rows. Each call passes the
    ''' current session, the row's ID and that document's foreign currency ID read through
    ''' UniversalController.Castka. An exception stops the loop, skips the remaining rows and
    ''' reaches the ToolClick handler.
    ''' </summary>
    Private Sub AktualizovatInfoDodavatel()
        Dim Aktualizovat As MsgBoxResult = Ixleza.Controls.UI.MsgboxTranslated("Přejete si aktualizovat informace o dodavateli ve vybraných dokladech ?", MsgBoxStyle.YesNo, Nothing, "")
        If (Aktualizovat = MsgBoxResult.Yes) Then

            For i As Integer = 0 To Me.DocumentGrid.Selected.Rows.Count - 1
                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(Me.DocumentGrid.Selected.Rows.Count, i + 1, "Aktualizuji doklad : " & Trim(Me.DocumentGrid.Selected.Rows(i).Cells("Cislo_Dokladu").Value & ""))
                Core.NETCore.Doklady.Vydane.Doklad.ImportInfoDodavatel(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, CInt(Val(Me.DocumentGrid.Selected.Rows(i).Cells("ID").Value & "")), Core.NETCore.Doklady.UniversalController.Castka(CInt(Val(Me.DocumentGrid.Selected.Rows(i).Cells("ID").Value & ""))).IDMenaCizi)
            Next
            Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()

        End If

    End Sub

    ''' <summary>
    ''' Reloads the attachment list each time the Prilohy dropdown opens, so it always reflects the
    ''' currently selected document.
    ''' </summary>
    Private Sub UltraToolbarsManager1_BeforeToolDropdown(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs) Handles UltraToolbarsManager1.BeforeToolDropdown

        Try
            Select Case e.Tool.Key

                Case Is = "Prilohy"
                    Me.Files_Attached1.Nacist(Me.DocumentGrid.SelectedID, Core.IO.Files.Enums.AttachDocType.Dokument)
            End Select
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' The toolbar and caption are disabled while loading, so neither a search nor a tool click can
    ''' start another load or act on rows still arriving.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles DocumentGrid.OnAsyncLoadStart
        Me.UltraToolbarsManager1.Enabled = False
        Me.IxlezaCaption1.Enabled = False
    End Sub

    ''' <summary>
    ''' After loading, the selection may be different or empty, so tool states are recomputed from
    ''' the new rows.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles DocumentGrid.OnAsyncLoadEnd
        Me.UltraToolbarsManager1.Enabled = True
        Me.IxlezaCaption1.Enabled = True
        Call Me.Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Opens the document through the grid's SelectedID; the count check skips the call when
    ''' nothing is selected.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles DocumentGrid.OnEdit
        If Me.DocumentGrid.Selected.Rows.Count > 0 Then
            Call Core.NETCore.Doklady.Ostatni.Zapocet.GetNew.Open(Me.DocumentGrid.SelectedID, False)
        End If
    End Sub

    ''' <summary>
    ''' Keeps tool availability in step with the selection.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles DocumentGrid.OnSelectionChange
        Call Me.Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' A caption search reloads through Nacist, which applies the caption's text and date filters
    ''' to the query.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Call Me.Nacist()
    End Sub
End Class
