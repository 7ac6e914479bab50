' Builds a per-salesman table of one month's turnover and margin against plan for the current
' session's branch, split into goods and services, and shows it as a grouped grid on a dashboard
' pane. InitPane, which RefreshPane also calls, starts a BackgroundWorker. bg_DoWork reads the
' options through PO, queries CompanyBussinesInfo and CompanyPlans, and hands a DataTable back as
' the worker result. bg_RunWorkerCompleted binds that table to the grid and closes the loading
' state. The grid's InitializeLayout handler hides, captions and formats columns from the same
' options, which the nested class CC loads and saves by string key.
Imports Core.NETCore.Linq
Imports Core.Utils
Imports Core.NETCore.Language
Imports Core.Reporting
Imports Core.NETCore.BI
Imports Core.NETCore.UI

Public Class DB_FIN_Mesic_ObratMarzePlan_Stredisko_Obchodnici
    Inherits IDashboardPane

    Public Overrides Sub RefreshPane()
        InitPane()
    End Sub

    Public Overrides ReadOnly Property SupportRefresh As Boolean
        Get
            Return True
        End Get
    End Property

    Private WithEvents bg As New System.ComponentModel.BackgroundWorker

    Public Overrides Sub InitPane()
        ' RunWorkerAsync throws if the worker is already running, so a refresh during a load is
        ' ignored. RaiseOnLoadStart is raised only when a run really starts, which keeps it paired
        ' with the RaiseOnLoadEnd in the completed handler's Finally.
        If Not bg.IsBusy Then
            bg.RunWorkerAsync()
            RaiseOnLoadStart()
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread and touches no controls; all of its output travels through
    ''' e.Result. Column names added here must match the names the completed and InitializeLayout
    ''' handlers look up.
    ''' </summary>
    Private Sub bg_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        Dim lDT As New DataTable

        'Sloupce v DT
        lDT.Columns.Add("TypObdobi")
        lDT.Columns.Add("Obdobi")
        lDT.Columns.Add("DruhObratu")
        lDT.Columns.Add("PodDruhObratu")
        lDT.Columns.Add("Popis")
        lDT.Columns.Add("PlanObrat", GetType(Decimal))
        lDT.Columns.Add("Obrat", GetType(Decimal))
        lDT.Columns.Add("PlneniObrat", GetType(Decimal))
        lDT.Columns.Add("PlanMarze", GetType(Decimal))
        lDT.Columns.Add("Marze", GetType(Decimal))
        lDT.Columns.Add("PlneniMarze", GetType(Decimal))
        lDT.Columns.Add("Mena")


        ' MonthsBack counts whole months back from today, and only the year and month of the
        ' result are used below. For example, 0 reports the current month and 2 reports the month
        ' two before it. AddMonths clamps the day when the target month is shorter.
        Dim lDatOd As Date = Now.AddMonths(PO.MonthsBack * -1)
        Dim lCurrenc As String = Core.NETCore.WorldRegions.Currency.Currency.Zkratka


        'Info
        Dim lCBI As New CompanyBussinesInfo(lDatOd.Year, lDatOd.Month, PO.ViewTurnoverBy)
        ' The services query is always built for ServiceRepairs, whatever ViewTurnoverBy says. The
        ' goods query follows the option. Both objects are created even if their section is
        ' switched off.
        Dim lCBSR As New CompanyBussinesInfo(lDatOd.Year, lDatOd.Month, CompanyBussinesInfo.TurnoverTypes.ServiceRepairs)

        'Variables
        Dim iTI As CompanyBussinesInfo.TurnoverInfo
        Dim iTS As SortedList(Of Integer, CompanyBussinesInfo.TurnoverInfo)
        Dim iPlan As CompanyPlans.CompanyPlanItem
        Dim lNazevTyp As String = "Aktuální rok"
        Dim lNazevPer As String = "Aktuální měsíc"
        Dim lNazevTod As String = "Dnes"
        Dim iYear As Integer = lDatOd.Year
        Dim iMonth As Integer = lDatOd.Month
        Dim iDay As Integer = lDatOd.Day

        '*** Zboží
        If PO.ViewGoods Then
            ' Keys are salesman ids for the session's branch, and the SortedList returns them in
            ' ascending id order, giving one row per salesman. The plan is then fetched for the
            ' same year, month and id.
            iTS = lCBI.SalesmanTurnoverByBranch(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, PO.PartnerSummaryType)
            For Each iSal As Integer In iTS.Keys
                iTI = iTS.Item(iSal)
                iPlan = CompanyPlans.MonthPlanSalesman(iYear, iMonth, iSal)

                Dim lRW = lDT.Rows.Add

                lRW("TypObdobi") = lNazevPer
                ' Month is zero-padded to two digits, so month 3 gives "03" after the year and the
                ' dot.
                lRW("Obdobi") = iYear & "." & Format(iMonth, "#00")
                lRW("DruhObratu") = "Podle obchodníků"
                lRW("PodDruhObratu") = "Zboží"
                ' Row description is the user name looked up for the salesman id, with "(ostatní)"
                ' passed as the alternative text.
                lRW("Popis") = Core.NETCore.Users.User.JmenoUzivatele(iSal, "(ostatní)")

                ' A plan of zero or less is stored as DBNull, so the cell stays empty instead of
                ' showing 0, and the fulfilment columns follow the same rule.
                lRW("PlanObrat") = IIf(iPlan.Turnover > 0, iPlan.Turnover, DBNull.Value)
                lRW("Obrat") = iTI.Turnover
                lRW("PlanMarze") = IIf(iPlan.Profit > 0, iPlan.Profit, DBNull.Value)
                lRW("Marze") = iTI.Profit
                ' Fulfilment is a percentage of plan: with a plan of 200000 and turnover of
                ' 150000, 100 / 200000 * 150000 gives 75.
                lRW("PlneniObrat") = IIf(iPlan.Turnover > 0, 100 / iPlan.Turnover * iTI.Turnover, DBNull.Value)
                lRW("PlneniMarze") = IIf(iPlan.Profit > 0, 100 / iPlan.Profit * iTI.Profit, DBNull.Value)

                lRW("Mena") = lCurrenc
            Next
        End If

        '*** Služby
        If PO.ViewServices Then
            iTS = lCBSR.SalesmanTurnoverByBranch(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, PO.PartnerSummaryType)
            For Each iSal As Integer In iTS.Keys
                iTI = iTS.Item(iSal)
                iPlan = CompanyPlans.MonthPlanSalesman(iYear, iMonth, iSal)

                Dim lRW = lDT.Rows.Add

                lRW("TypObdobi") = lNazevPer
                lRW("Obdobi") = iYear & "." & Format(iMonth, "#00")
                lRW("DruhObratu") = "Podle obchodníků"
                lRW("PodDruhObratu") = "Služby"
                lRW("Popis") = Core.NETCore.Users.User.JmenoUzivatele(iSal, "(ostatní)")

                ' Service rows compare against the plan's TurnOverServices figure. Margin, margin
                ' plan and margin fulfilment are left as DBNull because no margin figures are
                ' written for services.
                lRW("PlanObrat") = IIf(iPlan.TurnOverServices > 0, iPlan.TurnOverServices, DBNull.Value)
                lRW("Obrat") = iTI.Turnover
                lRW("PlanMarze") = DBNull.Value
                lRW("Marze") = DBNull.Value
                lRW("PlneniObrat") = IIf(iPlan.TurnOverServices > 0, 100 / iPlan.TurnOverServices * iTI.Turnover, DBNull.Value)
                lRW("PlneniMarze") = DBNull.Value

                lRW("Mena") = lCurrenc
            Next
        End If

        ' If DoWork throws, BackgroundWorker stores the exception, and reading e.Result in the
        ' completed handler rethrows it. That case lands in the Catch there.
        e.Result = lDT
    End Sub

    ''' <summary>
    ''' Runs after DoWork finishes and sets the grid's layout. The Finally raises RaiseOnLoadEnd on
    ''' both success and failure, so the loading state started in InitPane always ends.
    ''' </summary>
    Private Sub bg_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        Try
            ' Setting DataSource raises the grid's InitializeLayout, so column visibility and
            ' formats are applied before the grouping set below.
            IxleZaGrid1.DataSource = e.Result
            IxleZaGrid1.DisplayLayout.Override.GroupByRowInitialExpansionState = Infragistics.Win.UltraWinGrid.GroupByRowInitialExpansionState.Expanded
            IxleZaGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            IxleZaGrid1.DisplayLayout.GroupByBox.Hidden = True
            ' The arguments are descending False and groupBy True, so rows are grouped by
            ' PodDruhObratu into the goods and services sections. With the group-by box hidden and
            ' groups expanded, the user sees this fixed grouping already open.
            IxleZaGrid1.DisplayLayout.Bands(0).SortedColumns.Add(IxleZaGrid1.DisplayLayout.Bands(0).Columns("PodDruhObratu"), False, True)
        Catch ex As Exception : ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            RaiseOnLoadEnd()
        End Try

    End Sub

    ''' <summary>
    ''' Styles only band 0, the single band a flat DataTable produces. It looks up columns by their
    ''' DataTable names, so a renamed column in DoWork must be renamed here too.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        With e.Layout.Bands(0)
            .Override.GroupByRowAppearance.BackColor = Color.FromArgb(245, 245, 245)
            .Override.GroupByRowAppearance.ForeColor = Color.DimGray

            .Override.SelectTypeGroupByRow = Infragistics.Win.UltraWinGrid.SelectType.None
            .Override.GroupByRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            .Override.GroupByRowAppearance.BorderColor = Color.Transparent
            .IndentationGroupByRow = 0

            .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            .ColHeaderLines = 1
            .Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            .Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
            .Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None

            ' These columns are constant for every row or are already shown by the group header,
            ' so they are hidden. Mena is filled in each row but not displayed.
            .Columns("TypObdobi").Hidden = True
            .Columns("Obdobi").Hidden = True
            .Columns("DruhObratu").Hidden = True
            .Columns("Popis").Hidden = False
            .Columns("Mena").Hidden = True

            With .Columns("PodDruhObratu")
                .Header.Caption = "Typ"
            End With

            With .Columns("PlanObrat")
                .Header.Caption = "Obrat (plán)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
                ' Each value column's visibility follows its own option, so the user can hide
                ' plan, actual or fulfilment separately for turnover and margin.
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
                ' Fulfilment values are percentages, so they use two decimals instead of the
                ' whole-number format of the amount columns.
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


        End With

        ' Font size is set on the layout-wide override, so it applies to every cell and not just
        ' band 0.
        e.Layout.Override.CellAppearance.FontData.SizeInPoints = PO.FontSize
    End Sub

