' Shows a chart of turnover per salesperson for one month as a dashboard pane. InitPane starts a
' background worker that takes the month from the MonthsBack option, asks CompanyBussinesInfo for
' turnover per employee ID, and builds a one-table DataSet of names and amounts. When the worker
' completes, the chart is styled from the pane options and bound to that table. The nested CC
' class holds the options and loads and saves them under fixed key names. RaiseOnLoadStart and
' RaiseOnLoadEnd bracket each run.
Imports Ixleza.Dashboard
Imports Core.NETCore.LANGUAGESpace
Imports Core.NETCore.UI
Imports Core.NETCore.Users
Imports System.Data.SqlClient
Imports Core.NETCore.WorldRegions.Currency
Imports System.ComponentModel

Public Class DB_FIN_GPH_Mesic_Obrat_Prodejci

#Region "Base"
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region

    ''' <summary>
    ''' A single worker serves every refresh, so its IsBusy flag is what keeps two loads from
    ''' overlapping.
    ''' </summary>
    Private WithEvents bg As New System.ComponentModel.BackgroundWorker
    Public Overrides Sub PrintPane()
        UC1.PrintDocument.Print()
    End Sub
    ''' <summary>
    ''' While a load is running, the call is ignored, so RaiseOnLoadStart fires only for a load that
    ''' actually starts; the Finally in bg_RunWorkerCompleted raises the matching end event.
    ''' </summary>
    Public Overrides Sub InitPane()
        If bg.IsBusy = False Then
            RaiseOnLoadStart()
            bg.RunWorkerAsync()
        End If
    End Sub
    Private Sub bg_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        Dim iG = 15

        'Data
        Dim Data As New DataSet
        ' The name "Zbozi" is how bg_RunWorkerCompleted finds this table again, so both places
        ' must use the same name.
        Dim dtS As New DataTable("Zbozi")
        dtS.Columns.Add("Popis")
        dtS.Columns.Add("Obrat", GetType(Decimal))

        'Vychozi stav
        Dim DatumOd = Now.AddMonths(PO.MonthsBack * -1)
        Dim Den_Od = DatumOd.Day
        Dim Mes_Od = DatumOd.Month
        Dim Rok_Od = DatumOd.Year

        Dim CS = Core.NETCore.WorldRegions.Currency.Currency.Zkratka

        ' Only the year and month of DatumOd are passed in, together with the turnover type chosen
        ' in the options.
        Dim CFI As New Core.NETCore.BI.CompanyBussinesInfo(Rok_Od, Mes_Od, PO.ViewTurnoverBy)
        For Each ID In CFI.EmployeeTurnover.Keys
            Dim T = CFI.EmployeeTurnover()(ID)
            ' Rows.Add with no values appends an empty row to the table and returns it, so the two
            ' cells are filled in place.
            Dim r = dtS.Rows.Add
            r("Popis") = Core.NETCore.Users.User.JmenoUzivatele(ID, True)
            r("Obrat") = T.Turnover
        Next

        Data.Tables.Add(dtS)
        ' The DataSet reaches bg_RunWorkerCompleted through e.Result. If DoWork throws, reading
        ' e.Result there raises the error instead, and the Catch block handles it.
        e.Result = Data
    End Sub
    Private Sub bg_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        Try

            ' Each PO access builds a new options object, and these settings are read from it.
            UC1.ChartType = PO.ChartType
            UC1.Legend.DataAssociation = Infragistics.UltraChart.Shared.Styles.ChartTypeData.Primary
            UC1.Legend.Location = Infragistics.UltraChart.Shared.Styles.LegendLocation.Top
            UC1.Legend.BorderStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.None
            UC1.Legend.BorderThickness = 0
            UC1.Tooltips.Format = Infragistics.UltraChart.Shared.Styles.TooltipStyle.DataValue
            UC1.Legend.SpanPercentage = 30
            UC1.Legend.Visible = PO.ShowLegend
            UC1.TitleTop.Visible = True
            UC1.TitleTop.Text = "Obrat - PRODEJCI"

            ' Binding happens after all styling is set. A missing table name gives a Nothing data
            ' source.
            UC1.DataSource = CType(e.Result, DataSet).Tables("Zbozi")
            UC1.BorderStyle = Windows.Forms.BorderStyle.None
            UC1.DataBind()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' The end event fires on both success and failure, so listeners always see a start and
            ' end pair.
            RaiseOnLoadEnd()
        End Try

    End Sub
    Private Sub DB_FIN_GPH_Mesic_Obrat_Strediska_OnLoadEnd() Handles MyBase.OnLoadEnd
    End Sub
    Private Sub DB_FIN_GPH_Mesic_Obrat_Strediska_OnLoadStart() Handles MyBase.OnLoadStart
    End Sub
    ''' <summary>
    ''' Options for the pane. OnLoadCustom and OnSaveCustom must use the same key strings, or saved
    ''' values come back as defaults.
    ''' </summary>
    Private Class CC
        Inherits IDashboardPaneOptions
        Public Sub New(Pane As IDashboardPane)
            OwnerPane = Pane
        End Sub
        Public Overrides Sub OnLoadCustom()
            Me.MonthsBack = Me.GetValueInteger("MonthsBack", 0)
            ' ChartType and ViewTurnoverBy are enums stored as integers, with PieChart and
            ' Receivables as the fallbacks.
            Me.ChartType = Me.GetValueInteger("ChartType", Infragistics.UltraChart.Shared.Styles.ChartType.PieChart)
            Me.FontSize = Me.GetValueInteger("FontSize", 10)
            Me.ViewTurnoverBy = Me.GetValueInteger("ViewTurnoverBy", Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes.Receivables)
            Me.ShowLegend = Me.GetValueBoolean("ShowLegend", True)
        End Sub

        Public Overrides Sub OnSaveCustom()
            Me.SaveValueInteger("MonthsBack", Me.MonthsBack)
            Me.SaveValueInteger("ChartType", Me.ChartType)
            Me.SaveValueInteger("FontSize", Me.FontSize)
            Me.SaveValueInteger("ViewTurnoverBy", Me.ViewTurnoverBy)
            Me.SaveValueBoolean("ShowLegend", Me.ShowLegend)
        End Sub
        ''' <summary>
        ''' The defaults of these backing fields match the fallbacks in OnLoadCustom: 0, PieChart,
        ''' Receivables, 10 and True.
        ''' </summary>
        Private _MonthsBack As Integer = 0
        <DisplayName("")>
        <Category("Period selection")>
        <Description("")>
        Public Property MonthsBack As Integer
            Get
                Return _MonthsBack
            End Get
            Set(ByVal value As Integer)
                _MonthsBack = value
            End Set
        End Property

        Private _ChartType As Infragistics.UltraChart.Shared.Styles.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.PieChart
        <Category("Chart")>
        <Description("")>
        <DisplayName("")>
        Public Property ChartType As Infragistics.UltraChart.Shared.Styles.ChartType
            Get
                Return _ChartType
            End Get
            Set(ByVal value As Infragistics.UltraChart.Shared.Styles.ChartType)
                _ChartType = value
            End Set
        End Property

        Private _ViewTurnoverBy As Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes = Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes.Receivables
        <Category("Data")>
        <DisplayName("")>
        <Description("")>
        Public Property ViewTurnoverBy As Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes
            Get
                Return _ViewTurnoverBy
            End Get
            Set(ByVal value As Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes)
                _ViewTurnoverBy = value
            End Set
        End Property

        Private _FontSize As Integer = 10
        <Category("Layout")>
        <Description("")>
        <DisplayName("")>
        Public Property FontSize As Integer
            Get
                Return _FontSize
            End Get
            Set(ByVal value As Integer)
                _FontSize = value
            End Set
        End Property
        Private _ShowLegend As Boolean = True
        <Description("")>
        <Category("Layout")>
        <DisplayName("")>
        Public Property ShowLegend As Boolean
            Get
                Return _ShowLegend
            End Get
            Set(ByVal value As Boolean)
                _ShowLegend = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' PaneOptions returns a fresh CC on every call, so a value set through one PO access is not
    ''' seen by the next.
    ''' </summary>
    Private ReadOnly Property PO As CC
        Get
            Return PaneOptions
        End Get
    End Property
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
    Public Overrides ReadOnly Property SupportPrint As Boolean
        Get
            Return True
        End Get
    End Property
    Public Overrides ReadOnly Property SupportRefresh As Boolean
        Get
            Return True
        End Get
    End Property
    ''' <summary>
    ''' Refresh reuses InitPane, so a refresh requested during a running load is dropped.
    ''' </summary>
    Public Overrides Sub RefreshPane()
        InitPane()
    End Sub
End Class
