<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlSupplierStatsPriceTrend
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlSupplierStatsPriceTrend))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim Export1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Export2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PagingInfo2 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim Export3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Export4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim AreaChartAppearance1 As Infragistics.UltraChart.Resources.Appearance.AreaChartAppearance = New Infragistics.UltraChart.Resources.Appearance.AreaChartAppearance()
        Dim LineAppearance1 As Infragistics.UltraChart.Resources.Appearance.LineAppearance = New Infragistics.UltraChart.Resources.Appearance.LineAppearance()
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement2 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement3 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim GradientEffect1 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect()
        Dim apperaceSelectedTABF As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ITabControlItems1Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ITabControlItems1ClientAreaAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ITabControlItems1SelectedTabAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ITabControlItems1HeaderAreaAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnSummary = New System.Windows.Forms.Panel()
        Me.IxleZaGrid1 = New Core.IxleZaGrid()
        Me._pnSummary_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.IToolbar2 = New Ixleza.Controls.IToolbar()
        Me._pnSummary_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnSummary_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnSummary_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnRunNow = New Ixleza.Controls.IFormButton()
        Me.btnRefreshStat = New Ixleza.Controls.IFormButton()
        Me.btnSetSupplierStats = New Ixleza.Controls.IFormButton()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnDetails2 = New System.Windows.Forms.Panel()
        Me.IxleZaGrid2 = New Core.IxleZaGrid()
        Me._pnDetails2_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.IToolbar1 = New Ixleza.Controls.IToolbar()
        Me._pnDetails2_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnDetails2_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnDetails2_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnTrend = New System.Windows.Forms.Panel()
        Me.UC1 = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ITabControlItems1 = New Ixleza.Controls.ITabControlItems()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.pnSummary.SuspendLayout()
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IToolbar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.pnDetails2.SuspendLayout()
        CType(Me.IxleZaGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IToolbar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.pnTrend.SuspendLayout()
        CType(Me.UC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.ITabControlItems1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ITabControlItems1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.pnSummary)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(0, 29)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(769, 434)
        '
        'pnSummary
        '
        Me.pnSummary.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnSummary.Controls.Add(Me.IxleZaGrid1)
        Me.pnSummary.Controls.Add(Me._pnSummary_Toolbars_Dock_Area_Left)
        Me.pnSummary.Controls.Add(Me._pnSummary_Toolbars_Dock_Area_Right)
        Me.pnSummary.Controls.Add(Me._pnSummary_Toolbars_Dock_Area_Bottom)
        Me.pnSummary.Controls.Add(Me._pnSummary_Toolbars_Dock_Area_Top)
        Me.pnSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnSummary.Location = New System.Drawing.Point(0, 0)
        Me.pnSummary.Name = "pnSummary"
        Me.pnSummary.Size = New System.Drawing.Size(769, 434)
        Me.pnSummary.TabIndex = 1
        '
        'IxleZaGrid1
        '
        Me.IxleZaGrid1.AddButtonText = "Nová položka"
        Me.IxleZaGrid1.ApprovingAutoCheck = False
        Me.IxleZaGrid1.ApprovingFieldDocument = ""
        Me.IxleZaGrid1.ApprovingFieldIndicator = ""
        Me.IxleZaGrid1.ApprovingVisibleFields = CType(resources.GetObject("IxleZaGrid1.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.IxleZaGrid1.AutoTranslate = True
        Me.IxleZaGrid1.CommandTimeout = 600000
        Me.IxleZaGrid1.DefaultPageSize = 10000
        Me.IxleZaGrid1.DisplayLayout.Override.CellPadding = 1
        Me.IxleZaGrid1.DisplayLayout.Override.CellSpacing = 0
        Me.IxleZaGrid1.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
        Me.IxleZaGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IxleZaGrid1.HoldSelection = True
        Me.IxleZaGrid1.iAdapter1 = Nothing
        Me.IxleZaGrid1.iAdapter2 = Nothing
        Me.IxleZaGrid1.iChildColumn = ""
        Me.IxleZaGrid1.iDataSet = Nothing
        Me.IxleZaGrid1.iParentColumn = ""
        Me.IxleZaGrid1.iQryLevel1 = ""
        Me.IxleZaGrid1.iQryLevel2 = ""
        Me.IxleZaGrid1.IsSuspended = False
        Me.IxleZaGrid1.Location = New System.Drawing.Point(0, 25)
        Me.IxleZaGrid1.Name = "IxleZaGrid1"
        Me.IxleZaGrid1.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.IxleZaGrid1.Pager = PagingInfo1
        Me.IxleZaGrid1.PagerEnabled = False
        Me.IxleZaGrid1.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Reset
        Me.IxleZaGrid1.RowIndicatorCondition_Black = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Blue = -1
        Me.IxleZaGrid1.RowIndicatorCondition_BlueDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_BlueLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Gray = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GrayDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GrayLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Green = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GreenLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Red = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedCrimson = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_White = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Yelow = -1
        Me.IxleZaGrid1.RowIndicatorCondition_YelowDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_YelowLight = -1
        Me.IxleZaGrid1.RowIndicatorEnabled = False
        Me.IxleZaGrid1.RowIndicatorFieldData = ""
        Me.IxleZaGrid1.SetDataReadOnly = True
        Me.IxleZaGrid1.Size = New System.Drawing.Size(769, 409)
        Me.IxleZaGrid1.StyleSetName = "gridstyle1"
        Me.IxleZaGrid1.TabIndex = 0
        Me.IxleZaGrid1.Text = "IxleZaGrid1"
        Me.IxleZaGrid1.ViewAddButton = False
        '
        '_pnSummary_Toolbars_Dock_Area_Left
        '
        Me._pnSummary_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnSummary_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.WhiteSmoke
        Me._pnSummary_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._pnSummary_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnSummary_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._pnSummary_Toolbars_Dock_Area_Left.Name = "_pnSummary_Toolbars_Dock_Area_Left"
        Me._pnSummary_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 409)
        Me._pnSummary_Toolbars_Dock_Area_Left.ToolbarsManager = Me.IToolbar2
        '
        'IToolbar2
        '
        Me.IToolbar2.AutoTranslate = True
        Me.IToolbar2.DesignerFlags = 1
        Me.IToolbar2.DockWithinContainer = Me.pnSummary
        Me.IToolbar2.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Export1})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.IToolbar2.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.IToolbar2.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.IToolbar2.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.IToolbar2.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.IToolbar2.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.IToolbar2.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Appearance2.Image = My.Resources.Resources.Save_Move_Up
        Export2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        Export2.SharedPropsInternal.Caption = "Export"
        Export2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Me.IToolbar2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Export2})
        '
        '_pnSummary_Toolbars_Dock_Area_Right
        '
        Me._pnSummary_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnSummary_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.WhiteSmoke
        Me._pnSummary_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._pnSummary_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnSummary_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(769, 25)
        Me._pnSummary_Toolbars_Dock_Area_Right.Name = "_pnSummary_Toolbars_Dock_Area_Right"
        Me._pnSummary_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 409)
        Me._pnSummary_Toolbars_Dock_Area_Right.ToolbarsManager = Me.IToolbar2
        '
        '_pnSummary_Toolbars_Dock_Area_Bottom
        '
        Me._pnSummary_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnSummary_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.WhiteSmoke
        Me._pnSummary_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._pnSummary_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnSummary_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 434)
        Me._pnSummary_Toolbars_Dock_Area_Bottom.Name = "_pnSummary_Toolbars_Dock_Area_Bottom"
        Me._pnSummary_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(769, 0)
        Me._pnSummary_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.IToolbar2
        '
        '_pnSummary_Toolbars_Dock_Area_Top
        '
        Me._pnSummary_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnSummary_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.WhiteSmoke
        Me._pnSummary_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._pnSummary_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnSummary_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._pnSummary_Toolbars_Dock_Area_Top.Name = "_pnSummary_Toolbars_Dock_Area_Top"
        Me._pnSummary_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(769, 25)
        Me._pnSummary_Toolbars_Dock_Area_Top.ToolbarsManager = Me.IToolbar2
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.btnRunNow)
        Me.Panel1.Controls.Add(Me.btnRefreshStat)
        Me.Panel1.Controls.Add(Me.btnSetSupplierStats)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(769, 40)
        Me.Panel1.TabIndex = 18
        '
        'btnRunNow
        '
        Me.btnRunNow.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRunNow.AutoTranslate = True
        Me.btnRunNow.BackColor = System.Drawing.Color.Transparent
        Me.btnRunNow.Image = My.Resources.Resources.play_16
        Me.btnRunNow.Location = New System.Drawing.Point(619, 6)
        Me.btnRunNow.Name = "btnRunNow"
        Me.btnRunNow.Size = New System.Drawing.Size(140, 28)
        Me.btnRunNow.TabIndex = 8
        Me.btnRunNow.Text = "Spustit zálohu"
        '
        'btnRefreshStat
        '
        Me.btnRefreshStat.AutoTranslate = True
        Me.btnRefreshStat.BackColor = System.Drawing.Color.Transparent
        Me.btnRefreshStat.Image = My.Resources.Resources.Refresh
        Me.btnRefreshStat.Location = New System.Drawing.Point(10, 6)
        Me.btnRefreshStat.Name = "btnRefreshStat"
        Me.btnRefreshStat.Size = New System.Drawing.Size(118, 28)
        Me.btnRefreshStat.TabIndex = 6
        Me.btnRefreshStat.Text = "Aktualizovat"
        '
        'btnSetSupplierStats
        '
        Me.btnSetSupplierStats.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSetSupplierStats.AutoTranslate = True
        Me.btnSetSupplierStats.BackColor = System.Drawing.Color.Transparent
        Me.btnSetSupplierStats.Image = My.Resources.Resources.config_16_b
        Me.btnSetSupplierStats.Location = New System.Drawing.Point(504, 6)
        Me.btnSetSupplierStats.Name = "btnSetSupplierStats"
        Me.btnSetSupplierStats.Size = New System.Drawing.Size(111, 28)
        Me.btnSetSupplierStats.TabIndex = 5
        Me.btnSetSupplierStats.Text = "Nastavení"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.pnDetails2)
        Me.UltraTabPageControl2.Enabled = False
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(769, 469)
        '
        'pnDetails2
        '
        Me.pnDetails2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnDetails2.Controls.Add(Me.IxleZaGrid2)
        Me.pnDetails2.Controls.Add(Me._pnDetails2_Toolbars_Dock_Area_Left)
        Me.pnDetails2.Controls.Add(Me._pnDetails2_Toolbars_Dock_Area_Right)
        Me.pnDetails2.Controls.Add(Me._pnDetails2_Toolbars_Dock_Area_Bottom)
        Me.pnDetails2.Controls.Add(Me._pnDetails2_Toolbars_Dock_Area_Top)
        Me.pnDetails2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnDetails2.Location = New System.Drawing.Point(0, 0)
        Me.pnDetails2.Name = "pnDetails2"
        Me.pnDetails2.Size = New System.Drawing.Size(769, 469)
        Me.pnDetails2.TabIndex = 1
        '
        'IxleZaGrid2
        '
        Me.IxleZaGrid2.AddButtonText = "Nová položka"
        Me.IxleZaGrid2.ApprovingAutoCheck = False
        Me.IxleZaGrid2.ApprovingFieldDocument = ""
        Me.IxleZaGrid2.ApprovingFieldIndicator = ""
        Me.IxleZaGrid2.ApprovingVisibleFields = CType(resources.GetObject("IxleZaGrid2.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.IxleZaGrid2.AutoTranslate = True
        Me.IxleZaGrid2.CommandTimeout = 600000
        Me.IxleZaGrid2.DefaultPageSize = 10000
        Me.IxleZaGrid2.DisplayLayout.Override.CellPadding = 1
        Me.IxleZaGrid2.DisplayLayout.Override.CellSpacing = 0
        Me.IxleZaGrid2.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
        Me.IxleZaGrid2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IxleZaGrid2.HoldSelection = True
        Me.IxleZaGrid2.iAdapter1 = Nothing
        Me.IxleZaGrid2.iAdapter2 = Nothing
        Me.IxleZaGrid2.iChildColumn = ""
        Me.IxleZaGrid2.iDataSet = Nothing
        Me.IxleZaGrid2.iParentColumn = ""
        Me.IxleZaGrid2.iQryLevel1 = ""
        Me.IxleZaGrid2.iQryLevel2 = ""
        Me.IxleZaGrid2.IsSuspended = False
        Me.IxleZaGrid2.Location = New System.Drawing.Point(0, 25)
        Me.IxleZaGrid2.Name = "IxleZaGrid2"
        Me.IxleZaGrid2.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo2.ColumnForCount = "ID"
        PagingInfo2.ColumnSortOver = "Kod_Zbozi"
        PagingInfo2.CurrentPageIndex = 1
        PagingInfo2.PageSize = 10000
        PagingInfo2.Rows = 0
        Me.IxleZaGrid2.Pager = PagingInfo2
        Me.IxleZaGrid2.PagerEnabled = False
        Me.IxleZaGrid2.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Reset
        Me.IxleZaGrid2.RowIndicatorCondition_Black = -1
        Me.IxleZaGrid2.RowIndicatorCondition_Blue = -1
        Me.IxleZaGrid2.RowIndicatorCondition_BlueDark = -1
        Me.IxleZaGrid2.RowIndicatorCondition_BlueLight = -1
        Me.IxleZaGrid2.RowIndicatorCondition_Gray = -1
        Me.IxleZaGrid2.RowIndicatorCondition_GrayDark = -1
        Me.IxleZaGrid2.RowIndicatorCondition_GrayLight = -1
        Me.IxleZaGrid2.RowIndicatorCondition_Green = -1
        Me.IxleZaGrid2.RowIndicatorCondition_GreenLight = -1
        Me.IxleZaGrid2.RowIndicatorCondition_Red = -1
        Me.IxleZaGrid2.RowIndicatorCondition_RedCrimson = -1
        Me.IxleZaGrid2.RowIndicatorCondition_RedDark = -1
        Me.IxleZaGrid2.RowIndicatorCondition_RedLight = -1
        Me.IxleZaGrid2.RowIndicatorCondition_White = -1
        Me.IxleZaGrid2.RowIndicatorCondition_Yelow = -1
        Me.IxleZaGrid2.RowIndicatorCondition_YelowDark = -1
        Me.IxleZaGrid2.RowIndicatorCondition_YelowLight = -1
        Me.IxleZaGrid2.RowIndicatorEnabled = False
        Me.IxleZaGrid2.RowIndicatorFieldData = ""
        Me.IxleZaGrid2.SetDataReadOnly = True
        Me.IxleZaGrid2.Size = New System.Drawing.Size(769, 444)
        Me.IxleZaGrid2.StyleSetName = "gridstyle1"
        Me.IxleZaGrid2.TabIndex = 0
        Me.IxleZaGrid2.Text = "IxleZaGrid2"
        Me.IxleZaGrid2.ViewAddButton = False
        '
        '_pnDetails2_Toolbars_Dock_Area_Left
        '
        Me._pnDetails2_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnDetails2_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.WhiteSmoke
        Me._pnDetails2_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._pnDetails2_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnDetails2_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._pnDetails2_Toolbars_Dock_Area_Left.Name = "_pnDetails2_Toolbars_Dock_Area_Left"
        Me._pnDetails2_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 444)
        Me._pnDetails2_Toolbars_Dock_Area_Left.ToolbarsManager = Me.IToolbar1
        '
        'IToolbar1
        '
        Me.IToolbar1.AutoTranslate = True
        Me.IToolbar1.DesignerFlags = 1
        Me.IToolbar1.DockWithinContainer = Me.pnDetails2
        Me.IToolbar1.ShowFullMenusDelay = 500
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 0
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Export3})
        UltraToolbar2.Text = "UltraToolbar1"
        Me.IToolbar1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar2})
        Me.IToolbar1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.IToolbar1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.IToolbar1.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.IToolbar1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.IToolbar1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Appearance1.Image = My.Resources.Resources.Save_Move_Up
        Export4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        Export4.SharedPropsInternal.Caption = "Export"
        Export4.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Me.IToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Export4})
        '
        '_pnDetails2_Toolbars_Dock_Area_Right
        '
        Me._pnDetails2_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnDetails2_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.WhiteSmoke
        Me._pnDetails2_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._pnDetails2_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnDetails2_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(769, 25)
        Me._pnDetails2_Toolbars_Dock_Area_Right.Name = "_pnDetails2_Toolbars_Dock_Area_Right"
        Me._pnDetails2_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 444)
        Me._pnDetails2_Toolbars_Dock_Area_Right.ToolbarsManager = Me.IToolbar1
        '
        '_pnDetails2_Toolbars_Dock_Area_Bottom
        '
        Me._pnDetails2_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnDetails2_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.WhiteSmoke
        Me._pnDetails2_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._pnDetails2_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnDetails2_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 469)
        Me._pnDetails2_Toolbars_Dock_Area_Bottom.Name = "_pnDetails2_Toolbars_Dock_Area_Bottom"
        Me._pnDetails2_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(769, 0)
        Me._pnDetails2_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.IToolbar1
        '
        '_pnDetails2_Toolbars_Dock_Area_Top
        '
        Me._pnDetails2_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnDetails2_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.WhiteSmoke
        Me._pnDetails2_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._pnDetails2_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnDetails2_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._pnDetails2_Toolbars_Dock_Area_Top.Name = "_pnDetails2_Toolbars_Dock_Area_Top"
        Me._pnDetails2_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(769, 25)
        Me._pnDetails2_Toolbars_Dock_Area_Top.ToolbarsManager = Me.IToolbar1
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.pnTrend)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(769, 469)
        '
        'pnTrend
        '
        Me.pnTrend.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnTrend.Controls.Add(Me.UC1)
        Me.pnTrend.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnTrend.Location = New System.Drawing.Point(0, 0)
        Me.pnTrend.Name = "pnTrend"
        Me.pnTrend.Size = New System.Drawing.Size(769, 469)
        Me.pnTrend.TabIndex = 0
        '
        'UC1
        '
        Me.UC1.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.AreaChart
        LineAppearance1.IconAppearance.Icon = Infragistics.UltraChart.Shared.Styles.SymbolIcon.Square
        LineAppearance1.IconAppearance.IconSize = Infragistics.UltraChart.Shared.Styles.SymbolIconSize.SizeMedium2
        PaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement1.Fill = System.Drawing.Color.DodgerBlue
        PaintElement1.Stroke = System.Drawing.Color.CornflowerBlue
        PaintElement1.StrokeWidth = 0
        LineAppearance1.IconAppearance.PE = PaintElement1
        LineAppearance1.LineStyle.EndStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.NoAnchor
        LineAppearance1.LineStyle.StartStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.NoAnchor
        LineAppearance1.SplineTension = 0.2!
        LineAppearance1.Thickness = 0
        AreaChartAppearance1.LineAppearances.Add(LineAppearance1)
        AreaChartAppearance1.LineDrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.[Default]
        AreaChartAppearance1.LineEndCapStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.Flat
        AreaChartAppearance1.LineStartCapStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.SquareAnchor
        AreaChartAppearance1.LineThickness = 1
        Me.UC1.AreaChart = AreaChartAppearance1
        Me.UC1.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement2.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement2.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.UC1.Axis.PE = PaintElement2
        Me.UC1.Axis.X.Extent = 77
        Me.UC1.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UC1.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC1.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UC1.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC1.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UC1.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.UC1.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC1.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC1.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.X.LineThickness = 1
        Me.UC1.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC1.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.X.MajorGridLines.Visible = True
        Me.UC1.Axis.X.Margin.Near.Value = -0.4878048780487805R
        Me.UC1.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC1.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.X.MinorGridLines.Visible = True
        Me.UC1.Axis.X.TickmarkPercentage = 5.0R
        Me.UC1.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Percentage
        Me.UC1.Axis.X.Visible = True
        Me.UC1.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UC1.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UC1.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UC1.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC1.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UC1.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.UC1.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UC1.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC1.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.X2.Labels.Visible = False
        Me.UC1.Axis.X2.LineThickness = 1
        Me.UC1.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC1.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.X2.MajorGridLines.Visible = True
        Me.UC1.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC1.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.X2.MinorGridLines.Visible = False
        Me.UC1.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Percentage
        Me.UC1.Axis.X2.Visible = False
        Me.UC1.Axis.Y.Extent = 32
        Me.UC1.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UC1.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UC1.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UC1.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC1.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UC1.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.UC1.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UC1.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC1.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Y.LineColor = System.Drawing.Color.WhiteSmoke
        Me.UC1.Axis.Y.LineThickness = 1
        Me.UC1.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC1.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.Y.MajorGridLines.Visible = True
        Me.UC1.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Y.MinorGridLines.Color = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.UC1.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.[Default]
        Me.UC1.Axis.Y.MinorGridLines.Visible = True
        Me.UC1.Axis.Y.TickmarkInterval = 40.0R
        Me.UC1.Axis.Y.TickmarkPercentage = 5.0R
        Me.UC1.Axis.Y.Visible = True
        Me.UC1.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UC1.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC1.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UC1.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC1.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UC1.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.UC1.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC1.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC1.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Y2.Labels.Visible = False
        Me.UC1.Axis.Y2.LineThickness = 1
        Me.UC1.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC1.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.Y2.MajorGridLines.Visible = True
        Me.UC1.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC1.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.Y2.MinorGridLines.Visible = False
        Me.UC1.Axis.Y2.TickmarkInterval = 50.0R
        Me.UC1.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Percentage
        Me.UC1.Axis.Y2.Visible = False
        Me.UC1.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UC1.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC1.Axis.Z.Labels.ItemFormatString = ""
        Me.UC1.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC1.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UC1.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC1.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC1.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Z.Labels.Visible = False
        Me.UC1.Axis.Z.LineThickness = 1
        Me.UC1.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC1.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.Z.MajorGridLines.Visible = True
        Me.UC1.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC1.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.Z.MinorGridLines.Visible = False
        Me.UC1.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Percentage
        Me.UC1.Axis.Z.Visible = False
        Me.UC1.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UC1.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC1.Axis.Z2.Labels.ItemFormatString = ""
        Me.UC1.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC1.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UC1.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC1.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC1.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Z2.Labels.Visible = False
        Me.UC1.Axis.Z2.LineThickness = 1
        Me.UC1.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC1.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.Z2.MajorGridLines.Visible = True
        Me.UC1.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC1.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.Z2.MinorGridLines.Visible = False
        Me.UC1.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Percentage
        Me.UC1.Axis.Z2.Visible = False
        Me.UC1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.UC1.Border.Color = System.Drawing.Color.White
        Me.UC1.Border.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.DashDot
        Me.UC1.Border.Thickness = 0
        Me.UC1.ColorModel.AlphaLevel = CType(255, Byte)
        Me.UC1.ColorModel.ColorBegin = System.Drawing.Color.CornflowerBlue
        Me.UC1.ColorModel.ColorEnd = System.Drawing.Color.SteelBlue
        Me.UC1.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.UC1.ColorModel.Scaling = Infragistics.UltraChart.Shared.Styles.ColorScaling.Increasing
        PaintElement3.Stroke = System.Drawing.Color.DodgerBlue
        PaintElement3.StrokeWidth = 10
        Me.UC1.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {PaintElement3})
        Me.UC1.Data.ZeroAligned = True
        Me.UC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC1.Effects.Effects.Add(GradientEffect1)
        Me.UC1.Location = New System.Drawing.Point(0, 0)
        Me.UC1.Name = "UC1"
        Me.UC1.Size = New System.Drawing.Size(769, 469)
        Me.UC1.TabIndex = 7
        Me.UC1.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        Me.UC1.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.UC1.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ITabControlItems1)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(769, 503)
        Me.Panel2.TabIndex = 2
        '
        'ITabControlItems1
        '
        apperaceSelectedTABF.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(192, Byte), Integer))
        apperaceSelectedTABF.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        apperaceSelectedTABF.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        apperaceSelectedTABF.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        apperaceSelectedTABF.BorderColor = System.Drawing.Color.Transparent
        apperaceSelectedTABF.FontData.BoldAsString = "False"
        Me.ITabControlItems1.ActiveTabAppearance = apperaceSelectedTABF
        ITabControlItems1Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        ITabControlItems1Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
        ITabControlItems1Appearance.BorderColor = System.Drawing.Color.Transparent
        ITabControlItems1Appearance.BorderColor2 = System.Drawing.Color.Transparent
        ITabControlItems1Appearance.BorderColor3DBase = System.Drawing.Color.Transparent
        ITabControlItems1Appearance.FontData.SizeInPoints = 10.0!
        ITabControlItems1Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.ITabControlItems1.Appearance = ITabControlItems1Appearance
        Me.ITabControlItems1.AutoTranslate = True
        ITabControlItems1ClientAreaAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
        ITabControlItems1ClientAreaAppearance.BorderColor = System.Drawing.Color.Transparent
        ITabControlItems1ClientAreaAppearance.BorderColor2 = System.Drawing.Color.Transparent
        Me.ITabControlItems1.ClientAreaAppearance = ITabControlItems1ClientAreaAppearance
        Me.ITabControlItems1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.ITabControlItems1.Controls.Add(Me.UltraTabPageControl1)
        Me.ITabControlItems1.Controls.Add(Me.UltraTabPageControl2)
        Me.ITabControlItems1.Controls.Add(Me.UltraTabPageControl3)
        Me.ITabControlItems1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ITabControlItems1.Location = New System.Drawing.Point(0, 40)
        Me.ITabControlItems1.Name = "ITabControlItems1"
        ITabControlItems1SelectedTabAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        ITabControlItems1SelectedTabAppearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        ITabControlItems1SelectedTabAppearance.ForeColor = System.Drawing.Color.White
        Me.ITabControlItems1.SelectedTabAppearance = ITabControlItems1SelectedTabAppearance
        Me.ITabControlItems1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.ITabControlItems1.Size = New System.Drawing.Size(769, 463)
        Me.ITabControlItems1.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(10)
        Me.ITabControlItems1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.FreeForm
        ITabControlItems1HeaderAreaAppearance.BackColor = System.Drawing.Color.WhiteSmoke
        ITabControlItems1HeaderAreaAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.ITabControlItems1.TabHeaderAreaAppearance = ITabControlItems1HeaderAreaAppearance
        Me.ITabControlItems1.TabIndex = 1
        Me.ITabControlItems1.TabPadding = New System.Drawing.Size(-2, 1)
        Me.ITabControlItems1.TabPageMargins.Bottom = 0
        Me.ITabControlItems1.TabPageMargins.Left = 0
        Me.ITabControlItems1.TabPageMargins.Right = 0
        Me.ITabControlItems1.TabPageMargins.Top = 5
        UltraTab4.Key = "Summary"
        UltraTab4.TabPage = Me.UltraTabPageControl3
        UltraTab4.Text = "Souhrn"
        UltraTab2.Key = "PriceDetails"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Detaily cen"
        UltraTab1.Key = "PriceTrend"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Trend vývoje cen"
        UltraTab1.Visible = False
        Me.ITabControlItems1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab4, UltraTab2, UltraTab1})
        Me.ITabControlItems1.UseAppStyling = False
        Me.ITabControlItems1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.ITabControlItems1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(769, 434)
        '
        'ctlSupplierStatsPriceTrend
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.Panel2)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "ctlSupplierStatsPriceTrend"
        Me.Size = New System.Drawing.Size(769, 503)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.pnSummary.ResumeLayout(False)
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IToolbar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.pnDetails2.ResumeLayout(False)
        CType(Me.IxleZaGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IToolbar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.pnTrend.ResumeLayout(False)
        CType(Me.UC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.ITabControlItems1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ITabControlItems1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IxleZaGrid1 As Core.IxleZaGrid
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents IxleZaGrid2 As Core.IxleZaGrid
    Friend WithEvents ITabControlItems1 As Ixleza.Controls.ITabControlItems
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnTrend As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnDetails2 As System.Windows.Forms.Panel
    Private WithEvents UC1 As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents IToolbar1 As Ixleza.Controls.IToolbar
    Friend WithEvents _pnDetails2_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnDetails2_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnDetails2_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnDetails2_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnSummary As System.Windows.Forms.Panel
    Friend WithEvents pnDetails As System.Windows.Forms.Panel
    Friend WithEvents _pnSummary_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents IToolbar2 As Ixleza.Controls.IToolbar
    Friend WithEvents _pnSummary_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnSummary_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnSummary_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnRefreshStat As Ixleza.Controls.IFormButton
    Friend WithEvents btnSetSupplierStats As Ixleza.Controls.IFormButton
    Friend WithEvents btnRunNow As Ixleza.Controls.IFormButton
End Class
