' Charts each branch's actual turnover, or profit, for one calendar year beside the planned figure
' for that branch and year. The nested options class holds the year offset, chart type, branch
' grouping, turnover kind, the profit switch and legend visibility, and stores them by key.
' InitPane hides the chart through the load-start event and starts a background worker. The worker
' builds a one-table DataSet with a row per branch. The completion handler then styles and binds
' the chart, and raises the load-end event so it shows again.
Imports System.ComponentModel

Public Class DB_FIN_GPH_Rok_ObratPlan_Strediska
  Inherits IDashboardPane

#Region "Dashboard item options"
  Private Class CC
    Inherits IDashboardPaneOptions

#Region "Years back"
    ''' <summary>
    ''' How many years to subtract from the current date to choose the year shown. For example, 0
    ''' gives the current year and 1 the previous one.
    ''' </summary>
    Private _YearsBack As Integer = 0
    <Category("Period selection")> _
  <DisplayName("")> _
  <Description("")> _
    Public Property YearsBack() As Integer
      Get
        Return Me._YearsBack
      End Get
      Set(ByVal value As Integer)
        Me._YearsBack = value
      End Set
    End Property
#End Region

#Region "Chart type"
    ''' <summary>
    ''' This default must match the fallback in OnLoadCustom, so a pane with no stored value looks
    ''' the same as a new one.
    ''' </summary>
    Private _ChartType As Infragistics.UltraChart.Shared.Styles.ChartType = CType(20, Infragistics.UltraChart.Shared.Styles.ChartType)
    <Category("Chart")> _
    <DisplayName("")> _
    <Description("")> _
    Public Property ChartType() As Infragistics.UltraChart.Shared.Styles.ChartType
      Get
        Return Me._ChartType
      End Get
      Set(ByVal value As Infragistics.UltraChart.Shared.Styles.ChartType)
        Me._ChartType = value
      End Set
    End Property
#End Region

#Region "Branch group mode"
    Private _BranchGroupMode As Core.NETCore.BI.CompanyBussinesInfo.BranchGroupMode = Core.NETCore.BI.CompanyBussinesInfo.BranchGroupMode.Plan
    <Category("Data")> _
    <DisplayName("")> _
    <Description("")> _
    Public Property BranchGroupMode() As Core.NETCore.BI.CompanyBussinesInfo.BranchGroupMode
      Get
        Return Me._BranchGroupMode
      End Get
      Set(ByVal value As Core.NETCore.BI.CompanyBussinesInfo.BranchGroupMode)
        Me._BranchGroupMode = value
      End Set
    End Property
#End Region

#Region "ViewTurnoverByItem"
    Private _ViewTurnoverBy As Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes = Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes.NetTurnover
    <Category("Data")> _
    <DisplayName("")> _
    <Description("")> _
    Public Property ViewTurnoverBy() As Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes
      Get
        Return Me._ViewTurnoverBy
      End Get
      Set(ByVal value As Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes)
        Me._ViewTurnoverBy = value
      End Set
    End Property
#End Region

#Region "Show profit"
    Private _ShowProfit As Boolean = False
    <Category("Layout")> _
  <DisplayName("")> _
  <Description("")> _
    Public Property ShowProfit() As Boolean
      Get
        Return Me._ShowProfit
      End Get
      Set(ByVal value As Boolean)
        Me._ShowProfit = value
      End Set
    End Property
#End Region

#Region "Font Size"
    Private _FontSize As Integer = 10
    <Category("Layout")> _
  <DisplayName("")> _
  <Description("")> _
    Public Property FontSize() As Integer
      Get
        Return Me._FontSize
      End Get
      Set(ByVal value As Integer)
        Me._FontSize = value
      End Set
    End Property
#End Region

#Region "ShowLegend"
    Private _ShowLegend As Boolean = True
    <Category("Layout")> _
  <DisplayName("")> _
  <Description("")> _
    Public Property ShowLegend() As Boolean
      Get
        Return Me._ShowLegend
      End Get
      Set(ByVal value As Boolean)
        Me._ShowLegend = value
      End Set
    End Property
