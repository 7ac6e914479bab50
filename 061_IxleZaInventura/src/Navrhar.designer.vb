<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Navrhar
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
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
        Me.OptMankoVyssi = New Ixleza.Controls.IStandardOption()
        Me.OptMankoNizsi = New Ixleza.Controls.IStandardOption()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.OptPrebytekVyssi = New Ixleza.Controls.IStandardOption()
        Me.OptPrebytekNizsi = New Ixleza.Controls.IStandardOption()
        Me.BtnCancel = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.Navrhar_Fill_Panel = New System.Windows.Forms.Panel()
        Me._Navrhar_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Navrhar_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Navrhar_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Navrhar_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Navrhar_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'OptMankoVyssi
        '
        Me.OptMankoVyssi.Location = New System.Drawing.Point(8, 28)
        Me.OptMankoVyssi.Name = "OptMankoVyssi"
        Me.OptMankoVyssi.Size = New System.Drawing.Size(232, 24)
        Me.OptMankoVyssi.TabIndex = 0
        Me.OptMankoVyssi.Tag = "<LS:43#>"
        Me.OptMankoVyssi.Text = "Vybírat nejnižší cenu"
        '
        'OptMankoNizsi
        '
        Me.OptMankoNizsi.Location = New System.Drawing.Point(8, 56)
        Me.OptMankoNizsi.Name = "OptMankoNizsi"
        Me.OptMankoNizsi.Size = New System.Drawing.Size(232, 24)
        Me.OptMankoNizsi.TabIndex = 1
        Me.OptMankoNizsi.Tag = "<LS:44#>"
        Me.OptMankoNizsi.Text = "Vybírat nejvyšší cenu"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(232, 18)
        Me.Label1.TabIndex = 2
        Me.Label1.Tag = "<LS:42#>"
        Me.Label1.Text = "Nastavení pro manko"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.OptMankoVyssi)
        Me.Panel1.Controls.Add(Me.OptMankoNizsi)
        Me.Panel1.Location = New System.Drawing.Point(18, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(312, 88)
        Me.Panel1.TabIndex = 3
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.OptPrebytekVyssi)
        Me.Panel2.Controls.Add(Me.OptPrebytekNizsi)
        Me.Panel2.Location = New System.Drawing.Point(18, 100)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(312, 88)
        Me.Panel2.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(232, 18)
        Me.Label2.TabIndex = 2
        Me.Label2.Tag = "<LS:45#>"
        Me.Label2.Text = "Nastavení pro přebytek"
        '
        'OptPrebytekVyssi
        '
        Me.OptPrebytekVyssi.Location = New System.Drawing.Point(8, 28)
        Me.OptPrebytekVyssi.Name = "OptPrebytekVyssi"
        Me.OptPrebytekVyssi.Size = New System.Drawing.Size(232, 24)
        Me.OptPrebytekVyssi.TabIndex = 0
        Me.OptPrebytekVyssi.Tag = "<LS:46#>"
        Me.OptPrebytekVyssi.Text = "Vybírat nejnižší cenu"
        '
        'OptPrebytekNizsi
        '
        Me.OptPrebytekNizsi.Location = New System.Drawing.Point(8, 56)
        Me.OptPrebytekNizsi.Name = "OptPrebytekNizsi"
        Me.OptPrebytekNizsi.Size = New System.Drawing.Size(232, 24)
        Me.OptPrebytekNizsi.TabIndex = 1
        Me.OptPrebytekNizsi.Tag = "<LS:47#>"
        Me.OptPrebytekNizsi.Text = "Vybírat nejvyšší cenu"
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(248, 204)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.ShowOutline = False
        Me.BtnCancel.Size = New System.Drawing.Size(82, 28)
        Me.BtnCancel.TabIndex = 289
        Me.BtnCancel.Tag = "<LS:49#>"
        Me.BtnCancel.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(160, 204)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(82, 28)
        Me.BtnOK.TabIndex = 288
        Me.BtnOK.Tag = "<LS:48#>"
        Me.BtnOK.Text = "Provést"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'Navrhar_Fill_Panel
        '
        Me.Navrhar_Fill_Panel.Controls.Add(Me.BtnCancel)
        Me.Navrhar_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Navrhar_Fill_Panel.Controls.Add(Me.Panel2)
        Me.Navrhar_Fill_Panel.Controls.Add(Me.Panel1)
        Me.Navrhar_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Navrhar_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Navrhar_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.Navrhar_Fill_Panel.Name = "Navrhar_Fill_Panel"
        Me.Navrhar_Fill_Panel.Size = New System.Drawing.Size(336, 240)
        Me.Navrhar_Fill_Panel.TabIndex = 0
        '
        '_Navrhar_Toolbars_Dock_Area_Left
        '
        Me._Navrhar_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Navrhar_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Navrhar_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Navrhar_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Navrhar_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._Navrhar_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._Navrhar_Toolbars_Dock_Area_Left.Name = "_Navrhar_Toolbars_Dock_Area_Left"
        Me._Navrhar_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 240)
        Me._Navrhar_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Navrhar_Toolbars_Dock_Area_Right
        '
        Me._Navrhar_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Navrhar_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Navrhar_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Navrhar_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Navrhar_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._Navrhar_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(340, 24)
        Me._Navrhar_Toolbars_Dock_Area_Right.Name = "_Navrhar_Toolbars_Dock_Area_Right"
        Me._Navrhar_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 240)
        Me._Navrhar_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Navrhar_Toolbars_Dock_Area_Top
        '
        Me._Navrhar_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Navrhar_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Navrhar_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Navrhar_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Navrhar_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Navrhar_Toolbars_Dock_Area_Top.Name = "_Navrhar_Toolbars_Dock_Area_Top"
        Me._Navrhar_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(344, 24)
        Me._Navrhar_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Navrhar_Toolbars_Dock_Area_Bottom
        '
        Me._Navrhar_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Navrhar_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Navrhar_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Navrhar_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Navrhar_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._Navrhar_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 264)
        Me._Navrhar_Toolbars_Dock_Area_Bottom.Name = "_Navrhar_Toolbars_Dock_Area_Bottom"
        Me._Navrhar_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(344, 4)
        Me._Navrhar_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Navrhar
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(344, 268)
        Me.Controls.Add(Me.Navrhar_Fill_Panel)
        Me.Controls.Add(Me._Navrhar_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Navrhar_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Navrhar_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Navrhar_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Navrhar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:41#>"
        Me.Text = "Návrhář inventury"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Navrhar_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents OptMankoVyssi As Ixleza.Controls.IStandardOption
    Friend WithEvents OptMankoNizsi As Ixleza.Controls.IStandardOption
    Friend WithEvents OptPrebytekVyssi As Ixleza.Controls.IStandardOption
    Friend WithEvents OptPrebytekNizsi As Ixleza.Controls.IStandardOption
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Navrhar_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _Navrhar_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Navrhar_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Navrhar_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Navrhar_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
End Class
