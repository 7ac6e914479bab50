<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DashboardConfiguration
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Up")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Down")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ControlContainerTool1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Sloupce")
        Dim ControlContainerTool2 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Vyska")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim UltraToolbar4 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim LabelTool3 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool4 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn3 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SortIndex")
        Me.pnPanelsSelected = New System.Windows.Forms.Panel()
        Me.lstPanelsSelected = New Ixleza.Controls.IListView()
        Me._pnPanelsSelected_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.tbActivePanes = New Ixleza.Controls.IToolbar()
        Me._pnPanelsSelected_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnPanelsSelected_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnPanelsSelected_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.pnPanelsAll = New System.Windows.Forms.Panel()
        Me.treeAll = New Ixleza.Controls.ITreeView()
        Me.UltraSplitter2 = New Infragistics.Win.Misc.UltraSplitter()
        Me.lblDescription = New Ixleza.Controls.ILabel()
        Me._pnPanelsAll_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.tbAllPanes = New Ixleza.Controls.IToolbar()
        Me._pnPanelsAll_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnPanelsAll_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnPanelsAll_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraButton1 = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UltraSplitter1 = New Infragistics.Win.Misc.UltraSplitter()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.pnPanelsSelected.SuspendLayout()
        CType(Me.lstPanelsSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbActivePanes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPanelsAll.SuspendLayout()
        CType(Me.treeAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbAllPanes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnPanelsSelected
        '
        Me.pnPanelsSelected.Controls.Add(Me.lstPanelsSelected)
        Me.pnPanelsSelected.Controls.Add(Me._pnPanelsSelected_Toolbars_Dock_Area_Left)
        Me.pnPanelsSelected.Controls.Add(Me._pnPanelsSelected_Toolbars_Dock_Area_Right)
        Me.pnPanelsSelected.Controls.Add(Me._pnPanelsSelected_Toolbars_Dock_Area_Bottom)
        Me.pnPanelsSelected.Controls.Add(Me._pnPanelsSelected_Toolbars_Dock_Area_Top)
        Me.pnPanelsSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnPanelsSelected.Location = New System.Drawing.Point(491, 0)
        Me.pnPanelsSelected.Name = "pnPanelsSelected"
        Me.pnPanelsSelected.Size = New System.Drawing.Size(516, 497)
        Me.pnPanelsSelected.TabIndex = 1
        '
        'lstPanelsSelected
        '
        Me.lstPanelsSelected.AutoTranslate = True
        Me.lstPanelsSelected.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.tbActivePanes.SetContextMenuUltra(Me.lstPanelsSelected, "PopupMenuTool1")
        Me.lstPanelsSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstPanelsSelected.ItemSettings.HideSelection = False
        Me.lstPanelsSelected.ItemSettings.SelectionType = Infragistics.Win.UltraWinListView.SelectionType.Extended
        Me.lstPanelsSelected.Location = New System.Drawing.Point(0, 25)
        Me.lstPanelsSelected.MainColumn.Text = "Název panelu"
        Me.lstPanelsSelected.Name = "lstPanelsSelected"
        Me.lstPanelsSelected.Size = New System.Drawing.Size(516, 472)
        UltraListViewSubItemColumn3.Key = "SortIndex"
        UltraListViewSubItemColumn3.Text = "SortIndex"
        UltraListViewSubItemColumn3.VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstPanelsSelected.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn3})
        Me.lstPanelsSelected.TabIndex = 4
        Me.lstPanelsSelected.Text = "UltraListView1"
        Me.lstPanelsSelected.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstPanelsSelected.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstPanelsSelected.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.Standard
        '
        '_pnPanelsSelected_Toolbars_Dock_Area_Left
        '
        Me._pnPanelsSelected_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnPanelsSelected_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._pnPanelsSelected_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._pnPanelsSelected_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnPanelsSelected_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._pnPanelsSelected_Toolbars_Dock_Area_Left.Name = "_pnPanelsSelected_Toolbars_Dock_Area_Left"
        Me._pnPanelsSelected_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 472)
        Me._pnPanelsSelected_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbActivePanes
        '
        'tbActivePanes
        '
        Me.tbActivePanes.AutoTranslate = True
        Me.tbActivePanes.DesignerFlags = 1
        Me.tbActivePanes.DockWithinContainer = Me.pnPanelsSelected
        Me.tbActivePanes.ShowFullMenusDelay = 500
        UltraToolbar3.DockedColumn = 0
        UltraToolbar3.DockedRow = 0
        UltraToolbar3.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool13})
        UltraToolbar3.Text = "UltraToolbar1"
        Me.tbActivePanes.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar3})
        Me.tbActivePanes.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbActivePanes.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.tbActivePanes.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.[Single]
        Appearance4.Image = My.Resources.Resources.navigate_up_16
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool5.SharedPropsInternal.Caption = "Nahoru"
        Appearance5.Image = My.Resources.Resources.navigate_down_16
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool6.SharedPropsInternal.Caption = "Dolů"
        ControlContainerTool1.SharedPropsInternal.Caption = "Sloupce"
        ControlContainerTool1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ControlContainerTool1.SharedPropsInternal.Width = 100
        ControlContainerTool2.SharedPropsInternal.Caption = "Výška"
        ControlContainerTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ControlContainerTool2.SharedPropsInternal.Width = 149
        Appearance2.Image = My.Resources.Resources.close_16_a
        ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool2.SharedPropsInternal.Caption = "Odebrat"
        ButtonTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        PopupMenuTool1.SharedPropsInternal.Caption = "PopupMenuTool1"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1})
        Me.tbActivePanes.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, ControlContainerTool1, ControlContainerTool2, ButtonTool2, PopupMenuTool1})
        '
        '_pnPanelsSelected_Toolbars_Dock_Area_Right
        '
        Me._pnPanelsSelected_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnPanelsSelected_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._pnPanelsSelected_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._pnPanelsSelected_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnPanelsSelected_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(516, 25)
        Me._pnPanelsSelected_Toolbars_Dock_Area_Right.Name = "_pnPanelsSelected_Toolbars_Dock_Area_Right"
        Me._pnPanelsSelected_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 472)
        Me._pnPanelsSelected_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tbActivePanes
        '
        '_pnPanelsSelected_Toolbars_Dock_Area_Bottom
        '
        Me._pnPanelsSelected_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnPanelsSelected_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._pnPanelsSelected_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._pnPanelsSelected_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnPanelsSelected_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 497)
        Me._pnPanelsSelected_Toolbars_Dock_Area_Bottom.Name = "_pnPanelsSelected_Toolbars_Dock_Area_Bottom"
        Me._pnPanelsSelected_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(516, 0)
        Me._pnPanelsSelected_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbActivePanes
        '
        '_pnPanelsSelected_Toolbars_Dock_Area_Top
        '
        Me._pnPanelsSelected_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnPanelsSelected_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._pnPanelsSelected_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._pnPanelsSelected_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnPanelsSelected_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._pnPanelsSelected_Toolbars_Dock_Area_Top.Name = "_pnPanelsSelected_Toolbars_Dock_Area_Top"
        Me._pnPanelsSelected_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(516, 25)
        Me._pnPanelsSelected_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbActivePanes
        '
        'pnPanelsAll
        '
        Me.pnPanelsAll.Controls.Add(Me.treeAll)
        Me.pnPanelsAll.Controls.Add(Me.UltraSplitter2)
        Me.pnPanelsAll.Controls.Add(Me.lblDescription)
        Me.pnPanelsAll.Controls.Add(Me._pnPanelsAll_Toolbars_Dock_Area_Left)
        Me.pnPanelsAll.Controls.Add(Me._pnPanelsAll_Toolbars_Dock_Area_Right)
        Me.pnPanelsAll.Controls.Add(Me._pnPanelsAll_Toolbars_Dock_Area_Bottom)
        Me.pnPanelsAll.Controls.Add(Me._pnPanelsAll_Toolbars_Dock_Area_Top)
        Me.pnPanelsAll.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnPanelsAll.Location = New System.Drawing.Point(0, 0)
        Me.pnPanelsAll.Name = "pnPanelsAll"
        Me.pnPanelsAll.Size = New System.Drawing.Size(485, 497)
        Me.pnPanelsAll.TabIndex = 0
        '
        'treeAll
        '
        Me.treeAll.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.treeAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeAll.Location = New System.Drawing.Point(0, 25)
        Me.treeAll.Name = "treeAll"
        Me.treeAll.Size = New System.Drawing.Size(485, 391)
        Me.treeAll.TabIndex = 8
        '
        'UltraSplitter2
        '
        Me.UltraSplitter2.BackColor = System.Drawing.SystemColors.Control
        Me.UltraSplitter2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraSplitter2.Location = New System.Drawing.Point(0, 416)
        Me.UltraSplitter2.Name = "UltraSplitter2"
        Me.UltraSplitter2.RestoreExtent = 56
        Me.UltraSplitter2.Size = New System.Drawing.Size(485, 6)
        Me.UltraSplitter2.TabIndex = 345
        '
        'lblDescription
        '
        Appearance1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblDescription.Appearance = Appearance1
        Me.lblDescription.AutoTranslate = True
        Me.lblDescription.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblDescription.Location = New System.Drawing.Point(0, 422)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Padding = New System.Drawing.Size(5, 5)
        Me.lblDescription.Size = New System.Drawing.Size(485, 75)
        Me.lblDescription.TabIndex = 13
        '
        '_pnPanelsAll_Toolbars_Dock_Area_Left
        '
        Me._pnPanelsAll_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnPanelsAll_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._pnPanelsAll_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._pnPanelsAll_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnPanelsAll_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._pnPanelsAll_Toolbars_Dock_Area_Left.Name = "_pnPanelsAll_Toolbars_Dock_Area_Left"
        Me._pnPanelsAll_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 472)
        Me._pnPanelsAll_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbAllPanes
        '
        'tbAllPanes
        '
        Me.tbAllPanes.AutoTranslate = True
        Me.tbAllPanes.DesignerFlags = 1
        Me.tbAllPanes.DockWithinContainer = Me.pnPanelsAll
        Me.tbAllPanes.ShowFullMenusDelay = 500
        UltraToolbar4.DockedColumn = 0
        UltraToolbar4.DockedRow = 0
        UltraToolbar4.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {LabelTool3, ButtonTool7})
        UltraToolbar4.Text = "UltraToolbar1"
        Me.tbAllPanes.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar4})
        Me.tbAllPanes.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbAllPanes.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.tbAllPanes.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.[Single]
        Appearance17.Image = My.Resources.Resources.navigate_right_16
        ButtonTool8.SharedPropsInternal.AppearancesLarge.Appearance = Appearance17
        Appearance18.Image = My.Resources.Resources.navigate_right_16
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance18
        ButtonTool8.SharedPropsInternal.Caption = "Přidat"
        ButtonTool8.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        LabelTool4.SharedPropsInternal.Spring = True
        Me.tbAllPanes.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool8, LabelTool4})
        '
        '_pnPanelsAll_Toolbars_Dock_Area_Right
        '
        Me._pnPanelsAll_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnPanelsAll_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._pnPanelsAll_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._pnPanelsAll_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnPanelsAll_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(485, 25)
        Me._pnPanelsAll_Toolbars_Dock_Area_Right.Name = "_pnPanelsAll_Toolbars_Dock_Area_Right"
        Me._pnPanelsAll_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 472)
        Me._pnPanelsAll_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tbAllPanes
        '
        '_pnPanelsAll_Toolbars_Dock_Area_Bottom
        '
        Me._pnPanelsAll_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnPanelsAll_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._pnPanelsAll_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._pnPanelsAll_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnPanelsAll_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 497)
        Me._pnPanelsAll_Toolbars_Dock_Area_Bottom.Name = "_pnPanelsAll_Toolbars_Dock_Area_Bottom"
        Me._pnPanelsAll_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(485, 0)
        Me._pnPanelsAll_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbAllPanes
        '
        '_pnPanelsAll_Toolbars_Dock_Area_Top
        '
        Me._pnPanelsAll_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnPanelsAll_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._pnPanelsAll_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._pnPanelsAll_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnPanelsAll_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._pnPanelsAll_Toolbars_Dock_Area_Top.Name = "_pnPanelsAll_Toolbars_Dock_Area_Top"
        Me._pnPanelsAll_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(485, 25)
        Me._pnPanelsAll_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbAllPanes
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraButton1)
        Me.Panel1.Controls.Add(Me.UltraLabel3)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 539)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1007, 44)
        Me.Panel1.TabIndex = 5
        '
        'UltraButton1
        '
        Appearance15.Image = My.Resources.Resources.unlock_24
        Me.UltraButton1.Appearance = Appearance15
        Me.UltraButton1.AutoTranslate = True
        Me.UltraButton1.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton1.Location = New System.Drawing.Point(9, 6)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.ShowOutline = False
        Me.UltraButton1.Size = New System.Drawing.Size(270, 33)
        Me.UltraButton1.TabIndex = 274
        Me.UltraButton1.Tag = ""
        Me.UltraButton1.Text = "Nastavit oprávnění pro aktuální skupinu"
        '
        'UltraLabel3
        '
        Appearance19.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance19.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UltraLabel3.Appearance = Appearance19
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel3.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(1007, 1)
        Me.UltraLabel3.TabIndex = 9
        Me.UltraLabel3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(925, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:150#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.Location = New System.Drawing.Point(847, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:151#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.pnPanelsSelected)
        Me.Panel2.Controls.Add(Me.UltraSplitter1)
        Me.Panel2.Controls.Add(Me.pnPanelsAll)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 42)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1007, 497)
        Me.Panel2.TabIndex = 7
        '
        'UltraSplitter1
        '
        Me.UltraSplitter1.Location = New System.Drawing.Point(485, 0)
        Me.UltraSplitter1.Name = "UltraSplitter1"
        Me.UltraSplitter1.RestoreExtent = 0
        Me.UltraSplitter1.Size = New System.Drawing.Size(6, 497)
        Me.UltraSplitter1.TabIndex = 344
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Dasboard"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Options_button_24
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(1007, 42)
        Me.ICaptionEditForm1.TabIndex = 8
        '
        'DashboardConfiguration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1007, 583)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "DashboardConfiguration"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dashboard"
        Me.pnPanelsSelected.ResumeLayout(False)
        CType(Me.lstPanelsSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbActivePanes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPanelsAll.ResumeLayout(False)
        CType(Me.treeAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbAllPanes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pnPanelsSelected As System.Windows.Forms.Panel
    Friend WithEvents lstPanelsSelected As Ixleza.Controls.IListView
    Friend WithEvents pnPanelsAll As System.Windows.Forms.Panel
    Friend WithEvents _pnPanelsSelected_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents tbActivePanes As Ixleza.Controls.IToolbar
    Friend WithEvents _pnPanelsSelected_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnPanelsSelected_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnPanelsSelected_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnPanelsAll_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents tbAllPanes As Ixleza.Controls.IToolbar
    Friend WithEvents _pnPanelsAll_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnPanelsAll_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnPanelsAll_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraSplitter1 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents UltraButton1 As Ixleza.Controls.IStandardButton
    Friend WithEvents treeAll As Ixleza.Controls.ITreeView
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents lblDescription As Ixleza.Controls.ILabel
    Friend WithEvents UltraSplitter2 As Infragistics.Win.Misc.UltraSplitter
End Class
