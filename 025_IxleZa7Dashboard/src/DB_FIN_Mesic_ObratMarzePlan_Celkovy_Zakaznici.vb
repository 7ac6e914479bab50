' Loads customer turnover and margin for a single month on a background worker and shows it in a
' grid grouped by turnover type. InitPane starts the worker. bg_DoWork builds a DataTable with one
' row per top customer for goods, services or both. bg_RunWorkerCompleted binds the table and
' groups rows by the "PodDruhObratu" column. IxleZaGrid1_InitializeLayout styles the grid, hides
' columns and adds the group summaries. Every setting, such as the month offset, customer count,
' visible columns and font size, is read through PO from the nested CC options class, which stores
' and reloads them by key.
Imports Core.NETCore.BI

Public Class DB_FIN_Mesic_ObratMarzePlan_Celkovy_Zakaznici

    ''' <summary>
    ''' Refresh reuses the same guarded start, so a refresh requested while a load is still running
    ''' is ignored rather than queued.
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

#Region " Async. Nacitani "

    ''' <summary>
    ''' Single worker per pane. Its IsBusy flag is the only thing that stops two loads from
    ''' overlapping.
    ''' </summary>
    Private WithEvents bg As New System.ComponentModel.BackgroundWorker

    Public Overrides Sub InitPane()
        ' RaiseOnLoadStart fires only when a load really starts, which keeps it paired with the
        ' RaiseOnLoadEnd in the completion handler's Finally block.
        If Not bg.IsBusy Then
            bg.RunWorkerAsync()
            RaiseOnLoadStart()
        End If
    End Sub

    Private Sub bg_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        ' The column names built here are the keys that the completion handler and
        ' InitializeLayout later look up by string, so renaming one means changing all three
        ' places.
        Dim DT As New DataTable
        With DT
            .Columns.Add("TypObdobi")
            .Columns.Add("Obdobi")
            .Columns.Add("DruhObratu")
            .Columns.Add("PodDruhObratu")
            .Columns.Add("Popis")
            .Columns.Add("PlanObrat", GetType(Decimal))
            .Columns.Add("Obrat", GetType(Decimal))
            .Columns.Add("PlneniObrat", GetType(Decimal))
            .Columns.Add("PlanMarze", GetType(Decimal))
            .Columns.Add("Marze", GetType(Decimal))
            .Columns.Add("PlneniMarze", GetType(Decimal))
            .Columns.Add("MarzePC", GetType(Decimal))
            .Columns.Add("Mena")
        End With '/dt
        With PO
            ' Only the year and month of this shifted date are used below. For example, MonthsBack
            ' = 2 in month 5 gives month 3 of the same year, and crossing January moves the year
            ' back.
            Dim DatOd = Now.AddMonths(PO.MonthsBack * -1)
            Dim Year = DatOd.Year
            Dim Month = DatOd.Month
            Dim Day = DatOd.Day
            Dim Menaj = Core.NETCore.WorldRegions.Currency.Currency.Zkratka
            ' Caps how many customers each CompanyBussinesInfo query returns. The same number is
            ' also printed in the row label.
            Dim top = PO.CustomerTOPCount

            ' Goods rows come from this query, whose turnover type is whatever the user picked in
            ' ViewTurnoverBy. The second query is always fixed to services only.
            Dim CBI As New CompanyBussinesInfo(Year, Month, PO.ViewTurnoverBy)
            Dim CBI_SLU As New CompanyBussinesInfo(Year, Month, CompanyBussinesInfo.TurnoverTypes.ServicesOnly)

            Dim sTMI As String = "Aktuální rok"
            Dim sTMI2 As String = "Aktuální měsíc"
            Dim sTPO As String = "Dnes"

            Dim Turnover As CompanyBussinesInfo.TurnoverInfo

            If PO.ViewGoods Then
                With CBI.CustomerTurnover(top)
                    For Each C In .Keys
                        Turnover = .Item(C)
                        Dim R = DT.Rows.Add
                        R("TypObdobi") = sTMI2
                        ' Format "#00" pads the month to two digits, so month 3 becomes "03" after
                        ' the year and a dot.
                        R("Obdobi") = Year & "." & Format(Month, "#00")
                        R("DruhObratu") = "Podle zákazníků  (TOP " & top & ")"
                        R("PodDruhObratu") = "Zboží"
                        ' C is the dictionary key and is resolved to a partner name for display.
                        R("Popis") = Core.NETCore.Partneri.Partner.Nazev(C)
                        ' Plan and fulfilment columns are always written as DBNull.
                        ' InitializeLayout hides them, so they exist only to give the table its
                        ' shape.
                        R("PlanObrat") = DBNull.Value
                        R("Obrat") = Turnover.Turnover
                        R("PlanMarze") = DBNull.Value
                        R("Marze") = Turnover.Profit
                        R("PlneniObrat") = DBNull.Value
                        R("PlneniMarze") = DBNull.Value
                        ' Cost is derived back from turnover minus profit. For example, turnover
                        ' 1000 and profit 250 give cost 750.
                        Dim cost As Double = Turnover.Turnover - Turnover.Profit
                        ' The percentage works out to profit over turnover, so 1000 and 250 give
                        ' 100 * (1000 - 750) / 1000 = 25. When profit is at least the turnover
                        ' (cost <= 0), or turnover is zero or negative, the cell stays DBNull
                        ' instead of dividing by zero.
                        If cost > 0 And Turnover.Turnover > 0 Then R("MarzePC") = 100 * (Turnover.Turnover - cost) / Turnover.Turnover
                        R("Mena") = Menaj
                    Next
                End With '/cbi.customer
            End If
            ' Service rows never set MarzePC, so that column stays DBNull for every service
            ' customer.
            If PO.ViewServices Then
                With CBI_SLU.CustomerTurnover(top)
                    For Each C In .Keys
                        Turnover = .Item(C)
                        Dim R = DT.Rows.Add
                        R("TypObdobi") = sTMI2
                        R("Obdobi") = Year & "." & Format(Month, "#00")
                        R("DruhObratu") = "Podle zákazníků  (TOP " & top & ")"
                        R("PodDruhObratu") = "Služby"
                        R("Popis") = Core.NETCore.Partneri.Partner.Nazev(C)
                        R("PlanObrat") = DBNull.Value
                        R("Obrat") = Turnover.Turnover
                        R("PlanMarze") = DBNull.Value
                        R("Marze") = Turnover.Profit
                        R("PlneniObrat") = DBNull.Value
                        R("PlneniMarze") = DBNull.Value
                        R("Mena") = Menaj
                    Next
                End With '/cbi.customer
            End If

        End With
        ' The table is handed to the UI thread through e.Result. No control is touched inside
        ' DoWork.
        e.Result = DT
    End Sub

    ''' <summary>
    ''' Runs back on the thread that started the worker, so grid properties can be set here.
    ''' </summary>
    Private Sub bg_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        Try
            ' If DoWork threw, reading e.Result raises the stored exception, which then goes to
            ' the Catch below.
            IxleZaGrid1.DataSource = e.Result
            IxleZaGrid1.DisplayLayout.Override.GroupByRowInitialExpansionState = Infragistics.Win.UltraWinGrid.GroupByRowInitialExpansionState.Expanded
            IxleZaGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            IxleZaGrid1.DisplayLayout.GroupByBox.Hidden = True
            ' Adding "PodDruhObratu" as a group-by sort column (ascending, groupBy = True) splits
            ' the rows into goods and services groups. With the group-by box hidden, the user
            ' cannot change this grouping.
            IxleZaGrid1.DisplayLayout.Bands(0).SortedColumns.Add(IxleZaGrid1.DisplayLayout.Bands(0).Columns("PodDruhObratu"), False, True)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' The Finally ensures that the start event raised in InitPane is always followed by an
            ' end event, even when binding fails.
            RaiseOnLoadEnd()
        End Try
    End Sub

