' Shows purchase turnover per supplier in a grid for a period set in the pane's saved options.
' InitPane starts a background worker, and its DoWork builds a DataTable from the supplier
' turnover figures. RunWorkerCompleted binds that table to the grid on the UI thread.
' InitializeLayout then styles the columns. The nested options class persists the period, filter,
' column and font settings, and the worker and the layout read them through PO.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports Core
Imports Core.NETCore.BI
Imports Core.NETCore.BI.Enums
Imports Core.NETCore.UI
Imports Core.NETCore.WorldRegions

Public Class DB_WHS_Nakup_Dodavatele_Mesic
    Inherits IDashboardPane

    ''' <summary>
    ''' Refresh does no extra work of its own: it runs the same background load as the first
    ''' display.
    ''' </summary>
    Public Overrides Sub RefreshPane()
        InitPane()
    End Sub

    Public Overrides ReadOnly Property SupportRefresh As Boolean
        Get
            Return True
        End Get
    End Property

    Public Overrides ReadOnly Property DataGrid() As Core.IxleZaGrid
        Get
            Return IxleZaGrid1
        End Get
    End Property

    Private WithEvents bg As New BackgroundWorker
    Public Overrides Sub InitPane()
        ' A call made while a load is running is ignored, not queued. RaiseOnLoadStart is raised
        ' only when a run actually starts, so it always pairs with the RaiseOnLoadEnd in
        ' RunWorkerCompleted.
        If Not bg.IsBusy Then
            bg.RunWorkerAsync()
            RaiseOnLoadStart()
        End If
    End Sub
    ''' <summary>
    ''' Runs on a worker thread, so it only builds a detached DataTable and hands it back through
    ''' e.Result. It does not touch the grid.
    ''' </summary>
    Private Sub bg_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork

        Dim dataTable As New DataTable

        dataTable.Columns.Add("IDDodavatel", GetType(Integer))
        dataTable.Columns.Add("Zkratka", GetType(String))
        dataTable.Columns.Add("Dodavatel", GetType(String))
        dataTable.Columns.Add("Obrat", GetType(Decimal))
        dataTable.Columns.Add("Polozky", GetType(Integer))
        dataTable.Columns.Add("Mena")

        ' The start month is counted back from today. With MonthsBack 2 in March, im is 1
        ' (January) of the same year, and with MonthsBack 0 it is the current month.
        Dim DateFrom As Date = Now.AddMonths(-PO.MonthsBack)
        Dim CR As String = Currency.Currency.Zkratka
        Dim im As Integer = DateFrom.Month
        Dim iy As Integer = DateFrom.Year
        Dim id As Integer = DateFrom.Day

        Dim cb As CompanyBussinesInfo
        ' UserSpecified uses the explicit DateFrom/DateTo range. FromToday uses the year and month
        ' derived above. Any other period type also uses that year and month, but forces monthly
        ' turnover and ignores ViewTurnoverBy.
        Select Case PO.PeriodType
            Case Enums.PeriodSelectionType.UserSpecified
                cb = New CompanyBussinesInfo(PO.DateFrom, PO.DateTo, PO.ViewTurnoverBy)
            Case Enums.PeriodSelectionType.FromToday
                cb = New CompanyBussinesInfo(iy, im, PO.ViewTurnoverBy)
            Case Else
                cb = New CompanyBussinesInfo(iy, im, CompanyBussinesInfo.TurnoverTypes.Mesic)
        End Select

        Dim dt As CompanyBussinesInfo.SupplierTurnoverInfo
        Dim dr As DataRow
        ' The include and exclude supplier strings are passed on unchanged, so any parsing of the
        ' comma-separated IDs happens inside SupplierTurnover.
        For Each dt In cb.SupplierTurnover(PO.FilteredInSuppliers, PO.FilteredOutSuppliers).Values
            ' The threshold is inclusive: with MinimumTurnover 100, a supplier at 100 is listed
            ' and one at 99.5 is dropped.
            If dt.Turnover >= PO.MinimumTurnover Then
                dr = dataTable.Rows.Add()
                dr("IDDodavatel") = dt.IDSupplier
                dr("Zkratka") = dt.SupplierShortName
                dr("Dodavatel") = dt.SupplierName
                dr("Obrat") = dt.Turnover
                dr("Polozky") = dt.ItemsCount
                ' Every row gets the code of the current currency, so all rows show the same
                ' currency text.
                dr("Mena") = CR
            End If
        Next

        e.Result = dataTable
    End Sub
    Private Sub bg_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        ' If DoWork threw, reading e.Result raises an exception here, and that exception is routed
        ' to ErrorHandler. Finally still ends the load indicator.
        Try
            IxleZaGrid1.DataSource = e.Result
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        Finally
            RaiseOnLoadEnd()
        End Try
    End Sub

    Private Sub IxleZaGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout

        ' ResizeAllColumns fits the columns to the grid width. Měna is pinned at 45 below with
        ' equal Min and Max widths, so it is not stretched.
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        With e.Layout.Bands(0)

            .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            .ColHeaderLines = 1

            .Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            .Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
            .Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None

            .Columns("IDDodavatel").Hidden = True
            .Columns("Mena").Hidden = False

            With .Columns("Zkratka")
                .Header.Caption = "Zkratka"
                .Width = 60
            End With

            With .Columns("Dodavatel")
                .Header.Caption = "Dodavatel"
            End With

            With .Columns("Obrat")
                .Header.Caption = "Obrat"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                ' The format uses space grouping and has no decimal places, so a turnover of
                ' 1234567.6 shows as "1 234 568".
                .Format = "# ### ##0"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                ' The column is hidden when the turnover option is off. The data is still loaded,
                ' so switching the option on only needs a new layout.
                .Hidden = IIf(PO.ViewTurnover, False, True)
            End With

            With .Columns("Polozky")
                .Header.Caption = "Položky"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
                .Hidden = IIf(PO.ViewItemsCount, False, True)
            End With

            With .Columns("Mena")
                .Header.Caption = "Měna"
                .Width = 45
                .MaxWidth = 45
                .MinWidth = 45
            End With

            ' The font size is set on the layout-wide override, not on the band, so it applies to
            ' every cell in the grid.
            e.Layout.Override.CellAppearance.FontData.SizeInPoints = PO.FontSize
        End With

    End Sub

    Public Overrides ReadOnly Property PaneOptions As IDashboardPaneOptions
        Get
            ' Each read returns a new options object bound to this pane, not a cached one.
            Return New CC(Me)
        End Get
    End Property
    Public Overrides ReadOnly Property PaneOptionsSupported As Boolean
        Get
            Return True
        End Get
    End Property

    Private Class CC
        Inherits IDashboardPaneOptions

        Sub New(ByVal Pane As IDashboardPane)
            OwnerPane = Pane
        End Sub

        ''' <summary>
        ''' Each key read here must match the key written in OnSaveCustom. The defaults given here
        ''' apply when a key is missing. For example, ViewTurnover loads as True even though its
        ''' property starts as False.
        ''' </summary>
        Public Overrides Sub OnLoadCustom()
            MonthsBack = GetValueInteger("MonthsBack", 0)

            ' AddMonths keeps the day within the target month. In January, the start falls in
            ' December of the previous year.
            DateFrom = GetValueDate("DateFrom", Now.Date.AddMonths(-1))
            ' DateSerial gives today's date with no time part, so the default range ends at
            ' midnight at the start of today.
            DateTo = GetValueDate("DateTo", DateSerial(Now.Year, Now.Month, Now.Day))
            PeriodType = GetValueInteger("PeriodType", 0)

            ViewTurnover = GetValueBoolean("ViewTurnover", True)
            ViewItemsCount = GetValueBoolean("ViewItemsCount", True)
            FilteredInSuppliers = GetValueString("FilteredInSuppliers", "")
            FilteredOutSuppliers = GetValueString("FilteredOutSuppliers", "")
            ' The threshold is stored as a whole number but compared against a Decimal turnover in
            ' DoWork.
            MinimumTurnover = GetValueInteger("MinimumTurnover", 100)
            FontSize = GetValueInteger("FontSize", 10)
            ' The enum is stored as its integer value, so renumbering TurnoverTypes would change
            ' the meaning of saved settings.
            ViewTurnoverBy = GetValueInteger("ViewTurnoverBy", CompanyBussinesInfo.TurnoverTypes.Mesic)

        End Sub

        Public Overrides Sub OnSaveCustom()
            SaveValueInteger("MonthsBack", MonthsBack)

            SaveValueDate("DateFrom", DateFrom)
            SaveValueDate("DateTo", DateTo)
            SaveValueInteger("PeriodType", PeriodType)

            SaveValueBoolean("ViewTurnover", ViewTurnover)
            SaveValueBoolean("ViewItemsCount", ViewItemsCount)
            SaveValueString("FilteredInSuppliers", FilteredInSuppliers)
            SaveValueString("FilteredOutSuppliers", FilteredOutSuppliers)
            SaveValueInteger("MinimumTurnover", MinimumTurnover)
            SaveValueInteger("FontSize", FontSize)
            SaveValueInteger("ViewTurnoverBy", ViewTurnoverBy)
        End Sub

        ''' <summary>
        ''' Category and DisplayName set how each option is grouped and labelled in a property
        ''' editor.
        ''' </summary>
        <Category("Period selection"), DisplayName("Měsíce nazpět"), Description("")>
        Public Property MonthsBack As Integer = 0

        <Category("Period selection"), DisplayName("Datum od"), Description("")>
        Public Property DateFrom As Date

        <Category("Period selection"), DisplayName("Datum do"), Description("")>
        Public Property DateTo As Date

        <Category("Period selection"), DisplayName("Typ období"), Description("")>
        Public Property PeriodType As PeriodSelectionType = 0

        <Category("Columns"), DisplayName("Zobrazit obrat"), Description("")>
        Public Property ViewTurnover As Boolean = False

        <Category("Columns"), DisplayName("Zobrazit počet položek"), Description("")>
        Public Property ViewItemsCount As Boolean = False

        <Category("Filter"), DisplayName("Zobrazit pouze dodavatele"), Description("ID dodavatelů oddělené čárkou (např.: 598, 1298)")>
        Public Property FilteredInSuppliers As String = ""

        <Category("Filter"), DisplayName("Nezobrazovat dodavatele"), Description("ID dodavatelů oddělené čárkou (např.: 598, 1298)")>
        Public Property FilteredOutSuppliers As String = ""

        <Category("Data"), DisplayName("Minimální obrat (nákup)"), Description("Minimální obrat pro zobrazení v přehledu")>
        Public Property MinimumTurnover As Integer = 100

        <Category("Data"), DisplayName(""), Description("")>
        Public Property ViewTurnoverBy As CompanyBussinesInfo.TurnoverTypes = CompanyBussinesInfo.TurnoverTypes.Mesic

        <Category("Layout"), DisplayName("Velikost písma"), Description("")>
        Public Property FontSize As Integer = 10
    End Class

    ''' <summary>
    ''' Every access builds a fresh CC through PaneOptions. DoWork and InitializeLayout therefore
    ''' each read their own instance and do not share one object.
    ''' </summary>
    Private ReadOnly Property PO As CC
        Get
            Return PaneOptions
        End Get
    End Property

End Class
