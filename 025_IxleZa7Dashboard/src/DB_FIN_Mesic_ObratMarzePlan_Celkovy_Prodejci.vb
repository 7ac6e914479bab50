' Builds a dashboard pane that lists, for one chosen month, each employee's turnover and profit
' from goods and their turnover from services, grouped into collapsed Goods and Services sections.
' InitPane starts a BackgroundWorker whose DoWork fills a DataTable from CompanyBussinesInfo
' results. RunWorkerCompleted then binds that table to IxleZaGrid1 and sets the grouping, and the
' binding raises InitializeLayout, which hides, captions, formats and sums the columns. Every
' setting is read through PO, which wraps the options class CC that loads and saves them by key.
' RaiseOnLoadStart and RaiseOnLoadEnd bracket each load, and the end is raised even when loading
' fails.
Imports Core.NETCore.BI.CompanyBussinesInfo
Imports Core.NETCore.UI
Imports System.Reflection
Imports Core.NETCore
Imports Core.NETCore.BI
Imports Core
Imports System.ComponentModel


Public Class DB_FIN_Mesic_ObratMarzePlan_Celkovy_Prodejci

    Inherits IDashboardPane
    ''' <summary>
    ''' Delegates to InitPane, so a refresh asked for while a load is still running is silently
    ''' dropped rather than queued.
    ''' </summary>
    Public Overrides Sub RefreshPane()
        InitPane()
    End Sub

    Public Overrides ReadOnly Property SupportRefresh() As Boolean
        Get
            Return True
        End Get
    End Property

    Public Overrides ReadOnly Property DataGrid() As Core.IxleZaGrid
        Get
            Return IxleZaGrid1
        End Get
    End Property

