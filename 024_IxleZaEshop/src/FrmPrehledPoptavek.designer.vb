<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrehledPoptavek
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
    Friend WithEvents _FrmPrehledPoptavek_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmPrehledPoptavek_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmPrehledPoptavek_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmPrehledPoptavek_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Synaptic_Eshop_Prehled_Poptavky1 As Synaptic_Eshop_Prehled_Poptavky

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPrehledPoptavek))
        Me.Synaptic_Eshop_Prehled_Poptavky1 = New Synaptic_Eshop_Prehled_Poptavky()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Synaptic_Eshop_Prehled_Poptavky1
        '
        Me.Synaptic_Eshop_Prehled_Poptavky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Eshop_Prehled_Poptavky1.Location = New System.Drawing.Point(4, 24)
        Me.Synaptic_Eshop_Prehled_Poptavky1.Name = "Synaptic_Eshop_Prehled_Poptavky1"
        Me.Synaptic_Eshop_Prehled_Poptavky1.Size = New System.Drawing.Size(800, 504)
        Me.Synaptic_Eshop_Prehled_Poptavky1.TabIndex = 0
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        '
        '_FrmPrehledPoptavek_Toolbars_Dock_Area_Left
        '
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Left.Name = "_FrmPrehledPoptavek_Toolbars_Dock_Area_Left"
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 504)
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmPrehledPoptavek_Toolbars_Dock_Area_Right
        '
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(804, 24)
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Right.Name = "_FrmPrehledPoptavek_Toolbars_Dock_Area_Right"
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 504)
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmPrehledPoptavek_Toolbars_Dock_Area_Top
        '
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Top.Name = "_FrmPrehledPoptavek_Toolbars_Dock_Area_Top"
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(808, 24)
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmPrehledPoptavek_Toolbars_Dock_Area_Bottom
        '
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 528)
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Bottom.Name = "_FrmPrehledPoptavek_Toolbars_Dock_Area_Bottom"
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(808, 4)
        Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'FrmPrehledPoptavek
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(808, 532)
        Me.Controls.Add(Me.Synaptic_Eshop_Prehled_Poptavky1)
        Me.Controls.Add(Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmPrehledPoptavek_Toolbars_Dock_Area_Bottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmPrehledPoptavek"
        Me.Text = "Přehled poptávek v e-shopu"
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
