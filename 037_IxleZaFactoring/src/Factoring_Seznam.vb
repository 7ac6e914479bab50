' Shows factoring invoices from the database in an Infragistics grid and runs the toolbar actions
' on them. Nacist_Doklady builds one SQL string in layers: a base query, a filter chosen by the
' user's role, the find bar's date, text and amount filters, and a final ordering. It then binds
' the result to Grd, and Nacist makes every row run Grd_InitializeRow again. Grd_InitializeLayout
' sets up columns, captions, formats and sum footers, and Grd_InitializeRow turns the hidden flag
' columns into icons. Set_Tlacitka enables toolbar tools from the current selection, while tool
' clicks, the find bar and double-clicks open, add, delete or post documents and reload through
' Nacist.
Imports Core.NETCore
Imports Core.NETCore.Users
Imports Core.NETCore.Database
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface
Imports Ixleza.Controls.UI

''' <summary>
''' The grid Grd, the find bar AxFindBar1, the toolbar manager and the Files_Attached1 panel make up
''' the working state. Each reload replaces Grd's data source with a newly filled table, and the
''' other handlers read the ID cell of the selected rows.
''' </summary>
Public Class Factoring_Seznam

#Region " Auto Generated Składowe "
    ''' <summary>
    ''' InitializeComponent creates AxFindBar1, so it has to run before Init_FindBar. The names
    ''' before each colon are columns returned by the query in Nacist_Doklady: two text-search
    ''' columns, then three date columns with Datum as the default.
    ''' </summary>
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call
        AxFindBar1.Init_FindBar("Cislo_Dokladu:Číslo dokladu dodavatele;Cislo_Interni:Interní číslo", "<ALL>", "Datum:Datum vystavení;Datum_Vytvoreni:Datum vytvoření;Datum_Splatnost:Datum splatnosti", "Datum")
    End Sub
