' Shows a dashboard grid of turnover and margin per brand for a chosen period, computed off the UI
' thread. A refresh starts a BackgroundWorker, whose DoWork asks the BI layer for per-brand
' totals, filters them by the pane's minimums and returns a DataTable. The completion handler
' binds that table to the grid and closes the load notification whether or not an error occurred.
' The grid's InitializeLayout then captions, formats and sums the columns by the same keys DoWork
' created, and all settings come from the nested options class, which persists them under fixed
' string keys.
Imports System.ComponentModel
Imports IxleZa._7.comunicator
Imports Core.NETCore.SQL
Imports Core.NETCore.SQL.SQLFilters

#Region "Obecný přehled - celkový obrat"
#End Region

Public Class DB_FIN_Obdobi_ObratZnacky_Celkovy
    Inherits IDashboardPane

    ''' <summary>
    ''' RefreshPane only reruns InitPane, so a refresh requested while a load is still running is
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

    Public Overrides ReadOnly Property DataGrid() As Core.IxleZaGrid
        Get
            Return IxleZaGrid1
        End Get
    End Property


#Region "Bacground Worker"

    Private WithEvents bg As New System.ComponentModel.BackgroundWorker
    Public Overrides Sub InitPane()
        ' Both statements after the colon belong to the single-line If, so RaiseOnLoadStart fires
        ' only when a new run actually starts, keeping it paired with the RaiseOnLoadEnd in the
        ' completion handler.
        If bg.IsBusy = False Then bg.RunWorkerAsync() : RaiseOnLoadStart()
    End Sub
    ''' <summary>
    ''' Holds the result of the last turnover query; it is written on the worker thread in DoWork.
    ''' </summary>
    Private Til As Core.NETCore.BI.CompanyBussinesInfo.TurnoverByBrandsInfo

    Private Sub bg_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        Dim dt As New DataTable
        ' The Month mode counts back MonthsBack months from now: with MonthsBack = 2 on 15 May
        ' this lands on 15 March, so the query covers March of that year, and a value of 0 means
        ' the current month.
        Dim d1 As Date = Now.AddMonths(PO.MonthsBack * -1)
        ' The currency abbreviation is read once per run and copied into every row's Mena column.
        Dim mena As String = Core.NETCore.WorldRegions.Currency.Currency.Zkratka
        Dim RoundDec As Integer = 15
        Dim years, months, days As Integer
        years = d1.Year
        months = d1.Month
        days = d1.Day


        Dim bi As Core.NETCore.BI.CompanyBussinesInfo
            ' Only the Period mode uses DateFrom and DateTo; Month and any other value use the
            ' year and month derived above, so MonthsBack has no effect in Period mode.
            Select Case PO.PeriodType
                Case Core.NETCore.BI.Enums.PeriodSelectionType.Period
                    bi = New Core.NETCore.BI.CompanyBussinesInfo(PO.DateFrom, PO.DateTo, PO.ViewTurnoverBy)
                Case Core.NETCore.BI.Enums.PeriodSelectionType.Month
                    bi = New Core.NETCore.BI.CompanyBussinesInfo(years, months, PO.ViewTurnoverBy)
                Case Else
                    bi = New Core.NETCore.BI.CompanyBussinesInfo(years, months, PO.ViewTurnoverBy)
            End Select
            ' The brand lists are passed on as the raw comma-separated strings from the options.
            Til = bi.TurnoverByBrands(PO.FilteredInBrands, PO.FilteredOutBrands)

            ' These column keys must match the ones IxleZaGrid1_InitializeLayout looks up by name.
            dt.Columns.Add("Vyrobce")
            dt.Columns.Add("Obrat", GetType(Decimal))
            dt.Columns.Add("Marze", GetType(Decimal))
            dt.Columns.Add("Mena")
            Dim dr As DataRow
            For Each f As String In Til.BrandsTurnover.Keys
                ' Both tests are strict: with the default minimums of 0, a brand with turnover
                ' 5000 and profit 0 is dropped, as is any brand with zero or negative turnover.
                If Til.BrandsTurnover(f).Turnover > PO.MinimumTurnoverByBrand And Til.BrandsTurnover(f).Profit > PO.MinimumProfitByBrand Then
                    dr = dt.Rows.Add
                    dr("Vyrobce") = f
                    dr("Mena") = mena
                    dr("Obrat") = Til.BrandsTurnover(f).Turnover
                    dr("Marze") = Til.BrandsTurnover(f).Profit
                End If
            Next

        e.Result = dt
    End Sub
    Private Sub bg_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        Try

            ' If DoWork threw, reading e.Result rethrows that error here, so the Catch reports
            ' worker failures as well as binding failures, and the Finally ends the load
            ' notification either way.
            IxleZaGrid1.DataSource = e.Result

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            RaiseOnLoadEnd()
        End Try
    End Sub

#End Region

#Region "Layout"
    Private Sub IxleZaGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        If PO.AutoFitColumns = True Then
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Else
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None
        End If
        With e.Layout.Bands(0)
            .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            .ColHeaderLines = 1
            .Override.GroupBySummaryValueAppearance.ForeColor = Color.SteelBlue
            .Override.GroupBySummaryValueAppearance.BorderColor = Color.Transparent
            .Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
            With .Columns("Vyrobce")
                .Header.Caption = "Výrobce"
            End With
            With .Columns("Obrat")
                ' Hidden is the inverse of ViewTurnover; the column still exists and its sum
                ' summary is still added.
                .Hidden = IIf(PO.ViewTurnover = True, False, True)
                .Header.Caption = "Obrat"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                ' DataGrid returns IxleZaGrid1, so the sum summary is added to the same grid being
                ' laid out.
                DataGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Key, Core.IxleZaGrid.SummaryField.SummaryFormat.Money)
            End With
            With .Columns("Marze")
                .Hidden = IIf(PO.ViewProfit = True, False, True)
                .Header.Caption = "Marže"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                DataGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Key, Core.IxleZaGrid.SummaryField.SummaryFormat.Money)
            End With
            With .Columns("Mena")
                .Header.Caption = "Měna"
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Width = 40
            End With

        End With

        ' The font size is set on the layout-wide override, not only on band 0.
        e.Layout.Override.CellAppearance.FontData.SizeInPoints = PO.FontSize

    End Sub

#End Region

#Region "Možnosti panelu"
    Public Overrides ReadOnly Property PaneOptions() As IDashboardPaneOptions
        Get
            ' Every read builds a new CC bound to this pane, so each PO access in DoWork and in
            ' the layout handler works on its own instance rather than a shared object.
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
            ' PaneOptions is typed as the base options class; returning it as CC relies on
            ' implicit narrowing and succeeds because PaneOptions returns a CC on every call.
            Return Me.PaneOptions
        End Get
    End Property

    Private Class CC
        Inherits IDashboardPaneOptions


        Public Sub New(Pane As IDashboardPane)
            MyBase.New()
            Me.OwnerPane = Pane
        End Sub
        Public Overrides Sub OnLoadCustom()
            ' The fallback values passed here differ from the property initializers below; for
            ' example ViewProfit falls back to True here but is False on a freshly constructed
            ' object.
            MonthsBack = GetValueInteger("MonthsBack", 0)
            ' AddMonths keeps the day within the target month: in January the start falls in
            ' December of the previous year, and on 31 March it becomes the last day of February.
            DateFrom = GetValueDate("DateFrom", Now.Date.AddMonths(-1))
            ' DateSerial built from today's year, month and day gives today at midnight, without
            ' the time part.
            DateTo = GetValueDate("DateTo", DateSerial(Now.Year, Now.Month, Now.Day))
            PeriodType = GetValueInteger("PeriodType", False)
            ViewProfit = GetValueBoolean("ViewProfit", True)
            ViewTurnover = GetValueBoolean("ViewTurnover", True)
            AutoFitColumns = GetValueBoolean("AutoFitColumns", True)
            FilteredInBrands = GetValueString("FilteredInBrands", "")
            FilteredOutBrands = GetValueString("FilteredOutBrands", "")
            MinimumTurnoverByBrand = GetValueInteger("MinimumTurnoverByBrand", 0)
            MinimumProfitByBrand = GetValueInteger("MinimumProfitByBrand", 0)
            FontSize = GetValueInteger("FontSize", 10)
            ViewTurnoverBy = GetValueInteger("ViewTurnoverBy", Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes.InvoicesVAT_CLA)
        End Sub
        Public Overrides Sub OnSaveCustom()
            ' Each key must match the one read in OnLoadCustom exactly, or the saved value is
            ' never read back.
            SaveValueInteger("MonthsBack", MonthsBack)
            SaveValueDate("DateFrom", DateFrom)
            SaveValueDate("DateTo", DateTo)
            SaveValueInteger("PeriodType", PeriodType)
            SaveValueBoolean("ViewProfit", ViewProfit)
            SaveValueBoolean("ViewTurnover", ViewTurnover)
            SaveValueBoolean("AutoFitColumns", AutoFitColumns)
            SaveValueString("FilteredInBrands", FilteredInBrands)
            SaveValueString("FilteredOutBrands", FilteredOutBrands)
            SaveValueInteger("MinimumTurnoverByBrand", MinimumTurnoverByBrand)
            SaveValueInteger("MinimumProfitByBrand", MinimumProfitByBrand)
            SaveValueInteger("FontSize", FontSize)
            SaveValueInteger("ViewTurnoverBy", ViewTurnoverBy)
        End Sub

        ''' <summary>
        ''' The Category and DisplayName attributes set the group and caption under which each
        ''' option appears when the options are edited in a property grid.
        ''' </summary>
        <Description(""), Category("Period selection"), DisplayName("Měsíce nazpět")> Public Property MonthsBack As Integer = 0
        <Description(""), Category("Period selection"), DisplayName("Počíteční datum")> Public Property DateFrom As Date
        <Description(""), Category("Period selection"), DisplayName("Koncové datum")> Public Property DateTo As Date
        <Description(""), Category("Period selection"), DisplayName("Typ filtru období")> Public Property PeriodType As Core.NETCore.BI.Enums.PeriodSelectionType = Core.NETCore.BI.Enums.PeriodSelectionType.Month
        <Description(""), Category("Columns"), DisplayName("Zobrazit marži")> Public Property ViewProfit As Boolean = False
        <Description(""), Category("Columns"), DisplayName("Zobrazit obrat")> Public Property ViewTurnover As Boolean = False
        <Description("Automatická šířka sloupců"), Category("Columns"), DisplayName("Automatická šířka")> Public Property AutoFitColumns As Boolean = False
        <Description("Výrobci oddělení čárkou (např.: FEBI, MONROE)"), Category("Filter"), DisplayName("Zobrazit pouze výrobce")> Public Property FilteredInBrands As String = ""
        <Description("Výrobci oddělení čárkou (např.: FEBI, MONROE)"), Category("Filter"), DisplayName("Nezobrazovat výrobce")> Public Property FilteredOutBrands As String = ""
        ''' <summary>
        ''' Compared with strict greater-than against each brand's turnover in DoWork, so a value of
        ''' 1000 keeps only brands whose turnover is above 1000.
        ''' </summary>
        <Description("Minimální obrat ve výrobcích (komoditách) pro zobrazení v přehledu (celé číslo v měně systému)"), Category("Filter"), DisplayName("Minimální obrat")> Public Property MinimumTurnoverByBrand As Integer = 0
        <Description("Minimální marže ve výrobcích (komoditách) pro zobrazení v přehledu (celé číslo v měně systému)"), Category("Filter"), DisplayName("Minimální marže")> Public Property MinimumProfitByBrand As Integer = 0
        <Description(""), Category("Data"), DisplayName("")> Public Property ViewTurnoverBy As Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes = Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes.InvoicesVAT_CLA
        <Description(""), Category("Layout"), DisplayName("")> Public Property FontSize As Integer = 10

    End Class

#End Region

End Class
