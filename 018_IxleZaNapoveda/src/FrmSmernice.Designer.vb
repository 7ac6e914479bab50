Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinToolbars
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSmernice
    Inherits IForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraToolbarsManager1 As IToolbar
    Friend WithEvents _FrmSmernice_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmSmernice_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmSmernice_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmSmernice_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSmernice))
        Me.Img = New System.Windows.Forms.PictureBox
        Me.DirectiveGrid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.cMenu = New System.Windows.Forms.ContextMenu
        Me.ToolBar1 = New System.Windows.Forms.ToolBar
        Me.tb_AddRoot = New System.Windows.Forms.ToolBarButton
        Me.tb_Add = New System.Windows.Forms.ToolBarButton
        Me.tb_Edit = New System.Windows.Forms.ToolBarButton
        Me.tb_Delete = New System.Windows.Forms.ToolBarButton
        Me.tb_Tisk = New System.Windows.Forms.ToolBarButton
        Me.ImgTool = New System.Windows.Forms.ImageList(Me.components)
        Me.ImgFolders = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._FrmSmernice_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmSmernice_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmSmernice_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmSmernice_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.Img, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DirectiveGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Img
        '
        Me.Img.Image = CType(resources.GetObject("Img.Image"), System.Drawing.Image)
        Me.Img.Location = New System.Drawing.Point(144, 248)
        Me.Img.Name = "Img"
        Me.Img.Size = New System.Drawing.Size(104, 40)
        Me.Img.TabIndex = 307
        Me.Img.TabStop = False
        Me.Img.Visible = False
        '
        'DirectiveGrid
        '
        Me.DirectiveGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.DirectiveGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DirectiveGrid.Location = New System.Drawing.Point(4, 24)
        Me.DirectiveGrid.Name = "DirectiveGrid"
        Me.DirectiveGrid.Size = New System.Drawing.Size(774, 450)
        Me.DirectiveGrid.TabIndex = 306
        '
        'ToolBar1
        '
        Me.ToolBar1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tb_AddRoot, Me.tb_Add, Me.tb_Edit, Me.tb_Delete, Me.tb_Tisk})
        Me.ToolBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.ImageList = Me.ImgTool
        Me.ToolBar1.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(774, 28)
        Me.ToolBar1.TabIndex = 308
        Me.ToolBar1.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        '
        'tb_AddRoot
        '
        Me.tb_AddRoot.ImageIndex = 29
        Me.tb_AddRoot.Name = "tb_AddRoot"
        Me.tb_AddRoot.Tag = "AddRoot"
        Me.tb_AddRoot.Text = "Nová třída"
        '
        'tb_Add
        '
        Me.tb_Add.ImageIndex = 20
        Me.tb_Add.Name = "tb_Add"
        Me.tb_Add.Tag = "Add"
        Me.tb_Add.Text = "Nová směrnice"
        '
        'tb_Edit
        '
        Me.tb_Edit.ImageIndex = 1
        Me.tb_Edit.Name = "tb_Edit"
        Me.tb_Edit.Tag = "Edit"
        Me.tb_Edit.Text = "Upravit"
        '
        'tb_Delete
        '
        Me.tb_Delete.ImageIndex = 2
        Me.tb_Delete.Name = "tb_Delete"
        Me.tb_Delete.Tag = "Delete"
        Me.tb_Delete.Text = "Odstranit"
        '
        'tb_Tisk
        '
        Me.tb_Tisk.ImageIndex = 25
        Me.tb_Tisk.Name = "tb_Tisk"
        Me.tb_Tisk.Tag = "Tisk"
        Me.tb_Tisk.Text = "Tisk"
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
        'ImgFolders
        '
        Me.ImgFolders.ImageStream = CType(resources.GetObject("ImgFolders.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgFolders.TransparentColor = System.Drawing.Color.Transparent
        Me.ImgFolders.Images.SetKeyName(0, "")
        Me.ImgFolders.Images.SetKeyName(1, "")
        Me.ImgFolders.Images.SetKeyName(2, "")
        Me.ImgFolders.Images.SetKeyName(3, "")
        Me.ImgFolders.Images.SetKeyName(4, "")
        Me.ImgFolders.Images.SetKeyName(5, "")
        Me.ImgFolders.Images.SetKeyName(6, "")
        Me.ImgFolders.Images.SetKeyName(7, "")
        Me.ImgFolders.Images.SetKeyName(8, "")
        Me.ImgFolders.Images.SetKeyName(9, "")
        Me.ImgFolders.Images.SetKeyName(10, "")
        Me.ImgFolders.Images.SetKeyName(11, "")
        Me.ImgFolders.Images.SetKeyName(12, "")
        Me.ImgFolders.Images.SetKeyName(13, "")
        Me.ImgFolders.Images.SetKeyName(14, "")
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ToolBar1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 474)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(774, 26)
        Me.Panel1.TabIndex = 309
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        '
        '_FrmSmernice_Toolbars_Dock_Area_Left
        '
        Me._FrmSmernice_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSmernice_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmSmernice_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmSmernice_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSmernice_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._FrmSmernice_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._FrmSmernice_Toolbars_Dock_Area_Left.Name = "_FrmSmernice_Toolbars_Dock_Area_Left"
        Me._FrmSmernice_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 476)
        Me._FrmSmernice_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmSmernice_Toolbars_Dock_Area_Right
        '
        Me._FrmSmernice_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSmernice_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmSmernice_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmSmernice_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSmernice_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._FrmSmernice_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(778, 24)
        Me._FrmSmernice_Toolbars_Dock_Area_Right.Name = "_FrmSmernice_Toolbars_Dock_Area_Right"
        Me._FrmSmernice_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 476)
        Me._FrmSmernice_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmSmernice_Toolbars_Dock_Area_Top
        '
        Me._FrmSmernice_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSmernice_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmSmernice_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmSmernice_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSmernice_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmSmernice_Toolbars_Dock_Area_Top.Name = "_FrmSmernice_Toolbars_Dock_Area_Top"
        Me._FrmSmernice_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(782, 24)
        Me._FrmSmernice_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmSmernice_Toolbars_Dock_Area_Bottom
        '
        Me._FrmSmernice_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSmernice_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmSmernice_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmSmernice_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSmernice_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._FrmSmernice_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 500)
        Me._FrmSmernice_Toolbars_Dock_Area_Bottom.Name = "_FrmSmernice_Toolbars_Dock_Area_Bottom"
        Me._FrmSmernice_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(782, 4)
        Me._FrmSmernice_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'FrmSmernice
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(782, 504)
        Me.Controls.Add(Me.DirectiveGrid)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Img)
        Me.Controls.Add(Me._FrmSmernice_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmSmernice_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmSmernice_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmSmernice_Toolbars_Dock_Area_Bottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmSmernice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Firemní směrnice"
        CType(Me.Img, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DirectiveGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Img As System.Windows.Forms.PictureBox
    Friend WithEvents DirectiveGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents tb_Add As System.Windows.Forms.ToolBarButton
    Friend WithEvents tb_Edit As System.Windows.Forms.ToolBarButton
    Friend WithEvents tb_Delete As System.Windows.Forms.ToolBarButton
    Friend WithEvents ImgTool As System.Windows.Forms.ImageList
    Friend WithEvents ImgFolders As System.Windows.Forms.ImageList
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tb_Tisk As System.Windows.Forms.ToolBarButton
    Friend WithEvents cMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents tb_AddRoot As System.Windows.Forms.ToolBarButton

End Class
