' Lists business cases in a grid, built from one SQL query that is wrapped in stages: role-based
' visibility first, then the caption's date and text filters, then an optional contact filter, and
' finally a descending sort by ID. Each reload goes through NacistPripady. It is reached from the
' public Nacist overloads, the toolbar, the caption search and the add and delete actions. The
' IDKontakt property is shared state that persists between reloads. Grid selection drives which
' toolbar buttons are enabled, through Set_Tlacitka.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinGrid


Public Class Pripady

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Each search column pairs a visible caption with a column alias produced by the query in
        ' NacistPripady, so the alias must match that SELECT list exactly.
        IxlezaCaption1.AddSearchColumn("Číslo obch. případu", "Cislo")
        IxlezaCaption1.AddSearchColumn("Osoba - zavedl", "OsobaZavedl")
        IxlezaCaption1.AddSearchColumn("Osoba - vlastník", "OsobaVlastnik")
        IxlezaCaption1.AddSearchColumn("Osoba - vyřizuje", "OsobaVyrizuje")
        IxlezaCaption1.AddSearchColumn("Odběratel", "Odberatel")

        ' These date columns refer to PRIPADY.Datum and PRIPADY.Datum_Termin. SQL_GetDateQry later
        ' applies the caption's date range to them.
        IxlezaCaption1.AddDateColumn("Datum zavedení", "Datum")
        IxlezaCaption1.AddDateColumn("Termín vyřízení", "Datum_Termin")

        ' This runs here so the Edit, Delete and mn_Uhrady tools match the grid's selection state
        ' before any data is loaded.
        Set_Tlacitka()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region "Properties"

    ''' <summary>
    ''' The default of -1 means no contact filter, because NacistPripady filters only when the value
    ''' is greater than zero. Zero therefore also shows all contacts.
    ''' </summary>
    Private _IDKontakt As Integer = -1
    Public Property IDKontakt() As Integer
        Get
            Return _IDKontakt
        End Get

        Set(ByVal value As Integer)
            _IDKontakt = value
        End Set
    End Property

#End Region


