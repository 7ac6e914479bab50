<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlStruktura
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
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("ToolsControl")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Reposition")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Rename")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("OnlyMy", "")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("AutoRefresh", "")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("pmnTools")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Reposition")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Rename")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MakeInventura")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim StateButtonTool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("OnlyMy", "")
        Dim StateButtonTool4 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("AutoRefresh", "")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Reposition")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Rename")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MakeInventura")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim StateButtonTool5 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("OnlyMy", "")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool6 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("AutoRefresh", "")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ColumnSet2 As Infragistics.Win.UltraWinTree.UltraTreeColumnSet = New Infragistics.Win.UltraWinTree.UltraTreeColumnSet
        Dim Column1 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Column2 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTreeNode1 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode2 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode3 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("find")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("clear")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("up")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("down")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me._ctlStruktura_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.treeStructure = New Ixleza.Controls.ITreeView
        Me._ctlStruktura_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._ctlStruktura_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._ctlStruktura_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.txtSearch = New Ixleza.Controls.ITextEditor
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.treeStructure, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.txtSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_ctlStruktura_Toolbars_Dock_Area_Left
        '
        Me._ctlStruktura_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlStruktura_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._ctlStruktura_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ctlStruktura_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlStruktura_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._ctlStruktura_Toolbars_Dock_Area_Left.Name = "_ctlStruktura_Toolbars_Dock_Area_Left"
        Me._ctlStruktura_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 446)
        Me._ctlStruktura_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.LockToolbars = True
        Me.UltraToolbarsManager1.MdiMergeable = False
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.UltraToolbarsManager1.MenuSettings.Appearance = Appearance14
        Me.UltraToolbarsManager1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowMenuShadows = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool2.InstanceProps.IsFirstInGroup = True
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        ButtonTool6.InstanceProps.IsFirstInGroup = True
        LabelTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool7.InstanceProps.IsFirstInGroup = True
        StateButtonTool2.Checked = True
        StateButtonTool2.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, LabelTool1, StateButtonTool1, ButtonTool7, StateButtonTool2})
        UltraToolbar1.Text = "ToolsControl"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Appearance1.ForeColor = System.Drawing.Color.Black
        Me.UltraToolbarsManager1.ToolbarSettings.Appearance = Appearance1
        Me.UltraToolbarsManager1.ToolbarSettings.BorderStyleDocked = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Appearance15.ForeColor = System.Drawing.Color.Black
        Me.UltraToolbarsManager1.ToolbarSettings.ToolAppearance = Appearance15
        Appearance7.Image = My.Resources.Resources.Refresh_16
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ButtonTool8.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool8.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool8.SharedPropsInternal.Tag = "<LS:789#>"
        PopupMenuTool1.SharedPropsInternal.Caption = "pmnTools"
        ButtonTool10.InstanceProps.IsFirstInGroup = True
        ButtonTool11.InstanceProps.IsFirstInGroup = True
        ButtonTool14.InstanceProps.IsFirstInGroup = True
        ButtonTool15.InstanceProps.IsFirstInGroup = True
        StateButtonTool3.InstanceProps.IsFirstInGroup = True
        StateButtonTool4.Checked = True
        ButtonTool16.InstanceProps.IsFirstInGroup = True
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15, StateButtonTool3, StateButtonTool4, ButtonTool16})
        Appearance20.Image = My.Resources.Resources._New
        ButtonTool17.SharedPropsInternal.AppearancesSmall.Appearance = Appearance20
        ButtonTool17.SharedPropsInternal.Caption = "Nová"
        ButtonTool17.SharedPropsInternal.Tag = "<LS:790#>"
        Appearance6.Image = My.Resources.Resources.close_16_a
        ButtonTool18.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        ButtonTool18.SharedPropsInternal.Caption = "Odstranit"
        ButtonTool18.SharedPropsInternal.Tag = "<LS:791#>"
        Appearance22.Image = My.Resources.Resources.MoveToFolderHS
        ButtonTool19.SharedPropsInternal.AppearancesSmall.Appearance = Appearance22
        ButtonTool19.SharedPropsInternal.Caption = "Přesunout/sloučit"
        ButtonTool19.SharedPropsInternal.Tag = "<LS:792#>"
        Appearance8.Image = My.Resources.Resources.Rename_16
        ButtonTool20.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        ButtonTool20.SharedPropsInternal.Caption = "Přejmenovat"
        ButtonTool20.SharedPropsInternal.Tag = "<LS:793#>"
        Appearance16.Image = My.Resources.Resources.Cut_16
        ButtonTool21.SharedPropsInternal.AppearancesSmall.Appearance = Appearance16
        ButtonTool21.SharedPropsInternal.Caption = "Vyjmout"
        ButtonTool21.SharedPropsInternal.Tag = "<LS:794#>"
        Appearance17.Image = My.Resources.Resources.Paste_16
        ButtonTool22.SharedPropsInternal.AppearancesSmall.Appearance = Appearance17
        ButtonTool22.SharedPropsInternal.Caption = "Vložit"
        ButtonTool22.SharedPropsInternal.Tag = "<LS:795#>"
        Appearance18.Image = My.Resources.Resources.Copy_Move_Right
        ButtonTool23.SharedPropsInternal.AppearancesSmall.Appearance = Appearance18
        ButtonTool23.SharedPropsInternal.Caption = "Vytvořit inventůru skladu k vybrané skupině"
        LabelTool2.SharedPropsInternal.Spring = True
        Appearance19.Image = My.Resources.Resources.Casual_Blue_Male
        StateButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance19
        StateButtonTool5.SharedPropsInternal.Caption = "Jen moje segmenty katalogu"
        StateButtonTool5.SharedPropsInternal.DescriptionOnMenu = "Zobrazí se jen skupiny u nichž jsem nastaven jako zodpovědná osoba nebo správce"
        StateButtonTool6.Checked = True
        Appearance24.Image = My.Resources.Resources.ToBasket
        StateButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance24
        StateButtonTool6.SharedPropsInternal.Caption = "Automaticky aktualizovat seznam karet"
        StateButtonTool6.SharedPropsInternal.DescriptionOnMenu = "Při kliknutí na větev stromu automaticky načte odpovídající karty "
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool8, PopupMenuTool1, ButtonTool17, ButtonTool18, ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22, ButtonTool23, LabelTool2, StateButtonTool5, StateButtonTool6})
        '
        'treeStructure
        '
        Me.treeStructure.AllowAutoDragScrolling = False
        Me.treeStructure.AllowKeyboardSearch = False
        Appearance2.ForeColor = System.Drawing.Color.Black
        Me.treeStructure.Appearance = Appearance2
        Me.treeStructure.AutoScrollHorizontal = Infragistics.Win.DefaultableBoolean.[False]
        Me.treeStructure.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.treeStructure.ColumnSettings.AutoFitColumns = Infragistics.Win.UltraWinTree.AutoFitColumns.ResizeAllColumns
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Appearance21.ForeColor = System.Drawing.Color.Black
        Me.treeStructure.ColumnSettings.CellAppearance = Appearance21
        Me.treeStructure.ColumnSettings.CellWrapText = Infragistics.Win.DefaultableBoolean.[False]
        Me.treeStructure.ColumnSettings.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        ColumnSet2.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Column1.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Disabled
        Column1.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        Column1.DataType = GetType(String)
        Appearance11.TextHAlignAsString = "Left"
        Column1.HeaderAppearance = Appearance11
        Column1.Key = "Nazev"
        Column1.LayoutInfo.MinimumCellSize = New System.Drawing.Size(160, 0)
        Column1.LayoutInfo.MinimumLabelSize = New System.Drawing.Size(160, 0)
        Column1.LayoutInfo.PreferredCellSize = New System.Drawing.Size(160, 0)
        Column1.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(160, 0)
        Column1.LayoutInfo.SpanX = 2
        Column1.LayoutInfo.SpanY = 2
        Column1.Text = "Skupina"
        Column2.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Disabled
        Column2.AutoSizeMode = Infragistics.Win.UltraWinTree.ColumnAutoSizeMode.None
        Column2.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        Appearance10.ForeColor = System.Drawing.Color.Gray
        Column2.CellAppearance = Appearance10
        Column2.DataType = GetType(Integer)
        Column2.Format = "#0"
        Column2.Key = "Pocet"
        Column2.LayoutInfo.AllowCellSizing = Infragistics.Win.UltraWinTree.LayoutSizing.None
        Column2.LayoutInfo.MinimumCellSize = New System.Drawing.Size(50, 0)
        Column2.LayoutInfo.MinimumLabelSize = New System.Drawing.Size(50, 0)
        Column2.LayoutInfo.PreferredCellSize = New System.Drawing.Size(50, 0)
        Column2.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(50, 0)
        Column2.LayoutInfo.SpanX = 2
        Column2.LayoutInfo.SpanY = 2
        Column2.Text = "Pocet"
        ColumnSet2.Columns.Add(Column1)
        ColumnSet2.Columns.Add(Column2)
        Me.treeStructure.ColumnSettings.RootColumnSet = ColumnSet2
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.treeStructure, "pmnTools")
        Me.treeStructure.DisplayStyle = Infragistics.Win.UltraWinTree.UltraTreeDisplayStyle.WindowsVista
        Me.treeStructure.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeStructure.FullRowSelect = True
        Me.treeStructure.HideExpansionIndicators = Infragistics.Win.UltraWinTree.HideExpansionIndicators.Never
        Me.treeStructure.HideSelection = False
        Me.treeStructure.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.treeStructure.IncludeCollapsedDescendantsOnRangeSelection = Infragistics.Win.DefaultableBoolean.[False]
        Me.treeStructure.Location = New System.Drawing.Point(0, 64)
        Me.treeStructure.Name = "treeStructure"
        Me.treeStructure.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
        Me.treeStructure.NodeConnectorStyle = Infragistics.Win.UltraWinTree.NodeConnectorStyle.Dotted
        UltraTreeNode1.Text = ""
        UltraTreeNode2.Text = ""
        UltraTreeNode3.Text = ""
        Me.treeStructure.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode1, UltraTreeNode2, UltraTreeNode3})
        Override1.AllowAutoDragExpand = Infragistics.Win.UltraWinTree.AllowAutoDragExpand.ExpandOnDragHoverWhenExpansionIndicatorVisible
        Override1.AllowCopy = Infragistics.Win.DefaultableBoolean.[False]
        Override1.AllowCut = Infragistics.Win.DefaultableBoolean.[False]
        Override1.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Override1.AllowPaste = Infragistics.Win.DefaultableBoolean.[False]
        Override1.CellClickAction = Infragistics.Win.UltraWinTree.CellClickAction.ActivateCell
        Override1.Multiline = Infragistics.Win.DefaultableBoolean.[False]
        Override1.SelectionType = Infragistics.Win.UltraWinTree.SelectType.Single
        Override1.ShowEditorButtons = Infragistics.Win.UltraWinTree.ShowEditorButtons.Never
        Override1.ShowExpansionIndicator = Infragistics.Win.UltraWinTree.ShowExpansionIndicator.CheckOnExpand
        Override1.Sort = Infragistics.Win.UltraWinTree.SortType.Descending
        Me.treeStructure.Override = Override1
        Me.treeStructure.Scrollable = Infragistics.Win.UltraWinTree.Scrollbar.Both
        Me.treeStructure.ScrollBounds = Infragistics.Win.UltraWinTree.ScrollBounds.ScrollToLastItem
        Me.treeStructure.Size = New System.Drawing.Size(462, 410)
        Me.treeStructure.TabIndex = 39
        Me.treeStructure.UpdateMode = Infragistics.Win.UltraWinTree.UpdateMode.OnActiveNodeChange
        Me.treeStructure.UseAppStyling = False
        Me.treeStructure.ViewStyle = Infragistics.Win.UltraWinTree.ViewStyle.OutlookExpress
        '
        '_ctlStruktura_Toolbars_Dock_Area_Right
        '
        Me._ctlStruktura_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlStruktura_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._ctlStruktura_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ctlStruktura_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlStruktura_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(462, 28)
        Me._ctlStruktura_Toolbars_Dock_Area_Right.Name = "_ctlStruktura_Toolbars_Dock_Area_Right"
        Me._ctlStruktura_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 446)
        Me._ctlStruktura_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlStruktura_Toolbars_Dock_Area_Top
        '
        Me._ctlStruktura_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlStruktura_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._ctlStruktura_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ctlStruktura_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlStruktura_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ctlStruktura_Toolbars_Dock_Area_Top.Name = "_ctlStruktura_Toolbars_Dock_Area_Top"
        Me._ctlStruktura_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(462, 28)
        Me._ctlStruktura_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlStruktura_Toolbars_Dock_Area_Bottom
        '
        Me._ctlStruktura_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlStruktura_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._ctlStruktura_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ctlStruktura_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlStruktura_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 474)
        Me._ctlStruktura_Toolbars_Dock_Area_Bottom.Name = "_ctlStruktura_Toolbars_Dock_Area_Bottom"
        Me._ctlStruktura_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(462, 0)
        Me._ctlStruktura_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.txtSearch)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 28)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(462, 36)
        Me.Panel2.TabIndex = 44
        '
        'txtSearch
        '
        Appearance4.BorderColor = System.Drawing.Color.Gainsboro
        Me.txtSearch.Appearance = Appearance4
        Me.txtSearch.AutoSize = False
        Me.txtSearch.AutoTranslate = True
        Me.txtSearch.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.FontData.Name = "Webdings"
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        EditorButton1.Appearance = Appearance3
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        EditorButton1.Key = "find"
        EditorButton1.Text = "a"
        EditorButton1.Visible = False
        Appearance9.BackColor = System.Drawing.Color.White
        Appearance9.FontData.Name = "Webdings"
        Appearance9.Image = My.Resources.Resources.ClearInputButton
        Appearance9.TextHAlignAsString = "Center"
        Appearance9.TextVAlignAsString = "Middle"
        EditorButton2.Appearance = Appearance9
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        EditorButton2.Key = "clear"
        EditorButton2.Text = ""
        EditorButton2.Visible = False
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.Image = My.Resources.Resources.navigate_up_16
        Appearance12.TextHAlignAsString = "Center"
        Appearance12.TextVAlignAsString = "Middle"
        EditorButton3.Appearance = Appearance12
        EditorButton3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        EditorButton3.Key = "up"
        EditorButton3.Visible = False
        Appearance13.BackColor = System.Drawing.Color.White
        Appearance13.Image = My.Resources.Resources.navigate_down_16
        Appearance13.TextHAlignAsString = "Center"
        Appearance13.TextVAlignAsString = "Middle"
        EditorButton4.Appearance = Appearance13
        EditorButton4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        EditorButton4.Key = "down"
        EditorButton4.Visible = False
        Me.txtSearch.ButtonsRight.Add(EditorButton1)
        Me.txtSearch.ButtonsRight.Add(EditorButton2)
        Me.txtSearch.ButtonsRight.Add(EditorButton3)
        Me.txtSearch.ButtonsRight.Add(EditorButton4)
        Me.txtSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSearch.Location = New System.Drawing.Point(5, 5)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.NullText = "Zadejte hledaný text..."
        Appearance5.ForeColor = System.Drawing.Color.DarkGray
        Appearance5.Image = My.Resources.Resources.serach_field_16c
        Me.txtSearch.NullTextAppearance = Appearance5
        Me.txtSearch.Size = New System.Drawing.Size(452, 26)
        Me.txtSearch.TabIndex = 1
        Me.txtSearch.Tag = "main_menu_search"
        Me.txtSearch.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ctlStruktura
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.treeStructure)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me._ctlStruktura_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._ctlStruktura_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._ctlStruktura_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._ctlStruktura_Toolbars_Dock_Area_Top)
        Me.Name = "ctlStruktura"
        Me.Size = New System.Drawing.Size(462, 474)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.treeStructure, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.txtSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _ctlStruktura_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlStruktura_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlStruktura_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlStruktura_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents treeStructure As Ixleza.Controls.ITreeView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtSearch As Ixleza.Controls.ITextEditor
End Class