#Region "Options"
    Public Overrides ReadOnly Property PaneOptions As IDashboardPaneOptions
        Get
            ' Every read of this property creates a new CC tied to this pane instead of returning
            ' a cached one.
            Return New CC(Me)
        End Get
    End Property

    Public Overrides ReadOnly Property PaneOptionsSupported As Boolean
        Get
            Return True
        End Get
    End Property

    Private ReadOnly Property PO As CC
        Get
            ' Each use of PO goes through PaneOptions and so works on a freshly created CC. DoWork
            ' and InitializeLayout call PO many times, each time on a new instance.
            Return CType(PaneOptions, CC)
        End Get
    End Property

    ''' <summary>
    ''' Holds the pane's user settings as typed properties. OnLoadCustom and OnSaveCustom map each
    ''' one to a string key, and the Category attributes group them for display.
    ''' </summary>
    Private Class CC : Inherits IDashboardPaneOptions

        Public Sub New(ByVal Pane As IDashboardPane)
            MyBase.New()
            OwnerPane = Pane
        End Sub

        ''' <summary>
        ''' The fallback values here apply when a key has not been stored yet: every column and both
        ''' sections shown, the current month, and font size 10. They differ from the property
        ''' initializers below, which are all False.
        ''' </summary>
        Public Overrides Sub OnLoadCustom()
            MonthsBack = GetValueInteger("MonthsBack", 0)

            ViewProfit = GetValueBoolean("ViewProfit", True)
            ViewProfitPlan = GetValueBoolean("ViewProfitPlan", True)
            ViewProfitState = GetValueBoolean("ViewProfitState", True)

            ViewTurnover = GetValueBoolean("ViewTurnover", True)
            ViewTurnoverPlan = GetValueBoolean("ViewTurnoverPlan", True)
            ViewTurnoverState = GetValueBoolean("ViewTurnoverState", True)

            ViewGoods = GetValueBoolean("ViewGoods", True)
            ViewServices = GetValueBoolean("ViewServices", True)

            FontSize = GetValueInteger("FontSize", 10)

            ' Enum options are stored as integers and read back into the enum-typed properties, so
            ' the enum's numeric values must stay stable for saved settings to keep their meaning.
            ViewTurnoverBy = GetValueInteger("ViewTurnoverBy", CompanyBussinesInfo.TurnoverTypes.Goods)
            PartnerSummaryType = GetValueInteger("PartnerSummaryType", CompanyBussinesInfo.TurnoverSalessmannType.SalesSalessman)
        End Sub

        ''' <summary>
        ''' Keys must match those in OnLoadCustom exactly. A key saved under a different name would
        ''' be read back as its default.
        ''' </summary>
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

            SaveValueInteger("FontSize", FontSize)

            SaveValueInteger("ViewTurnoverBy", ViewTurnoverBy)
            SaveValueInteger("PartnerSummaryType", PartnerSummaryType)
        End Sub

        ''' <summary>
        ''' Category groups the options under Period selection, Columns, Data and Layout.
        ''' DisplayName and Description are empty on every option.
        ''' </summary>
        <System.ComponentModel.Description("")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Category("Period selection")> _
        Public Property MonthsBack As Integer = 0


        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        <System.ComponentModel.Category("Columns")> _
        Public Property ViewProfit As Boolean = False

        <System.ComponentModel.Category("Columns")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        Public Property ViewProfitPlan As Boolean = False

        <System.ComponentModel.Category("Columns")> _
        <System.ComponentModel.Description("")> _
        <System.ComponentModel.DisplayName("")> _
        Public Property ViewProfitState As Boolean = False


        <System.ComponentModel.Category("Columns")> _
        <System.ComponentModel.Description("")> _
        <System.ComponentModel.DisplayName("")> _
        Public Property ViewTurnover As Boolean = False

        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Category("Columns")> _
        <System.ComponentModel.Description("")> _
        Public Property ViewTurnoverPlan As Boolean = False

        <System.ComponentModel.Description("")> _
        <System.ComponentModel.Category("Columns")> _
        <System.ComponentModel.DisplayName("")> _
        Public Property ViewTurnoverState As Boolean = False


        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Category("Data")> _
        <System.ComponentModel.Description("")> _
        Public Property ViewGoods As Boolean = False

        <System.ComponentModel.Description("")> _
        <System.ComponentModel.Category("Data")> _
        <System.ComponentModel.DisplayName("")> _
        Public Property ViewServices As Boolean = False


        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        <System.ComponentModel.Category("Data")> _
        Public Property ViewTurnoverBy As Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes = CompanyBussinesInfo.TurnoverTypes.Goods

        <System.ComponentModel.Category("Data")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        Public Property PartnerSummaryType As Core.NETCore.BI.CompanyBussinesInfo.TurnoverSalessmannType = CompanyBussinesInfo.TurnoverSalessmannType.SalesSalessman


        <System.ComponentModel.Category("Layout")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        Public Property FontSize As Integer = 10

    End Class

#End Region

End Class
