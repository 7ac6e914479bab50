Imports Ixleza.Controls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Seznam_Sklad_Vydeje_Sumy
    Inherits IForm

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
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.Seznam_Sklad_Vydeje_Sumy_Fill_Panel = New System.Windows.Forms.Panel()
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        '
        'Seznam_Sklad_Vydeje_Sumy_Fill_Panel
        '
        Me.Seznam_Sklad_Vydeje_Sumy_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Seznam_Sklad_Vydeje_Sumy_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Seznam_Sklad_Vydeje_Sumy_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.Seznam_Sklad_Vydeje_Sumy_Fill_Panel.Name = "Seznam_Sklad_Vydeje_Sumy_Fill_Panel"
        Me.Seznam_Sklad_Vydeje_Sumy_Fill_Panel.Size = New System.Drawing.Size(284, 245)
        Me.Seznam_Sklad_Vydeje_Sumy_Fill_Panel.TabIndex = 0
        '
        '_Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Left
        '
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Left.Name = "_Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Left"
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 245)
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Right
        '
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(288, 24)
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Right.Name = "_Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Right"
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 245)
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Top
        '
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Top.Name = "_Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Top"
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(292, 24)
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Bottom
        '
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 269)
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Bottom.Name = "_Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Bottom"
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(292, 4)
        Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Seznam_Sklad_Vydeje_Sumy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(292, 273)
        Me.Controls.Add(Me.Seznam_Sklad_Vydeje_Sumy_Fill_Panel)
        Me.Controls.Add(Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Bottom)
        Me.Name = "Seznam_Sklad_Vydeje_Sumy"
        Me.Tag = "<LS:374#>"
        Me.Text = "Seznam_Sklad_Vydeje_Sumy"
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Seznam_Sklad_Vydeje_Sumy_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Seznam_Sklad_Vydeje_Sumy_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
End Class
