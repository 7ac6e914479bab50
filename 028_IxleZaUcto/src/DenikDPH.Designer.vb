Partial Class DenikDPH
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
        <System.Diagnostics.DebuggerNonUserCode()> _
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

    'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DenikDPH))
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(CType(3, Infragistics.Win.UltraWinDock.DockedLocation), New System.Guid("ebc056a9-e9b5-4273-9d3a-68d7544e3966"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("e6f05b53-407b-482f-8163-90a5b316f194"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("ebc056a9-e9b5-4273-9d3a-68d7544e3966"), -1)
        Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("1b84c33e-94b9-4a62-85f0-69e3d9b98f09"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("ebc056a9-e9b5-4273-9d3a-68d7544e3966"), -1)
        Dim PagingInfo2 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Otevřít")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tisk")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_popUp")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_popUp")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Otevřít")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_Nastroje")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tisk")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_Nastroje")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tools_Differ_DPH_UCTO")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GenerovatDenik_Obdobi")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Predkontace_Ucetnich_Pohybu")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Otevřít")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrvDoklad")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UctDoklad")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrvDoklad")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tisk")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tools_Differ_DPH_UCTO")
        Me.DpH_Sestavy1 = New DPH_Sestavy()
        Me.pn_SouhrnneInformace = New System.Windows.Forms.Panel()
        Me.GrdSummary = New Core.IxleZaGrid()
        Me.UltraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me.GrdItems = New Core.IxleZaGrid()
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._DenikDPHUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._DenikDPHUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._DenikDPHUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._DenikDPHUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._DenikDPHAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.AxGridInfo1 = New Core.AXGridInfo()
        Me.AxFindBar1 = New Core.AXFindBar()
        Me.pn_SouhrnneInformace.SuspendLayout()
        CType(Me.GrdSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea2.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.DockableWindow2.SuspendLayout()
        Me.SuspendLayout()
        '
        'DpH_Sestavy1
        '
        Me.DpH_Sestavy1.Location = New System.Drawing.Point(1, 17)
        Me.DpH_Sestavy1.Name = "DpH_Sestavy1"
        Me.DpH_Sestavy1.Size = New System.Drawing.Size(398, 129)
        Me.DpH_Sestavy1.TabIndex = 225
        '
        'pn_SouhrnneInformace
        '
        Me.pn_SouhrnneInformace.Controls.Add(Me.GrdSummary)
        Me.pn_SouhrnneInformace.Location = New System.Drawing.Point(1, 17)
        Me.pn_SouhrnneInformace.Name = "pn_SouhrnneInformace"
        Me.pn_SouhrnneInformace.Size = New System.Drawing.Size(401, 129)
        Me.pn_SouhrnneInformace.TabIndex = 236
        '
        'GrdSummary
        '
        Me.GrdSummary.AddButtonText = "Nová položka"
        Me.GrdSummary.ApprovingAutoCheck = False
        Me.GrdSummary.ApprovingFieldDocument = ""
        Me.GrdSummary.ApprovingFieldIndicator = ""
        Me.GrdSummary.ApprovingVisibleFields = CType(resources.GetObject("GrdSummary.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.GrdSummary.AutoTranslate = True
        Me.GrdSummary.CommandTimeout = 600000
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.GrdSummary, "mn_popUp")
        Me.GrdSummary.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdSummary.DefaultPageSize = 10000
        UltraGridBand1.ColHeadersVisible = False
        UltraGridBand1.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        UltraGridBand1.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GrdSummary.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GrdSummary.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.GrdSummary.DisplayLayout.FilterDropDownButtonImageActive = CType(resources.GetObject("GrdInfo.DisplayLayout.FilterDropDownButtonImageActive"), System.Drawing.Image)
        Me.GrdSummary.DisplayLayout.InterBandSpacing = 10
        Me.GrdSummary.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GrdSummary.DisplayLayout.Override.RowSelectorWidth = 12
        Me.GrdSummary.DisplayLayout.Override.RowSpacingAfter = 0
        Me.GrdSummary.DisplayLayout.Override.RowSpacingBefore = 0
        Me.GrdSummary.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(1, 68, 208)
        Me.GrdSummary.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GrdSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdSummary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GrdSummary.HoldSelection = True
        Me.GrdSummary.iAdapter1 = Nothing
        Me.GrdSummary.iAdapter2 = Nothing
        Me.GrdSummary.iChildColumn = ""
        Me.GrdSummary.iDataSet = Nothing
        Me.GrdSummary.iParentColumn = ""
        Me.GrdSummary.iQryLevel1 = ""
        Me.GrdSummary.iQryLevel2 = ""
        Me.GrdSummary.IsSuspended = False
        Me.GrdSummary.Location = New System.Drawing.Point(0, 0)
        Me.GrdSummary.Name = "GrdSummary"
        Me.GrdSummary.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.GrdSummary.Pager = PagingInfo1
        Me.GrdSummary.PagerEnabled = False
        Me.GrdSummary.ProgressIndicator = CType(1, Core.IxleZaGrid.ProgressIndicatorType)
        Me.GrdSummary.RowIndicatorCondition_Black = -1
        Me.GrdSummary.RowIndicatorCondition_Blue = -1
        Me.GrdSummary.RowIndicatorCondition_BlueDark = -1
        Me.GrdSummary.RowIndicatorCondition_BlueLight = -1
        Me.GrdSummary.RowIndicatorCondition_Gray = -1
        Me.GrdSummary.RowIndicatorCondition_GrayDark = -1
        Me.GrdSummary.RowIndicatorCondition_GrayLight = -1
        Me.GrdSummary.RowIndicatorCondition_Green = -1
        Me.GrdSummary.RowIndicatorCondition_GreenLight = -1
        Me.GrdSummary.RowIndicatorCondition_Red = -1
        Me.GrdSummary.RowIndicatorCondition_RedCrimson = -1
        Me.GrdSummary.RowIndicatorCondition_RedDark = -1
        Me.GrdSummary.RowIndicatorCondition_RedLight = -1
        Me.GrdSummary.RowIndicatorCondition_White = -1
        Me.GrdSummary.RowIndicatorCondition_Yelow = -1
        Me.GrdSummary.RowIndicatorCondition_YelowDark = -1
        Me.GrdSummary.RowIndicatorCondition_YelowLight = -1
        Me.GrdSummary.RowIndicatorEnabled = False
        Me.GrdSummary.RowIndicatorFieldData = ""
        Me.GrdSummary.SetDataReadOnly = True
        Me.GrdSummary.Size = New System.Drawing.Size(401, 129)
        Me.GrdSummary.StyleSetName = "gridstyle1"
        Me.GrdSummary.TabIndex = 211
        Me.GrdSummary.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.GrdSummary.ViewAddButton = False
        '
        'UltraDockManager1
        '
        Me.UltraDockManager1.DefaultGroupSettings.TabLocation = CType(4, Infragistics.Win.UltraWinDock.Location)
        Me.UltraDockManager1.DefaultGroupSettings.TabStyle = CType(10, Infragistics.Win.UltraWinTabs.TabStyle)
        Me.UltraDockManager1.DefaultPaneSettings.PaddingBottom = 1
        Me.UltraDockManager1.DefaultPaneSettings.PaddingLeft = 1
        Me.UltraDockManager1.DefaultPaneSettings.PaddingRight = 1
        Me.UltraDockManager1.DefaultPaneSettings.PaddingTop = 1
        DockAreaPane1.ChildPaneStyle = CType(0, Infragistics.Win.UltraWinDock.ChildPaneStyle)
        DockableControlPane1.Control = Me.DpH_Sestavy1
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(480, 64, 256, 384)
        DockableControlPane1.Size = New System.Drawing.Size(399, 147)
        DockableControlPane1.Text = "Sestavy pro DPH"
        DockableControlPane2.Control = Me.pn_SouhrnneInformace
        DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(280, 104, 216, 168)
        DockableControlPane2.Size = New System.Drawing.Size(403, 147)
        DockableControlPane2.Text = "Souhrnné informace"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1, DockableControlPane2})
        DockAreaPane1.Size = New System.Drawing.Size(808, 149)
        Me.UltraDockManager1.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1})
        Me.UltraDockManager1.HostControl = Me
        Me.UltraDockManager1.LayoutStyle = CType(1, Infragistics.Win.UltraWinDock.DockAreaLayoutStyle)
        Me.UltraDockManager1.ShowMenuButton = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraDockManager1.SplitterBarWidth = 3
        Me.UltraDockManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'GrdItems
        '
        Me.GrdItems.AddButtonText = "Nová položka"
        Me.GrdItems.ApprovingAutoCheck = False
        Me.GrdItems.ApprovingFieldDocument = ""
        Me.GrdItems.ApprovingFieldIndicator = ""
        Me.GrdItems.ApprovingVisibleFields = CType(resources.GetObject("GrdItems.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.GrdItems.AutoTranslate = True
        Me.GrdItems.CommandTimeout = 600000
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.GrdItems, "mn_popUp")
        Me.GrdItems.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdItems.DefaultPageSize = 10000
        Me.GrdItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdItems.HoldSelection = True
        Me.GrdItems.iAdapter1 = Nothing
        Me.GrdItems.iAdapter2 = Nothing
        Me.GrdItems.iChildColumn = ""
        Me.GrdItems.iDataSet = Nothing
        Me.GrdItems.iParentColumn = ""
        Me.GrdItems.iQryLevel1 = ""
        Me.GrdItems.iQryLevel2 = ""
        Me.GrdItems.IsSuspended = False
        Me.GrdItems.Location = New System.Drawing.Point(0, 54)
        Me.GrdItems.Name = "GrdItems"
        Me.GrdItems.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo2.ColumnForCount = "ID"
        PagingInfo2.ColumnSortOver = "Kod_Zbozi"
        PagingInfo2.CurrentPageIndex = 1
        PagingInfo2.PageSize = 10000
        PagingInfo2.Rows = 0
        Me.GrdItems.Pager = PagingInfo2
        Me.GrdItems.PagerEnabled = False
        Me.GrdItems.ProgressIndicator = CType(1, Core.IxleZaGrid.ProgressIndicatorType)
        Me.GrdItems.RowIndicatorCondition_Black = -1
        Me.GrdItems.RowIndicatorCondition_Blue = -1
        Me.GrdItems.RowIndicatorCondition_BlueDark = -1
        Me.GrdItems.RowIndicatorCondition_BlueLight = -1
        Me.GrdItems.RowIndicatorCondition_Gray = -1
        Me.GrdItems.RowIndicatorCondition_GrayDark = -1
        Me.GrdItems.RowIndicatorCondition_GrayLight = -1
        Me.GrdItems.RowIndicatorCondition_Green = -1
        Me.GrdItems.RowIndicatorCondition_GreenLight = -1
        Me.GrdItems.RowIndicatorCondition_Red = -1
        Me.GrdItems.RowIndicatorCondition_RedCrimson = -1
        Me.GrdItems.RowIndicatorCondition_RedDark = -1
        Me.GrdItems.RowIndicatorCondition_RedLight = -1
        Me.GrdItems.RowIndicatorCondition_White = -1
        Me.GrdItems.RowIndicatorCondition_Yelow = -1
        Me.GrdItems.RowIndicatorCondition_YelowDark = -1
        Me.GrdItems.RowIndicatorCondition_YelowLight = -1
        Me.GrdItems.RowIndicatorEnabled = False
        Me.GrdItems.RowIndicatorFieldData = ""
        Me.GrdItems.SetDataReadOnly = True
        Me.GrdItems.Size = New System.Drawing.Size(808, 284)
        Me.GrdItems.StyleSetName = "gridstyle1"
        Me.GrdItems.TabIndex = 210
        Me.GrdItems.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.GrdItems.ViewAddButton = False
        '
        '_DenikUcetnichOperaci_Toolbars_Dock_Area_Top
        '
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(229, 229, 215)
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Top.Name = "_DenikUcetnichOperaci_Toolbars_Dock_Area_Top"
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(808, 28)
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        PopupMenuTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, PopupMenuTool2})
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance1.Image = My.Resources._New
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        ButtonTool5.SharedPropsInternal.Caption = "Přidat"
        ButtonTool6.SharedPropsInternal.Caption = "Upravit"
        Appearance2.Image = My.Resources.Delete
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool7.SharedPropsInternal.Caption = "Odstranit"
        PopupMenuTool3.SharedPropsInternal.Caption = "mn_popUp"
        PopupMenuTool3.SharedPropsInternal.Visible = False
        ButtonTool8.InstanceProps.IsFirstInGroup = True
        PopupMenuTool5.InstanceProps.IsFirstInGroup = True
        ButtonTool10.InstanceProps.IsFirstInGroup = True
        ButtonTool12.InstanceProps.IsFirstInGroup = True
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool4, ButtonTool8, ButtonTool9, PopupMenuTool5, ButtonTool10, ButtonTool11, ButtonTool12})
        PopupMenuTool6.SharedPropsInternal.Caption = "Nástroje"
        PopupMenuTool6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool13})
        ButtonTool14.SharedPropsInternal.Caption = "Generovat deník za vybrané účetní období"
        ButtonTool15.SharedPropsInternal.Caption = "Předkontace účetních pohybů za zvolené období"
        Appearance3.Image = My.Resources.Refresh_16
        ButtonTool16.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool16.SharedPropsInternal.Caption = "Aktualizovat"
        Appearance4.Image = My.Resources.Edit
        PopupMenuTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        PopupMenuTool7.SharedPropsInternal.Caption = "Otevřít"
        PopupMenuTool7.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool17})
        ButtonTool18.SharedPropsInternal.Caption = "Účetní doklad"
        ButtonTool19.SharedPropsInternal.Caption = "Prvotní doklad"
        Appearance5.Image = My.Resources.Export
        ButtonTool20.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool20.SharedPropsInternal.Caption = "Export"
        Appearance6.Image = My.Resources.Printer_16
        ButtonTool21.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        ButtonTool21.SharedPropsInternal.Caption = "Tisk"
        ButtonTool22.SharedPropsInternal.Caption = "Přehled dokladů s rozdílnou částkou v deníku DPH a v účetnictví"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, ButtonTool7, PopupMenuTool3, PopupMenuTool6, ButtonTool14, ButtonTool15, ButtonTool16, PopupMenuTool7, ButtonTool18, ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22})
        '
        '_DenikUcetnichOperaci_Toolbars_Dock_Area_Bottom
        '
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(229, 229, 215)
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 512)
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Bottom.Name = "_DenikUcetnichOperaci_Toolbars_Dock_Area_Bottom"
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(808, 0)
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_DenikUcetnichOperaci_Toolbars_Dock_Area_Left
        '
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(229, 229, 215)
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Left.Name = "_DenikUcetnichOperaci_Toolbars_Dock_Area_Left"
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 484)
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_DenikUcetnichOperaci_Toolbars_Dock_Area_Right
        '
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(229, 229, 215)
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(808, 28)
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Right.Name = "_DenikUcetnichOperaci_Toolbars_Dock_Area_Right"
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 484)
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_DenikDPHUnpinnedTabAreaLeft
        '
        Me._DenikDPHUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._DenikDPHUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._DenikDPHUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 28)
        Me._DenikDPHUnpinnedTabAreaLeft.Name = "_DenikDPHUnpinnedTabAreaLeft"
        Me._DenikDPHUnpinnedTabAreaLeft.Owner = Me.UltraDockManager1
        Me._DenikDPHUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 484)
        Me._DenikDPHUnpinnedTabAreaLeft.TabIndex = 220
        '
        '_DenikDPHUnpinnedTabAreaRight
        '
        Me._DenikDPHUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._DenikDPHUnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._DenikDPHUnpinnedTabAreaRight.Location = New System.Drawing.Point(808, 28)
        Me._DenikDPHUnpinnedTabAreaRight.Name = "_DenikDPHUnpinnedTabAreaRight"
        Me._DenikDPHUnpinnedTabAreaRight.Owner = Me.UltraDockManager1
        Me._DenikDPHUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 484)
        Me._DenikDPHUnpinnedTabAreaRight.TabIndex = 221
        '
        '_DenikDPHUnpinnedTabAreaTop
        '
        Me._DenikDPHUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._DenikDPHUnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._DenikDPHUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 28)
        Me._DenikDPHUnpinnedTabAreaTop.Name = "_DenikDPHUnpinnedTabAreaTop"
        Me._DenikDPHUnpinnedTabAreaTop.Owner = Me.UltraDockManager1
        Me._DenikDPHUnpinnedTabAreaTop.Size = New System.Drawing.Size(808, 0)
        Me._DenikDPHUnpinnedTabAreaTop.TabIndex = 222
        '
        '_DenikDPHUnpinnedTabAreaBottom
        '
        Me._DenikDPHUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._DenikDPHUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._DenikDPHUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 512)
        Me._DenikDPHUnpinnedTabAreaBottom.Name = "_DenikDPHUnpinnedTabAreaBottom"
        Me._DenikDPHUnpinnedTabAreaBottom.Owner = Me.UltraDockManager1
        Me._DenikDPHUnpinnedTabAreaBottom.Size = New System.Drawing.Size(808, 0)
        Me._DenikDPHUnpinnedTabAreaBottom.TabIndex = 223
        '
        '_DenikDPHAutoHideControl
        '
        Me._DenikDPHAutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._DenikDPHAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._DenikDPHAutoHideControl.Name = "_DenikDPHAutoHideControl"
        Me._DenikDPHAutoHideControl.Owner = Me.UltraDockManager1
        Me._DenikDPHAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._DenikDPHAutoHideControl.TabIndex = 224
        '
        'WindowDockingArea2
        '
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow2)
        Me.WindowDockingArea2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.WindowDockingArea2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.WindowDockingArea2.Location = New System.Drawing.Point(0, 360)
        Me.WindowDockingArea2.Name = "WindowDockingArea2"
        Me.WindowDockingArea2.Owner = Me.UltraDockManager1
        Me.WindowDockingArea2.Size = New System.Drawing.Size(808, 152)
        Me.WindowDockingArea2.TabIndex = 231
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.DpH_Sestavy1)
        Me.DockableWindow1.Location = New System.Drawing.Point(1, 4)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.UltraDockManager1
        Me.DockableWindow1.Size = New System.Drawing.Size(400, 147)
        Me.DockableWindow1.TabIndex = 236
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Controls.Add(Me.pn_SouhrnneInformace)
        Me.DockableWindow2.Location = New System.Drawing.Point(404, 4)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.UltraDockManager1
        Me.DockableWindow2.Size = New System.Drawing.Size(403, 147)
        Me.DockableWindow2.TabIndex = 237
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.GrdItems
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 338)
        Me.AxGridInfo1.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Size = New System.Drawing.Size(808, 22)
        Me.AxGridInfo1.TabIndex = 215
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = False
        Me.AxGridInfo1.ViewTimer = False
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        'AxFindBar1
        '
        Me.AxFindBar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.AxFindBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxFindBar1.DockControl = Me.UltraDockManager1
        Me.AxFindBar1.FilterDate = False
        Me.AxFindBar1.FilterDateCheckVisible = False
        Me.AxFindBar1.FilterDateFrom = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.FilterDateTo = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.FilterDateVisible = False
        Me.AxFindBar1.FilterValue = False
        Me.AxFindBar1.FilterValueFrom = 0R
        Me.AxFindBar1.FilterValueTo = 0R
        Me.AxFindBar1.FilterValueVisible = False
        Me.AxFindBar1.FindButtonCaption = "Hledat"
        Me.AxFindBar1.FindButtonVisible = True
        Me.AxFindBar1.FindedText = ""
        Me.AxFindBar1.FindVisible = True
        Me.AxFindBar1.Grid = Nothing
        Me.AxFindBar1.GridDesignerVisible = True
        Me.AxFindBar1.GUID = "123456789-456456445-ASDASDFSWEVDSDF-sDFRW"
        Me.AxFindBar1.HiddenColumns = ""
        Me.AxFindBar1.Location = New System.Drawing.Point(0, 28)
        Me.AxFindBar1.Name = "AxFindBar1"
        Me.AxFindBar1.Size = New System.Drawing.Size(808, 26)
        Me.AxFindBar1.SwitchDateButtonVisible = False
        Me.AxFindBar1.TabIndex = 0
        Me.AxFindBar1.TOPValue = CType(5000, Core.AXFindBar.TopSelectEnum)
        Me.AxFindBar1.UCTCtvrtleti = 1
        Me.AxFindBar1.UCTCtvrtletiChecked = False
        Me.AxFindBar1.UCTCtvrtletiCheckVisible = False
        Me.AxFindBar1.UCTCtvrtletiVisible = False
        Me.AxFindBar1.UCTDatum = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.UCTDatumVisible = False
        Me.AxFindBar1.UCTMesic = 7
        Me.AxFindBar1.UCTMesicChecked = True
        Me.AxFindBar1.UCTMesicCheckVisible = True
        Me.AxFindBar1.UCTMesicVisible = True
        Me.AxFindBar1.UCTRok = 2006
        Me.AxFindBar1.UCTRokChecked = True
        Me.AxFindBar1.UCTRokCheckVisible = False
        Me.AxFindBar1.UCTRokVisible = True
        Me.AxFindBar1.ViewTOPSelect = False
        '
        'DenikDPH
        '
        Me.Controls.Add(Me._DenikDPHAutoHideControl)
        Me.Controls.Add(Me.GrdItems)
        Me.Controls.Add(Me.AxGridInfo1)
        Me.Controls.Add(Me.AxFindBar1)
        Me.Controls.Add(Me.WindowDockingArea2)
        Me.Controls.Add(Me._DenikDPHUnpinnedTabAreaTop)
        Me.Controls.Add(Me._DenikDPHUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._DenikDPHUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._DenikDPHUnpinnedTabAreaRight)
        Me.Controls.Add(Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Top)
        Me.Name = "DenikDPH"
        Me.Size = New System.Drawing.Size(808, 512)
        Me.pn_SouhrnneInformace.ResumeLayout(False)
        CType(Me.GrdSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea2.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents AxFindBar1 As Core.AXFindBar
        Public WithEvents GrdItems As Core.IxleZaGrid
        Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
        Friend WithEvents _DenikUcetnichOperaci_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Friend WithEvents _DenikUcetnichOperaci_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Friend WithEvents _DenikUcetnichOperaci_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Friend WithEvents _DenikUcetnichOperaci_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Friend WithEvents AxGridInfo1 As Core.AXGridInfo
        Friend WithEvents _DenikDPHUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Friend WithEvents _DenikDPHUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Friend WithEvents _DenikDPHUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Friend WithEvents _DenikDPHUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Friend WithEvents _DenikDPHAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
        Friend WithEvents UltraDockManager1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents DpH_Sestavy1 As DPH_Sestavy
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents pn_SouhrnneInformace As System.Windows.Forms.Panel
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
    Public WithEvents GrdSummary As Core.IxleZaGrid
End Class
