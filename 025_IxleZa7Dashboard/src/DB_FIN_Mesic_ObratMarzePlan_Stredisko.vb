' Shows one month's turnover and margin for the current session's branch, against that month's
' plan, in a grid. InitPane starts a BackgroundWorker. Its DoWork builds a DataTable with up to
' two rows, one for goods and one for services, and returns it as the worker's result. The
' completion handler binds that table to the grid, and the grid's InitializeLayout then hides,
' captions and formats the columns. The nested CC options class holds the settings that choose the
' month, the rows and columns shown, the turnover grouping and the font size, and it persists them
' under fixed keys.
Imports System.Windows.Forms

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree

Imports Core
Imports Core.NETCore.UI
Imports System.ComponentModel
Imports Core.NETCore.BI
Imports Core.NETCore.Products


Public Class DB_FIN_Mesic_ObratMarzePlan_Stredisko
    Inherits IDashboardPane


    Public Sub New()
        InitializeComponent()
    End Sub


    ''' <summary>
    ''' Refreshing runs the same load path as InitPane, so a refresh is ignored while a load is
    ''' still running.
    ''' </summary>
    Public Overrides Sub RefreshPane()
        InitPane()
    End Sub

    Public Overrides ReadOnly Property SupportRefresh As Boolean
        Get
            Return True
        End Get
    End Property


    ''' <summary>
    ''' One worker is shared by every load, and its IsBusy flag is what stops loads from
    ''' overlapping.
    ''' </summary>
    Private WithEvents bg As New BackgroundWorker

    Public Overrides Sub InitPane()
        ' A call that arrives while the worker is busy does nothing and raises no load start, so
        ' each start event pairs with exactly one run and one end event.
        If Not bg.IsBusy Then
            bg.RunWorkerAsync()
            RaiseOnLoadStart()
        End If
    End Sub

    'Inicializace (asynchronní)
    '*******************************************************************************************
    Private Sub bg_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        ' These column names are looked up by string in IxleZaGrid1_InitializeLayout. Renaming
        ' one here without changing it there breaks the layout.
        Dim dt As New DataTable
        dt.Columns.Add("TypObdobi")
        dt.Columns.Add("Obdobi")
        dt.Columns.Add("DruhObratu")
        dt.Columns.Add("PodDruhObratu")
        dt.Columns.Add("Popis")
        dt.Columns.Add("PlanObrat", GetType(Decimal))
        dt.Columns.Add("Obrat", GetType(Decimal))
        dt.Columns.Add("PlneniObrat", GetType(Decimal))
        dt.Columns.Add("PlanMarze", GetType(Decimal))
        dt.Columns.Add("Marze", GetType(Decimal))
        dt.Columns.Add("PlneniMarze", GetType(Decimal))
        dt.Columns.Add("Mena")

        ' Only the Year and Month of this date are used below. MonthsBack 0 selects the current
        ' month and 1 the previous one. For example, in month 1, MonthsBack 2 gives month 11 of
        ' the prior year.
        Dim started As Date = Now.AddMonths(PO.MonthsBack * -1)
        Dim d As String


        ' The currency code is read once per load and written into every row's hidden Mena column.
        Dim currencyNow As String = NETCore.WorldRegions.Currency.Currency.Zkratka


        Dim r As DataRow
        Dim ActualBInfo As NETCore.BI.CompanyBussinesInfo
        Dim ActualBInfoServices As NETCore.BI.CompanyBussinesInfo
        Dim tis As CompanyBussinesInfo.TurnoverInfo
        Dim plan As NETCore.BI.CompanyPlans.CompanyPlanItem

        ' Goods figures use the turnover grouping chosen in the options, while the services object
        ' below is fixed to the Services turnover type whatever that setting is.
        ActualBInfo = New NETCore.BI.CompanyBussinesInfo(started.Year, started.Month, PO.ViewTurnoverBy)
        ActualBInfoServices = New NETCore.BI.CompanyBussinesInfo(started.Year, started.Month, CompanyBussinesInfo.TurnoverTypes.Services)

        Dim rok As String = "Aktuální rok"
        Dim mesic As String = "Aktuální měsíc"
        d = "Dnes"

        If PO.ViewGoods Then
            ' These are the actual figures for the session's branch, aggregated according to the
            ' BranchGroupMode option.
            tis = ActualBInfo.BranchTurnoverSpecific(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, PO.BranchGroupMode)
            plan = CompanyPlans.MonthPlan(started.Year, started.Month, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)

            r = dt.Rows.Add
            r("TypObdobi") = mesic
            ' The period is the year, a dot and a two-digit month, so month 3 becomes 03 through
            ' the #00 format.
            r("Obdobi") = started.Year & "." & Format(started.Month, "#00")
            r("DruhObratu") = "Celkové"
            r("PodDruhObratu") = "Zboží"
            r("Popis") = "Celkové tržby za zboží"
            ' A plan of zero or below counts as no plan: the plan and fulfilment cells get DBNull,
            ' which the grid shows as empty, while the actual figures are still filled in.
            r("PlanObrat") = IIf(plan.Turnover > 0, plan.Turnover, DBNull.Value)
            r("Obrat") = tis.Turnover
            r("PlanMarze") = IIf(plan.Profit > 0, plan.Profit, DBNull.Value)
            r("Marze") = tis.Profit
            ' Fulfilment is the actual figure as a percentage of plan. A plan of 200000 with
            ' turnover of 150000 gives 100 / 200000 * 150000 = 75.
            r("PlneniObrat") = IIf(plan.Turnover > 0, 100 / plan.Turnover * tis.Turnover, DBNull.Value)
            r("PlneniMarze") = IIf(plan.Profit > 0, 100 / plan.Profit * tis.Profit, DBNull.Value)
            r("Mena") = currencyNow
        End If

        If PO.ViewServices Then
            tis = ActualBInfoServices.BranchTurnoverSpecific(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, PO.BranchGroupMode)
            ' This is the same month plan as the goods row, but services fulfilment is measured
            ' against its TurnOverServices figure instead of Turnover.
            plan = CompanyPlans.MonthPlan(started.Year, started.Month, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)

            r = dt.Rows.Add()
            r("TypObdobi") = mesic
            r("Obdobi") = started.Year & "." & Format(started.Month, "#00")
            r("DruhObratu") = "Celkové"
            r("PodDruhObratu") = "Služby"
            r("Popis") = "Celkové tržby za služby"
            r("PlanObrat") = IIf(plan.TurnOverServices > 0, plan.TurnOverServices, DBNull.Value)
            r("Obrat") = tis.Turnover
            ' The services row carries no margin data, so all three margin cells are left empty.
            r("PlanMarze") = DBNull.Value
            r("Marze") = DBNull.Value
            r("PlneniObrat") = IIf(plan.TurnOverServices > 0, 100 / plan.TurnOverServices * tis.Turnover, DBNull.Value)
            r("PlneniMarze") = DBNull.Value
            r("Mena") = currencyNow
        End If

        ' The table reaches the UI thread as the worker's result, and DoWork itself touches no
        ' controls.
        e.Result = dt

    End Sub

    Private Sub bg_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        Try
            ' Reading e.Result throws when DoWork failed, because BackgroundWorker then rethrows
            ' the stored error. The Catch passes that error to the shared error handler.
            IxleZaGrid1.DataSource = e.Result
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' This is raised in Finally so that every load which raised a start also raises an
            ' end, even after an error.
            RaiseOnLoadEnd()
        End Try
    End Sub
    '*******************************************************************************************
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

        With e.Layout.Bands(0)
            .Override.AllowRowFiltering = DefaultableBoolean.False

            .ColHeaderLines = 1
            .Override.BorderStyleCell = UIElementBorderStyle.None
            .Override.BorderStyleRow = UIElementBorderStyle.None
            .Override.BorderStyleHeader = UIElementBorderStyle.None

            ' Period, category, long description and currency stay in the data but are hidden,
            ' which leaves PodDruhObratu, captioned Popis, as the only label column shown.
            .Columns("TypObdobi").Hidden = True
            .Columns("Obdobi").Hidden = True
            .Columns("DruhObratu").Hidden = True
            .Columns("Popis").Hidden = True
            .Columns("Mena").Hidden = True

            'hlavicky
            With .Columns("PodDruhObratu")
                .Header.Caption = "Popis"
            End With

            With .Columns("PlanObrat")
                .Header.Caption = "Obrat (plán)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                ' The custom format uses literal spaces to group whole amounts in threes, so
                ' 1234567 shows as 1 234 567.
                .Format = "# ### ##0"
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                ' Each value column is hidden when its matching option is False, so the options
                ' decide which of the six figures appear.
                .Hidden = IIf(PO.ViewTurnoverPlan = False, True, False)
            End With

            With .Columns("Obrat")
                .Header.Caption = "Obrat"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .Hidden = IIf(PO.ViewTurnover = False, True, False)
            End With

            With .Columns("PlneniObrat")
                .Header.Caption = "Obrat (plnění)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                ' Percentages show with two decimals, so 75 appears as 75.00 with the culture's
                ' decimal separator.
                .Format = "#0.00"
                .Hidden = IIf(PO.ViewTurnoverState = False, True, False)
            End With

            With .Columns("PlanMarze")
                .Header.Caption = "Marže (plán)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
                .Hidden = IIf(PO.ViewProfitPlan = False, True, False)
            End With

            With .Columns("Marze")
                .Header.Caption = "Marže"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .Hidden = IIf(PO.ViewProfit = False, True, False)
            End With

            With .Columns("PlneniMarze")
                .Header.Caption = "Marže (plnění)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "#0.00"
                .Hidden = IIf(PO.ViewProfitState = False, True, False)
            End With


        End With

        ' The font size is set on the whole layout's override, so the chosen point size reaches
        ' the cells of every band.
        e.Layout.Override.CellAppearance.FontData.SizeInPoints = PO.FontSize

    End Sub

    ''' <summary>
    ''' Holds the per-pane settings, grouped for a property grid by the Category attributes, whose
    ''' values steer both DoWork and InitializeLayout.
    ''' </summary>
    Private Class CC
        Inherits IDashboardPaneOptions

        Public Sub New(ByVal Pane As IDashboardPane)
            Me.OwnerPane = Pane
        End Sub
        Public Overrides Sub OnLoadCustom()
            ' Each key here matches one written in OnSaveCustom, so renaming a key on only one
            ' side loses the stored setting.
            MonthsBack = GetValueInteger("MonthsBack", 0)
            ViewProfit = GetValueBoolean("ViewProfit", True)
            ViewProfitPlan = GetValueBoolean("ViewProfitPlan", True)
            ViewProfitState = GetValueBoolean("ViewProfitState", True)

            ViewTurnover = GetValueBoolean("ViewTurnover", True)
            ViewTurnoverPlan = GetValueBoolean("ViewTurnoverPlan", True)
            ViewTurnoverState = GetValueBoolean("ViewTurnoverState", True)
            ViewGoods = GetValueBoolean("ViewGoods", True)
            ViewServices = GetValueBoolean("ViewServices", True)
            BranchGroupMode = GetValueInteger("BranchGroupMode", 1)
            FontSize = GetValueInteger("FontSize", 10)
            ' ViewTurnoverBy and BranchGroupMode are enum-typed properties that are read and saved
            ' as integers.
            ViewTurnoverBy = GetValueInteger("ViewTurnoverBy", CompanyBussinesInfo.TurnoverTypes.LowestLevel)
        End Sub
        Public Overrides Sub OnSaveCustom()
            SaveValueInteger("MonthsBack", MonthsBack)
            SaveValueBoolean("ViewProfit", ViewProfit)
            SaveValueBoolean("ViewProfitPlan", ViewProfitPlan)
            SaveValueBoolean("ViewProfitState", ViewProfitState)

            SaveValueBoolean("ViewTurnover", ViewTurnover)
            SaveValueBoolean("ViewTurnoverPlan", ViewTurnoverPlan)
            SaveValueBoolean("ViewTurnoverState", ViewTurnoverState)
            SaveValueBoolean("ViewGoods", ViewGoods)
            SaveValueBoolean("ViewServices", ViewServices)
            SaveValueInteger("BranchGroupMode", BranchGroupMode)
            SaveValueInteger("FontSize", FontSize)
            SaveValueInteger("ViewTurnoverBy", ViewTurnoverBy)
        End Sub


        <Description(""), Category("Period selection"), DisplayName("")> Public Property MonthsBack As Integer
        <Description(""), Category("Columns"), DisplayName("")> Public Property ViewProfit As Boolean = False
        <Description(""), Category("Columns"), DisplayName("")> Public Property ViewProfitPlan As Boolean = False
        <Description(""), Category("Columns"), DisplayName("")> Public Property ViewProfitState As Boolean = False
        <Description(""), Category("Columns"), DisplayName("")> Public Property ViewTurnover As Boolean = False
        <Description(""), Category("Columns"), DisplayName("")> Public Property ViewTurnoverPlan As Boolean = False
        <Description(""), Category("Columns"), DisplayName("")> Public Property ViewTurnoverState As Boolean = False
        <Description(""), Category("Data"), DisplayName("")> Public Property ViewTurnoverBy As CompanyBussinesInfo.TurnoverTypes = CompanyBussinesInfo.TurnoverTypes.LowestLevel
        <Description(""), Category("Data"), DisplayName("")> Public Property ViewGoods As Boolean = False
        <Description(""), Category("Data"), DisplayName("")> Public Property ViewServices As Boolean = False
        <Description(""), Category("Data"), DisplayName("")> Public Property BranchGroupMode As CompanyBussinesInfo.BranchGroupMode = CompanyBussinesInfo.BranchGroupMode.BranchGroupMainLevel
        <Description(""), Category("Layout"), DisplayName("")> Public Property FontSize As Integer = 10

    End Class
    Public Overrides ReadOnly Property PaneOptions() As IDashboardPaneOptions
        Get
            ' A new CC bound to this pane is created on every read of this property.
            Return New CC(Me)
        End Get
    End Property

    Public Overrides ReadOnly Property PaneOptionsSupported As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' This is a typed shortcut to the options. Because PaneOptions builds a new object each time,
    ''' each PO access in DoWork and InitializeLayout works on its own CC instance.
    ''' </summary>
    Private ReadOnly Property PO As CC
        Get
            Return PaneOptions
        End Get
    End Property

End Class
