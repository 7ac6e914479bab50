' Shows, for one chosen month, the turnover and margin of the top customers for the signed-in
' user, as goods rows and services rows in one grouped grid. InitPane starts a background worker,
' whose DoWork asks CompanyBussinesInfo for each turnover type and fills a DataTable.
' RunWorkerCompleted binds that table to the grid and groups it by the goods/services column, and
' InitializeLayout hides and formats columns. The user's settings live in the nested CC options
' class, saved and loaded under fixed keys, and are read through PO on both the worker thread and
' the UI thread.
Imports System.ComponentModel
Imports Core.NETCore.BI
Public Class DB_FIN_Mesic_ObratMarzePlan_Obchodnik_Zakaznici
    Inherits IDashboardPane
    ''' <summary>
    ''' A refresh simply reruns the background load, so it is dropped in the same way when a load is
    ''' already running.
    ''' </summary>
    Public Overrides Sub RefreshPane()
        InitPane()
    End Sub
    Public Overrides ReadOnly Property SupportRefresh As Boolean
        Get
            Return True
        End Get
    End Property
    Public Overrides ReadOnly Property DataGrid As Core.IxleZaGrid
        Get
            Return IxleZaGrid1
        End Get
    End Property
    Private WithEvents bg As New BackgroundWorker
    Public Overrides Sub InitPane()
        ' When the worker is still busy the request is ignored and no load-start event is raised,
        ' which keeps every OnLoadStart paired with the single OnLoadEnd raised in
        ' bg_RunWorkerCompleted.
        If bg.IsBusy = False Then
            bg.RunWorkerAsync()
            RaiseOnLoadStart()
        End If
    End Sub
    ''' <summary>
    ''' Runs on the worker thread and touches no grid control. It only builds the table and hands it
    ''' back through e.Result.
    ''' </summary>
    Private Sub bg_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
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
        ' The period is counted back from the current month. MonthsBack 0 gives the current month,
        ' and MonthsBack 2 gives the month two months earlier. Only the year and month go on to
        ' the queries.
        Dim selDate = Now.AddMonths(PO.MonthsBack * -1)
        Dim allCurrency = Core.NETCore.WorldRegions.Currency.Currency.Zkratka
        Dim y, m, d, c As Integer
        y = selDate.Year
        m = selDate.Month
        d = selDate.Day
        c = PO.CustomerTOPCount

        ' Goods use the turnover type picked in the options, while services always use
        ' RealizaceServices, so the two sections can be based on different kinds of realisation.
        Dim compBI_G As New Core.NETCore.BI.CompanyBussinesInfo(y, m, PO.ViewTurnoverBy)
        Dim compBI_S As New Core.NETCore.BI.CompanyBussinesInfo(y, m, CompanyBussinesInfo.TurnoverTypes.RealizaceServices)
        Dim typObdobi As String = "Aktuální rok"
        Dim typMesic As String = "Aktuální měsíc"
        Dim typDen As String = "Dnes"
        ''po zakaznicich
        If PO.ViewGoods = True Then
            Dim ti_G_TopCustomersBySal As SortedList(Of Integer, CompanyBussinesInfo.TurnoverInfo)
            ' Takes the top c customers for the current user under the chosen partner summary
            ' type. The integer key is passed to Partner.Nazev as the partner id to get the row
            ' caption.
            ti_G_TopCustomersBySal = compBI_G.CustomerTurnoverBySalesman(c, Core.CurrentConnection.mdCurrent.User.ID, PO.PartnerSummaryType)
            ' SortedList keys come out in ascending key order, so rows are added by partner id and
            ' not by turnover.
            For Each item In ti_G_TopCustomersBySal.Keys
                Dim value = ti_G_TopCustomersBySal(item)
                Dim row As DataRow = dt.Rows.Add()
                row.Item("TypObdobi") = typMesic
                ' The month is padded to two digits, so month 3 becomes "03" after the year and a
                ' dot.
                row.Item("Obdobi") = y & "." & Format(m, "#00")
                row.Item("DruhObratu") = "Podle zákazníků  (TOP " & c & ")"
                row.Item("PodDruhObratu") = "Zboží"
                row.Item("Popis") = Core.NETCore.Partneri.Partner.Nazev(item)
                row.Item("PlanObrat") = DBNull.Value
                row.Item("Obrat") = value.Turnover
                row.Item("PlanMarze") = DBNull.Value
                row.Item("Marze") = value.Profit
                row.Item("PlneniObrat") = DBNull.Value
                row.Item("PlneniMarze") = DBNull.Value
                ' s is the cost (turnover minus profit). MarzePC works out to 100·profit/turnover.
                ' For example, turnover 1000 and profit 250 give s = 750 and 100·(1000−750)/1000 =
                ' 25.
                Dim s = value.Turnover - value.Profit
                ' When cost is zero or negative, or turnover is not positive, MarzePC stays
                ' DBNull. This also avoids dividing by zero.
                If s > 0 And value.Turnover > 0 Then
                    row.Item("MarzePC") = 100 * (value.Turnover - s) / value.Turnover
                End If
                row.Item("Mena") = allCurrency
            Next
        End If
        ''służby
        If PO.ViewServices = True Then
            Dim ti_S_TopCustomersBySal As SortedList(Of Integer, CompanyBussinesInfo.TurnoverInfo)
            ' Same query as the goods section, but built on the services CompanyBussinesInfo.
            ' These rows differ only in the "Služby" type and get no MarzePC value.
            ti_S_TopCustomersBySal = compBI_S.CustomerTurnoverBySalesman(c, Core.CurrentConnection.mdCurrent.User.ID, PO.PartnerSummaryType)
            For Each item In ti_S_TopCustomersBySal.Keys
                Dim value = ti_S_TopCustomersBySal(item)
                Dim row As DataRow = dt.Rows.Add()
                row.Item("TypObdobi") = typMesic
                row.Item("Obdobi") = y & "." & Format(m, "#00")
                row.Item("DruhObratu") = "Podle zákazníků  (TOP " & c & ")"
                row.Item("PodDruhObratu") = "Služby"
                row.Item("Popis") = Core.NETCore.Partneri.Partner.Nazev(item)
                row.Item("PlanObrat") = DBNull.Value
                row.Item("Obrat") = value.Turnover
                row.Item("PlanMarze") = DBNull.Value
                row.Item("Marze") = value.Profit
                row.Item("PlneniObrat") = DBNull.Value
                row.Item("PlneniMarze") = DBNull.Value
                row.Item("Mena") = allCurrency
            Next
        End If
        ' The table goes back as the worker result. If anything above throws, the exception
        ' surfaces when e.Result is read in bg_RunWorkerCompleted.
        e.Result = dt
    End Sub
    Private Sub bg_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        Try
            ' Reading e.Result rethrows any exception from DoWork, which the Catch below passes to
            ' the shared error handler.
            IxleZaGrid1.DataSource = e.Result
            IxleZaGrid1.DisplayLayout.Override.GroupByRowInitialExpansionState = Infragistics.Win.UltraWinGrid.GroupByRowInitialExpansionState.Expanded
            IxleZaGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            IxleZaGrid1.DisplayLayout.GroupByBox.Hidden = True
            ' Adds PodDruhObratu as an ascending group-by column, so goods and services appear as
            ' separate expanded group rows. The group-by box is hidden, so the user cannot change
            ' this grouping.
            IxleZaGrid1.DisplayLayout.Bands(0).SortedColumns.Add(IxleZaGrid1.DisplayLayout.Bands(0).Columns("PodDruhObratu"), False, True)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Runs whether binding worked or failed, so the dashboard always gets the end of the
            ' load it was told had started.
            RaiseOnLoadEnd()
        End Try
    End Sub
    ''' <summary>
    ''' Runs when the grid builds its layout, after the DataSource is set. Every column named here
    ''' must exist in the table from bg_DoWork, or the lookup fails.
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
            .Columns("TypObdobi").Hidden = True
            .Columns("Obdobi").Hidden = True
            .Columns("DruhObratu").Hidden = True
            .Columns("Popis").Hidden = False
            .Columns("Mena").Hidden = True
            .Columns("PlanObrat").Hidden = True
            .Columns("PlneniObrat").Hidden = True
            .Columns("PlanMarze").Hidden = True
            .Columns("PlneniMarze").Hidden = True
            With .Columns("PodDruhObratu")
                .Header.Caption = "Typ"
            End With
            With .Columns("Obrat")
                .Header.Caption = "Obrat"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                ' The turnover, margin and margin-percent columns are each shown only when their
                ' matching option flag is True.
                .Hidden = IIf(PO.ViewTurnover = True, False, True)
            End With
            With .Columns("Marze")
                .Header.Caption = "Marže"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Hidden = IIf(PO.ViewProfit = True, False, True)
            End With
            With .Columns("MarzePC")
                .Header.Caption = "Marže (%)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "#0.00"
                .Hidden = IIf(PO.ViewProfitPercent = True, False, True)
            End With
            ' The font size comes from the options, so a changed FontSize shows only after the
            ' layout is rebuilt.
            e.Layout.Override.CellAppearance.FontData.SizeInPoints = PO.FontSize
        End With
    End Sub

    ''' <summary>
    ''' Holds the user-editable settings for this pane, shown grouped by their Category attributes.
    ''' Each property matching a key in OnLoadCustom/OnSaveCustom is persisted under that key.
    ''' </summary>
    Private Class CC
        Inherits IDashboardPaneOptions
        Public Sub New(Pane As IDashboardPane)
            OwnerPane = Pane
        End Sub
        <CategoryAttribute("Period selection")> _
        <Description("")> _
        <DisplayName("")> _
        Public Property MonthsBack As Integer = 0
        <CategoryAttribute("Columns")> _
        <Description("")> _
        <DisplayName("")> _
        Public Property ViewProfit As Boolean = False
        <CategoryAttribute("Columns")> _
        <Description("")> _
        <DisplayName("")> _
        Public Property ViewTurnover As Boolean = False
        <CategoryAttribute("Columns")> _
        <Description("")> _
        <DisplayName("")> _
        Public Property ViewProfitPercent As Boolean = False
        <CategoryAttribute("Data")> _
        <Description("")> _
        <DisplayName("")> _
        Public Property ViewGoods As Boolean = False
        <CategoryAttribute("Data")> _
        <Description("")> _
        <DisplayName("")> _
        Public Property ViewServices As Boolean = False
        <DisplayName("TOP customer count")> _
        <Description("")> _
        <CategoryAttribute("Data")> _
        Public Property CustomerTOPCount As Integer = 15


        <CategoryAttribute("Data")> _
        <Description("")> _
        <DisplayName("")> _
        Public Property ViewTurnoverBy As Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes = Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes.RealizaceGoods
        <CategoryAttribute("Data")> _
        <Description("")> _
        <DisplayName("")> _
        Public Property PartnerSummaryType As Core.NETCore.BI.CompanyBussinesInfo.TurnoverSalessmannType = CompanyBussinesInfo.TurnoverSalessmannType.GeneralManager

        ''' <summary>
        ''' The defaults given here win over the property initialisers whenever a key is missing.
        ''' For example, ViewProfit, ViewTurnover, ViewGoods and ViewServices load as True although
        ''' they are declared False.
        ''' </summary>
        Public Overrides Sub OnLoadCustom()
            MonthsBack = GetValueInteger("MonthsBack", 0)
            ViewProfit = GetValueBoolean("ViewProfit", True)
            ViewTurnover = GetValueBoolean("ViewTurnover", True)
            ViewProfitPercent = GetValueBoolean("ViewProfitPercent", False)
            ViewGoods = GetValueBoolean("ViewGoods", True)
            ViewServices = GetValueBoolean("ViewServices", True)
            CustomerTOPCount = GetValueInteger("CustomerTOPCount", 15)

            FontSize = GetValueInteger("FontSize", 10)

            ' Both enums are stored as integers and converted back on load, so changing enum
            ' numeric values would remap saved settings.
            ViewTurnoverBy = GetValueInteger("ViewTurnoverBy", Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes.RealizaceGoods)
            PartnerSummaryType = GetValueInteger("PartnerSummaryType", CompanyBussinesInfo.TurnoverSalessmannType.GeneralManager)

        End Sub
        ''' <summary>
        ''' Writes the same keys OnLoadCustom reads. A new setting must be added to both methods to
        ''' survive a reload.
        ''' </summary>
        Public Overrides Sub OnSaveCustom()
            SaveValueInteger("MonthsBack", MonthsBack)
            SaveValueBoolean("ViewProfit", ViewProfit)
            SaveValueBoolean("ViewTurnover", ViewTurnover)
            SaveValueBoolean("ViewProfitPercent", ViewProfitPercent)
            SaveValueBoolean("ViewGoods", ViewGoods)
            SaveValueBoolean("ViewServices", ViewServices)
            SaveValueInteger("CustomerTOPCount", CustomerTOPCount)

            SaveValueInteger("FontSize", FontSize)

            SaveValueInteger("ViewTurnoverBy", ViewTurnoverBy)
            SaveValueInteger("PartnerSummaryType", PartnerSummaryType)

        End Sub
        <CategoryAttribute("Layout")> _
        <Description("")> _
        <DisplayName("")> _
        Public Property FontSize As Integer = 10
    End Class
    Public Overrides ReadOnly Property PaneOptions As IDashboardPaneOptions
        Get
            ' Each read builds a new CC bound to this pane, so settings assigned on one returned
            ' instance are not seen through a later read.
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
            ' Every PO access goes through PaneOptions and so gets a fresh CC, including the many
            ' reads in bg_DoWork and InitializeLayout.
            Return PaneOptions
        End Get
    End Property
End Class
