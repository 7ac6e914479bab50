' Tabulates turnover and profit per brand and per user for a chosen period in a grouped grid.
' InitPane starts a background worker whose DoWork picks the period from the options and fills the
' shared Til field with per-user brand figures. It then pivots them into a DataTable: one row per
' brand with a column pair per user or, with SwapColumns, one row per user with a column pair per
' brand. RunWorkerCompleted binds the table to the grid, which raises InitializeLayout; that
' handler reads the same Til and options to caption, group, hide and sum the columns, so Til must
' be filled before binding. The nested CC class holds the pane's settings and loads and saves them
' under fixed keys.
Imports System.ComponentModel
Imports Ixleza.Controls.DBPanes
Imports Core.NETCore.BI
Imports Core.NETCore.BI.CompanyBussinesInfo
Imports Core.NETCore.WorldRegions
Imports Core.NETCore.BI.Enums
Imports Core.NETCore
Imports Core.NETCore.Users
Imports System.Reflection
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore.UI
Imports System.Data.SqlClient

Partial Public Class DB_FIN_Obdobi_ObratZnacky_Celkovy_Prodejce
    Inherits IDashboardPane
    ''' <summary>
    ''' Refresh takes the same path as the first load, so it is also ignored while a load is still
    ''' running.
    ''' </summary>
    Public Overrides Sub RefreshPane()
        Me.InitPane()
    End Sub
    Public Overrides ReadOnly Property SupportRefresh As Boolean
        Get
            Return True
        End Get
    End Property
    ''' <summary>
    ''' SummariesAdd in InitializeLayout goes through this property, so it must keep returning the
    ''' bound grid.
    ''' </summary>
    Public Overrides ReadOnly Property DataGrid As Core.IxleZaGrid
        Get
            Return Me.IxleZaGrid1
        End Get
    End Property
    Private WithEvents bg As New System.ComponentModel.BackgroundWorker
    Public Overrides Sub InitPane()
        ' A request made while the worker is busy is dropped, not queued. The start event is
        ' raised only when a run actually begins, which keeps it paired with the end event raised
        ' in RunWorkerCompleted.
        If bg.IsBusy = False Then
            bg.RunWorkerAsync()
            RaiseOnLoadStart()
        End If
    End Sub
    ''' <summary>
    ''' Runs on a worker thread and only builds data; all grid work waits for RunWorkerCompleted.
    ''' Every PO read here constructs a new CC through PaneOptions.
    ''' </summary>
    Private Sub bg_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        Dim dt As New System.Data.DataTable
        ' Only the year and month of this start date are used. For example, month 6 with
        ' MonthsBack 3 gives month 3 of the same year, and month 2 with MonthsBack 3 gives month
        ' 11 of the previous year; MonthsBack 0 gives the current month.
        Dim DTFrom As Date = Now.AddMonths(PO.MonthsBack * -1)
        Dim CurrencyCode As String = Currency.Currency.Zkratka
        Dim CurrentYear As Integer
        Dim CurrentMonth As Integer
        Dim CurrentDay As Integer
        CurrentYear = DTFrom.Year
        CurrentMonth = DTFrom.Month
        CurrentDay = DTFrom.Day

        Dim MaxMonths As Integer = 15

        Dim C As CompanyBussinesInfo
        ' Only the Date period type uses the explicit DateFrom and DateTo range. Months and any
        ' other value both fall back to the year and month computed above.
        Select Case PO.PeriodType
            Case PeriodSelectionType.Date
                C = New CompanyBussinesInfo(PO.DateFrom, PO.DateTo, PO.ViewTurnoverBy)
            Case PeriodSelectionType.Months
                C = New CompanyBussinesInfo(CurrentYear, CurrentMonth, PO.ViewTurnoverBy)
            Case Else
                C = New CompanyBussinesInfo(CurrentYear, CurrentMonth, PO.ViewTurnoverBy)
        End Select

        ' Til is keyed by an integer that is later passed to User.JmenoUzivatele for names, and
        ' each value maps brand names to their figures. The two brand filters are passed through
        ' as the raw comma-separated option strings.
        Til = C.EmployeeTurnoverByBrands(-1, PO.FilteredInBrands, PO.FilteredOutBrands)

        'Horizonatal vs vertical
        If PO.SwapColumns = False Then

            dt.Columns.Add("Vyrobce")
            ' All turnover columns are added before any profit column, so each kind forms a
            ' contiguous block in table order.
            For Each Obd As Integer In Til.Keys
                dt.Columns.Add("Obrat_" & Obd, System.Type.GetType("System.Decimal"))
            Next
            For Each Obd As Integer In Til.Keys
                dt.Columns.Add("Marze_" & Obd, System.Type.GetType("System.Decimal"))
            Next
        Else
            dt.Columns.Add("IDProdejce", System.Type.GetType("System.Int32"))
            dt.Columns.Add("Prodejce")
            For Each Obd As Integer In Til.Keys
                ' The same brand can appear under several users, so the Contains checks make each
                ' brand get one turnover and one profit column.
                For Each Brand As String In Til(Obd).BrandsTurnover.Keys
                    If Not dt.Columns.Contains("Obrat_" & Brand) Then dt.Columns.Add("Obrat_" & Brand, System.Type.GetType("System.Decimal"))
                Next
            Next
            For Each Obd As Integer In Til.Keys
                For Each Brand As String In Til(Obd).BrandsTurnover.Keys
                    If Not dt.Columns.Contains("Marze_" & Brand) Then dt.Columns.Add("Marze_" & Brand, System.Type.GetType("System.Decimal"))
                Next
            Next
        End If


        ' Added after the data columns so the currency column is always last in the table.
        dt.Columns.Add("Mena")

        Dim R As DataRow
        If PO.SwapColumns = False Then
            ' Rows are found by linear search, so the cost grows with brands times rows. A cell
            ' stays DBNull when that user has no figures for that brand.
            For Each Prodejce As Integer In Til.Keys
                For Each Brand As String In Til(Prodejce).BrandsTurnover.Keys
                    R = Nothing : R = GetRowByBrand(Brand, dt)
                    If R Is Nothing Then
                        R = dt.Rows.Add
                        R("Vyrobce") = Brand
                        R("Mena") = CurrencyCode
                    End If

                    R("Obrat_" & Prodejce) = Til(Prodejce).BrandsTurnover(Brand).Turnover
                    ' The Profit member takes the UseSignificance option, so the profit shown
                    ' depends on that setting.
                    R("Marze_" & Prodejce) = Til(Prodejce).BrandsTurnover(Brand).Profit(PO.UseSignificance)
                Next
            Next
        Else
            For Each Prodejce As Integer In Til.Keys
                For Each Brand As String In Til(Prodejce).BrandsTurnover.Keys
                    ' A user is kept if either total reaches its minimum. For example, with
                    ' minimums 100000 turnover and 20000 profit, a user with turnover 50000 and
                    ' profit 25000 is kept on profit alone. The check uses only per-user totals,
                    ' so it gives the same answer for every brand of that user.
                    If Til(Prodejce).ProfitTotal >= PO.MinimumProfitOfSalesman Or Til(Prodejce).TurnoverTotal >= PO.MinimumTurnoverOfSalesman Then
                        R = Nothing : R = GetRowByIDSalesman(Prodejce, dt)
                        If R Is Nothing Then
                            R = dt.Rows.Add
                            R("IDProdejce") = Prodejce
                            R("Prodejce") = Core.NETCore.Users.User.JmenoUzivatele(Prodejce, "")
                            R("Mena") = CurrencyCode
                        End If

                        R("Obrat_" & Brand) = Til(Prodejce).BrandsTurnover(Brand).Turnover
                        R("Marze_" & Brand) = Til(Prodejce).BrandsTurnover(Brand).Profit(PO.UseSignificance)
                    End If
                Next
            Next
        End If

        ' The table reaches the grid only through e.Result; no control is touched on this thread.
        e.Result = dt
    End Sub
    Private Function GetRowByBrand(Brand As String, dt As DataTable) As DataRow
        For Each r As DataRow In dt.Rows
            ' Used only in the unswapped layout, which is the only one with a Vyrobce column.
            If r("Vyrobce") = Brand Then Return r
        Next
        Return Nothing
    End Function
    Private Function GetRowByIDSalesman(IDSalesman As Integer, dt As DataTable) As DataRow
        For Each r As DataRow In dt.Rows
            ' Used only in the swapped layout, which is the only one with an IDProdejce column.
            If r("IDProdejce") = IDSalesman Then Return r
        Next
        Return Nothing
    End Function

    Private Sub bg_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        Try
            ' Reading e.Result rethrows any exception DoWork raised, so worker failures also land
            ' in this Catch. Assigning the source raises InitializeLayout, which depends on Til
            ' set by the same run.
            IxleZaGrid1.DataSource = e.Result

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs on success and failure alike, closing the load started in InitPane.
            RaiseOnLoadEnd()
        End Try
    End Sub

    ''' <summary>
    ''' Written by DoWork on the worker thread and read by InitializeLayout on the UI thread after
    ''' binding. Each run replaces it, so the layout always matches the last completed data.
    ''' </summary>
    Dim Til As SortedList(Of Integer, CompanyBussinesInfo.EmployeeTurnoverByBrandsInfo)

    Private Sub IxleZaGrid1_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        If PO.AutoFitColumns Then e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns Else e.Layout.AutoFitStyle = AutoFitStyle.None
        With e.Layout.Bands(0)


            .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            .ColHeaderLines = 1


            'Grouping
            .Groups.Clear()
            .Override.GroupBySummaryValueAppearance.ForeColor = Color.SteelBlue
            .Override.GroupBySummaryValueAppearance.BorderColor = Color.Transparent
            .Override.SummaryDisplayArea = SummaryDisplayAreas.InGroupByRows
            If .Groups.Exists("GDEF") = False Then .Groups.Add("GDEF", " ")

            If .Groups.Exists("GOBRAT") = False Then
                .Groups.Add("GOBRAT", "Obrat")
                ' Hidden is simply the inverse of ViewTurnover; GMARZE below likewise follows
                ' ViewProfit.
                .Groups("GOBRAT").Hidden = IIf(PO.ViewTurnover = True, False, True)
            End If
            If .Groups.Exists("GMARZE") = False Then
                .Groups.Add("GMARZE", "Marže")
                .Groups("GMARZE").Hidden = IIf(PO.ViewProfit = True, False, True)
            End If
            If .Groups.Exists("GOTHER") = False Then
                .Groups.Add("GOTHER", " ")
            End If


            If PO.SwapColumns = False Then

                'COL BODY
                With .Columns("Vyrobce")
                    .Header.Caption = "Výrobce"
                    .Group = .Layout.Bands(0).Groups("GDEF")
                End With


                ' In this layout the user minimums hide columns instead of dropping rows. Each
                ' measure is checked against its own minimum, so a user can show turnover while
                ' the profit column stays hidden.
                For Each Obd As Integer In Til.Keys
                    'COL OBRAT
                    With .Columns("Obrat_" & Obd)
                        If Til(Obd).TurnoverTotal >= PO.MinimumTurnoverOfSalesman Then
                            .Hidden = IIf(PO.ViewTurnover = True, False, True)
                        Else
                            .Hidden = True
                        End If
                        ' The turnover and profit columns of one user share this caption and are
                        ' told apart only by their group header.
                        .Header.Caption = Core.NETCore.Users.User.JmenoUzivatele(Obd, "")
                        .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                        .Format = "# ### ##0"
                        .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                        .Group = .Layout.Bands(0).Groups("GOBRAT")
                        ' Sums are shown in group-by rows because SummaryDisplayArea is set to
                        ' InGroupByRows above.
                        Me.DataGrid.SummariesAdd(SummaryType.Sum, .Key, Core.IxleZaGrid.SummaryField.SummaryFormat.Number)
                    End With

                    'COL MARZE
                    With .Columns("Marze_" & Obd)
                        If Til(Obd).ProfitTotal >= PO.MinimumProfitOfSalesman Then
                            .Hidden = IIf(PO.ViewProfit = True, False, True)
                        Else
                            .Hidden = True
                        End If
                        .Header.Caption = Core.NETCore.Users.User.JmenoUzivatele(Obd, "")
                        .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                        .Format = "# ### ##0"
                        .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                        .Group = .Layout.Bands(0).Groups("GMARZE")
                        Me.DataGrid.SummariesAdd(SummaryType.Sum, .Key, Core.IxleZaGrid.SummaryField.SummaryFormat.Number)
                    End With
                Next
            Else
                .Columns("IDProdejce").Hidden = True
                With .Columns("Prodejce")
                    .Header.Caption = "Prodejce"
                    .Group = .Layout.Bands(0).Groups("GDEF")
                End With


                ' A brand sold by several users is visited once per user, so its columns are set
                ' again with the same values. No minimum check applies here, because low users
                ' were already left out of the rows.
                For Each Obd As Integer In Til.Keys
                    For Each Brand As String In Til(Obd).BrandsTurnover.Keys
                        'COL OBRAT
                        With .Columns("Obrat_" & Brand)
                            .Hidden = IIf(PO.ViewTurnover = True, False, True)
                            .Header.Caption = Brand
                            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                            .Format = "# ### ##0"
                            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                            .Group = .Layout.Bands(0).Groups("GOBRAT")
                            Me.DataGrid.SummariesAdd(SummaryType.Sum, .Key, Core.IxleZaGrid.SummaryField.SummaryFormat.Number)
                        End With

                        'COL MARZE
                        With .Columns("Marze_" & Brand)
                            .Hidden = IIf(PO.ViewProfit = True, False, True)
                            .Header.Caption = Brand
                            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                            .Format = "# ### ##0"
                            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                            .Group = .Layout.Bands(0).Groups("GMARZE")
                            Me.DataGrid.SummariesAdd(SummaryType.Sum, .Key, Core.IxleZaGrid.SummaryField.SummaryFormat.Number)
                        End With
                    Next
                Next

            End If


            'COL OTHER
            With .Columns("Mena")
                .Header.Caption = "Měna"
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Width = 40
                .Group = .Layout.Bands(0).Groups("GOTHER")
            End With


            ' Set on the layout-wide override, so the font size applies to every cell of the grid,
            ' not just this band.
            e.Layout.Override.CellAppearance.FontData.SizeInPoints = PO.FontSize


        End With
    End Sub
