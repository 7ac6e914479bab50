<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Synaptic_Objednavky_Navrh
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedBottom, New System.Guid("f1baf439-ded6-4ce5-bd7d-ba4f744b2b75"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("92b365ec-686b-4767-ba85-202accca5457"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("f1baf439-ded6-4ce5-bd7d-ba4f744b2b75"), -1)
        Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("081644d7-e5d7-4c9c-b0ef-bed94b914634"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("f1baf439-ded6-4ce5-bd7d-ba4f744b2b75"), -1)
        Dim DockableControlPane3 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("f6c5dd80-2fba-4677-a4e6-0571d55d9e84"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("f1baf439-ded6-4ce5-bd7d-ba4f744b2b75"), -1)
        Dim DockableControlPane4 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("9b03fcf5-f13a-4b84-84d5-3d427ba28cc1"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("f1baf439-ded6-4ce5-bd7d-ba4f744b2b75"), -1)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Synaptic_Objednavky_Navrh))
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Me.LstVyrobci = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.LstSloupce = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.LstSloupceVyrobcu = New System.Windows.Forms.ListView
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.pn_Text = New System.Windows.Forms.Panel
        Me.pn_Text_Fill_Panel = New System.Windows.Forms.Panel
        Me.LblPopis = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.LblDatum = New Ixleza.Controls.ILabel
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.LblNzev = New Ixleza.Controls.ILabel
        Me._pn_Text_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager2 = New Ixleza.Controls.IToolbar
        Me._pn_Text_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._pn_Text_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._pn_Text_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.ImgCenik = New System.Windows.Forms.PictureBox
        Me.Grd = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.mn_SK = New System.Windows.Forms.MenuItem
        Me.mn_PK = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mn_Export = New System.Windows.Forms.MenuItem
        Me.UltraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._Synaptic_Objednavky_NavrhAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel1_Fill_Panel = New System.Windows.Forms.Panel
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow3 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.DockableWindow4 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.AxGridInfo1 = New Core.AXGridInfo
        Me.UltraToolbarsDockArea1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsDockArea2 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.pn_Text.SuspendLayout()
        Me.pn_Text_Fill_Panel.SuspendLayout()
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgCenik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.DockableWindow2.SuspendLayout()
        Me.DockableWindow3.SuspendLayout()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow4.SuspendLayout()
        Me.SuspendLayout()
        '
        'LstVyrobci
        '
        Me.LstVyrobci.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LstVyrobci.CheckBoxes = True
        Me.LstVyrobci.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.LstVyrobci.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.LstVyrobci.Location = New System.Drawing.Point(0, 18)
        Me.LstVyrobci.Name = "LstVyrobci"
        Me.LstVyrobci.Size = New System.Drawing.Size(216, 141)
        Me.LstVyrobci.TabIndex = 64
        Me.LstVyrobci.UseCompatibleStateImageBehavior = False
        Me.LstVyrobci.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 139
        '
        'LstSloupce
        '
        Me.LstSloupce.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LstSloupce.CheckBoxes = True
        Me.LstSloupce.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3})
        Me.LstSloupce.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.LstSloupce.Location = New System.Drawing.Point(0, 18)
        Me.LstSloupce.Name = "LstSloupce"
        Me.LstSloupce.Size = New System.Drawing.Size(161, 141)
        Me.LstSloupce.TabIndex = 68
        Me.LstSloupce.UseCompatibleStateImageBehavior = False
        Me.LstSloupce.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 139
        '
        'LstSloupceVyrobcu
        '
        Me.LstSloupceVyrobcu.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LstSloupceVyrobcu.CheckBoxes = True
        Me.LstSloupceVyrobcu.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2})
        Me.LstSloupceVyrobcu.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.LstSloupceVyrobcu.Location = New System.Drawing.Point(0, 18)
        Me.LstSloupceVyrobcu.Name = "LstSloupceVyrobcu"
        Me.LstSloupceVyrobcu.Size = New System.Drawing.Size(157, 141)
        Me.LstSloupceVyrobcu.TabIndex = 67
        Me.LstSloupceVyrobcu.UseCompatibleStateImageBehavior = False
        Me.LstSloupceVyrobcu.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 139
        '
        'pn_Text
        '
        Me.pn_Text.BackColor = System.Drawing.Color.White
        Me.pn_Text.Controls.Add(Me.pn_Text_Fill_Panel)
        Me.pn_Text.Controls.Add(Me._pn_Text_Toolbars_Dock_Area_Left)
        Me.pn_Text.Controls.Add(Me._pn_Text_Toolbars_Dock_Area_Right)
        Me.pn_Text.Controls.Add(Me._pn_Text_Toolbars_Dock_Area_Top)
        Me.pn_Text.Controls.Add(Me._pn_Text_Toolbars_Dock_Area_Bottom)
        Me.pn_Text.Location = New System.Drawing.Point(0, 18)
        Me.pn_Text.Name = "pn_Text"
        Me.pn_Text.Size = New System.Drawing.Size(303, 141)
        Me.pn_Text.TabIndex = 81
        '
        'pn_Text_Fill_Panel
        '
        Me.pn_Text_Fill_Panel.Controls.Add(Me.LblPopis)
        Me.pn_Text_Fill_Panel.Controls.Add(Me.Label3)
        Me.pn_Text_Fill_Panel.Controls.Add(Me.LblDatum)
        Me.pn_Text_Fill_Panel.Controls.Add(Me.Label2)
        Me.pn_Text_Fill_Panel.Controls.Add(Me.LblNzev)
        Me.pn_Text_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.pn_Text_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pn_Text_Fill_Panel.Location = New System.Drawing.Point(0, 25)
        Me.pn_Text_Fill_Panel.Name = "pn_Text_Fill_Panel"
        Me.pn_Text_Fill_Panel.Size = New System.Drawing.Size(303, 88)
        Me.pn_Text_Fill_Panel.TabIndex = 6
        '
        'LblPopis
        '
        Me.LblPopis.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPopis.ForeColor = System.Drawing.Color.DimGray
        Me.LblPopis.Location = New System.Drawing.Point(6, 44)
        Me.LblPopis.Name = "LblPopis"
        Me.LblPopis.Size = New System.Drawing.Size(292, 40)
        Me.LblPopis.TabIndex = 4
        '
        'Label3
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance1
        Me.Label3.Location = New System.Drawing.Point(6, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Tag = "<LS:20#>"
        Me.Label3.Text = "Období :"
        '
        'LblDatum
        '
        Me.LblDatum.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDatum.Location = New System.Drawing.Point(72, 24)
        Me.LblDatum.Name = "LblDatum"
        Me.LblDatum.Size = New System.Drawing.Size(226, 16)
        Me.LblDatum.TabIndex = 2
        '
        'Label2
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance2
        Me.Label2.Location = New System.Drawing.Point(6, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Tag = "<LS:19#>"
        Me.Label2.Text = "Název :"
        '
        'LblNzev
        '
        Me.LblNzev.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNzev.Location = New System.Drawing.Point(72, 6)
        Me.LblNzev.Name = "LblNzev"
        Me.LblNzev.Size = New System.Drawing.Size(226, 16)
        Me.LblNzev.TabIndex = 0
        '
        '_pn_Text_Toolbars_Dock_Area_Left
        '
        Me._pn_Text_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pn_Text_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._pn_Text_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._pn_Text_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pn_Text_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._pn_Text_Toolbars_Dock_Area_Left.Name = "_pn_Text_Toolbars_Dock_Area_Left"
        Me._pn_Text_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 88)
        Me._pn_Text_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager2
        '
        'UltraToolbarsManager2
        '
        Me.UltraToolbarsManager2.DesignerFlags = 1
        Me.UltraToolbarsManager2.DockWithinContainer = Me.pn_Text
        Me.UltraToolbarsManager2.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager2.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager2.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        UltraToolbar2.DockedRow = 0
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3})
        UltraToolbar2.Text = "Tools"
        Me.UltraToolbarsManager2.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar2})
        Me.UltraToolbarsManager2.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Caption
        Me.UltraToolbarsManager2.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool5.SharedProps.Caption = "Změnit"
        ButtonTool5.SharedProps.Tag = "<LS:363#>"
        Me.UltraToolbarsManager2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5})
        '
        '_pn_Text_Toolbars_Dock_Area_Right
        '
        Me._pn_Text_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pn_Text_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._pn_Text_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._pn_Text_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pn_Text_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(303, 25)
        Me._pn_Text_Toolbars_Dock_Area_Right.Name = "_pn_Text_Toolbars_Dock_Area_Right"
        Me._pn_Text_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 88)
        Me._pn_Text_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager2
        '
        '_pn_Text_Toolbars_Dock_Area_Top
        '
        Me._pn_Text_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pn_Text_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._pn_Text_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._pn_Text_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pn_Text_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._pn_Text_Toolbars_Dock_Area_Top.Name = "_pn_Text_Toolbars_Dock_Area_Top"
        Me._pn_Text_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(303, 25)
        Me._pn_Text_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager2
        '
        '_pn_Text_Toolbars_Dock_Area_Bottom
        '
        Me._pn_Text_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pn_Text_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._pn_Text_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._pn_Text_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pn_Text_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 113)
        Me._pn_Text_Toolbars_Dock_Area_Bottom.Name = "_pn_Text_Toolbars_Dock_Area_Bottom"
        Me._pn_Text_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(303, 28)
        Me._pn_Text_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager2
        '
        'ImgCenik
        '
        Me.ImgCenik.Image = CType(resources.GetObject("ImgCenik.Image"), System.Drawing.Image)
        Me.ImgCenik.Location = New System.Drawing.Point(255, 160)
        Me.ImgCenik.Name = "ImgCenik"
        Me.ImgCenik.Size = New System.Drawing.Size(48, 40)
        Me.ImgCenik.TabIndex = 48
        Me.ImgCenik.TabStop = False
        Me.ImgCenik.Visible = False
        '
        'Grd
        '
        Me.Grd.ContextMenu = Me.ContextMenu1
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.InterBandSpacing = 10
        Me.Grd.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.Grd.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grd.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[True]
        Me.Grd.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Grd.DisplayLayout.Override.RowSelectorWidth = 12
        Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
        Me.Grd.DisplayLayout.Override.RowSpacingBefore = 0
        Me.Grd.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Grd.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grd.DisplayLayout.UseFixedHeaders = True
        Me.Grd.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Location = New System.Drawing.Point(0, 0)
        Me.Grd.Name = "Grd"
        Me.Grd.Size = New System.Drawing.Size(852, 323)
        Me.Grd.TabIndex = 52
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mn_SK, Me.mn_PK, Me.MenuItem3, Me.mn_Export})
        '
        'mn_SK
        '
        Me.mn_SK.Index = 0
        Me.mn_SK.Text = "Skladová karta"
        '
        'mn_PK
        '
        Me.mn_PK.Index = 1
        Me.mn_PK.Text = "Produktová karta"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Text = "-"
        '
        'mn_Export
        '
        Me.mn_Export.Index = 3
        Me.mn_Export.Text = "Export"
        '
        'UltraDockManager1
        '
        DockAreaPane1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.HorizontalSplit
        DockableControlPane1.Control = Me.LstVyrobci
        DockableControlPane1.Key = "S_V"
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(494, 352, 304, 116)
        DockableControlPane1.Size = New System.Drawing.Size(215, 159)
        DockableControlPane1.Text = "Dodavatelé :"
        DockableControlPane2.Control = Me.LstSloupce
        DockableControlPane2.Key = "S_S"
        DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(336, 144, 181, 245)
        DockableControlPane2.Size = New System.Drawing.Size(160, 159)
        DockableControlPane2.Text = "Pevné sloupce"
        DockableControlPane3.Control = Me.LstSloupceVyrobcu
        DockableControlPane3.Key = "S_SV"
        DockableControlPane3.OriginalControlBounds = New System.Drawing.Rectangle(336, 9, 181, 514)
        DockableControlPane3.Size = New System.Drawing.Size(157, 159)
        DockableControlPane3.Text = "Sloupce dodavatelů :"
        DockableControlPane4.Control = Me.pn_Text
        DockableControlPane4.Key = "NAZEV"
        DockableControlPane4.OriginalControlBounds = New System.Drawing.Rectangle(292, 150, 238, 96)
        DockableControlPane4.Size = New System.Drawing.Size(303, 159)
        DockableControlPane4.Text = "Název a popis návrhu"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1, DockableControlPane2, DockableControlPane3, DockableControlPane4})
        DockAreaPane1.Size = New System.Drawing.Size(852, 159)
        Me.UltraDockManager1.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1})
        Me.UltraDockManager1.HostControl = Me
        '
        '_Synaptic_Objednavky_NavrhUnpinnedTabAreaLeft
        '
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaLeft.Name = "_Synaptic_Objednavky_NavrhUnpinnedTabAreaLeft"
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaLeft.Owner = Me.UltraDockManager1
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 532)
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaLeft.TabIndex = 55
        '
        '_Synaptic_Objednavky_NavrhUnpinnedTabAreaRight
        '
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaRight.Location = New System.Drawing.Point(852, 0)
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaRight.Name = "_Synaptic_Objednavky_NavrhUnpinnedTabAreaRight"
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaRight.Owner = Me.UltraDockManager1
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 532)
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaRight.TabIndex = 56
        '
        '_Synaptic_Objednavky_NavrhUnpinnedTabAreaTop
        '
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaTop.Name = "_Synaptic_Objednavky_NavrhUnpinnedTabAreaTop"
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaTop.Owner = Me.UltraDockManager1
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaTop.Size = New System.Drawing.Size(852, 0)
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaTop.TabIndex = 57
        '
        '_Synaptic_Objednavky_NavrhUnpinnedTabAreaBottom
        '
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 532)
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaBottom.Name = "_Synaptic_Objednavky_NavrhUnpinnedTabAreaBottom"
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaBottom.Owner = Me.UltraDockManager1
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaBottom.Size = New System.Drawing.Size(852, 0)
        Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaBottom.TabIndex = 58
        '
        '_Synaptic_Objednavky_NavrhAutoHideControl
        '
        Me._Synaptic_Objednavky_NavrhAutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_Objednavky_NavrhAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_Objednavky_NavrhAutoHideControl.Name = "_Synaptic_Objednavky_NavrhAutoHideControl"
        Me._Synaptic_Objednavky_NavrhAutoHideControl.Owner = Me.UltraDockManager1
        Me._Synaptic_Objednavky_NavrhAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._Synaptic_Objednavky_NavrhAutoHideControl.TabIndex = 59
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.Panel1
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4})
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Caption
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool6.SharedProps.Caption = "Export"
        ButtonTool6.SharedProps.Tag = "<LS:362#>"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6})
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel1_Fill_Panel)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Left)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Right)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Top)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Bottom)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 341)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(852, 27)
        Me.Panel1.TabIndex = 83
        '
        'Panel1_Fill_Panel
        '
        Me.Panel1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Panel1_Fill_Panel.Name = "Panel1_Fill_Panel"
        Me.Panel1_Fill_Panel.Size = New System.Drawing.Size(852, 0)
        Me.Panel1_Fill_Panel.TabIndex = 0
        '
        '_Panel1_Toolbars_Dock_Area_Left
        '
        Me._Panel1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
        Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 0)
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel1_Toolbars_Dock_Area_Right
        '
        Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(852, 0)
        Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
        Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 0)
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel1_Toolbars_Dock_Area_Top
        '
        Me._Panel1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel1_Toolbars_Dock_Area_Top.Name = "_Panel1_Toolbars_Dock_Area_Top"
        Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(852, 0)
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel1_Toolbars_Dock_Area_Bottom
        '
        Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, -1)
        Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
        Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(852, 28)
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.LstVyrobci)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 5)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.UltraDockManager1
        Me.DockableWindow1.Size = New System.Drawing.Size(216, 159)
        Me.DockableWindow1.TabIndex = 86
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Controls.Add(Me.LstSloupce)
        Me.DockableWindow2.Location = New System.Drawing.Point(221, 5)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.UltraDockManager1
        Me.DockableWindow2.Size = New System.Drawing.Size(161, 159)
        Me.DockableWindow2.TabIndex = 87
        '
        'DockableWindow3
        '
        Me.DockableWindow3.Controls.Add(Me.LstSloupceVyrobcu)
        Me.DockableWindow3.Location = New System.Drawing.Point(387, 5)
        Me.DockableWindow3.Name = "DockableWindow3"
        Me.DockableWindow3.Owner = Me.UltraDockManager1
        Me.DockableWindow3.Size = New System.Drawing.Size(157, 159)
        Me.DockableWindow3.TabIndex = 88
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow2)
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow3)
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow4)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.WindowDockingArea1.Location = New System.Drawing.Point(0, 368)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.UltraDockManager1
        Me.WindowDockingArea1.Size = New System.Drawing.Size(852, 164)
        Me.WindowDockingArea1.TabIndex = 71
        '
        'DockableWindow4
        '
        Me.DockableWindow4.Controls.Add(Me.pn_Text)
        Me.DockableWindow4.Location = New System.Drawing.Point(549, 5)
        Me.DockableWindow4.Name = "DockableWindow4"
        Me.DockableWindow4.Owner = Me.UltraDockManager1
        Me.DockableWindow4.Size = New System.Drawing.Size(303, 159)
        Me.DockableWindow4.TabIndex = 89
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Nothing
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 323)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Size = New System.Drawing.Size(852, 18)
        Me.AxGridInfo1.TabIndex = 76
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = True
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        'UltraToolbarsDockArea1
        '
        Me.UltraToolbarsDockArea1.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea1.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me.UltraToolbarsDockArea1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea1.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea1.Name = "UltraToolbarsDockArea1"
        Me.UltraToolbarsDockArea1.Size = New System.Drawing.Size(0, 532)
        Me.UltraToolbarsDockArea1.ToolbarsManager = Me.UltraToolbarsManager2
        '
        'UltraToolbarsDockArea2
        '
        Me.UltraToolbarsDockArea2.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea2.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea2.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me.UltraToolbarsDockArea2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea2.Location = New System.Drawing.Point(852, 0)
        Me.UltraToolbarsDockArea2.Name = "UltraToolbarsDockArea2"
        Me.UltraToolbarsDockArea2.Size = New System.Drawing.Size(0, 532)
        Me.UltraToolbarsDockArea2.ToolbarsManager = Me.UltraToolbarsManager2
        '
        'Synaptic_Objednavky_Navrh
        '
        Me.Controls.Add(Me._Synaptic_Objednavky_NavrhAutoHideControl)
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me.AxGridInfo1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ImgCenik)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaTop)
        Me.Controls.Add(Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._Synaptic_Objednavky_NavrhUnpinnedTabAreaRight)
        Me.Controls.Add(Me.UltraToolbarsDockArea2)
        Me.Controls.Add(Me.UltraToolbarsDockArea1)
        Me.Name = "Synaptic_Objednavky_Navrh"
        Me.Size = New System.Drawing.Size(852, 532)
        Me.pn_Text.ResumeLayout(False)
        Me.pn_Text_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgCenik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.DockableWindow3.ResumeLayout(False)
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImgCenik As System.Windows.Forms.PictureBox
    Friend WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraDockManager1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _Synaptic_Objednavky_NavrhUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Synaptic_Objednavky_NavrhUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Synaptic_Objednavky_NavrhUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Synaptic_Objednavky_NavrhUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Synaptic_Objednavky_NavrhAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents LstVyrobci As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents DockableWindow3 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents LstSloupceVyrobcu As System.Windows.Forms.ListView
    Friend WithEvents LstSloupce As System.Windows.Forms.ListView
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents mn_SK As System.Windows.Forms.MenuItem
    Friend WithEvents mn_PK As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents mn_Export As System.Windows.Forms.MenuItem
    Friend WithEvents pn_Text As System.Windows.Forms.Panel
    Friend WithEvents DockableWindow4 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents LblNzev As Ixleza.Controls.ILabel
    Friend WithEvents LblDatum As Ixleza.Controls.ILabel
    Friend WithEvents LblPopis As Ixleza.Controls.ILabel
    Friend WithEvents UltraToolbarsManager2 As Ixleza.Controls.IToolbar
    Friend WithEvents UltraToolbarsDockArea1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea2 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents pn_Text_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _pn_Text_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pn_Text_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pn_Text_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pn_Text_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel1_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

End Class
