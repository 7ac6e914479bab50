' Shows, in a dashboard grid, how customer turnover for the current session's branch has moved
' against a reference average, optionally grouped under per-region totals. InitPane starts a
' BackgroundWorker whose DoWork asks TurnoverWatcher for the data, copies customers and regions
' into DataTables and derives a margin percentage and an efficiency coefficient.
' RunWorkerCompleted then binds that result to the grid. The grid's InitializeLayout event styles
' one band or two, depending on which shape was bound, and InitializeRow puts a trend icon into
' each row. Every setting the query and the layout read comes from the nested options class CC
' through the PO property, and CC persists those settings under string keys.
Imports System.ComponentModel

Imports Core.NETCore.BI.TurnoverWatcher
Imports Core.NETCore.BI
Imports Core.NETCore.Data
Imports Core.NETCore.UI
Imports Core.Login
Imports Core
Imports Core.NETCore.Excel
Imports Core.PrintReportForm
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Controls


Public Class DB_FIN_HlidaniObratuZakazniku_Stredisko
    Inherits IDashboardPane

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()


        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Returns the designer-created grid, so the dashboard host works with the same control that
    ''' this pane binds and styles.
    ''' </summary>
    Public Overrides ReadOnly Property DataGrid() As IxleZaGrid
        Get
            Return Me.IxleZaGrid1
        End Get
    End Property

    ''' <summary>
    ''' Refresh simply reruns the background load; while a load is still running the request is
    ''' dropped rather than queued (see InitPane).
    ''' </summary>
    Public Overrides Sub RefreshPane()
        Me.InitPane()
    End Sub

    Public Overrides ReadOnly Property SupportRefresh() As Boolean
        Get
            Return True
        End Get
    End Property

#Region "Background worker"
    ''' <summary>
    ''' Single worker shared by all loads; its IsBusy flag is what keeps two loads from overlapping,
    ''' and WithEvents lets the handlers below attach through Handles.
    ''' </summary>
    Private WithEvents bg As New BackgroundWorker

