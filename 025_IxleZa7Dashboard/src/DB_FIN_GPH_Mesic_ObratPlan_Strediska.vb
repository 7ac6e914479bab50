' Dashboard pane that charts, for one month picked by an offset back from today, each entry
' returned by BranchTurnover with its actual turnover or profit beside the matching plan figure.
' InitPane starts a BackgroundWorker, and its DoWork builds a one-table DataSet away from the UI
' thread. RunWorkerCompleted then applies the chart settings and binds that table to UC1. The
' nested CC class holds every setting and is reached through PO, from the worker thread and from
' the UI thread. Load start and end events hide UC1 while the worker runs and show it again
' afterwards.
Imports Ixleza.Controls
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Core.Graphics
Imports Infragistics.UltraChart.Resources
Imports Infragistics.Win.UltraWinChart
Imports Core.NETCore.BI
Imports Core.NETCore.BI.CompanyBussinesInfo

Public Class DB_FIN_GPH_Mesic_ObratPlan_Strediska
    Inherits IDashboardPane


    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Refresh goes through InitPane, so it uses the same busy check and load events as the first
    ''' load.
    ''' </summary>
    Public Overrides Sub RefreshPane()
        InitPane()
    End Sub
    Public Overrides ReadOnly Property SupportRefresh As Boolean
        Get
            Return True
        End Get

    End Property

    Private WithEvents bg As New System.ComponentModel.BackgroundWorker()

    Public Overrides Sub InitPane()
        ' A request that arrives while the worker is still running is dropped, not queued, and
        ' OnLoadStart is raised only when work really starts.
        If Not bg.IsBusy Then
            RaiseOnLoadStart()
            bg.RunWorkerAsync()
        End If

    End Sub

    Private Sub bg_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        Dim DS As New DataSet

        Dim DT As New DataTable("Zbozi")
        DT.Columns.Add("Popis")
        ' ShowProfit decides which actual-value column exists. The same flag later picks which
        ' fields fill the row and which title is shown, so these three places must stay in step.
        If Not PO.ShowProfit Then
            DT.Columns.Add("Obrat", GetType(Decimal))
        Else
            DT.Columns.Add("Marze", GetType(Decimal))
        End If
        DT.Columns.Add("Plan", GetType(Decimal))

        Dim Zkr = Core.NETCore.WorldRegions.Currency.Currency.Zkratka
        ' The date is moved back by whole months, and only its year and month are used. With today
        ' in month 3 and MonthsBack 2, Rok stays the same and Mesic becomes 1. With MonthsBack 3,
        ' Mesic becomes 12 of the previous year.
        Dim Datum As DateTime = DateAdd(DateInterval.Month, PO.MonthsBack * -1, Date.Now)
        Dim Rok As Integer = Datum.Year
        Dim Mesic As Integer = Datum.Month
        Dim datum2 As Integer = Datum.Day
        Dim sirka As Integer = 15
        Dim Obrat As Core.NETCore.BI.CompanyBussinesInfo = New Core.NETCore.BI.CompanyBussinesInfo(Rok, Mesic, PO.ViewTurnoverBy)
        Dim data As CompanyBussinesInfo.TurnoverInfo
        Dim col As SortedList(Of Integer, CompanyBussinesInfo.TurnoverInfo)
        Dim p As CompanyPlans.CompanyPlanItem
        Dim DR As DataRow

        Dim screc As Integer

        ' The list is a SortedList, so rows are added in ascending key order. An empty list gives
        ' a table with no rows, which is still bound.
        col = Obrat.BranchTurnover(PO.BranchGroupMode)
        For Each stc In col.Keys
            screc = stc
            data = col.Item(screc)
            ' The plan is looked up for the same year, month and key as the actual figure, so each
            ' row pairs like with like.
            p = CompanyPlans.MonthPlan(Rok, Mesic, screc)
            DR = DT.Rows.Add()
            DR("Popis") = Core.NETCore.Strediska.Stredisko.Nazev(screc, True)
            If Not PO.ShowProfit Then
                DR("Obrat") = data.Turnover
                DR("Plan") = p.Turnover
            Else
                DR("Marze") = data.Profit
                DR("Plan") = p.Profit
            End If

        Next

        DS.Tables.Add(DT)
        e.Result = DS
    End Sub

    ''' <summary>
    ''' Reading e.Result throws if DoWork failed. The Catch below then reports that error, and
    ''' Finally still raises OnLoadEnd so UC1 becomes visible again.
    ''' </summary>
    Private Sub bg_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        Try
            ' If the pane was disposed while the worker ran, nothing is bound, but the load-end
            ' event still fires.
            If Not Me.IsDisposed Then
                UC1.ChartType = PO.ChartType
                UC1.Legend.DataAssociation = ChartTypeData.ChartAndLegend
                UC1.Legend.Location = LegendLocation.Top
                UC1.Legend.BorderStyle = LineDrawStyle.DashDot
                UC1.Legend.BorderThickness = 0
                UC1.Tooltips.Format = TooltipStyle.DataValue_Item
                UC1.Legend.SpanPercentage = 30

                UC1.Legend.Visible = PO.ShowLegend
                UC1.TitleTop.Visible = True
                If Not PO.ShowProfit Then
                    UC1.TitleTop.Text = "Obrat - ZBOŽÍ"
                Else
                    UC1.TitleTop.Text = "Marže - ZBOŽÍ"
                End If

                UC1.DataSource = CType(e.Result, DataSet).Tables("Zbozi")
                UC1.BorderStyle = BorderStyle.None
                UC1.DataBind()


            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            RaiseOnLoadEnd()
        End Try

    End Sub

    Private Sub DB_FIN_GPH_Mesic_Obrat_Strediska_AutoRefresh() Handles MyClass.AutoRefresh


    End Sub

    ''' <summary>
    ''' These two handlers form a pair: UC1 is hidden at load start and shown at load end, whether
    ''' binding worked or not.
    ''' </summary>
    Private Sub DB_FIN_GPH_Mesic_Obrat_Strediska_OnLoadEnd() Handles MyClass.OnLoadEnd
        UC1.Visible = True
    End Sub

    Private Sub DB_FIN_GPH_Mesic_Obrat_Strediska_OnLoadStart() Handles MyClass.OnLoadStart
        UC1.Visible = False
    End Sub


    ''' <summary>
    ''' Each read of this property, and so each use of PO, constructs a new CC for this pane.
    ''' </summary>
    Public Overrides ReadOnly Property PaneOptions As IDashboardPaneOptions
        Get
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
            Return CType(Me.PaneOptions, CC)
        End Get

    End Property
    ''' <summary>
    ''' CC holds the pane's user settings. OnLoadCustom and OnSaveCustom must use the same keys, and
    ''' the load defaults match the property initialisers. A new setting therefore needs an entry in
    ''' both methods.
    ''' </summary>
    Private Class CC
        Inherits IDashboardPaneOptions

        Public Sub New(ByVal Pane As IDashboardPane)
            OwnerPane = Pane
        End Sub
        Public Overrides Sub OnLoadCustom()
            MonthsBack = GetValueInteger("MonthsBack", 0)
            ' The stored value is an integer and is cast to the chart-type enum. The default of 20
            ' matches the ChartType property initialiser.
            ChartType = GetValueInteger("ChartType", 20)
            BranchGroupMode = GetValueInteger("BranchGroupMode", CompanyBussinesInfo.BranchGroupMode.BusArea)
            ShowProfit = GetValueBoolean("ShowProfit", False)
            FontSize = GetValueInteger("FontSize", 10)
            ViewTurnoverBy = GetValueInteger("ViewTurnoverBy", CompanyBussinesInfo.TurnoverTypes.Branches)
            ShowLegend = GetValueBoolean("ShowLegend", True)
        End Sub
        Public Overrides Sub OnSaveCustom()
            SaveValueInteger("MonthsBack", MonthsBack)
            SaveValueInteger("ChartType", ChartType)
            SaveValueInteger("BranchGroupMode", BranchGroupMode)
            SaveValueBoolean("ShowProfit", ShowProfit)
            SaveValueInteger("FontSize", FontSize)
            SaveValueInteger("ViewTurnoverBy", ViewTurnoverBy)
            SaveValueBoolean("ShowLegend", ShowLegend)

        End Sub

        <System.ComponentModel.DisplayName("")> <System.ComponentModel.Category("Period selection")> <System.ComponentModel.Description("")> Public Property MonthsBack As Integer = 0
        <System.ComponentModel.Description("")> <System.ComponentModel.DisplayName("")> <System.ComponentModel.Category("Chart")> Public Property ChartType As Infragistics.UltraChart.Shared.Styles.ChartType = CType(20, Infragistics.UltraChart.Shared.Styles.ChartType)
        <System.ComponentModel.Category("Data")> <System.ComponentModel.DisplayName("")> <System.ComponentModel.Description("")> Public Property BranchGroupMode As Core.NETCore.BI.CompanyBussinesInfo.BranchGroupMode = BranchGroupMode.BusArea
        <System.ComponentModel.DisplayName("")> <System.ComponentModel.Description("")> <System.ComponentModel.Category("Data")> Public Property ViewTurnoverBy As Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes = TurnoverTypes.Branches
        <System.ComponentModel.DisplayName("")> <System.ComponentModel.Category("Layout")> <System.ComponentModel.Description("")> Public Property ShowProfit As Boolean = False
        <System.ComponentModel.Category("Layout")> <System.ComponentModel.Description("")> <System.ComponentModel.DisplayName("")> Public Property FontSize As Integer = 10
        <System.ComponentModel.Description("")> <System.ComponentModel.DisplayName("")> <System.ComponentModel.Category("Layout")> Public Property ShowLegend As Boolean = True
    End Class

End Class
