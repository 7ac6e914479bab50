' Builds a chart of monthly purchase turnover per supplier over a window of months set in the pane
' options. InitPane starts a background worker. Its DoWork queries one business-info object per
' month and pivots the results into a table with one row per supplier and one column per month.
' RunWorkerCompleted then styles the chart, binds it to that table and raises the load-end event.
' The nested CC class holds the options, loads and saves them by key, and is read through PO.
Imports Core.NETCore.WorldRegions

Public Class DB_WHS_GPH_Nakup_Dodavatele_Trend
    Inherits IDashboardPane


    Public Overrides Sub RefreshPane()
        InitPane()
    End Sub

    Public Overrides ReadOnly Property SupportRefresh() As Boolean
        Get
            Return True
        End Get
    End Property

    Public Overrides ReadOnly Property SupportPrint() As Boolean
        Get
            Return True
        End Get
    End Property
    ''' <summary>
    ''' Runs the data query on a worker; its IsBusy state is what stops overlapping loads in
    ''' InitPane.
    ''' </summary>
    Private WithEvents bg As New ComponentModel.BackgroundWorker

    Public Overrides Sub PrintPane()
        Me.UC1.PrintDocument.Print()
    End Sub

    Public Overrides Sub InitPane()
        ' A refresh requested while a load is still running is dropped, not queued, so OnLoadStart
        ' is raised only when a load really starts, matching the OnLoadEnd raised in the completed
        ' handler.
        If Not bg.IsBusy Then
            Me.RaiseOnLoadStart()
            bg.RunWorkerAsync()
        End If
    End Sub

    Private Sub bg_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        Dim ds As New DataSet
        ' The table name is looked up again when binding in bg_RunWorkerCompleted, so both must
        ' match.
        Dim dtgrf As New DataTable("Zbozi")

        dtgrf.Columns.Add("Popis", GetType(String))

        Dim Kurz As String = Core.NETCore.WorldRegions.Currency.Currency.Zkratka

        Dim pocetmesicu As Integer = PO.MonthsCount
        ' A MonthsCount of zero or less skips the loop and yields a table with only the Popis
        ' column and no rows.
        For m As Integer = 0 To pocetmesicu - 1
            ' Months run from oldest to newest and the current month is excluded: with MonthsCount
            ' 6 and MonthsBack 0, m = 0 gives six months ago and m = 5 gives last month, while
            ' MonthsBack 2 shifts the whole window two months earlier. Only year and month are
            ' used afterwards, so AddMonths clamping the day does not matter.
            Dim TDAT As Date = Now.AddMonths((PO.MonthsBack + (pocetmesicu - m)) * -1)
            Dim C_rok As Integer = TDAT.Year
            Dim C_mesic As Integer = TDAT.Month
            Dim C_den As Integer = TDAT.Day

            Dim BI As New Core.NETCore.BI.CompanyBussinesInfo(C_rok, C_mesic, Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes.Purchase)

            For Each turnover As Core.NETCore.BI.CompanyBussinesInfo.SupplierTurnoverInfo In BI.SupplierTurnover(PO.FilteredInSuppliers, PO.FilteredOutSuppliers).Values
                ' A supplier below the minimum leaves its cell for that month as DBNull, and a
                ' month where no supplier qualifies gets no column at all.
                If turnover.Turnover >= PO.MinimumTurnover Then
                    ' Column names use a two-digit month, a dot and a four-digit year, added in
                    ' loop order, so columns stay chronological.
                    Dim StrMesic As String = Format(TDAT, "MM.yyyy")
                    If Not dtgrf.Columns.Contains(StrMesic) Then dtgrf.Columns.Add(StrMesic, GetType(Decimal))

                    ' Suppliers are keyed by the combined short name and name, so a second
                    ' turnover with the same label in the same month overwrites the first.
                    Dim row As DataRow = GetRowByPartner(dtgrf, turnover.SupplierShortName & " - " & turnover.SupplierName)
                    row(StrMesic) = turnover.Turnover
                End If
            Next

        Next

        ds.Tables.Add(dtgrf)

        e.Result = ds
    End Sub

    ''' <summary>
    ''' Finds the row whose Popis equals p by a linear scan, or appends a new one, so each label
    ''' appears once. The cost grows with the number of suppliers already added.
    ''' </summary>
    Private Function GetRowByPartner(ByVal dt As DataTable, ByVal p As String) As DataRow
        For Each row As DataRow In dt.Rows
            If row("Popis") = p Then Return row
        Next

        Dim NewRow As DataRow = dt.Rows.Add()
        NewRow("Popis") = p
        Return NewRow
    End Function

    Private Sub bg_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        ' If DoWork threw, reading e.Result raises an exception, which the Catch hands to the
        ' error handler. The Finally still raises OnLoadEnd, so the load-start/load-end pair
        ' always completes.
        Try
            UC1.ChartType = PO.ChartType
            UC1.Legend.DataAssociation = Infragistics.UltraChart.Shared.Styles.ChartTypeData.RowData
            UC1.Legend.Location = Infragistics.UltraChart.Shared.Styles.LegendLocation.Inside
            UC1.Legend.BorderStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
            UC1.Legend.BorderThickness = 0
            UC1.Tooltips.Format = Infragistics.UltraChart.Shared.Styles.TooltipStyle.Default
            UC1.Legend.SpanPercentage = 20

            UC1.Legend.Visible = True


            UC1.TitleTop.Visible = True
            UC1.TitleTop.Text = "Obrat u dodavatelů (nákup)"

            UC1.DataSource = CType(e.Result, DataSet).Tables("Zbozi")
            UC1.BorderStyle = System.Windows.Forms.BorderStyle.None

            UC1.DataBind()

            ' The flag is set after DataBind, while the table still holds suppliers as rows and
            ' months as columns.
            UC1.Data.SwapRowsAndColumns = True

            UC1.Axis.X.Labels.Visible = False
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Me.RaiseOnLoadEnd()
        End Try
    End Sub

    Private Sub DB_FIN_GPH_Mesic_Obrat_Strediska_OnLoadEnd() Handles Me.OnLoadEnd

    End Sub

    Private Sub DB_FIN_GPH_Mesic_Obrat_Strediska_OnLoadStart() Handles Me.OnLoadStart

    End Sub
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
    ''' Each access casts a freshly constructed CC from PaneOptions, so a value set on one PO result
    ''' is not seen by the next.
    ''' </summary>
    Private ReadOnly Property PO() As CC
        Get
            Return CType(PaneOptions, CC)
        End Get
    End Property

    ''' <summary>
    ''' Options are shown in a property grid grouped by their Category attributes. OnLoadCustom and
    ''' OnSaveCustom use matching key strings, so a new option needs the same key in both.
    ''' </summary>
    Private Class CC
        Inherits IDashboardPaneOptions

        <System.ComponentModel.DisplayName("Měsíce nazpět")> _
        <System.ComponentModel.Description("")> _
        <System.ComponentModel.Category("Period selection")> _
        Public Property MonthsBack() As Integer = 0


        <System.ComponentModel.DisplayName("Počet měsíců")> _
        <System.ComponentModel.Category("Period selection")> _
        <System.ComponentModel.Description("")> _
        Public Property MonthsCount() As Integer = 6


#Region " -- Chart -- "
        <System.ComponentModel.Description("")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Category("Chart")> _
        Public Property ChartType() As Infragistics.UltraChart.Shared.Styles.ChartType = 20

#End Region


#Region "--- Filter ---"
        <System.ComponentModel.Category("Filter")> _
        <System.ComponentModel.DisplayName("Zobrazit pouze dodavatele")> _
        <System.ComponentModel.Description("ID dodavatelů oddělené čárkou (např.: 598, 1298)")> _
        Public Property FilteredInSuppliers() As String = ""

        <System.ComponentModel.Category("Filter")> _
        <System.ComponentModel.DisplayName("Nezobrazovat dodavatele")> _
        <System.ComponentModel.Description("ID dodavatelů oddělené čárkou (např.: 598, 1298)")> _
        Public Property FilteredOutSuppliers() As String = ""

#End Region

#Region "--- Data ---"

        <System.ComponentModel.DisplayName("Minimální obrat (nákup)")> _
        <System.ComponentModel.Category("Data")> _
        <System.ComponentModel.Description("Minimální obrat pro zobrazení v grafu")> _
        Public Property MinimumTurnover() As Integer = 100

#End Region


#Region "--- Layout ---"
        <System.ComponentModel.Description("")> _
        <System.ComponentModel.Category("Layout")> _
        <System.ComponentModel.DisplayName("")> _
        Public Property FontSize() As Integer = 10

#End Region


        Public Sub New(ByVal Pane As IDashboardPane)
            OwnerPane = Pane
        End Sub

        Public Overrides Sub OnLoadCustom()
            ' The second argument of each Get call is used only when the key has no stored value.
            MonthsBack = GetValueInteger("MonthsBack", 0)
            MonthsCount = GetValueInteger("MonthsCount", 6)
            ChartType = GetValueInteger("ChartType", 0)
            FilteredInSuppliers = GetValueString("FilteredInSuppliers", "")
            FilteredOutSuppliers = GetValueString("FilteredOutSuppliers", "")
            MinimumTurnover = GetValueInteger("MinimumTurnover", 10000)
            FontSize = GetValueInteger("FontSize", 10)
        End Sub

        Public Overrides Sub OnSaveCustom()
            SaveValueInteger("MonthsBack", MonthsBack)
            SaveValueInteger("MonthsCount", MonthsCount)
            SaveValueInteger("ChartType", ChartType)
            SaveValueString("FilteredInSuppliers", FilteredInSuppliers)
            SaveValueString("FilteredOutSuppliers", FilteredOutSuppliers)
            SaveValueInteger("MinimumTurnover", MinimumTurnover)


            SaveValueInteger("FontSize", FontSize)
        End Sub
    End Class
End Class
