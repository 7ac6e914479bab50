' Shows a dashboard grid of customers whose turnover rose or fell against a reference period,
' either as one flat list or nested under per-region rows. InitPane starts a BackgroundWorker
' whose DoWork calls TurnoverWatcher.GetCustomerTurnoverProgress with the pane options, copies
' each customer and region result into DataTables, and returns either the flat customer table or a
' region/customer DataSet. RunWorkerCompleted binds that result to the grid. The grid's
' InitializeLayout then captions, formats and hides columns by the options, and InitializeRow puts
' a trend icon into each row's StateImg cell from IDChangeType. The nested CC class holds the
' options and loads and saves them under string keys, and every read of PO builds a new CC through
' PaneOptions.
Imports Core.NETCore.BI
Imports Core.NETCore.BI.TurnoverWatcher
Imports Ixleza.Controls
Imports Core.NETCore.UI

''' <summary>
''' Dashboard pane that overrides the IDashboardPane members for grid access, refresh and options,
''' and drives its data load through the bg worker below.
''' </summary>
Public Class DB_FIN_HlidaniObratuZakazniku
    Inherits IDashboardPane

    ''' <summary>
    ''' Exposes the designer grid to the base pane; InitializeLayout also goes through this property
    ''' when it adds summary rows.
    ''' </summary>
    Public Overrides ReadOnly Property DataGrid As Core.IxleZaGrid
        Get
            Return IxleZaGrid1
        End Get
    End Property
    ''' <summary>
    ''' Refresh just reruns InitPane, so a refresh requested while a load is still running is
    ''' ignored by the IsBusy guard there.
    ''' </summary>
    Public Overrides Sub RefreshPane()
        InitPane()
    End Sub

    ''' <summary>
    ''' Always true, telling the host that RefreshPane can be used on this pane.
    ''' </summary>
    Public Overrides ReadOnly Property SupportRefresh As Boolean
        Get
            Return True
        End Get
    End Property


    ''' <summary>
    ''' Single worker per pane; its DoWork builds the data off the UI thread and RunWorkerCompleted
    ''' binds it on completion, so only one load can be in flight at a time.
    ''' </summary>
    Private WithEvents bg As New System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Starts a load only when the worker is idle, because calling RunWorkerAsync on a busy
    ''' BackgroundWorker throws; a second call during a load does nothing and raises no second
    ''' OnLoadStart.
    ''' </summary>
    Public Overrides Sub InitPane()
        If Not bg.IsBusy Then
            bg.RunWorkerAsync()
            ' Paired with RaiseOnLoadEnd in the Finally of bg_RunWorkerCompleted, so each start
            ' signal raised here is matched by exactly one end signal.
            RaiseOnLoadStart()
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread and builds the grid data; whatever it assigns to e.Result, or any
    ''' exception it throws, reaches bg_RunWorkerCompleted.
    ''' </summary>
    Private Sub bg_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        ' Region-level table: only the columns a region row can fill, with no customer IDs, City,
        ' margin or payment columns, which is why the grouped layout checks for City before
        ' touching it.
        Dim dtRegions As New DataTable
        dtRegions.Columns.Add("IDChangeType", GetType(Integer))
        dtRegions.Columns.Add("StateImg")
        dtRegions.Columns.Add("RegionName")
        dtRegions.Columns.Add("TurnoverAvgReference", GetType(Decimal))
        dtRegions.Columns.Add("TurnoverCurrent", GetType(Decimal))
        dtRegions.Columns.Add("TurnoverPercentChange", GetType(Decimal))
        dtRegions.Columns.Add("ChangeType")

        ' Customer-level table; StateImg is left empty here in both tables and filled per row by
        ' IxleZaGrid1_InitializeRow, which reads IDChangeType.
        Dim dt As New DataTable
        dt.Columns.Add("ID", GetType(Integer))
        dt.Columns.Add("IDBranch", GetType(Integer))
        dt.Columns.Add("IDSaleRepresentant", GetType(Integer))
        dt.Columns.Add("IDChangeType", GetType(Integer))
        dt.Columns.Add("StateImg")
        dt.Columns.Add("CustomerName")
        dt.Columns.Add("City")
        dt.Columns.Add("RegionName")
        dt.Columns.Add("TurnoverAvgReference", GetType(Decimal))
        dt.Columns.Add("TurnoverCurrent", GetType(Decimal))
        dt.Columns.Add("TurnoverPercentChange", GetType(Decimal))
        dt.Columns.Add("CustomerPaymentDays", GetType(Integer))
        dt.Columns.Add("MarginCurrent", GetType(Decimal))
        dt.Columns.Add("MarginAvgReference", GetType(Decimal))
        dt.Columns.Add("MarginCurrentPercent", GetType(Decimal))
        dt.Columns.Add("Efficiency", GetType(Decimal))
        dt.Columns.Add("ChangeType")
        dt.Columns.Add("SaleRepresentant")

        Dim dtRow As DataRow
        ' Every filter the watcher uses comes from the options: the change type to watch, the
        ' reference month count, the minimum percent change, the minimum reference turnover and
        ' whether empty months are skipped.
        Dim wat As TurnoverWatch = TurnoverWatcher.GetCustomerTurnoverProgress(PO.FilterChangeType, PO.ReferenceMonths, PO.MinPercentChange, PO.MinReferenceTurnover, PO.ExcludeEmptyMonths)

        ' One grid row per entry in wat.Items, in the order the collection enumerates them.
        For Each ti As TurnoverWatchInfo In wat.Items.Values
            dtRow = dt.Rows.Add()
            dtRow("ID") = ti.IDCustomer
            dtRow("IDBranch") = ti.IDBranch
            dtRow("IDSaleRepresentant") = ti.IDSaleRepresentant
            dtRow("IDChangeType") = ti.ChangeType
            dtRow("CustomerName") = ti.CustomerName
            dtRow("City") = ti.CustomerCity
            dtRow("RegionName") = ti.CustomerRegion
            dtRow("TurnoverAvgReference") = ti.TurnoverAvgReference
            dtRow("TurnoverCurrent") = ti.TurnoverCurrent
            dtRow("TurnoverPercentChange") = ti.TurnoverPercentChange
            ' A ChangeType matching none of the three cases leaves the ChangeType text cell
            ' DBNull, while IDChangeType still keeps the raw value for the icon lookup.
            Select Case ti.ChangeType
                Case ProgressChangeType.Ascending
                    dtRow("ChangeType") = TSaver.LoadObject(Me, "ProgressChangeType.Ascending", "Nárust")
                Case ProgressChangeType.Descending
                    dtRow("ChangeType") = TSaver.LoadObject(Me, "ProgressChangeType.Descending", "Pokles")
                Case ProgressChangeType.none
                    dtRow("ChangeType") = TSaver.LoadObject(Me, "ProgressChangeType.none", "beze změny")
            End Select
            dtRow("SaleRepresentant") = ti.SaleRepresentant

            dtRow("CustomerPaymentDays") = ti.CustomerPaymentDays
            'MarginCurrent
            dtRow("MarginCurrent") = ti.MarginCurrent
            'MarginAvgReference
            dtRow("MarginAvgReference") = ti.MarginAvgReference
            'MarginCurrentPercent
            Dim marginperc As Double = 0
            ' Margin percent is margin over current turnover times 100, e.g. MarginCurrent 300 and
            ' TurnoverCurrent 2000 give 15; zero or negative turnover keeps it at 0 instead of
            ' dividing.
            If ti.TurnoverCurrent > 0 Then
                marginperc = 100 * ti.MarginCurrent / ti.TurnoverCurrent
            End If
            dtRow("MarginCurrentPercent") = marginperc
            ' Efficiency is payment days per margin percent, e.g. 30 days at 15 % gives 2.00; a
            ' zero or negative margin percent, which also covers the zero-turnover case above,
            ' leaves the cell DBNull so no division by zero or negative ratio is stored.
            If marginperc > 0 Then
                dtRow("Efficiency") = ti.CustomerPaymentDays / marginperc
            Else
                dtRow("Efficiency") = DBNull.Value
            End If

        Next

        ' Region rows come from wat.Regions and reuse TurnoverWatchInfo, of which only the region
        ' name, turnover figures and change type are copied.
        For Each ti As TurnoverWatchInfo In wat.Regions.Values

            ' Region rows are built on every load even when GroupByRegion is off; in the flat case
            ' the region table is then simply not returned.
            dtRow = dtRegions.Rows.Add()
            dtRow("IDChangeType") = ti.ChangeType
            dtRow("RegionName") = ti.CustomerRegion
            dtRow("TurnoverAvgReference") = ti.TurnoverAvgReference
            dtRow("TurnoverCurrent") = ti.TurnoverCurrent
            dtRow("TurnoverPercentChange") = ti.TurnoverPercentChange
            ' Same ChangeType text mapping as the customer loop, so both bands show the same
            ' labels for the same change type.
            Select Case ti.ChangeType
                Case ProgressChangeType.Ascending
                    dtRow("ChangeType") = TSaver.LoadObject(Me, "ProgressChangeType.Ascending", "Nárust")
                Case ProgressChangeType.Descending
                    dtRow("ChangeType") = TSaver.LoadObject(Me, "ProgressChangeType.Descending", "Pokles")
                Case ProgressChangeType.none
                    dtRow("ChangeType") = TSaver.LoadObject(Me, "ProgressChangeType.none", "beze změny")
            End Select

        Next

        ' The shape of the result decides the grid's bands: a flat table gives one band, the
        ' DataSet gives regions as band 0 and customers as band 1. InitializeLayout sets up the
        ' bands from the band count of the bound data.
        If PO.GroupByRegion = False Then
            ' A single DataTable gives the grid one band, which sends InitializeLayout into its
            ' flat branch.
            e.Result = dt

        Else
            ' The regions table must be added first so it is Tables(0), the parent band 0, and the
            ' customers Tables(1), the child band 1.
            Dim ds As New DataSet
            ds.Tables.Add(dtRegions)
            ds.Tables.Add(dt)
            ' The relation links customers to regions by RegionName; with the default constraints,
            ' region names must be unique and every non-null customer RegionName must exist among
            ' the region rows, or Relations.Add throws and the error surfaces in
            ' bg_RunWorkerCompleted.
            ds.Relations.Add(ds.Tables(0).Columns("RegionName"), ds.Tables(1).Columns("RegionName"))

            e.Result = ds

        End If


    End Sub

    ''' <summary>
    ''' Runs back on the UI thread once DoWork finishes, whether it succeeded or threw.
    ''' </summary>
    Private Sub bg_RunWorkerCompleted(sender As System.Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        Try
            ' Reading e.Result throws when DoWork raised an exception, so a failed load goes to
            ' ErrorHandler instead of binding; a successful bind triggers the grid's
            ' InitializeLayout and InitializeRow handlers.
            IxleZaGrid1.DataSource = e.Result
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' In Finally so the host always gets the end-of-load signal, even when binding or the
            ' work failed.
            RaiseOnLoadEnd()
        End Try
    End Sub

    ''' <summary>
    ''' Configures the grid whenever a data source is bound; the branch is chosen by band count, one
    ''' band for the flat table and two for the region DataSet.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        ' Columns are resized to fill the grid width; the StateImg column is excluded by its
        ' locked width and AutoSizeMode None.
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        ' Fewer than two bands means the flat customer table, so every customer column, including
        ' the ID columns, exists in band 0.
        If e.Layout.Bands.Count < 2 Then

            With e.Layout.Bands(0)
                .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .ColHeaderLines = 1
                .Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
                .Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
                .Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None
                .Override.GroupBySummaryValueAppearance.ForeColor = System.Drawing.Color.SteelBlue
                .Override.GroupBySummaryValueAppearance.BorderColor = System.Drawing.Color.Transparent
                ' Summaries are shown in group-by rows, which is where the sums and average added
                ' below appear when the user groups the flat list.
                .Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows

                ' Key columns stay in the data for identification but are never shown.
                .Columns("ID").Hidden = True
                .Columns("IDBranch").Hidden = True
                .Columns("IDSaleRepresentant").Hidden = True
                .Columns("IDChangeType").Hidden = True

                ' Fixed 25-pixel icon column; width, min, max and lock are all set so neither
                ' autofit nor the user can resize it.
                With .Columns("StateImg")
                    .Header.Caption = ""
                    .Width = 25
                    .MinWidth = 25
                    .MaxWidth = 25
                    .LockedWidth = True
                    .AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
                    .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                End With

                With .Columns("CustomerName")
                    .Header.Caption = "Odběratel"
                End With

                With .Columns("RegionName")
                    .Header.Caption = "Kraj"
                End With

                With .Columns("City")
                    .Header.Caption = "Město"
                End With

                'TurnoverAvgReference
                With .Columns("TurnoverAvgReference")
                    .Header.Caption = "Obrat (průměr)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0"
                    ' Each View option maps to Hidden by inversion: the column shows only when its
                    ' option is True, and the same pattern is used for every optional column
                    ' below.
                    .Hidden = IIf(PO.ViewTurnoverAvgReference = True, False, True)

                    ' Adds a sum over the key of the column in this With block; these summaries
                    ' are added only in the flat branch.
                    DataGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Key, Core.IxleZaGrid.SummaryField.SummaryFormat.Number)

                End With

                'TurnoverCurrent
                With .Columns("TurnoverCurrent")
                    .Header.Caption = "Obrat (aktuální)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0"
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    .Hidden = IIf(PO.ViewTurnoverCurrent = True, False, True)
                    DataGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Key, Core.IxleZaGrid.SummaryField.SummaryFormat.Number)
                End With

                'TurnoverPercentChange
                With .Columns("TurnoverPercentChange")
                    .Header.Caption = "Nárust/pokles (%)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "#0.00"
                    .Hidden = IIf(PO.ViewTurnoverPercentChange = True, False, True)
                    ' The percent change is averaged rather than summed, since a sum of
                    ' percentages has no meaning here, e.g. rows of 10 and 30 summarize to 20.00.
                    DataGrid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Average, .Key, Core.IxleZaGrid.SummaryField.SummaryFormat.Number)
                End With

                'ChangeType
                With .Columns("ChangeType")
                    .Header.Caption = "Změna"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                    .Hidden = IIf(PO.ViewChangeType = True, False, True)
                End With

                'SaleRepresentant
                With .Columns("SaleRepresentant")
                    .Header.Caption = "Obchodník"
                    .Hidden = IIf(PO.ViewSaleRepresentant = True, False, True)
                End With


                'CustomerPaymentDays
                With .Columns("CustomerPaymentDays")
                    .Header.Caption = "Splatnost"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "#0"
                    .Hidden = IIf(PO.CustomerPaymentDays = True, False, True)
                End With

                'MarginCurrent
                With .Columns("MarginCurrent")
                    .Header.Caption = "Marže"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0"
                    .Hidden = IIf(PO.MarginCurrent = True, False, True)

                End With

                'MarginAvgReference
                With .Columns("MarginAvgReference")
                    .Header.Caption = "Marže (ref)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0"
                    .Hidden = IIf(PO.MarginAvgReference = True, False, True)

                End With

                'MarginCurrentPercent
                With .Columns("MarginCurrentPercent")
                    .Header.Caption = "Marže (%)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "#0.00"
                    .Hidden = IIf(PO.MarginCurrentPercent = True, False, True)

                End With

                'Efficiency
                With .Columns("Efficiency")
                    .Header.Caption = "Koeficient"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "#0.00"
                    .Hidden = IIf(PO.Efficiency = True, False, True)

                End With

                ' Set on the layout-wide Override, not the band, so the font size applies to every
                ' band.
                e.Layout.Override.CellAppearance.FontData.SizeInPoints = PO.FontSize
            End With
        Else
            ' Band 0 of the DataSet holds region rows, which have no ID, IDBranch or
            ' IDSaleRepresentant columns, so only IDChangeType is hidden.
            With e.Layout.Bands(0)
                .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .ColHeaderLines = 1
                .Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
                .Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
                .Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None

                ' Kept in the band but hidden because InitializeRow reads it to choose the
                ' StateImg icon.
                .Columns("IDChangeType").Hidden = True

                With .Columns("StateImg")
                    .Header.Caption = ""
                    .Width = 25
                    .MinWidth = 25
                    .MaxWidth = 25
                    .LockedWidth = True
                    .AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
                    .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                End With

                ' The region table has no City column, so the Exists guard is what keeps this
                ' branch from failing on band 0.
                If .Columns.Exists("City") Then
                    With .Columns("City")
                        .Header.Caption = "Město"
                    End With
                End If

                With .Columns("RegionName")
                    .Header.Caption = "Kraj"
                End With


                'TurnoverAvgReference
                With .Columns("TurnoverAvgReference")
                    .Header.Caption = "Obrat (průměr)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0"
                    .Hidden = IIf(PO.ViewTurnoverAvgReference = True, False, True)

                End With

                'TurnoverCurrent
                With .Columns("TurnoverCurrent")
                    .Header.Caption = "Obrat (aktuální)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0"
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    .Hidden = IIf(PO.ViewTurnoverCurrent = True, False, True)
                End With

                'TurnoverPercentChange
                With .Columns("TurnoverPercentChange")
                    .Header.Caption = "Nárust/pokles (%)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "#0.00"
                    .Hidden = IIf(PO.ViewTurnoverPercentChange = True, False, True)
                End With

                'ChangeType
                With .Columns("ChangeType")
                    .Header.Caption = "Změna"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                    .Hidden = IIf(PO.ViewChangeType = True, False, True)
                End With
                ' Font size is set on the layout-wide Override and again after band 1, both with
                ' the same value.
                e.Layout.Override.CellAppearance.FontData.SizeInPoints = PO.FontSize

            End With

            ' Band 1 holds the customer rows; its payment-days, margin and efficiency columns follow
            ' their options as in the flat layout.
            With e.Layout.Bands(1)
                .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .ColHeaderLines = 1
                .Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
                .Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
                .Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None

                ' Band 1 has the full customer column set, so its ID columns exist and are hidden
                ' as in the flat layout; no summaries are added in the grouped layout.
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
                    .AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
                    .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                End With

                With .Columns("CustomerName")
                    .Header.Caption = "Odběratel"
                End With

                With .Columns("City")
                    .Header.Caption = "Město"
                End With

                With .Columns("RegionName")
                    .Header.Caption = "Kraj"
                End With


                'TurnoverAvgReference
                With .Columns("TurnoverAvgReference")
                    .Header.Caption = "Obrat (průměr)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0"
                    .Hidden = IIf(PO.ViewTurnoverAvgReference = True, False, True)

                End With

                'TurnoverCurrent
                With .Columns("TurnoverCurrent")
                    .Header.Caption = "Obrat (aktuální)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0"
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    .Hidden = IIf(PO.ViewTurnoverCurrent = True, False, True)
                End With

                'TurnoverPercentChange
                With .Columns("TurnoverPercentChange")
                    .Header.Caption = "Nárust/pokles (%)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "#0.00"
                    .Hidden = IIf(PO.ViewTurnoverPercentChange = True, False, True)
                End With

                'ChangeType
                With .Columns("ChangeType")
                    .Header.Caption = "Změna"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                    .Hidden = IIf(PO.ViewChangeType = True, False, True)
                End With

                'SaleRepresentant
                With .Columns("SaleRepresentant")
                    .Header.Caption = "Obchodník"
                    .Hidden = IIf(PO.ViewSaleRepresentant = True, False, True)
                End With

                ' These columns only get their visibility here; their captions and formats are not
                ' set in the grouped layout.
                .Columns("CustomerPaymentDays").Hidden = IIf(PO.CustomerPaymentDays = True, False, True)
                .Columns("MarginCurrent").Hidden = IIf(PO.MarginCurrent = True, False, True)
                .Columns("MarginAvgReference").Hidden = IIf(PO.MarginAvgReference = True, False, True)
                .Columns("MarginCurrentPercent").Hidden = IIf(PO.MarginCurrentPercent = True, False, True)
                .Columns("Efficiency").Hidden = IIf(PO.Efficiency = True, False, True)
                ' Repeats the layout-wide font size assignment already made after band 0.
                e.Layout.Override.CellAppearance.FontData.SizeInPoints = PO.FontSize

            End With

        End If

    End Sub
    ''' <summary>
    ''' Fires for each bound row in both bands, since region and customer tables both carry
    ''' IDChangeType and StateImg.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles IxleZaGrid1.InitializeRow
        ' The three trend appearances are created lazily on the first row and then reused; the
        ' Exists checks stop later rows from adding a duplicate key.
        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("StateUp") Then
            Dim apr As New Infragistics.Win.Appearance("StateUp")
            apr.Image = My.Resources.TrendUp16
            IxleZaGrid1.DisplayLayout.Appearances.Add(apr)
        End If

        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("StateDown") Then
            Dim apr As New Infragistics.Win.Appearance("StateDown")
            apr.Image = My.Resources.TrendDown16
            IxleZaGrid1.DisplayLayout.Appearances.Add(apr)
        End If

        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("StateSame") Then
            Dim apr As New Infragistics.Win.Appearance("StateSame")
            apr.Image = My.Resources.TrendSame16
            IxleZaGrid1.DisplayLayout.Appearances.Add(apr)
        End If

        ' Appending an empty string turns DBNull into "", and Val then yields 0, so a missing
        ' IDChangeType is matched as 0; a value matching no case leaves the cell without an icon.
        Select Case CInt(Val(e.Row.Cells("IDChangeType").Value & ""))
            Case ProgressChangeType.none
                e.Row.Cells("StateImg").Appearance = IxleZaGrid1.DisplayLayout.Appearances("StateSame")
            Case ProgressChangeType.Ascending
                e.Row.Cells("StateImg").Appearance = IxleZaGrid1.DisplayLayout.Appearances("StateUp")
            Case ProgressChangeType.Descending
                e.Row.Cells("StateImg").Appearance = IxleZaGrid1.DisplayLayout.Appearances("StateDown")
        End Select


    End Sub

    ''' <summary>
    ''' Options object for this pane: the properties hold settings, OnLoadCustom fills them from
    ''' storage and OnSaveCustom writes them back under the same keys.
    ''' </summary>
    Private Class CC
        Inherits IDashboardPaneOptions

        ''' <summary>
        ''' Links the options to their pane through OwnerPane so the base options class knows which
        ''' pane they belong to.
        ''' </summary>
        Public Sub New(ByVal Pane As IDashboardPane)
            MyBase.New()
            OwnerPane = Pane
        End Sub

        ''' <summary>
        ''' Reads each setting with its fallback value; the key strings must match those in
        ''' OnSaveCustom or a saved value is not read back.
        ''' </summary>
        Public Overrides Sub OnLoadCustom()
            ' View column flags are stored under the column names without the View prefix, e.g.
            ' ViewTurnoverCurrent under the key TurnoverCurrent.
            ReferenceMonths = GetValueInteger("ReferenceMonths", 6)
            ViewTurnoverAvgReference = GetValueBoolean("TurnoverAvgReference", True)
            ViewTurnoverCurrent = GetValueBoolean("TurnoverCurrent", True)
            ViewTurnoverPercentChange = GetValueBoolean("TurnoverPercentChange", True)
            ViewChangeType = GetValueBoolean("ChangeType", True)
            ViewSaleRepresentant = GetValueBoolean("SaleRepresentant", True)

            CustomerPaymentDays = GetValueBoolean("CustomerPaymentDays", True)
            MarginCurrent = GetValueBoolean("MarginCurrent", False)
            MarginAvgReference = GetValueBoolean("MarginAvgReference", False)
            MarginCurrentPercent = GetValueBoolean("MarginCurrentPercent", False)
            Efficiency = GetValueBoolean("Efficiency", False)


            ' Decides the shape of the data returned by DoWork and so which InitializeLayout
            ' branch runs.
            GroupByRegion = GetValueBoolean("GroupByRegion", False)


            ' These four settings are passed unchanged to GetCustomerTurnoverProgress in DoWork.
            MinPercentChange = GetValueInteger("MinPercentChange", 15)
            MinReferenceTurnover = GetValueInteger("MinReferenceTurnover", 100)
            FilterChangeType = GetValueInteger("FilterChangeType", 0)
            ExcludeEmptyMonths = GetValueBoolean("ExcludeEmptyMonths", False)

            FontSize = GetValueInteger("FontSize", 10)

        End Sub

        ''' <summary>
        ''' Writes every setting read by OnLoadCustom, with integers and booleans through the
        ''' matching typed save calls.
        ''' </summary>
        Public Overrides Sub OnSaveCustom()
            SaveValueInteger("ReferenceMonths", ReferenceMonths)
            ' Stored without the View prefix, matching the key read in OnLoadCustom.
            SaveValueBoolean("TurnoverAvgReference", ViewTurnoverAvgReference)
            SaveValueBoolean("TurnoverCurrent", ViewTurnoverCurrent)
            SaveValueBoolean("TurnoverPercentChange", ViewTurnoverPercentChange)
            SaveValueBoolean("ChangeType", ViewChangeType)
            SaveValueBoolean("SaleRepresentant", ViewSaleRepresentant)
            'Margin
            SaveValueBoolean("CustomerPaymentDays", CustomerPaymentDays)
            SaveValueBoolean("MarginCurrent", MarginCurrent)
            SaveValueBoolean("MarginAvgReference", MarginAvgReference)
            SaveValueBoolean("MarginCurrentPercent", MarginCurrentPercent)
            SaveValueBoolean("Efficiency", Efficiency)

            SaveValueBoolean("GroupByRegion", GroupByRegion)

            SaveValueInteger("MinPercentChange", MinPercentChange)
            SaveValueInteger("MinReferenceTurnover", MinReferenceTurnover)
            SaveValueInteger("FilterChangeType", FilterChangeType)
            SaveValueBoolean("ExcludeEmptyMonths", ExcludeEmptyMonths)

            SaveValueInteger("FontSize", FontSize)

        End Sub


        ''' <summary>
        ''' Number of months passed to the watcher as the reference period for the average turnover.
        ''' </summary>
        <System.ComponentModel.Category("Period selection")> _
        <System.ComponentModel.Description("")> _
        <System.ComponentModel.DisplayName("")> _
        Public Property ReferenceMonths As Integer = 6



        ''' <summary>
        ''' Column flags in the Columns category each control the Hidden state of the column of the
        ''' same name in InitializeLayout.
        ''' </summary>
        <System.ComponentModel.Category("Columns")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        Public Property ViewTurnoverAvgReference As Boolean = False

        <System.ComponentModel.Category("Columns")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        Public Property ViewTurnoverCurrent As Boolean = False


        <System.ComponentModel.Category("Columns")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        Public Property ViewTurnoverPercentChange As Boolean = False

        <System.ComponentModel.Category("Columns")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        Public Property ViewChangeType As Boolean = False

        <System.ComponentModel.Category("Columns")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        Public Property ViewSaleRepresentant As Boolean = False

        '------ Marže
        <System.ComponentModel.Category("Columns")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        Public Property CustomerPaymentDays As Boolean = False

        <System.ComponentModel.Category("Columns")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        Public Property MarginCurrent As Boolean = False

        <System.ComponentModel.Category("Columns")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        Public Property MarginAvgReference As Boolean = False

        <System.ComponentModel.Category("Columns")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        Public Property MarginCurrentPercent As Boolean = False

        <System.ComponentModel.Category("Columns")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        Public Property Efficiency As Boolean = False

        ''' <summary>
        ''' When True, DoWork returns the two-table DataSet and the grid shows customers nested
        ''' under their regions.
        ''' </summary>
        <System.ComponentModel.Category("Columns")> _
        <System.ComponentModel.DisplayName("Seskupit podle kraje")> _
        <System.ComponentModel.Description("Seskupní podle kraje")> _
        Public Property GroupByRegion As Boolean = False


        ''' <summary>
        ''' Data category settings filter which customers the watcher returns, not how they are
        ''' shown.
        ''' </summary>
        <System.ComponentModel.Category("Data")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("Minimální nárust/pokles obratu pro zobrazení ve výběru")> _
        Public Property MinPercentChange As Integer = 1

        <System.ComponentModel.Category("Data")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("Minimální průměrný obrat v referenčním období")> _
        Public Property MinReferenceTurnover As Integer = 0

        ''' <summary>
        ''' Loaded with GetValueInteger and saved with SaveValueInteger, so it is stored as its
        ''' integer value.
        ''' </summary>
        <System.ComponentModel.Category("Data")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("Sledovaný typ změny (nárus/pokles/obojí)")> _
        Public Property FilterChangeType As TurnoverWatcher.ProgressType = ProgressType.nonde

        <System.ComponentModel.Category("Data")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("Vynechat při výpočtu referenčního obratu prázdné měsíce (bez obratu)")> _
        Public Property ExcludeEmptyMonths As Boolean = False

        ''' <summary>
        ''' Applied to the cell font of the whole grid layout in InitializeLayout.
        ''' </summary>
        <System.ComponentModel.Category("Layout")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("Velikost písma")> _
        Public Property FontSize As Integer = 10

    End Class

    ''' <summary>
    ''' Returns a new CC on every read; no instance is cached in this class.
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

    ''' <summary>
    ''' Every use of PO in DoWork and InitializeLayout goes through PaneOptions, so each read works
    ''' on a freshly built CC.
    ''' </summary>
    Private ReadOnly Property PO As CC
        Get
            Return PaneOptions
        End Get
    End Property
End Class