#Region "LoadingData"
    ''' <summary>
    ''' One worker per pane; its IsBusy flag is the only thing preventing two loads from overlapping
    ''' and binding the grid twice.
    ''' </summary>
    Private WithEvents bg As New System.ComponentModel.BackgroundWorker
    Public Overrides Sub InitPane()
        If Me.bg.IsBusy = False Then
            Me.bg.RunWorkerAsync()
            ' Raised only when a run actually starts, which keeps it paired with the single
            ' RaiseOnLoadEnd in bg_RunWorkerCompleted.
            Me.RaiseOnLoadStart()
        End If
    End Sub

    ''' <summary>
    ''' Runs off the UI thread, so it only builds a detached DataTable and hands it over through
    ''' e.Result; the grid is touched only in bg_RunWorkerCompleted.
    ''' </summary>
    Private Sub bg_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        ' These column names are referenced by key in IxleZaGrid1_InitializeLayout, so renaming
        ' one here means renaming it there too.
        Dim dt As New DataTable
        Dim mena As String
        With dt
            .Columns.Add("TypObdobi")
            .Columns.Add("Obdobi")
            .Columns.Add("DruhObratu")
            .Columns.Add("PodDruhObratu")
            .Columns.Add("Popis")
            .Columns.Add("PlanObrat", GetType(Decimal))
            .Columns.Add("Obrat", GetType(Decimal))
            .Columns.Add("PlneniObrat", GetType(Decimal))
            .Columns.Add("PlanMarze", GetType(Decimal))
            .Columns.Add("Marze", GetType(Decimal))
            .Columns.Add("PlneniMarze", GetType(Decimal))
            .Columns.Add("MarzePC", GetType(Decimal))
            .Columns.Add("Mena")
        End With

        ' MonthsBack counts whole months back from now: with 0 the current month is shown, with 2
        ' in month 3 the month shown is month 1 of the same year.
        Dim vychoziDatum As Date = Now.AddMonths(PO.MonthsBack * -1)
        mena = WorldRegions.Currency.Currency.Zkratka
        Dim den As Integer = vychoziDatum.Day

        ' Goods use the turnover type chosen in the options, while services always use
        ' ServiceTypeProducts; both objects are built even when the matching View flag is off.
        Dim cbi_zbozi As New CompanyBussinesInfo(vychoziDatum.Year, vychoziDatum.Month, PO.ViewTurnoverBy)
        Dim cbi_sluzby As New CompanyBussinesInfo(vychoziDatum.Year, vychoziDatum.Month, TurnoverTypes.ServiceTypeProducts)


        Dim ti As TurnoverInfo
        Dim zbozi As SortedList(Of Integer, TurnoverInfo)
        Dim sluzby As SortedList(Of Integer, TurnoverInfo)

        Dim poznamkaAktualniRok As String = "Aktuální rok"
        Dim poznamkaAktualniMesic As String = "Aktuální měsíc"
        Dim poznamkaAktualniDen As String = "Dnes"

        If PO.ViewGoods Then
            zbozi = cbi_zbozi.EmployeeTurnover

            ' One row per key of the SortedList, so rows are added in ascending key order.
            For Each i As Integer In zbozi.Keys
                ti = zbozi(i)
                With dt.Rows.Add

                    .Item("TypObdobi") = poznamkaAktualniMesic
                    ' The month is zero-padded to two digits, so month 7 yields a period ending in
                    ' ".07".
                    .Item("Obdobi") = vychoziDatum.Year & "." & Format(vychoziDatum.Month, "#00")
                    .Item("DruhObratu") = ""
                    .Item("PodDruhObratu") = "Zboží"
                    ' The integer key is turned into display text by JmenoUzivatele, with "(není)"
                    ' passed as the fallback argument.
                    .Item("Popis") = Core.NETCore.Users.User.JmenoUzivatele(i, "(není)")

                    .Item("PlanObrat") = DBNull.Value
                    .Item("Obrat") = ti.Turnover
                    .Item("PlanMarze") = DBNull.Value
                    .Item("Marze") = ti.Profit(PO.UseSignificance)
                    .Item("PlneniObrat") = DBNull.Value
                    .Item("PlneniMarze") = DBNull.Value

                    ' Cost is derived as turnover minus profit: turnover 1000 with profit 250
                    ' gives cost 750, and the percentage below becomes 100 * 250 / 1000 = 25.00.
                    Dim NakupniCena As Double = ti.Turnover - ti.Profit(PO.UseSignificance)
                    ' When cost or turnover is not positive (for example profit equal to or above
                    ' turnover), MarzePC is left unset and stays DBNull, which avoids dividing by
                    ' zero.
                    If NakupniCena > 0.0R And ti.Turnover > 0.0R Then
                        .Item("MarzePC") = 100.0R * (ti.Turnover - NakupniCena) / ti.Turnover
                    End If
                    .Item("Mena") = mena
                End With
            Next
        End If
        ' Service rows carry turnover only; profit and MarzePC stay empty, so they add nothing to
        ' the profit sum.
        If PO.ViewServices Then
            sluzby = cbi_sluzby.EmployeeTurnover

            For Each i As Integer In sluzby.Keys
                ti = sluzby(i)
                With dt.Rows.Add

                    .Item("TypObdobi") = poznamkaAktualniMesic
                    .Item("Obdobi") = vychoziDatum.Year & "." & Format(vychoziDatum.Month, "#00")
                    .Item("DruhObratu") = ""
                    .Item("PodDruhObratu") = "Služby"
                    .Item("Popis") = Core.NETCore.Users.User.JmenoUzivatele(i, "(není)")

                    .Item("PlanObrat") = DBNull.Value
                    .Item("Obrat") = ti.Turnover
                    .Item("PlanMarze") = DBNull.Value
                    .Item("Marze") = DBNull.Value
                    .Item("PlneniObrat") = DBNull.Value
                    .Item("PlneniMarze") = DBNull.Value
                    .Item("Mena") = mena
                End With
            Next

        End If

        e.Result = dt
    End Sub

    Private Sub bg_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        Try
            ' Reading e.Result rethrows any exception raised in DoWork, which lands in the Catch
            ' below instead of crashing the UI thread.
            Me.IxleZaGrid1.DataSource = e.Result
            Me.IxleZaGrid1.DisplayLayout.Override.GroupByRowInitialExpansionState = Infragistics.Win.UltraWinGrid.GroupByRowInitialExpansionState.Collapsed
            Me.IxleZaGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            Me.IxleZaGrid1.DisplayLayout.GroupByBox.Hidden = True
            ' The arguments request ascending order and grouping, which splits rows into Goods and
            ' Services group rows that start collapsed because of the expansion state set above.
            Me.IxleZaGrid1.DisplayLayout.Bands(0).SortedColumns.Add(Me.IxleZaGrid1.DisplayLayout.Bands(0).Columns("PodDruhObratu"), False, True)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodInfo.GetCurrentMethod)

        Finally
            ' In Finally so the pane always leaves its loading state, whether binding succeeded or
            ' failed.
            Me.RaiseOnLoadEnd()
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the grid binds the table, so the column keys used here must exist in the DataTable
    ''' built in DoWork.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        With e.Layout.Bands(0)
            .Override.GroupByRowAppearance.BackColor = Color.FromArgb(245, 245, 245)
            .Override.GroupByRowAppearance.ForeColor = Color.DimGray
            .Override.SelectTypeGroupByRow = Infragistics.Win.UltraWinGrid.SelectType.None
            .Override.GroupByRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            .Override.GroupByRowAppearance.BorderColor = Color.Transparent


            .IndentationGroupByRow = 0
            .Override.GroupBySummaryValueAppearance.ForeColor = Color.SteelBlue
            .Override.GroupBySummaryValueAppearance.BorderColor = Color.Transparent
            ' Sums added for Obrat and Marze appear in the footer of each group row, giving
            ' per-type totals.
            .Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.GroupByRowsFooter
            .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False

            .ColHeaderLines = 1

            .Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            .Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
            .Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None

            ' Period, type and currency columns stay in the data for grouping but are not shown,
            ' because each grid shows a single month in a single currency.
            .Columns("TypObdobi").Hidden = True
            .Columns("Obdobi").Hidden = True

            .Columns("DruhObratu").Hidden = True
            .Columns("PodDruhObratu").Hidden = True
            .Columns("Popis").Hidden = False
            .Columns("Mena").Hidden = True
            .Columns("PlanObrat").Hidden = True
            .Columns("PlneniObrat").Hidden = True
            .Columns("PlanMarze").Hidden = True
            .Columns("PlneniMarze").Hidden = True

            With .Columns("PodDruhObratu")
                .Header.Caption = "Typ"
            End With

            With .Columns("Obrat")
                .Header.Caption = "Obrat"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                ' Visibility follows the ViewTurnover option, while the column's sum is still
                ' registered below either way.
                .Hidden = IIf(PO.ViewTurnover, False, True)
                Me.DataGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Key, Core.IxleZaGrid.SummaryField.SummaryFormat.Bold)

            End With

            With .Columns("Marze")
                .Header.Caption = "Marže"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Hidden = IIf(PO.ViewProfit, False, True)
                Me.DataGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Key, Core.IxleZaGrid.SummaryField.SummaryFormat.Bold)
            End With


            ' MarzePC gets no summary, so group footers show no percentage total.
            With .Columns("MarzePC")
                .Header.Caption = "Marže (%)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "#0.00"
                .Hidden = IIf(PO.ViewProfitPercent, False, True)

            End With

            ' Set on e.Layout.Override rather than on the band, so the font size applies to cells
            ' in every band.
            e.Layout.Override.CellAppearance.FontData.SizeInPoints = PO.FontSize
        End With

    End Sub


#End Region

#Region "Designerfunction"
    ''' <summary>
    ''' Holds the pane's persisted settings; each key read in OnLoadCustom is written back under the
    ''' same name in OnSaveCustom, so the two lists must be kept in step when adding a setting.
    ''' </summary>
    Private Class CC
        Inherits IDashboardPaneOptions
        Public Sub New(ByVal Pane As IDashboardPane)
            OwnerPane = Pane
        End Sub

        Public Overrides Sub OnLoadCustom()
            MonthsBack = GetValueInteger("MonthsBack", 0)

            ViewProfit = GetValueBoolean("ViewProfit", True)
            ViewTurnover = GetValueBoolean("ViewTurnover", True)
            ViewProfitPercent = GetValueBoolean("ViewProfitPercent", False)

            ViewGoods = GetValueBoolean("ViewGoods", True)
            ViewServices = GetValueBoolean("ViewServices", True)

            FontSize = GetValueInteger("FontSize", 10)

            ' The enum is stored and read as an integer, so reordering TurnoverTypes values would
            ' change what saved settings mean.
            ViewTurnoverBy = GetValueInteger("ViewTurnoverBy", CompanyBussinesInfo.TurnoverTypes.TotalTurnoverProducts)

            UseSignificance = GetValueBoolean("UseSignificance", False)
        End Sub
        Public Overrides Sub OnSaveCustom()
            SaveValueInteger("MonthsBack", MonthsBack)

            SaveValueBoolean("ViewProfit", ViewProfit)
            SaveValueBoolean("ViewTurnover", ViewTurnover)
            SaveValueBoolean("ViewProfitPercent", ViewProfitPercent)


            SaveValueBoolean("ViewGoods", ViewGoods)
            SaveValueBoolean("ViewServices", ViewServices)

            SaveValueInteger("FontSize", FontSize)
            SaveValueInteger("ViewTurnoverBy", ViewTurnoverBy)

            SaveValueBoolean("UseSignificance", UseSignificance)
        End Sub


        ''' <summary>
        ''' These initializer values differ from the fallbacks passed in OnLoadCustom (for example
        ''' ViewProfit and UseSignificance), so which default applies depends on whether
        ''' OnLoadCustom has run.
        ''' </summary>
        <Category("Period selection"), Description(""), DisplayName("")> Public Property MonthsBack As Integer = 0

        <Category("Columns"), Description(""), DisplayName("")> Public Property ViewProfit As Boolean = False
        <Category("Columns"), Description(""), DisplayName("")> Public Property ViewTurnover As Boolean = False
        <Category("Columns"), Description(""), DisplayName("")> Public Property ViewProfitPercent As Boolean = False

        <Category("Data"), Description(""), DisplayName("")> Public Property ViewGoods As Boolean = False
        <Category("Data"), Description(""), DisplayName("")> Public Property ViewServices As Boolean = False

        <Category("Data"), Description(""), DisplayName("")> Public Property ViewTurnoverBy As CompanyBussinesInfo.TurnoverTypes = CompanyBussinesInfo.TurnoverTypes.TotalTurnoverProducts

        <Category("Layout"), Description(""), DisplayName("")> Public Property FontSize As Integer = 10

        <Category("Special"), Description(""), DisplayName("")> Public Property UseSignificance As Boolean = True

    End Class

    Public Overrides ReadOnly Property PaneOptions() As IDashboardPaneOptions
        Get
            ' Returns a fresh CC bound to this pane on every access; nothing here caches it.
            Return New CC(Me)
        End Get
    End Property

    Public Overrides ReadOnly Property PaneOptionsSupported() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Casts PaneOptions to CC, so each use of PO in DoWork and InitializeLayout goes through a
    ''' newly constructed options object.
    ''' </summary>
    Private ReadOnly Property PO() As CC
        Get
            Return Me.PaneOptions
        End Get
    End Property


#End Region

End Class
