' Shows one month's turnover and margin against the company plan as up to two grid rows, one for
' goods and one for services. InitPane starts a BackgroundWorker whose DoWork builds a DataTable
' off the UI thread from CompanyBussinesInfo totals and CompanyPlans.MonthPlan. RunWorkerCompleted
' binds that table to IxleZaGrid1 and closes the load-start/load-end pair. The grid's
' InitializeLayout then hides, captions, formats and sums columns according to the pane options,
' and InitializeRow picks a trend icon from the projected-turnover percentage. The nested options
' class CC loads and saves those settings, and the code reads it through PO.
Imports System.ComponentModel
Imports Core
Imports Core.NETCore.BI
Imports Core.NETCore.UI
Imports Core.NETCore.WorldRegions

Public Class DB_FIN_Mesic_ObratMarzePlan_Celkovy
    Inherits IDashboardPane

    ''' <summary>
    ''' A refresh simply reruns InitPane, so it is subject to the same busy guard and is dropped,
    ''' not queued, while a load is still running.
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
    ''' Exposes the grid to the base pane; this class also goes through it to register column
    ''' summaries and trend appearances.
    ''' </summary>
    Public Overrides ReadOnly Property DataGrid() As IxleZaGrid
        Get
            Return IxleZaGrid1
        End Get
    End Property
    ''' <summary>
    ''' A single worker per pane; its IsBusy flag is the only thing preventing two overlapping
    ''' loads.
    ''' </summary>
    Private WithEvents bg As New BackgroundWorker

    Public Overrides Sub InitPane()
        ' When busy, neither the worker nor RaiseOnLoadStart is triggered, so every load-start
        ' raised here is matched by exactly one RaiseOnLoadEnd in bg_RunWorkerCompleted.
        If Not bg.IsBusy Then
            bg.RunWorkerAsync()
            RaiseOnLoadStart()
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread and never touches the grid. It produces zero, one or two rows,
    ''' depending on ViewGoods and ViewServices, and hands the table back through e.Result.
    ''' </summary>
    Private Sub bg_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork

        'Setup datatable clumns
        Dim DT As New DataTable
        ' Columns added without a type hold strings. The amount and percentage columns are typed
        ' Decimal so the grid can format and sum them numerically. StateImg is never given a
        ' value; only its cell appearance is set later, in InitializeRow.
        DT.Columns.Add("TypObdobi")
        DT.Columns.Add("Obdobi")
        DT.Columns.Add("DruhObratu")
        DT.Columns.Add("PodDruhObratu")
        DT.Columns.Add("Popis")
        DT.Columns.Add("PlanObrat", GetType(Decimal))
        DT.Columns.Add("Obrat", GetType(Decimal))
        DT.Columns.Add("PlneniObrat", GetType(Decimal))
        DT.Columns.Add("PlanMarze", GetType(Decimal))
        DT.Columns.Add("Marze", GetType(Decimal))
        DT.Columns.Add("PlneniMarze", GetType(Decimal))
        DT.Columns.Add("MarzePC", GetType(Decimal))
        DT.Columns.Add("ObratPredpoklad", GetType(Decimal))
        DT.Columns.Add("Mena")
        DT.Columns.Add("StateImg")

        'Set values
        Dim dDatum = Now.AddMonths(PO.MonthsBack * -1)
        Dim dMena = Currency.Currency.Zkratka

        ' dDatum is today shifted back by MonthsBack months; with 0 it is the current month. Only
        ' the year and month are used for the data queries, so the day AddMonths lands on does not
        ' matter there.
        Dim iYear = dDatum.Year
        Dim iMonth = dDatum.Month
        Dim iDay = dDatum.Day
        Dim iMaxRows As Integer = 15

        'init data
        Dim cbi = New CompanyBussinesInfo(iYear, iMonth, PO.ViewTurnoverBy)
        ' The services figures always use the TurnoverServices type. The goods figures in cbi use
        ' the user-selected ViewTurnoverBy type instead.
        Dim cbiService = New CompanyBussinesInfo(iYear, iMonth, Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes.TurnoverServices)

        Dim ti As CompanyBussinesInfo.TurnoverInfo
        Dim plnMonth As CompanyPlans.CompanyPlanItem

        'Set rows
        Dim TypeObdobi = "Rok " & dDatum.Year
        ' This "Měsíc N" text is what goes into the hidden TypObdobi column; Obdobi gets a
        ' sortable "yyyy.MM" form instead.
        Dim sObdobi = "Měsíc " & dDatum.Month
        Dim sMenaFull = "Den" & dDatum.Day

        ' predication function
        Dim CalculatedTurnover As Double
        Dim iMonthCount As Integer
        Dim iDayCount As Integer

        Dim dTurnover As Double
        Dim dDayTurnover As Double
        Dim dPredictionTurnover As Double
        Dim dPlanedTurnover As Double

        '-----------------------------------------------------------------------------------------------
        ' goods
        If PO.ViewGoods Then
        ti = cbi.TotalTurnover
        plnMonth = CompanyPlans.MonthPlan(iYear, iMonth)
        ' Rows.Add() with no arguments appends a row with all columns null and returns it. Any
        ' column not assigned below therefore stays DBNull and shows empty.
        Dim dr As DataRow = DT.Rows.Add()
        dr("TypObdobi") = sObdobi
        dr("Obdobi") = iYear & "." & Format(iMonth, "#00")
        dr("DruhObratu") = "Celkové"
        dr("PodDruhObratu") = "Zboží"
        dr("Popis") = "Celkové tržby za zboží"
        ' A plan of zero or less counts as "no plan". The cell becomes DBNull, so it is blank and
        ' ignored by the column sum.
        dr("PlanObrat") = IIf(plnMonth.Turnover > 0, plnMonth.Turnover, DBNull.Value)
        dr("Obrat") = ti.Turnover
        dr("PlanMarze") = IIf(plnMonth.Profit > 0, plnMonth.Profit, DBNull.Value)
        dr("Marze") = ti.Profit
        ' Fulfillment is actual as a percentage of plan. For example, plan 200000 and turnover
        ' 150000 give 100 / 200000 * 150000 = 75.
        dr("PlneniObrat") = IIf(plnMonth.Turnover > 0, 100 / plnMonth.Turnover * ti.Turnover, DBNull.Value)
        dr("PlneniMarze") = IIf(plnMonth.Profit > 0, 100 / plnMonth.Profit * ti.Profit, DBNull.Value)

        ' profitorig is the cost part of turnover, so MarzePC is margin as a share of turnover.
        ' For example, turnover 1000 and profit 250 give cost 750 and 100 * 250 / 1000 = 25. With
        ' zero turnover or cost not above zero, the cell stays null.
        Dim profitorig As Double = ti.Turnover - ti.Profit
        If profitorig > 0 And ti.Turnover > 0 Then
            dr("MarzePC") = (100 * (ti.Turnover - profitorig)) / ti.Turnover
        End If

        'Predpoklad obratu
        ' - pokud existuje plan, pak pouze pokud se jedna o aktualni mesic

        If Now.Month = dDatum.Month And Now.Year = dDatum.Year Then
            'Obrat predpoklad
            If plnMonth.Turnover > 0 Then
                ' For the current month, turnover so far is extrapolated linearly to the whole
                ' month and compared with plan. On day 10 of a 30-day month, turnover 40000 and
                ' plan 100000 give 40000 / 10 * 30 = 120000, so the projection is 120. For any
                ' other month, the else branch uses the plain fulfillment ratio without
                ' extrapolation.
                iMonthCount = System.DateTime.DaysInMonth(Now.Year, Now.Month)
                iDayCount = Now.Day
                dPlanedTurnover = plnMonth.Turnover
                dTurnover = ti.Turnover
                dDayTurnover = dTurnover / iDayCount * iMonthCount
                dr("ObratPredpoklad") = IIf(plnMonth.Turnover > 0, 100 / dPlanedTurnover * dDayTurnover, DBNull.Value)
            Else
                ' No plan means no projection. InitializeRow then clears the trend icon for this
                ' row.
                dr("ObratPredpoklad") = DBNull.Value
            End If
        Else
            '471434 -snizeni obratu
            dr("ObratPredpoklad") = IIf(plnMonth.Turnover > 0, 100 / plnMonth.Turnover * ti.Turnover, DBNull.Value)
        End If
        ' Every row carries the currency abbreviation from Currency, though the Mena column is
        ' hidden in the layout.
        dr("Mena") = dMena
        End If

        '-----------------------------------------------------------------------------------------------
        ' services
        If PO.ViewServices Then
        ' Uses the same month plan as goods, but compares against its TurnOverServices figure
        ' rather than Turnover.
        ti = cbiService.TotalTurnover
        plnMonth = CompanyPlans.MonthPlan(iYear, iMonth)
        Dim dr As DataRow = DT.Rows.Add()
        dr("TypObdobi") = sObdobi
        dr("Obdobi") = iYear & "." & Format(iMonth, "#00")
        dr("DruhObratu") = "Celkové"
        dr("PodDruhObratu") = "Služby"
        dr("Popis") = "Celkové tržby za služby"

        dr("PlanObrat") = IIf(plnMonth.TurnOverServices > 0, plnMonth.TurnOverServices, DBNull.Value)
        dr("Obrat") = ti.Turnover   'služby vždy bez marže
        ' Margin columns are left null for services, so the margin sums in the grid reflect the
        ' goods row only.
        dr("PlanMarze") = DBNull.Value
        dr("Marze") = DBNull.Value
        dr("PlneniObrat") = IIf(plnMonth.TurnOverServices > 0, 100 / plnMonth.TurnOverServices * ti.Turnover, DBNull.Value)
        dr("PlneniMarze") = DBNull.Value


        'Predpoklad obratu
        ' - pokud existuje plan, pak pouze pokud se jedna o aktualni mesic

        If Now.Month = dDatum.Month And Now.Year = dDatum.Year Then
            'Obrat predpoklad
            If plnMonth.TurnOverServices > 0 Then
                ' The same linear month projection as for goods, measured against the services
                ' plan. It applies only when the shown month is the current one.
                iMonthCount = System.DateTime.DaysInMonth(Now.Year, Now.Month)
                iDayCount = Now.Day
                dPlanedTurnover = plnMonth.TurnOverServices
                dTurnover = ti.Turnover
                dDayTurnover = dTurnover / iDayCount * iMonthCount
                dr("ObratPredpoklad") = IIf(plnMonth.TurnOverServices > 0, 100 / dPlanedTurnover * dDayTurnover, DBNull.Value)
            Else
                dr("ObratPredpoklad") = DBNull.Value
            End If
        Else
            dr("ObratPredpoklad") = IIf(plnMonth.TurnOverServices > 0, 100 / plnMonth.TurnOverServices * ti.Turnover, DBNull.Value)
        End If
        dr("Mena") = dMena
        End If

            ' The table crosses to the UI thread only through e.Result; the grid is bound in
            ' bg_RunWorkerCompleted.
            e.Result = DT
    End Sub

    ''' <summary>
    ''' If DoWork threw, reading e.Result rethrows that error, which lands in the Catch. The Finally
    ''' raises the load-end event in every case, so the pane never stays in a loading state.
    ''' </summary>
    Private Sub bg_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        Try
            IxleZaGrid1.DataSource = e.Result
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            RaiseOnLoadEnd()
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the grid gets its data source. Key and text columns are hidden, leaving
    ''' PodDruhObratu captioned as "Popis" as the visible label. The display of each value column
    ''' follows a PO flag.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout

        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        ' Only the first band is configured, since the bound table is flat.
        With e.Layout.Bands(0)
            .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            .ColHeaderLines = 1
            .Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            .Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
            .Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None
            .Override.GroupBySummaryValueAppearance.ForeColor = Color.SteelBlue
            .Override.GroupBySummaryValueAppearance.BorderColor = Color.Transparent
            .Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.GroupByRowsFooter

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
                ' The "# ### ##0" format groups whole amounts in thousands with spaces; the
                ' percentage columns below use "#0.00" instead.
                .Format = "# ### ##0"
                ' IIf(flag, False, True) is simply Not flag: the column shows only when the option
                ' is on.
                .Hidden = IIf(PO.ViewTurnoverPlan, False, True)
                ' Sums are registered only for absolute amounts, not for the percentage columns,
                ' where adding two rows' values would be meaningless.
                DataGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Key, IxleZaGrid.SummaryField.SummaryFormat.Numeric)
            End With

            With .Columns("Obrat")
                .Header.Caption = "Obrat"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Hidden = IIf(PO.ViewTurnover, False, True)
                DataGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Key, IxleZaGrid.SummaryField.SummaryFormat.Numeric)
            End With

            With .Columns("PlneniObrat")
                .Header.Caption = "Obrat (plnění)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "#0.00"
                .Hidden = IIf(PO.ViewTurnoverState, False, True)
            End With

            With .Columns("PlanMarze")
                .Header.Caption = "Marže (plán)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
                .Hidden = IIf(PO.ViewProfitPlan, False, True)
                DataGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Key, IxleZaGrid.SummaryField.SummaryFormat.Numeric)
            End With

            With .Columns("Marze")
                .Header.Caption = "Marže"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Hidden = IIf(PO.ViewProfit, False, True)
                DataGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Key, IxleZaGrid.SummaryField.SummaryFormat.Numeric)
            End With

            With .Columns("PlneniMarze")
                .Header.Caption = "Marže (plnění)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "#0.00"
                .Hidden = IIf(PO.ViewProfitState, False, True)
            End With

            With .Columns("MarzePC")
                .Header.Caption = "Marže (%)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "#0.00"
                .Hidden = IIf(PO.ViewProfitPercent, False, True)
            End With

            With .Columns("ObratPredpoklad")
                .Header.Caption = "Předpoklad obrat (%)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "#0.00"
                .Hidden = IIf(PO.ViewTurnoverPrediction, False, True)
            End With

            ' A fixed 25-pixel icon column; LockedWidth and AutoSizeMode None keep
            ' ResizeAllColumns from stretching it.
            With .Columns("StateImg")
                .Header.Caption = ""
                .Width = 25
                .MinWidth = 25
                .MaxWidth = 25
                .LockedWidth = True
                .AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
                .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            End With

            ' Applies the user's font size to all cells of the layout, not just this band.
            e.Layout.Override.CellAppearance.FontData.SizeInPoints = PO.FontSize
        End With

    End Sub

    ''' <summary>
    ''' The three trend appearances are created lazily on the first row and reused afterwards. The
    ''' Exists checks stop a duplicate Add for every later row.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles IxleZaGrid1.InitializeRow
        If DataGrid.DisplayLayout.Appearances.Exists("StateUp") = False Then
            Dim ax1 = New Infragistics.Win.Appearance("StateUp")
            ax1.Image = My.Resources.TrendUp16
            DataGrid.DisplayLayout.Appearances.Add(ax1)
        End If

        If DataGrid.DisplayLayout.Appearances.Exists("StateDown") = False Then
            Dim ax2 = New Infragistics.Win.Appearance("StateDown")
            ax2.Image = My.Resources.TrendDown16
            DataGrid.DisplayLayout.Appearances.Add(ax2)
        End If

        If DataGrid.DisplayLayout.Appearances.Exists("StateSame") = False Then
            Dim ax3 = New Infragistics.Win.Appearance("StateSame")
            ax3.Image = My.Resources.TrendSame16
            DataGrid.DisplayLayout.Appearances.Add(ax3)
        End If

        ' Appending "" turns DBNull into an empty string, which Val reads as 0, so a row without a
        ' projection falls through to the last branch. For example, 120 shows the up arrow, 85
        ' shows the down arrow, exactly 100 shows the flat one, and null or 0 clears the image.
        If Val(e.Row.Cells("ObratPredpoklad").Value & "") > 100 Then
            e.Row.Cells("StateImg").Appearance = DataGrid.DisplayLayout.Appearances("StateUp")
        ElseIf Val(e.Row.Cells("ObratPredpoklad").Value & "") < 100 And Val(e.Row.Cells("ObratPredpoklad").Value & "") > 0 Then
            e.Row.Cells("StateImg").Appearance = DataGrid.DisplayLayout.Appearances("StateDown")
        ElseIf Val(e.Row.Cells("ObratPredpoklad").Value & "") = 100 Then
            e.Row.Cells("StateImg").Appearance = DataGrid.DisplayLayout.Appearances("StateSame")
        Else
            e.Row.Cells("StateImg").Appearance.Image = Nothing
        End If
    End Sub


#Region " PO "

    ''' <summary>
    ''' Each read builds a new CC bound to this pane; the pane keeps no options field of its own.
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


    ''' <summary>
    ''' Narrows PaneOptions to CC so the typed settings can be read. Every use of PO goes through
    ''' PaneOptions again.
    ''' </summary>
    Private ReadOnly Property PO() As CC
        Get
            Return PaneOptions
        End Get
    End Property

    Private Class CC
        Inherits IDashboardPaneOptions

        Public Sub New(ByVal Pane As IDashboardPane)
            OwnerPane = Pane
        End Sub

        ''' <summary>
        ''' The defaults given here apply when nothing is stored, and they override the property
        ''' initializers below. For example, ViewProfit ends up True even though its initializer is
        ''' False. The key strings must match those in OnSaveCustom.
        ''' </summary>
        Public Overrides Sub OnLoadCustom()
            Me.MonthsBack = GetValueInteger("MonthsBack", 0)
            Me.ViewProfit = GetValueBoolean("ViewProfit", True)
            Me.ViewProfitPlan = GetValueBoolean("ViewProfitPlan", True)
            Me.ViewProfitState = GetValueBoolean("ViewProfitState", True)
            Me.ViewTurnover = GetValueBoolean("ViewTurnover", True)
            Me.ViewTurnoverPlan = GetValueBoolean("ViewTurnoverPlan", True)
            Me.ViewTurnoverState = GetValueBoolean("ViewTurnoverState", True)
            Me.ViewProfitPercent = GetValueBoolean("ViewProfitPercent", False)
            Me.ViewTurnoverPrediction = GetValueBoolean("ViewTurnoverPrediction", False)
            Me.ViewGoods = GetValueBoolean("ViewGoods", True)
            Me.ViewServices = GetValueBoolean("ViewServices", True)
            Me.FontSize = GetValueInteger("FontSize", 10)
            Me.ViewTurnoverBy = GetValueInteger("ViewTurnoverBy", Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes.Turnover)
        End Sub

        ''' <summary>
        ''' ViewTurnoverBy is stored as an integer and read back with GetValueInteger, so the enum's
        ''' numeric values must stay stable for saved settings to load correctly.
        ''' </summary>
        Public Overrides Sub OnSaveCustom()
            SaveValueInteger("MonthsBack", Me.MonthsBack)
            SaveValueBoolean("ViewProfit", Me.ViewProfit)
            SaveValueBoolean("ViewProfitPlan", Me.ViewProfitPlan)
            SaveValueBoolean("ViewProfitState", Me.ViewProfitState)
            SaveValueBoolean("ViewTurnover", Me.ViewTurnover)
            SaveValueBoolean("ViewTurnoverPlan", Me.ViewTurnoverPlan)
            SaveValueBoolean("ViewTurnoverState", Me.ViewTurnoverState)
            SaveValueBoolean("ViewProfitPercent", Me.ViewProfitPercent)
            SaveValueBoolean("ViewTurnoverPrediction", Me.ViewTurnoverPrediction)
            SaveValueBoolean("ViewGoods", Me.ViewGoods)
            SaveValueBoolean("ViewServices", Me.ViewServices)
            SaveValueInteger("FontSize", Me.FontSize)
            SaveValueInteger("ViewTurnoverBy", CInt(Me.ViewTurnoverBy))
        End Sub

        ''' <summary>
        ''' The number of months subtracted from today. Only 0 selects the current month, which is
        ''' the only case where the turnover projection extrapolates.
        ''' </summary>
        <DisplayName("")> <Description("")> <Category("Period selection")> Public Property MonthsBack() As Integer = 0

        <DisplayName("")> <Description("")> <Category("Columns")> Public Property ViewProfit() As Boolean = False
        <DisplayName("")> <Description("")> <Category("Columns")> Public Property ViewProfitPlan() As Boolean = False
        <DisplayName("")> <Description("")> <Category("Columns")> Public Property ViewProfitState() As Boolean = False
        <DisplayName("")> <Description("")> <Category("Columns")> Public Property ViewTurnover() As Boolean = False
        <DisplayName("")> <Description("")> <Category("Columns")> Public Property ViewTurnoverPlan() As Boolean = False
        <DisplayName("")> <Description("")> <Category("Columns")> Public Property ViewTurnoverState() As Boolean = False
        <DisplayName("")> <Description("")> <Category("Columns")> Public Property ViewProfitPercent() As Boolean = False
        <DisplayName("")> <Description("")> <Category("Columns")> Public Property ViewTurnoverPrediction() As Boolean = False

        <DisplayName("")> <Description("")> <Category("Data")> Public Property ViewGoods() As Boolean = False
        <DisplayName("")> <Description("")> <Category("Data")> Public Property ViewServices() As Boolean = False
        ''' <summary>
        ''' Affects the goods row only; the services row always uses TurnoverServices.
        ''' </summary>
        <DisplayName("")> <Description("")> <Category("Data")> Public Property ViewTurnoverBy() As CompanyBussinesInfo.TurnoverTypes = CompanyBussinesInfo.TurnoverTypes.Turnover

        ''' <summary>
        ''' Point size applied to grid cells in IxleZaGrid1_InitializeLayout.
        ''' </summary>
        <DisplayName("")> <Description("")> <Category("Layout")> Public Property FontSize() As Integer = 10

    End Class

#End Region

End Class
