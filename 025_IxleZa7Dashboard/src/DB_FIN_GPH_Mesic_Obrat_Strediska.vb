' Loads turnover per branch group for one month on a background worker and shows it as up to two
' Infragistics charts: goods on UC1 and services on UC2. InitPane raises load start, which hides
' both charts, and then starts the worker. bg_DoWork builds a DataSet holding a "Zbozi" and/or
' "Sluzby" table, depending on the options. The completion handler binds each enabled chart to its
' table and raises load end, which sets chart visibility and the layout column count. It starts
' the load again if an enabled chart has no table. The options live in the nested CC class, which
' persists them under fixed keys and is read through PO.
Imports System.ComponentModel
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.NETCore.BI

''' <summary>
''' Grafické zobrazení obratu za strediska
''' </summary>
Public Class DB_FIN_GPH_Mesic_Obrat_Strediska
    Inherits IDashboardPane

#Region "Pane stuff"

#Region "Refresh"

    ''' <summary>
    ''' A refresh goes through InitPane, so a refresh arriving during a running load is dropped by
    ''' the same busy guard.
    ''' </summary>
    Public Overrides Sub RefreshPane()
        InitPane()
    End Sub

    Public Overrides ReadOnly Property SupportRefresh() As Boolean
        Get
            Return True
        End Get
    End Property
#End Region

#Region "Initialization"

    ''' <summary>
    ''' Inicializace DB panelu
    ''' </summary>
    Public Overrides Sub InitPane()

        ' A refresh requested while a load is running is dropped; the completion handler starts a
        ' new load when a chart enabled during that load has no table.
        If bg.IsBusy Then Exit Sub
        ' The OnLoadStart handler below runs here and hides both charts before the worker starts.
        MyBase.RaiseOnLoadStart()
        bg.RunWorkerAsync()

    End Sub

    ''' <summary>
    ''' Nacteni dat
    ''' </summary>
    Private Sub bg_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork

        ' Only tables for charts enabled when the worker read the options are added, so the table
        ' names record which charts this result can fill; the completion handler checks them.
        Dim ChartData As New DataSet

        Dim ZboziTable As New DataTable("Zbozi")
        ZboziTable.Columns.Add("Popis")
        ZboziTable.Columns.Add("Obrat", GetType(Decimal))

        Dim SluzbyTable As New DataTable("Sluzby")
        SluzbyTable.Columns.Add("Popis")
        SluzbyTable.Columns.Add("Obrat", GetType(Decimal))


        '' Page options promene
        ' bool pro urceni, zda se ma zobrazit zbozi
        Dim ViewGoods As Boolean = PO.ViewGoods
        ' bool pro urceni, zda se ma zobrazit sluzby
        Dim ViewServices As Boolean = PO.ViewServices

        '' Nastaveni promenych pro fill
        Dim ViewDate As Date = Now.AddMonths(PO.MonthsBack * -1)
        ' Mena
        Dim Mena As String = WorldRegions.Currency.Currency.Zkratka

        ' aktualni pohledovy mesic na ktery je strankam nastaven
        Dim CurrentMonth As Integer = ViewDate.Month
        ' ViewDate is now moved back PO.MonthsBack months, and AddMonths rolls the year:
        ' MonthsBack 3 read in month 2 gives month 11 of the previous year, which both turnover
        ' objects below receive.
        Dim CurrentYear As Integer = ViewDate.Year
        Dim CurrentDay As Integer = ViewDate.Day

        '' Vypocitani celkoveho poctu mesicu co se musi nacist podle nastavenoj delky datasetu
        Dim MonthSize As Integer = 15

        '' Instancovani pomocne tridy pro zatriedeni faktur podle datovanych polozek a reportovani hotovych vysledku
        '' Hotove soubhrny obratove vysledky je mozno nacist v tabulkach/datasetech
        Dim CIV As New CompanyBussinesInfo(CurrentYear, CurrentMonth, PO.ViewTurnoverBy)
        ' Services always use gross sales turnover, while the goods side follows
        ' PO.ViewTurnoverBy; both objects are built whether or not their chart is enabled.
        Dim CIVSluzby As New CompanyBussinesInfo(CurrentYear, CurrentMonth, CompanyBussinesInfo.TurnoverTypes.SalesInfo_GrossTurnover)

        If ViewGoods Then
            ' Info is keyed by branch, grouped as PO.BranchGroupMode selects; each key becomes one
            ' row, so one chart item, labelled with the branch name.
            Dim Info = CIV.BranchTurnover(PO.BranchGroupMode)

            For Each branch In Info.Keys
                Dim BranchInfo = Info(branch)
                Dim Plan = CompanyPlans.MonthPlan(CurrentYear, CurrentMonth, branch)
                Dim Row = ZboziTable.Rows.Add()
                Row("Popis") = Strediska.Stredisko.Nazev(branch, True)
                Row("Obrat") = BranchInfo.Turnover
            Next

            ChartData.Tables.Add(ZboziTable)

        End If

        If ViewServices Then
            Dim Info = CIVSluzby.BranchTurnover(PO.BranchGroupMode)

            For Each branch In Info.Keys
                Dim BranchInfo = Info(branch)
                Dim Plan = CompanyPlans.MonthPlan(CurrentYear, CurrentMonth, branch)
                Dim Row = SluzbyTable.Rows.Add()
                Row("Popis") = Strediska.Stredisko.Nazev(branch, True)
                Row("Obrat") = BranchInfo.Turnover
            Next

            ChartData.Tables.Add(SluzbyTable)

        End If

        ' DoWork touches no control; the DataSet reaches the UI only through e.Result in the
        ' completion handler.
        e.Result = ChartData

    End Sub

    ''' <summary>
    ''' WithEvents lets the Handles clauses attach DoWork and RunWorkerCompleted; DoWork runs on a
    ''' thread-pool thread, and completion is raised back on the UI thread when the worker is
    ''' started from it.
    ''' </summary>
    Private WithEvents bg As New System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Zobrazeni dat
    ''' </summary>
    Private Sub bg_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        ' Reload is set only after the disposal check succeeds, so an early exit or an exception
        ' never restarts loading.
        Dim Reload As Boolean = False
        Try
            ' Exit Sub inside Try still runs the Finally block, so load end is raised here too.
            If IsDisposed Then Exit Sub

            ' A chart enabled while the worker ran has no table in the result, so the load is
            ' repeated with the current options.
            Reload = (PO.ViewGoods AndAlso Not DirectCast(e.Result, DataSet).Tables.Contains("Zbozi")) OrElse
                     (PO.ViewServices AndAlso Not DirectCast(e.Result, DataSet).Tables.Contains("Sluzby"))

            ' When Reload is True, neither chart is rebound, even one whose table exists; the
            ' repeated load fills both.
            If PO.ViewGoods AndAlso Not Reload Then
                UC1.ChartType = PO.ChartType
                UC1.Legend.DataAssociation = Infragistics.UltraChart.Shared.Styles.ChartTypeData.ItemLabels
                UC1.Legend.Location = Infragistics.UltraChart.Shared.Styles.LegendLocation.Right
                UC1.Legend.BorderStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
                UC1.Legend.BorderThickness = 0
                UC1.Tooltips.Format = Infragistics.UltraChart.Shared.Styles.TooltipStyle.LabelPlusDataValue
                UC1.Legend.SpanPercentage = 30
                UC1.Legend.Visible = PO.ShowLegend
                UC1.TitleTop.Visible = True
                UC1.TitleTop.Text = "Obrat - ZBOŽÍ"
                ' The table exists here, because a missing "Zbozi" table with ViewGoods set would
                ' have made Reload True.
                UC1.DataSource = DirectCast(e.Result, DataSet).Tables("Zbozi")
                UC1.BorderStyle = BorderStyle.None
                UC1.DataBind()
            End If

            If PO.ViewServices AndAlso Not Reload Then
                UC2.ChartType = PO.ChartType
                UC2.Legend.DataAssociation = Infragistics.UltraChart.Shared.Styles.ChartTypeData.ItemLabels
                UC2.Legend.Location = Infragistics.UltraChart.Shared.Styles.LegendLocation.Right
                UC2.Legend.BorderStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
                UC2.Legend.BorderThickness = 0
                UC2.Tooltips.Format = Infragistics.UltraChart.Shared.Styles.TooltipStyle.LabelPlusDataValue
                UC2.Legend.SpanPercentage = 30
                UC2.Legend.Visible = PO.ShowLegend
                UC2.TitleTop.Visible = True
                UC2.TitleTop.Text = "Obrat - SLUŽBY"
                ' As for UC1, a missing "Sluzby" table with ViewServices set would have made
                ' Reload True, so this lookup finds the table.
                UC2.DataSource = DirectCast(e.Result, DataSet).Tables("Sluzby")
                UC2.BorderStyle = BorderStyle.None
                UC2.DataBind()
            End If

        Catch ex As Exception
            ' If DoWork threw, reading e.Result raises an exception that lands here with Reload
            ' still False, so the error is reported once without a retry.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Load end is raised before any restart, so the OnLoadEnd handler applies visibility
            ' and layout from the current options; InitPane then raises load start and hides the
            ' charts again.
            RaiseOnLoadEnd()
            ' The worker is no longer busy when its completion handler runs, so this call is not
            ' dropped by the busy guard.
            If Reload Then InitPane()
        End Try

    End Sub

    Private Sub DB_FIN_GPH_Mesic_Obrat_Strediska_AutoRefresh() Handles Me.AutoRefresh

    End Sub
    ''' <summary>
    ''' Zobrazeni panelu
    ''' </summary>
    Private Sub DB_FIN_GPH_Mesic_Obrat_Strediska_OnLoadEnd() Handles Me.OnLoadEnd

        ' Nastavení podle Page Options
        UC1.Visible = PO.ViewGoods
        ' Visibility follows the options at load end, and only an enabled chart is shown again
        ' after OnLoadStart hid it.
        UC2.Visible = PO.ViewServices

        ' Nastavení podle Page Options
        If PO.ViewGoods And PO.ViewServices Then
            ' The column count tracks the number of enabled charts: both give 2, one gives 1, none
            ' gives 0.
            TableLayoutPanel1.ColumnCount = 2
        ElseIf PO.ViewGoods And PO.ViewServices = False Then
            TableLayoutPanel1.ColumnCount = 1
        ElseIf PO.ViewGoods = False And PO.ViewServices Then
            TableLayoutPanel1.ColumnCount = 1
        Else
            TableLayoutPanel1.ColumnCount = 0
        End If

    End Sub

    Private Sub DB_FIN_GPH_Mesic_Obrat_Strediska_OnLoadStart() Handles Me.OnLoadStart
        UC1.Visible = False
        UC2.Visible = False
    End Sub

