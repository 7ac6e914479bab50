<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSeznamPohybuMajetku
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.SeznamTypyPohybuy1 = New IxleZa.Majetek.SeznamTypyPohybu
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SeznamTypyPohybuy1
        '
        Me.SeznamTypyPohybuy1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SeznamTypyPohybuy1.Location = New System.Drawing.Point(4, 24)
        Me.SeznamTypyPohybuy1.Name = "SeznamTypyPohybuy1"
        Me.SeznamTypyPohybuy1.Size = New System.Drawing.Size(669, 396)
        Me.SeznamTypyPohybuy1.TabIndex = 0
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        '_FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Left
        '
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Left.Name = "_FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Left"
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 396)
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Right
        '
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(673, 24)
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Right.Name = "_FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Right"
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 396)
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Top
        '
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Top.Name = "_FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Top"
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(677, 24)
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Bottom
        '
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 420)
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Bottom.Name = "_FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Bottom"
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(677, 4)
        Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'FrmSeznamPohybuMajetku
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(677, 424)
        Me.Controls.Add(Me.SeznamTypyPohybuy1)
        Me.Controls.Add(Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Bottom)
        Me.Name = "FrmSeznamPohybuMajetku"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "<LS:56#>"
        Me.Text = "FrmSeznamPohybuMajetku"
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SeznamTypyPohybuy1 As IxleZa.Majetek.SeznamTypyPohybu
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmSeznamPohybuMajetku_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
End Class
