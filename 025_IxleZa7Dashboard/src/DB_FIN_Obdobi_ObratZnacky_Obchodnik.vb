' Loads turnover and profit per brand for each key returned by
' CompanyBussinesInfo.SalesmanTurnoverByBrands on a background thread, pivots them into a
' DataTable with one row per brand, and binds it to IxleZaGrid1. InitPane starts the
' BackgroundWorker, bg_DoWork builds the table and keeps the raw result in Til, and
' bg_RunWorkerCompleted binds the table, which raises InitializeLayout. The layout handler reads
' Til again to caption, group and hide the per-key columns, so Til must be filled before the grid
' is bound. Every setting is read through PO, the nested CC options class, which loads and saves
' each setting under its own name.
Imports Core.NETCore.BI

Imports System.ComponentModel
Imports Core.NETCore

''' <summary>
''' Objem obchodu za období poskládaný podle obchodníků a značek. 
''' </summary>
Public Class DB_FIN_Obdobi_ObratZnacky_Obchodnik
    Inherits IDashboardPane


   
    ''' <summary>
    ''' A refresh just restarts loading. If a load is still running, InitPane's IsBusy check ignores
    ''' the refresh.
    ''' </summary>
    Overrides Sub RefreshPane()
        InitPane()
    End Sub

    Overrides ReadOnly Property SupportRefresh() As Boolean
        Get
            Return True
        End Get
    End Property


    Overrides ReadOnly Property DataGrid() As Core.IxleZaGrid
        Get
            Return IxleZaGrid1
        End Get
    End Property


    Private WithEvents bg As New BackgroundWorker

    ''' <summary>
    ''' RunWorkerAsync throws if the worker is already running, hence the IsBusy guard. OnLoadStart
    ''' is raised only when a load really starts, so it always pairs with the OnLoadEnd raised in
    ''' the completion handler.
    ''' </summary>
    Overrides Sub InitPane()
        If Not bg.IsBusy Then

            bg.RunWorkerAsync()
            RaiseOnLoadStart()

        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread, so it only builds data and must not touch the grid. The finished
    ''' table is handed back through e.Result.
    ''' </summary>
    Private Sub bg_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        Dim VelD As Integer = 15
        ' With MonthsBack = 3 in May this gives a date in February. Only its year and month are
        ' passed on below.
        Dim msd As DateTime = Now.AddMonths(PO.MonthsBack * -1)

        Dim dt As New DataTable
        Dim cName As String = WorldRegions.Currency.Currency.Zkratka

        Dim YearLoop As Integer, MonthLoop As Integer, DayLoop As Integer, Brandloop As String

        Dim _CI As CompanyBussinesInfo
        Dim dr As DataRow

        ' PeriodRange uses the stored DateFrom and DateTo. Every other period type, including an
        ' unset value, falls back to the year and month of msd.
        Select Case PO.PeriodType
            Case Enums.PeriodSelectionType.PeriodRange
                _CI = New CompanyBussinesInfo(PO.DateFrom, PO.DateTo, PO.ViewTurnoverBy)
            Case Enums.PeriodSelectionType.MonthsBack
                _CI = New CompanyBussinesInfo(msd.Year, msd.Month, PO.ViewTurnoverBy)
            Case Else
                _CI = New CompanyBussinesInfo(msd.Year, msd.Month, PO.ViewTurnoverBy)
        End Select

        ' Til is kept as a field rather than a local so InitializeLayout can later read each key's
        ' totals. It is written here on the worker thread and read on the UI thread after
        ' completion.
        Til = _CI.SalesmanTurnoverByBrands(Core.CurrentConnection.mdCurrent.User.ID, PO.FilteredInBrands, PO.FilteredOutBrands, PO.PartnerSummaryType)

        ' For keys 5 and 7 the columns are Vyrobce, Obrat_5, Obrat_7, Marze_5, Marze_7, Mena. All
        ' turnover columns come before all profit columns.
        dt.Columns.Add("Vyrobce")
        For Each YearLoop In Til.Keys
            dt.Columns.Add("Obrat_" & YearLoop, GetType(Decimal))
        Next
        For Each YearLoop In Til.Keys
            dt.Columns.Add("Marze_" & YearLoop, GetType(Decimal))
        Next
        dt.Columns.Add("Mena")
       

        ' A brand can appear under several keys, so rows are merged by brand name instead of being
        ' added once per key.
        For Each YearLoop In Til.Keys
            For Each Brandloop In Til(YearLoop).BrandsTurnover.Keys

                dr = Nothing
                dr = GetRowByBrand(Brandloop, dt)


                ' A brand seen for the first time gets a new row, which carries its name and the
                ' system currency abbreviation.
                If dr Is Nothing Then
                    dr = dt.Rows.Add()
                    dr("Vyrobce") = Brandloop
                    dr("Mena") = cName
                End If

                ' Only this key's cells are set. Where a brand is missing for some key, that key's
                ' cells in the row stay DBNull.
                dr("Obrat_" & YearLoop) = Til(YearLoop).BrandsTurnover(Brandloop).Turnover

                dr("Marze_" & YearLoop) = Til(YearLoop).BrandsTurnover(Brandloop).Profit

            Next
        Next

        e.Result = dt


    End Sub

    ''' <summary>
    ''' Scans the rows in order and returns the first one whose Vyrobce equals Brand, or Nothing
    ''' when none matches. Each brand lookup therefore costs one pass over the rows already added.
    ''' </summary>
    Private Function GetRowByBrand(ByVal Brand As String, ByVal dt As DataTable) As DataRow
        For Each r As DataRow In dt.Rows
            If r("Vyrobce") = Brand Then Return r
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Reading e.Result rethrows any exception raised in DoWork, so a failed load reaches the error
    ''' handler here. The Finally block raises OnLoadEnd on success and on failure alike.
    ''' </summary>
    Private Sub bg_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted

        Try
            IxleZaGrid1.DataSource = e.Result
        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            RaiseOnLoadEnd()
        End Try
    End Sub

    ''' <summary>
    ''' Its keys are integers that serve both as column-name suffixes and as the argument to
    ''' Users.User.JmenoUzivatele for the column headers.
    ''' </summary>
    Dim Til As SortedList(Of Integer, CompanyBussinesInfo.SalesmanTurnoverByBrandsInfo)


    ''' <summary>
    ''' Raised when the DataSource is set in the completion handler, by which time Til matches the
    ''' columns just built.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        With e.Layout.Bands(0)
            .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            .ColHeaderLines = 1

            ' After Clear the Exists checks are always false, so all four groups are created
            ' afresh on every layout and every column is reassigned to one of them below.
            .Groups.Clear()
            If Not .Groups.Exists("GDEF") Then .Groups.Add("GDEF", " ")

            If Not .Groups.Exists("GOBRAT") Then
                .Groups.Add("GOBRAT", "Obrat")
                .Groups("GOBRAT").Hidden = IIf(PO.ViewTurnover, False, True)
            End If

            If Not .Groups.Exists("GMARZE") Then
                .Groups.Add("GMARZE", "Marže")
                .Groups("GMARZE").Hidden = IIf(PO.ViewProfit, False, True)
            End If
            If Not .Groups.Exists("GOTHER") Then
                .Groups.Add("GOTHER", " ")
            End If

            With .Columns("Vyrobce")
                .Header.Caption = "Výrobce"
                .Group = .Layout.Bands(0).Groups("GDEF")
            End With

            Dim Kv As Integer
            ' A column stays hidden when its key's total is below the minimum, even if that
            ' measure is switched on. For example, with MinimumTurnoverOfSalesman = 10000 and a
            ' TurnoverTotal of 8000, Obrat_ for that key is hidden.
            For Each Kv In Til.Keys

                With .Columns("Obrat_" & Kv)
                    If Til(Kv).TurnoverTotal >= PO.MinimumTurnoverOfSalesman Then
                        .Hidden = IIf(PO.ViewTurnover, False, True)
                    Else
                        .Hidden = True
                    End If
                    .Header.Caption = Users.User.JmenoUzivatele(Kv, "")
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

                    ' The format has no decimal placeholder, so amounts are shown as whole
                    ' numbers.
                    .Format = "# ### ##0"
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    .Group = .Layout.Bands(0).Groups("GOBRAT")

                End With

                With .Columns("Marze_" & Kv)
                    If Til(Kv).ProfitTotal >= PO.MinimumProfitOfSalesman Then
                        .Hidden = IIf(PO.ViewProfit, False, True)
                    Else
                        .Hidden = True
                    End If
                    .Header.Caption = Users.User.JmenoUzivatele(Kv, "")
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

                    .Format = "# ### ##0"
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    .Group = .Layout.Bands(0).Groups("GMARZE")
                End With


            Next

            With .Columns("Mena")
                .Header.Caption = "Měna"
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False

                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Width = 40
                .Group = .Layout.Bands(0).Groups("GOTHER")
            End With

            ' The font size is applied through e.Layout's override, so it affects the cells of the
            ' whole layout and not just this band.
            e.Layout.Override.CellAppearance.FontData.SizeInPoints = PO.FontSize
        End With
    End Sub

    ''' <summary>
    ''' Each read of PaneOptions, and so of PO, constructs a new CC bound to this pane. Nothing in
    ''' this class caches it.
    ''' </summary>
    Overrides ReadOnly Property PaneOptions As IDashboardPaneOptions
        Get
            Return New CC(Me)
        End Get
    End Property

    Overrides ReadOnly Property PaneOptionsSupported As Boolean
        Get
            Return True
        End Get
    End Property
    Private ReadOnly Property PO As CC
        Get
            Return PaneOptions()
        End Get
    End Property

    ''' <summary>
    ''' Holds the pane's settings. Each property is loaded in OnLoadCustom and saved in OnSaveCustom
    ''' under a key string that matches its name.
    ''' </summary>
    Private Class CC
        Inherits IDashboardPaneOptions


        <CategoryAttribute("Period selection"), DescriptionAttribute(""), DisplayName("")> _
        Property MonthsBack As Integer = 0
        <DisplayName(""), CategoryAttribute("Period selection"), DescriptionAttribute("")> _
        Property DateFrom As Date
        <DisplayName(""), CategoryAttribute("Period selection"), DescriptionAttribute("")> _
        Property DateTo As Date

        <CategoryAttribute("Period selection"), DisplayName(""), DescriptionAttribute("")> _
        Public Property PeriodType As Enums.PeriodSelectionType = Nothing
        <DescriptionAttribute(""), DisplayName(""), CategoryAttribute("Columns")> _
        Public Overloads Property ViewProfit As Boolean = False
        <DescriptionAttribute(""), DisplayName(""), CategoryAttribute("Columns")> _
        Public Overloads Property ViewTurnover As Boolean = False
        <DescriptionAttribute("Výrobci oddělení čárkou (např.: FEBI, MONROE)"), DisplayName("Zobrazit pouze výrobce"), CategoryAttribute("Filter")> _
        Public Overloads Property FilteredInBrands As String = ""
        <DescriptionAttribute("Výrobci oddělení čárkou (např.: FEBI, MONROE)"), DisplayName("Nezobrazovat výrobce"), CategoryAttribute("Filter")> _
        Public Overloads Property FilteredOutBrands As String = ""
        <DescriptionAttribute("Minimální obrat obchodníka ve výrobcích (komoditách) pro zobrazení v přehledu (celé číslo v měně systému)"), DisplayName("Minimální obrat obchodníka"), CategoryAttribute("Filter")> _
        Public Overloads Property MinimumTurnoverOfSalesman As Integer = 0
        <DescriptionAttribute("Minimální marže obchodníka ve výrobcích (komoditách) pro zobrazení v přehledu (celé číslo v měně systému)"), DisplayName("Minimální marže obchodníka"), CategoryAttribute("Filter")> _
        Public Overloads Property MinimumProfitOfSalesman As Integer = 0
        <DescriptionAttribute(""), DisplayName(""), CategoryAttribute("Data")> _
        Public Property ViewTurnoverBy As CompanyBussinesInfo.TurnoverTypes = CompanyBussinesInfo.TurnoverTypes.Turnover_Flat
        <DescriptionAttribute(""), DisplayName(""), CategoryAttribute("Data")> _
        Public Overloads Property PartnerSummaryType As CompanyBussinesInfo.TurnoverSalessmannType = Nothing
        <DescriptionAttribute(""), DisplayName(""), CategoryAttribute("Layout")> _
        Public Property FontSize As Integer = 10


        Public Sub New(ByVal Pane As IDashboardPane)
            OwnerPane = Pane
        End Sub

        ''' <summary>
        ''' The load defaults can differ from the property initializers. ViewProfit and ViewTurnover
        ''' default to True here, while their initializers are False.
        ''' </summary>
        Overrides Sub OnLoadCustom()

            MonthsBack = GetValueInteger("MonthsBack", 0)
            ' AddMonths rolls the month over. Month 1 minus one gives December of the previous
            ' year, and a day the earlier month lacks becomes its last day.
            DateFrom = GetValueDate("DateFrom", Now.Date.AddMonths(-1))
            ' DateSerial built from today's parts gives today at midnight.
            DateTo = GetValueDate("DateTo", DateSerial(Now.Year, Now.Month, Now.Day))

            ' Enum settings are stored as integers and converted back implicitly on load.
            PeriodType = GetValueInteger("PeriodType", 0)
            ViewProfit = GetValueBoolean("ViewProfit", True)
            ViewTurnover = GetValueBoolean("ViewTurnover", True)
            FilteredInBrands = GetValueString("FilteredInBrands", "")
            FilteredOutBrands = GetValueString("FilteredOutBrands", "")
            MinimumTurnoverOfSalesman = GetValueInteger("MinimumTurnoverOfSalesman", 0)
            MinimumProfitOfSalesman = GetValueInteger("MinimumProfitOfSalesman", 0)
            FontSize = GetValueInteger("FontSize", 10)
            ViewTurnoverBy = GetValueInteger("ViewTurnoverBy", CompanyBussinesInfo.TurnoverTypes.Turnover_Flat)
            PartnerSummaryType = GetValueInteger("PartnerSummaryType", 0)
        End Sub

        ''' <summary>
        ''' The key strings must stay identical to those in OnLoadCustom, or saved values will not
        ''' be found on the next load.
        ''' </summary>
        Overrides Sub OnSaveCustom()

            SaveValueInteger("MonthsBack", MonthsBack)
            SaveValueDate("DateFrom", DateFrom)
            SaveValueDate("DateTo", DateTo)
            SaveValueInteger("PeriodType", PeriodType)
            SaveValueBoolean("ViewProfit", ViewProfit)
            SaveValueBoolean("ViewTurnover", ViewTurnover)
            SaveValueString("FilteredInBrands", FilteredInBrands)
            SaveValueString("FilteredOutBrands", FilteredOutBrands)
            SaveValueInteger("MinimumTurnoverOfSalesman", MinimumTurnoverOfSalesman)
            SaveValueInteger("MinimumProfitOfSalesman", MinimumProfitOfSalesman)
            SaveValueInteger("FontSize", FontSize)
            SaveValueInteger("ViewTurnoverBy", ViewTurnoverBy)
            SaveValueInteger("PartnerSummaryType", PartnerSummaryType)
        End Sub


    End Class
End Class