#Region "Load Data"

    Public Sub Nacist()
        NacistPripady()
    End Sub

    ''' <summary>
    ''' The contact ID is stored, not just used once. After Nacist(42), every later Nacist() from
    ''' refresh, search, add or delete still shows only contact 42 until the property is changed.
    ''' </summary>
    Public Sub Nacist(ByVal IDKontakt As Integer)
        Me.IDKontakt = IDKontakt
        NacistPripady()
    End Sub


    Private Sub NacistPripady()
        Try

            ' Aliases here such as Odberatel and OsobaZavedl are the names used by the caption
            ' search columns and by the grid summaries. Zisk is Vynosy minus Naklady, so 1000 and
            ' 400 give 600, while a NULL in either gives NULL. Reklamace becomes 'ANO' only for 1,
            ' and NULL counts as 0, giving 'NE'. The LEFT JOINs keep cases that have no contact,
            ' user or state.
            Dim sqlCmd As String = "SELECT " & _
                                   " PRIPADY.ID," & _
                                   "        PRIPADY.ID_Stav ," & _
                                   "        PRIPADY.ID_Kontakt ," & _
                                   "        PRIPADY.Cislo," & _
                                   "        PRIPADY.Datum," & _
                                   "        PRIPADY.Datum_Termin," & _
                                   "        v_KONTAKTY_Nazev.Nazev as Odberatel ," & _
                                   "        Zavedl.Uzivatel as OsobaZavedl ," & _
                                   "        Vlastnik.Uzivatel as OsobaVlastnik ," & _
                                   "        Vyrizuje.Uzivatel as OsobaVyrizuje ," & _
                                   "        PRIPADY_CIS_Stavy.Nazev as Stav," & _
                                   "        CASE WHEN isnull(Reklamace,0)=1 THEN 'ANO' ELSE 'NE' end as Reklamace," & _
                                   "        Naklady ," & _
                                   "        Vynosy ," & _
                                   "        (Vynosy - Naklady) as Zisk," & _
                                   "        '' as FinancniStav " & _
                                   "        FROM " & _
                                   "  PRIPADY" & _
                                   "        LEFT JOIN" & _
                                   "        v_KONTAKTY_Nazev ON PRIPADY.ID_Kontakt=v_KONTAKTY_Nazev.ID" & _
                                   "        LEFT JOIN" & _
                                   "        v_UZIVATELE_Jmeno Zavedl ON PRIPADY.ID_Zavedl=Zavedl.ID" & _
                                   "        LEFT JOIN" & _
                                   "        v_UZIVATELE_Jmeno Vlastnik ON PRIPADY.ID_Vlastnik=Vlastnik.ID" & _
                                   "        LEFT JOIN" & _
                                   "        v_UZIVATELE_Jmeno Vyrizuje ON PRIPADY.ID_Vyrizuje=Vyrizuje.ID" & _
                                   "        LEFT JOIN" & _
                                   "        PRIPADY_CIS_Stavy ON PRIPADY.ID_Stav=PRIPADY_CIS_Stavy.ID "


            ' Only users with a role greater than zero are restricted. With the watch-subordinates
            ' option, a case is kept only if its contact is owned by the current user, or is the
            ' central of a branch (Je_Provozovna = 1) owned by that user.
            If Core.NETCore.Users.User.IDRole(Core.CurrentConnection.mdCurrent.User.ID) > 0 Then
                Select Case Core.NETCore.Users.User.RoleOption(Core.CurrentConnection.mdCurrent.User.ID, Core.NETCore.Users.User.RoleSectionFilter.ObchodniPripady)
                    Case Core.NETCore.Users.User.RoleSectionOption.SledovatUzivateleRoleZastupyObohchPripady
                        ' jen podřízení
                        sqlCmd = "SELECT * FROM (" & sqlCmd & ") DTBL  WHERE ID_Kontakt " & _
                                       " IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty with (nolock) WHERE Je_Provozovna =1 AND ID_Vlastnik=" & Core.CurrentConnection.mdCurrent.User.ID & _
                                       " UNION SELECT ID FROM SYSTEM_Kontakty with (nolock) WHERE ID_Vlastnik=" & Core.CurrentConnection.mdCurrent.User.ID & _
                                       ") "

                    ' In every branch the query is wrapped as DTBL, so the later filter steps
                    ' always receive the same outer shape.
                    Case Else
                        ' vsechny
                        sqlCmd = "SELECT * FROM (" & sqlCmd & ") DTBL   "
                End Select
            Else
                ' vsechny
                sqlCmd = "SELECT * FROM (" & sqlCmd & ") DTBL   "
            End If

            ' Datum
            sqlCmd = IxlezaCaption1.SQL_GetDateQry(sqlCmd)

            ' Filtr z caption
            sqlCmd = IxlezaCaption1.SQL_GetTextQry(sqlCmd)


            ' The contact filter is applied after the caption filters, as another outer wrapper
            ' around the already filtered result.
            If IDKontakt > 0 Then
                sqlCmd = "SELECT * FROM (" & sqlCmd & ") DTBL WHERE ID_Kontakt=" & IDKontakt
            End If

            ' Došl na koncu z DTBL ID změní formát na string a order řadil stringy
            sqlCmd = "SELECT * FROM (" & sqlCmd & ") DTBLORDER " & "ORDER BY ID Desc "

            ' Loading replaces the grid contents, which can change the selection, so the toolbar
            ' state is refreshed afterwards.
            Grd.LoadData(sqlCmd, True)

            ' nastaveni tlacitek
            Set_Tlacitka()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

#End Region

