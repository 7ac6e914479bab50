' Shows one month's turnover and profit per branch against that branch's monthly plan, as a
' dashboard pane with goods rows and optional services rows. InitPane, and RefreshPane through it,
' start a BackgroundWorker whose DoWork builds a DataTable off the UI thread. RunWorkerCompleted
' binds the table to the grid and groups it by the goods/services column. Binding raises
' InitializeLayout, which hides, captions and sums columns according to the CC options. Those
' options are also read during DoWork, and RaiseOnLoadStart and RaiseOnLoadEnd bracket each load.
Option Strict On
Imports Core
Imports Core.UI
Imports Core.NETCore
Imports Core.NETCore.WorldRegions
Imports Core.NETCore.BI
Imports Core.NETCore.Strediska
Public Class DB_FIN_Mesic_ObratMarzePlan_Celkovy_Strediska : Inherits IDashboardPane
#Region "PaneOptions"
    Public Overrides ReadOnly Property PaneOptions As IDashboardPaneOptions
        Get
            ' A new CC bound to this pane is built on every read of this property, so every access
            ' through PO gets a fresh instance.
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
            Return DirectCast(PaneOptions, CC)
        End Get
    End Property
    ''' <summary>
    ''' Holds the pane settings, grouped for a property editor by the Category attributes, and maps
    ''' each one to a stored key. OnLoadCustom and OnSaveCustom must use the same key strings, or a
    ''' saved value is never read back.
    ''' </summary>
    Private Class CC : Inherits IDashboardPaneOptions
        Public Sub New(Pane As IDashboardPane)
            OwnerPane = Pane
        End Sub
        Public Overrides Sub OnLoadCustom()
            ' The load defaults here are what a pane without stored values sees, and they differ
            ' from the property initializers below, e.g. ViewProfit starts False but loads as
            ' True.
            MonthsBack = GetValueInteger("MonthsBack", Nothing)
            ViewProfit = GetValueBoolean("ViewProfit", True)
            ViewProfitPlan = GetValueBoolean("ViewProfitPlan", True)
            ViewProfitState = GetValueBoolean("ViewProfitState", True)
            ViewTurnover = GetValueBoolean("ViewTurnover", True)
            ViewTurnoverPlan = GetValueBoolean("ViewTurnoverPlan", True)
            ViewTurnoverState = GetValueBoolean("ViewTurnoverState", True)
            ViewProfitPercent = GetValueBoolean("ViewProfitPercent", False)

            ViewGoods = GetValueBoolean("ViewGoods", True)
            ViewServices = GetValueBoolean("ViewServices", True)
            ' The stored integer is cast straight to the enum, so a stored number with no matching
            ' member passes through unchanged rather than failing.
            BranchGroupMode = DirectCast(GetValueInteger("BranchGroupMode", 1), CompanyBussinesInfo.BranchGroupMode)
            FontSize = GetValueInteger("FontSize", 10)
            ViewTurnoverBy = DirectCast(GetValueInteger("ViewTurnoverBy", 1), CompanyBussinesInfo.TurnoverTypes)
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
            ' Enums are saved as their integer values, matching the casts in OnLoadCustom.
            SaveValueInteger("BranchGroupMode", DirectCast(BranchGroupMode, Integer))
            SaveValueInteger("FontSize", FontSize)
            SaveValueInteger("ViewTurnoverBy", DirectCast(ViewTurnoverBy, Integer))
        End Sub
        ''' <summary>
        ''' MonthsBack shifts the reported month backwards from today, e.g. 2 run in May reports
        ''' March, and 0 reports the current month.
        ''' </summary>
        <System.ComponentModel.Description("")> <System.ComponentModel.Category("Period selection")> <System.ComponentModel.DisplayName("")> Public Property MonthsBack As Integer = 0
        <System.ComponentModel.DisplayName("")> <System.ComponentModel.Description("")> <System.ComponentModel.Category("Columns")> Public Property ViewProfit As Boolean = False
        <System.ComponentModel.Description("")> <System.ComponentModel.DisplayName("")> <System.ComponentModel.Category("Columns")> Public Property ViewProfitPlan As Boolean = False
        <System.ComponentModel.Category("Columns")> <System.ComponentModel.Description("")> <System.ComponentModel.DisplayName("")> Public Property ViewProfitState As Boolean = False
        <System.ComponentModel.Category("Columns")> <System.ComponentModel.DisplayName("")> <System.ComponentModel.Description("")> Public Property ViewTurnover As Boolean = False
        <System.ComponentModel.Category("Columns")> <System.ComponentModel.Description("")> <System.ComponentModel.DisplayName("")> Public Property ViewTurnoverPlan As Boolean = False
        <System.ComponentModel.DisplayName("")> <System.ComponentModel.Category("Columns")> <System.ComponentModel.Description("")> Public Property ViewTurnoverState As Boolean = False
        <System.ComponentModel.DisplayName("")> <System.ComponentModel.Category("Columns")> <System.ComponentModel.Description("")> Public Property ViewProfitPercent As Boolean = False
        <System.ComponentModel.Description("")> <System.ComponentModel.DisplayName("")> <System.ComponentModel.Category("Data")> Public Property ViewGoods As Boolean = False
        <System.ComponentModel.Category("Data")> <System.ComponentModel.Description("")> <System.ComponentModel.DisplayName("")> Public Property ViewServices As Boolean = False
        <System.ComponentModel.DisplayName("")> <System.ComponentModel.Category("Data")> <System.ComponentModel.Description("")> Public Property BranchGroupMode As CompanyBussinesInfo.BranchGroupMode = CompanyBussinesInfo.BranchGroupMode.BranchGroups
        <System.ComponentModel.Description("")> <System.ComponentModel.Category("Data")> <System.ComponentModel.DisplayName("")> Public Property ViewTurnoverBy As CompanyBussinesInfo.TurnoverTypes = CompanyBussinesInfo.TurnoverTypes.TurnoverByDocuments
        <System.ComponentModel.Description("")> <System.ComponentModel.Category("Layout")> <System.ComponentModel.DisplayName("")> Public Property FontSize As Integer = 10
    End Class
#End Region
    ''' <summary>
    ''' Refresh reuses InitPane, so it takes the same background path and is ignored while a load is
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
    Public Overrides ReadOnly Property DataGrid As IxleZaGrid
        Get
            Return IxleZaGrid1
        End Get
    End Property
    Private WithEvents bg As New System.ComponentModel.BackgroundWorker
    Public Overrides Sub InitPane()
        ' A request made while the worker is busy is dropped, because RunWorkerAsync on a busy
        ' BackgroundWorker throws.
        If bg.IsBusy = False Then
            bg.RunWorkerAsync()
            ' Marks the pane as loading, and bg_RunWorkerCompleted always ends this state in its
            ' Finally block.
            RaiseOnLoadStart()
        End If
    End Sub
    ''' <summary>
    ''' Runs on the worker thread, so it only builds a DataTable and hands it back through e.Result,
    ''' and the grid is touched only in bg_RunWorkerCompleted.
    ''' </summary>
    Private Sub bg_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        Dim dt As New DataTable
        ' Columns added without a type hold strings, and the column keys must match the names used
        ' in IxleZaGrid1_InitializeLayout and bg_RunWorkerCompleted.
        dt.Columns.Add("TypObdobi")
        dt.Columns.Add("Obdobi")
        dt.Columns.Add("DruhObratu")
        dt.Columns.Add("PodDruhObratu")
        dt.Columns.Add("Popis")
        dt.Columns.Add("PlanObrat", GetType(System.Decimal))
        dt.Columns.Add("Obrat", GetType(System.Decimal))
        dt.Columns.Add("PlneniObrat", GetType(System.Decimal))
        dt.Columns.Add("PlanMarze", GetType(System.Decimal))
        dt.Columns.Add("Marze", GetType(System.Decimal))
        dt.Columns.Add("PlneniMarze", GetType(System.Decimal))
        dt.Columns.Add("MarzePC", GetType(System.Decimal))
        dt.Columns.Add("Mena")
        ' AddMonths keeps the day where it can and clamps it at month end, e.g. 31 March minus one
        ' month gives the last day of February, and only the year and month are passed on.
        Dim StartDate = Now.AddMonths(PO.MonthsBack * -1)
        Dim curr As String = Currency.Currency.Zkratka
        Dim acturalYear As Integer = StartDate.Year
        Dim actualMonth As Integer = StartDate.Month : Dim actualDay As Integer = StartDate.Day
        Dim MAX_DATASOURCE As Integer = 15 ' Počet záznamů v tabulce
        ' Goods rows use the turnover type chosen in the options, while ciServices always asks for
        ' services turnover for the same year and month.
        Dim CI As New CompanyBussinesInfo(acturalYear, actualMonth, PO.ViewTurnoverBy)
        Dim ciServices As New CompanyBussinesInfo(acturalYear, actualMonth, CompanyBussinesInfo.TurnoverTypes.TurnoverServices)

        Dim DesP1 As String = "Aktuální rok" : Dim DesP2 As String = "Aktuální měsíc" : Dim DesP3 As String = "Dnes"
        'ComplexTurnover information ==============
        Dim tInfo As CompanyBussinesInfo.TurnoverInfo
        'Goods ==============
        If PO.ViewGoods = True Then
            ' Returns turnover info keyed by branch ID for the chosen grouping mode, and each key
            ' becomes one row.
            Dim dStrediska = CI.BranchTurnover(PO.BranchGroupMode)
            For Each StID In dStrediska.Keys
                tInfo = dStrediska(StID)
                '  Plan ========== 
                Dim plnObrat As CompanyPlans.CompanyPlanItem = CompanyPlans.MonthPlan(acturalYear, actualMonth, StID)
                ' Rows.Add with no values gives a row whose cells are DBNull, so any column not
                ' set below stays empty.
                Dim dr As DataRow = dt.Rows.Add
                dr("TypObdobi") = DesP2
                dr("Obdobi") = acturalYear & "." & Format$(actualMonth, "#00")
                dr("DruhObratu") = "Podle poboček"
                dr("PodDruhObratu") = "Zboží"
                dr("Popis") = Stredisko.Nazev(StID, True)
                ' A plan of zero or less is stored as DBNull, so the cell stays blank instead of
                ' showing 0.
                dr("PlanObrat") = IIf(plnObrat.Turnover > 0, plnObrat.Turnover, DBNull.Value)
                dr("Obrat") = tInfo.Turnover
                dr("PlanMarze") = IIf(plnObrat.Profit > 0, plnObrat.Profit, DBNull.Value)
                dr("Marze") = tInfo.Profit
                ' Fulfilment is the actual figure as a percentage of plan, e.g. plan 200000 and
                ' turnover 150000 give 100 / 200000 * 150000 = 75.
                dr("PlneniObrat") = IIf(plnObrat.Turnover > 0, 100 / plnObrat.Turnover * tInfo.Turnover, DBNull.Value)
                dr("PlneniMarze") = IIf(plnObrat.Profit > 0, 100 / plnObrat.Profit * tInfo.Profit, DBNull.Value)
                ' This value is turnover minus profit, so the percentage below reduces to 100 *
                ' Profit / Turnover, e.g. turnover 1000 and profit 250 give margin 750 and 100 *
                ' (1000 - 750) / 1000 = 25.
                Dim margin As Double = CDbl(tInfo.Turnover - tInfo.Profit)
                Dim percent As Decimal
                ' When profit is at least turnover, or turnover is zero or less, MarzePC is left
                ' DBNull, which also keeps the division away from zero.
                If margin > 0 And tInfo.Turnover > 0 Then
                    percent = CDec(100 * (tInfo.Turnover - margin) / tInfo.Turnover)
                    dr("MarzePC") = percent
                End If
                dr("Mena") = curr
            Next
        End If
        'Services ==============
        If PO.ViewServices = True Then
            ' Services rows have no profit or profit plan figures, so those cells are explicitly
            ' DBNull and MarzePC is never set.
            Dim ssStrediska = ciServices.BranchTurnover(PO.BranchGroupMode)
            For Each StID In ssStrediska.Keys
                tInfo = ssStrediska(StID)
                '  Plan ========== 
                Dim plnObrat As CompanyPlans.CompanyPlanItem = CompanyPlans.MonthPlan(acturalYear, actualMonth, StID)
                Dim dr As DataRow = dt.Rows.Add
                dr("TypObdobi") = DesP2
                dr("Obdobi") = acturalYear & "." & Format$(actualMonth, "#00")
                dr("DruhObratu") = "Podle poboček"
                dr("PodDruhObratu") = "Služby"
                dr("Popis") = Stredisko.Nazev(StID, True)
                dr("PlanObrat") = IIf(plnObrat.TurnOverServices > 0, plnObrat.TurnOverServices, DBNull.Value)
                dr("Obrat") = tInfo.Turnover
                dr("PlanMarze") = DBNull.Value
                dr("Marze") = DBNull.Value
                dr("PlneniObrat") = IIf(plnObrat.TurnOverServices > 0, 100 / plnObrat.TurnOverServices * tInfo.Turnover, DBNull.Value)
                dr("PlneniMarze") = DBNull.Value
                dr("Mena") = curr
            Next
        End If
        ' The table reaches bg_RunWorkerCompleted through this result.
        e.Result = dt
    End Sub
    ''' <summary>
    ''' If DoWork threw, reading e.Result raises an exception, which the Catch passes to the error
    ''' handler, and the grid keeps its previous data.
    ''' </summary>
    Private Sub bg_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        Try
            ' Setting DataSource raises InitializeLayout, so the column settings there are applied
            ' before the grouping below.
            IxleZaGrid1.DataSource = e.Result
            IxleZaGrid1.DisplayLayout.Override.GroupByRowInitialExpansionState = Infragistics.Win.UltraWinGrid.GroupByRowInitialExpansionState.Expanded
            ' OutlookGroupBy with PodDruhObratu added as a group-by column splits rows into goods
            ' and services groups, which start expanded because of the line above.
            IxleZaGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            ' The group-by box is hidden, so users cannot drag columns to change the grouping.
            IxleZaGrid1.DisplayLayout.GroupByBox.Hidden = True
            ' The arguments are the column, False for ascending order and True to group by it.
            IxleZaGrid1.DisplayLayout.Bands(0).SortedColumns.Add(IxleZaGrid1.DisplayLayout.Bands(0).Columns("PodDruhObratu"), False, True)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Runs on success and failure alike, so the loading state started in InitPane always
            ' ends.
            RaiseOnLoadEnd()
        End Try
    End Sub

    ''' <summary>
    ''' Column options are read from PO each time the layout initialises, so a change of options
    ''' appears on the next load.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        With e.Layout.Bands(0)
            ' Group rows get a flat light grey look, and SelectTypeGroupByRow None keeps them from
            ' being selected.
            .Override.GroupByRowAppearance.BackColor = Color.FromArgb(245, 245, 245)
            .Override.GroupByRowAppearance.ForeColor = Color.DimGray
            .Override.SelectTypeGroupByRow = Infragistics.Win.UltraWinGrid.SelectType.None
            .Override.GroupByRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            .Override.GroupByRowAppearance.BorderColor = Color.Transparent
            '===== Group By 
            .IndentationGroupByRow = 0
            .Override.GroupBySummaryValueAppearance.ForeColor = Color.SteelBlue
            .Override.GroupBySummaryValueAppearance.BorderColor = Color.Transparent
            ' Totals from SummariesAdd are shown in a footer fixed at the bottom of the grid.
            .Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
            '===== Filtering 
            .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            '====== Header 
            .ColHeaderLines = 1
            ' Removing the cell, row and header borders gives the grid a flat look.
            .Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            .Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
            .Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None
            '===== Skrytí sloupců
            .Columns("TypObdobi").Hidden = True
            .Columns("Obdobi").Hidden = True
            .Columns("DruhObratu").Hidden = True
            ' Popis holds the branch name from Stredisko.Nazev and is the only text column left
            ' visible besides the type column.
            .Columns("Popis").Hidden = False
            .Columns("Mena").Hidden = True
            '===== Popisky sloupců 
            With .Columns("PodDruhObratu")
                .Header.Caption = "Typ"
            End With
            With .Columns("PlanObrat")
                .Header.Caption = "Obrat (plán)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                ' This custom format puts spaces between digit groups and no decimals, e.g.
                ' 1234567 shows as 1 234 567.
                .Format = "# ### ##0"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                ' Each value column is hidden when its View option is False, and only plan and
                ' actual amounts get a sum summary, while the fulfilment and percentage columns
                ' get none.
                .Hidden = CBool(IIf(PO.ViewTurnoverPlan = True, False, True))
                DataGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Key, IxleZaGrid.SummaryField.SummaryFormat.Number)
            End With
            With .Columns("Obrat")
                .Header.Caption = "Obrat"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Hidden = CBool(IIf(PO.ViewTurnover = True, False, True))
                DataGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Key, IxleZaGrid.SummaryField.SummaryFormat.Number)
            End With
            With .Columns("PlneniObrat")
                .Header.Caption = "Obrat (plnění)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                ' Fulfilment percentages show two decimals, e.g. 75 shows as 75.00 with the
                ' culture's decimal separator.
                .Format = "#0.00"
                .Hidden = CBool(IIf(PO.ViewTurnoverState = True, False, True))
            End With
            With .Columns("PlanMarze")
                .Header.Caption = "Marže (plán)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
                .Hidden = CBool(IIf(PO.ViewProfitPlan = True, False, True))
                DataGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Key, IxleZaGrid.SummaryField.SummaryFormat.Number)
            End With
            With .Columns("Marze")
                .Header.Caption = "Marže"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Hidden = CBool(IIf(PO.ViewProfit = True, False, True))
                DataGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Key, IxleZaGrid.SummaryField.SummaryFormat.Number)
            End With
            With .Columns("PlneniMarze")
                .Header.Caption = "Marže (plnění)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "#0.00"
                .Hidden = CBool(IIf(PO.ViewProfitState = True, False, True))
            End With
            With .Columns("MarzePC")
                .Header.Caption = "Marže (%)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "#0.00"
                ' MarzePC is blank on services rows and on goods rows where profit is at least
                ' turnover or turnover is not positive.
                .Hidden = CBool(IIf(PO.ViewProfitPercent = True, False, True))
            End With
            '==== Formátování  
            e.Layout.Override.CellAppearance.FontData.SizeInPoints = CSng(PO.FontSize)
        End With
    End Sub
End Class
