<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Files_BackUp
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents GrdLinky As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ImgArchiv As System.Windows.Forms.PictureBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim CardAreaAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim HeaderAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim RowAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim RowSelectorAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SelectedRowAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim Appearance7 As Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Files_BackUp))
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Tool1 = New Infragistics.Win.UltraWinToolbars.ButtonTool("GetBackUp")
        ButtonTool2 = New Infragistics.Win.UltraWinToolbars.ButtonTool("GetBackUp")
        Appearance7 = New Infragistics.Win.Appearance()
        Me.GrdLinky = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.ImgArchiv = New System.Windows.Forms.PictureBox()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._Files_BackUp_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Files_BackUp_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Files_BackUp_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Files_BackUp_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.GrdLinky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgArchiv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrdLinky
        '
        Me.GrdLinky.Cursor = System.Windows.Forms.Cursors.Default
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.GrdLinky.DisplayLayout.Appearance = Appearance1
        Me.GrdLinky.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.GrdLinky.DisplayLayout.InterBandSpacing = 10
        CardAreaAppearance.BackColor = System.Drawing.Color.Transparent
        Me.GrdLinky.DisplayLayout.Override.CardAreaAppearance = CardAreaAppearance
        HeaderAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(255, Byte), Integer))
        HeaderAppearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        HeaderAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        HeaderAppearance.ForeColor = System.Drawing.Color.White
        HeaderAppearance.TextHAlignAsString = "Left"
        HeaderAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GrdLinky.DisplayLayout.Override.HeaderAppearance = HeaderAppearance
        RowAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.GrdLinky.DisplayLayout.Override.RowAppearance = RowAppearance
        RowSelectorAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(255, Byte), Integer))
        RowSelectorAppearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        RowSelectorAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GrdLinky.DisplayLayout.Override.RowSelectorAppearance = RowSelectorAppearance
        Me.GrdLinky.DisplayLayout.Override.RowSelectorWidth = 12
        Me.GrdLinky.DisplayLayout.Override.RowSpacingBefore = 2
        SelectedRowAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        SelectedRowAppearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(254, Byte), Integer))
        SelectedRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        SelectedRowAppearance.ForeColor = System.Drawing.Color.Black
        Me.GrdLinky.DisplayLayout.Override.SelectedRowAppearance = SelectedRowAppearance
        Me.GrdLinky.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.GrdLinky.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GrdLinky.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdLinky.Location = New System.Drawing.Point(0, 0)
        Me.GrdLinky.Name = "GrdLinky"
        Me.GrdLinky.Size = New System.Drawing.Size(496, 316)
        Me.GrdLinky.TabIndex = 20
        '
        'ImgArchiv
        '
        Me.ImgArchiv.Image = CType(resources.GetObject("ImgArchiv.Image"), System.Drawing.Image)
        Me.ImgArchiv.Location = New System.Drawing.Point(82, 200)
        Me.ImgArchiv.Name = "ImgArchiv"
        Me.ImgArchiv.Size = New System.Drawing.Size(66, 42)
        Me.ImgArchiv.TabIndex = 21
        Me.ImgArchiv.TabStop = False
        Me.ImgArchiv.Visible = False
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Tool1})
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        ButtonTool2.SharedProps.AppearancesSmall.Appearance = Appearance7
        ButtonTool2.SharedProps.Caption = "Obnovit zálohu"
        ButtonTool2.SharedProps.Tag = "<LS:106#>"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2})
        '
        '_Files_BackUp_Toolbars_Dock_Area_Left
        '
        Me._Files_BackUp_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Files_BackUp_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Files_BackUp_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Files_BackUp_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Files_BackUp_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._Files_BackUp_Toolbars_Dock_Area_Left.Name = "_Files_BackUp_Toolbars_Dock_Area_Left"
        Me._Files_BackUp_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 316)
        Me._Files_BackUp_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Files_BackUp_Toolbars_Dock_Area_Right
        '
        Me._Files_BackUp_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Files_BackUp_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Files_BackUp_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Files_BackUp_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Files_BackUp_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(496, 0)
        Me._Files_BackUp_Toolbars_Dock_Area_Right.Name = "_Files_BackUp_Toolbars_Dock_Area_Right"
        Me._Files_BackUp_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 316)
        Me._Files_BackUp_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Files_BackUp_Toolbars_Dock_Area_Top
        '
        Me._Files_BackUp_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Files_BackUp_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Files_BackUp_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Files_BackUp_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Files_BackUp_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Files_BackUp_Toolbars_Dock_Area_Top.Name = "_Files_BackUp_Toolbars_Dock_Area_Top"
        Me._Files_BackUp_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(496, 0)
        Me._Files_BackUp_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Files_BackUp_Toolbars_Dock_Area_Bottom
        '
        Me._Files_BackUp_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Files_BackUp_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Files_BackUp_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Files_BackUp_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Files_BackUp_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 316)
        Me._Files_BackUp_Toolbars_Dock_Area_Bottom.Name = "_Files_BackUp_Toolbars_Dock_Area_Bottom"
        Me._Files_BackUp_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(496, 28)
        Me._Files_BackUp_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Files_BackUp
        '
        Me.Controls.Add(Me.ImgArchiv)
        Me.Controls.Add(Me.GrdLinky)
        Me.Controls.Add(Me._Files_BackUp_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Files_BackUp_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Files_BackUp_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Files_BackUp_Toolbars_Dock_Area_Bottom)
        Me.Name = "Files_BackUp"
        Me.Size = New System.Drawing.Size(496, 344)
        CType(Me.GrdLinky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgArchiv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Files_BackUp_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Files_BackUp_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Files_BackUp_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Files_BackUp_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

End Class