#End Region

    ''' <summary>
    ''' Starts a load only when none is in progress, then tells the host that loading began;
    ''' RunWorkerCompleted raises the matching end signal. A call made while busy does nothing at
    ''' all, so it neither restarts the query nor raises a second start.
    ''' </summary>
    Public Overrides Sub InitPane()
        If Not bg.IsBusy Then
            bg.RunWorkerAsync()
            Me.RaiseOnLoadStart()
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread: it only builds DataTables and never touches the grid, leaving
    ''' binding to RunWorkerCompleted. Any exception thrown here is not lost but resurfaces when
    ''' RunWorkerCompleted reads e.Result.
    ''' </summary>
    Private Sub bg_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork


        'pripravim si dasty table abych to tam pak preklapal

        Dim dtTopRegion As New DataTable
        ' The region table is the parent side when grouping; it carries only turnover figures and
        ' no IDs, and its RegionName column is what the relation below joins on. StateImg stays
        ' empty in both tables and only serves as the cell InitializeRow puts an icon into.
        With dtTopRegion
            .Columns.Add("IDChangeType", GetType(Int32))
            .Columns.Add("StateImg")
            .Columns.Add("RegionName")
            .Columns.Add("TurnoverAvgReference", GetType(Decimal))
            .Columns.Add("TurnoverCurrent", GetType(Decimal))
            .Columns.Add("TurnoverPercentChange", GetType(Decimal))
            .Columns.Add("ChangeType")
        End With

        ' Customer table: hidden ID columns for customer, branch and sales representative, the
        ' displayed figures, and the derived MarginCurrentPercent and Efficiency columns filled in
        ' the loop below.
        Dim dtTopCustomer As New DataTable
        With dtTopCustomer
            .Columns.Add("ID", GetType(Int32))
            .Columns.Add("IDBranch", GetType(Int32))
            .Columns.Add("IDSaleRepresentant", GetType(Int32))
            .Columns.Add("IDChangeType", GetType(Int32))
            .Columns.Add("StateImg")
            .Columns.Add("CustomerName")
            .Columns.Add("RegionName")
            .Columns.Add("TurnoverAvgReference", GetType(Decimal))
            .Columns.Add("TurnoverCurrent", GetType(Decimal))
            .Columns.Add("TurnoverPercentChange", GetType(Decimal))
            .Columns.Add("CustomerPaymentDays", GetType(Int32))
            .Columns.Add("MarginCurrent", GetType(Decimal))
            .Columns.Add("MarginAvgReference", GetType(Decimal))
            .Columns.Add("MarginCurrentPercent", GetType(Decimal))
            .Columns.Add("Efficiency", GetType(Decimal))
            .Columns.Add("ChangeType")
            .Columns.Add("SaleRepresentant")
        End With


        'nactu obrat z jednotlivych regionu
        Dim rowTopCust As DataRow
        Dim rowTopReg As DataRow
        Dim topRegion = New TurnoverWatcher.TurnoverWatch
        ' One call returns both the customer entries (Items) and the per-region aggregates
        ' (Regions), filtered by the pane options and limited to the branch of the current
        ' session.
        topRegion = TurnoverWatcher.GetCustomerTurnoverProgressByBranch(PO.FilterChangeType, PO.ReferenceMonths, PO.MinPercentChange, PO.MinReferenceTurnover, PO.ExcludeEmptyMonths, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)


        ' Each entry of Items becomes exactly one row of the customer table.
        For Each item As TurnoverWatchInfo In topRegion.Items.Values
            rowTopCust = dtTopCustomer.Rows.Add()
            rowTopCust.Item("ID") = item.IDCustomer
            rowTopCust.Item("IDBranch") = item.IDBranch
            rowTopCust.Item("IDSaleRepresentant") = item.IDSaleRepresentant
            ' The raw change type is stored as an integer so InitializeRow can pick the trend icon
            ' from it; the ChangeType text column holds the display label.
            rowTopCust.Item("IDChangeType") = item.ChangeType
            rowTopCust.Item("CustomerName") = item.CustomerName
            rowTopCust.Item("RegionName") = item.CustomerRegion
            rowTopCust.Item("TurnoverAvgReference") = item.TurnoverAvgReference
            rowTopCust.Item("TurnoverCurrent") = item.TurnoverCurrent
            rowTopCust.Item("TurnoverPercentChange") = item.TurnoverPercentChange

            ' The label comes from TSaver.LoadObject with a key and a Czech fallback text; a
            ' change type not listed here leaves the ChangeType cell empty.
            Select Case item.ChangeType
                Case TurnoverWatcher.ProgressChangeType.Ascending
                    rowTopCust.Item("ChangeType") = TSaver.LoadObject(Me, "ProgressChangeType.Ascending", "Nárust")
                Case TurnoverWatcher.ProgressChangeType.Descending
                    rowTopCust.Item("ChangeType") = TSaver.LoadObject(Me, "ProgressChangeType.Descending", "Pokles")
                Case TurnoverWatcher.ProgressChangeType.None
                    rowTopCust.Item("ChangeType") = TSaver.LoadObject(Me, "ProgressChangeType.none", "beze změny")
            End Select
            rowTopCust.Item("SaleRepresentant") = item.SaleRepresentant

            rowTopCust.Item("CustomerPaymentDays") = item.CustomerPaymentDays

            rowTopCust.Item("MarginCurrent") = item.MarginCurrent
            rowTopCust.Item("MarginAvgReference") = item.MarginAvgReference

            'dopocitam obrez
            Dim avg As Double = 0
            ' Margin as a percentage of current turnover; zero or negative turnover leaves it at 0
            ' instead of dividing by zero. Example: margin 2 000 on turnover 10 000 gives 100 *
            ' 2000 / 10000 = 20.
            If item.TurnoverCurrent > 0 Then
                avg = 100 * item.MarginCurrent / item.TurnoverCurrent
            End If

            rowTopCust.Item("MarginCurrentPercent") = avg

            'koeficient
            If avg > 0 Then
                ' Coefficient is payment days divided by the margin percentage: 30 payment days at
                ' a 20 % margin give 30 * (1 / 20) = 1.5, so longer payment terms or thinner
                ' margins raise it. A zero or negative percentage leaves the cell DBNull in the
                ' Else branch, while MarginCurrentPercent still shows the negative value.
                rowTopCust.Item("Efficiency") = item.CustomerPaymentDays * (1 / avg)
            Else
                rowTopCust.Item("Efficiency") = DBNull.Value
            End If

        Next

        'a ted to samé pro region
        For Each item As TurnoverWatchInfo In topRegion.Regions.Values
            ' Region rows use the same TurnoverWatchInfo type, but only the change type and
            ' turnover fields are copied; no margin or efficiency is derived for regions.
            rowTopReg = dtTopRegion.Rows.Add()

            rowTopReg.Item("IDChangeType") = item.ChangeType
            rowTopReg.Item("RegionName") = item.CustomerRegion
            rowTopReg.Item("TurnoverAvgReference") = item.TurnoverAvgReference
            rowTopReg.Item("TurnoverCurrent") = item.TurnoverCurrent
            rowTopReg.Item("TurnoverPercentChange") = item.TurnoverPercentChange
            Select Case item.ChangeType
                Case TurnoverWatcher.ProgressChangeType.Ascending
                    rowTopReg.Item("ChangeType") = TSaver.LoadObject(Me, "ProgressChangeType.Ascending", "Nárust")
                Case TurnoverWatcher.ProgressChangeType.Descending
                    rowTopReg.Item("ChangeType") = TSaver.LoadObject(Me, "ProgressChangeType.Descending", "Pokles")
                Case TurnoverWatcher.ProgressChangeType.None
                    rowTopReg.Item("ChangeType") = TSaver.LoadObject(Me, "ProgressChangeType.none", "beze změny")
            End Select
        Next

        ' The result is either a DataTable or a DataSet. InitializeLayout picks its layout from
        ' the bands this result produces.
        If PO.GroupByRegion = False Then
            e.Result = dtTopCustomer
        Else
            ' Grouped shape: the region table is added first and the customer table second, so the
            ' grid binds region rows as the top band and customers as their child rows.
            Dim ds As New DataSet

            ds.Tables.Add(dtTopRegion)
            ds.Tables.Add(dtTopCustomer)
            ' Links each region row to the customers with the same RegionName. This
            ' DataRelationCollection.Add overload also creates constraints, so a duplicate name in
            ' the region table, or a non-null customer region missing from it, makes this call
            ' throw. Both tables must already be in the DataSet.
            ds.Relations.Add(ds.Tables(0).Columns("RegionName"), ds.Tables(1).Columns("RegionName"))
            e.Result = ds

        End If

    End Sub

    ''' <summary>
    ''' Runs when the worker ends and binds whatever DoWork produced to the grid, which in turn
    ''' raises InitializeLayout and then InitializeRow for each row.
    ''' </summary>
    Private Sub bg_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        Try
            ' The pane may have been closed while the query ran, so binding to a disposed grid is
            ' skipped. If DoWork threw, reading e.Result rethrows that error here, and it lands in
            ' the Catch.
            If Not Me.IsDisposed And Not Me.Disposing Then
                IxleZaGrid1.DataSource = e.Result
            End If
        Catch ex As Exception
            ' Errors are reported only while the pane still exists.
            If Not Me.IsDisposed And Not Me.Disposing Then
                ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            End If
        Finally
            'aaaaand activate all the events again
            If Not Me.IsDisposed And Not Me.Disposing Then
                ' Paired with RaiseOnLoadStart in InitPane; being in Finally it fires after
                ' success and failure alike, so the host's loading state ends either way, unless
                ' the pane is already disposed.
                RaiseOnLoadEnd()
            End If
        End Try

    End Sub


    ''' <summary>
    ''' Styles the grid after each bind. The band count tells which shape DoWork returned: one band
    ''' for the flat customer table, two for the region and customer DataSet.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

        ' With GroupByRegion off only the customer table is bound, so band 0 holds the customer
        ' columns.
        If e.Layout.Bands.Count < 2 Then

            With e.Layout.Bands(0)
                .Override.AllowRowFiltering = DefaultableBoolean.[False]
                .ColHeaderLines = 1
                .Override.BorderStyleCell = UIElementBorderStyle.None
                .Override.BorderStyleRow = UIElementBorderStyle.None
                .Override.BorderStyleHeader = UIElementBorderStyle.None
                ' Identifier columns are kept in the data but never shown.
                .Columns("ID").Hidden = True
                .Columns("IDBranch").Hidden = True
                .Columns("IDSaleRepresentant").Hidden = True
                .Columns("IDChangeType").Hidden = True
                ' Fixed 25-pixel column holding only the trend icon set in InitializeRow;
                ' LockedWidth and AutoSizeMode None keep ResizeAllColumns from stretching it.
                With .Columns("StateImg")
                    .Header.Caption = ""
                    .Width = 25
                    .MinWidth = 25
                    .MaxWidth = 25
                    .LockedWidth = True
                    .AutoSizeMode = ColumnAutoSizeMode.None
                    .CellAppearance.ImageHAlign = HAlign.Center
                End With
                With .Columns("CustomerName")
                    .Header.Caption = "Odběratel"
                End With
                With .Columns("RegionName")
                    .Header.Caption = "Kraj"
                End With

                With .Columns("TurnoverAvgReference")
                    .Header.Caption = "Obrat (průměr)"
                    .CellAppearance.TextHAlign = HAlign.Right

                    .Format = "# ### ##0"
                    ' Each optional column is visible when its option is True and hidden when it
                    ' is False; the same pattern applies to every option-driven column below.
                    .Hidden = IIf(PO.ViewTurnoverAvgReference, False, True)

                End With

                With .Columns("TurnoverCurrent")
                    .Header.Caption = "Obrat (aktuální)"
                    .CellAppearance.TextHAlign = HAlign.Right

                    .Format = "# ### ##0"
                    .CellAppearance.FontData.Bold = DefaultableBoolean.[True]
                    .Hidden = IIf(PO.ViewTurnoverCurrent, False, True)

                End With

                With .Columns("TurnoverPercentChange")
                    .Header.Caption = "Nárust/pokles (%)"
                    .CellAppearance.TextHAlign = HAlign.Right

                    .Format = "#0.00"
                    .Hidden = IIf(PO.ViewTurnoverPercentChange, False, True)
                End With

                With .Columns("ChangeType")
                    .Header.Caption = "Změna"
                    .CellAppearance.TextHAlign = HAlign.Left
                    .Hidden = IIf(PO.ViewChangeType, False, True)
                End With

                With .Columns("SaleRepresentant")
                    .Header.Caption = "Obchodník"

                    .Hidden = IIf(PO.ViewSaleRepresentant, False, True)
                End With


                With .Columns("CustomerPaymentDays")
                    .Header.Caption = "Splatnost"
                    .CellAppearance.TextHAlign = HAlign.Right

                    .Format = "#0"
                    .Hidden = IIf(PO.CustomerPaymentDays, False, True)
                End With

                With .Columns("MarginCurrent")
                    .Header.Caption = "Marže"
                    .CellAppearance.TextHAlign = HAlign.Right

                    .Format = "# ### ##0"
                    .Hidden = IIf(PO.MarginCurrent, False, True)
                End With

                With .Columns("MarginAvgReference")
                    .Header.Caption = "Marže (ref)"
                    .CellAppearance.TextHAlign = HAlign.Right

                    .Format = "# ### ##0"
                    .Hidden = IIf(PO.MarginAvgReference, False, True)
                End With

                With .Columns("MarginCurrentPercent")
                    .Header.Caption = "Marže (%)"
                    .CellAppearance.TextHAlign = HAlign.Right

                    .Format = "#0.00"
                    .Hidden = IIf(PO.MarginCurrentPercent, False, True)
                End With

                With .Columns("Efficiency")
                    .Header.Caption = "Koeficient"
                    .CellAppearance.TextHAlign = HAlign.Right

                    .Format = "#0.00"
                    .Hidden = IIf(PO.Efficiency, False, True)
                End With

                ' The font size is set on the layout-wide override, so it applies to all bands;
                ' the grouped branch sets it again with the same value.
                e.Layout.Override.CellAppearance.FontData.SizeInPoints = PO.FontSize

            End With
        Else

            'pro regiony group
            With e.Layout.Bands(0)
                ' Grouped mode: band 0 is the region table, which has no ID, customer or margin
                ' columns, so only IDChangeType needs hiding here.
                .Override.AllowRowFiltering = DefaultableBoolean.[False]
                .ColHeaderLines = 1
                .Override.BorderStyleCell = UIElementBorderStyle.None
                .Override.BorderStyleRow = UIElementBorderStyle.None
                .Override.BorderStyleHeader = UIElementBorderStyle.None
                .Columns("IDChangeType").Hidden = True
                With .Columns("StateImg")
                    .Header.Caption = ""
                    .Width = 25
                    .MinWidth = 25
                    .MaxWidth = 25
                    .LockedWidth = True
                    .AutoSizeMode = ColumnAutoSizeMode.None
                    .CellAppearance.ImageHAlign = HAlign.Center
                End With

                With .Columns("RegionName")
                    .Header.Caption = "Kraj"
                End With

                With .Columns("TurnoverAvgReference")
                    .Header.Caption = "Obrat (průměr)"
                    .CellAppearance.TextHAlign = HAlign.Right

                    .Format = "# ### ##0"
                    .Hidden = IIf(PO.ViewTurnoverAvgReference, False, True)

                End With

                With .Columns("TurnoverCurrent")
                    .Header.Caption = "Obrat (aktuální)"
                    .CellAppearance.TextHAlign = HAlign.Right

                    .Format = "# ### ##0"
                    .CellAppearance.FontData.Bold = DefaultableBoolean.[True]
                    .Hidden = IIf(PO.ViewTurnoverCurrent, False, True)

                End With

                With .Columns("TurnoverPercentChange")
                    .Header.Caption = "Nárust/pokles (%)"
                    .CellAppearance.TextHAlign = HAlign.Right

                    .Format = "#0.00"
                    .Hidden = IIf(PO.ViewTurnoverPercentChange, False, True)
                End With

                With .Columns("ChangeType")
                    .Header.Caption = "Změna"
                    .CellAppearance.TextHAlign = HAlign.Left
                    .Hidden = IIf(PO.ViewChangeType, False, True)
                End With

                e.Layout.Override.CellAppearance.FontData.SizeInPoints = PO.FontSize

            End With


            ' Band 1 is the customer table nested under each region row; its formatting repeats
            ' the flat layout.
            With e.Layout.Bands(1)
                .Override.AllowRowFiltering = DefaultableBoolean.[False]
                .ColHeaderLines = 1
                .Override.BorderStyleCell = UIElementBorderStyle.None
                .Override.BorderStyleRow = UIElementBorderStyle.None
                .Override.BorderStyleHeader = UIElementBorderStyle.None
                .Columns("ID").Hidden = True
                .Columns("IDBranch").Hidden = True
                .Columns("IDSaleRepresentant").Hidden = True
                .Columns("IDChangeType").Hidden = True
                With .Columns("StateImg")
                    .Header.Caption = ""
                    .Width = 25
                    .MinWidth = 25
                    .MaxWidth = 25
                    .LockedWidth = True
                    .AutoSizeMode = ColumnAutoSizeMode.None
                    .CellAppearance.ImageHAlign = HAlign.Center
                End With
                With .Columns("CustomerName")
                    .Header.Caption = "Odběratel"
                End With
                With .Columns("RegionName")
                    .Header.Caption = "Kraj"
                End With

                With .Columns("TurnoverAvgReference")
                    .Header.Caption = "Obrat (průměr)"
                    .CellAppearance.TextHAlign = HAlign.Right

                    .Format = "# ### ##0"
                    .Hidden = IIf(PO.ViewTurnoverAvgReference, False, True)

                End With

                With .Columns("TurnoverCurrent")
                    .Header.Caption = "Obrat (aktuální)"
                    .CellAppearance.TextHAlign = HAlign.Right

                    .Format = "# ### ##0"
                    .CellAppearance.FontData.Bold = DefaultableBoolean.[True]
                    .Hidden = IIf(PO.ViewTurnoverCurrent, False, True)

                End With

                With .Columns("TurnoverPercentChange")
                    .Header.Caption = "Nárust/pokles (%)"
                    .CellAppearance.TextHAlign = HAlign.Right

                    .Format = "#0.00"
                    .Hidden = IIf(PO.ViewTurnoverPercentChange, False, True)
                End With

                With .Columns("ChangeType")
                    .Header.Caption = "Změna"
                    .CellAppearance.TextHAlign = HAlign.Left
                    .Hidden = IIf(PO.ViewChangeType, False, True)
                End With

                With .Columns("SaleRepresentant")
                    .Header.Caption = "Obchodník"

                    .Hidden = IIf(PO.ViewSaleRepresentant, False, True)
                End With

                ' In the child band the margin, payment-day and efficiency columns only get their
                ' visibility set; captions and number formats are not assigned for them here.
                .Columns("CustomerPaymentDays").Hidden = IIf(PO.CustomerPaymentDays, False, True)
                .Columns("MarginCurrent").Hidden = IIf(PO.MarginCurrent, False, True)
                .Columns("MarginAvgReference").Hidden = IIf(PO.MarginAvgReference, False, True)
                .Columns("MarginCurrentPercent").Hidden = IIf(PO.MarginCurrentPercent, False, True)
                .Columns("Efficiency").Hidden = IIf(PO.Efficiency, False, True)

                e.Layout.Override.CellAppearance.FontData.SizeInPoints = PO.FontSize

            End With

        End If


    End Sub

    ''' <summary>
    ''' Raised for every row of every band, region and customer rows alike, since both tables carry
    ''' IDChangeType and StateImg.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeRow(ByVal sender As Object, ByVal e As InitializeRowEventArgs) Handles IxleZaGrid1.InitializeRow
        Dim v As Integer
        ' The three shared appearances are created on the first row and reused afterwards; the
        ' Exists checks stop the same name from being added again on later rows or rebinds.
        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("StateUp") Then
            Dim appearance1 As New Infragistics.Win.Appearance("StateUp")
            appearance1.Image = My.Resources.Resources.TrendUp16
            IxleZaGrid1.DisplayLayout.Appearances.Add(appearance1)
        End If
        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("StateDown") Then
            Dim appearance2 As New Infragistics.Win.Appearance("StateDown")
            appearance2.Image = My.Resources.Resources.TrendDown16
            IxleZaGrid1.DisplayLayout.Appearances.Add(appearance2)
        End If
        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("StateSame") Then
            Dim appearance0 As New Infragistics.Win.Appearance("StateSame")
            appearance0.Image = My.Resources.Resources.TrendSame16
            IxleZaGrid1.DisplayLayout.Appearances.Add(appearance0)
        End If

        ' Appending "" turns a DBNull or Nothing cell into an empty string, which Val reads as 0,
        ' so a missing change type shows the StateSame icon.
        v = CInt(Val(e.Row.Cells("IDChangeType").Value & ""))

        ' 0 selects StateSame, 2 StateUp and 1 StateDown; any other value leaves the cell's
        ' appearance as it was.
        Select Case v
            Case 0
                e.Row.Cells("StateImg").Appearance = IxleZaGrid1.DisplayLayout.Appearances("StateSame")
            Case 2
                e.Row.Cells("StateImg").Appearance = IxleZaGrid1.DisplayLayout.Appearances("StateUp")
            Case 1
                e.Row.Cells("StateImg").Appearance = IxleZaGrid1.DisplayLayout.Appearances("StateDown")
        End Select


    End Sub

