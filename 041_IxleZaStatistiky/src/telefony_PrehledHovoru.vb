' Builds and shows a report of logged phone calls for the date range chosen in IxlezaCaption1. A
' search from the caption bar calls Nacist, which picks one of two SQL queries by the configured
' PBX interface type and lets the caption add its date conditions. It then fills a DataSet and
' binds it to the Infragistics grid Grd, whose InitializeLayout handler sets captions, order,
' formats and summaries by the query's column aliases. The constructor must register CasPocatek as
' the date column before any search runs. Toolbar actions for export and rights management first
' check advanced access rights under sGUID.
Imports System.Data.SqlClient
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UserInterface.UI
Imports Core.Setting.SettingForPBX
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Controls

''' <summary>
''' Třída řešíc přehled telefonních hovorů.
''' </summary>
Public Class telefony_PrehledHovoru

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    ''' Statická vlastnost vracející překlad názvu pro statistiku v aktuálně nastaveném
    ''' jazykovém prostředí.
    ''' </summary>
    ''' <returns>Překlad názvu statistiky</returns>
    ''' --------------------------------------------------------------------------------

    Public Shared ReadOnly Property sNAME As String
        Get
            ' This text is both the report's caption and the name passed with sGUID to every
            ' access check and to the rights dialog in the toolbar handler.
            Return "Přehled tel. hovorů"
        End Get
    End Property

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    ''' Statická vlastnost vracející přiřazené GUID vlastní přístupových práv ve správci oprávnění.
    ''' </summary>
    ''' --------------------------------------------------------------------------------
    Public Shared ReadOnly Property sGUID As String
        Get
            ' Key under which the export and rights-setting permissions of this report are checked
            ' and managed.
            Return "2927834A-838C-11DF-A673-C901DFD72085"
        End Get
    End Property

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    ''' Funkce naplní data statistiky
    ''' </summary>
    ''' --------------------------------------------------------------------------------
    Private Sub Nacist()
        ' Spustíme "notifikaci", že se začaly načítat statistiky
        TaskShow(Nothing, "Generování přehledu", "Generování přehledu", _
                 "Probíhá generování přehledu : Telefonní hovory za období od " & IxlezaCaption1.DateFrom & _
                 " do " & IxlezaCaption1.DateTo & ". Generování může trvat i několik minut v závislosti na rozsahu data.")

        ' Vytvoříme SQL dotaz podle typu pbxky
        Dim sql As String = ""
        ' The two queries differ only in the CasPocatek start time of outgoing calls: CallStart
        ' for the default port, DialStart for the terminal and Callmaster interfaces. For any
        ' other interface type, sql stays empty when it is passed on.
        Select Case UsedPBXInterfaceType
            ' The WHERE clause keeps a row if it has talk time, or ring or dial time in its known
            ' direction. For example, ID_Smer = 2, CallTimeSeconds = 0 and DialTimeSeconds = 5 is
            ' kept with DobaSpojovani 5 and DobaHovoru 0. A row with an unknown direction is kept
            ' only when CallTimeSeconds > 0.
            Case Hardware.PBX.PBXInterfaceType.CallerIDDefaultPort
                ' Vytvoříme SQL dotaz
                sql = "" & _
                     "  SELECT " & _
                     "     CASE WHEN ID_Smer = 1 THEN 'Příchozí' WHEN ID_Smer = 2 THEN 'Odchozí' ELSE 'Nelze určit' END AS SmerHovoru, " & _
                     "           NETCOM_PhoneLines_Log.CallerID,  " & _
                     "            CASE WHEN ID_Smer = 1 THEN NETCOM_PhoneLines_Log.RingStart WHEN ID_Smer = 2 THEN NETCOM_PhoneLines_Log.CallStart ELSE NULL END AS CasPocatek, " & _
                     "           CASE WHEN ID_Smer = 1 THEN RingTimeSeconds WHEN ID_Smer = 2 THEN DialTimeSeconds ELSE NULL END AS DobaSpojovani, " & _
                     "           NETCOM_PhoneLines_Log.CallTimeSeconds AS DobaHovoru,  " & _
                     "           CASE WHEN ID_Vyhodnoceni = 1 THEN 'V pořádku' WHEN ID_Vyhodnoceni = 2 THEN 'Zmeškaný hovor' ELSE 'Nedokončený hovor' END AS Vyhodnoceni, " & _
                     "           CASE WHEN Len(CallerID) > 0 AND Len(CallerID) < 5 THEN '<Interní linka>' ELSE v_KONTAKTY_Nazev.Nazev END AS NazevFirmy,  " & _
                     "            v_UZIVATELE_Jmeno.Uzivatel, NETCOM_PhoneLines.Line_Name AS Linka, NETCOM_PhoneLines_Log.Poznamka" & _
                     " FROM      " & _
                     "  NETCOM_PhoneLines_Log LEFT OUTER JOIN " & _
                     "           v_KONTAKTY_Nazev ON NETCOM_PhoneLines_Log.ID_Kontakt = v_KONTAKTY_Nazev.ID LEFT OUTER JOIN " & _
                     "           v_UZIVATELE_Jmeno ON NETCOM_PhoneLines_Log.ID_User = v_UZIVATELE_Jmeno.ID LEFT OUTER JOIN " & _
                     "           NETCOM_PhoneLines ON NETCOM_PhoneLines_Log.ID_Line = NETCOM_PhoneLines.ID" & _
                     " WHERE     (NETCOM_PhoneLines_Log.CallTimeSeconds > 0) OR" & _
                     "           ((CASE WHEN ID_Smer = 1 THEN RingTimeSeconds WHEN ID_Smer = 2 THEN DialTimeSeconds ELSE 0 END) > 0) "

            ' NazevFirmy shows '<Interní linka>' for a CallerID of 1 to 4 characters, such as
            ' "203". Longer or empty numbers show the contact name, which is NULL when the LEFT
            ' JOIN finds no contact. Any ID_Vyhodnoceni other than 1 or 2, NULL included, falls
            ' into 'Nedokončený hovor'.
            Case Hardware.PBX.PBXInterfaceType.CallerIDHyperTerminalTCPIP, Hardware.PBX.PBXInterfaceType.CallerIDHyperTerminalUSB, Hardware.PBX.PBXInterfaceType.CallmasterTCPIP
                ' Vytvoříme SQL dotaz
                sql = "" & _
                     "  SELECT " & _
                     "     CASE WHEN ID_Smer = 1 THEN 'Příchozí' WHEN ID_Smer = 2 THEN 'Odchozí' ELSE 'Nelze určit' END AS SmerHovoru, " & _
                     "           NETCOM_PhoneLines_Log.CallerID,  " & _
                     "            CASE WHEN ID_Smer = 1 THEN NETCOM_PhoneLines_Log.RingStart WHEN ID_Smer = 2 THEN NETCOM_PhoneLines_Log.DialStart ELSE NULL END AS CasPocatek, " & _
                     "           CASE WHEN ID_Smer = 1 THEN RingTimeSeconds WHEN ID_Smer = 2 THEN DialTimeSeconds ELSE NULL END AS DobaSpojovani, " & _
                     "           NETCOM_PhoneLines_Log.CallTimeSeconds AS DobaHovoru,  " & _
                     "           CASE WHEN ID_Vyhodnoceni = 1 THEN 'V pořádku' WHEN ID_Vyhodnoceni = 2 THEN 'Zmeškaný hovor' ELSE 'Nedokončený hovor' END AS Vyhodnoceni, " & _
                     "           CASE WHEN Len(CallerID) > 0 AND Len(CallerID) < 5 THEN '<Interní linka>' ELSE v_KONTAKTY_Nazev.Nazev END AS NazevFirmy,  " & _
                     "            v_UZIVATELE_Jmeno.Uzivatel, NETCOM_PhoneLines.Line_Name AS Linka,NETCOM_PhoneLines_Log.Poznamka " & _
                     " FROM      " & _
                     "  NETCOM_PhoneLines_Log LEFT OUTER JOIN " & _
                     "           v_KONTAKTY_Nazev ON NETCOM_PhoneLines_Log.ID_Kontakt = v_KONTAKTY_Nazev.ID LEFT OUTER JOIN " & _
                     "           v_UZIVATELE_Jmeno ON NETCOM_PhoneLines_Log.ID_User = v_UZIVATELE_Jmeno.ID LEFT OUTER JOIN " & _
                     "           NETCOM_PhoneLines ON NETCOM_PhoneLines_Log.ID_Line = NETCOM_PhoneLines.ID" & _
                     " WHERE     (NETCOM_PhoneLines_Log.CallTimeSeconds > 0) OR" & _
                     "           ((CASE WHEN ID_Smer = 1 THEN RingTimeSeconds WHEN ID_Smer = 2 THEN DialTimeSeconds ELSE 0 END) > 0) "
        End Select

        ''Aplikace podmínek zadaných uživatelem
        sql = IxlezaCaption1.SQL_GetDateQry(sql)

        ' Any failure while querying or binding goes to the shared error handler. Because of this,
        ' TaskHide below still runs and the progress notice does not stay open.
        Try


            ' Naplnime data
            Dim Ds As New DataSet
            ' The query string is used as it stands, with the date conditions that SQL_GetDateQry
            ' added. The constructor registered CasPocatek as the date column, so renaming that
            ' alias in either query must be matched there.
            Dim Adp As New SqlClient.SqlDataAdapter(sql, NETCore.Database.Connection)
            ' CommandTimeout counts seconds, so a long period query is not stopped at the default
            ' of 30 seconds.
            Adp.SelectCommand.CommandTimeout = 80000
            ' The result table is named "Tbl"; SetDataBinding and the ReadOnly step look it up by
            ' that name.
            Adp.Fill(Ds, "Tbl")

            ' Naplníme data do gridu
            Grd.DataSource = Nothing
            ' Each search creates a new DataSet. The old source and bindings are dropped first so
            ' the grid binds fresh and raises InitializeLayout again for the new table.
            Grd.DataBindings.Clear()
            ' Binding raises Grd_InitializeLayout. That handler looks columns up by the aliases in
            ' the SELECT, so every alias it uses must exist in both queries.
            Grd.SetDataBinding(Ds, "Tbl")

            ' Uzavřeme spojení k databázi
            NETCore.Database.Close(Adp)

            ' Nastavíme pro čas příchodu readonly
            Ds.Tables("Tbl").Columns("CasPocatek").ReadOnly = True

            ' Nastavíme tlačítka
            SetTlacitka()

        Catch ex As Exception
            ' Chyba při načítání dat z DB
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

        ' Ukončíme "notifikaci", že se dokončilo načítání dat do statistik
        TaskHide()
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    ''' Funkce, která nastavuje tlačítka
    ''' </summary>
    ''' --------------------------------------------------------------------------------
    Private Sub SetTlacitka()
      
    End Sub


    ''' --------------------------------------------------------------------------------
    ''' <summary>
    ''' Find
    ''' </summary>
    ''' --------------------------------------------------------------------------------
    Private Sub IxlezaCaption1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy)
        ' Reruns the whole load with the current date range, as OnSearch does.
        Nacist()
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    ''' Inicializace gridu
    ''' </summary>
    ''' --------------------------------------------------------------------------------
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        ' Výrazový filtr
        e.Layout.Override.HeaderClickAction = HeaderClickAction.Select

        'Nastavení funkčnosti řádkového filtru
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        ' Clicking a cell selects the whole row; together with the header Select action above,
        ' this keeps cells from being entered for editing.
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect

        ' Nastavíme automatickou velikost sloupců
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn

        ' Nastavení velikosti záhlaví
        e.Layout.Bands(0).ColHeaderLines = 2


        ' ****************************************************************************************
        ' *******************              Nastavené vzhledu gridu            ************************
        ' ****************************************************************************************
        ' Zobrazení prvního sloupce v gridu
        e.Layout.Bands(0).Columns.Item(0).Hidden = False

        ' Nastavení Header tabulky
        e.Layout.Bands(0).Columns("SmerHovoru").Header.Caption = _
            LocalizedString("Směr" & vbNewLine & "hovoru")

        ' Captions pass through LocalizedString. The vbNewLine splits each caption over the two
        ' header lines set by ColHeaderLines.
        e.Layout.Bands(0).Columns("CallerID").Header.Caption = _
            LocalizedString("Tel.číslo" & vbNewLine & "volajícího")

        ' This is the column that the caption's date filter works on and that Nacist makes
        ' read-only.
        e.Layout.Bands(0).Columns("CasPocatek").Header.Caption = _
           LocalizedString("Datum a" & vbNewLine & "čas")

        ' Holds RingTimeSeconds for incoming calls and DialTimeSeconds for outgoing ones, per the
        ' query's CASE, so the unit is seconds.
        e.Layout.Bands(0).Columns("DobaSpojovani").Header.Caption = _
           LocalizedString("Doba" & vbNewLine & "spojování")

        ' Talk time in seconds; the sum summary added at the end totals this column.
        e.Layout.Bands(0).Columns("DobaHovoru").Header.Caption = _
           LocalizedString("Délka" & vbNewLine & "hovoru")

        ' Shows the text the query derived from ID_Vyhodnoceni, not the raw id.
        e.Layout.Bands(0).Columns("Vyhodnoceni").Header.Caption = _
          LocalizedString("Vyhodnocení")

        ' For short internal numbers this column shows '<Interní linka>' instead of a contact
        ' name.
        e.Layout.Bands(0).Columns("NazevFirmy").Header.Caption = _
          LocalizedString("Kontakt" & vbNewLine & "(Název firmy)")

        ' The line name comes from NETCOM_PhoneLines through a LEFT JOIN, so it is empty when the
        ' log row has no matching line.
        e.Layout.Bands(0).Columns("Linka").Header.Caption = _
          LocalizedString("Linka")

        ' Uzivatel gets a caption but no alignment, format or position below.
        e.Layout.Bands(0).Columns("Uzivatel").Header.Caption = _
           LocalizedString("Uživatel")


        ' Nastavení zarovnání
        e.Layout.Bands(0).Columns("SmerHovoru").CellAppearance.TextHAlign = HAlign.Center
        ' Uzivatel is the only visible column left out of these alignment settings.
        e.Layout.Bands(0).Columns("CallerID").CellAppearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("CasPocatek").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("DobaSpojovani").CellAppearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("DobaHovoru").CellAppearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("Vyhodnoceni").CellAppearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("NazevFirmy").CellAppearance.TextHAlign = HAlign.Center
        ' Poznamka is not aligned here because it is shown as the row preview set below.
        e.Layout.Bands(0).Columns("Linka").CellAppearance.TextHAlign = HAlign.Center


        ' Nastavení formátování
        e.Layout.Bands(0).Columns("SmerHovoru").Format = ""
        ' An empty Format leaves these values as the bound data gives them.
        e.Layout.Bands(0).Columns("CallerID").Format = ""
        ' Only the start time gets an explicit pattern: day.month.year with a 24-hour clock and
        ' seconds.
        e.Layout.Bands(0).Columns("CasPocatek").Format = "dd.MM.yyyy HH:mm:ss"
        e.Layout.Bands(0).Columns("DobaSpojovani").Format = ""
        e.Layout.Bands(0).Columns("DobaHovoru").Format = ""
        e.Layout.Bands(0).Columns("Vyhodnoceni").Format = ""
        e.Layout.Bands(0).Columns("NazevFirmy").Format = ""
        ' Uzivatel and Poznamka get no Format setting.
        e.Layout.Bands(0).Columns("Linka").Format = ""

        ' Nastavení pořadí sloupců
        e.Layout.Bands(0).Columns("Linka").Header.VisiblePosition = 1
        ' Positions run from 1 for Linka to 8 for NazevFirmy; Uzivatel is not given a position
        ' here.
        e.Layout.Bands(0).Columns("SmerHovoru").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("CallerID").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("CasPocatek").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns("DobaSpojovani").Header.VisiblePosition = 5
        e.Layout.Bands(0).Columns("DobaHovoru").Header.VisiblePosition = 6
        e.Layout.Bands(0).Columns("Vyhodnoceni").Header.VisiblePosition = 7
        ' The saved layout loaded below is applied after these defaults.
        e.Layout.Bands(0).Columns("NazevFirmy").Header.VisiblePosition = 8

        ' Poznámka:
        e.Layout.Bands(0).AutoPreviewField = "Poznamka"
        ' The note is shown under each row as a preview instead of as a normal column.
        e.Layout.Bands(0).AutoPreviewEnabled = True
        ' The preview is limited to one line of the note per row.
        e.Layout.Bands(0).AutoPreviewMaxLines = 1

        ' Nastavení barvy náhledu
        e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = System.Drawing.Color.SteelBlue
        ' Preview text is colored so it stands apart from the row's cell values.
        e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = System.Drawing.Color.White

        ' Načtení layoutu gridu
        IxlezaCaption1.GridLayout.LoadVzhled(Grd, "STAT_TELEFONY_PREHLED_HOVORU_7_2015_115")

        ' Automatické sumarizace
        Grd.SummariesAdd(SummaryType.Sum, "DobaHovoru")
        ' The count is taken on NazevFirmy, and the sum on DobaHovoru gives the total talk time in
        ' seconds.
        Grd.SummariesAdd(SummaryType.Count, "NazevFirmy")
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    ''' Konstruktor
    ''' </summary>
    ''' --------------------------------------------------------------------------------
    Public Sub New()

        ' Tato metoda je vyžadována návrhářem.
        InitializeComponent()

        ' Nastavíme defaultní časové období
        IxlezaCaption1.StartDateRange = IxlezaCaption.StartDateRanges.ActualyMonth

        ' Nastavíme výchozí datumový filtr
        IxlezaCaption1.AddDateColumn("Datum a čas", "CasPocatek")


    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    ''' Kliknutí na Toolbar
    ''' </summary>
    ''' --------------------------------------------------------------------------------
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        ' Podle definice tlačítka
        Select Case e.Tool.Key

            ' Export goes through the shared exporter with the grid, so it exports what the grid
            ' shows.
            Case "Export"
                ' Pokud nemám právo pro export, pak odejdu
                If Not NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(sGUID, _
                                    NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.ExportData, _
                                    sNAME, sNAME) Then
                    ' A denied ExportData right ends the handler without exporting.
                    Exit Sub
                End If

                ' Export statistiky
                NETCore.Exporting.DataExporter.ExportGrid(Grd)
                ' Exit Select leaves the Select Case here; no other branch runs.
                Exit Select

            ' This branch opens rights management for this report, but only for users who have the
            ' SetRights right under sGUID.
            Case "Restrictions"
                ' Pokud nemám právo nastavovat přístup, pak odejdu
                If Not NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(sGUID, _
                                     NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.SetRights, _
                                     sNAME, sNAME) Then
                    ' A denied SetRights right ends the handler without opening the dialog.
                    Exit Sub
                End If

                ' The dialog opens with the same sGUID and sNAME that the access checks above use.
                NETCore.Users.AdvancedAccess.UI.ShowAdvancedManagement(sGUID, sNAME, sNAME, True, False, True, True, False)
                ' Exit Select leaves the Select Case here; no other branch runs.
                Exit Select
        End Select
    End Sub

    ''' <summary>
    ''' The caption bar's search runs the load; no data is shown until the first search.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        ' Each search requeries the database with the current date range and rebinds the grid.
        Nacist()
    End Sub
End Class