#End Region

    ''' <summary>
    ''' Each key falls back to the same default as its field initializer. The keys must match those
    ''' written in OnSaveCustom. Enum options are read back as integers and converted.
    ''' </summary>
    Public Overrides Sub OnLoadCustom()
      Me.YearsBack = Me.GetValueInteger("YearsBack", 0)
      Me.ChartType = CType(Me.GetValueInteger("ChartType", 20), Infragistics.UltraChart.Shared.Styles.ChartType)
      Me.BranchGroupMode = Me.GetValueInteger("BranchGroupMode", Core.NETCore.BI.CompanyBussinesInfo.BranchGroupMode.Plan)
      Me.ShowProfit = Me.GetValueBoolean("ShowProfit", False)
      Me.FontSize = Me.GetValueInteger("FontSize", 10)
      Me.ViewTurnoverBy = Me.GetValueInteger("ViewTurnoverBy", Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes.NetTurnover)
      Me.ShowLegend = Me.GetValueBoolean("ShowLegend", True)
    End Sub
    ''' <summary>
    ''' Enum options are stored as their integer values, which OnLoadCustom converts back.
    ''' </summary>
    Public Overrides Sub OnSaveCustom()
      Me.SaveValueInteger("YearsBack", Me.YearsBack)
      Me.SaveValueInteger("ChartType", Me.ChartType)
      Me.SaveValueInteger("BranchGroupMode", Me.BranchGroupMode)
      Me.SaveValueBoolean("ShowProfit", Me.ShowProfit)
      Me.SaveValueInteger("FontSize", Me.FontSize)
      Me.SaveValueInteger("ViewTurnoverBy", Me.ViewTurnoverBy)
      Me.SaveValueBoolean("ShowLegend", Me.ShowLegend)
    End Sub

    Public Sub New(ByVal Pane As IDashboardPane)
      Me.OwnerPane = Pane
    End Sub

  End Class
#End Region

#Region ""
  Sub DB_FIN_GPH_Mesic_Obrat_Strediska_AutoRefresh() Handles MyClass.AutoRefresh

  End Sub

  ''' <summary>
  ''' Shows the chart again once the completion handler has finished, whether binding worked or
  ''' failed.
  ''' </summary>
  Sub DB_FIN_GPH_Mesic_Obrat_Strediska_OnLoadEnd() Handles MyClass.OnLoadEnd
    Me.UC1.Visible = True
  End Sub

  ''' <summary>
  ''' Hides the chart while data loads, so the old or half-configured chart is not visible.
  ''' </summary>
  Sub DB_FIN_GPH_Mesic_Obrat_Strediska_OnLoadStart() Handles MyClass.OnLoadStart
    Me.UC1.Visible = False
  End Sub