#End Region


    ''' <summary>
    ''' After the rebind, Refresh with FireInitializeRow makes Grd_InitializeRow run again for every
    ''' row, so the icon, colour and cleared-text settings are applied to the new data.
    ''' </summary>
    Public Sub Nacist()

        Nacist_Doklady()
        Grd.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.FireInitializeRow)

    End Sub
    ''' <summary>
    ''' Builds the query, fills a new DataSet and binds it to Grd, with a wait cursor on both this
    ''' form and the main form while it works.
    ''' </summary>
    Public Sub Nacist_Doklady()

        ' DoEvents before and after the cursor change lets the wait cursor paint before the
        ' blocking database call holds the UI thread.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew().SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        ' Any failure while building, running or binding the query goes to ErrorHandler. The
        ' cursor reset after End Try runs on both the normal and the error path.
        Try


            ' Only DOKLADY rows of the Faktury_Factoring kind are returned. Missing payments count
            ' as 0, so Zbyva_Uhradit is Castka minus paid: 1000 with no payment gives 1000.
            ' Uhrazeno is 'Ano' when the absolute remainder is under 0.009, using the foreign
            ' amounts unless Castka_Cizi is 0 or null. For example, Castka_Cizi 0, Castka 500 and
            ' paid 499.995 leaves 0.005, which gives 'Ano'. PocetPriloh counts non-deleted FILES
            ' rows of the Factoring attach type, or 0 if there are none. The first 13 columns, ID
            ' through JePodepsano, are hidden by position in Grd_InitializeLayout, so their order
            ' matters.
            Dim StrSQL As String = "SELECT" & _
                     "      DOKLADY.ID," & _
                     "      DOKLADY.ID_Kontakt," & _
                     "      DOKLADY.ID_Sklad," & _
                     "      DOKLADY.ID_Stredisko," & _
                     "      DOKLADY.ID_TypDokladu," & _
                     "      DOKLADY.ID_DruhDokladu," & _
                     "      DOKLADY.ID_FormaUhrady, " & _
                     "      isnull(FILES.PocetPriloh,0) as PocetPriloh ," & _
                     "      DOKLADY.Je_Uhrazeno," & _
                     "      DOKLADY.VariabilniSymbol," & _
                     "      a_Ciselnik.Val_3 AS Format," & _
                     "      isnull(DOKLADY.Podpis_LEVEL6,0) as  JeZauctovano ," & _
                     "      isnull(DOKLADY.Podpis_LEVEL7,0) as  JePodepsano," & _
                     "      '' as zamek," & _
                     "      '' as zauctovano ," & _
                     "      '' as Prilohy," & _
                     "      DOKLADY.Cislo_Dokladu," & _
                     "      DOKLADY.Cislo_Interni," & _
                     "      DOKLADY.UCT_Mesic," & _
                     "      DOKLADY.UCT_Rok," & _
                     "      std_Kontakty.Nazev_Firmy ," & _
                     "      DOKLADY.Datum," & _
                     "      DOKLADY.Datum_Vytvoreni," & _
                     "             " & vbCrLf & _
                     "      DOKLADY.Castka          AS      Castka," & _
                     "      isnull(std_Uhrady.Castka,0) AS  Castka_Uhrazena," & _
                     "      isnull(DOKLADY.Castka, 0) - ISNULL(std_Uhrady.Castka,0) AS Zbyva_Uhradit," & _
                     "             " & vbCrLf & _
                     "      DOKLADY.Castka_Cizi     AS      Castka_Cizi," & _
                     "      isnull(std_Uhrady.Castka_Cizi,0) AS  Castka_Uhrazena_Cizi," & _
                     "      isnull(DOKLADY.Castka_Cizi, 0) - ISNULL(std_Uhrady.Castka_Cizi,0) AS Zbyva_Uhradit_Cizi," & _
                     "            " & vbCrLf & _
                     "      DOKLADY.Datum_Splatnost," & _
                     "      DOKLADY.Kurz," & _
                     "      a_Ciselnik.Val_2 AS Mena," & _
                     "      MenaCizi.Val_2 AS Mena_Cizi," & _
                     "      DOKLADY_CIS_Druhy.Nazev AS DruhDokladu, " & _
                     "      DOKLADY_CIS_Druhy.Nazev + ' : ' AS DruhDokladu_Zkratka," & _
                     "      DOKLADY_CIS_FormyUhrady.FormaUhrady ," & _
                     "      DOKLADY.Poznamka," & _
                     "      CASE WHEN  abs(CASE WHEN isnull(DOKLADY.Castka_Cizi, 0) = 0 THEN isnull(DOKLADY.Castka, 0) - ISNULL(std_Uhrady.Castka,0) ELSE isnull(DOKLADY.Castka_Cizi, 0) - ISNULL(std_Uhrady.Castka_Cizi,0) END) < 0.009 THEN 'Ano' ELSE 'NE' END as  Uhrazeno," & _
                     "      a_Ciselnik_1.Val_1 AS Stat,      " & vbCrLf & _
                     "      a_Ciselnik_CIS_SkupinyStatu.Nazev AS Lokace           " & vbCrLf & _
                     "                  " & vbCrLf & _
                     "  " & _
                     "FROM       a_Ciselnik_CIS_SkupinyStatu RIGHT OUTER JOIN" & _
                     "           a_Ciselnik_Staty_Skupiny ON a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina RIGHT OUTER JOIN" & _
                     "           DOKLADY LEFT OUTER JOIN" & _
                     "           std_Uhrady ON DOKLADY.ID = std_Uhrady.ID_Doklad LEFT OUTER JOIN" & _
                     "           a_Ciselnik ON DOKLADY.ID_Mena = a_Ciselnik.ID LEFT OUTER JOIN" & _
                     "           DOKLADY_CIS_Druhy ON DOKLADY.ID_DruhDokladu = DOKLADY_CIS_Druhy.ID LEFT OUTER JOIN" & _
                     "           a_Ciselnik a_Ciselnik_1 RIGHT OUTER JOIN" & _
                     "           std_Kontakty ON a_Ciselnik_1.ID = std_Kontakty.ID_Stat ON DOKLADY.ID_Kontakt = std_Kontakty.ID ON  " & _
                     "           a_Ciselnik_Staty_Skupiny.ID_Stat = std_Kontakty.ID_Stat" & _
                     "           LEFT OUTER JOIN" & _
                     "           DOKLADY_CIS_Obsah ON DOKLADY.ID_Obsah=DOKLADY_CIS_Obsah.ID" & _
                     "           LEFT OUTER JOIN" & _
                     "           a_Ciselnik MenaCizi ON DOKLADY.ID_Mena_Cizi=MenaCizi.ID" & _
                     "           LEFT OUTER JOIN" & _
                     "           DOKLADY_CIS_ObsahStav ON DOKLADY.ID_Obsah_Stav=DOKLADY_CIS_ObsahStav.ID" & _
                     "           LEFT OUTER JOIN" & _
                     "           DOKLADY_ObchodniPripady ON DOKLADY.ID_Pripad=DOKLADY_ObchodniPripady.ID" & _
                     "           LEFT OUTER JOIN" & _
                     "           DOKLADY_CIS_FormyUhrady ON DOKLADY.ID_FormaUhrady=DOKLADY_CIS_FormyUhrady.ID" & _
                     "           LEFT OUTER JOIN " & _
                     "           (SELECT Count(ID) as PocetPriloh, AttachDocID, AttachDocType FROM (SELECT * FROM FILES WHERE AttachDocType=" & Core.IO.Files.Enums.AttachDocType.Factoring & " and isnull(deleted,0)=0 ) FILES GROUP BY AttachDocID, AttachDocType ) FILES  ON DOKLADY.ID=FILES.AttachDocID WHERE      DOKLADY.ID_DruhDokladu=" & DOKLADY_TypDokladuEnum.Faktury_Factoring & " " & vbCrLf & _
                     "          "



            ' Users with a role get the row filter set by their Factoring role option, and users
            ' without a role get the store-wide rule below. Every branch wraps the base query as
            ' derived table DTBL, so its computed columns such as ID_Stredisko and Castka can be
            ' filtered on and later layers can wrap it again.
            If User.IDRole(Core.CurrentConnection.mdCurrent.User.ID) > 0 Then
                Select Case User.RoleOption(Core.CurrentConnection.mdCurrent.User.ID, User.RoleSectionFilter.Factoring)
                    ' This option adds no WHERE and keeps every row of the base query.
                    Case User.RoleSectionOption.oprTydenAktualni
                        StrSQL = "SELECT * FROM (" & StrSQL & ") DTBL   "
                    Case User.RoleSectionOption.oprProvozovnyZakazniky
                        ' Keeps documents whose contact is owned by the current user, or is the
                        ' central contact (ID_Centraly) of a branch contact (Je_Provozovna = 1)
                        ' the user owns. UNION removes duplicate IDs.
                        StrSQL = "SELECT * FROM (" & StrSQL & ") DTBL  WHERE ID_Kontakt  IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty with (nolock) WHERE Je_Provozovna =1 AND ID_Vlastnik=" & Core.CurrentConnection.mdCurrent.User.ID & " UNION SELECT ID FROM SYSTEM_Kontakty with (nolock) WHERE ID_Vlastnik=" & Core.CurrentConnection.mdCurrent.User.ID & ") "
                    ' Filters on the Stredisko of the current session, not the one stored for the
                    ' user.
                    Case User.RoleSectionOption.oprStredisko
                        StrSQL = "SELECT * FROM (" & StrSQL & ") DTBL  WHERE ID_Stredisko =  " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                    Case User.RoleSectionOption.oprStrediskoPripojene
                        ' Session Stredisko plus its linked ones. For example, with session 5
                        ' linked to 7 and 9, the list becomes IN (5, 7, 9).
                        StrSQL = "SELECT * FROM (" & StrSQL & ") DTBL  WHERE ID_Stredisko IN (SELECT " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) WHERE ID_Stredisko=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") "
                    ' Unlike the session-based options, this filters on the Stredisko stored for
                    ' the user through User.IDStredisko.
                    Case User.RoleSectionOption.oprMesicAktualni
                        StrSQL = "SELECT * FROM (" & StrSQL & ") DTBL  WHERE ID_Stredisko = " & User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & "  "
                    Case User.RoleSectionOption.oprMesicStrediskoPripojene
                        ' Same as the linked-Stredisko option, but it starts from the user's
                        ' stored Stredisko instead of the session's.
                        StrSQL = "SELECT * FROM (" & StrSQL & ") DTBL  WHERE ID_Stredisko IN (SELECT " & User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) WHERE ID_Stredisko=" & User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & ")  "
                    ' Any other role option falls back to the same rule as users without a role.
                    Case Else
                        If User.ZobrazitVsechnaStrediska Then
                            StrSQL = "SELECT * FROM (" & StrSQL & ") DTBL   "
                        Else
                            StrSQL = "SELECT * FROM (" & StrSQL & ") DTBL  WHERE ID_Stredisko =  " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                        End If
                End Select
            Else
                ' When ZobrazitVsechnaStrediska is set, every row is shown. Otherwise only rows of
                ' the session's Stredisko are shown.
                If User.ZobrazitVsechnaStrediska Then
                    StrSQL = "SELECT * FROM (" & StrSQL & ") DTBL   "
                Else
                    StrSQL = "SELECT * FROM (" & StrSQL & ") DTBL  WHERE ID_Stredisko =  " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                End If
            End If

            ' Each find-bar call receives the query built so far and returns the query to use
            ' next, so the date filter is applied before the text filter.
            StrSQL = AxFindBar1.SQL_GetDateQry(StrSQL)
            StrSQL = AxFindBar1.SQL_GetTextQry(StrSQL)

            'Doplneni filtru castky
            If AxFindBar1.FilterValue Then
                ' The bounds are inclusive and apply to the domestic Castka only, not Castka_Cizi.
                ' For example, a range of 100 to 500 keeps amounts of exactly 100 and exactly 500.
                Dim Where1 As String
                Where1 = " WHERE Castka>=" & AxFindBar1.FilterValueFrom & "  AND Castka <=" & AxFindBar1.FilterValueTo & " "
                StrSQL = "SELECT * from (" & StrSQL & ") DTBLCASTKA " & Where1
            End If

            ' The ordering is added as the outermost layer, because SQL Server rejects ORDER BY
            ' inside a derived table without TOP. The newest IDs come first.
            StrSQL = "SELECT * from (" & StrSQL & ") DTBLORDER ORDER BY ID Desc "

            ' Fill creates a table named Tbl in the new DataSet, and Tables(0) refers to it.
            Dim DataAdapter As New SqlClient.SqlDataAdapter(StrSQL, Connection)
            Dim Dataset As New DataSet()
            Dim DV As New DataView
            DataAdapter.Fill(Dataset, "Tbl")
            ' The three date columns are made read-only in the DataTable, so their values cannot
            ' be changed through the bound grid.
            Dataset.Tables(0).Columns("Datum").ReadOnly = True
            Dataset.Tables(0).Columns("Datum_Splatnost").ReadOnly = True
            Dataset.Tables(0).Columns("Datum_Vytvoreni").ReadOnly = True
            DV.Table = Dataset.Tables(0)
            ' The grid is bound to the table itself. The DataView is only a route to it. Setting a
            ' new data source makes the grid raise InitializeLayout and InitializeRow again.
            Grd.DataSource = DV.Table
            Close(DataAdapter)

            'Tlacitka a menu
            Set_Tlacitka()

        Catch EX As Exception
            ' The error is passed on with the current method so the handler can report where it
            ' happened, and the toolbar update is skipped.
            ErrorHandler.HandleErr(EX, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

        ' Restores the default cursor on both forms. The DoEvents calls let the change paint at
        ' once.
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew().SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Runs whenever the grid gets a new data source, so on every reload. It sets up column
    ''' visibility, captions, formats, positions, sum footers, the note preview and colours.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try

            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            ' Rows use a fixed small default height and cannot be resized by the user.
            e.Layout.Override.DefaultRowHeight = 4
            e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
            e.Layout.Grid.Height = 0
            e.Layout.Override.CellSpacing = 0
            e.Layout.Override.CellPadding = 0
            e.Layout.Bands(0).Override.CellAppearance.BorderColor = System.Drawing.Color.LightGray
            e.Layout.Bands(0).Override.RowAppearance.BorderColor = System.Drawing.Color.LightGray

            e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            e.Layout.Bands(0).ColHeaderLines = 2

            '''''''''''''''''''''
            'Schovani sloupcu

            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            ' Hides columns 0 to 12 by index: ID, ID_Kontakt, ID_Sklad, ID_Stredisko,
            ' ID_TypDokladu, ID_DruhDokladu, ID_FormaUhrady, PocetPriloh, Je_Uhrazeno,
            ' VariabilniSymbol, Format, JeZauctovano and JePodepsano, in the order the query
            ' returns them.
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

            ' Poznamka is hidden as a column because it is shown as the preview line set further
            ' down.
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Datum_Vytvoreni").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Datum").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu_Zkratka").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Uhrazeno").Hidden = False

            ' DruhDokladu gets VisiblePosition again in the ordering section below, which runs
            ' later in this handler.
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Header.VisiblePosition = 1
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Width = 100

            Grd.DisplayLayout.Bands(0).Columns("Mena").Width = 45
            Grd.DisplayLayout.Bands(0).Columns("Mena_Cizi").Width = 45

            Grd.DisplayLayout.Bands(0).Columns("Kurz").Width = 60

            ' Captions come from Translator.LocalizedString by number, so they follow the current
            ' language. The domestic and foreign amount columns each get their own caption.
            Grd.DisplayLayout.Bands(0).Columns("Castka").Header.Caption = Translator.LocalizedString(14)
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").Header.Caption = Translator.LocalizedString(15)
            Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit").Header.Caption = Translator.LocalizedString(16)

            Grd.DisplayLayout.Bands(0).Columns("Castka_Cizi").Header.Caption = Translator.LocalizedString(17)
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena_Cizi").Header.Caption = Translator.LocalizedString(18)
            Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit_Cizi").Header.Caption = Translator.LocalizedString(19)

            Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = Translator.LocalizedString(20)
            Grd.DisplayLayout.Bands(0).Columns("Cislo_Interni").Header.Caption = Translator.LocalizedString(21)
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Header.Caption = Translator.LocalizedString(22)
            Grd.DisplayLayout.Bands(0).Columns("Datum_Vytvoreni").Header.Caption = Translator.LocalizedString(23)
            Grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(24)
            Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Header.Caption = Translator.LocalizedString(25)
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Header.Caption = Translator.LocalizedString(26)
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu_Zkratka").Header.Caption = Translator.LocalizedString(27)

            Grd.DisplayLayout.Bands(0).Columns("Kurz").Header.Caption = Translator.LocalizedString(28)
            Grd.DisplayLayout.Bands(0).Columns("Mena").Header.Caption = Translator.LocalizedString(29)
            Grd.DisplayLayout.Bands(0).Columns("Mena_Cizi").Header.Caption = Translator.LocalizedString(30)
            Grd.DisplayLayout.Bands(0).Columns("Stat").Header.Caption = Translator.LocalizedString(31)
            Grd.DisplayLayout.Bands(0).Columns("Lokace").Header.Caption = Translator.LocalizedString(32)
            Grd.DisplayLayout.Bands(0).Columns("FormaUhrady").Header.Caption = Translator.LocalizedString(33)

            Grd.DisplayLayout.Bands(0).Columns("UCT_Mesic").Header.Caption = Translator.LocalizedString(34)
            Grd.DisplayLayout.Bands(0).Columns("UCT_Rok").Header.Caption = Translator.LocalizedString(91)

            ' The icon column gets an empty caption, so only its image stands for it.
            e.Layout.Bands(0).Columns("Zamek").Header.Caption = ""


            '''''''''''''''''''''
            'Formatovani sloupcu

            Grd.DisplayLayout.Bands(0).Columns("Datum_Vytvoreni").Format = "dd.MM.yyyy"
            ' The amount formats group digits with literal spaces. For example, 1234567.5 shows as
            ' 1 234 567.50 with the culture's decimal separator. Foreign amounts show three
            ' decimals and the rate Kurz shows four.
            Grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands(0).Columns("Castka").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Cizi").Format = "# ### ##0.000"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena_Cizi").Format = "# ### ##0.000"
            Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit_Cizi").Format = "# ### ##0.000"
            Grd.DisplayLayout.Bands(0).Columns("Kurz").Format = "#0.0000"
            ' Dates and the paid flag are centred, and the amounts and the rate are right-aligned.
            Grd.DisplayLayout.Bands(0).Columns("Datum_Vytvoreni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Uhrazeno").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Mena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Mena_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Kurz").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Castka_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right


            '''''''''''''''''''''
            'Poradi sloupcu

            Grd.DisplayLayout.Bands(0).Columns("Cislo_Interni").Header.VisiblePosition = 1
            ' The positions are not consecutive, so columns without a fixed position fall into the
            ' gaps between them.
            Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Header.VisiblePosition = 2
            Grd.DisplayLayout.Bands(0).Columns("Datum_Vytvoreni").Header.VisiblePosition = 3
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu_Zkratka").Header.VisiblePosition = 4

            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Header.VisiblePosition = 5
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Header.VisiblePosition = 6

            Grd.DisplayLayout.Bands(0).Columns("Castka").Header.VisiblePosition = 11
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").Header.VisiblePosition = 12
            Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit").Header.VisiblePosition = 13
            Grd.DisplayLayout.Bands(0).Columns("Mena").Header.VisiblePosition = 14

            Grd.DisplayLayout.Bands(0).Columns("Castka_Cizi").Header.VisiblePosition = 19
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena_Cizi").Header.VisiblePosition = 20
            Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit_Cizi").Header.VisiblePosition = 21
            Grd.DisplayLayout.Bands(0).Columns("Kurz").Header.VisiblePosition = 22
            Grd.DisplayLayout.Bands(0).Columns("Mena_Cizi").Header.VisiblePosition = 23
            Grd.DisplayLayout.Bands(0).Columns("Uhrazeno").Header.VisiblePosition = 24

            Grd.DisplayLayout.Bands(0).Columns("Datum").Header.VisiblePosition = 25
            Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Header.VisiblePosition = 27

            ' The three icon columns are set last, at positions 1 to 3 and 30 wide. Their widths
            ' are locked per row in Grd_InitializeRow.
            Grd.DisplayLayout.Bands(0).Columns("Zauctovano").Header.VisiblePosition = 1
            Grd.DisplayLayout.Bands(0).Columns("Zauctovano").Width = 30
            Grd.DisplayLayout.Bands(0).Columns("Zamek").Header.VisiblePosition = 2
            Grd.DisplayLayout.Bands(0).Columns("Zamek").Width = 30
            Grd.DisplayLayout.Bands(0).Columns("Prilohy").Header.VisiblePosition = 3
            Grd.DisplayLayout.Bands(0).Columns("Prilohy").Width = 30

            '''''''''''''''''''''
            'Pod-Total
            Grd.DisplayLayout.Bands(0).Summaries.Clear()
            ' The old summaries are cleared first because this handler runs on every reload, and
            ' that stops a second set of footers being added. Keys "1" to "6" match summary
            ' indices 0 to 5 in the same order.
            Grd.DisplayLayout.Bands(0).Summaries.Add("1", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Castka"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
            Grd.DisplayLayout.Bands(0).Summaries.Add("2", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
            Grd.DisplayLayout.Bands(0).Summaries.Add("3", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
            Grd.DisplayLayout.Bands(0).Summaries.Add("4", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Castka_Cizi"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
            Grd.DisplayLayout.Bands(0).Summaries.Add("5", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena_Cizi"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
            Grd.DisplayLayout.Bands(0).Summaries.Add("6", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit_Cizi"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)

            Grd.DisplayLayout.Bands(0).Summaries(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Summaries(1).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Summaries(2).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Summaries(3).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Summaries(4).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Summaries(5).Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            ' All six footers use two decimals, including the three foreign-currency sums whose
            ' cells show three.
            Grd.DisplayLayout.Bands(0).Summaries(0).DisplayFormat = "{0:# ### ##0.00}"
            Grd.DisplayLayout.Bands(0).Summaries(1).DisplayFormat = "{0:# ### ##0.00}"
            Grd.DisplayLayout.Bands(0).Summaries(2).DisplayFormat = "{0:# ### ##0.00}"
            Grd.DisplayLayout.Bands(0).Summaries(3).DisplayFormat = "{0:# ### ##0.00}"
            Grd.DisplayLayout.Bands(0).Summaries(4).DisplayFormat = "{0:# ### ##0.00}"
            Grd.DisplayLayout.Bands(0).Summaries(5).DisplayFormat = "{0:# ### ##0.00}"

            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.Solid
            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Inset
            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.Solid


            'Náhled
            e.Layout.Bands(0).AutoPreviewField = "Poznamka"
            e.Layout.Bands(0).AutoPreviewEnabled = True
            e.Layout.Bands(0).AutoPreviewMaxLines = 1
            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.SteelBlue
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White

            'FILTR RADKU
            e.Layout.Bands(0).Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

            ' Runs after the layout defaults above and before the cell colours and bold font
            ' below, so the colours below are applied after whatever this call changes.
            AxFindBar1.LoadVzhled(Grd, "ASDAJKSDJKZAPOCTYdFACTORINGfgsgS34455654-s564794798aweruiwerasdf-sef-sdfwe-45gf-45")

            'FORMATOVANI POLI
            Grd.DisplayLayout.Bands(0).Columns("Castka").CellAppearance.BackColor = Color.PeachPuff
            ' The domestic amounts share one background colour, and the foreign amounts and rate
            ' share others, so the two currency blocks stand apart.
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").CellAppearance.BackColor = Color.PeachPuff
            Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit").CellAppearance.BackColor = Color.PeachPuff

            Grd.DisplayLayout.Bands(0).Columns("Mena").CellAppearance.BackColor = Color.PapayaWhip

            Grd.DisplayLayout.Bands(0).Columns("Castka_Cizi").CellAppearance.BackColor = Color.Gainsboro
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena_Cizi").CellAppearance.BackColor = Color.Gainsboro
            Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit_Cizi").CellAppearance.BackColor = Color.Gainsboro
            Grd.DisplayLayout.Bands(0).Columns("Kurz").CellAppearance.BackColor = Color.WhiteSmoke
            Grd.DisplayLayout.Bands(0).Columns("Mena_Cizi").CellAppearance.BackColor = Color.WhiteSmoke

            Grd.DisplayLayout.Bands(0).Columns("Cislo_Interni").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        Catch EWEWE As Exception
            ' An error shows a message, and any settings after the failing line are skipped for
            ' this load.
            MsgboxTranslated(Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Runs once per row. It turns the hidden flag columns into images in the three empty display
    ''' columns, and clears their text so only the image shows.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

            ' PocetPriloh cannot be null here because the query wraps it in isnull, so a document
            ' with no files gets no paperclip image.
            If e.Row.Cells("PocetPriloh").Value <> 0 Then
                e.Row.Cells("Prilohy").Appearance.Image = ImgAttach.Image
                e.Row.Cells("Prilohy").Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            End If

            ' Val of the value joined to "" turns a null flag into 0, so the image appears only
            ' for the value 1.
            If Val(e.Row.Cells("JeZauctovano").Value & "") = 1 Then
                e.Row.Cells("Zauctovano").Appearance.Image = ImgZauctovano.Image
                e.Row.Cells("Zauctovano").Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            End If
            ' The query already returns empty text for these columns, and setting it again keeps
            ' the cell free of text.
            e.Row.Cells("Zauctovano").Value = ""

            If Val(e.Row.Cells("JePodepsano").Value & "") = 1 Then
                e.Row.Cells("Zamek").Appearance.Image = ImgZamek.Image
                e.Row.Cells("Zamek").Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            End If
            e.Row.Cells("Zamek").Value = ""

            'Bila barva pozadi
            e.Row.Cells("Zauctovano").Appearance.BackColor = Color.White
            e.Row.Cells("Zamek").Appearance.BackColor = Color.White
            e.Row.Cells("Prilohy").Appearance.BackColor = Color.White

            'Nebude oramovano
            e.Row.Cells("Zauctovano").Appearance.BorderColor = Color.White
            e.Row.Cells("Zamek").Appearance.BorderColor = Color.White
            e.Row.Cells("Prilohy").Appearance.BorderColor = Color.White

            ' Fixni sirka
            e.Row.Cells("Zauctovano").Column.LockedWidth = True
            e.Row.Cells("Zamek").Column.LockedWidth = True
            e.Row.Cells("Prilohy").Column.LockedWidth = True

        Catch WWWW As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Edit, Delete and Uhrady act on the selected row, so they are enabled only while at least one
    ''' row is selected. It is called after each load and after key and mouse input on the grid.
    ''' </summary>
    Private Sub Set_Tlacitka()

        'Tlacitka a menu
        If Grd.Selected.Rows.Count > 0 Then
            'Otevrit
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            'Storno
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            'FAKTURY uhrazeny
            UltraToolbarsManager1.Tools("Uhrady").SharedProps.Enabled = True

        Else
            'Otevrit
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            'Storno
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            'FAKTURY uhrazeny
            UltraToolbarsManager1.Tools("Uhrady").SharedProps.Enabled = False

        End If


    End Sub

    ''' <summary>
    ''' Keyboard moves can change the selection, so the tool state is re-read.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' Mouse clicks can change the selection, so the tool state is re-read after the button is
    ''' released.
    ''' </summary>
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        ' The Catch reports the error and ends any progress indicator. With no selected row,
        ' Rows(0) throws and the error is reported.
        Try

            ' Dispatches on the tool key. Edit, Delete and Uhrady use only the first selected row,
            ' while PredkontZauct loops over every selected row.
            Select Case e.Tool.Key

                Case "Edit"

                    ' Val turns the ID cell into a number for Open, and Open works on that ID
                    ' only.
                    Core.NETCore.Doklady.Ostatni.Factoring.GetNew.Open(Val(Grd.Selected.Rows(0).Cells("ID").Value))

                Case "Export"

                    ' Export stops without a message when access right 171 is not granted, and
                    ' then exports the grid as it is currently shown.
                    If AccessRightManager.OveritOpravneni(171) = False Then Exit Sub
                    Exporting.DataExporter.ExportGrid(Grd)

                Case "Add"
                    Core.NETCore.Doklady.Ostatni.Factoring.GetNew.Add()

                Case "Delete"


                    ' Only supervisors may delete. Others see a message and nothing is changed.
                    If Core.CurrentConnection.mdCurrent.User.IsSupervisor = False Then
                        MsgboxTranslated("Nemáte potřebné oprávnění.", vbInformation)
                        Exit Sub
                    End If

                    ' The list is reloaded only when Delete returns True, so a refused or failed
                    ' delete leaves the grid as it was.
                    If Core.NETCore.Doklady.Ostatni.Factoring.Delete(Grd.Selected.Rows(0).Cells("ID").Value) = True Then
                        Nacist()
                    End If

                ' Both keys reload with the current find-bar filters.
                Case "Aktualizovat", "Refresh"
                    Nacist()

                Case "Uhrady"

                    ' The ID is passed as a string, and joining it to "" turns a null into empty
                    ' text.
                    Core.Uhrady.Uhrada.UHRADY_Show(Grd.Selected.Rows(0).Cells("ID").Value & "")

                ' Only supervisors may run automatic posting, and they must confirm it first.
                ' Manually made changes are not overwritten, as the confirmation text says.
                Case "PredkontZauct"
                    If Core.CurrentConnection.mdCurrent.User.IsSupervisor = False Then
                        MsgboxTranslated("Nemáte oprávnění SUPERVISOR.", vbInformation)
                        Exit Sub
                    End If
                    'Overeni
                    If MsgboxTranslated("Přejete si provést automatickou předkontaci a zaúčtování?." & vbNewLine & _
                    "INFO : Provedení tohoto kroku NEPŘEPÍŠE ručně provedené změny v předkontacích a zaúčtování.", vbYesNo) = vbYes Then
                        'Pokracovat v predkontaci
                        For I As Integer = 0 To Grd.Selected.Rows.Count - 1
                            ' Each selected row is processed in selection order. An exception on
                            ' one row ends the loop, so later rows are skipped and the Catch
                            ' reports the error and ends the progress indicator.
                            MainForm.GetNew().RaiseProgress(Grd.Selected.Rows.Count, I, "Předkontace factoringů")
                            ' Each document is posted through PreuctovatFactoring by its ID. The
                            ' grid is not reloaded afterwards.
                            Accounting.Uctovani.PreuctovatFactoring(Grd.Selected.Rows(I).Cells("ID").Value)
                        Next
                        ' Calling RaiseProgress with no arguments ends the progress indicator. The
                        ' Catch below makes the same call so the indicator does not stay open
                        ' after an error.
                        MainForm.GetNew().RaiseProgress()
                    End If
            End Select

        Catch EX As Exception
            MainForm.GetNew().RaiseProgress()
            ErrorHandler.HandleErr(EX, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub

    ''' <summary>
    ''' Opens a document only when the double-click landed on a row or inside one. Clicks on
    ''' headers, footers or empty space are ignored.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick

        ' Get the UltraGrid.
        Dim grid As Infragistics.Win.UltraWinGrid.UltraGrid = CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
        ' Get the UIElement that was last entered by the mouse pointer - this
        ' is usually the element that was double-clicked.
        Dim lastElement As Infragistics.Win.UIElement = grid.DisplayLayout.UIElement.LastElementEntered
        ' If the user has double clicked on a Row then get the RowUIElement.
        Dim rowElement As Infragistics.Win.UltraWinGrid.RowUIElement
        ' The element last entered may be the row itself or a cell or text element inside it. In
        ' that case its RowUIElement ancestor is looked up.
        If TypeOf lastElement Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            rowElement = CType(lastElement, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            ' Otherwise try to get it as an ancestor of the original element.
            ' This makes the code more robust if changes get made later on to
            ' the grid's display style via row templating.
            rowElement = CType(lastElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), _
                                     Infragistics.Win.UltraWinGrid.RowUIElement)
            If rowElement Is Nothing Then
                Exit Sub
            End If
        End If


        ' Opens the first selected row. The row element found above only decides whether to act,
        ' and its row is not used.
        If Grd.Selected.Rows.Count > 0 Then
            Core.NETCore.Doklady.Ostatni.Factoring.GetNew.Open(Val(Grd.Selected.Rows(0).Cells("ID").Value & ""))
        End If

    End Sub

    ''' <summary>
    ''' Any search or filter change in the find bar runs a full reload, and that rebuilds the SQL
    ''' with the new filter values.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Nacist()
    End Sub
    ''' <summary>
    ''' Before the Prilohy dropdown opens, the attachment panel is filled for the first selected
    ''' row. Errors are ignored, so with no selection the panel keeps its previous content.
    ''' </summary>
    Private Sub UltraToolbarsManager1_BeforeToolDropdown(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs) Handles UltraToolbarsManager1.BeforeToolDropdown
        Try

            If e.Tool.Key = "Prilohy" Then

                Files_Attached1.Nacist(Grd.Selected.Rows(0).Cells("ID").Value, Core.IO.Files.Enums.AttachDocType.Factoring)

            End If

        Catch EX As Exception

        End Try
    End Sub
    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange

        Try

            ' The attachment panel follows the first selected row. An error, such as no row being
            ' selected, is ignored and the panel is left unchanged.
            Files_Attached1.Nacist(Grd.Selected.Rows(0).Cells("ID").Value, Core.IO.Files.Enums.AttachDocType.Factoring)

        Catch EX As Exception

        End Try
    End Sub


End Class
