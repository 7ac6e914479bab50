' Shows outstanding debts per branch in a grid pane, with one row per branch and sums for each
' amount column. InitPane starts a BackgroundWorker: its DoWork handler builds a DataTable from
' BI.CompanyDebtsInfo off the UI thread, and its RunWorkerCompleted handler binds that table back
' on the UI thread. Binding the grid raises InitializeLayout, which sets captions, formats,
' visibility and summaries from the pane options. The nested CC class holds those options and
' saves and loads them under fixed keys. Every read of the PO property returns the object that
' PaneOptions builds.
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports System.ComponentModel
Imports System.Drawing
Imports Infragistics.Win.UltraWinGrid
Imports System.Reflection
Imports Core.NETCore
Imports Core.NETCore.UI
Imports System.Windows.Forms
Imports Core

Public Class DB_FIN_Pohledavky_Celkove
	Inherits IDashboardPane
	Public Sub New()
		MyBase.New()
		
		' This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
    ''' <summary>
    ''' A refresh asked for while a load is still running is dropped, because InitPane does nothing
    ''' while the worker is busy.
    ''' </summary>
    Public Overrides Sub RefreshPane()
        InitPane()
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

    Private WithEvents bg As New BackgroundWorker
    ''' <summary>
    ''' The IsBusy check stops a second RunWorkerAsync call, which would throw while the worker
    ''' runs. RaiseOnLoadStart is matched by RaiseOnLoadEnd in the Finally of bg_RunWorkerCompleted.
    ''' </summary>
    Public Overrides Sub InitPane()
        If Not bg.IsBusy Then
            bg.RunWorkerAsync()
            RaiseOnLoadStart()
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread, so it only fills a new DataTable and hands it over through
    ''' e.Result. It never touches the grid.
    ''' </summary>
    Private Sub bg_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork

        Dim DT = New DataTable
        DT.Columns.Add("ID")
        DT.Columns.Add("Nazev")
        ' The Bonita column exists only when splitting by bonity. Code that reads that column must
        ' check the same option first.
        If PO.SplitByBonity Then DT.Columns.Add("Bonita")
        DT.Columns.Add("Pred", GetType(Decimal))
        DT.Columns.Add("Po", GetType(Decimal))
        DT.Columns.Add("Vydejky", GetType(Decimal))
        DT.Columns.Add("Celkem", GetType(Decimal))

        Dim R As DataRow
        ' The SplitByBonity flag goes into the query, so each entry in DI may stand for a branch,
        ' or a branch and bonity pair.
        Dim DI = BI.CompanyDebtsInfo.DebtsByBranch(PO.SplitByBonity)
        For Each U In DI.Values
            ' Skips branches whose three amounts add up to zero, so that empty rows don't clutter
            ' the grid. The test is on the sum, so amounts that cancel out are skipped too: for
            ' example 500, -500 and 0.
            If (U.DebtsBefore + U.DebtsAfter + U.DebtsWOInvoice) = 0 Then Continue For
            R = DT.Rows.Add
            R("ID") = U.BranchID
            R("Nazev") = U.BranchName
            If PO.SplitByBonity Then R("Bonita") = U.Bonity
            R("Pred") = U.DebtsBefore
            R("Po") = U.DebtsAfter
            R("Vydejky") = U.DebtsWOInvoice
            ' Celkem is the sum of the three amounts. For example, 1000 + 250 + 50 gives 1300.
            ' This matches the value tested above, so every row that is kept has a non-zero
            ' Celkem.
            R("Celkem") = U.DebtsBefore + U.DebtsAfter + U.DebtsWOInvoice

        Next
        e.Result = DT

    End Sub

    ''' <summary>
    ''' Runs on the UI thread once DoWork has finished. If DoWork threw, reading e.Result throws a
    ''' TargetInvocationException, which goes to the Catch. The Finally still ends the load state
    ''' either way.
    ''' </summary>
    Private Sub bg_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        Try
            ' Setting DataSource raises InitializeLayout, so the column setup below it runs before
            ' the grouping here is applied.
            IxleZaGrid1.DataSource = e.Result
            ' Grouping needs the Bonita column, which exists only when SplitByBonity was also on
            ' while the table was built. So both options are checked before that column is read.
            If PO.SplitByBonity And PO.GroupByBonity Then
                IxleZaGrid1.DisplayLayout.Override.GroupByRowInitialExpansionState = GroupByRowInitialExpansionState.Expanded
                IxleZaGrid1.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
                IxleZaGrid1.DisplayLayout.GroupByBox.Hidden = True
                ' The arguments after the column are descending = False and groupBy = True. This
                ' groups the rows by bonity in ascending order, while the group-by box above stays
                ' hidden.
                IxleZaGrid1.DisplayLayout.Bands(0).SortedColumns.Add(IxleZaGrid1.DisplayLayout.Bands(0).Columns("Bonita"), False, True)
            End If

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)

        Finally
            RaiseOnLoadEnd()
        End Try

    End Sub


    ''' <summary>
    ''' The back colour from the GroupRowColor option is applied to each group row as it is created.
    ''' It sits on top of the band-level group row appearance set in InitializeLayout.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeGroupByRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeGroupByRowEventArgs) Handles IxleZaGrid1.InitializeGroupByRow
        e.Row.Appearance.BackColor = PO.GroupRowColor
    End Sub

    ''' <summary>
    ''' Runs when the table is bound. Every column read here except Bonita is always added in
    ''' bg_DoWork, so these lookups match the table.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout

        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
        With e.Layout.Bands(0)

            .Override.GroupByRowAppearance.BackColor = Color.FromArgb(245, 245, 245)
            .Override.GroupByRowAppearance.ForeColor = Color.Black
            .Override.SelectTypeGroupByRow = SelectType.None
            .Override.GroupByRowAppearance.BackGradientStyle = GradientStyle.None
            .Override.GroupByRowAppearance.BorderColor = Color.Transparent

            .IndentationGroupByRow = 0

            .Override.GroupBySummaryValueAppearance.ForeColor = System.Drawing.Color.SteelBlue
            .Override.GroupBySummaryValueAppearance.BorderColor = System.Drawing.Color.Transparent
            ' The column sums added below appear in the group rows, so each bonity group shows its
            ' own totals.
            .Override.SummaryDisplayArea = SummaryDisplayAreas.InGroupByRows
            .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            .ColHeaderLines = 1
            .Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            .Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
            .Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None

            .Columns("ID").Hidden = True

            With .Columns("Nazev")
                .Header.Caption = "Středisko"
                .Width = 120
            End With
            With .Columns("Pred")
                .Header.Caption = "Před splatností"
                .CellAppearance.TextHAlign = HAlign.Right
                ' A custom numeric format with no decimal places and space-separated groups. For
                ' example, 1234567 is shown as 1 234 567.
                .Format = "# ### ##0"
                ' The column is hidden when its option is off. Its sum summary is still added.
                .Hidden = IIf(PO.ViewBefore, False, True)
                ' DataGrid returns IxleZaGrid1, so this adds a Sum summary for this column's key
                ' to the same grid.
                DataGrid.SummariesAdd(SummaryType.Sum, .Key, IxleZaGrid.SummaryField.SummaryFormat.SecondType)

            End With
            With .Columns("Po")
                .Header.Caption = "Po splatnosti"
                .CellAppearance.TextHAlign = HAlign.Right
                .Format = "# ### ##0"
                .Hidden = IIf(PO.ViewAfter, False, True)
                DataGrid.SummariesAdd(SummaryType.Sum, .Key, IxleZaGrid.SummaryField.SummaryFormat.SecondType)

            End With
            With .Columns("Vydejky")
                .Header.Caption = "Výdejky (bez DPH)"
                .CellAppearance.TextHAlign = HAlign.Right
                .Format = "# ### ##0"
                .Hidden = IIf(PO.ViewDeliveryNotes, False, True)
                DataGrid.SummariesAdd(SummaryType.Sum, .Key, IxleZaGrid.SummaryField.SummaryFormat.SecondType)

            End With
            With .Columns("Celkem")
                .Header.Caption = "Celkem"
                .CellAppearance.TextHAlign = HAlign.Right
                .Format = "# ### ##0"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Hidden = IIf(PO.ViewTotal, False, True)
                DataGrid.SummariesAdd(SummaryType.Sum, .Key, IxleZaGrid.SummaryField.SummaryFormat.SecondType)

            End With
        End With
        ' FontSize is applied to every cell in the layout, not only the band set up above.
        e.Layout.Override.CellAppearance.FontData.SizeInPoints = PO.FontSize
    End Sub

    ''' <summary>
    ''' Builds a new CC tied to this pane on each read, and PO reads through here.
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

    Private ReadOnly Property PO() As CC
        Get
            Return CType(PaneOptions, CC)
        End Get
    End Property

    ''' <summary>
    ''' Holds the pane's display options. The same keys are used in OnLoadCustom and OnSaveCustom,
    ''' so renaming a key in one place only would stop that setting from being restored.
    ''' </summary>
    Private Class CC
        Inherits IDashboardPaneOptions
        Public Sub New(ByVal Pane As IDashboardPane)
            MyBase.New()
            OwnerPane = Pane
        End Sub
        Public Overrides Sub OnLoadCustom()
            ' The second argument is the value used when nothing has been saved. All four amount
            ' columns are shown by default, while splitting and grouping are off.
            ViewBefore = GetValueBoolean("ViewBefore", True)
            ViewAfter = GetValueBoolean("ViewAfter", True)
            ViewDeliveryNotes = GetValueBoolean("ViewDeliveryNotes", True)
            ViewTotal = GetValueBoolean("ViewTotal", True)
            SplitByBonity = GetValueBoolean("SplitByBonity", False)
            GroupByBonity = GetValueBoolean("GroupByBonity", False)
            FontSize = GetValueInteger("FontSize", 10)
            GroupRowColor = GetValueColor("GroupRowColor", Color.WhiteSmoke)
        End Sub

        Public Overrides Sub OnSaveCustom()
            SaveValueBoolean("ViewBefore", ViewBefore)
            SaveValueBoolean("ViewAfter", ViewAfter)
            SaveValueBoolean("ViewDeliveryNotes", ViewDeliveryNotes)
            SaveValueBoolean("ViewTotal", ViewTotal)
            SaveValueBoolean("SplitByBonity", SplitByBonity)
            SaveValueBoolean("GroupByBonity", GroupByBonity)
            SaveValueInteger("FontSize", FontSize)
            SaveValueColor("GroupRowColor", GroupRowColor)
        End Sub

        ''' <summary>
        ''' The attributes give the name and category shown when the options are edited. ViewBefore
        ''' controls whether the Pred column is hidden.
        ''' </summary>
        <DisplayName("Debts before payment date"), Description(""), CategoryAttribute("Columns")> _
        Public Property ViewBefore() As Boolean
            Get
                Return _ViewBefore
            End Get
            Set(ByVal value As Boolean)
                _ViewBefore = value
            End Set
        End Property
        Private _ViewBefore As Boolean

        <DisplayName("Debts after payment date"), Description(""), CategoryAttribute("Columns")> _
        Public Property ViewAfter() As Boolean
            Get
                Return _ViewAfter
            End Get
            Set(ByVal value As Boolean)
                _ViewAfter = value
            End Set
        End Property
        Private _ViewAfter As Boolean

        <DisplayName("Debts on delivery notes"), Description(""), CategoryAttribute("Columns")> _
        Public Property ViewDeliveryNotes() As Boolean
            Get
                Return _ViewDeliveryNotes
            End Get
            Set(ByVal value As Boolean)
                _ViewDeliveryNotes = value
            End Set
        End Property
        Private _ViewDeliveryNotes As Boolean

        <DisplayName("Debts total"), Description(""), CategoryAttribute("Columns")> _
        Public Property ViewTotal() As Boolean
            Get
                Return _ViewTotal
            End Get
            Set(ByVal value As Boolean)
                _ViewTotal = value
            End Set
        End Property
        Private _ViewTotal As Boolean
        ''' <summary>
        ''' Controls whether bg_DoWork adds and fills the Bonita column and asks for debts split by
        ''' bonity.
        ''' </summary>
        <DisplayName("Split by partner bonity"), Description(""), CategoryAttribute("Other")> _
        Public Property SplitByBonity() As Boolean
            Get
                Return _SplitByBonity
            End Get
            Set(ByVal value As Boolean)
                _SplitByBonity = value
            End Set
        End Property
        Private _SplitByBonity As Boolean
        ''' <summary>
        ''' GroupByBonity only has an effect when SplitByBonity is also set, as checked in
        ''' bg_RunWorkerCompleted.
        ''' </summary>
        <DisplayName("Group by partner bonity"), Description(""), CategoryAttribute("Other")> _
        Public Property GroupByBonity() As Boolean
            Get
                Return _GroupByBonity
            End Get
            Set(ByVal value As Boolean)
                _GroupByBonity = value
            End Set
        End Property
        Private _GroupByBonity As Boolean
        <DisplayName(""), Description(""), CategoryAttribute("Layout")> _
        Public Property FontSize() As Integer
            Get
                Return _FontSize
            End Get
            Set(ByVal value As Integer)
                _FontSize = value
            End Set
        End Property
        ''' <summary>
        ''' The start value of 10 matches the default that OnLoadCustom passes for the same key.
        ''' </summary>
        Private _FontSize As Integer = 10

        <DisplayName("GroupRowColor"), Description("GroupRowColor"), Category("Colors")> _
     Public Property GroupRowColor() As Color
            Get
                Return _GroupRowColor
            End Get
            Set(ByVal value As Color)
                _GroupRowColor = value
            End Set
        End Property
        ''' <summary>
        ''' The start value of WhiteSmoke matches the default that OnLoadCustom uses for
        ''' GroupRowColor.
        ''' </summary>
        Private _GroupRowColor As Color = Color.WhiteSmoke
    End Class

End Class
