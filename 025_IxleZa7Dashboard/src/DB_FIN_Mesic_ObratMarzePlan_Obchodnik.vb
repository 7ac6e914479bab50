' Builds a grid of the current user's (mdCurrent.User.ID) sales for one month, comparing goods and
' service turnover and margin against that user's monthly plan. InitPane, also reached through
' RefreshPane, starts a BackgroundWorker whose DoWork fills a DataTable off the UI thread.
' RunWorkerCompleted binds that table to IxleZaGrid1, and the grid's InitializeLayout then hides,
' captions and formats its columns. The month read, the rows produced and the columns shown all
' come from the nested options class CC, reached through PO and persisted under fixed keys. Column
' names created in DoWork must match those used in InitializeLayout.
Imports Core.CurrentConnection, Core.NETCore, Core.IxleZa._7.UI.FormsFactory
Imports Infragistics.Win.UltraWinGrid

Public Class DB_FIN_Mesic_ObratMarzePlan_Obchodnik

    ''' <summary>
    ''' A refresh reruns the whole load; while a load is running the request is dropped by the
    ''' IsBusy check in InitPane.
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
    ''' Hands the pane's grid to the base pane.
    ''' </summary>
    Public Overrides ReadOnly Property DataGrid() As Core.IxleZaGrid
        Get
            Return IxleZaGrid1
        End Get
    End Property

    ''' <summary>
    ''' One worker per pane; WithEvents wires it to the DoWork and RunWorkerCompleted handlers
    ''' below.
    ''' </summary>
    Private WithEvents bg As New System.ComponentModel.BackgroundWorker
    Public Overrides Sub InitPane()
        ' RunWorkerAsync throws InvalidOperationException on a busy worker, so this check makes
        ' overlapping refreshes no-ops. OnLoadStart is raised only when a load really starts,
        ' pairing with OnLoadEnd in bg_RunWorkerCompleted.
        If bg.IsBusy = False Then
            bg.RunWorkerAsync()
            RaiseOnLoadStart()
        End If
    End Sub

    ''' <summary>
    ''' Runs on a worker thread, so it must not touch the grid; it only reads options and business
    ''' data and returns the finished table through e.Result.
    ''' </summary>
    Private Sub bg_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork

        Dim DataTable1 As New DataTable

        DataTable1.Columns.Add("TypObdobi")
        DataTable1.Columns.Add("Obdobi")
        DataTable1.Columns.Add("DruhObratu")
        DataTable1.Columns.Add("PodDruhObratu")
        DataTable1.Columns.Add("Popis")
        ' Numeric columns are typed Decimal so the grid formats set in InitializeLayout apply; the
        ' untyped columns hold text labels.
        DataTable1.Columns.Add("PlanObrat", GetType(Decimal))
        DataTable1.Columns.Add("Obrat", GetType(Decimal))
        DataTable1.Columns.Add("PlneniObrat", GetType(Decimal))
        DataTable1.Columns.Add("PlanMarze", GetType(Decimal))
        DataTable1.Columns.Add("Marze", GetType(Decimal))
        DataTable1.Columns.Add("PlneniMarze", GetType(Decimal))
        DataTable1.Columns.Add("MarzePC", GetType(Decimal))
        DataTable1.Columns.Add("Mena")

        Dim Row As DataRow

        ' MonthsBack counts whole months before now: 0 reads the current month, 2 reads the month
        ' two months back.
        Dim LastCalculatedMonth As Date = Now.AddMonths(PO.MonthsBack * -1)
        Dim Period, Join As Int32
        Dim Currency As String = Core.NETCore.WorldRegions.Currency.Currency.Zkratka

        ' Aktualni obdobi
        Period = LastCalculatedMonth.Year
        ' Period holds the year and Join the month number; both feed the business-info and plan
        ' lookups and the Obdobi label.
        Join = LastCalculatedMonth.Month
        Dim actualDay = LastCalculatedMonth.Day
        Dim bDay = 15

        ' OBI uses the turnover type chosen in options and feeds the goods row, while OBIServices
        ' is always built for service turnover and feeds the services row.
        Dim OBI As New BI.CompanyBussinesInfo(Period, Join, PO.ViewTurnoverBy)
        Dim OBIServices As New BI.CompanyBussinesInfo(Period, Join, BI.CompanyBussinesInfo.TurnoverTypes.ServiceTurnover)
        Dim [TO] As BI.CompanyBussinesInfo.TurnoverInfo
        Dim POI As BI.CompanyPlans.CompanyPlanItem

        Dim YearName As String = "Aktuální rok"
        Dim MonthName As String = "Aktuální měsíc"
        Dim DayName As String = "Dnes"

        ' Each enabled kind adds exactly one row; with both options off the table has its columns
        ' but no rows.
        If PO.ViewGoods Then

            [TO] = OBI.SalesmanTurnoverSpecific(mdCurrent.User.ID, PO.PartnerSummaryType)
            POI = BI.CompanyPlans.MonthPlanSalesman(Period, Join, mdCurrent.User.ID)

            ' Mésíční obrat
            Row = DataTable1.Rows.Add
            Row("TypObdobi") = MonthName
            ' The month is padded to two digits, so month 3 gives the year followed by ".03".
            Row("Obdobi") = Period & "." & Format(Join, "#00")
            Row("DruhObratu") = "Celkové"
            Row("PodDruhObratu") = "Zboží"
            Row("Popis") = "Celkové tržby za zboží"
            ' A plan of zero or less counts as no plan: the plan cell and its fulfilment cell get
            ' DBNull instead of a number.
            Row("PlanObrat") = IIf(POI.Turnover > 0, POI.Turnover, DBNull.Value)
            Row("Obrat") = [TO].Turnover

            Row("PlanMarze") = IIf(POI.Profit > 0, POI.Profit, DBNull.Value)
            Row("Marze") = [TO].Profit

            ' Fulfilment is actual as a percent of plan, e.g. plan 200000 and turnover 150000 give
            ' (100 / 200000) * 150000 = 75.
            Row("PlneniObrat") = IIf(POI.Turnover > 0, ((100 / POI.Turnover) * [TO].Turnover), DBNull.Value)
            Row("PlneniMarze") = IIf(POI.Profit > 0, ((100 / POI.Profit) * [TO].Profit), DBNull.Value)

            ' ProfitWH is turnover less margin, i.e. cost, and the percentage below reduces to 100
            ' * Profit / Turnover: turnover 1000 and margin 250 give ProfitWH 750 and MarzePC 25.
            ' When cost is not positive or turnover is zero or less, MarzePC is never set and
            ' stays DBNull.
            Dim ProfitWH As Double = [TO].Turnover - [TO].Profit
            If ProfitWH > 0 And [TO].Turnover > 0 Then Row("MarzePC") = 100 * ([TO].Turnover - ProfitWH) / [TO].Turnover

            Row("Mena") = Currency

        End If

        If PO.ViewServices Then

            [TO] = OBIServices.SalesmanTurnoverSpecific(mdCurrent.User.ID, PO.PartnerSummaryType)
            ' Same salesman month plan as the goods row, but only its TurnOverServices value is
            ' used.
            POI = BI.CompanyPlans.MonthPlanSalesman(Period, Join, mdCurrent.User.ID)

            ' Mésíční obrat
            Row = DataTable1.Rows.Add
            Row("TypObdobi") = MonthName
            Row("Obdobi") = Period & "." & Format(Join, "#00")
            Row("DruhObratu") = "Celkové"
            Row("PodDruhObratu") = "Služby"
            Row("Popis") = "Celkové tržby za služby"
            Row("PlanObrat") = IIf(POI.TurnOverServices > 0, POI.TurnOverServices, DBNull.Value)
            Row("Obrat") = [TO].Turnover
            ' Services carry no margin figures here, so margin, margin fulfilment and MarzePC stay
            ' empty for this row.
            Row("PlanMarze") = DBNull.Value
            Row("Marze") = DBNull.Value

            Row("PlneniObrat") = IIf(POI.TurnOverServices > 0, ((100 / POI.TurnOverServices) * [TO].Turnover), DBNull.Value)
            Row("PlneniMarze") = DBNull.Value

            Row("Mena") = Currency

        End If

        e.Result = DataTable1

    End Sub

    ''' <summary>
    ''' Runs back on the UI thread. If DoWork threw, reading e.Result rethrows that error into the
    ''' Catch; Finally raises OnLoadEnd in every case, so the loading state begun in InitPane always
    ''' ends.
    ''' </summary>
    Private Sub bg_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        Try
            IxleZaGrid1.DataSource = e.Result

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)

        Finally
            RaiseOnLoadEnd()

        End Try

    End Sub

    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout

        ' Fires when the grid builds its layout for the bound table, so every column name used
        ' here must exist in the table built by bg_DoWork.
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        With e.Layout.Bands(0)

            .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            .ColHeaderLines = 1
            .Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            .Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
            .Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None

            ' These columns only carry labels inside the table; the visible description is
            ' PodDruhObratu, captioned "Popis".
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
                ' Spaces in the pattern group thousands, so 1234567 shows as "1 234 567"; the
                ' fulfilment and percentage columns use two decimals, e.g. 75 as "75.00".
                .Format = "# ### ##0"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                ' Each numeric column is hidden unless its matching option is on.
                .Hidden = IIf(PO.ViewTurnoverPlan = True, False, True)
            End With

            With .Columns("Obrat")
                .Header.Caption = "Obrat"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Hidden = IIf(PO.ViewTurnover = True, False, True)
            End With

            With .Columns("PlneniObrat")
                .Header.Caption = "Obrat (plnění)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "#0.00"
                .Hidden = IIf(PO.ViewTurnoverState = True, False, True)
            End With

            With .Columns("PlanMarze")
                .Header.Caption = "Marže (plán)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
                .Hidden = IIf(PO.ViewProfitPlan = True, False, True)
            End With

            With .Columns("Marze")
                .Header.Caption = "Marže"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Hidden = IIf(PO.ViewProfit = True, False, True)
            End With

            With .Columns("PlneniMarze")
                .Header.Caption = "Marže (plnění)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "#0.00"
                .Hidden = IIf(PO.ViewProfitState = True, False, True)
            End With

            With .Columns("MarzePC")
                .Header.Caption = "Marže (%)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "#0.00"
                .Hidden = IIf(PO.ViewProfitPercent = True, False, True)
            End With

        End With

        ' Set on the layout-wide override, so it applies to cells in every band, not only band 0.
        e.Layout.Override.CellAppearance.FontData.SizeInPoints = PO.FontSize

    End Sub

