' Loads turnover and profit per salesman and per brand for a chosen period, pivots the figures
' into a DataTable and shows it in a grid pane. InitPane starts the background worker. bg_DoWork
' queries CompanyBussinesInfo, keeps the result in Til and builds the table. bg_RunWorkerCompleted
' binds the table on the UI thread, and the binding triggers IxleZaGrid1_InitializeLayout, which
' reads Til again to caption, group, hide and sum the columns. The nested CC class holds the pane
' settings, loads and saves them by key, and is read everywhere through PO.
Imports Core
Imports Core.NETCore
Imports Core.Controls
Imports Core.NETCore.UI
Imports Core.NETCore.Users
Imports Core.NETCore.WorldRegions
Imports Core.NETCore.BI
Imports Core.NETCore.BI.CompanyBussinesInfo
Imports Core.NETCore.BI.Enums
Public Class DB_FIN_Obdobi_ObratZnacky_Celkovy_Obchodnik
    Inherits IDashboardPane
    ''' <summary>
    ''' A refresh reruns the same load as the first initialization, so a refresh requested while a
    ''' load is still running is ignored.
    ''' </summary>
    Public Overrides Sub RefreshPane()
        Call Me.InitPane()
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

    ''' <summary>
    ''' DoWork and RunWorkerCompleted are wired through Handles, and only one load runs at a time
    ''' because InitPane checks IsBusy first.
    ''' </summary>
    Private WithEvents bg As New System.ComponentModel.BackgroundWorker
    Public Overrides Sub InitPane()
        ' RunWorkerAsync throws when the worker is already busy, so a call during a load does
        ' nothing, and the running load raises OnLoadEnd once.
        If Me.bg.IsBusy = False Then
            Me.bg.RunWorkerAsync()
            Me.RaiseOnLoadStart()
        End If
    End Sub

    ''' <summary>
    ''' Keyed by salesman ID and sorted ascending, so salesman columns and rows come out in ID
    ''' order. bg_DoWork writes it on the worker thread, and InitializeLayout reads it after the
    ''' table is bound, so the layout matches the table it describes.
    ''' </summary>
    Private Til As SortedList(Of Integer, SalesmanTurnoverByBrandsInfo)

    Private Sub bg_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork


        Dim dt As New DataTable
        ' MonthsBack moves the reference month back. For example, run in month 3 with MonthsBack =
        ' 2, D falls in month 1 of the same year, so CurrYear and LastMonth select that month.
        ' MonthsBack = 0 keeps the current month.
        Dim D As Date = Now.AddMonths(PO.MonthsBack * -1)

        Dim DefCurrency As String = Core.NETCore.WorldRegions.Currency.Currency.Zkratka
        Dim L As Integer, LastMonth As Integer, LastDay As Integer, CurrYear As Integer
        Dim row As DataRow

        CurrYear = D.Year
        LastMonth = D.Month
        LastDay = D.Day

        '-----
        L = 15

        'prodojnost dle prodejce a dle vyrobce---------------------------------------------------------------------

        Dim CI As CompanyBussinesInfo

        ' Only UserPeriod uses the stored DateFrom and DateTo, so MonthsBack has no effect there.
        ' LastPeriod and every other value use the year and month taken from D. The turnover type
        ' is fixed to Fakturace in all three cases.
        Select Case PO.PeriodType
            Case PeriodSelectionType.UserPeriod
                CI = New CompanyBussinesInfo(PO.DateFrom, PO.DateTo, TurnoverTypes.Fakturace)
            Case PeriodSelectionType.LastPeriod
                CI = New CompanyBussinesInfo(CurrYear, LastMonth, TurnoverTypes.Fakturace)
            Case Else
                CI = New CompanyBussinesInfo(CurrYear, LastMonth, TurnoverTypes.Fakturace)
        End Select


        ' Til is replaced on every load. The brand include and exclude lists and
        ' PartnerSummaryType are passed straight from the options.
        Til = CI.SalesmanTurnoverByBrands(-1, PO.FilteredInBrands, PO.FilteredOutBrands, PO.PartnerSummaryType)


        'column for first salesmant
        If PO.SwapColumns = False Then
            ' In the default layout each brand is a row, and each salesman gets two Decimal
            ' columns named after his ID; for example, salesman 7 gives Obrat_7 and Marze_7. All
            ' turnover columns are added before all profit columns.
            dt.Columns.Add("Vyrobce")
            For Each IDSalesman In Til.Keys
                dt.Columns.Add("Obrat_" & IDSalesman, GetType(Decimal))
            Next
            For Each IDSalesman In Til.Keys
                dt.Columns.Add("Marze_" & IDSalesman, GetType(Decimal))
            Next
        Else
            ' In the swapped layout each salesman is a row. IDProdejce holds the key used for row
            ' lookup, and Prodejce holds the displayed name.
            dt.Columns.Add("IDProdejce", GetType(Integer))
            dt.Columns.Add("Prodejce")
            For Each IDSalesman In Til.Keys
                For Each Br In Til(IDSalesman).BrandsTurnover.Keys
                    ' A brand repeats across salesmen, and DataColumnCollection.Add throws on a
                    ' duplicate name. Each brand column is therefore created only at its first
                    ' occurrence, giving one pair of columns per distinct brand.
                    If Not dt.Columns.Contains("Obrat_" & Br) Then
                        dt.Columns.Add("Obrat_" & Br, GetType(Decimal))
                    End If
                Next
            Next
            For Each IDSalesman In Til.Keys
                For Each Br In Til(IDSalesman).BrandsTurnover.Keys
                    If Not dt.Columns.Contains("Marze_" & Br) Then
                        dt.Columns.Add("Marze_" & Br, GetType(Decimal))
                    End If
                Next
            Next
        End If

        'CALCULATE------------
        dt.Columns.Add("Mena")

        ' Mena was added after every value column, so it is last in either layout. Cells are
        ' filled one salesman and brand pair at a time, and a pair with no entry in BrandsTurnover
        ' leaves its cell DBNull.
        If PO.SwapColumns = False Then
            For Each IDSalesman In Til.Keys
                For Each Br In Til(IDSalesman).BrandsTurnover.Keys

                    row = Nothing
                    ' The first salesman with a brand creates its row, and later salesmen write
                    ' into that same row. For example, brand ABC sold by salesmen 3 and 7 yields
                    ' one row with both Obrat_3 and Obrat_7 set.
                    row = GetRowByBrand(Br, dt)
                    If row Is Nothing Then
                        row = dt.Rows.Add()
                        row("Vyrobce") = Br
                        ' The currency is set only when the row is created, so every row carries
                        ' the same Currency.Currency.Zkratka value.
                        row("Mena") = DefCurrency
                    End If

                    ' These names match the columns built above because both loops walk the same
                    ' Til.Keys.
                    row("Obrat_" & IDSalesman) = Til(IDSalesman).BrandsTurnover(Br).Turnover
                    row("Marze_" & IDSalesman) = Til(IDSalesman).BrandsTurnover(Br).Profit

                Next
            Next
        Else
            For Each IDSalesman In Til.Keys
                For Each Br In Til(IDSalesman).BrandsTurnover.Keys

                    ' In the swapped layout the minimums drop whole rows: a salesman is kept when
                    ' either total reaches its minimum. With both minimums at 0, a salesman whose
                    ' profit and turnover totals are both negative gets no row.
                    If Til(IDSalesman).ProfitTotal >= PO.MinimumProfitOfSalesman Or Til(IDSalesman).TurnoverTotal >= PO.MinimumTurnoverOfSalesman Then

                        row = Nothing
                        ' Looking the row up by ID lets every later brand of the same salesman
                        ' reuse the row created for his first brand.
                        row = GetRowByIDSalesman(IDSalesman, dt)

                        If row Is Nothing Then
                            row = dt.Rows.Add()
                            row("IDProdejce") = IDSalesman
                            ' The displayed name is fetched once per salesman, when his row is
                            ' created.
                            row("Prodejce") = User.JmenoUzivatele(IDSalesman)
                            row("Mena") = DefCurrency
                        End If

                        row("Obrat_" & Br) = Til(IDSalesman).BrandsTurnover(Br).Turnover
                        row("Marze_" & Br) = Til(IDSalesman).BrandsTurnover(Br).Profit
                    End If

                Next
            Next
        End If

        ' The finished table goes to RunWorkerCompleted through e.Result, so the grid itself is
        ' never touched on the worker thread.
        e.Result = dt

    End Sub

    ''' <summary>
    ''' Each lookup scans every row, comparing the Object cell through late binding. It returns
    ''' Nothing when no row holds the brand, which tells the caller to add one.
    ''' </summary>
    Private Function GetRowByBrand(ByVal Brand As String, ByVal dt As DataTable) As DataRow
        For Each row As DataRow In dt.Rows
            If row("Vyrobce") = Brand Then Return row
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The same linear lookup, keyed on IDProdejce; it is used only in the swapped layout, where
    ''' that column exists.
    ''' </summary>
    Private Function GetRowByIDSalesman(ByVal IDSalesman As Integer, ByVal dt As DataTable) As DataRow
        For Each row As DataRow In dt.Rows
            If row("IDProdejce") = IDSalesman Then Return row
        Next
        Return Nothing
    End Function

    Private Sub bg_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        Try
            ' If bg_DoWork threw, reading e.Result rethrows that error. It then lands in the Catch
            ' and goes to ErrorHandler instead of escaping on the UI thread.
            Me.IxleZaGrid1.DataSource = e.Result
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Finally pairs RaiseOnLoadEnd with the RaiseOnLoadStart in InitPane, whether binding
            ' succeeded or failed.
            Me.RaiseOnLoadEnd()
        End Try

    End Sub

    ''' <summary>
    ''' Runs when the grid builds its layout for the bound table. Every column key requested here
    ''' must match a name created in bg_DoWork for the same SwapColumns setting.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        If PO.AutoFitColumns Then
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Else
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None
        End If

        With e.Layout.Bands(0)


            .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            .ColHeaderLines = 1

            .Groups.Clear()
            .Override.GroupBySummaryValueAppearance.ForeColor = Color.SteelBlue
            .Override.GroupBySummaryValueAppearance.BorderColor = Color.Transparent
            ' The two display areas are combined as flags, so column sums show both in group-by
            ' rows and in a fixed footer.
            .Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows Or Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed

            ' Four header groups are built: GDEF for the label column, GOBRAT for turnover, GMARZE
            ' for profit and GOTHER for currency. The blank captions are a single space.
            If Not .Groups.Exists("GDEF") Then
                .Groups.Add("GDEF", " ")
            End If

            If Not .Groups.Exists("GOBRAT") Then
                .Groups.Add("GOBRAT", "Obrat")
                ' The whole turnover group is hidden when ViewTurnover is off, in addition to the
                ' per-column Hidden flags set below.
                .Groups("GOBRAT").Hidden = IIf(PO.ViewTurnover = True, False, True)
            End If

            If Not .Groups.Exists("GMARZE") Then
                .Groups.Add("GMARZE", "Marže")
                .Groups("GMARZE").Hidden = IIf(PO.ViewProfit = True, False, True)
            End If
     
            If Not .Groups.Exists("GOTHER") Then
                .Groups.Add("GOTHER", " ")
            End If

            If Not PO.SwapColumns Then

                With .Columns("Vyrobce")
                    .Header.Caption = "Výrobce"
                    .Group = .Layout.Bands(0).Groups("GDEF")
                End With

                For Each IDSalesman In Til.Keys
                    With .Columns("Obrat_" & IDSalesman)

                        ' This is a per-salesman threshold in the default layout. With
                        ' MinimumTurnoverOfSalesman = 1000, a salesman whose TurnoverTotal is 800
                        ' has his turnover column hidden even when ViewTurnover is on. His profit
                        ' column is judged separately against MinimumProfitOfSalesman.
                        If Til(IDSalesman).TurnoverTotal >= PO.MinimumTurnoverOfSalesman Then
                            .Hidden = IIf(PO.ViewTurnover = True, False, True)
                        Else
                            .Hidden = True
                        End If

                        ' A salesman's turnover and profit columns carry the same caption; only
                        ' the GOBRAT and GMARZE group headers tell them apart.
                        .Header.Caption = User.JmenoUzivatele(IDSalesman)
                        .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                        ' The custom format has no decimal places and uses literal spaces as
                        ' separators, so 1234567.4 displays as 1 234 567.
                        .Format = "# ### ##0"
                        .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                        .Group = .Layout.Bands(0).Groups("GOBRAT")
                        ' Registers a Sum summary for this column, shown in the areas chosen on
                        ' SummaryDisplayArea above.
                        Me.IxleZaGrid1.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Key, IxleZaGrid.SummaryField.SummaryFormat.CommonNumeric)
                    End With

                    With .Columns("Marze_" & IDSalesman)
                        If Til(IDSalesman).ProfitTotal >= PO.MinimumProfitOfSalesman Then
                            .Hidden = IIf(PO.ViewProfit = True, False, True)
                        Else
                            .Hidden = True
                        End If

                        .Header.Caption = User.JmenoUzivatele(IDSalesman)
                        .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                        .Format = "# ### ##0"
                        .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                        .Group = .Layout.Bands(0).Groups("GMARZE")
                        Me.IxleZaGrid1.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Key, IxleZaGrid.SummaryField.SummaryFormat.CommonNumeric)
                    End With
                Next

            Else
                ' The ID column exists only for row lookup in bg_DoWork, so it stays hidden.
                With .Columns("IDProdejce")
                    .Hidden = True
                End With

                With .Columns("Prodejce")
                    .Header.Caption = "Prodejce"
                    .Group = .Layout.Bands(0).Groups("GDEF")
                End With

                For Each IDSalesman In Til.Keys

                    ' Here visibility depends only on ViewTurnover and ViewProfit, because the
                    ' salesman minimums were already applied as row filters in bg_DoWork. A brand
                    ' shared by several salesmen is visited once per salesman, and the same
                    ' settings are applied each time.
                    For Each br In Til(IDSalesman).BrandsTurnover.Keys

                        With .Columns("Obrat_" & br)
                            .Hidden = IIf(PO.ViewTurnover = True, False, True)
                            .Header.Caption = br
                            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                            .Format = "# ### ##0"
                            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                            .Group = .Layout.Bands(0).Groups("GOBRAT")
                            Me.IxleZaGrid1.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Key, IxleZaGrid.SummaryField.SummaryFormat.CommonNumeric)
                        End With

                        With .Columns("Marze_" & br)
                            .Hidden = IIf(PO.ViewProfit = True, False, True)
                            .Header.Caption = br
                            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                            .Format = "# ### ##0"
                            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                            .Group = .Layout.Bands(0).Groups("GMARZE")
                            Me.IxleZaGrid1.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Key, IxleZaGrid.SummaryField.SummaryFormat.CommonNumeric)
                        End With
                    Next
                Next
            End If

            ' Mena sits in the GOTHER group at a fixed width of 40 and keeps its own row filter.
            With .Columns("Mena")
                .Header.Caption = "Měna"
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Width = 40
                .Group = .Layout.Bands(0).Groups("GOTHER")
            End With

            ' FontSize is set on the layout-wide Override rather than on the band, so it applies
            ' to every cell in the grid.
            e.Layout.Override.CellAppearance.FontData.SizeInPoints = PO.FontSize

        End With
    End Sub




    ''' <summary>
    ''' Each read constructs a new CC bound to this pane, and PO reads this property, so every PO
    ''' access goes through a newly built options object.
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

    Private ReadOnly Property PO As CC
        Get
            ' The cast holds because PaneOptions always returns a CC.
            Return CType(Me.PaneOptions, CC)
        End Get
    End Property

    ''' <summary>
    ''' Holds the pane settings, with DisplayName and Category attributes for a property grid.
    ''' OnLoadCustom and OnSaveCustom persist the values under string keys.
    ''' </summary>
    Private Class CC
        Inherits IDashboardPaneOptions
        Public Sub New(ByVal Pane As IDashboardPane)
            OwnerPane = Pane
        End Sub

        Public Overrides Sub OnLoadCustom()
            ' Once this runs, the load defaults replace the property initializers. For example,
            ' ViewProfit and ViewTurnover are initialized False but load as True when no value is
            ' stored.
            MonthsBack = GetValueInteger("MonthsBack", 0)
            ' In January this default becomes the same day in December of the previous year;
            ' AddMonths keeps the day within the target month.
            DateFrom = GetValueDate("DateFrom", Now.Date.AddMonths(-1))
            ' DateSerial rebuilds today's date without the time part, the same value as Now.Date.
            DateTo = GetValueDate("DateTo", DateSerial(Now.Year, Now.Month, Now.Day))

            ' Enums are stored as integers, so a missing value loads as 0 cast to
            ' PeriodSelectionType rather than as the LastPeriod initializer.
            PeriodType = CType(GetValueInteger("PeriodType", 0), PeriodSelectionType)

            ViewProfit = GetValueBoolean("ViewProfit", True)
            ViewTurnover = GetValueBoolean("ViewTurnover", True)
            SwapColumns = GetValueBoolean("SwapColumns", False)

            AutoFitColumns = GetValueBoolean("AutoFitColumns", False)

            FilteredInBrands = GetValueString("FilteredInBrands", "")
            FilteredOutBrands = GetValueString("FilteredOutBrands", "")
            MinimumTurnoverOfSalesman = GetValueInteger("MinimumTurnoverOfSalesman", 0)
            MinimumProfitOfSalesman = GetValueInteger("MinimumProfitOfSalesman", 0)

            FontSize = GetValueInteger("FontSize", 10)
            ViewTurnoverBy = CType(GetValueInteger("ViewTurnoverBy", 1), CompanyBussinesInfo.TurnoverTypes)
            PartnerSummaryType = CType(GetValueInteger("PartnerSummaryType", 0), CompanyBussinesInfo.TurnoverSalessmannType)
        End Sub

        Public Overrides Sub OnSaveCustom()
            ' Each key saved here must match the key read in OnLoadCustom; otherwise the setting
            ' falls back to its load default.
            SaveValueInteger("MonthsBack", MonthsBack)
            SaveValueDate("DateFrom", DateFrom)
            SaveValueDate("DateTo", DateTo)

            ' Enum values are written as their integer values, matching GetValueInteger on load.
            SaveValueInteger("PeriodType", PeriodType)

            SaveValueBoolean("ViewProfit", ViewProfit)
            SaveValueBoolean("ViewTurnover", ViewTurnover)
            SaveValueBoolean("SwapColumns", SwapColumns)

            SaveValueBoolean("AutoFitColumns", AutoFitColumns)

            SaveValueString("FilteredInBrands", FilteredInBrands)
            SaveValueString("FilteredOutBrands", FilteredOutBrands)
            SaveValueInteger("MinimumTurnoverOfSalesman", MinimumTurnoverOfSalesman)
            SaveValueInteger("MinimumProfitOfSalesman", MinimumProfitOfSalesman)

            SaveValueInteger("FontSize", FontSize)
            SaveValueInteger("ViewTurnoverBy", ViewTurnoverBy)
            SaveValueInteger("PartnerSummaryType", PartnerSummaryType)
        End Sub

        ''' <summary>
        ''' Used only for period types other than UserPeriod, where bg_DoWork uses it to move the
        ''' reference month back.
        ''' </summary>
        <System.ComponentModel.DisplayName("Měsíce nazpět")>
        <System.ComponentModel.Description("")>
        <Global.System.ComponentModel.CategoryAttribute("Period selection")>
        Public Property MonthsBack As Integer = 0

        ''' <summary>
        ''' Used, together with DateTo, only when PeriodType is UserPeriod.
        ''' </summary>
        <System.ComponentModel.DisplayName("Počíteční datum")>
        <System.ComponentModel.Description("")>
        <Global.System.ComponentModel.CategoryAttribute("Period selection")>
        Public Property DateFrom As Date
        <System.ComponentModel.DisplayName("Koncové datum")>
        <System.ComponentModel.Description("")>
        <Global.System.ComponentModel.CategoryAttribute("Period selection")>
        Public Property DateTo As Date

        <System.ComponentModel.DisplayName("Typ filtru období")>
        <System.ComponentModel.Description("")>
        <Global.System.ComponentModel.CategoryAttribute("Period selection")>
        Public Property PeriodType As PeriodSelectionType = PeriodSelectionType.LastPeriod

        <System.ComponentModel.DisplayName("Zobrazit marži")>
        <System.ComponentModel.Description("")>
        <Global.System.ComponentModel.CategoryAttribute("Columns")>
        Public Property ViewProfit As Boolean = False

        <System.ComponentModel.DisplayName("Zobrazit obrat")>
        <System.ComponentModel.Description("")>
        <Global.System.ComponentModel.CategoryAttribute("Columns")>
        Public Property ViewTurnover As Boolean = False

        ''' <summary>
        ''' Changes both the table shape built in bg_DoWork and the column setup in
        ''' InitializeLayout, and the two must agree for the same load.
        ''' </summary>
        <System.ComponentModel.DisplayName("Zobrazit horizontálně")>
        <System.ComponentModel.Description("Zaměnit sloupce a řádky")>
        <Global.System.ComponentModel.CategoryAttribute("Columns")>
        Public Property SwapColumns As Boolean = False

        <System.ComponentModel.DisplayName("Automatická šířka")>
        <System.ComponentModel.Description("Automatická šířka sloupců")>
        <Global.System.ComponentModel.CategoryAttribute("Columns")>
        Public Property AutoFitColumns As Boolean = False

        ''' <summary>
        ''' Passed to SalesmanTurnoverByBrands as the raw string; the description asks for a
        ''' comma-separated list.
        ''' </summary>
        <System.ComponentModel.DisplayName("Zobrazit pouze výrobce")>
        <System.ComponentModel.Description("Výrobci oddělení čárkou (např.: FEBI, MONROE)")>
        <Global.System.ComponentModel.CategoryAttribute("Filter")>
        Public Property FilteredInBrands As String = ""
        <System.ComponentModel.DisplayName("Nezobrazovat výrobce")>
        <System.ComponentModel.Description("Výrobci oddělení čárkou (např.: FEBI, MONROE)")>
        <Global.System.ComponentModel.CategoryAttribute("Filter")>
        Public Property FilteredOutBrands As String = ""
        ''' <summary>
        ''' Compared against each salesman's TurnoverTotal. In the default layout it hides his
        ''' turnover column; in the swapped layout his row is kept if either this minimum or the
        ''' profit minimum is met.
        ''' </summary>
        <System.ComponentModel.DisplayName("Minimální obrat obchodníka")>
        <System.ComponentModel.Description("Minimální obrat obchodníka ve výrobcích (komoditách) pro zobrazení v přehledu (celé číslo v měně systému)")>
        <Global.System.ComponentModel.CategoryAttribute("Filter")>
        Public Property MinimumTurnoverOfSalesman As Integer = 0
        <System.ComponentModel.DisplayName("Minimální marže obchodníka")>
        <System.ComponentModel.Description("Minimální marže obchodníka ve výrobcích (komoditách) pro zobrazení v přehledu (celé číslo v měně systému)")>
        <Global.System.ComponentModel.CategoryAttribute("Filter")>
        Public Property MinimumProfitOfSalesman As Integer = 0

        <System.ComponentModel.DisplayName("")>
        <System.ComponentModel.Description("")>
        <Global.System.ComponentModel.CategoryAttribute("Data")>
        Public Property ViewTurnoverBy As CompanyBussinesInfo.TurnoverTypes = CompanyBussinesInfo.TurnoverTypes.Fakturace

        <System.ComponentModel.DisplayName("")>
        <System.ComponentModel.Description("")>
        <Global.System.ComponentModel.CategoryAttribute("Data")>
        Public Property PartnerSummaryType As CompanyBussinesInfo.TurnoverSalessmannType = CType(0, CompanyBussinesInfo.TurnoverSalessmannType)

        ''' <summary>
        ''' Applied as the cell font size, in points, for the whole grid.
        ''' </summary>
        <System.ComponentModel.DisplayName("")>
        <System.ComponentModel.Description("")>
        <Global.System.ComponentModel.CategoryAttribute("Layout")>
        Public Property FontSize As Integer = 10
    End Class


End Class
