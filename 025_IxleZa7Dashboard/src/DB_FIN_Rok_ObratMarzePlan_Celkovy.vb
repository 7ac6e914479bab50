' Shows a yearly turnover and margin table measured against the company year plan on a dashboard
' pane. InitPane starts a BackgroundWorker whose DoWork builds a DataTable of up to two rows, and
' RunWorkerCompleted binds that table to IxleZaGrid1. The first row uses the turnover type chosen
' in the options with the plan's Turnover and Profit, and the second uses services with the plan's
' TurnOverServices. When the grid receives the table, InitializeLayout shows or hides columns and
' adds summaries from the options read through PO. InitializeRow then picks a trend icon for each
' row from its projected-turnover percentage, and RaiseOnLoadStart and RaiseOnLoadEnd bracket each
' load.
Imports Core


Imports Core.NETCore

Public Class DB_FIN_Rok_ObratMarzePlan_Celkovy
    Inherits IDashboardPane


#Region "Pane options"

    ''' <summary>
    ''' Each read constructs a new CC bound to this pane and nothing here caches it, so PO and every
    ''' other caller get a fresh options object each time.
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

    ''' <summary>
    ''' Typed shortcut to PaneOptions used by DoWork and both grid handlers; the cast cannot fail
    ''' because PaneOptions always returns a CC.
    ''' </summary>
    Private ReadOnly Property PO() As CC
        Get
            Return CType(PaneOptions, CC)
        End Get
    End Property

    ''' <summary>
    ''' Options for this pane, persisted by key name through the base class's GetValue and SaveValue
    ''' helpers; a setting only round-trips if the key string in OnLoadCustom matches the one in
    ''' OnSaveCustom.
    ''' </summary>
    Private Class CC
        Inherits IDashboardPaneOptions

        Sub New(ByVal Pane As IDashboardPane)
            OwnerPane = Pane
        End Sub

        Public Overrides Sub OnLoadCustom()
            ' The defaults passed here apply when a key has no stored value and differ from the
            ' field initializers below: most View flags initialize to False but load as True,
            ' while ViewTurnoverPrediction loads as False.
            YearsBack = GetValueInteger("YearsBack", 0)

            ViewProfit = GetValueBoolean("ViewProfit", True)
            ViewProfitPlan = GetValueBoolean("ViewProfitPlan", True)
            ViewProfitState = GetValueBoolean("ViewProfitState", True)
            ViewTurnover = GetValueBoolean("ViewTurnover", True)
            ViewTurnoverPlan = GetValueBoolean("ViewTurnoverPlan", True)
            ViewTurnoverState = GetValueBoolean("ViewTurnoverState", True)
            ViewTurnoverPrediction = GetValueBoolean("ViewTurnoverPrediction", False)
            ViewGoods = GetValueBoolean("ViewGoods", True)
            ViewServices = GetValueBoolean("ViewServices", True)
            FontSize = GetValueInteger("FontSize", 10)
            ' ViewTurnoverBy is stored as an integer and assigned to an enum-typed property; the
            ' load default 1 matches the field initializer.
            ViewTurnoverBy = GetValueInteger("ViewTurnoverBy", 1)
        End Sub

        Public Overrides Sub OnSaveCustom()
            SaveValueInteger("YearsBack", YearsBack)

            SaveValueBoolean("ViewProfit", ViewProfit)
            SaveValueBoolean("ViewProfitPlan", ViewProfitPlan)
            SaveValueBoolean("ViewProfitState", ViewProfitState)
            SaveValueBoolean("ViewTurnover", ViewTurnover)
            SaveValueBoolean("ViewTurnoverPlan", ViewTurnoverPlan)
            SaveValueBoolean("ViewTurnoverState", ViewTurnoverState)
            SaveValueBoolean("ViewTurnoverPrediction", ViewTurnoverPrediction)
            SaveValueBoolean("ViewGoods", ViewGoods)
            SaveValueBoolean("ViewServices", ViewServices)
            SaveValueInteger("FontSize", FontSize)
            SaveValueInteger("ViewTurnoverBy", ViewTurnoverBy)
        End Sub


        ''' <summary>
        ''' Whole years to step back from today when DoWork picks the reported year; 0 reports the
        ''' current year.
        ''' </summary>
        Private _YearsBack As Integer = 0
        <System.ComponentModel.Category("Period selection")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        Public Property YearsBack() As Integer
            Get
                Return _YearsBack
            End Get
            Set(ByVal value As Integer)
                _YearsBack = value
            End Set
        End Property

        ''' <summary>
        ''' Each View flag in the Columns category only sets the Hidden state of one grid column in
        ''' InitializeLayout; none of them changes what DoWork computes.
        ''' </summary>
        Private _ViewProfit As Boolean = False
        <System.ComponentModel.Category("Columns")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        Public Property ViewProfit() As Boolean
            Get
                Return _ViewProfit
            End Get
            Set(ByVal value As Boolean)
                _ViewProfit = value
            End Set
        End Property
        Private _ViewProfitPlan As Boolean = False
        <System.ComponentModel.Category("Columns")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        Public Property ViewProfitPlan() As Boolean
            Get
                Return _ViewProfitPlan
            End Get
            Set(ByVal value As Boolean)
                _ViewProfitPlan = value
            End Set
        End Property
        Private _ViewProfitState As Boolean = False
        <System.ComponentModel.Category("Columns")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        Public Property ViewProfitState() As Boolean
            Get
                Return _ViewProfitState
            End Get
            Set(ByVal value As Boolean)
                _ViewProfitState = value
            End Set
        End Property
        Private _ViewTurnover As Boolean = False
        <System.ComponentModel.Category("Columns")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        Public Property ViewTurnover() As Boolean
            Get
                Return _ViewTurnover
            End Get
            Set(ByVal value As Boolean)
                _ViewTurnover = value
            End Set
        End Property


        Private _ViewTurnoverPlan As Boolean = False
        <System.ComponentModel.Category("Columns")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        Public Property ViewTurnoverPlan() As Boolean
            Get
                Return _ViewTurnoverPlan
            End Get
            Set(ByVal value As Boolean)
                _ViewTurnoverPlan = value
            End Set
        End Property
        Private _ViewTurnoverState As Boolean = False
        <System.ComponentModel.Category("Columns")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        Public Property ViewTurnoverState() As Boolean
            Get
                Return _ViewTurnoverState
            End Get
            Set(ByVal value As Boolean)
                _ViewTurnoverState = value
            End Set
        End Property
        Private _ViewTurnoverPrediction As Boolean = False
        <System.ComponentModel.Category("Columns")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        Public Property ViewTurnoverPrediction() As Boolean
            Get
                Return _ViewTurnoverPrediction
            End Get
            Set(ByVal value As Boolean)
                _ViewTurnoverPrediction = value
            End Set
        End Property


        ''' <summary>
        ''' ViewGoods and ViewServices decide in DoWork whether the first row and the services row
        ''' are added at all, so turning both off yields a table with columns but no rows.
        ''' </summary>
        Private _ViewGoods As Boolean = False
        <System.ComponentModel.Category("Data")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        Public Property ViewGoods() As Boolean
            Get
                Return _ViewGoods
            End Get
            Set(ByVal value As Boolean)
                _ViewGoods = value
            End Set
        End Property
        Private _ViewServices As Boolean = False
        <System.ComponentModel.Category("Data")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        Public Property ViewServices() As Boolean
            Get
                Return _ViewServices
            End Get
            Set(ByVal value As Boolean)
                _ViewServices = value
            End Set
        End Property
        ''' <summary>
        ''' Turnover type passed to the CompanyBussinesInfo that feeds the first row; the services
        ''' row is always built with TurnoverTypes.Services whatever this holds.
        ''' </summary>
        Private _ViewTurnoverBy As BI.CompanyBussinesInfo.TurnoverTypes = 1
        <System.ComponentModel.Category("Data")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        Public Property ViewTurnoverBy() As BI.CompanyBussinesInfo.TurnoverTypes
            Get
                Return _ViewTurnoverBy
            End Get
            Set(ByVal value As BI.CompanyBussinesInfo.TurnoverTypes)
                _ViewTurnoverBy = value
            End Set
        End Property

        ''' <summary>
        ''' Point size applied to every grid cell by InitializeLayout.
        ''' </summary>
        Private _FontSize As Integer = 10
        <System.ComponentModel.Category("Layout")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        Public Property FontSize() As Integer
            Get
                Return _FontSize
            End Get
            Set(ByVal value As Integer)
                _FontSize = value
            End Set
        End Property

    End Class

#End Region

    ''' <summary>
    ''' Refresh reloads through InitPane, so a refresh requested while a load is still running is
    ''' ignored rather than queued.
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
    ''' Returns the same grid that InitializeLayout registers its summaries on through this
    ''' property.
    ''' </summary>
    Public Overrides ReadOnly Property DataGrid() As Core.IxleZaGrid
        Get
            Return IxleZaGrid1
        End Get
    End Property

    ''' <summary>
    ''' One worker per pane; its IsBusy flag is the only guard against overlapping loads.
    ''' </summary>
    Private WithEvents bg As New System.ComponentModel.BackgroundWorker
    Public Overrides Sub InitPane()
        ' RaiseOnLoadStart is raised only when a load actually starts, and its matching
        ' RaiseOnLoadEnd comes from the Finally block in RunWorkerCompleted, so each start event
        ' is paired with an end even when the load fails.
        If Not bg.IsBusy Then
            bg.RunWorkerAsync()
            RaiseOnLoadStart()
        End If

    End Sub
    ''' <summary>
    ''' Runs on a worker thread and touches no controls; it only builds a DataTable and hands it
    ''' back through e.Result. The column keys added here are the ones InitializeLayout and
    ''' InitializeRow look up by name, so renaming a column means changing those lookups too.
    ''' </summary>
    Private Sub bg_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        Dim T As New System.Data.DataTable
        T.Columns.Add("TypObdobi")
        T.Columns.Add("Obdobi")
        T.Columns.Add("DruhObratu")
        T.Columns.Add("PodDruhObratu")
        T.Columns.Add("Popis")
        ' Columns added without a type hold strings; the amount and percentage columns are Decimal
        ' so the grid's Sum and Average summaries work on numbers.
        T.Columns.Add("PlanObrat", GetType(Decimal))
        T.Columns.Add("Obrat", GetType(Decimal))

        T.Columns.Add("PlneniObrat", GetType(Decimal))

        T.Columns.Add("PlanMarze", GetType(Decimal))
        T.Columns.Add("Marze", GetType(Decimal))

        T.Columns.Add("PlneniMarze", GetType(Decimal))
        T.Columns.Add("ObratPredpoklad", GetType(Decimal))

        T.Columns.Add("Mena")

        ' StateImg carries no data; InitializeRow fills it on screen with a trend icon.
        T.Columns.Add("StateImg")


        ' Shifts today back by YearsBack whole years; with YearsBack = 2 every figure below is for
        ' the year two before the current one, while the month and day stay today's.
        Dim DateTimeNow As Date = Now.AddYears(PO.YearsBack * -1)
        Dim nowYear As Integer = DateTimeNow.Year

        ' Currency abbreviation written into each row's Mena column.
        Dim CurrencyZkratka As String = NETCore.WorldRegions.Currency.Currency.Zkratka
        ' Both business-info objects are built for the selected year; the first uses the
        ' configured turnover type and the second is fixed to services.
        Dim CBIGoods As Core.NETCore.BI.CompanyBussinesInfo = New Core.NETCore.BI.CompanyBussinesInfo(DateTimeNow.Year, PO.ViewTurnoverBy)
        Dim CBIServices As Core.NETCore.BI.CompanyBussinesInfo = New Core.NETCore.BI.CompanyBussinesInfo(DateTimeNow.Year, NETCore.BI.CompanyBussinesInfo.TurnoverTypes.Services)


        Dim txtYear As String = "Rok " & DateTimeNow.Year
        Dim txtMonth As String = "Měsíc " & DateTimeNow.Month
        Dim txtDay As String = "Den" & DateTimeNow.Day

        If PO.ViewGoods Then
            Dim item As Core.NETCore.BI.CompanyBussinesInfo.TurnoverInfo = CBIGoods.TotalTurnover
            ' The year plan for the selected year supplies this row's Turnover and Profit targets;
            ' the services block fetches the same plan again and reads TurnOverServices instead.
            Dim plan As Core.NETCore.BI.CompanyPlans.CompanyPlanItem = NETCore.BI.CompanyPlans.YearPlan(nowYear)
            Dim row As System.Data.DataRow


            row = T.Rows.Add

            row.Item("TypObdobi") = txtMonth
            row.Item("Obdobi") = nowYear
            row.Item("DruhObratu") = "Celkové"
            row.Item("PodDruhObratu") = "Zboží"
            row.Item("Popis") = "Celkové tržby za zboží"
            ' A plan value of zero or less becomes an empty cell rather than 0, and the fulfilment
            ' and projection cells are left null in that case too.
            row.Item("PlanObrat") = IIf(plan.Turnover > 0, plan.Turnover, DBNull.Value)
            row.Item("Obrat") = item.Turnover

            row.Item("PlanMarze") = IIf(plan.Profit > 0, plan.Profit, DBNull.Value)
            row.Item("Marze") = item.Profit


            ' Fulfilment is actual divided by plan times 100: a plan of 1 000 000 and a turnover
            ' of 250 000 give 25.00. The margin figure uses the same formula with Profit.
            row.Item("PlneniObrat") = IIf(plan.Turnover > 0, 100 / plan.Turnover * item.Turnover, DBNull.Value)
            row.Item("PlneniMarze") = IIf(plan.Profit > 0, 100 / plan.Profit * item.Profit, DBNull.Value)


            ' Only the current calendar year is extrapolated; for an earlier year the whole year
            ' is already in the data, so the projection equals the plain fulfilment percentage set
            ' in the Else branch.
            If Now.Year = DateTimeNow.Year Then
                If plan.Turnover > 0 Then
                    Dim CalendarTotal As Integer = 365
                    Dim daysSinceStartYear As Integer = Now.DayOfYear
                    Dim item_plan_Turnover As Double = plan.Turnover
                    Dim item_item_Turnover As Double = item.Turnover
                    ' Projects year-to-date turnover to a full year by daily average, then
                    ' compares it to the plan: on day 100 a turnover of 300 000 is 3 000 per day,
                    ' times 365 gives 1 095 000, and against a plan of 1 000 000 that is 109.5,
                    ' which InitializeRow shows as StateUp. The day count is today's DayOfYear
                    ' while the year length is fixed at 365.
                    Dim obratPredpoklad As Double = item_item_Turnover / daysSinceStartYear * CalendarTotal

                    row.Item("ObratPredpoklad") = IIf(plan.Turnover > 0, 100 / item_plan_Turnover * obratPredpoklad, DBNull.Value)
                Else
                    row.Item("ObratPredpoklad") = DBNull.Value
                End If
            Else
                ' Past year: the projection is the actual turnover against the plan, the same
                ' value as PlneniObrat.
                row.Item("ObratPredpoklad") = IIf(plan.Turnover > 0, 100 / plan.Turnover * item.Turnover, DBNull.Value)
            End If

            row.Item("Mena") = CurrencyZkratka

        End If
        ' Mirrors the first block but measures against the plan's TurnOverServices. Margin and
        ' margin fulfilment are always null here because no services profit is read, so the margin
        ' Sum summaries only ever add the first row's value.
        If PO.ViewServices Then
            Dim item As Core.NETCore.BI.CompanyBussinesInfo.TurnoverInfo = CBIServices.TotalTurnover
            Dim plan As Core.NETCore.BI.CompanyPlans.CompanyPlanItem = NETCore.BI.CompanyPlans.YearPlan(nowYear)
            Dim row As System.Data.DataRow


            row = T.Rows.Add

            row.Item("TypObdobi") = txtMonth
            row.Item("Obdobi") = nowYear
            row.Item("DruhObratu") = "Celkové"
            row.Item("PodDruhObratu") = "Služby"
            row.Item("Popis") = "Celkové tržby za služby"

            ' Turnover comes from the services-typed CBIServices, not from the object used by the
            ' first row.
            row.Item("Obrat") = item.Turnover
            row.Item("PlanObrat") = IIf(plan.TurnOverServices > 0, plan.TurnOverServices, DBNull.Value)

            row.Item("PlanMarze") = DBNull.Value
            row.Item("Marze") = DBNull.Value

            row.Item("PlneniObrat") = IIf(plan.TurnOverServices > 0, 100 / plan.TurnOverServices * item.Turnover, DBNull.Value)
            row.Item("PlneniMarze") = DBNull.Value

            ' Same projection rule as the first row: extrapolate by daily average in the current
            ' year and use plain fulfilment for a past year.
            If Now.Year = DateTimeNow.Year Then
                If plan.TurnOverServices > 0 Then
                    Dim CalendarTotal As Integer = 365
                    Dim daysSinceStartYear As Integer = Now.DayOfYear
                    Dim item_plan_Turnover As Double = plan.TurnOverServices
                    Dim item_item_Turnover As Double = item.Turnover
                    Dim obratPredpoklad As Double = item_item_Turnover / daysSinceStartYear * CalendarTotal

                    row.Item("ObratPredpoklad") = IIf(plan.TurnOverServices > 0, 100 / item_plan_Turnover * obratPredpoklad, DBNull.Value)
                Else
                    row.Item("ObratPredpoklad") = DBNull.Value
                End If
            Else
                row.Item("ObratPredpoklad") = IIf(plan.TurnOverServices > 0, 100 / plan.TurnOverServices * item.Turnover, DBNull.Value)
            End If

            row.Item("Mena") = CurrencyZkratka

        End If
        ' Passes the table to RunWorkerCompleted; if anything above throws, this line is skipped
        ' and the exception surfaces there instead.
        e.Result = T
    End Sub
    Private Sub bg_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        ' Reading e.Result rethrows any exception raised in DoWork, so a failed load reaches the
        ' error handler here instead of binding. Finally raises the end event in every case,
        ' pairing it with the start raised in InitPane.
        Try

            IxleZaGrid1.DataSource = e.Result
        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            RaiseOnLoadEnd()
        End Try

    End Sub

#Region "Data"

    ''' <summary>
    ''' Runs when the grid receives the table's schema. It hides the bookkeeping columns, sets
    ''' captions and formats, and takes each value column's visibility from its View flag. Amount
    ''' columns get a Sum summary and percentage columns an Average, shown in group-by rows, while
    ''' the projection column gets no summary.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        With e.Layout.Bands(0)
            .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            .ColHeaderLines = 1
            .Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            .Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
            .Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None
            .Override.GroupBySummaryValueAppearance.ForeColor = Color.SteelBlue
            .Override.GroupBySummaryValueAppearance.BorderColor = Color.Transparent
            ' Summaries appear only in group-by rows, so they show only once the user groups the
            ' grid.
            .Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows
            .Columns("TypObdobi").Hidden = True
            .Columns("Obdobi").Hidden = True
            .Columns("DruhObratu").Hidden = True
            .Columns("Popis").Hidden = True
            .Columns("Mena").Hidden = True
            With .Columns("PodDruhObratu")
                .Header.Caption = "Popis"
            End With
            With .Columns("PlanObrat")
                .Header.Caption = "Obrat (plán)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
                .Hidden = IIf(PO.ViewTurnoverPlan, False, True)
                DataGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Key, Core.IxleZaGrid.SummaryField.SummaryFormat.Numeric_With_Group_0)
            End With
            With .Columns("Obrat")
                .Header.Caption = "Obrat"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Hidden = IIf(PO.ViewTurnover, False, True)
                DataGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Key, Core.IxleZaGrid.SummaryField.SummaryFormat.Numeric_With_Group_0)
            End With
            With .Columns("PlneniObrat")
                .Header.Caption = "Obrat (plnění)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "#0.00"
                .Hidden = IIf(PO.ViewTurnoverState, False, True)
                ' The Average summary is a plain mean over the rows, not weighted by each row's
                ' plan.
                DataGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Average, .Key, Core.IxleZaGrid.SummaryField.SummaryFormat.Numeric_With_Group_0)
            End With
            With .Columns("PlanMarze")
                .Header.Caption = "Marže (plán)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
                .Hidden = IIf(PO.ViewProfitPlan, False, True)
                DataGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Key, Core.IxleZaGrid.SummaryField.SummaryFormat.Numeric_With_Group_0)
            End With
            With .Columns("Marze")
                .Header.Caption = "Marže"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Hidden = IIf(PO.ViewProfit, False, True)
                DataGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Key, Core.IxleZaGrid.SummaryField.SummaryFormat.Numeric_With_Group_0)
            End With
            With .Columns("PlneniMarze")
                .Header.Caption = "Marže (plnění)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "#0.00"
                .Hidden = IIf(PO.ViewProfitState, False, True)
                DataGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Average, .Key, Core.IxleZaGrid.SummaryField.SummaryFormat.Numeric_With_Group_0)
            End With
            ' The projection column is hidden unless ViewTurnoverPrediction is set, but
            ' InitializeRow still reads its value, so trend icons appear even while the column
            ' itself is hidden.
            With .Columns("ObratPredpoklad")
                .Header.Caption = "Předpoklad obrat (%)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "#0.00"
                .Hidden = IIf(PO.ViewTurnoverPrediction, False, True)

            End With
            ' The icon column is locked at 25 pixels and excluded from auto-sizing, so the
            ' ResizeAllColumns auto-fit set above stretches only the other columns.
            With .Columns("StateImg")
                .Header.Caption = ""
                .Width = 25
                .MinWidth = 25
                .MaxWidth = 25
                .LockedWidth = True
                .AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
                .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            End With
            ' Applied at the layout level, so the font size covers cells in every band, not only
            ' band 0.
            e.Layout.Override.CellAppearance.FontData.SizeInPoints = PO.FontSize
        End With

    End Sub
    ''' <summary>
    ''' Called for each row as it is bound. The first call registers three named trend appearances
    ''' on the layout, and later calls find them with Exists and reuse them, so no key is ever added
    ''' twice.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles IxleZaGrid1.InitializeRow

        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("StateUp") Then
            Dim xAP As New Infragistics.Win.Appearance("StateUp")
            xAP.Image = My.Resources.TrendUp16
            IxleZaGrid1.DisplayLayout.Appearances.Add(xAP)
        End If
        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("StateDown") Then
            Dim xAP As New Infragistics.Win.Appearance("StateDown")
            xAP.Image = My.Resources.TrendDown16
            IxleZaGrid1.DisplayLayout.Appearances.Add(xAP)
        End If
        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("StateSame") Then
            Dim xAP As New Infragistics.Win.Appearance("StateSame")
            xAP.Image = My.Resources.TrendSame16
            IxleZaGrid1.DisplayLayout.Appearances.Add(xAP)
        End If

        ' Val on the cell value concatenated with an empty string turns a DBNull projection into
        ' 0. Values above 100 get StateUp, values between 0 and 100 exclusive get StateDown,
        ' exactly 100 gets StateSame, and 0, negatives or null fall through to the last branch;
        ' for example 109.5 shows up and 80 shows down.
        If Val(e.Row.Cells("ObratPredpoklad").Value & "") > 100 Then
            e.Row.Cells("StateImg").Appearance = IxleZaGrid1.DisplayLayout.Appearances("StateUp")
        ElseIf Val(e.Row.Cells("ObratPredpoklad").Value & "") < 100 And Val(e.Row.Cells("ObratPredpoklad").Value & "") > 0 Then
            e.Row.Cells("StateImg").Appearance = IxleZaGrid1.DisplayLayout.Appearances("StateDown")
        ElseIf Val(e.Row.Cells("ObratPredpoklad").Value & "") = 100 Then
            e.Row.Cells("StateImg").Appearance = IxleZaGrid1.DisplayLayout.Appearances("StateSame")
        Else
            ' Rows whose projection is null or not positive, such as those whose plan is 0, are
            ' left without an icon.
            e.Row.Cells("StateImg").Appearance.Image = Nothing
        End If

    End Sub

#End Region

End Class