#Region "OPTIONS"
    Public Overrides ReadOnly Property PaneOptions As IDashboardPaneOptions
        Get
            ' A new CC is built on every read, so settings are not held in a pane field between
            ' reads.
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
            Return PaneOptions
        End Get
    End Property
    ''' <summary>
    ''' DisplayName, Category and Description are the System.ComponentModel attributes a property
    ''' grid uses to label and group these settings. When OnLoadCustom runs, stored values or its
    ''' own fallbacks replace these initializers, and its fallbacks differ for ViewProfit,
    ''' ViewTurnover and UseSignificance.
    ''' </summary>
    Private Class CC
        Inherits IDashboardPaneOptions
        'Zdroje
        <Description(""), DisplayName("Měsíce nazpět"), Category("Period selection")> _
        Public Property MonthsBack As Integer = 0
        <DisplayName("Počíteční datum"), Category("Period selection"), Description("")> _
        Public Property DateFrom As Date
        <Description(""), DisplayName("Koncové datum"), Category("Period selection")> _
        Public Property DateTo As Date
        <Description(""), DisplayName("Typ filtru období"), Category("Period selection")> _
        Public Property PeriodType As PeriodSelectionType = PeriodSelectionType.Months

        <Category("Columns"), Description(""), DisplayName("Zobrazit marži")> _
        Public Property ViewProfit As Boolean = False
        <DisplayName("Zobrazit obrat"), Category("Columns"), Description("")> _
        Public Property ViewTurnover As Boolean = False
        <Description("Zaměnit sloupce a řádky"), DisplayName("Zobrazit horizontálně"), Category("Columns")> _
        Public Property SwapColumns As Boolean = False
        <Category("Columns"), DisplayName("Automatická šířka"), Description("Automatická šířka sloupců")> _
        Public Property AutoFitColumns As Boolean = False

        <Description("Výrobci oddělení čárkou (např.: FEBI, MONROE)"), Category("Filter"), DisplayName("Zobrazit pouze výrobce")> _
        Public Property FilteredInBrands As String = ""
        <Category("Filter"), DisplayName("Nezobrazovat výrobce"), Description("Výrobci oddělení čárkou (např.: FEBI, MONROE)")> _
        Public Property FilteredOutBrands As String = ""
        <Category("Filter"), Description("Minimální obrat prodejce ve výrobcích (komoditách) pro zobrazení v přehledu (celé číslo v měně systému)"), DisplayName("Minimální obrat prodejce")> _
        Public Property MinimumTurnoverOfSalesman As Integer = 0

        <Description("Minimální marže prodejce ve výrobcích (komoditách) pro zobrazení v přehledu (celé číslo v měně systému)"), Category("Filter"), DisplayName("Minimální marže prodejce")> _
        Public Property MinimumProfitOfSalesman As Integer = 0

        <Description(""), DisplayName(""), Category("Data")> _
        Public Property ViewTurnoverBy As CompanyBussinesInfo.TurnoverTypes = CompanyBussinesInfo.TurnoverTypes.Invoiced

        <DisplayName(""), Category("Layout"), Description("")> _
        Public Property FontSize As Integer = 10

        <DisplayName(""), Category("Special"), Description("")> _
        Public Property UseSignificance As Boolean = True

        Public Overrides Sub OnLoadCustom()
            MonthsBack = GetValueInteger("MonthsBack", 0)
            ' AddMonths keeps the day within the target month. In January the start falls in
            ' December of the previous year, and on 31 March it gives 28 or 29 February.
            DateFrom = GetValueDate("DateFrom", Now.Date.AddMonths(-1))
            ' Builds today at midnight from the current year, month and day, so the default range
            ' ends today.
            DateTo = GetValueDate("DateTo", DateSerial(Now.Year, Now.Month, Now.Day))
            ' The enum is stored as an integer and converted back on assignment; ViewTurnoverBy
            ' below is handled the same way.
            PeriodType = GetValueInteger("PeriodType", PeriodSelectionType.Months)
            ViewProfit = GetValueBoolean("ViewProfit", True)
            ViewTurnover = GetValueBoolean("ViewTurnover", True)
            SwapColumns = GetValueBoolean("SwapColumns", False)
            AutoFitColumns = GetValueBoolean("AutoFitColumns", False)
            FilteredInBrands = GetValueString("FilteredInBrands", "")
            FilteredOutBrands = GetValueString("FilteredOutBrands", "")
            MinimumTurnoverOfSalesman = GetValueInteger("MinimumTurnoverOfSalesman", 0)
            MinimumProfitOfSalesman = GetValueInteger("MinimumProfitOfSalesman", 0)
            FontSize = GetValueInteger("FontSize", 10)
            ViewTurnoverBy = GetValueInteger("ViewTurnoverBy", CompanyBussinesInfo.TurnoverTypes.Invoiced)
            UseSignificance = GetValueBoolean("UseSignificance", False)

        End Sub
        ''' <summary>
        ''' Each key must match its counterpart in OnLoadCustom exactly, or the saved value is not
        ''' read back and the load fallback is used instead.
        ''' </summary>
        Public Overrides Sub OnSaveCustom()
            SaveValueInteger("MonthsBack", MonthsBack)
            SaveValueDate("DateFrom", DateFrom)
            SaveValueDate("DateTo", DateTo)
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
            SaveValueBoolean("UseSignificance", UseSignificance)
        End Sub
        ''' <summary>
        ''' Ties the options to the pane that created them, which PaneOptions passes as Me.
        ''' </summary>
        Public Sub New(Pane As IDashboardPane)
            Me.OwnerPane = Pane
        End Sub
    End Class
#End Region
End Class
