' Shows, for one month at the session's cost centre, the top customers by turnover and margin as
' goods rows and services rows in a grouped grid. InitPane starts a background worker. Its DoWork
' handler builds a DataTable away from the UI thread and passes it through e.Result. The completed
' handler binds the table, groups it by the goods/services column and signals the end of loading.
' InitializeLayout styles the grid and hides columns according to the options read through PO.
Imports Core.NETCore.BI
Imports Core.NETCore.WorldRegions
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI
Public Class DB_FIN_Mesic_ObratMarzePlan_Stredisko_Zakaznici
    Inherits IDashboardPane

    ''' <summary>
    ''' Refresh only re-runs InitPane, so a refresh that arrives while a load is still running is
    ''' ignored.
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
    ''' One worker per pane; the IsBusy check in InitPane keeps at most one load running at a time.
    ''' </summary>
    Private WithEvents bg As New System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' RaiseOnLoadStart fires only when a load actually starts. It is paired with RaiseOnLoadEnd in
    ''' the Finally of the completed handler, so each start signal gets an end signal even if
    ''' binding fails.
    ''' </summary>
    Public Overrides Sub InitPane()
        If Not bg.IsBusy Then
            bg.RunWorkerAsync()
            RaiseOnLoadStart()
        End If
    End Sub
    Private Sub bg_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        ' The plan and fulfilment columns are written as DBNull for every row below and hidden in
        ' InitializeLayout. MarzePC is left unset unless a percentage can be computed.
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

        ' MonthsBack is subtracted from today, so 0 means the current month and 2 means two months
        ' earlier. Only the resulting year and month feed the queries.
        Dim DateFrom As Date = Now.AddMonths(PO.MonthsBack * -1)

        Dim DefCurrency As String = WorldRegions.Currency.Currency.Zkratka

        Dim i As CompanyBussinesInfo.TurnoverInfo
        Dim dr As DataRow

        Dim RTurnoverMonth, RTurnoverYear As String, RTurnoverToday As String

        Dim d As Double
        Dim Y, M, C, CUS As Integer

        RTurnoverYear = "Aktuální rok"
        RTurnoverMonth = "Aktuální měsíc"
        RTurnoverToday = "Dnes"

        M = DateFrom.Month
        Y = DateFrom.Year
        C = DateFrom.Day
        ' The same count limits both queries and appears in the group caption, for example "(TOP
        ' 15)".
        CUS = PO.CustomerTOPCount


        Dim Lv As SortedList(Of Integer, CompanyBussinesInfo.TurnoverInfo)
        ' Goods data uses the configured turnover type, while the services query is always fixed
        ' to R2_ProdaneSluzby, whatever ViewTurnoverBy holds.
        Dim BIS As New CompanyBussinesInfo(Y, M, PO.ViewTurnoverBy)
        Dim BIS2 As New CompanyBussinesInfo(Y, M, CompanyBussinesInfo.TurnoverTypes.R2_ProdaneSluzby)

        If PO.ViewGoods Then
            ' The list's keys are passed to Partner.Nazev as partner identifiers. Rows are
            ' therefore added in ascending key order, not in turnover order.
            Lv = BIS.CustomerTurnover(CUS, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)

            For Each k In Lv.Keys
                i = Lv.Item(k)
                dr = dt.Rows.Add
                dr("TypObdobi") = RTurnoverMonth
                ' Format with "#00" zero-pads the month, so month 3 gives a period such as
                ' "<year>.03".
                dr("Obdobi") = Y & "." & Format(M, "#00")
                dr("DruhObratu") = "Podle zákazníků  (TOP " & CUS & ")"
                dr("PodDruhObratu") = "Zboží"
                dr("Popis") = Partneri.Partner.Nazev(k)
                dr("PlanObrat") = DBNull.Value
                dr("Obrat") = i.Turnover
                dr("PlanMarze") = DBNull.Value
                dr("Marze") = i.Profit
                dr("PlneniObrat") = DBNull.Value
                dr("PlneniMarze") = DBNull.Value
                ' d is the cost, turnover minus profit. For turnover 1000 and profit 250, d is 750
                ' and the percentage is 100 * (1000 - 750) / 1000 = 25. When cost or turnover is
                ' not positive, for example when profit equals turnover, no percentage is written
                ' and the cell stays DBNull.
                d = i.Turnover - i.Profit
                If d > 0 And i.Turnover > 0 Then dr("MarzePC") = 100 * (i.Turnover - d) / i.Turnover
                dr("Mena") = DefCurrency
            Next
        End If

        If PO.ViewServices Then
            ' Mirrors the goods section but never fills MarzePC, so the percentage column stays
            ' empty for service rows.
            Lv = BIS2.CustomerTurnover(CUS, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
            For Each k In Lv.Keys
                i = Lv.Item(k)
                dr = dt.Rows.Add
                dr("TypObdobi") = RTurnoverMonth
                dr("Obdobi") = Y & "." & Format(M, "#00")
                dr("DruhObratu") = "Podle zákazníků  (TOP " & CUS & ")"
                dr("PodDruhObratu") = "Služby"
                dr("Popis") = Partneri.Partner.Nazev(k)
                dr("PlanObrat") = DBNull.Value
                dr("Obrat") = i.Turnover
                dr("PlanMarze") = DBNull.Value
                dr("Marze") = i.Profit
                dr("PlneniObrat") = DBNull.Value
                dr("PlneniMarze") = DBNull.Value
                dr("Mena") = DefCurrency
            Next
        End If

        ' The table reaches bg_RunWorkerCompleted through e.Result. If DoWork threw, reading
        ' e.Result there throws instead, and the Try block hands that to ErrorHandler.
        e.Result = dt

    End Sub
    Private Sub bg_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        Try
            ' Binding the table raises InitializeLayout, which hides and formats the columns
            ' before the grouping below is applied.
            IxleZaGrid1.DataSource = e.Result

            IxleZaGrid1.DisplayLayout.Override.GroupByRowInitialExpansionState = Infragistics.Win.UltraWinGrid.GroupByRowInitialExpansionState.Expanded
            ' OutlookGroupBy together with adding PodDruhObratu as a group-by sort column
            ' (ascending) splits the rows into goods and services groups. The groups start
            ' expanded, and the hidden group-by box stops the user from regrouping.
            IxleZaGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            IxleZaGrid1.DisplayLayout.GroupByBox.Hidden = True
            IxleZaGrid1.DisplayLayout.Bands(0).SortedColumns.Add(IxleZaGrid1.DisplayLayout.Bands(0).Columns("PodDruhObratu"), False, True)

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally
            RaiseOnLoadEnd()
        End Try
    End Sub

    ''' <summary>
    ''' Runs on each bind. The visibility of turnover, margin and percentage follows the pane
    ''' options, and the font size applies to the cells of the whole layout.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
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
                ' Shows whole numbers with space-separated thousands, so 1234567 reads "1 234
                ' 567".
                .Format = "# ### ##0"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Hidden = IIf(PO.ViewTurnover, False, True)
            End With

            With .Columns("Marze")
                .Header.Caption = "Marže"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Hidden = IIf(PO.ViewProfit, False, True)
            End With
            With .Columns("MarzePC")
                .Header.Caption = "Marže (%)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                ' The percentage keeps two decimals, so 25 reads "25.00".
                .Format = "#0.00"
                .Hidden = IIf(PO.ViewProfitPercent, False, True)
            End With
            e.Layout.Override.CellAppearance.FontData.SizeInPoints = PO.FontSize

        End With
    End Sub


    ''' <summary>
    ''' Each read builds a new CC bound to this pane, so every use of PO below works on a fresh
    ''' options object.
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
    ''' Typed shortcut that casts PaneOptions to CC so the code above can reach the pane-specific
    ''' settings.
    ''' </summary>
    Private ReadOnly Property PO() As CC
        Get
            Return PaneOptions
        End Get
    End Property

    ''' <summary>
    ''' Holds the settings of this pane. OnLoadCustom and OnSaveCustom read and write them under
    ''' matching string keys, so a renamed key in one method must be renamed in the other. The
    ''' defaults in OnLoadCustom differ from the property initializers for the View flags.
    ''' </summary>
    Private Class CC
        Inherits IDashboardPaneOptions

        ''' <summary>
        ''' Creates new settings class
        ''' </summary>
        ''' <param name="Pane">Dashboard pane instance</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal Pane As IDashboardPane)
            ' Links the options to the pane instance they configure.
            OwnerPane = Pane
        End Sub

        Public Overrides Sub OnLoadCustom()
            MonthsBack = GetValueInteger("MonthsBack", 0)
            ViewProfit = GetValueBoolean("ViewProfit", True)
            ViewTurnover = GetValueBoolean("ViewTurnover", True)
            ViewProfitPercent = GetValueBoolean("ViewProfitPercent", False)
            ViewGoods = GetValueBoolean("ViewGoods", True)
            ViewServices = GetValueBoolean("ViewServices", True)
            CustomerTOPCount = GetValueInteger("CustomerTOPCount", 15)
            FontSize = GetValueInteger("FontSize", 10)
            ' The turnover type is stored as an integer and converted back to the enum on load; it
            ' defaults to sold goods.
            ViewTurnoverBy = GetValueInteger("ViewTurnoverBy", CompanyBussinesInfo.TurnoverTypes.R1_ProdaneZbozi)
        End Sub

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
        End Sub

        ''' <summary>
        ''' Category, Description and DisplayName attributes control how each setting is grouped and
        ''' labelled in a property grid. Most labels are empty here, so the property name is shown.
        ''' </summary>
        <System.ComponentModel.Category("Period selection"), _
         System.ComponentModel.Description(""), _
         System.ComponentModel.DisplayName("")> Public Property MonthsBack() As Integer = 0

        <System.ComponentModel.Category("Columns"), _
        System.ComponentModel.Description(""), _
        System.ComponentModel.DisplayName("")> Public Property ViewProfit() As Boolean = False
        <System.ComponentModel.Category("Columns"), _
        System.ComponentModel.Description(""), _
        System.ComponentModel.DisplayName("")> Public Property ViewTurnover() As Boolean = False
        <System.ComponentModel.DisplayName(""), _
        System.ComponentModel.Description(""), _
        System.ComponentModel.Category("Columns")> Public Property ViewProfitPercent() As Boolean = False
        <System.ComponentModel.DisplayName(""), _
        System.ComponentModel.Category("Data"), _
        System.ComponentModel.Description("")> Public Property ViewGoods() As Boolean = False
        <System.ComponentModel.Category("Data"), _
        System.ComponentModel.Description(""), _
        System.ComponentModel.DisplayName("")> Public Property ViewServices() As Boolean = False
        <System.ComponentModel.Category("Data"), _
        System.ComponentModel.Description(""), _
        System.ComponentModel.DisplayName("TOP customer count")> Public Property CustomerTOPCount() As Integer = 15
        <System.ComponentModel.DisplayName(""), _
        System.ComponentModel.Description(""), _
        System.ComponentModel.Category("Data")> Public Property ViewTurnoverBy() As CompanyBussinesInfo.TurnoverTypes = CompanyBussinesInfo.TurnoverTypes.R1_ProdaneZbozi

        ''' <summary>
        ''' FontSize is applied in points to the grid cells in InitializeLayout.
        ''' </summary>
        <System.ComponentModel.Category("Layout"), _
        System.ComponentModel.Description(""), _
        System.ComponentModel.DisplayName("")> Public Property FontSize() As Integer = 10
    End Class

End Class
