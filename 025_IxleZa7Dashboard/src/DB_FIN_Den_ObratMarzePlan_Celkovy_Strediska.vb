''' <summary>
''' Shows the turnover and profit per branch for the month of a chosen day in a grid, with one group
''' of rows for goods and one for services. InitPane starts the background worker and raises the
''' load-start event. bg_DoWork builds a DataTable from the two CompanyBussinesInfo queries.
''' bg_RunWorkerCompleted binds that table to IxleZaGrid1 on the UI thread and groups it. The grid's
''' InitializeLayout handler then shows or hides columns according to the CC options, which are
''' stored and reloaded under fixed keys.
''' </summary>
Public Class DB_FIN_Den_ObratMarzePlan_Celkovy_Strediska

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The base class raises this on its timer. It goes through InitPane, so a tick that arrives
    ''' while a load is still running does nothing.
    ''' </summary>
    Private Sub DB_FIN_Den_ObratMarzePlan_Celkovy_Strediska_AutoRefresh() Handles MyBase.AutoRefresh
        InitPane()
    End Sub

    ''' <summary>
    ''' A manual refresh takes the same path as the timer, so both kinds of refresh share the busy
    ''' guard in InitPane.
    ''' </summary>
    Public Overrides Sub RefreshPane()
        InitPane()
    End Sub

    Public Overrides ReadOnly Property SupportRefresh() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Exposes the grid to the base class. InitializeLayout also uses it to register the column
    ''' sums.
    ''' </summary>
    Public Overrides ReadOnly Property DataGrid() As Core.IxleZaGrid
        Get
            Return IxleZaGrid1
        End Get
    End Property

    ''' <summary>
    ''' One worker is shared by every refresh. Its IsBusy flag is the only thing that stops two
    ''' loads from overlapping.
    ''' </summary>
    Private WithEvents bg As New System.ComponentModel.BackgroundWorker

    Public Overrides Sub InitPane()

        ' The timer settings are copied from the options on every init, so a changed interval or
        ' on/off switch takes effect at the next refresh.
        AutoRefreshEnabled = PO.AutoRefresh
        AutoRefreshInterval = PO.AutoRefreshInterval

        ' A request made while busy is dropped without raising the start event, so each
        ' RaiseOnLoadStart is matched by exactly one RaiseOnLoadEnd in the completion handler.
        If bg.IsBusy = False Then
            bg.RunWorkerAsync()
            RaiseOnLoadStart()
        End If
    End Sub

    ''' <summary>
    ''' This runs on the worker thread, so it only builds a DataTable and must not touch
    ''' IxleZaGrid1 or other controls.
    ''' </summary>
    Private Sub bg_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork

        Dim dtResult As New DataTable
        ' These column names are the keys IxleZaGrid1_InitializeLayout looks up. Renaming one
        ' here without renaming it there makes the layout lookup fail.
        dtResult.Columns.Add("TypObdobi")
        dtResult.Columns.Add("Obdobi")
        dtResult.Columns.Add("DruhObratu")
        dtResult.Columns.Add("PodDruhObratu")
        dtResult.Columns.Add("Popis")

        ' These columns are typed Decimal so the grid can sum them and apply numeric formats. The
        ' text columns default to String.
        dtResult.Columns.Add("Obrat", GetType(Decimal))
        dtResult.Columns.Add("Marze", GetType(Decimal))
        dtResult.Columns.Add("MarzePC", GetType(Decimal))
        dtResult.Columns.Add("Mena")

        'Current date with set Back
        Dim dt As Date = DateAndTime.Now.AddDays(PO.DaysBack * -1)

        Dim cCurrency As String = Core.NETCore.WorldRegions.Currency.Currency.Zkratka

        Dim r As DataRow

        ' Year, month and day come from the shifted date, not today. With DaysBack 0 the current
        ' month is shown; with DaysBack 1 on the first of a month, the previous month is shown.
        Dim cYear As Integer = dt.Year
        Dim cMonth As Integer = dt.Month
        Dim cDay As Integer = dt.Day

        'Poradi filtrovani podle toho co uzivatel chce zobrazit
        Dim intSqeuence As Integer = 15

        ' The goods query uses the turnover type chosen in the options. The services query is
        ' always built with TurnoverTypes.Servis, so ViewTurnoverBy has no effect on the service
        ' rows.
        Dim UserCompanyInfo As New Core.NETCore.BI.CompanyBussinesInfo(cYear, cMonth, cDay, PO.ViewTurnoverBy)
        Dim UserCompanyInfoServis As New Core.NETCore.BI.CompanyBussinesInfo(cYear, cMonth, cDay, Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes.Servis)
        Dim info As Core.NETCore.BI.CompanyBussinesInfo.TurnoverInfo
        Dim POuzivWarningvatelObrat As SortedList(Of Integer, Core.NETCore.BI.CompanyBussinesInfo.TurnoverInfo)

        Dim cCurrentYear As String = "Aktuální rok"
        ' Used as the TypObdobi text of every row.
        Dim cCurrentMonth As String = "Aktuální měsíc"

        Dim cCurrentDate As String = "Dnes"

        ' Goods rows are added first. Each one carries turnover, profit and, where it can be
        ' worked out, a profit percentage.
        If PO.ViewGoods Then

            'Aktualni po vystavených dodacích listech
            'Obrat ZBOZI Posledni 
            POuzivWarningvatelObrat = UserCompanyInfo.BranchTurnover(PO.BranchGroupMode)

            ' The keys are branch ids and are also passed to Stredisko.Nazev for the row caption.
            ' A SortedList enumerates in ascending key order, so the rows come out sorted by
            ' branch id.
            For Each iKey As Integer In POuzivWarningvatelObrat.Keys

                info = POuzivWarningvatelObrat.Item(iKey)

                r = dtResult.Rows.Add
                r("TypObdobi") = cCurrentMonth
                ' The period is year, a dot, and the month padded to two digits, so month 3
                ' formats as 03.
                r("Obdobi") = cYear & "." & Format(cMonth, "#00")
                r("DruhObratu") = "Podle poboček"
                r("PodDruhObratu") = "Zboží"
                r("Popis") = Core.NETCore.Strediska.Stredisko.Nazev(iKey, True)

                r("Obrat") = info.Turnover
                r("Marze") = info.Profit

                ' This is turnover minus profit, the cost part of the turnover. It is kept in a
                ' Double although the source values go into Decimal columns.
                Dim ProfitBezPrirazky As Double = info.Turnover - info.Profit
                ' The percentage is set only when cost and turnover are both positive; otherwise
                ' MarzePC stays DBNull. Example: turnover 1000 and profit 250 give cost 750, so
                ' MarzePC = 100 * (1000 - 750) / 1000 = 25. A profit equal to or above turnover
                ' gives cost <= 0, which leaves the cell empty.
                If ProfitBezPrirazky > 0 And info.Turnover > 0 Then
                    r("MarzePC") = 100 * (info.Turnover - ProfitBezPrirazky) / info.Turnover
                End If

                r("Mena") = cCurrency
            Next

        End If


        'Varianta Sluzby
        If PO.ViewServices Then
            'Aktualni po vystavených dodacích listech
            POuzivWarningvatelObrat = UserCompanyInfoServis.BranchTurnover(PO.BranchGroupMode)


            ' Service rows hold turnover only. Marze is set to DBNull and MarzePC is never set, so
            ' the group sums for these rows cover turnover alone.
            For Each iKey As Integer In POuzivWarningvatelObrat.Keys

                info = POuzivWarningvatelObrat.Item(iKey)

                r = dtResult.Rows.Add
                r("TypObdobi") = cCurrentMonth
                r("Obdobi") = cYear & "." & Format(cMonth, "#00")
                r("DruhObratu") = "Podle poboček"
                r("PodDruhObratu") = "Služby"
                r("Popis") = Core.NETCore.Strediska.Stredisko.Nazev(iKey, True)

                r("Obrat") = info.Turnover
                r("Marze") = DBNull.Value
                r("Mena") = cCurrency
            Next

        End If

        ' The table reaches bg_RunWorkerCompleted through e.Result. If this method throws, reading
        ' e.Result there rethrows the error, which is caught and reported there.
        e.Result = dtResult

    End Sub

    Private Sub bg_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        Try
            ' Assigning the DataSource makes the grid raise InitializeLayout. The column settings
            ' below are therefore applied before the grouping is set.
            IxleZaGrid1.DataSource = e.Result
            IxleZaGrid1.DisplayLayout.Override.GroupByRowInitialExpansionState = Infragistics.Win.UltraWinGrid.GroupByRowInitialExpansionState.Expanded

            IxleZaGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            IxleZaGrid1.DisplayLayout.GroupByBox.Hidden = True
            ' Passing False for descending and True for group-by groups the rows under the
            ' PodDruhObratu values, goods and services. The groups start expanded and the group-by
            ' box is hidden, so the user cannot change the grouping.
            IxleZaGrid1.DisplayLayout.Bands(0).SortedColumns.Add(IxleZaGrid1.DisplayLayout.Bands(0).Columns("PodDruhObratu"), False, True)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' This runs in Finally so the dashboard always receives the end event, even when
            ' binding fails or the worker failed.
            Me.RaiseOnLoadEnd()
        End Try
    End Sub

    ''' <summary>
    ''' The column keys used here must match the ones added in bg_DoWork. A missing key fails inside
    ''' this handler.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        ' Get a reference to the layout
        With e.Layout
            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            'get a reference to the first band
            With .Bands(0)

                'Group by row settings
                .Override.GroupByRowAppearance.BackColor = Color.FromArgb(245, 245, 245)
                .Override.GroupByRowAppearance.ForeColor = Color.DimGray
                .Override.SelectTypeGroupByRow = Infragistics.Win.UltraWinGrid.SelectType.None
                .Override.GroupByRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
                .Override.GroupByRowAppearance.BorderColor = Color.Transparent

                .IndentationGroupByRow = 0

                .Override.GroupBySummaryValueAppearance.ForeColor = Color.SteelBlue
                .Override.GroupBySummaryValueAppearance.BorderColor = Color.Transparent
                ' The Sum summaries registered below are shown in the group rows, so each goods or
                ' services header carries its own totals.
                .Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows

                .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False

                .ColHeaderLines = 1

                .Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
                .Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
                .Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None

                ' These helper columns hold the same value within a group, or only the currency,
                ' so only the branch name, the type and the numbers stay visible.
                .Columns("TypObdobi").Hidden = True
                .Columns("Obdobi").Hidden = True
                .Columns("DruhObratu").Hidden = True
                .Columns("Popis").Hidden = False
                .Columns("Mena").Hidden = True

                With .Columns("PodDruhObratu")

                    .Header.Caption = "Typ"

                End With

                With .Columns("Obrat")
                    .Header.Caption = "Obrat"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0"
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    ' Each numeric column's visibility follows its own option. Hiding a column
                    ' leaves its data and its sum registration in place.
                    .Hidden = IIf(PO.ViewTurnover = True, False, True)
                    Me.DataGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Key, Core.IxleZaGrid.SummaryField.SummaryFormat.SumFormated)

                End With

                With .Columns("Marze")
                    .Header.Caption = "Marže"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0"
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    .Hidden = IIf(PO.ViewProfit = True, False, True)
                    Me.DataGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Key, Core.IxleZaGrid.SummaryField.SummaryFormat.SumFormated)

                End With

                ' No summary is registered for the percentage, so group rows show no total for it.
                With .Columns("MarzePC")
                    .Header.Caption = "Marže (%)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "#0.00"
                    .Hidden = IIf(PO.ViewProfitPercent = True, False, True)

                End With

            End With

            ' set font size
            .Override.CellAppearance.FontData.SizeInPoints = PO.FontSize

        End With
    End Sub

    ''' <summary>
    ''' Each read builds a new CC wrapped around this pane. PO reads through here as well.
    ''' </summary>
    Public Overrides ReadOnly Property PaneOptions() As IDashboardPaneOptions
        Get
            Return New CC(Me)
        End Get
    End Property

    Public Overrides ReadOnly Property PaneOptionsSupported() As Boolean
        Get
            Return True
        End Get
    End Property

    Private ReadOnly Property PO() As CC
        Get
            Return PaneOptions
        End Get
    End Property

    ''' <summary>
    ''' Holds the pane's settings. OnLoadCustom and OnSaveCustom must use the same keys, because a
    ''' key mismatch makes the load silently fall back to its default.
    ''' </summary>
    Private Class CC

        Inherits IDashboardPaneOptions

        Sub New(ByVal Pane As IDashboardPane)
            Me.OwnerPane = Pane
        End Sub

        Public Overrides Sub OnLoadCustom()
            ' The defaults given here, not the property initializers below, decide what a pane
            ' without saved values shows. For example, ViewProfit and ViewGoods fall back to True
            ' here while their initializers are False.
            Me.DaysBack = Me.GetValueInteger("DaysBack", 0)
            Me.AutoRefresh = Me.GetValueBoolean("AutoRefresh", False)
            Me.AutoRefreshInterval = Me.GetValueInteger("AutoRefreshInterval", 30)

            'Agenda filter
            Me.ViewProfit = Me.GetValueBoolean("ViewProfit", True)
            Me.ViewTurnover = Me.GetValueBoolean("ViewTurnover", True)
            Me.ViewProfitPercent = Me.GetValueBoolean("ViewProfitPercent", False)


            Me.ViewGoods = Me.GetValueBoolean("ViewGoods", True)

            Me.ViewServices = Me.GetValueBoolean("ViewServices", True)


            ' The enum value is stored and read back as a plain integer, so the numeric values of
            ' BranchGroupMode and TurnoverTypes must stay stable.
            Me.BranchGroupMode = Me.GetValueInteger("BranchGroupMode", 1)

            ' Applied to every cell of the grid at the end of InitializeLayout.
            Me.FontSize = Me.GetValueInteger("FontSize", 10)

            ' Chooses the turnover type for the goods query only.
            Me.ViewTurnoverBy = Me.GetValueInteger("ViewTurnoverBy", 1)


        End Sub

        Public Overrides Sub OnSaveCustom()
            Me.SaveValueInteger("DaysBack", Me.DaysBack)
            Me.SaveValueBoolean("AutoRefresh", Me.AutoRefresh)
            Me.SaveValueInteger("AutoRefreshInterval", Me.AutoRefreshInterval)

            Me.SaveValueBoolean("ViewProfit", Me.ViewProfit)
            Me.SaveValueBoolean("ViewTurnover", Me.ViewTurnover)
            Me.SaveValueBoolean("ViewProfitPercent", Me.ViewProfitPercent)

            Me.SaveValueBoolean("ViewGoods", Me.ViewGoods)
            Me.SaveValueBoolean("ViewServices", Me.ViewServices)

            Me.SaveValueInteger("BranchGroupMode", Me.BranchGroupMode)
            Me.SaveValueInteger("FontSize", Me.FontSize)

            Me.SaveValueInteger("ViewTurnoverBy", Me.ViewTurnoverBy)
        End Sub

        ''' <summary>
        ''' Number of days subtracted from now before year, month and day are taken for the queries.
        ''' </summary>
        <ComponentModel.DisplayName(""), _
        ComponentModel.Category("Period selection"), _
        ComponentModel.Description("")> _
        Public Property DaysBack() As Integer = 0

        <ComponentModel.DisplayName(""), _
        ComponentModel.Category("AutoRefresh"), _
        ComponentModel.Description("")> _
        Public Property AutoRefresh() As Boolean = False

        ''' <summary>
        ''' InitPane copies this value to the base pane's AutoRefreshInterval on every load.
        ''' </summary>
        <ComponentModel.DisplayName(""), _
        ComponentModel.Category("AutoRefresh"), _
        ComponentModel.Description("Interval in minutes")> _
        Public Property AutoRefreshInterval() As Integer = 30

        <ComponentModel.DisplayName(""), _
        ComponentModel.Category("Columns"), _
        ComponentModel.Description("")> _
        Public Property ViewProfit() As Boolean = False

        <ComponentModel.DisplayName(""), _
        ComponentModel.Category("Columns"), _
        ComponentModel.Description("")> _
        Public Property ViewTurnover() As Boolean = False

        <ComponentModel.DisplayName(""), _
        ComponentModel.Category("Columns"), _
        ComponentModel.Description("")> _
        Public Property ViewProfitPercent() As Boolean = False

        <ComponentModel.DisplayName(""), _
        ComponentModel.Category("Data"), _
        ComponentModel.Description("")> _
        Public Property ViewGoods() As Boolean = False

        <ComponentModel.DisplayName(""), _
        ComponentModel.Category("Data"), _
        ComponentModel.Description("")> _
        Public Property ViewServices() As Boolean = False

        <ComponentModel.DisplayName(""), _
        ComponentModel.Category("Data"), _
        ComponentModel.Description("")> _
        Public Property BranchGroupMode() As Core.NETCore.BI.CompanyBussinesInfo.BranchGroupMode = 1

        <ComponentModel.DisplayName(""), _
        ComponentModel.Category("Data"), _
        ComponentModel.Description("")> _
        Public Property ViewTurnoverBy() As Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes = 1

        <ComponentModel.DisplayName(""), _
        ComponentModel.Category("Layout"), _
        ComponentModel.Description("")> _
        Public Property FontSize As Integer = 10

    End Class

End Class
