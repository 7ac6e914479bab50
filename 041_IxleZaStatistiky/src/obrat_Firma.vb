' Shows a warehouse turnover trend as one grid row per month, with summed quantity, turnover and
' margin for the date range chosen in the caption bar. A search in the caption bar calls Nacist,
' which builds the SQL from the current range and passes it to the grid's asynchronous loader. The
' grid's InitializeLayout handler then sets captions, formats, sum rows and the saved layout. The
' toolbar exports, charts or opens access management, and export and management are allowed only
' after an access check keyed by sGUID and sNAME.
Imports Core
Imports Core.NETCore.Exporting
Imports Core.NETCore.UserInterface
Imports Ixleza.Controls
Imports Core.NETCore.UI

Public Class obrat_Firma

    Public Shared ReadOnly Property sNAME() As String
        Get
            Return "SKLAD - Vývoj obratu"
        End Get
    End Property

    ''' <summary>
    ''' Key passed to every access check and to the management dialog in the toolbar handler, so
    ''' rights granted for this view are bound to this value.
    ''' </summary>
    Public Shared ReadOnly Property sGUID() As String
        Get
            Return "438A7120-838C-11DF-B45A-0402DFD72085"
        End Get
    End Property

    ''' <summary>
    ''' Used only to build the chart window title.
    ''' </summary>
    Private sText As String = "Vývoj obratu"

    Private Sub Nacist()


        ' Keeps documents of type 2 inside the caption's dates, whole days included, whose issue
        ' kind is flagged for statistics and which are neither cancelled nor loans. It keeps items
        ' of movement kind 2 on level-2 products and groups them by year and month. Doba joins
        ' month and year, so month 3 gives "3." followed by the year. The margin per item is
        ' turnover minus quantity times unit purchase price, so 1000 - 4 × 150 = 400. The left
        ' join with isnull(...,1)=1 keeps products with no level-1 parent group.
        Dim strSQL As String = _
"  SELECT " & _
"        '' as ID, " & _
"				(convert(nvarchar(5),DOKLADY_Prijemky.Mesic) + '.' + convert(nvarchar(5),DOKLADY_Prijemky.Rok)) as Doba, " & _
"				Sum(DOKLADY_Polozky.Mnozstvi) as Mnozstvi, " & _
"				sum(DOKLADY_Polozky.Obrat) as Obrat, " & _
"				isnull(sum(DOKLADY_Polozky.Marze),0.00)  as Zisk" & _
" FROM	" & _
"		(SELECT Month(Datum) as Mesic,Year(Datum) as Rok, * FROM DOKLADY_Prijemky with(nolock) WHERE Datum>='" & Format(IxlezaCaption1.DateFrom, "dd.MM.yyyy") & " 00:00:00' AND Datum<='" & Format(IxlezaCaption1.DateTo, "dd.MM.yyyy") & " 23:59:59' AND ID_Typ=" & 2 & ") DOKLADY_Prijemky " & _
"				JOIN " & _
"				(SELECT Cena_Celkem_PoSleve as Obrat,ID_DruhPohybu,ID_Produkt, DOKLADY_Polozky.Cena_Celkem_PoSleve - (DOKLADY_Polozky.Mnozstvi_Vydej * DOKLADY_Polozky.Cena_MJ_Nakupni) as Marze , Mnozstvi_Vydej as Mnozstvi, ID_Prijemka FROM DOKLADY_Polozky with(nolock)) DOKLADY_Polozky " & _
"				ON DOKLADY_Prijemky.ID=DOKLADY_Polozky.ID_Prijemka " & _
"               JOIN " & _
"               SKLAD_Produkty  with (nolock) " & _
" ON DOKLADY_Polozky.ID_Produkt = SKLAD_Produkty.ID AND SKLAD_Produkty.ID_Level=2 " & _
"               LEFT JOIN " & _
"               SKLAD_Produkty  Skupiny with (nolock) " & _
" ON SKLAD_Produkty.ID_Parent = Skupiny.ID AND Skupiny.ID_Level=1 WHERE" & _
"			DOKLADY_Prijemky.ID_DruhVydeje in (SELECT ID FROM DOKLADY_CIS_Druh_Vydeje WHERE  Statistiky = 1) AND " & _
"				DOKLADY_Polozky.ID_DruhPohybu = " & 2 & " AND " & _
"				ISNULL(DOKLADY_Prijemky.Je_Storno, 0) = 0 AND " & _
"				ISNULL(DOKLADY_Prijemky.Zapujcka, 0) = 0  AND  " & _
"				isnull(Skupiny.ID_Typ,1)=" & 1 & _
" GROUP BY" & _
"		DOKLADY_Prijemky.Rok, " & _
"				DOKLADY_Prijemky.Mesic " & _
" ORDER BY" & _
"		DOKLADY_Prijemky.Rok, " & _
"				DOKLADY_Prijemky.Mesic  "

        Try
            ' The load runs asynchronously, so this catch only sees errors raised while starting
            ' it, not later query failures.
            Grd.LoadDataAsync(strSQL, True, Me.ParentForm)
            SetTlacitka()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub

    Private Sub SetTlacitka()

    End Sub

    Private Sub IxlezaCaption1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy)
        Nacist()
    End Sub

    ''' <summary>
    ''' Column names here must match the aliases in Nacist's SQL. Column 0 is the placeholder ID
    ''' column, which is hidden.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMultiSelectExtended
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Bands(0).ColHeaderLines = 2
        e.Layout.Bands(0).Columns(0).Hidden = True

        e.Layout.Bands(0).Columns("Doba").Header.Caption = Translator.LocalizedString(51)
        e.Layout.Bands(0).Columns("Obrat").Header.Caption = Translator.LocalizedString(52)
        e.Layout.Bands(0).Columns("Zisk").Header.Caption = Translator.LocalizedString(53)
        e.Layout.Bands(0).Columns("Mnozstvi").Header.Caption = Translator.LocalizedString(54)

        e.Layout.Bands(0).Columns("Doba").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Obrat").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Zisk").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Mnozstvi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        e.Layout.Bands(0).Columns("Doba").Format = ""
        e.Layout.Bands(0).Columns("Obrat").Format = g_FormatMena
        e.Layout.Bands(0).Columns("Zisk").Format = g_FormatMena
        e.Layout.Bands(0).Columns("Mnozstvi").Format = g_Formatdouble


        ' Footer totals for the three numeric columns. Doba gets none because it is text.
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Obrat", IxleZaGrid.SummaryField.SummaryFormat.Currency)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Zisk", IxleZaGrid.SummaryField.SummaryFormat.Currency)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Mnozstvi", IxleZaGrid.SummaryField.SummaryFormat.Number)

        ' The saved layout is loaded after the defaults above are set, under a fixed key for this
        ' grid.
        IxlezaCaption1.GridLayout.LoadVzhled(Grd, "OBRATY_FIRMA_5647489498")

        ' Rows come sorted by year then month, so jumping to the last row shows the latest month.
        Grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInGrid)
    End Sub

    Public Sub New()

        ' Volání nezbytné pro návrháře.
        InitializeComponent()
        ' Sets the starting date range before the first search and registers Datum as the filtered
        ' date column.
        IxlezaCaption1.StartDateRange = IxlezaCaption.StartDateRanges.RokPred
        IxlezaCaption1.AddDateColumn("Datum", "Datum")
        ' Přidejte libovolné inicializace po volání metody InitializeComponent().
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Export"

                ' Export counts as printing. Without that right the click does nothing.
                If Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(sGUID, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.Print, sNAME, sNAME) = False Then Return

                DataExporter.ExportGrid(Grd)

            Case "Graf"
                Dim coll As New Collection
                coll.Add("Obrat")
                coll.Add("Zisk")
                coll.Add("Mnozstvi")
                ' Charts the three totals against Doba, using only the rows still visible after
                ' grid filtering. This option has no access check.
                Dim frm As New frmGraf(Grd, "Doba", coll, Graf.ViewRowType.VisibleRows, "Graf: " & sText)
                MainForm.GetNew.AddForm(frm)

            Case "Restrictions"
                ' Opening rights management needs its own right on the same key.
                If Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(sGUID, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.ShowAdvancedManagement, sNAME, sNAME) = False Then Return
                Core.NETCore.Users.AdvancedAccess.UI.ShowAdvancedManagement(sGUID, sNAME, sNAME, True, False, True, True, False)
        End Select
    End Sub

    ''' <summary>
    ''' Each search reloads the whole grid with the caption's current date range.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Me.Nacist()
    End Sub
End Class
