<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSeznamFactoring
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
        Me.Factoring_Seznam1 = New IxleZa.Factoring.Factoring_Seznam()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Factoring_Seznam1
        '
        Me.Factoring_Seznam1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Factoring_Seznam1.Location = New System.Drawing.Point(4, 27)
        Me.Factoring_Seznam1.Name = "Factoring_Seznam1"
        Me.Factoring_Seznam1.Size = New System.Drawing.Size(704, 487)
        Me.Factoring_Seznam1.TabIndex = 1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        '_FrmSeznamFactoring_Toolbars_Dock_Area_Left
        '
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Left.Name = "_FrmSeznamFactoring_Toolbars_Dock_Area_Left"
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 487)
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmSeznamFactoring_Toolbars_Dock_Area_Right
        '
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(708, 27)
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Right.Name = "_FrmSeznamFactoring_Toolbars_Dock_Area_Right"
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 487)
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmSeznamFactoring_Toolbars_Dock_Area_Top
        '
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Top.Name = "_FrmSeznamFactoring_Toolbars_Dock_Area_Top"
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(712, 27)
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmSeznamFactoring_Toolbars_Dock_Area_Bottom
        '
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 514)
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Bottom.Name = "_FrmSeznamFactoring_Toolbars_Dock_Area_Bottom"
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(712, 4)
        Me._FrmSeznamFactoring_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'FrmSeznamFactoring
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(712, 518)
        Me.Controls.Add(Me.Factoring_Seznam1)
        Me.Controls.Add(Me._FrmSeznamFactoring_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmSeznamFactoring_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmSeznamFactoring_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FrmSeznamFactoring_Toolbars_Dock_Area_Top)
        Me.Name = "FrmSeznamFactoring"
        Me.Tag = "<LS:1#>"
        Me.Text = "Factoring - seznam"
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _FrmSeznamFactoring_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmSeznamFactoring_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmSeznamFactoring_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmSeznamFactoring_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Factoring_Seznam1 As IxleZa.Factoring.Factoring_Seznam
End Class