#Region " Options "


    ''' <summary>
    ''' Each read builds a new CC bound to this pane, so PO never returns a cached options object.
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
            Return Me.PaneOptions
        End Get
    End Property

    ''' <summary>
    ''' Options for this pane; Category attributes group the properties, and OnLoadCustom and
    ''' OnSaveCustom persist each one under a key equal to its property name.
    ''' </summary>
    Private Class CC : Inherits IDashboardPaneOptions

        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        <System.ComponentModel.Category("Period selection")> _
        Property MonthsBack As Integer = 0

        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        <System.ComponentModel.Category("Columns")> _
        Public Property ViewProfit As Boolean = False

        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        <System.ComponentModel.Category("Columns")> _
        Property ViewProfitPlan As Boolean = False

        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        <System.ComponentModel.Category("Columns")> _
        Property ViewProfitState As Boolean = False

        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        <System.ComponentModel.Category("Columns")> _
        Property ViewTurnover As Boolean = False

        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        <System.ComponentModel.Category("Columns")> _
        Property ViewTurnoverPlan As Boolean = False

        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        <System.ComponentModel.Category("Columns")> _
        Property ViewTurnoverState As Boolean = False

        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        <System.ComponentModel.Category("Columns")> _
        Property ViewProfitPercent As Boolean = False

        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        <System.ComponentModel.Category("Data")> _
        Property ViewGoods As Boolean = False

        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        <System.ComponentModel.Category("Data")> _
        Property ViewServices As Boolean = False

        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        <System.ComponentModel.Category("Data")> _
        Property ViewTurnoverBy As BI.CompanyBussinesInfo.TurnoverTypes = BI.CompanyBussinesInfo.TurnoverTypes.InvoicesSold

        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        <System.ComponentModel.Category("Data")> _
        Property PartnerSummaryType As BI.CompanyBussinesInfo.TurnoverSalessmannType = 0

        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        <System.ComponentModel.Category("Layout")> _
        Property FontSize As Integer = 10

        ''' <summary>
        ''' OwnerPane links the options to the pane they configure.
        ''' </summary>
        Public Sub New(ByVal Pane As IDashboardPane)
            Me.OwnerPane = Pane
        End Sub
        ''' <summary>
        ''' These fallbacks apply when a key has no stored value and differ from the property
        ''' initializers: most column and data flags fall back to True, ViewProfitPercent to False.
        ''' </summary>
        Public Overrides Sub OnLoadCustom()
            MonthsBack = GetValueInteger("MonthsBack", 0)
            ViewProfit = GetValueBoolean("ViewProfit", True)
            ViewProfitPlan = GetValueBoolean("ViewProfitPlan", True)
            ViewProfitState = GetValueBoolean("ViewProfitState", True)
            ViewTurnover = GetValueBoolean("ViewTurnover", True)
            ViewTurnoverPlan = GetValueBoolean("ViewTurnoverPlan", True)
            ViewTurnoverState = GetValueBoolean("ViewTurnoverState", True)
            ViewProfitPercent = GetValueBoolean("ViewProfitPercent", False)
            ViewGoods = GetValueBoolean("ViewGoods", True)
            ViewServices = GetValueBoolean("ViewServices", True)
            FontSize = GetValueInteger("FontSize", 10)
            ' The enum is stored as an integer and converted back here, with InvoicesSold as the
            ' fallback.
            ViewTurnoverBy = GetValueInteger("ViewTurnoverBy", BI.CompanyBussinesInfo.TurnoverTypes.InvoicesSold)
            PartnerSummaryType = GetValueInteger("PartnerSummaryType", 0)
        End Sub
        ''' <summary>
        ''' Keys must stay identical to those read in OnLoadCustom, or saved values will not be
        ''' found on load.
        ''' </summary>
        Public Overrides Sub OnSaveCustom()
            SaveValueInteger("MonthsBack", MonthsBack)
            SaveValueBoolean("ViewProfit", ViewProfit)
            SaveValueBoolean("ViewProfitPlan", ViewProfitPlan)
            SaveValueBoolean("ViewProfitState", ViewProfitState)
            SaveValueBoolean("ViewTurnover", ViewTurnover)
            SaveValueBoolean("ViewTurnoverPlan", ViewTurnoverPlan)
            SaveValueBoolean("ViewTurnoverState", ViewTurnoverState)
            SaveValueBoolean("ViewProfitPercent", ViewProfitPercent)
            SaveValueBoolean("ViewGoods", ViewGoods)
            SaveValueBoolean("ViewServices", ViewServices)
            SaveValueInteger("FontSize", FontSize)
            SaveValueInteger("ViewTurnoverBy", ViewTurnoverBy)
            SaveValueInteger("PartnerSummaryType", PartnerSummaryType)
        End Sub


    End Class

#End Region


End Class