#End Region

#Region "Page options"

    Public Overrides ReadOnly Property PaneOptions() As IDashboardPaneOptions
        Get
            ' Every read of PaneOptions, including each PO access, constructs a new CC bound to
            ' this pane instead of returning a stored instance.
            Return New CC(Me)
        End Get
    End Property

    Public Overrides ReadOnly Property PaneOptionsSupported() As Boolean
        Get
            Return True
        End Get
    End Property

    Private Class CC
        Inherits IDashboardPaneOptions

        Public Sub New(ByVal Pane As IDashboardPane)
            OwnerPane = Pane
        End Sub

#Region "On Save/Load custom"

        Public Overrides Sub OnLoadCustom()
            ' Each key read here is written under the same name in OnSaveCustom, so a rename must
            ' change both; enum options are stored as integers.
            MonthsBack = GetValueInteger("MonthsBack", 0)
            ChartType = GetValueInteger("ChartType", CType(20, Infragistics.UltraChart.Shared.Styles.ChartType))
            ViewGoods = GetValueBoolean("ViewGoods", True)
            ViewServices = GetValueBoolean("ViewServices", True)
            BranchGroupMode = GetValueInteger("BranchGroupMode", CompanyBussinesInfo.BranchGroupMode.Oblasti)
            FontSize = GetValueInteger("FontSize", 10)
            ViewTurnoverBy = GetValueInteger("ViewTurnoverBy", CompanyBussinesInfo.TurnoverTypes.Selbelix)
            ShowLegend = GetValueBoolean("ShowLegend", True)
        End Sub

        Public Overrides Sub OnSaveCustom()
            SaveValueInteger("MonthsBack", MonthsBack)
            SaveValueInteger("ChartType", ChartType)
            SaveValueBoolean("ViewGoods", ViewGoods)
            SaveValueBoolean("ViewServices", ViewServices)
            SaveValueInteger("BranchGroupMode", BranchGroupMode)
            SaveValueInteger("FontSize", FontSize)
            SaveValueInteger("ViewTurnoverBy", ViewTurnoverBy)
            SaveValueBoolean("ShowLegend", ShowLegend)
        End Sub

