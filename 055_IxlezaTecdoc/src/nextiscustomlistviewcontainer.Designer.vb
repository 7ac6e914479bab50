<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class nextiscustomlistviewcontainer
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
    Friend WithEvents pnPager As System.Windows.Forms.Panel
    Friend WithEvents btnPagePrev As Ixleza.Controls.IStandardButton
    Friend WithEvents btnPaneNext As Ixleza.Controls.IStandardButton
    Friend WithEvents btnCollapse As Ixleza.Controls.IStandardButton
    Friend WithEvents btnExpand As Ixleza.Controls.IStandardButton
    Friend WithEvents pnPageButtons As System.Windows.Forms.Panel
    Friend WithEvents btnCollapseGroup As Ixleza.Controls.IStandardButton
    Friend WithEvents btnExpandGroup As Ixleza.Controls.IStandardButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim PopupControlContainerTool1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("Brand")
        Dim PopupControlContainerTool2 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("Name")
        Dim PopupControlContainerTool3 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("Status")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ClearFilters")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupControlContainerTool4 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("Brand")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupControlContainerTool5 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("Status")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupControlContainerTool6 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("Name")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ClearFilters")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 0")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 0")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.pnPager = New System.Windows.Forms.Panel
        Me.btnCollapse = New Ixleza.Controls.IStandardButton
        Me.btnExpand = New Ixleza.Controls.IStandardButton
        Me.btnCollapseGroup = New Ixleza.Controls.IStandardButton
        Me.btnExpandGroup = New Ixleza.Controls.IStandardButton
        Me.btnPagePrev = New Ixleza.Controls.IStandardButton
        Me.pnPageButtons = New System.Windows.Forms.Panel
        Me.btnPaneNext = New Ixleza.Controls.IStandardButton
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.pnListView = New System.Windows.Forms.Panel
        Me.pnFilterOther = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.optFilterItems_WithConnection_OnStock = New Ixleza.Controls.IStandardOption
        Me.optFilterItems_WithConnection = New Ixleza.Controls.IStandardOption
        Me.optFilterItems_All = New Ixleza.Controls.IStandardOption
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.btnApplyFilterOther = New Ixleza.Controls.IStandardButton
        Me.pnFilterName = New System.Windows.Forms.Panel
        Me.lstFilterName = New Ixleza.Controls.IListView
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.btnFilterNames_UnCheckAll = New Ixleza.Controls.IStandardButton
        Me.btnFilterNames_CheckAll = New Ixleza.Controls.IStandardButton
        Me.btnApplyFilterName = New Ixleza.Controls.IStandardButton
        Me.pnFilterBrands = New System.Windows.Forms.Panel
        Me.lstFilterBrands = New Ixleza.Controls.IListView
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnFilterBrands_UnCheckAll = New Ixleza.Controls.IStandardButton
        Me.btnFilterBrands_CheckAll = New Ixleza.Controls.IStandardButton
        Me.btnApplyFilterBrand = New Ixleza.Controls.IStandardButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.pnPager.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnListView.SuspendLayout()
        Me.pnFilterOther.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.pnFilterName.SuspendLayout()
        CType(Me.lstFilterName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.pnFilterBrands.SuspendLayout()
        CType(Me.lstFilterBrands, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnPager
        '
        Me.pnPager.Controls.Add(Me.btnCollapse)
        Me.pnPager.Controls.Add(Me.btnExpand)
        Me.pnPager.Controls.Add(Me.btnCollapseGroup)
        Me.pnPager.Controls.Add(Me.btnExpandGroup)
        Me.pnPager.Controls.Add(Me.btnPagePrev)
        Me.pnPager.Controls.Add(Me.pnPageButtons)
        Me.pnPager.Controls.Add(Me.btnPaneNext)
        Me.pnPager.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnPager.Location = New System.Drawing.Point(0, 407)
        Me.pnPager.Name = "pnPager"
        Me.pnPager.Padding = New System.Windows.Forms.Padding(2)
        Me.pnPager.Size = New System.Drawing.Size(830, 30)
        Me.pnPager.TabIndex = 1
        '
        'btnCollapse
        '
        Appearance1.Image = My.Resources.Resources.Symbol_White_Restrict
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance1.TextVAlignAsString = "Middle"
        Me.btnCollapse.Appearance = Appearance1
        Me.btnCollapse.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCollapse.Location = New System.Drawing.Point(86, 2)
        Me.btnCollapse.Name = "btnCollapse"
        Me.btnCollapse.Size = New System.Drawing.Size(28, 26)
        Me.btnCollapse.TabIndex = 3
        '
        'btnExpand
        '
        Appearance2.Image = My.Resources.Resources.Symbol_White_Add
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance2.TextVAlignAsString = "Middle"
        Me.btnExpand.Appearance = Appearance2
        Me.btnExpand.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnExpand.Location = New System.Drawing.Point(58, 2)
        Me.btnExpand.Name = "btnExpand"
        Me.btnExpand.Size = New System.Drawing.Size(28, 26)
        Me.btnExpand.TabIndex = 2
        '
        'btnCollapseGroup
        '
        Appearance3.Image = My.Resources.Resources.Symbol_Blue_Restrict
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance3.TextVAlignAsString = "Middle"
        Me.btnCollapseGroup.Appearance = Appearance3
        Me.btnCollapseGroup.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCollapseGroup.Location = New System.Drawing.Point(30, 2)
        Me.btnCollapseGroup.Name = "btnCollapseGroup"
        Me.btnCollapseGroup.Size = New System.Drawing.Size(28, 26)
        Me.btnCollapseGroup.TabIndex = 7
        '
        'btnExpandGroup
        '
        Appearance4.Image = My.Resources.Resources.Symbol_Blue_Add
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance4.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance4.TextVAlignAsString = "Middle"
        Me.btnExpandGroup.Appearance = Appearance4
        Me.btnExpandGroup.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnExpandGroup.Location = New System.Drawing.Point(2, 2)
        Me.btnExpandGroup.Name = "btnExpandGroup"
        Me.btnExpandGroup.Size = New System.Drawing.Size(28, 26)
        Me.btnExpandGroup.TabIndex = 6
        '
        'btnPagePrev
        '
        Appearance5.Image = My.Resources.Resources.GoLeft_16
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnPagePrev.Appearance = Appearance5
        Me.btnPagePrev.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPagePrev.Location = New System.Drawing.Point(772, 2)
        Me.btnPagePrev.Name = "btnPagePrev"
        Me.btnPagePrev.Size = New System.Drawing.Size(28, 26)
        Me.btnPagePrev.TabIndex = 1
        '
        'pnPageButtons
        '
        Me.pnPageButtons.AutoSize = True
        Me.pnPageButtons.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnPageButtons.Location = New System.Drawing.Point(800, 2)
        Me.pnPageButtons.Name = "pnPageButtons"
        Me.pnPageButtons.Size = New System.Drawing.Size(0, 26)
        Me.pnPageButtons.TabIndex = 4
        '
        'btnPaneNext
        '
        Appearance6.Image = My.Resources.Resources.GoRight_16
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnPaneNext.Appearance = Appearance6
        Me.btnPaneNext.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPaneNext.Location = New System.Drawing.Point(800, 2)
        Me.btnPaneNext.Name = "btnPaneNext"
        Me.btnPaneNext.Size = New System.Drawing.Size(28, 26)
        Me.btnPaneNext.TabIndex = 0
        '
        'UltraToolbarsManager1
        '
        Appearance7.BackColor = System.Drawing.Color.White
        Appearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraToolbarsManager1.Appearance = Appearance7
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.MdiMergeable = False
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowMenuShadows = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupControlContainerTool1, PopupControlContainerTool2, PopupControlContainerTool3, ButtonTool1})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Me.UltraToolbarsManager1.ToolbarSettings.PaddingBottom = 0
        Me.UltraToolbarsManager1.ToolbarSettings.PaddingTop = 0
        Appearance8.FontData.Name = "Tahoma"
        Appearance8.FontData.SizeInPoints = 8.0!
        Appearance8.ForeColor = System.Drawing.Color.Black
        Me.UltraToolbarsManager1.ToolbarSettings.ToolAppearance = Appearance8
        PopupControlContainerTool4.ControlName = "pnFilterBrands"
        PopupControlContainerTool4.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
        Appearance9.Image = My.Resources.Resources.Filter_Active_16
        PopupControlContainerTool4.SharedProps.AppearancesSmall.Appearance = Appearance9
        PopupControlContainerTool4.SharedProps.Caption = "Značka"
        PopupControlContainerTool4.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        PopupControlContainerTool4.SharedProps.Tag = "<LS:4#>"
        PopupControlContainerTool5.ControlName = "pnFilterOther"
        PopupControlContainerTool5.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
        Appearance10.Image = My.Resources.Resources.Filter_Active_16
        PopupControlContainerTool5.SharedProps.AppearancesSmall.Appearance = Appearance10
        PopupControlContainerTool5.SharedProps.Caption = "Status"
        PopupControlContainerTool5.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        PopupControlContainerTool5.SharedProps.Tag = "<LS:5#>"
        PopupControlContainerTool6.ControlName = "pnFilterName"
        PopupControlContainerTool6.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
        Appearance11.Image = My.Resources.Resources.Filter_Active_16
        PopupControlContainerTool6.SharedProps.AppearancesSmall.Appearance = Appearance11
        PopupControlContainerTool6.SharedProps.Caption = "Název"
        PopupControlContainerTool6.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        PopupControlContainerTool6.SharedProps.Tag = "<LS:6#>"
        Appearance12.Image = My.Resources.Resources.Filter_Active_Delete_16
        ButtonTool2.SharedProps.AppearancesSmall.Appearance = Appearance12
        ButtonTool2.SharedProps.Caption = "Zrušit filtry"
        ButtonTool2.SharedProps.Tag = "<LS:7#>"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupControlContainerTool4, PopupControlContainerTool5, PopupControlContainerTool6, ButtonTool2})
        '
        'pnListView
        '
        Me.pnListView.Controls.Add(Me.pnFilterOther)
        Me.pnListView.Controls.Add(Me.pnFilterName)
        Me.pnListView.Controls.Add(Me.pnFilterBrands)
        Me.pnListView.Controls.Add(Me.Panel2)
        Me.pnListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnListView.Location = New System.Drawing.Point(0, 25)
        Me.pnListView.Name = "pnListView"
        Me.pnListView.Size = New System.Drawing.Size(830, 382)
        Me.pnListView.TabIndex = 7
        '
        'pnFilterOther
        '
        Me.pnFilterOther.BackColor = System.Drawing.Color.White
        Me.pnFilterOther.Controls.Add(Me.Panel7)
        Me.pnFilterOther.Controls.Add(Me.Panel6)
        Me.pnFilterOther.Location = New System.Drawing.Point(530, 54)
        Me.pnFilterOther.Name = "pnFilterOther"
        Me.pnFilterOther.Padding = New System.Windows.Forms.Padding(1)
        Me.pnFilterOther.Size = New System.Drawing.Size(276, 121)
        Me.pnFilterOther.TabIndex = 14
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.Controls.Add(Me.optFilterItems_WithConnection_OnStock)
        Me.Panel7.Controls.Add(Me.optFilterItems_WithConnection)
        Me.Panel7.Controls.Add(Me.optFilterItems_All)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(1, 1)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel7.Size = New System.Drawing.Size(274, 93)
        Me.Panel7.TabIndex = 1
        '
        'optFilterItems_WithConnection_OnStock
        '
        Me.optFilterItems_WithConnection_OnStock.Dock = System.Windows.Forms.DockStyle.Top
        Me.optFilterItems_WithConnection_OnStock.Location = New System.Drawing.Point(10, 58)
        Me.optFilterItems_WithConnection_OnStock.Name = "optFilterItems_WithConnection_OnStock"
        Me.optFilterItems_WithConnection_OnStock.Size = New System.Drawing.Size(254, 24)
        Me.optFilterItems_WithConnection_OnStock.TabIndex = 2
        Me.optFilterItems_WithConnection_OnStock.Tag = "<LS:10#>"
        Me.optFilterItems_WithConnection_OnStock.Text = "Pouze položky s vazbou a na skladě"
        Me.optFilterItems_WithConnection_OnStock.UseVisualStyleBackColor = True
        '
        'optFilterItems_WithConnection
        '
        Me.optFilterItems_WithConnection.Dock = System.Windows.Forms.DockStyle.Top
        Me.optFilterItems_WithConnection.Location = New System.Drawing.Point(10, 34)
        Me.optFilterItems_WithConnection.Name = "optFilterItems_WithConnection"
        Me.optFilterItems_WithConnection.Size = New System.Drawing.Size(254, 24)
        Me.optFilterItems_WithConnection.TabIndex = 1
        Me.optFilterItems_WithConnection.Tag = "<LS:9#>"
        Me.optFilterItems_WithConnection.Text = "Pouze položky s vazbou"
        Me.optFilterItems_WithConnection.UseVisualStyleBackColor = True
        '
        'optFilterItems_All
        '
        Me.optFilterItems_All.Checked = True
        Me.optFilterItems_All.Dock = System.Windows.Forms.DockStyle.Top
        Me.optFilterItems_All.Location = New System.Drawing.Point(10, 10)
        Me.optFilterItems_All.Name = "optFilterItems_All"
        Me.optFilterItems_All.Size = New System.Drawing.Size(254, 24)
        Me.optFilterItems_All.TabIndex = 0
        Me.optFilterItems_All.TabStop = True
        Me.optFilterItems_All.Tag = "<LS:8#>"
        Me.optFilterItems_All.Text = "Všechny položky"
        Me.optFilterItems_All.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.btnApplyFilterOther)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(1, 94)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel6.Size = New System.Drawing.Size(274, 26)
        Me.Panel6.TabIndex = 0
        '
        'btnApplyFilterOther
        '
        Me.btnApplyFilterOther.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnApplyFilterOther.Location = New System.Drawing.Point(215, 2)
        Me.btnApplyFilterOther.Name = "btnApplyFilterOther"
        Me.btnApplyFilterOther.Size = New System.Drawing.Size(57, 22)
        Me.btnApplyFilterOther.TabIndex = 1
        Me.btnApplyFilterOther.Tag = "<LS:11#>"
        Me.btnApplyFilterOther.Text = "Použít"
        '
        'pnFilterName
        '
        Me.pnFilterName.BackColor = System.Drawing.Color.White
        Me.pnFilterName.Controls.Add(Me.lstFilterName)
        Me.pnFilterName.Controls.Add(Me.Panel5)
        Me.pnFilterName.Location = New System.Drawing.Point(285, 53)
        Me.pnFilterName.Name = "pnFilterName"
        Me.pnFilterName.Padding = New System.Windows.Forms.Padding(1)
        Me.pnFilterName.Size = New System.Drawing.Size(239, 295)
        Me.pnFilterName.TabIndex = 9
        '
        'lstFilterName
        '
        Me.lstFilterName.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstFilterName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstFilterName.ItemSettings.DefaultImage = My.Resources.Resources.Filter_Active_16
        Me.lstFilterName.Location = New System.Drawing.Point(1, 1)
        Me.lstFilterName.MainColumn.Text = "Název"
        Me.lstFilterName.Name = "lstFilterName"
        Me.lstFilterName.Size = New System.Drawing.Size(237, 267)
        UltraListViewSubItemColumn1.Key = "SubItemColumn 0"
        UltraListViewSubItemColumn1.Text = "Položky"
        UltraListViewSubItemColumn1.VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstFilterName.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1})
        Me.lstFilterName.TabIndex = 17
        Me.lstFilterName.Text = "UltraListView1"
        Me.lstFilterName.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstFilterName.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstFilterName.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Me.lstFilterName.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.Flat
        Me.lstFilterName.ViewSettingsDetails.FullRowSelect = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.Controls.Add(Me.btnFilterNames_UnCheckAll)
        Me.Panel5.Controls.Add(Me.btnFilterNames_CheckAll)
        Me.Panel5.Controls.Add(Me.btnApplyFilterName)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(1, 268)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel5.Size = New System.Drawing.Size(237, 26)
        Me.Panel5.TabIndex = 0
        '
        'btnFilterNames_UnCheckAll
        '
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.FontData.Name = "Tahoma"
        Appearance13.FontData.SizeInPoints = 10.0!
        Me.btnFilterNames_UnCheckAll.Appearance = Appearance13
        Me.btnFilterNames_UnCheckAll.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnFilterNames_UnCheckAll.Location = New System.Drawing.Point(27, 2)
        Me.btnFilterNames_UnCheckAll.Name = "btnFilterNames_UnCheckAll"
        Me.btnFilterNames_UnCheckAll.Size = New System.Drawing.Size(25, 22)
        Me.btnFilterNames_UnCheckAll.TabIndex = 5
        Me.btnFilterNames_UnCheckAll.Text = "-"
        '
        'btnFilterNames_CheckAll
        '
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.FontData.Name = "Tahoma"
        Appearance14.FontData.SizeInPoints = 10.0!
        Me.btnFilterNames_CheckAll.Appearance = Appearance14
        Me.btnFilterNames_CheckAll.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnFilterNames_CheckAll.Location = New System.Drawing.Point(2, 2)
        Me.btnFilterNames_CheckAll.Name = "btnFilterNames_CheckAll"
        Me.btnFilterNames_CheckAll.Size = New System.Drawing.Size(25, 22)
        Me.btnFilterNames_CheckAll.TabIndex = 4
        Me.btnFilterNames_CheckAll.Text = "+"
        '
        'btnApplyFilterName
        '
        Me.btnApplyFilterName.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnApplyFilterName.Location = New System.Drawing.Point(178, 2)
        Me.btnApplyFilterName.Name = "btnApplyFilterName"
        Me.btnApplyFilterName.Size = New System.Drawing.Size(57, 22)
        Me.btnApplyFilterName.TabIndex = 1
        Me.btnApplyFilterName.Tag = "<LS:11#>"
        Me.btnApplyFilterName.Text = "Použít"
        '
        'pnFilterBrands
        '
        Me.pnFilterBrands.BackColor = System.Drawing.Color.White
        Me.pnFilterBrands.Controls.Add(Me.lstFilterBrands)
        Me.pnFilterBrands.Controls.Add(Me.Panel4)
        Me.pnFilterBrands.Location = New System.Drawing.Point(30, 52)
        Me.pnFilterBrands.Name = "pnFilterBrands"
        Me.pnFilterBrands.Padding = New System.Windows.Forms.Padding(1)
        Me.pnFilterBrands.Size = New System.Drawing.Size(239, 296)
        Me.pnFilterBrands.TabIndex = 8
        '
        'lstFilterBrands
        '
        Me.lstFilterBrands.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstFilterBrands.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstFilterBrands.ItemSettings.DefaultImage = My.Resources.Resources.Filter_Active_16
        Me.lstFilterBrands.Location = New System.Drawing.Point(1, 1)
        Me.lstFilterBrands.MainColumn.Text = "Značka"
        Me.lstFilterBrands.Name = "lstFilterBrands"
        Me.lstFilterBrands.Size = New System.Drawing.Size(237, 268)
        UltraListViewSubItemColumn2.Key = "SubItemColumn 0"
        UltraListViewSubItemColumn2.Text = "Položky"
        UltraListViewSubItemColumn2.VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstFilterBrands.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn2})
        Me.lstFilterBrands.TabIndex = 17
        Me.lstFilterBrands.Text = "UltraListView1"
        Me.lstFilterBrands.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstFilterBrands.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstFilterBrands.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Me.lstFilterBrands.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.Flat
        Me.lstFilterBrands.ViewSettingsDetails.FullRowSelect = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.Controls.Add(Me.btnFilterBrands_UnCheckAll)
        Me.Panel4.Controls.Add(Me.btnFilterBrands_CheckAll)
        Me.Panel4.Controls.Add(Me.btnApplyFilterBrand)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(1, 269)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel4.Size = New System.Drawing.Size(237, 26)
        Me.Panel4.TabIndex = 0
        '
        'btnFilterBrands_UnCheckAll
        '
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.FontData.Name = "Tahoma"
        Appearance15.FontData.SizeInPoints = 10.0!
        Me.btnFilterBrands_UnCheckAll.Appearance = Appearance15
        Me.btnFilterBrands_UnCheckAll.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnFilterBrands_UnCheckAll.Location = New System.Drawing.Point(27, 2)
        Me.btnFilterBrands_UnCheckAll.Name = "btnFilterBrands_UnCheckAll"
        Me.btnFilterBrands_UnCheckAll.Size = New System.Drawing.Size(25, 22)
        Me.btnFilterBrands_UnCheckAll.TabIndex = 3
        Me.btnFilterBrands_UnCheckAll.Text = "-"
        '
        'btnFilterBrands_CheckAll
        '
        Appearance16.FontData.BoldAsString = "True"
        Appearance16.FontData.Name = "Tahoma"
        Appearance16.FontData.SizeInPoints = 10.0!
        Me.btnFilterBrands_CheckAll.Appearance = Appearance16
        Me.btnFilterBrands_CheckAll.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnFilterBrands_CheckAll.Location = New System.Drawing.Point(2, 2)
        Me.btnFilterBrands_CheckAll.Name = "btnFilterBrands_CheckAll"
        Me.btnFilterBrands_CheckAll.Size = New System.Drawing.Size(25, 22)
        Me.btnFilterBrands_CheckAll.TabIndex = 2
        Me.btnFilterBrands_CheckAll.Text = "+"
        '
        'btnApplyFilterBrand
        '
        Me.btnApplyFilterBrand.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnApplyFilterBrand.Location = New System.Drawing.Point(178, 2)
        Me.btnApplyFilterBrand.Name = "btnApplyFilterBrand"
        Me.btnApplyFilterBrand.Size = New System.Drawing.Size(57, 22)
        Me.btnApplyFilterBrand.TabIndex = 1
        Me.btnApplyFilterBrand.Tag = "<LS:11#>"
        Me.btnApplyFilterBrand.Text = "Použít"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 381)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel2.Size = New System.Drawing.Size(830, 1)
        Me.Panel2.TabIndex = 7
        '
        '_nextiscustomlistviewcontainer_Toolbars_Dock_Area_Left
        '
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Left.Name = "_nextiscustomlistviewcontainer_Toolbars_Dock_Area_Left"
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 412)
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_nextiscustomlistviewcontainer_Toolbars_Dock_Area_Right
        '
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(830, 25)
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Right.Name = "_nextiscustomlistviewcontainer_Toolbars_Dock_Area_Right"
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 412)
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_nextiscustomlistviewcontainer_Toolbars_Dock_Area_Top
        '
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Top.Name = "_nextiscustomlistviewcontainer_Toolbars_Dock_Area_Top"
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(830, 25)
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_nextiscustomlistviewcontainer_Toolbars_Dock_Area_Bottom
        '
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 437)
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Bottom.Name = "_nextiscustomlistviewcontainer_Toolbars_Dock_Area_Bottom"
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(830, 0)
        Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'nextiscustomlistviewcontainer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnListView)
        Me.Controls.Add(Me.pnPager)
        Me.Controls.Add(Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._nextiscustomlistviewcontainer_Toolbars_Dock_Area_Bottom)
        Me.Name = "nextiscustomlistviewcontainer"
        Me.Size = New System.Drawing.Size(830, 437)
        Me.pnPager.ResumeLayout(False)
        Me.pnPager.PerformLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnListView.ResumeLayout(False)
        Me.pnFilterOther.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.pnFilterName.ResumeLayout(False)
        CType(Me.lstFilterName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.pnFilterBrands.ResumeLayout(False)
        CType(Me.lstFilterBrands, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pnFilterBrands As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnApplyFilterBrand As Ixleza.Controls.IStandardButton
    Friend WithEvents lstFilterBrands As Ixleza.Controls.IListView
    Friend WithEvents pnFilterName As System.Windows.Forms.Panel
    Friend WithEvents lstFilterName As Ixleza.Controls.IListView
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnApplyFilterName As Ixleza.Controls.IStandardButton
    Friend WithEvents btnFilterBrands_UnCheckAll As Ixleza.Controls.IStandardButton
    Friend WithEvents btnFilterBrands_CheckAll As Ixleza.Controls.IStandardButton
    Friend WithEvents btnFilterNames_UnCheckAll As Ixleza.Controls.IStandardButton
    Friend WithEvents btnFilterNames_CheckAll As Ixleza.Controls.IStandardButton
    Friend WithEvents pnFilterOther As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btnApplyFilterOther As Ixleza.Controls.IStandardButton
    Friend WithEvents optFilterItems_WithConnection_OnStock As Ixleza.Controls.IStandardOption
    Friend WithEvents optFilterItems_WithConnection As Ixleza.Controls.IStandardOption
    Friend WithEvents optFilterItems_All As Ixleza.Controls.IStandardOption
    Friend WithEvents pnListView As System.Windows.Forms.Panel
    Friend WithEvents _nextiscustomlistviewcontainer_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _nextiscustomlistviewcontainer_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _nextiscustomlistviewcontainer_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _nextiscustomlistviewcontainer_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

End Class
