' Shows the highest-turnover items of the current session's warehouse in a dashboard grid,
' together with each item's minimum quantity. InitPane starts a background worker, which builds a
' DataTable from the turnover query. The completion handler binds that table to the grid and
' refreshes the toolbar buttons. Column layout, row limit, period and visibility come from the
' nested options class CC, read through PO. Toolbar clicks and grid edits open a card or export
' the grid for the selected row's ID.
Imports Ixleza.Controls
Imports Core
Imports System.Reflection
Imports System.ComponentModel
Imports Core.CurrentConnection
Imports Core.NETCore.BI.CompanyWarehouseInfo


Public Class DB_WHS_HiTurnoverItemsWOMinimalState

    ''' <summary>
    ''' Refreshing goes through InitPane, so a refresh asked for while a load is still running is
    ''' dropped rather than queued.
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
    Private WithEvents bg As New BackgroundWorker
    Public Overrides Sub InitPane()
        ' RunWorkerAsync throws if the worker is already busy, so the guard is needed. Load-start
        ' is raised only when a run really begins, so each start pairs with the single load-end in
        ' the completion handler.
        If Not bg.IsBusy Then
            bg.RunWorkerAsync()
            RaiseOnLoadStart()
        End If
    End Sub

    ''' <summary>
    ''' Runs on a worker thread and never touches the grid; it only builds the table and hands it
    ''' back through e.Result. The numeric columns are typed Decimal so the grid's number formats
    ''' apply to them. The text columns keep the default type.
    ''' </summary>
    Private Sub bg_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        Dim dt As New DataTable
        Dim dr As DataRow
        dt.Columns.Add("ID")
        dt.Columns.Add("Kod")

        dt.Columns.Add("Vyrobce")
        dt.Columns.Add("Nazev")
        dt.Columns.Add("Pocet", GetType(Decimal))
        dt.Columns.Add("Mnozstvi", GetType(Decimal))
        dt.Columns.Add("Obrat", GetType(Decimal))
        dt.Columns.Add("Marze", GetType(Decimal))
        dt.Columns.Add("Minimum", GetType(Decimal))
        Dim l As New List(Of Int32)
        l.Add(mdCurrent.GetCurrentSessionInfo.IDSklad)
        ' Only the session's own warehouse ID goes into the list. The row limit falls back to 500
        ' when TOPSelection is not positive. For example, 0 or -5 gives 500, and 200 gives 200.
        For Each item In NETCore.BI.CompanyWarehouseInfo.TurnoverInfo(mdCurrent.GetCurrentSessionInfo, l, IIf(PO.TOPSelection > 0, PO.TOPSelection, 500), True, PO.MonthsBack).Values
            dr = dt.Rows.Add()
            dr("ID") = item.ID
            dr("Kod") = item.Code
            dr("Vyrobce") = item.Brand
            dr("Nazev") = item.Name
            dr("Pocet") = item.TurnoverUnique
            dr("Mnozstvi") = item.TurnoverQty
            dr("Obrat") = item.TurnoverValue
            dr("Marze") = item.TurnoverProfit
            dr("Minimum") = item.MinimumQty
        Next
        ' The table becomes e.Result, which the completion handler binds to the grid.
        e.Result = dt
    End Sub
    Private Sub bg_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        Try
            ' If DoWork threw, reading e.Result raises an exception instead of returning a table,
            ' and the Catch below reports it.
            IxleZaGrid1.DataSource = e.Result
            SetButtonLayout()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            ' Placed in Finally so load-end is raised after a failed load as well as a good one.
            RaiseOnLoadEnd()
        End Try
    End Sub
    ''' <summary>
    ''' The column keys used here must match the names added in bg_DoWork; a key that doesn't match
    ''' would fail when the layout is built.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        If PO.AutoFitColumns Then
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Else
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None
        End If
        With e.Layout.Bands(0)
            .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            .ColHeaderLines = 1
            .Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            .Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
            .Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None

            .Columns("ID").Hidden = True

            With .Columns("Kod")
                .Header.Caption = "Kat. číslo"
                .Width = 90
            End With

            With .Columns("Vyrobce")
                .Header.Caption = "Výrobce"
                .Width = 90
            End With

            With .Columns("Nazev")
                .Header.Caption = "Název"
                .Width = 90
            End With

            With .Columns("Pocet")
                .Header.Caption = "Pohyby"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                ' "#0" shows a whole number, so 12.6 is displayed as 13.
                .Format = "#0"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            End With
            With .Columns("Mnozstvi")
                .Header.Caption = "Množství (MJ)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "#0.00"
            End With
            With .Columns("Minimum")
                .Header.Caption = "Min (MJ)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "#0.00"
            End With
            With .Columns("Obrat")
                ' With ViewTurnover True the column is shown; with False it is hidden. The profit
                ' column below follows the same rule with ViewProfit.
                .Hidden = IIf(PO.ViewTurnover, False, True)
                .Header.Caption = "Obrat"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
            End With
            With .Columns("Marze")
                .Hidden = IIf(PO.ViewProfit, False, True)
                .Header.Caption = "Marže"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
            End With
            ' This is set on the layout-wide override, not on band 0, so the font size applies to
            ' all cells.
            e.Layout.Override.CellAppearance.FontData.SizeInPoints = PO.FontSize

        End With

    End Sub
    ''' <summary>
    ''' Editing a row opens the product card for the selected ID, the same action as the ProdKarta
    ''' tool.
    ''' </summary>
    Private Sub IxleZaGrid1_OnEdit() Handles IxleZaGrid1.OnEdit
        Core.NETCore.Produkty.Skupina.GetNew.Open(IxleZaGrid1.SelectedID)
    End Sub
    Public Overrides ReadOnly Property PaneOptions As IDashboardPaneOptions
        Get
            ' Each read builds a new CC bound to this pane, so PO returns a fresh options object
            ' every time it is used.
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
    ''' Holds the pane's settings. OnLoadCustom and OnSaveCustom read and write the same string
    ''' keys, so a rename must be made in both places.
    ''' </summary>
    Private Class CC
        Inherits IDashboardPaneOptions
        Sub New(ByVal Pane As IDashboardPane)
            OwnerPane = Pane
        End Sub
        Public Overrides Sub OnLoadCustom()
            ' The second arguments passed here (MonthsBack 6, TOPSelection 500, the booleans True)
            ' differ from the property initializers below (0, 100, False).
            MonthsBack = GetValueInteger("MonthsBack", 6)
            TOPSelection = GetValueInteger("TOPSelection", 500)
            ViewProfit = GetValueBoolean("ViewProfit", True)
            ViewTurnover = GetValueBoolean("ViewTurnover", True)
            AutoFitColumns = GetValueBoolean("AutoFitColumns", True)
            FontSize = GetValueInteger("FontSize", 10)
            ' The stored integer is assigned straight to the enum-typed property.
            ViewTurnoverBy = GetValueInteger("ViewTurnoverBy", 1)
        End Sub

        Public Overrides Sub OnSaveCustom()
            SaveValueInteger("MonthsBack", MonthsBack)
            SaveValueInteger("TOPSelection", TOPSelection)
            SaveValueBoolean("ViewProfit", ViewProfit)
            SaveValueBoolean("ViewTurnover", ViewTurnover)
            SaveValueBoolean("AutoFitColumns", AutoFitColumns)
            SaveValueInteger("FontSize", FontSize)
            SaveValueInteger("ViewTurnoverBy", ViewTurnoverBy)
        End Sub

        <Description("Počet měsíců za které má být proveden výpočet")> _
        <Category("Period selection")> _
        <DisplayName("Měsíce")> _
        Public Property MonthsBack As Integer = 0

        <Description("")> _
        <Category("Columns")> _
        <DisplayName("Zobrazit marži")> _
        Public Property ViewProfit As Boolean = False

        <Description("")> _
        <Category("Columns")> _
        <DisplayName("Zobrazit obrat")> _
        Public Property ViewTurnover As Boolean = False

        <Description("Automatická šířka sloupců")> _
        <Category("Columns")> _
        <DisplayName("Automatická šířka")> _
        Public Property AutoFitColumns As Boolean = False

        <Description("Zobrazit prvních X záznamů")> _
        <Category("Filter")> _
        <DisplayName("Zobrazit prvních")> _
        Public Property TOPSelection As Integer = 100

        <Description("")> _
        <Category("Data")> _
        <DisplayName("")> _
        Public Property ViewTurnoverBy As NETCore.BI.CompanyBussinesInfo.TurnoverTypes = NETCore.BI.CompanyBussinesInfo.TurnoverTypes.Quantity

        <Description("")> _
        <Category("Layout")> _
        <DisplayName("")> _
        Public Property FontSize As Integer = 10
    End Class
    ''' <summary>
    ''' The card tools act on the selected row's ID, and SetButtonLayout enables them only when
    ''' exactly one row is selected. Export works on the whole grid and is never disabled.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Global.Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "SkladKarta"
                Core.NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.Open(IxleZaGrid1.SelectedID, mdCurrent.GetCurrentSessionInfo.IDSklad)
            Case "ProdKarta"
                Core.NETCore.Produkty.Skupina.GetNew.Open(IxleZaGrid1.SelectedID)
            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(IxleZaGrid1)
        End Select
    End Sub
    Private Sub SetButtonLayout()
        Try
            ' Exactly one selected row enables both card buttons. Zero rows or three rows disable
            ' them.
            If IxleZaGrid1.Selected.Rows.Count = 1 Then

                UltraToolbarsManager1.Tools("SkladKarta").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("ProdKarta").SharedProps.Enabled = True

            Else

                UltraToolbarsManager1.Tools("SkladKarta").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("ProdKarta").SharedProps.Enabled = False

            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Re-checks the button state each time the selection changes. The completion handler does the
    ''' same after data is bound.
    ''' </summary>
    Private Sub IxleZaGrid1_OnSelectionChange() Handles IxleZaGrid1.OnSelectionChange
        SetButtonLayout()
    End Sub
End Class
