' Loads per-customer and per-region turnover statistics on a background worker and shows them in
' the pane's grid, either as one flat customer list or as regions with their customers nested
' beneath. InitPane starts bg. bg_DoWork builds both tables from the result of
' GetCustomerTurnoverProgressBySalesman and returns a DataTable or a related DataSet.
' bg_RunWorkerCompleted binds that result to the grid, which fires InitializeLayout to style one
' or two bands and then InitializeRow to set each row's trend icon. Every setting, from query
' filters to column visibility and font size, is read through PO, the nested CC options class.
Imports Core.NETCore.BI.TurnoverWatcher
Imports System.ComponentModel

Public Class DB_FIN_HlidaniObratuZakazniku_Obchodnik

    ''' <summary>
    ''' Shared by InitPane and the two handlers; its IsBusy flag keeps at most one load running at a
    ''' time.
    ''' </summary>
    Private WithEvents bg As New BackgroundWorker
    ''' <summary>
    ''' A refresh reloads everything, so it goes through the same busy check as the first load.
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
            Return Me.IxleZaGrid1
        End Get
    End Property
    ''' <summary>
    ''' A call made while a load is still running is dropped, not queued, so that load's result is
    ''' what ends up on screen.
    ''' </summary>
    Public Overrides Sub InitPane()
        If Not bg.IsBusy Then
            bg.RunWorkerAsync()
            ' Pairs with RaiseOnLoadEnd in the Finally of bg_RunWorkerCompleted, which runs
            ' whether binding succeeds or fails.
            RaiseOnLoadStart()
        End If
    End Sub
    ''' <summary>
    ''' Runs on the worker thread and only builds data, touching no control; the grid is bound later
    ''' in RunWorkerCompleted. Reads PO here, so the options in force when the worker starts decide
    ''' both the query filters and the result shape.
    ''' </summary>
    Private Sub bg_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        ' Region table: one row per entry of progress.Regions, and the parent side of the relation
        ' when grouping by region. StateImg stays empty; it only carries the icon set in
        ' InitializeRow.
        Dim dt1 As New DataTable
        dt1.Columns.Add("IDChangeType", GetType(Integer))
        dt1.Columns.Add("StateImg")
        dt1.Columns.Add("RegionName")
        dt1.Columns.Add("TurnoverAvgReference", GetType(Decimal))
        dt1.Columns.Add("TurnoverCurrent", GetType(Decimal))
        dt1.Columns.Add("TurnoverPercentChange", GetType(Decimal))
        dt1.Columns.Add("ChangeType")

        ' Customer table: one row per entry of progress.Items. Its column names must match those
        ' used in InitializeLayout, because a missing column name there makes the Columns lookup
        ' fail.
        Dim dt As New DataTable
        dt.Columns.Add("ID", GetType(Integer))
        dt.Columns.Add("IDBranch", GetType(Integer))
        dt.Columns.Add("IDSaleRepresentant", GetType(Integer))
        dt.Columns.Add("IDChangeType", GetType(Integer))
        dt.Columns.Add("StateImg")
        dt.Columns.Add("CustomerName")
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

        Dim row As DataRow
        ' Filters and the reference period all come from the options, and the current user's ID is
        ' passed along. Both tables are built from this one result object.
        Dim progress = Core.NETCore.BI.TurnoverWatcher.GetCustomerTurnoverProgressBySalesman(PO.FilterChangeType, PO.ReferenceMonths, PO.MinPercentChange, PO.MinReferenceTurnover, PO.ExcludeEmptyMonths, Core.CurrentConnection.mdCurrent.User.ID)
        ' Rows appear in the order the Items collection enumerates its values, until the user
        ' sorts the grid.
        For Each prg As TurnoverWatchInfo In progress.Items.Values
            row = dt.Rows.Add()

            row("ID") = prg.IDCustomer
            row("IDBranch") = prg.IDBranch
            row("IDSaleRepresentant") = prg.IDSaleRepresentant
            row("IDChangeType") = prg.ChangeType
            row("CustomerName") = prg.CustomerName
            row("RegionName") = prg.CustomerRegion
            row("TurnoverAvgReference") = prg.TurnoverAvgReference
            row("TurnoverCurrent") = prg.TurnoverCurrent
            row("TurnoverPercentChange") = prg.TurnoverPercentChange
            ' Turns the change type into display text through TSaver, passing a key and a Czech
            ' text. A value outside these three cases leaves ChangeType as DBNull, while
            ' IDChangeType still keeps the raw value.
            Select Case prg.ChangeType
                Case ProgressChangeType.Ascending
                    row("ChangeType") = Ixleza.Controls.TSaver.LoadObject(Me, "ProgressChangeType.Ascending", "Nárust")
                Case ProgressChangeType.Descending
                    row("ChangeType") = Ixleza.Controls.TSaver.LoadObject(Me, "ProgressChangeType.Descending", "Pokles")
                Case ProgressChangeType.none
                    row("ChangeType") = Ixleza.Controls.TSaver.LoadObject(Me, "ProgressChangeType.none", "beze změny")
            End Select
            row("SaleRepresentant") = prg.SaleRepresentant
            row("CustomerPaymentDays") = prg.CustomerPaymentDays
            row("MarginCurrent") = prg.MarginCurrent
            row("MarginAvgReference") = prg.MarginAvgReference
            ' Current margin as a percentage of current turnover. Example: margin 15 000 on
            ' turnover 100 000 gives 100 × 15 000 / 100 000 = 15.
            Dim marginPercent As Double = 0
            ' Guards against dividing by zero. Zero or negative turnover leaves the percentage at
            ' 0, and that 0 in turn sends Efficiency to DBNull below.
            If prg.TurnoverCurrent > 0 Then
                marginPercent = 100 * prg.MarginCurrent / prg.TurnoverCurrent
            End If
            row("MarginCurrentPercent") = marginPercent
            ' Efficiency is payment days per margin percent. Example: 30 days at 15 % gives 30 /
            ' 15 = 2. It is computed only for a positive percentage, so a zero or negative margin
            ' leaves the cell empty instead of dividing by zero or producing a negative ratio.
            If marginPercent > 0 Then
                row("Efficiency") = prg.CustomerPaymentDays / marginPercent
            Else
                row("Efficiency") = DBNull.Value
            End If
        Next
        ' Region rows take only the change type, region name and turnover figures, so the region
        ' band has none of the customer, salesman, payment or margin columns.
        For Each prg As TurnoverWatchInfo In progress.Regions.Values
            row = dt1.Rows.Add()

            row("IDChangeType") = prg.ChangeType
            row("RegionName") = prg.CustomerRegion
            row("TurnoverAvgReference") = prg.TurnoverAvgReference
            row("TurnoverCurrent") = prg.TurnoverCurrent
            row("TurnoverPercentChange") = prg.TurnoverPercentChange
            Select Case prg.ChangeType
                Case ProgressChangeType.Ascending
                    row("ChangeType") = Ixleza.Controls.TSaver.LoadObject(Me, "ProgressChangeType.Ascending", "Nárust")
                Case ProgressChangeType.Descending
                    row("ChangeType") = Ixleza.Controls.TSaver.LoadObject(Me, "ProgressChangeType.Descending", "Pokles")
                Case ProgressChangeType.none
                    row("ChangeType") = Ixleza.Controls.TSaver.LoadObject(Me, "ProgressChangeType.none", "beze změny")
            End Select
        Next
        ' Both tables are always filled. The region table is used only when grouping by region.
        ' InitializeLayout picks its layout from the bands of the shape returned here.
        If PO.GroupByRegion = False Then
            ' A single DataTable gives the grid one band, which InitializeLayout detects by its
            ' band count.
            e.Result = dt
        Else
            ' Order matters: the region table is added first, so it becomes Tables(0) and band 0,
            ' and the customers become band 1.
            Dim ds As New DataSet
            ds.Tables.Add(dt1)
            ds.Tables.Add(dt)
            ' Links regions to customers by RegionName. With its default constraints this Add
            ' needs unique region names in the region table and a matching region for every
            ' customer, or it throws. That exception ends the worker with an error, which surfaces
            ' in bg_RunWorkerCompleted.
            ds.Relations.Add(ds.Tables(0).Columns("RegionName"), ds.Tables(1).Columns("RegionName"))
            e.Result = ds
        End If
    End Sub

    ''' <summary>
    ''' Runs after DoWork ends, on the thread that started the worker, so the grid can be touched
    ''' here.
    ''' </summary>
    Private Sub bg_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        Try
            ' If DoWork threw, reading e.Result rethrows that error. The Catch then reports it and
            ' the grid keeps its previous data. Binding a new source fires InitializeLayout and
            ' then InitializeRow for each row.
            IxleZaGrid1.DataSource = e.Result
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Always ends the load notification begun in InitPane, even after a failure.
            RaiseOnLoadEnd()
        End Try
    End Sub

    ''' <summary>
    ''' Styles the grid for whichever shape DoWork returned: one band for the flat customer table,
    ''' two bands for regions with customers. Every column named here must exist in that band's
    ''' table.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        ' Columns share the grid width, except StateImg, whose width is locked below.
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        If e.Layout.Bands.Count < 2 Then
            With e.Layout.Bands(0)
                .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .ColHeaderLines = 1
                .Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
                .Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
                .Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None

                ' Key columns stay bound, so other code can read them from the row, but they are
                ' never shown.
                .Columns("ID").Hidden = True
                .Columns("IDBranch").Hidden = True
                .Columns("IDSaleRepresentant").Hidden = True
                .Columns("IDChangeType").Hidden = True

                ' A fixed 25-pixel column that holds no value, only the trend image InitializeRow
                ' assigns to its cell appearance.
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
                With .Columns("TurnoverAvgReference")
                    .Header.Caption = "Obrat (průměr)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    ' Whole numbers with spaces between digit groups; percentages below use two
                    ' decimals.
                    .Format = "# ### ##0"
                    ' Each optional column is hidden unless its option is True. The same pattern
                    ' repeats for every optional column in both layouts.
                    .Hidden = IIf(PO.ViewTurnoverAvgReference, False, True)
                End With
                With .Columns("TurnoverCurrent")
                    .Header.Caption = "Obrat (aktuální)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0"
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    .Hidden = IIf(PO.ViewTurnoverCurrent, False, True)
                End With
                With .Columns("TurnoverPercentChange")
                    .Header.Caption = "Nárust/pokles (%)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "#0.00"
                    .Hidden = IIf(PO.ViewTurnoverPercentChange, False, True)
                End With
                With .Columns("ChangeType")
                    .Header.Caption = "Změna"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                    .Hidden = IIf(PO.ViewChangeType, False, True)
                End With
                With .Columns("SaleRepresentant")
                    .Header.Caption = "Obchodník"
                    .Hidden = IIf(PO.ViewSaleRepresentant, False, True)
                End With
                With .Columns("CustomerPaymentDays")
                    .Header.Caption = "Splatnost"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "#0"
                    .Hidden = IIf(PO.CustomerPaymentDays, False, True)
                End With
                With .Columns("MarginCurrent")
                    .Header.Caption = "Marže"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0"
                    .Hidden = IIf(PO.MarginCurrent, False, True)
                End With
                With .Columns("MarginAvgReference")
                    .Header.Caption = "Marže (ref)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0"
                    .Hidden = IIf(PO.MarginAvgReference, False, True)
                End With
                With .Columns("MarginCurrentPercent")
                    .Header.Caption = "Marže (%)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "#0.00"
                    .Hidden = IIf(PO.MarginCurrentPercent, False, True)
                End With
                With .Columns("Efficiency")
                    .Header.Caption = "Koeficient"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "#0.00"
                    .Hidden = IIf(PO.Efficiency, False, True)
                End With

                ' Set on the whole layout, not on this band, so it applies to every band.
                e.Layout.Override.CellAppearance.FontData.SizeInPoints = PO.FontSize

            End With
        Else

            ' Grouped layout: band 0 is the region table, which has only the change type, region
            ' name, turnover and StateImg columns, so only those are styled here.
            With e.Layout.Bands(0)
                .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .ColHeaderLines = 1
                .Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
                .Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
                .Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None

                ' The region table has no ID columns, so only the change type key is hidden.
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
                With .Columns("RegionName")
                    .Header.Caption = "Kraj"
                End With
                With .Columns("TurnoverAvgReference")
                    .Header.Caption = "Obrat (průměr)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0"
                    .Hidden = IIf(PO.ViewTurnoverAvgReference, False, True)
                End With
                With .Columns("TurnoverCurrent")
                    .Header.Caption = "Obrat (aktuální)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0"
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    .Hidden = IIf(PO.ViewTurnoverCurrent, False, True)
                End With
                With .Columns("TurnoverPercentChange")
                    .Header.Caption = "Nárust/pokles (%)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "#0.00"
                    .Hidden = IIf(PO.ViewTurnoverPercentChange, False, True)
                End With
                With .Columns("ChangeType")
                    .Header.Caption = "Změna"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                    .Hidden = IIf(PO.ViewChangeType, False, True)
                End With

                e.Layout.Override.CellAppearance.FontData.SizeInPoints = PO.FontSize
            End With
            ' Band 1 is the customer table under each region. In this layout the payment, margin
            ' and efficiency columns get only their visibility settings.
            With e.Layout.Bands(1)
                .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .ColHeaderLines = 1
                .Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
                .Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
                .Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None

                ' The customer band keeps its own RegionName column, which repeats the parent
                ' region's name.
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
                With .Columns("RegionName")
                    .Header.Caption = "Kraj"
                End With
                With .Columns("TurnoverAvgReference")
                    .Header.Caption = "Obrat (průměr)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0"
                    .Hidden = IIf(PO.ViewTurnoverAvgReference, False, True)
                End With
                With .Columns("TurnoverCurrent")
                    .Header.Caption = "Obrat (aktuální)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0"
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    .Hidden = IIf(PO.ViewTurnoverCurrent, False, True)
                End With
                With .Columns("TurnoverPercentChange")
                    .Header.Caption = "Nárust/pokles (%)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "#0.00"
                    .Hidden = IIf(PO.ViewTurnoverPercentChange, False, True)
                End With
                With .Columns("ChangeType")
                    .Header.Caption = "Změna"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                    .Hidden = IIf(PO.ViewChangeType, False, True)
                End With
                With .Columns("SaleRepresentant")
                    .Header.Caption = "Obchodník"
                    .Hidden = IIf(PO.ViewSaleRepresentant, False, True)
                End With
                ' These columns keep the grid's default captions and formats in the grouped view,
                ' while the flat view sets both.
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
    ''' Runs for each bound row in either band; both tables have IDChangeType and StateImg, so
    ''' region rows and customer rows both get an icon.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles IxleZaGrid1.InitializeRow
        ' The three icon appearances are created once, on the first row, and stay in the layout's
        ' Appearances collection for later rows and reloads.
        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("StateUp") Then
            Dim stuf As New Infragistics.Win.Appearance("StateUp")
            stuf.Image = My.Resources.TrendUp16
            IxleZaGrid1.DisplayLayout.Appearances.Add(stuf)
        End If
        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("StateDown") Then
            Dim stuf As New Infragistics.Win.Appearance("StateDown")
            stuf.Image = My.Resources.TrendDown16
            IxleZaGrid1.DisplayLayout.Appearances.Add(stuf)
        End If
        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("StateSame") Then
            Dim stuf As New Infragistics.Win.Appearance("StateSame")
            stuf.Image = My.Resources.TrendSame16
            IxleZaGrid1.DisplayLayout.Appearances.Add(stuf)
        End If
        ' Appending "" turns DBNull into an empty string, which Val reads as 0, so a missing
        ' change type shows the "same" icon. Values 0, 2 and 1 map to same, up and down; any other
        ' value leaves the cell without an image.
        Select Case CInt(Val(e.Row.Cells("IDChangeType").Value & ""))
            Case 0
                e.Row.Cells("StateImg").Appearance = IxleZaGrid1.DisplayLayout.Appearances("StateSame")
            Case 2
                e.Row.Cells("StateImg").Appearance = IxleZaGrid1.DisplayLayout.Appearances("StateUp")
            Case 1
                e.Row.Cells("StateImg").Appearance = IxleZaGrid1.DisplayLayout.Appearances("StateDown")
        End Select
    End Sub


#Region "Options"
    ''' <summary>
    ''' Every read builds a new CC bound to this pane; nothing in this class keeps an instance.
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
    ''' Typed shortcut to the options. The conversion works because PaneOptions returns a CC, and
    ''' each use of PO creates that object anew.
    ''' </summary>
    Private ReadOnly Property PO As CC
        Get
            Return PaneOptions
        End Get
    End Property
    ''' <summary>
    ''' Holds the pane's settings: query filters, column visibility, grouping and font size. They
    ''' are persisted one by one under string keys.
    ''' </summary>
    Private Class CC
        Inherits IDashboardPaneOptions
        Public Sub New(Pane As IDashboardPane)
            OwnerPane = Pane
        End Sub
        ''' <summary>
        ''' Each value is read under the same key that OnSaveCustom writes, so a key must change in
        ''' both methods at once. The visibility options are read under the column names without the
        ''' View prefix.
        ''' </summary>
        Public Overrides Sub OnLoadCustom()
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
            GroupByRegion = GetValueBoolean("GroupByRegion", False)
            MinPercentChange = GetValueInteger("MinPercentChange", 15)
            MinReferenceTurnover = GetValueInteger("MinReferenceTurnover", 100)
            FilterChangeType = GetValueInteger("FilterChangeType", ProgressType.All)
            ExcludeEmptyMonths = GetValueBoolean("ExcludeEmptyMonths", False)
            FontSize = GetValueInteger("FontSize", 10)
        End Sub
        ''' <summary>
        ''' Mirrors OnLoadCustom key for key; a setting saved here under a key the loader does not
        ''' read is lost on the next load.
        ''' </summary>
        Public Overrides Sub OnSaveCustom()
            SaveValueInteger("ReferenceMonths", ReferenceMonths)
            SaveValueBoolean("TurnoverAvgReference", ViewTurnoverAvgReference)
            SaveValueBoolean("TurnoverCurrent", ViewTurnoverCurrent)
            SaveValueBoolean("TurnoverPercentChange", ViewTurnoverPercentChange)
            SaveValueBoolean("ChangeType", ViewChangeType)
            SaveValueBoolean("SaleRepresentant", ViewSaleRepresentant)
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
        ''' Passed as the reference-period argument of GetCustomerTurnoverProgressBySalesman.
        ''' </summary>
        <System.ComponentModel.Category("Period selection")> _
        <Description("")> _
        <DisplayName("")> _
        Public Property ReferenceMonths As Integer = 6
        <System.ComponentModel.Category("Columns")> _
        <Description("")> _
        <DisplayName("")> _
        Public Property ViewTurnoverAvgReference As Boolean = False
        <System.ComponentModel.Category("Columns")> _
        <Description("")> _
        <DisplayName("")> _
        Public Property ViewTurnoverCurrent As Boolean = False
        <System.ComponentModel.Category("Columns")> _
        <Description("")> _
        <DisplayName("")> _
        Public Property ViewTurnoverPercentChange As Boolean = False
        <System.ComponentModel.Category("Columns")> _
        <Description("")> _
        <DisplayName("")> _
        Public Property ViewChangeType As Boolean = False
        <System.ComponentModel.Category("Columns")> _
        <Description("")> _
        <DisplayName("")> _
        Public Property ViewSaleRepresentant As Boolean = False
        <System.ComponentModel.Category("Columns")> _
        <Description("")> _
        <DisplayName("")> _
        Public Property CustomerPaymentDays As Boolean = False
        <System.ComponentModel.Category("Columns")> _
        <Description("")> _
        <DisplayName("")> _
        Public Property MarginCurrent As Boolean = False
        <System.ComponentModel.Category("Columns")> _
        <Description("")> _
        <DisplayName("")> _
        Public Property MarginAvgReference As Boolean = False
        <System.ComponentModel.Category("Columns")> _
        <Description("")> _
        <DisplayName("")> _
        Public Property MarginCurrentPercent As Boolean = False
        <System.ComponentModel.Category("Columns")> _
        <Description("")> _
        <DisplayName("")> _
        Public Property Efficiency As Boolean = False
        <System.ComponentModel.Category("Columns")> _
        <Description("Seskupní podle kraje")> _
        <DisplayName("Seskupit podle kraje")> _
        Public Property GroupByRegion As Boolean = False
        ''' <summary>
        ''' Passed to GetCustomerTurnoverProgressBySalesman as the minimum percentage change.
        ''' </summary>
        <System.ComponentModel.Category("Data")> _
        <Description("Minimální nárust/pokles obratu pro zobrazení ve výběru")> _
        <DisplayName("")> _
        Public Property MinPercentChange As Integer = 1
        <System.ComponentModel.Category("Data")> _
        <Description("Minimální průměrný obrat v referenčním období")> _
        <DisplayName("")> _
        Public Property MinReferenceTurnover As Integer = 0
        ''' <summary>
        ''' Selects which change types GetCustomerTurnoverProgressBySalesman returns. Stored as an
        ''' integer by OnSaveCustom and read back as an integer by OnLoadCustom.
        ''' </summary>
        <System.ComponentModel.Category("Data")> _
        <Description("Sledovaný typ změny (nárus/pokles/obojí)")> _
        <DisplayName("")> _
        Public Property FilterChangeType As ProgressType = ProgressType.All
        <System.ComponentModel.Category("Data")> _
        <Description("Vynechat při výpočtu referenčního obratu prázdné měsíce (bez obratu)")> _
        <DisplayName("")> _
        Public Property ExcludeEmptyMonths As Boolean = False
        <System.ComponentModel.Category("Layout")> _
        <Description("Velikost písma")> _
        <DisplayName("")> _
        Public Property FontSize As Integer = 10

    End Class
#End Region

End Class
