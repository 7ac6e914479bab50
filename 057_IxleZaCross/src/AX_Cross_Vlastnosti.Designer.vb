<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AX_Cross_Vlastnosti
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents LblTitle As Ixleza.Controls.ILabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents tb_Info As System.Windows.Forms.ToolBarButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents MnuEdit As System.Windows.Forms.ContextMenu
    Friend WithEvents mn_Add As System.Windows.Forms.MenuItem
    Friend WithEvents mn_edit As System.Windows.Forms.MenuItem
    Friend WithEvents mn_Delete As System.Windows.Forms.MenuItem
    Friend WithEvents ImgFolders As System.Windows.Forms.ImageList
    Friend WithEvents ImgTool As System.Windows.Forms.ImageList
    Public WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _AX_Cross_Vlastnosti_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AX_Cross_Vlastnosti_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AX_Cross_Vlastnosti_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AX_Cross_Vlastnosti_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AX_Cross_Vlastnosti))
        Dim ScrollBarLook2 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim _Toolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim Edit As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Add As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Delete As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Export As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Add1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Edit1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Delete1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Export1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LblTitle = New Ixleza.Controls.ILabel()
        Me.tb_Info = New System.Windows.Forms.ToolBarButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ImgTool = New System.Windows.Forms.ImageList(Me.components)
        Me.MnuEdit = New System.Windows.Forms.ContextMenu()
        Me.mn_Add = New System.Windows.Forms.MenuItem()
        Me.mn_edit = New System.Windows.Forms.MenuItem()
        Me.mn_Delete = New System.Windows.Forms.MenuItem()
        Me.Grd = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.ImgFolders = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.RosyBrown
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.LblTitle)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(712, 48)
        Me.Panel1.TabIndex = 36
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(6, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 32)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Transparent
        Me.LblTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.White
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTitle.Size = New System.Drawing.Size(712, 32)
        Me.LblTitle.TabIndex = 127
        Me.LblTitle.Text = "Seznam skladových čísel"
        Me.LblTitle.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        '
        'tb_Info
        '
        Me.tb_Info.Enabled = False
        Me.tb_Info.ImageIndex = 11
        Me.tb_Info.Name = "tb_Info"
        Me.tb_Info.Text = "Info (F12)"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gray
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 73)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(712, 1)
        Me.Panel2.TabIndex = 215
        '
        'ImgTool
        '
        Me.ImgTool.ImageStream = CType(resources.GetObject("ImgTool.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgTool.TransparentColor = System.Drawing.Color.Transparent
        Me.ImgTool.Images.SetKeyName(0, "")
        Me.ImgTool.Images.SetKeyName(1, "")
        Me.ImgTool.Images.SetKeyName(2, "")
        Me.ImgTool.Images.SetKeyName(3, "")
        Me.ImgTool.Images.SetKeyName(4, "")
        Me.ImgTool.Images.SetKeyName(5, "")
        Me.ImgTool.Images.SetKeyName(6, "")
        Me.ImgTool.Images.SetKeyName(7, "")
        Me.ImgTool.Images.SetKeyName(8, "")
        Me.ImgTool.Images.SetKeyName(9, "")
        Me.ImgTool.Images.SetKeyName(10, "")
        Me.ImgTool.Images.SetKeyName(11, "")
        Me.ImgTool.Images.SetKeyName(12, "")
        Me.ImgTool.Images.SetKeyName(13, "")
        Me.ImgTool.Images.SetKeyName(14, "")
        Me.ImgTool.Images.SetKeyName(15, "")
        Me.ImgTool.Images.SetKeyName(16, "")
        Me.ImgTool.Images.SetKeyName(17, "")
        Me.ImgTool.Images.SetKeyName(18, "")
        Me.ImgTool.Images.SetKeyName(19, "")
        Me.ImgTool.Images.SetKeyName(20, "")
        Me.ImgTool.Images.SetKeyName(21, "")
        Me.ImgTool.Images.SetKeyName(22, "")
        Me.ImgTool.Images.SetKeyName(23, "")
        Me.ImgTool.Images.SetKeyName(24, "")
        Me.ImgTool.Images.SetKeyName(25, "")
        Me.ImgTool.Images.SetKeyName(26, "")
        Me.ImgTool.Images.SetKeyName(27, "")
        Me.ImgTool.Images.SetKeyName(28, "")
        Me.ImgTool.Images.SetKeyName(29, "")
        '
        'MnuEdit
        '
        Me.MnuEdit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mn_Add, Me.mn_edit, Me.mn_Delete})
        '
        'mn_Add
        '
        Me.mn_Add.Index = 0
        Me.mn_Add.Text = "Přidat"
        '
        'mn_edit
        '
        Me.mn_edit.DefaultItem = True
        Me.mn_edit.Index = 1
        Me.mn_edit.Text = "Upravit"
        '
        'mn_Delete
        '
        Me.mn_Delete.Index = 2
        Me.mn_Delete.Text = "Odstranit"
        '
        'Grd
        '
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.FilterDropDownButtonImageActive = CType(resources.GetObject("Grd.DisplayLayout.FilterDropDownButtonImageActive"), System.Drawing.Image)
        Me.Grd.DisplayLayout.InterBandSpacing = 10
        Me.Grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grd.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Grd.DisplayLayout.Override.RowSelectorWidth = 12
        Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
        Me.Grd.DisplayLayout.Override.RowSpacingBefore = 0
        Me.Grd.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Grd.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grd.DisplayLayout.ScrollBarLook = ScrollBarLook2
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Location = New System.Drawing.Point(0, 25)
        Me.Grd.Name = "Grd"
        Me.Grd.Size = New System.Drawing.Size(346, 167)
        Me.Grd.TabIndex = 197
        '
        'ImgFolders
        '
        Me.ImgFolders.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImgFolders.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImgFolders.TransparentColor = System.Drawing.Color.Transparent
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        _Toolbar1.DockedColumn = 0
        _Toolbar1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        _Toolbar1.DockedRow = 0
        _Toolbar1.Text = "Tools"
        Add.InstanceProps.IsFirstInGroup = True
        _Toolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Edit, Add, Delete, Export})
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {_Toolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Add1.SharedProps.Caption = "Nová"
        Edit1.SharedProps.Caption = "Otevřít"
        Delete1.SharedProps.Caption = "Odstranit"
        Export1.SharedProps.Caption = "Export"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Add1, Edit1, Delete1, Export1})
        '
        '_AX_Cross_Vlastnosti_Toolbars_Dock_Area_Left
        '
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Left.Name = "_AX_Cross_Vlastnosti_Toolbars_Dock_Area_Left"
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 167)
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AX_Cross_Vlastnosti_Toolbars_Dock_Area_Right
        '
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(346, 25)
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Right.Name = "_AX_Cross_Vlastnosti_Toolbars_Dock_Area_Right"
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 167)
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AX_Cross_Vlastnosti_Toolbars_Dock_Area_Top
        '
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Top.Name = "_AX_Cross_Vlastnosti_Toolbars_Dock_Area_Top"
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(346, 25)
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AX_Cross_Vlastnosti_Toolbars_Dock_Area_Bottom
        '
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 192)
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Bottom.Name = "_AX_Cross_Vlastnosti_Toolbars_Dock_Area_Bottom"
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(346, 52)
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'AX_Cross_Vlastnosti
        '
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Bottom)
        Me.Name = "AX_Cross_Vlastnosti"
        Me.Size = New System.Drawing.Size(346, 244)
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