#Region "Grid"

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            'akttivace prvního řádku při planutí na datový grid
            e.Layout.Override.CellClickAction = CellClickAction.RowSelect

            ' Autofit při načtení
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            ' Formát sloupců
            e.Layout.Bands(0).Columns("Naklady").Format = "# ### ##0.00"
            ' Naklady, Vynosy and Zisk must exist in the result set, because a missing column name
            ' would throw into the handler below.
            e.Layout.Bands(0).Columns("Vynosy").Format = "# ### ##0.00"
            e.Layout.Bands(0).Columns("Zisk").Format = "# ### ##0.00"

            ' Sumar
            Grd.DisplayLayout.Bands(0).Summaries.Clear()
            ' Existing summaries are cleared first, so running the layout initialisation again
            ' does not stack duplicate sum rows.
            Grd.DisplayLayout.Bands(0).Summaries.Add("1", SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Naklady"), SummaryPosition.UseSummaryPositionColumn)
            Grd.DisplayLayout.Bands(0).Summaries.Add("2", SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Vynosy"), SummaryPosition.UseSummaryPositionColumn)
            Grd.DisplayLayout.Bands(0).Summaries.Add("3", SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Zisk"), SummaryPosition.UseSummaryPositionColumn)

            ' Summary indexes 0, 1 and 2 follow the order of the Add calls above: costs, revenues
            ' and profit.
            Grd.DisplayLayout.Bands(0).Summaries(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Summaries(1).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Summaries(2).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Summaries(0).DisplayFormat = "{0:# ### ##0.00}"
            Grd.DisplayLayout.Bands(0).Summaries(1).DisplayFormat = "{0:# ### ##0.00}"
            Grd.DisplayLayout.Bands(0).Summaries(2).DisplayFormat = "{0:# ### ##0.00}"

            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.None

            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Dotted
            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.None

            ' The saved layout is applied last, after the formats and summaries set above.
            IxlezaCaption1.GridLayout.LoadVzhled(Grd, "SEZNAM_OBCHODNICH_PRIPADU_DFGEG_646_SDF4554")

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Tlačítka"

    Private Sub Set_Tlacitka()

        ' Edit, Delete and mn_Uhrady need at least one selected row. Other tools, such as Add,
        ' Export and refresh, are left untouched.
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("mn_Uhrady").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("mn_Uhrady").SharedProps.Enabled = False
        End If
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try


            ' Each branch reports its errors through the shared catch below. This includes
            ' exceptions thrown inside Delete, which has no handler of its own.
            Select Case e.Tool.Key
                Case "Edit" : Edit()
                Case "Export" : Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
                Case "Add" : Add()
                Case "Delete" : Delete()

                Case "Aktualizovat"
                    ' Aktualizovat
                    Nacist()

                Case "mn_Vyhodnotit"
                    ' Vyhodnotit stav zpracovani
                    Dim i As Integer
                    ' Rows are evaluated one at a time, and progress is reported with the total
                    ' count and the current index before each row.
                    For i = 0 To Grd.Selected.Rows.Count - 1
                        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(Grd.Selected.Rows.Count, i, "Vyhodnocení stavu obchodních případů")

                        Core.ObchodniPripady.UI.Vyhodnotit_StavZpracovani(CInt(Grd.Selected.Rows(i).Cells("ID").Value))
                    Next
                    ' Calling RaiseProgress with no arguments ends the progress display. It is
                    ' repeated in the catch so that a failure part way through does not leave
                    ' progress showing.
                    Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
                    ' The grid is reloaded so the recalculated states become visible.
                    Nacist()
            End Select
        Catch ex As Exception
            Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            ' The grid is reloaded even after an error, so rows already changed before the failure
            ' are shown.
            Nacist()
        End Try

    End Sub

#End Region

#Region "Edit"

    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy)
        Nacist()
    End Sub

    Private Sub Add()
        Try

            ' The grid is reloaded only when Add returns a positive value. Any other result leaves
            ' the current list as it is.
            If Core.NETCore.ObchodniPripady.Pripad.ActiveClass.Add() > 0 Then
                ' si vybere ve formě
                Nacist()
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Edit()
        ' This opens only the single row given by SelectedID, and the grid is not reloaded
        ' afterwards.
        Core.NETCore.ObchodniPripady.Pripad.ActiveClass.Open(Grd.SelectedID)
    End Sub

    Private Sub Delete()
        ' Any answer other than Yes cancels the action before anything is deleted.
        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybrané obchodní případy?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

        ' Each selected ID is deleted separately. If one deletion throws, the rest are skipped and
        ' the exception reaches the ToolClick handler, which reloads the grid.
        For Each i As Integer In Grd.SelectedIDs
            Core.NETCore.ObchodniPripady.Pripad.Delete(i)
        Next

        Nacist()
    End Sub

    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Edit()
    End Sub

    ''' <summary>
    ''' The button enablement is kept in step with every selection change.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub


#End Region

    ''' <summary>
    ''' A caption search reloads through Nacist, so the stored IDKontakt filter still applies.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub

End Class
