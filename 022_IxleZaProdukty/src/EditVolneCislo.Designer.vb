<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditVolneCislo
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents EditVolneCislo_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _EditVolneCislo_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _EditVolneCislo_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _EditVolneCislo_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _EditVolneCislo_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditVolneCislo))
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.EditVolneCislo_Fill_Panel = New System.Windows.Forms.Panel()
        Me._EditVolneCislo_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._EditVolneCislo_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._EditVolneCislo_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._EditVolneCislo_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'EditVolneCislo_Fill_Panel
        '
        Me.EditVolneCislo_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.EditVolneCislo_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EditVolneCislo_Fill_Panel.Location = New System.Drawing.Point(4, 49)
        Me.EditVolneCislo_Fill_Panel.Name = "EditVolneCislo_Fill_Panel"
        Me.EditVolneCislo_Fill_Panel.Size = New System.Drawing.Size(450, 159)
        Me.EditVolneCislo_Fill_Panel.TabIndex = 0
        '
        '_EditVolneCislo_Toolbars_Dock_Area_Left
        '
        Me._EditVolneCislo_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._EditVolneCislo_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._EditVolneCislo_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._EditVolneCislo_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._EditVolneCislo_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._EditVolneCislo_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 49)
        Me._EditVolneCislo_Toolbars_Dock_Area_Left.Name = "_EditVolneCislo_Toolbars_Dock_Area_Left"
        Me._EditVolneCislo_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 159)
        Me._EditVolneCislo_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_EditVolneCislo_Toolbars_Dock_Area_Right
        '
        Me._EditVolneCislo_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._EditVolneCislo_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._EditVolneCislo_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._EditVolneCislo_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._EditVolneCislo_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._EditVolneCislo_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(454, 49)
        Me._EditVolneCislo_Toolbars_Dock_Area_Right.Name = "_EditVolneCislo_Toolbars_Dock_Area_Right"
        Me._EditVolneCislo_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 159)
        Me._EditVolneCislo_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_EditVolneCislo_Toolbars_Dock_Area_Top
        '
        Me._EditVolneCislo_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._EditVolneCislo_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._EditVolneCislo_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._EditVolneCislo_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._EditVolneCislo_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._EditVolneCislo_Toolbars_Dock_Area_Top.Name = "_EditVolneCislo_Toolbars_Dock_Area_Top"
        Me._EditVolneCislo_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(458, 49)
        Me._EditVolneCislo_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_EditVolneCislo_Toolbars_Dock_Area_Bottom
        '
        Me._EditVolneCislo_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._EditVolneCislo_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._EditVolneCislo_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._EditVolneCislo_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._EditVolneCislo_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._EditVolneCislo_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 208)
        Me._EditVolneCislo_Toolbars_Dock_Area_Bottom.Name = "_EditVolneCislo_Toolbars_Dock_Area_Bottom"
        Me._EditVolneCislo_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(458, 4)
        Me._EditVolneCislo_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'EditVolneCislo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(458, 212)
        Me.Controls.Add(Me.EditVolneCislo_Fill_Panel)
        Me.Controls.Add(Me._EditVolneCislo_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._EditVolneCislo_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._EditVolneCislo_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._EditVolneCislo_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EditVolneCislo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:689#>"
        Me.Text = "Upravit volné skladové číslo"
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