#Region "Pane options"
    ''' <summary>
    ''' Options object for this pane; its properties are read by DoWork and InitializeLayout and
    ''' persisted by OnLoadCustom and OnSaveCustom.
    ''' </summary>
    Private Class CC
        Inherits IDashboardPaneOptions
        Public Sub New(ByVal Pane As IDashboardPane)
            OwnerPane = Pane
        End Sub

        ''' <summary>
        ''' Each setting is read by a string key that must match the key OnSaveCustom writes; the
        ''' View properties are stored under keys without the View prefix.
        ''' </summary>
        Public Overrides Sub OnLoadCustom()
            Me.ReferenceMonths = Me.GetValueInteger("ReferenceMonths", 6)
            Me.ViewTurnoverAvgReference = GetValueBoolean("TurnoverAvgReference", True)
            Me.ViewTurnoverCurrent = GetValueBoolean("TurnoverCurrent", True)
            Me.ViewTurnoverPercentChange = GetValueBoolean("TurnoverPercentChange", True)
            Me.ViewChangeType = GetValueBoolean("ChangeType", True)
            Me.ViewSaleRepresentant = GetValueBoolean("SaleRepresentant", True)

            Me.CustomerPaymentDays = GetValueBoolean("CustomerPaymentDays", True)

            Me.MarginCurrent = GetValueBoolean("MarginCurrent", False)
            Me.MarginAvgReference = GetValueBoolean("MarginAvgReference", False)
            Me.MarginCurrentPercent = GetValueBoolean("MarginCurrentPercent", False)
            Me.Efficiency = GetValueBoolean("Efficiency", False)

            Me.GroupByRegion = GetValueBoolean("GroupByRegion", False)

            Me.MinPercentChange = GetValueInteger("MinPercentChange", 15)
            Me.MinReferenceTurnover = GetValueInteger("MinReferenceTurnover", 100)
            ' FilterChangeType is read and saved as an integer although the property is typed
            ' TurnoverWatcher.ProgressType, relying on the conversion between integer and enum.
            Me.FilterChangeType = GetValueInteger("FilterChangeType", 0)
            Me.ExcludeEmptyMonths = GetValueBoolean("ExcludeEmptyMonths", False)

            Me.FontSize = GetValueInteger("FontSize", 10)

        End Sub

        ''' <summary>
        ''' Writes the same keys, in the same types, that OnLoadCustom reads, so adding a setting
        ''' means changing both methods.
        ''' </summary>
        Public Overrides Sub OnSaveCustom()
            Me.SaveValueInteger("ReferenceMonths", Me.ReferenceMonths)
            Me.SaveValueBoolean("TurnoverAvgReference", Me.ViewTurnoverAvgReference)
            Me.SaveValueBoolean("TurnoverCurrent", Me.ViewTurnoverCurrent)
            Me.SaveValueBoolean("TurnoverPercentChange", Me.ViewTurnoverPercentChange)
            Me.SaveValueBoolean("ChangeType", Me.ViewChangeType)
            Me.SaveValueBoolean("SaleRepresentant", Me.ViewSaleRepresentant)

            Me.SaveValueBoolean("CustomerPaymentDays", Me.CustomerPaymentDays)

            Me.SaveValueBoolean("MarginCurrent", Me.MarginCurrent)
            Me.SaveValueBoolean("MarginAvgReference", Me.MarginAvgReference)
            Me.SaveValueBoolean("MarginCurrentPercent", Me.MarginCurrentPercent)
            Me.SaveValueBoolean("Efficiency", Me.Efficiency)

            Me.SaveValueBoolean("GroupByRegion", Me.GroupByRegion)

            Me.SaveValueInteger("MinPercentChange", Me.MinPercentChange)
            Me.SaveValueInteger("MinReferenceTurnover", Me.MinReferenceTurnover)
            Me.SaveValueInteger("FilterChangeType", Me.FilterChangeType)
            Me.SaveValueBoolean("ExcludeEmptyMonths", Me.ExcludeEmptyMonths)

            Me.SaveValueInteger("FontSize", Me.FontSize)

        End Sub


        ''' <summary>
        ''' Number of months that form the reference period; DoWork passes it to the turnover query.
        ''' </summary>
        <DisplayName(""), CategoryAttribute("Period selection"), Description("")> _
        Public Property ReferenceMonths As Int32 = 6


        ''' <summary>
        ''' Column-visibility switch: InitializeLayout shows the column when it is True; the
        ''' properties below up to Efficiency follow the same rule.
        ''' </summary>
        <DisplayName(""), CategoryAttribute("Columns"), Description("")> _
        Public Property ViewTurnoverAvgReference As Boolean = False


        <DisplayName(""), CategoryAttribute("Columns"), Description("")> _
        Public Property ViewTurnoverCurrent As Boolean = False

        <DisplayName(""), CategoryAttribute("Columns"), Description("")> _
        Public Property ViewTurnoverPercentChange As Boolean = False
        <DisplayName(""), CategoryAttribute("Columns"), Description("")> _
        Public Property ViewChangeType As Boolean = False
        <DisplayName(""), CategoryAttribute("Columns"), Description("")> _
        Public Property ViewSaleRepresentant As Boolean = False


        <DisplayName(""), CategoryAttribute("Columns"), Description("")> _
        Public Property CustomerPaymentDays As Boolean = False


        <DisplayName(""), CategoryAttribute("Columns"), Description("")> _
        Public Property MarginCurrent As Boolean = False
        <DisplayName(""), CategoryAttribute("Columns"), Description("")> _
        Public Property MarginAvgReference As Boolean = False
        <DisplayName(""), CategoryAttribute("Columns"), Description("")> _
        Public Property MarginCurrentPercent As Boolean = False

        <DisplayName(""), CategoryAttribute("Columns"), Description("")> _
        Public Property Efficiency As Boolean = False


        ''' <summary>
        ''' When True, DoWork returns the two-table DataSet instead of the flat customer table,
        ''' which switches InitializeLayout to its two-band branch.
        ''' </summary>
        <DisplayName("Seskupit podle kraje"), CategoryAttribute("Columns"), Description("Seskupní podle kraje")> _
        Public Property GroupByRegion As Boolean = False

        ''' <summary>
        ''' This threshold, MinReferenceTurnover, FilterChangeType and ExcludeEmptyMonths are passed
        ''' straight to GetCustomerTurnoverProgressByBranch.
        ''' </summary>
        <DisplayName(""), CategoryAttribute("Data"), Description("Minimální nárust/pokles obratu pro zobrazení ve výběru")> _
        Public Property MinPercentChange As Int32 = 1


        <DisplayName(""), CategoryAttribute("Data"), Description("Minimální průměrný obrat v referenčním období")> _
        Public Property MinReferenceTurnover As Int32 = 0


        <DisplayName(""), CategoryAttribute("Data"), Description("Sledovaný typ změny (nárus/pokles/obojí)")> _
        Public Property FilterChangeType As TurnoverWatcher.ProgressType = 0

        <DisplayName(""), CategoryAttribute("Data"), Description("Vynechat při výpočtu referenčního obratu prázdné měsíce (bez obratu)")> _
        Public Property ExcludeEmptyMonths As Boolean = False


        ''' <summary>
        ''' Applied as the cell font size in points across all grid bands.
        ''' </summary>
        <DisplayName(""), CategoryAttribute("Layout"), Description("Velikost písma")> _
        Public Property FontSize As Int32 = 10

    End Class

    ''' <summary>
    ''' Each read constructs a new CC bound to this pane; no instance is kept in a field.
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
    ''' Shortcut used throughout the pane; because it goes through PaneOptions, every PO access
    ''' yields a fresh CC, so a single layout pass creates many option objects.
    ''' </summary>
    Private ReadOnly Property PO() As CC
        Get
            Return PaneOptions
        End Get
    End Property

#End Region

End Class
