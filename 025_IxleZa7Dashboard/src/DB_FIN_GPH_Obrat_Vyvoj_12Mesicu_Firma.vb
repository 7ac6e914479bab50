' Builds a month-by-month company turnover table on a background worker and shows it in a chart on
' a dashboard pane. RefreshPane and InitPane start the worker and raise the load-start event,
' which hides the chart. DoWork fills a DataTable with one row per month, and the completion
' handler styles the chart from the pane options, binds the table, and raises load-end so the
' chart shows again. The nested options class loads and saves its settings under fixed key names.
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Resources.Appearance

Public Class DB_FIN_GPH_Obrat_Vyvoj_12Mesicu_Firma
    Public Overrides Sub RefreshPane()
        InitPane()
    End Sub

    Public Overrides ReadOnly Property SupportRefresh() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' The pane has a single worker, and WithEvents lets the Handles clauses below attach to its
    ''' DoWork and RunWorkerCompleted events.
    ''' </summary>
    Private WithEvents bg As New System.ComponentModel.BackgroundWorker

    Public Overrides Sub InitPane()
        ' A refresh requested while a load is running is dropped, not queued, because
        ' RunWorkerAsync throws InvalidOperationException on a busy worker.
        If Not bg.IsBusy Then
            RaiseOnLoadStart()
            bg.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs off the UI thread, so it only builds data and leaves every chart change to the
    ''' completion handler.
    ''' </summary>
    Private Sub bg_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        Dim dsResult As New DataSet
        Dim dt As New DataTable("Zbozi")
        dt.Columns.Add("Popis")
        dt.Columns.Add("Zboží", GetType(Decimal))
        dt.Columns.Add("Marže", GetType(Decimal))
        dt.Columns.Add("Služby", GetType(Decimal))
        ' A Months value of zero or less skips the loop and binds an empty table.
        For i As Integer = 0 To PO.Months - 1
            ' The offset runs from -Months to -1, so the current month is never included. With
            ' Months = 3 and the current month 5, the rows are months 2, 3 and 4. AddMonths
            ' carries across year ends, so month 1 with offset -1 gives December of the previous
            ' year.
            Dim dto As Date = DateSerial(Now.Year, Now.Month, 1).AddMonths(PO.Months * -1 + i)
            ' Two queries per month: goods turnover and profit come from the type chosen in the
            ' options, and the services column always uses ActivitiesService.
            Dim CBI As New Core.NETCore.BI.CompanyBussinesInfo(dto.Year, dto.Month, PO.ViewTurnoverBy)
            Dim CBI_S As New Core.NETCore.BI.CompanyBussinesInfo(dto.Year, dto.Month, Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes.ActivitiesService)
            Dim dr As DataRow = dt.Rows.Add
            ' The label is a four-digit year, a dot and a two-digit month, which sorts the same as
            ' the dates.
            dr("Popis") = Format(dto, "yyyy.MM")
            Dim TI As Core.NETCore.BI.CompanyBussinesInfo.TurnoverInfo = CBI.TotalTurnover
            dr("Zboží") = TI.Turnover
            dr("Marže") = TI.Profit
            TI = CBI_S.TotalTurnover
            dr("Služby") = TI.Turnover
        Next
        dsResult.Tables.Add(dt)
        e.Result = dsResult
    End Sub

    ''' <summary>
    ''' If DoWork threw, reading e.Result raises an exception, which lands in the Catch below
    ''' instead of binding the data.
    ''' </summary>
    Private Sub bg_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        Try
            ' Set the Chart Type
            UC1.ChartType = PO.ChartType


            '[Set Legend Properties]
            '[Specify that visibility is to be maintained based on Series visibility.
            UC1.Legend.DataAssociation = Infragistics.UltraChart.Shared.Styles.ChartTypeData.VariesBySeries
            ' Specify the place on the chart where the legend is to be placed
            UC1.Legend.Location = Infragistics.UltraChart.Shared.Styles.LegendLocation.Left
            'Display a border around the Legend
            UC1.Legend.BorderStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
            UC1.Legend.BorderThickness = 0
            UC1.Tooltips.Format = TooltipStyle.Series
            ' Allocate a reasonable portion of the screen for the Legend
            UC1.Legend.SpanPercentage = 20

            UC1.Legend.Visible = PO.ShowLegend

            ' Apply a Title to the Top of the Chart
            UC1.TitleTop.Visible = True
            UC1.TitleTop.Text = "Obrat"

            ' Set the Spacing Between Elements to 0
            UC1.ColumnChart.ColumnSpacing = 0
            UC1.ColumnChart.SeriesSpacing = 0

            ' Set the Chart Data
            UC1.DataSource = CType(e.Result, DataSet).Tables("Zbozi")

            ' Remove the Border Style
            UC1.BorderStyle = BorderStyle.None

            ' Show one series per column and bind the data
            UC1.Data.SwapRowsAndColumns = True
            UC1.DataBind()
        Catch ex As Exception
            ' Errors are passed to the shared handler and not rethrown, so one failing pane does
            ' not stop the others.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs on success and on failure, so the chart hidden at load start always becomes
            ' visible again.
            RaiseOnLoadEnd()
        End Try
    End Sub

    ''' <summary>
    ''' Hides the chart while data loads so the old content is not shown during the rebuild.
    ''' </summary>
    Private Sub DB_FIN_GPH_Obrat_Vyvoj_12Mesicu_Firma_OnLoadStart() Handles Me.OnLoadStart
        UC1.Visible = False
    End Sub

    Private Sub DB_FIN_GPH_Obrat_Vyvoj_12Mesicu_Firma_OnLoadEnd() Handles Me.OnLoadEnd
        UC1.Visible = True
    End Sub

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
    ''' A typed view of PaneOptions, which builds a new CC on each read.
    ''' </summary>
    Private ReadOnly Property PO() As CC
        Get
            Return CType(Me.PaneOptions, CC)
        End Get
    End Property

    ''' <summary>
    ''' Pane settings. Each key in OnLoadCustom has a matching key in OnSaveCustom, and each default
    ''' there equals the initial value of its field.
    ''' </summary>
    Private Class CC
        Inherits IDashboardPaneOptions

        Public Sub New(ByVal Pane As IDashboardPane)
            OwnerPane = Pane
        End Sub

        Public Overrides Sub OnLoadCustom()
            ' A stored value replaces the default. The enum settings are stored as integers and
            ' converted back when they are read.
            Months = GetValueInteger("Months", 12)
            ChartType = GetValueInteger("ChartType", Infragistics.UltraChart.Shared.Styles.ChartType.AreaChart)
            FontSize = GetValueInteger("FontSize", 10)
            ViewTurnoverBy = GetValueInteger("ViewTurnoverBy", Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes.TradeGoods)
            ShowLegend = GetValueBoolean("ShowLegend", True)
        End Sub

        Public Overrides Sub OnSaveCustom()
            SaveValueInteger("Months", Months)
            SaveValueInteger("ChartType", ChartType)
            SaveValueInteger("FontSize", FontSize)
            SaveValueInteger("ViewTurnoverBy", ViewTurnoverBy)
            SaveValueBoolean("ShowLegend", ShowLegend)
        End Sub

        ''' <summary>
        ''' The property attributes give each setting a category, which groups it in a property
        ''' editor.
        ''' </summary>
        Private _Months As Integer = 12
        <System.ComponentModel.Description("")> _
            <System.ComponentModel.DisplayName("")> _
            <System.ComponentModel.Category("Period selection")> _
            Public Property Months() As Integer
            Get
                Return _Months
            End Get
            Set(ByVal value As Integer)
                _Months = value
            End Set
        End Property

        Private _ChartType As Infragistics.UltraChart.Shared.Styles.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.AreaChart
        <System.ComponentModel.Category("Chart")> _
        <System.ComponentModel.Description("")> _
        <System.ComponentModel.DisplayName("")> _
        Public Property ChartType() As Infragistics.UltraChart.Shared.Styles.ChartType
            Get
                Return _ChartType
            End Get
            Set(ByVal value As Infragistics.UltraChart.Shared.Styles.ChartType)
                _ChartType = value
            End Set
        End Property


        Private _ViewTurnoverBy As Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes = Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes.TradeGoods
        <System.ComponentModel.Description("")> _
            <System.ComponentModel.DisplayName("")> _
            <System.ComponentModel.Category("Data")> _
            Public Property ViewTurnoverBy() As Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes
            Get
                Return _ViewTurnoverBy
            End Get
            Set(ByVal value As Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes)
                _ViewTurnoverBy = value
            End Set
        End Property


        Private _FontSize As Integer = 10
        <System.ComponentModel.DisplayName("")> _
            <System.ComponentModel.Description("")> _
            <System.ComponentModel.Category("Layout")> _
            Public Property FontSize() As Integer
            Get
                Return _FontSize
            End Get
            Set(ByVal value As Integer)
                _FontSize = value
            End Set
        End Property

        Private _ShowLegend As Boolean = True
        <System.ComponentModel.Description("")> _
            <System.ComponentModel.Category("Layout")> _
            <System.ComponentModel.DisplayName("")> _
            Public Property ShowLegend() As Boolean
            Get
                Return _ShowLegend
            End Get
            Set(ByVal value As Boolean)
                _ShowLegend = value
            End Set
        End Property

    End Class
End Class