#End Region '/Async Nacitani

    ''' <summary>
    ''' Fires when the grid builds its layout for the bound table, so the column lookups here depend
    ''' on DoWork's column names.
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
            .Override.GroupBySummaryValueAppearance.ForeColor = Color.SteelBlue
            .Override.GroupBySummaryValueAppearance.BorderColor = Color.Transparent
            ' Group summaries are drawn inside the group-by rows, giving one total per type rather
            ' than a grand total at the bottom.
            .Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows

            'Visibility
            .Columns("TypObdobi").Hidden = True
            .Columns("Obdobi").Hidden = True
            .Columns("DruhObratu").Hidden = True
            .Columns("Popis").Hidden = False
            .Columns("Mena").Hidden = True

            'invisble columns
            .Columns("PlanObrat").Hidden = True
            .Columns("PlneniObrat").Hidden = True
            .Columns("PlanMarze").Hidden = True
            .Columns("PlneniMarze").Hidden = True

            'Column settings
            '-typ
            With .Columns("PodDruhObratu")
                .Header.Caption = "Typ"
            End With
            '-obrat
            With .Columns("Obrat")
                .Header.Caption = "Obrat"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                ' Visibility of the value columns follows the options. A hidden column still gets
                ' its summary registered below.
                .Hidden = IIf(PO.ViewTurnover, False, True)
                ' Summary added through the pane's DataGrid property, which is this same
                ' IxleZaGrid1.
                Me.DataGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Key, Core.IxleZaGrid.SummaryField.SummaryFormat.Number)
            End With
            '-marze
            With .Columns("Marze")
                .Header.Caption = "Marže"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Hidden = IIf(PO.ViewProfit, False, True)
                Me.DataGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Key, Core.IxleZaGrid.SummaryField.SummaryFormat.Number)
            End With
            With .Columns("MarzePC")
                .Header.Caption = "Marže (%)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "#0.00"
                .Hidden = IIf(PO.ViewProfitPercent, False, True)
                ' Percent is averaged rather than summed, because adding up percentages across
                ' customers gives no meaningful figure.
                Me.DataGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Average, .Key, Core.IxleZaGrid.SummaryField.SummaryFormat.Number)
            End With

            ' Font size applies to the cells of every band, not only band 0, because it is set on
            ' e.Layout.Override.
            e.Layout.Override.CellAppearance.FontData.SizeInPoints = PO.FontSize
        End With
    End Sub

#Region " Options "

    Public Overrides ReadOnly Property PaneOptions As IDashboardPaneOptions
        Get
            ' Each read builds a new CC bound to this pane, so no options instance is cached
            ' between reads.
            Return New CC(Me)
        End Get
    End Property

    Public Overrides ReadOnly Property PaneOptionsSupported As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Options object for the pane. Its property categories group the settings in a property
    ''' editor.
    ''' </summary>
    Private Class CC
        Inherits IDashboardPaneOptions
        Public Sub New(Pane As IDashboardPane)
            OwnerPane = Pane
        End Sub

        ''' <summary>
        ''' The defaults passed here are what a pane gets when nothing was saved, and they take
        ''' precedence over the property initialisers below. For example, ViewProfit loads as True
        ''' even though its initialiser is False.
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
            ' The enum is stored and read back as an integer, with GoodsOnly as its default.
            ViewTurnoverBy = GetValueInteger("ViewTurnoverBy", Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes.GoodsOnly)
        End Sub

        ''' <summary>
        ''' Keys must match those read in OnLoadCustom one for one, or a saved value will never be
        ''' restored.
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
        End Sub

        <System.ComponentModel.Description("")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Category("Period selection")> _
        Public Property MonthsBack As Integer = 0

        <System.ComponentModel.Category("Columns")> _
        <System.ComponentModel.Description("")> _
        <System.ComponentModel.DisplayName("")> _
        Public Property ViewProfit As Boolean = False

        <System.ComponentModel.Description("")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Category("Columns")> _
        Public Property ViewTurnover As Boolean = False

        <System.ComponentModel.Category("Columns")> _
        <System.ComponentModel.Description("")> _
        <System.ComponentModel.DisplayName("")> _
        Public Property ViewProfitPercent As Boolean = False

        <System.ComponentModel.Category("Data")> _
        <System.ComponentModel.Description("")> _
        <System.ComponentModel.DisplayName("")> _
        Public Property ViewGoods As Boolean = False

        <System.ComponentModel.Category("Data")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        Public Property ViewServices As Boolean = False

        <System.ComponentModel.Description("")> _
        <System.ComponentModel.DisplayName("TOP customer count")> _
        <System.ComponentModel.Category("Data")> _
        Public Property CustomerTOPCount As Integer = 15

        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        <System.ComponentModel.Category("Data")> _
        Public Property ViewTurnoverBy As Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes = Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes.GoodsOnly

        <System.ComponentModel.Category("Layout")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        Public Property FontSize As Integer = 10
    End Class

    ''' <summary>
    ''' Narrows PaneOptions to CC so the typed settings can be read. Because PaneOptions constructs
    ''' a new CC, each PO access in this class works on a fresh instance.
    ''' </summary>
    Private ReadOnly Property PO As CC
        Get
            Return PaneOptions
        End Get
    End Property

#End Region

End Class
