<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_Seznam_Likvidace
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

    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _f_Seznam_Likvidace_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _f_Seznam_Likvidace_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _f_Seznam_Likvidace_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _f_Seznam_Likvidace_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Majetek_Likvidace1 As Majetek_Likvidace
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Majetek_Likvidace1 = New IxleZa.Majetek.Majetek_Likvidace
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Majetek_Likvidace1
        '
        Me.Majetek_Likvidace1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Majetek_Likvidace1.Location = New System.Drawing.Point(4, 24)
        Me.Majetek_Likvidace1.Name = "Majetek_Likvidace1"
        Me.Majetek_Likvidace1.Size = New System.Drawing.Size(782, 490)
        Me.Majetek_Likvidace1.TabIndex = 0
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        '_f_Seznam_Likvidace_Toolbars_Dock_Area_Left
        '
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Left.Name = "_f_Seznam_Likvidace_Toolbars_Dock_Area_Left"
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 490)
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_f_Seznam_Likvidace_Toolbars_Dock_Area_Right
        '
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(786, 24)
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Right.Name = "_f_Seznam_Likvidace_Toolbars_Dock_Area_Right"
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 490)
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_f_Seznam_Likvidace_Toolbars_Dock_Area_Top
        '
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Top.Name = "_f_Seznam_Likvidace_Toolbars_Dock_Area_Top"
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(790, 24)
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_f_Seznam_Likvidace_Toolbars_Dock_Area_Bottom
        '
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 514)
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Bottom.Name = "_f_Seznam_Likvidace_Toolbars_Dock_Area_Bottom"
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(790, 4)
        Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'f_Seznam_Likvidace
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(790, 518)
        Me.Controls.Add(Me.Majetek_Likvidace1)
        Me.Controls.Add(Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._f_Seznam_Likvidace_Toolbars_Dock_Area_Bottom)
        Me.Name = "f_Seznam_Likvidace"
        Me.Tag = "<LS:143#>"
        Me.Text = "Seznam likvidačních protokolů"
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