#End Region

  Public Overrides ReadOnly Property PaneOptions() As IDashboardPaneOptions
    Get
      ' Every read builds a new options object, so each use of PO works on a separate instance.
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
      Return CType(Me.PaneOptions, CC)
    End Get
  End Property

  Public Overrides Sub RefreshPane()
    Me.InitPane()
  End Sub
  Public Overrides ReadOnly Property SupportRefresh() As Boolean
    Get
      Return True
    End Get
  End Property

  Private WithEvents bg As New System.ComponentModel.BackgroundWorker
  Public Overrides Sub InitPane()
    ' RunWorkerAsync throws if the worker is still running. A refresh during a load is therefore
    ' dropped rather than queued.
    If Me.bg.IsBusy = False Then
      Me.RaiseOnLoadStart()
      Me.bg.RunWorkerAsync()
    End If
  End Sub

  ''' <summary>
  ''' Runs on the worker thread, so it only builds data and never touches the chart. The middle
  ''' column is Obrat or Marze depending on ShowProfit, and the loop below must write to that same
  ''' column.
  ''' </summary>
  Private Sub bg_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
    Dim DS As New DataSet
    Dim DTZbozi As New DataTable("Zbozi")
    DTZbozi.Columns.Add("Popis")
    If Not Me.PO.ShowProfit Then
      DTZbozi.Columns.Add("Obrat", GetType(Decimal))
    Else
      DTZbozi.Columns.Add("Marze", GetType(Decimal))
    End If
    DTZbozi.Columns.Add("Plan", GetType(Decimal))

    Dim Zkratka As String = Core.NETCore.WorldRegions.Currency.Currency.Zkratka
    ' Only the year of this shifted date is used, so both the actual and the planned figures cover
    ' that whole calendar year.
    Dim DatumOd As Date = Now.AddYears(Me.PO.YearsBack * (-1))
    Dim Rok As Integer = DatumOd.Year
    Dim BI As New Core.NETCore.BI.CompanyBussinesInfo(Rok, Me.PO.ViewTurnoverBy)
    Dim L As SortedList(Of Integer, Core.NETCore.BI.CompanyBussinesInfo.TurnoverInfo)
    L = BI.BranchTurnover(Me.PO.BranchGroupMode)
    ' SortedList keys come in ascending order, so rows appear ordered by branch id. The plan is
    ' looked up with the same year and branch id as the actual figure.
    For Each IdStrediska As Integer In L.Keys
      Dim BTI As Core.NETCore.BI.CompanyBussinesInfo.TurnoverInfo = L(IdStrediska)
      Dim P As Core.NETCore.BI.CompanyPlans.CompanyPlanItem = Core.NETCore.BI.CompanyPlans.YearPlan(Rok, IdStrediska)
      Dim NewRow As DataRow = DTZbozi.Rows.Add()
      NewRow("Popis") = Core.NETCore.Strediska.Stredisko.Nazev(IdStrediska, True)
      If Not Me.PO.ShowProfit Then
        NewRow("Obrat") = BTI.Turnover
        NewRow("Plan") = P.Turnover
      Else
        NewRow("Marze") = BTI.Profit
        NewRow("Plan") = P.Profit
      End If
    Next

    DS.Tables.Add(DTZbozi)
    ' The DataSet reaches RunWorkerCompleted through e.Result. If this method threw, reading
    ' e.Result there raises an exception, which that handler's Catch passes to the error handler.
    e.Result = DS
  End Sub

  ''' <summary>
  ''' BackgroundWorker raises this on the thread that started it, so the chart can be changed here.
  ''' Finally runs even after the early Exit Sub.
  ''' </summary>
  Private Sub bg_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
    Try
      If Me.IsDisposed Then Exit Sub
      ' Chart type and legend visibility are applied on every load, so changed options take effect
      ' at the next refresh.
      Me.UC1.ChartType = Me.PO.ChartType
      Me.UC1.Legend.DataAssociation = CType(1, Infragistics.UltraChart.Shared.Styles.ChartTypeData)
      Me.UC1.Legend.Location = CType(2, Infragistics.UltraChart.Shared.Styles.LegendLocation)
      Me.UC1.Legend.BorderStyle = CType(1, Infragistics.UltraChart.Shared.Styles.LineDrawStyle)
      Me.UC1.Legend.BorderThickness = 0
      Me.UC1.Tooltips.Format = CType(2, Infragistics.UltraChart.Shared.Styles.TooltipStyle)
      Me.UC1.Legend.SpanPercentage = 30
      Me.UC1.Legend.Visible = Me.PO.ShowLegend
      Me.UC1.TitleTop.Visible = True

      ' The title follows the same ShowProfit switch that chose the table's columns.
      If Not Me.PO.ShowProfit Then
        Me.UC1.TitleTop.Text = "Obrat - ZBOŽÍ"
      Else
        Me.UC1.TitleTop.Text = "Marže - ZBOŽÍ"
      End If

      ' The table name must match the one given to the DataTable in bg_DoWork.
      Me.UC1.DataSource = CType(e.Result, DataSet).Tables("Zbozi")
      Me.UC1.BorderStyle = System.Windows.Forms.BorderStyle.None
      Me.UC1.DataBind()
    Catch ex As Exception
      Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
    Finally
      Me.RaiseOnLoadEnd()
    End Try
  End Sub
End Class
