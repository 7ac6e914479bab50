' For one month, set by an offset back from today, this pane builds a table of each salesman's
' turnover and margin against that month's plan and shows it in a grid, split into goods rows and
' services rows. InitPane starts a BackgroundWorker; its DoWork handler builds the DataTable off
' the UI thread, and its completion handler binds the table, groups it and signals the end of
' loading. The grid's InitializeLayout handler sets captions, formats, visibility and summaries
' from the options. The nested options class reads and writes the settings that drive both the
' data query and the visible columns.
Imports Core
Imports Core.NETCore.IO.InputOutput
Imports Core.NETCore.StringFunctions
Imports Core.NETCore.Users
Imports Core.NETCore.Profiles
Imports Core.NETCore.UI
Imports Core.NETCore.UI.GridPicker
Imports Core.NETCore.SQLEnviroment
Imports Core.NETCore.WorldRegions.Currency
Imports System.ComponentModel
Imports Core.NETCore.BI
Imports Core.NETCore.BI.CompanyBussinesInfo
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore.Objects


Public Class DB_FIN_Mesic_ObratMarzePlan_Celkovy_Obchodnici

  Inherits IDashboardPane


  ''' <summary>
  ''' A refresh just calls InitPane again, so a refresh requested while the worker is still running
  ''' is dropped, not queued.
  ''' </summary>
  Public Overrides Sub RefreshPane()
    Me.InitPane()
  End Sub


  Public Overrides ReadOnly Property SupportRefresh As Boolean
    Get
      Return True
    End Get
  End Property


  Public Overrides ReadOnly Property DataGrid As IxleZaGrid
    Get
      Return Me.IxleZaGrid1
    End Get
  End Property

  ''' <summary>
  ''' There is one worker per pane, and its IsBusy flag is the only thing that stops two loads from
  ''' overlapping.
  ''' </summary>
  Private WithEvents bg As New System.ComponentModel.BackgroundWorker
  Public Overrides Sub InitPane()
    ' RaiseOnLoadStart fires only when a run actually starts, so it stays paired with the
    ' RaiseOnLoadEnd in the completion handler's Finally block.
    If bg.IsBusy = False Then
      bg.RunWorkerAsync()
      RaiseOnLoadStart()
    End If
  End Sub


  ''' <summary>
  ''' This runs on the worker thread and only builds a DataTable, never touching the grid. Columns
  ''' added without a type hold strings, and every typed column is Decimal so its cells can be left
  ''' as DBNull.
  ''' </summary>
  Private Sub bg_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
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
    dt.Columns.Add("MarzePC", GetType(Decimal))
    dt.Columns.Add("Mena")


    ' Only the year and month of this date are used. AddMonths clamps the day, so with MonthsBack
    ' 1 on 31 March the result falls at the end of February and the month is still correct.
    Dim asOfDate As Date = Date.Now.AddMonths(PO.MonthsBack * -1)
    Dim CurrencySymbol = Core.NETCore.WorldRegions.Currency.Currency.Zkratka

    Dim tMonth, tDay, MonthOfYear As Integer

    Dim tYear As Integer = asOfDate.Year
    tMonth = asOfDate.Month
    tDay = asOfDate.Day
    MonthOfYear = 15

    ' Goods use the configured turnover type, while the services section always uses the Service
    ' type. Both objects are built even when one section is switched off.
    Dim cMonthCBI As New CompanyBussinesInfo(tYear, tMonth, PO.ViewTurnoverBy)
    Dim cMonthCBIService As New CompanyBussinesInfo(tYear, tMonth, CompanyBussinesInfo.TurnoverTypes.Service)


    'Obchodníci    'Zboží
    If PO.ViewGoods Then
      ' Rows are added in key order of the SortedList, so salesmen appear ordered by key within
      ' each section. The plan is looked up for the same salesman, year and month.
      Dim SalesmanTurnOverDict As SortedList(Of Integer, CompanyBussinesInfo.TurnoverInfo) = cMonthCBI.SalesmanTurnover(PO.PartnerSummaryType)
      For Each salesmanKey As Integer In SalesmanTurnOverDict.Keys
        Dim ti As CompanyBussinesInfo.TurnoverInfo = SalesmanTurnOverDict.Item(salesmanKey)
        Dim PartnerPlan As CompanyPlans.CompanyPlanItem = Core.NETCore.BI.CompanyPlans.MonthPlanSalesman(tYear, tMonth, salesmanKey)

        Dim row As DataRow = dt.Rows.Add()
        row("TypObdobi") = "Aktuální měsíc"
        row("Obdobi") = tYear & "." & Format(tMonth, "#00")
        row("DruhObratu") = "Podle obchodníků"
        row("PodDruhObratu") = "Zboží"
        row("Popis") = User.JmenoUzivatele(salesmanKey, "(ostatní)")
        ' A plan of zero or less leaves the plan cell empty instead of 0.
        row("PlanObrat") = IIf(PartnerPlan.Turnover > 0, PartnerPlan.Turnover, DBNull.Value)
        row("Obrat") = ti.Turnover
        row("PlanMarze") = IIf(PartnerPlan.Profit > 0, PartnerPlan.Profit, DBNull.Value)
        row("Marze") = ti.Profit
        ' Fulfilment is a percentage of the plan. For example, a plan of 200000 and a turnover of
        ' 150000 gives 100 / 200000 * 150000 = 75.
        row("PlneniObrat") = IIf(PartnerPlan.Turnover > 0, 100 / PartnerPlan.Turnover * ti.Turnover, DBNull.Value)
        row("PlneniMarze") = IIf(PartnerPlan.Profit > 0, 100 / PartnerPlan.Profit * ti.Profit, DBNull.Value)
        ' ProfitValue is turnover minus profit, so the percentage below works out to 100 * Profit
        ' / Turnover. For example, turnover 1000 and profit 250 give ProfitValue 750 and a result
        ' of 25. When profit is at least the turnover, or the turnover is not positive, MarzePC
        ' stays empty.
        Dim ProfitValue As Double = ti.Turnover - ti.Profit
        If ProfitValue > 0 And ti.Turnover > 0 Then
          row("MarzePC") = 100 * (ti.Turnover - ProfitValue) / ti.Turnover
        End If
        row("Mena") = CurrencySymbol
      Next
    End If


    'Služby
    If PO.ViewServices Then
      ' Services rows have the same shape, but the plan comes from TurnOverServices. The margin
      ' columns are set to null and MarzePC is never written, so these rows carry turnover figures
      ' only.
      Dim SalesmanTurnOverDict As SortedList(Of Integer, CompanyBussinesInfo.TurnoverInfo) = cMonthCBIService.SalesmanTurnover(PO.PartnerSummaryType)
      For Each salesmanKey As Integer In SalesmanTurnOverDict.Keys
        Dim ti As CompanyBussinesInfo.TurnoverInfo = SalesmanTurnOverDict.Item(salesmanKey)
        Dim PartnerPlan As CompanyPlans.CompanyPlanItem = Core.NETCore.BI.CompanyPlans.MonthPlanSalesman(tYear, tMonth, salesmanKey)

        Dim row As DataRow = dt.Rows.Add()
        row("TypObdobi") = "Aktuální měsíc"
        row("Obdobi") = tYear & "." & Format(tMonth, "#00")
        row("DruhObratu") = "Podle obchodníků"
        row("PodDruhObratu") = "Služby"
        row("Popis") = User.JmenoUzivatele(salesmanKey, "(ostatní)")
        row("PlanObrat") = IIf(PartnerPlan.TurnOverServices > 0, PartnerPlan.TurnOverServices, DBNull.Value)
        row("Obrat") = ti.Turnover
        row("PlanMarze") = System.DBNull.Value
        row("Marze") = System.DBNull.Value
        row("PlneniObrat") = IIf(PartnerPlan.TurnOverServices > 0, 100 / PartnerPlan.TurnOverServices * ti.Turnover, DBNull.Value)
        row("PlneniMarze") = System.DBNull.Value
        row("Mena") = CurrencySymbol
      Next
    End If

    ' The table reaches the completion handler through e.Result.
    e.Result = dt
  End Sub

  ''' <summary>
  ''' This runs on the UI thread. If DoWork threw, reading e.Result rethrows that error, which the
  ''' Catch block then handles. The Finally block ensures RaiseOnLoadEnd fires whatever happens.
  ''' </summary>
  Private Sub bg_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
    Try
      Me.IxleZaGrid1.DataSource = e.Result

      Me.IxleZaGrid1.DisplayLayout.Override.GroupByRowInitialExpansionState = GroupByRowInitialExpansionState.Expanded
      Me.IxleZaGrid1.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
      Me.IxleZaGrid1.DisplayLayout.GroupByBox.Hidden = True
      ' The arguments are ascending and group-by. They group the rows by PodDruhObratu into goods
      ' and services. With the group-by box hidden, users cannot change this grouping, and the
      ' groups open expanded.
      Me.IxleZaGrid1.DisplayLayout.Bands(0).SortedColumns.Add(Me.IxleZaGrid1.DisplayLayout.Bands(0).Columns("PodDruhObratu"), False, True)

    Catch ex As Exception
      ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
    Finally
      RaiseOnLoadEnd()
    End Try
  End Sub


  ''' <summary>
  ''' Every PO read in this handler builds a new options object through PaneOptions.
  ''' </summary>
  Private Sub IxleZaGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
    ' ENABLE COLUMN AUTO SIZING
    e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
    With e.Layout.Bands(0)
      ' DEFINICE VZHLEDU ZAHLAVI GRUPY
      .Override.GroupByRowAppearance.BackColor = Color.FromArgb(245, 245, 245)
      .Override.GroupByRowAppearance.ForeColor = Color.DimGray
      .Override.SelectTypeGroupByRow = SelectType.None
      .Override.GroupByRowAppearance.BackGradientStyle = GradientStyle.None
      .Override.GroupByRowAppearance.BorderColor = Color.Transparent
      .IndentationGroupByRow = 0
      .Override.GroupBySummaryValueAppearance.ForeColor = Drawing.Color.SteelBlue
      .Override.GroupBySummaryValueAppearance.BorderColor = Color.Transparent
      .Override.SummaryDisplayArea = SummaryDisplayAreas.InGroupByRows              ' DISPLAY SUMMARIES IN GROUP HEADER
      .Override.AllowRowFiltering = DefaultableBoolean.False
      .ColHeaderLines = 1
      .Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
      .Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
      .Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None


      ' Period, period type and turnover kind hold the same text in every row, so they are hidden.
      ' Only the salesman name and the grouping column stay visible.
      .Columns("TypObdobi").Hidden = True
      .Columns("Obdobi").Hidden = True
      .Columns("DruhObratu").Hidden = True
      .Columns("Popis").Hidden = False
      .Columns("Mena").Hidden = True

      Dim col As Infragistics.Win.UltraWinGrid.UltraGridColumn


      col = .Columns("PodDruhObratu")
      col.Header.Caption = "Typ"
      col = Nothing

      col = .Columns("PlanObrat")
      col.Header.Caption = "Obrat (plán)"
      col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
      col.Format = "# ### ##0"
      col.CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
      ' Each value column is shown or hidden by its own options flag.
      col.Hidden = IIf(PO.ViewTurnoverPlan, False, True)
      ' Amount columns are summed per group and shown in the group rows.
      Me.DataGrid.SummariesAdd(SummaryType.Sum, col.Key, IxleZaGrid.SummaryField.SummaryFormat.CZK)
      col = Nothing


      col = .Columns("Obrat")
      col.Header.Caption = "Obrat"
      col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
      col.Format = "# ### ##0"
      col.CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
      col.Hidden = IIf(PO.ViewTurnover, False, True)
      Me.DataGrid.SummariesAdd(SummaryType.Sum, col.Key, IxleZaGrid.SummaryField.SummaryFormat.CZK)
      col = Nothing

      col = .Columns("PlneniObrat")
      col.Header.Caption = "Obrat (plnění)"
      col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
      col.Format = "#0.00"
      col.Hidden = IIf(PO.ViewTurnoverState, False, True)
      ' The group value for fulfilment is the plain mean of the row percentages, not total
      ' turnover over total plan. Rows with empty cells do not add a number to the mean.
      Me.DataGrid.SummariesAdd(SummaryType.Average, col.Key, IxleZaGrid.SummaryField.SummaryFormat.Percent)
      col = Nothing


      col = .Columns("PlanMarze")
      col.Header.Caption = "Marže (plán)"
      col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
      col.Format = "# ### ##0"
      col.Hidden = IIf(PO.ViewProfitPlan, False, True)
      Me.DataGrid.SummariesAdd(SummaryType.Sum, col.Key, IxleZaGrid.SummaryField.SummaryFormat.CZK)
      col = Nothing

      col = .Columns("Marze")
      col.Header.Caption = "Marže"
      col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
      col.Format = "# ### ##0"
      col.CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
      col.Hidden = IIf(PO.ViewProfit, False, True)
      Me.DataGrid.SummariesAdd(SummaryType.Sum, col.Key, IxleZaGrid.SummaryField.SummaryFormat.CZK)
      col = Nothing

      col = .Columns("PlneniMarze")
      col.Header.Caption = "Marže (plnění)"
      col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
      col.Format = "#0.00"
      col.Hidden = IIf(PO.ViewProfitState, False, True)
      Me.DataGrid.SummariesAdd(SummaryType.Average, col.Key, IxleZaGrid.SummaryField.SummaryFormat.Percent)
      col = Nothing

      ' The margin percentage column gets no group summary.
      col = .Columns("MarzePC")
      col.Header.Caption = "Marže (%)"
      col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
      col.Format = "#0.00"
      col.Hidden = IIf(PO.ViewProfitPercent, False, True)
      col = Nothing

      ' The font size is set on the layout-wide override, so it applies beyond band 0.
      e.Layout.Override.CellAppearance.FontData.SizeInPoints = PO.FontSize

    End With


  End Sub

  ''' <summary>
  ''' Each read returns a new options object that owns this pane.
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

  ''' <summary>
  ''' PO casts that new instance back to the nested type, so its values come from whatever the
  ''' options object holds when it is built.
  ''' </summary>
  Private ReadOnly Property PO As CC
    Get
      Return DirectCast(Me.PaneOptions, CC)
    End Get
  End Property

  ''' <summary>
  ''' This class holds the pane settings. OnLoadCustom reads each value by a string key and
  ''' OnSaveCustom writes it back under the same key, so the keys in the two methods must match.
  ''' </summary>
  Private Class CC

    Inherits IDashboardPaneOptions
    Public Sub New(Pane As IDashboardPane)
      OwnerPane = Pane
    End Sub

    Public Overrides Sub OnLoadCustom()
      ' When OnLoadCustom runs, these fallbacks replace the property initializers. Most view flags
      ' then default to True, while the initializers set them to False.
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
      ' Both enum settings are stored and read as integers and converted back implicitly.
      ViewTurnoverBy = GetValueInteger("ViewTurnoverBy", CompanyBussinesInfo.TurnoverTypes.Summary)

      PartnerSummaryType = GetValueInteger("PartnerSummaryType", CompanyBussinesInfo.TurnoverSalessmannType.Partner)

    End Sub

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

    ''' <summary>
    ''' Zero means the current month, and each step goes one calendar month back. A negative value
    ''' would move the period forward.
    ''' </summary>
    <Category("Period selection"), DisplayName(""), Description("")>
    Public Property MonthsBack As Integer = 0

    ''' <summary>
    ''' These flags control only whether columns are visible. The data is always computed.
    ''' </summary>
    <Category("Columns"), DisplayName(""), Description("")>
    Public Property ViewProfit As Boolean = False

    <Category("Columns"), DisplayName(""), Description("")>
    Public Property ViewProfitPlan As Boolean = False

    <Category("Columns"), DisplayName(""), Description("")>
    Public Property ViewProfitState As Boolean = False

    <Category("Columns"), DisplayName(""), Description("")>
    Public Property ViewTurnover As Boolean = False

    <Category("Columns"), DisplayName(""), Description("")>
    Public Property ViewTurnoverPlan As Boolean = False


    <Category("Columns"), DisplayName(""), Description("")>
    Public Property ViewTurnoverState As Boolean = False

    <Category("Columns"), DisplayName(""), Description("")>
    Public Property ViewProfitPercent As Boolean = False


    ''' <summary>
    ''' These two flags choose which of the DoWork sections run. With both off, the table has no
    ''' rows.
    ''' </summary>
    <Category("Data"), DisplayName(""), Description("")>
    Public Property ViewGoods As Boolean = False

    <Category("Data"), DisplayName(""), Description("")>
    Public Property ViewServices As Boolean = False

    ''' <summary>
    ''' This setting affects only the goods section.
    ''' </summary>
    <Category("Data"), DisplayName(""), Description("")>
    Public Property ViewTurnoverBy As CompanyBussinesInfo.TurnoverTypes = CompanyBussinesInfo.TurnoverTypes.Summary

    ''' <summary>
    ''' This value is passed to both SalesmanTurnover calls.
    ''' </summary>
    <Category("Data"), DisplayName(""), Description("")>
    Public Property PartnerSummaryType As CompanyBussinesInfo.TurnoverSalessmannType = CompanyBussinesInfo.TurnoverSalessmannType.Partner

    ''' <summary>
    ''' This value is applied as the cell font size in points.
    ''' </summary>
    <Category("Layout"), DisplayName(""), Description("")>
    Public Property FontSize As Integer = 10


  End Class

End Class
