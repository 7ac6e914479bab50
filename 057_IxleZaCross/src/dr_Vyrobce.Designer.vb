<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dr_Vyrobce
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents dr_Vyrobce_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _dr_Vyrobce_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dr_Vyrobce_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dr_Vyrobce_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dr_Vyrobce_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dr_Vyrobce))
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.dr_Vyrobce_Fill_Panel = New System.Windows.Forms.Panel()
        Me._dr_Vyrobce_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._dr_Vyrobce_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._dr_Vyrobce_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._dr_Vyrobce_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dr_Vyrobce_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(357, 299)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 286
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(263, 299)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 285
        Me.BtnOK.Text = "Provést"
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(10, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(436, 280)
        Me.GroupBox1.TabIndex = 289
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Výrobce"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        '
        'dr_Vyrobce_Fill_Panel
        '
        Me.dr_Vyrobce_Fill_Panel.Controls.Add(Me.GroupBox1)
        Me.dr_Vyrobce_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.dr_Vyrobce_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.dr_Vyrobce_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dr_Vyrobce_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dr_Vyrobce_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.dr_Vyrobce_Fill_Panel.Name = "dr_Vyrobce_Fill_Panel"
        Me.dr_Vyrobce_Fill_Panel.Size = New System.Drawing.Size(453, 334)
        Me.dr_Vyrobce_Fill_Panel.TabIndex = 0
        '
        '_dr_Vyrobce_Toolbars_Dock_Area_Left
        '
        Me._dr_Vyrobce_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dr_Vyrobce_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dr_Vyrobce_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._dr_Vyrobce_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dr_Vyrobce_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._dr_Vyrobce_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._dr_Vyrobce_Toolbars_Dock_Area_Left.Name = "_dr_Vyrobce_Toolbars_Dock_Area_Left"
        Me._dr_Vyrobce_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 334)
        Me._dr_Vyrobce_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dr_Vyrobce_Toolbars_Dock_Area_Right
        '
        Me._dr_Vyrobce_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dr_Vyrobce_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dr_Vyrobce_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._dr_Vyrobce_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dr_Vyrobce_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._dr_Vyrobce_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(457, 24)
        Me._dr_Vyrobce_Toolbars_Dock_Area_Right.Name = "_dr_Vyrobce_Toolbars_Dock_Area_Right"
        Me._dr_Vyrobce_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 334)
        Me._dr_Vyrobce_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dr_Vyrobce_Toolbars_Dock_Area_Top
        '
        Me._dr_Vyrobce_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dr_Vyrobce_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dr_Vyrobce_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._dr_Vyrobce_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dr_Vyrobce_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dr_Vyrobce_Toolbars_Dock_Area_Top.Name = "_dr_Vyrobce_Toolbars_Dock_Area_Top"
        Me._dr_Vyrobce_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(461, 24)
        Me._dr_Vyrobce_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dr_Vyrobce_Toolbars_Dock_Area_Bottom
        '
        Me._dr_Vyrobce_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dr_Vyrobce_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dr_Vyrobce_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._dr_Vyrobce_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dr_Vyrobce_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._dr_Vyrobce_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 358)
        Me._dr_Vyrobce_Toolbars_Dock_Area_Bottom.Name = "_dr_Vyrobce_Toolbars_Dock_Area_Bottom"
        Me._dr_Vyrobce_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(461, 4)
        Me._dr_Vyrobce_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'dr_Vyrobce
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(461, 362)
        Me.Controls.Add(Me.dr_Vyrobce_Fill_Panel)
        Me.Controls.Add(Me._dr_Vyrobce_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._dr_Vyrobce_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._dr_Vyrobce_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._dr_Vyrobce_Toolbars_Dock_Area_Bottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dr_Vyrobce"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nastavit výrobce"
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dr_Vyrobce_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
