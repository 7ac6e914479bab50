' Charts purchase turnover per supplier for a chosen period on a dashboard pane. InitPane starts a
' background worker, which queries supplier turnover, keeps the suppliers that meet the minimum
' turnover, and returns a one-table DataSet. The completion handler then configures the chart and
' binds it on the UI thread. All settings come from the nested options class, read through PO,
' which loads and saves them under named keys. Every accepted run is bracketed by the load-start
' and load-end events, and a request that arrives while the worker is still running is dropped.
Imports Core.NETCore
Imports Core.NETCore.BI
Imports Core.NETCore.BI.Enums
Imports Core.NETCore.UI.ErrorHandler
Imports Core.NETCore.WorldRegions

Public Class DB_WHS_GPH_Nakup_Dodavatele_Mesic
    Inherits IDashboardPane

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Overrides Sub RefreshPane()
        ' Refresh reruns the whole load, so it is subject to the same busy check.
        InitPane()
    End Sub

    Public Overrides ReadOnly Property SupportRefresh() As Boolean
        Get
            Return True
        End Get
    End Property

    Public Overrides ReadOnly Property SupportPrint() As Boolean
        Get
            Return True
        End Get
    End Property

    Private WithEvents bg As New System.ComponentModel.BackgroundWorker

    Public Overrides Sub PrintPane()
        ' Prints whatever the chart currently shows, which may still be the previous result while
        ' a load is in progress.
        UC1.PrintDocument.Print()
    End Sub

    Public Overrides Sub InitPane()

        ' Dropping the call rather than queuing it keeps RunWorkerAsync from throwing on a busy
        ' worker. It also means OnLoadStart is raised only once per run.
        If bg.IsBusy Then Exit Sub

        RaiseOnLoadStart()
        bg.RunWorkerAsync()

    End Sub

    ''' <summary>
    ''' Runs off the UI thread, so it builds only plain data. The chart is touched later in
    ''' RunWorkerCompleted.
    ''' </summary>
    Private Sub bg_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork

        Dim ds As New DataSet
        Dim dt As New DataTable("Zbozi") : dt.Columns.Add("Popis") : dt.Columns.Add("Obrat", GetType(Decimal))
        Dim CurrencyShortName As String
        Dim FYear As Integer
        Dim FMonth As Integer
        Dim FDay As Integer
        Dim CB As CompanyBussinesInfo

        ' Shifts the current time back by MonthsBack months. For example, MonthsBack 2 on 15 March
        ' gives 15 January, so only year and month are taken from it below.
        Dim FromDate As Date = Now.AddMonths(PO.MonthsBack * -1)

        CurrencyShortName = Currency.Currency.Zkratka
        FYear = FromDate.Year
        FMonth = FromDate.Month
        FDay = FromDate.Day

        ' Free selection uses the stored DateFrom and DateTo. Every other period type uses the
        ' single month of FromDate, so MonthsBack 0 means the current month.
        Select Case PO.PeriodType
            Case PeriodSelectionType.FreePeriodSelection : CB = New CompanyBussinesInfo(PO.DateFrom, PO.DateTo, CompanyBussinesInfo.TurnoverTypes.Purchase)
            Case PeriodSelectionType.LastPeriodSelection : CB = New CompanyBussinesInfo(FYear, FMonth, CompanyBussinesInfo.TurnoverTypes.Purchase)
            Case Else : CB = New CompanyBussinesInfo(FYear, FMonth, CompanyBussinesInfo.TurnoverTypes.Purchase)
        End Select

        ' The filter strings are passed through exactly as stored.
        Dim SL As SortedList(Of Integer, CompanyBussinesInfo.SupplierTurnoverInfo) = CB.SupplierTurnover(PO.FilteredInSuppliers, PO.FilteredOutSuppliers)

        ' Values are visited in ascending key order, and that order becomes the row order the
        ' chart binds to.
        For Each R As CompanyBussinesInfo.SupplierTurnoverInfo In SL.Values
            ' The bound is inclusive: with the default 100, a supplier with turnover 100 is shown
            ' and one with 99.99 is left out.
            If R.Turnover >= PO.MinimumTurnover Then
                Dim Row As DataRow = dt.Rows.Add
                Row("Popis") = R.SupplierShortName & " - " & R.SupplierName
                Row("Obrat") = R.Turnover
            End If
        Next

        ds.Tables.Add(dt)
        ' The completion handler reads this DataSet back and looks the table up by the name
        ' "Zbozi".
        e.Result = ds

    End Sub

    Private Sub bg_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted

        ' If DoWork threw, reading e.Result raises an exception, which is caught here and passed
        ' to HandleErr.
        Try


            UC1.ChartType = Me.PO.ChartType
            ' Slices below this percentage are merged into one "others" slice whose label shows
            ' the threshold. With the default 1, the label reads "Ostatní (<1 %)".
            UC1.PieChart.OthersCategoryPercent = CDbl(PO.MinimumNonOtherPercent)
            UC1.PieChart.OthersCategoryText = "Ostatní (<" & PO.MinimumNonOtherPercent & " %)"
            UC1.DoughnutChart.OthersCategoryPercent = CDbl(PO.MinimumNonOtherPercent)
            UC1.DoughnutChart.OthersCategoryText = "Ostatní (<" & PO.MinimumNonOtherPercent & " %)"
            ' Associates the legend with rows, giving one legend entry per supplier row.
            UC1.Legend.DataAssociation = Infragistics.UltraChart.Shared.Styles.ChartTypeData.Row
            UC1.Legend.Location = Infragistics.UltraChart.Shared.Styles.LegendLocation.Right
            UC1.Legend.BorderStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
            UC1.Legend.BorderThickness = 0
            UC1.Tooltips.Format = Infragistics.UltraChart.Shared.Styles.TooltipStyle.Percent
            UC1.Legend.SpanPercentage = 30
            UC1.Legend.Visible = True
            UC1.TitleTop.Visible = True
            UC1.TitleTop.Text = "Obrat u dodavatelů (nákup)"
            ' The data source must be set before DataBind, and the table name must match the one
            ' created in DoWork.
            UC1.DataSource = CType(e.Result, DataSet).Tables("Zbozi")
            UC1.BorderStyle = BorderStyle.None
            UC1.DataBind()

        Catch ex As Exception
            HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' The end event fires even after an error, so whatever reacted to OnLoadStart is
            ' always released.
            RaiseOnLoadEnd()
        End Try

    End Sub

    Private Sub DB_FIN_GPH_Mesic_Obrat_Strediska_OnLoadEnd() Handles Me.OnLoadEnd

    End Sub

    Private Sub DB_FIN_GPH_Mesic_Obrat_Strediska_OnLoadStart() Handles Me.OnLoadStart

    End Sub

    Public Overrides ReadOnly Property PaneOptions() As IDashboardPaneOptions
        Get
            ' Each read creates a new options object bound to this pane, so this class keeps no
            ' options state between reads.
            Return New CC(Me)
        End Get
    End Property

    Public Overrides ReadOnly Property PaneOptionsSupported() As Boolean
        Get
            Return True
        End Get
    End Property

    Private Overloads ReadOnly Property PO() As CC
        Get
            ' Cast back to the concrete type so the typed settings below can be read.
            Return DirectCast(PaneOptions, CC)
        End Get
    End Property

    Private Class CC
        Inherits IDashboardPaneOptions

        Public Sub New(ByVal Pane As IDashboardPane)
            OwnerPane = Pane
        End Sub

        Public Overrides Sub OnLoadCustom()
            ' The keys read here must match the ones written in OnSaveCustom, or saved values fall
            ' back to these defaults.
            Me.MonthsBack = GetValueInteger("MonthsBack", 0)
            ' AddMonths keeps the day within the target month, so on 15 January this gives 15
            ' December of the previous year, and on 31 March the last day of February.
            Me.DateFrom = GetValueDate("DateFrom", Now.Date.AddMonths(-1))
            ' Today's date at midnight.
            Me.DateTo = GetValueDate("DateTo", DateSerial(Now.Year, Now.Month, Now.Day))
            PeriodType = GetValueInteger("PeriodType", PeriodSelectionType.LastPeriodSelection)
            ChartType = GetValueInteger("ChartType", Infragistics.UltraChart.Shared.Styles.ChartType.PieChart)
            FilteredInSuppliers = GetValueString("FilteredInSuppliers", "")
            FilteredOutSuppliers = GetValueString("FilteredOutSuppliers", "")
            ' Stored as an integer but compared against a Decimal turnover in DoWork.
            MinimumTurnover = GetValueInteger("MinimumTurnover", 100)
            MinimumNonOtherPercent = GetValueInteger("MinimumNonOtherPercent", 1)
            FontSize = GetValueInteger("FontSize", 10)
        End Sub

        Public Overrides Sub OnSaveCustom()
            Me.SaveValueInteger("MonthsBack", MonthsBack)
            Me.SaveValueDate("DateFrom", DateFrom)
            Me.SaveValueDate("DateTo", DateTo)
            Me.SaveValueInteger("PeriodType", PeriodType)
            Me.SaveValueInteger("ChartType", ChartType)
            Me.SaveValueString("FilteredInSuppliers", FilteredInSuppliers)
            Me.SaveValueString("FilteredOutSuppliers", FilteredOutSuppliers)
            Me.SaveValueInteger("MinimumTurnover", MinimumTurnover)
            Me.SaveValueInteger("MinimumNonOtherPercent", MinimumNonOtherPercent)
            Me.SaveValueInteger("FontSize", FontSize)
        End Sub

        <System.ComponentModel.Description("")> <System.ComponentModel.Category("Period selection")> <System.ComponentModel.DisplayName("Měsíce nazpět")> Public Property MonthsBack() As Integer = 0

        <System.ComponentModel.Description("")> <System.ComponentModel.Category("Period selection")> <System.ComponentModel.DisplayName("Datum od")> Public Property DateFrom() As Date

        <System.ComponentModel.Description("")> <System.ComponentModel.Category("Period selection")> <System.ComponentModel.DisplayName("Datum do")> Public Property DateTo() As Date

        <System.ComponentModel.Description("")> <System.ComponentModel.Category("Period selection")> <System.ComponentModel.DisplayName("Typ období")> Public Property PeriodType() As Core.NETCore.BI.Enums.PeriodSelectionType = PeriodSelectionType.LastPeriodSelection

        <System.ComponentModel.Description("")> <System.ComponentModel.Category("Chart")> <System.ComponentModel.DisplayName("")> Public Property ChartType() As Infragistics.UltraChart.Shared.Styles.ChartType = CType(20, Infragistics.UltraChart.Shared.Styles.ChartType)

        <System.ComponentModel.Description("ID dodavatelů oddělené čárkou (např.: 598, 1298)")> <System.ComponentModel.Category("Filter")> <System.ComponentModel.DisplayName("Zobrazit pouze dodavatele")> Public Property FilteredInSuppliers() As String = ""

        <System.ComponentModel.Description("ID dodavatelů oddělené čárkou (např.: 598, 1298)")> <System.ComponentModel.Category("Filter")> <System.ComponentModel.DisplayName("Nezobrazovat dodavatele")> Public Property FilteredOutSuppliers() As String = ""

        <System.ComponentModel.Description("Minimální obrat pro zobrazení v grafu")> <System.ComponentModel.Category("Data")> <System.ComponentModel.DisplayName("Minimální obrat (nákup)")> Public Property MinimumTurnover() As Integer = 100

        <System.ComponentModel.Description("Minimální procento pro zobrazení v grafu")> <System.ComponentModel.Category("Data")> <System.ComponentModel.DisplayName("Minimální procento (nákup)")> Public Property MinimumNonOtherPercent() As Integer = 1

        <System.ComponentModel.Description("")> <System.ComponentModel.Category("Layout")> <System.ComponentModel.DisplayName("")> Public Property FontSize() As Integer = 10
    End Class
End Class