#End Region

#Region "Options"

#Region "Období"

        ''' <summary>
        ''' bg_DoWork subtracts this from the current date, so 0 shows the current month; Category
        ''' only groups the option in a property grid.
        ''' </summary>
        <DisplayName("")>
        <Description("")>
        <Category("Period selection")> Public Property MonthsBack As Integer = 0

#End Region

#Region "Chart type"

        <DisplayName("")>
        <Description("")>
        <Category("Chart")> Public Property ChartType As Infragistics.UltraChart.Shared.Styles.ChartType = CType(20, Infragistics.UltraChart.Shared.Styles.ChartType)

#End Region

#Region "Goods"

        ''' <summary>
        ''' Decides whether the worker builds the "Zbozi" table and whether UC1 is bound and shown.
        ''' </summary>
        <DisplayName("")>
        <Description("")>
        <Category("Data")> Public Property ViewGoods As Boolean = False

#End Region

#Region "Services"

        ''' <summary>
        ''' Decides whether the worker builds the "Sluzby" table and whether UC2 is bound and shown.
        ''' </summary>
        <DisplayName("")>
        <Description("")>
        <Category("Data")> Public Property ViewServices As Boolean = False

#End Region

#Region "Branch Group Mode"

        ''' <summary>
        ''' Passed to BranchTurnover, it decides which branches are grouped into one chart item for
        ''' both charts.
        ''' </summary>
        <DisplayName("")>
        <Description("")>
        <Category("Data")> Public Property BranchGroupMode As CompanyBussinesInfo.BranchGroupMode = CompanyBussinesInfo.BranchGroupMode.Oblasti

#End Region

#Region "View by"

        ''' <summary>
        ''' Affects only the goods chart; the services side always uses gross sales turnover.
        ''' </summary>
        <DisplayName("")>
        <Description("")>
        <Category("Data")> Public Property ViewTurnoverBy As CompanyBussinesInfo.TurnoverTypes = CompanyBussinesInfo.TurnoverTypes.Selbelix

#End Region

#Region "Velikost písma"

        <DisplayName("")>
        <Description("")>
        <Category("Layout")> Public Property FontSize As Integer = 10

#End Region

#Region "Show legend"

        ''' <summary>
        ''' Applied to the legend visibility of both charts each time they are bound.
        ''' </summary>
        <DisplayName("")>
        <Description("")>
        <Category("Layout")> Public Property ShowLegend As Boolean = True

#End Region

#End Region

    End Class

    Private ReadOnly Property PO As CC
        Get
            ' The cast always succeeds because PaneOptions returns a CC; since each access builds
            ' a new instance, every PO read goes through a fresh options object.
            Return DirectCast(PaneOptions, CC)
        End Get
    End Property

#End Region

#End Region

End Class
