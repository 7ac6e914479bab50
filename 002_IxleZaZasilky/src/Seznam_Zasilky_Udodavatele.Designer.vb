Partial Class Seznam_Zasilky_Udodavatele
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Zasilky_Dodavatel1 As Zasilky_Dodavatel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Seznam_Zasilky_Udodavatele))
        Me.Zasilky_Dodavatel1 = New IxleZa.Zasilky.Zasilky_Dodavatel()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Zasilky_Dodavatel1
        '
        Me.Zasilky_Dodavatel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Zasilky_Dodavatel1.Location = New System.Drawing.Point(4, 24)
        Me.Zasilky_Dodavatel1.Name = "Zasilky_Dodavatel1"
        Me.Zasilky_Dodavatel1.Size = New System.Drawing.Size(878, 526)
        Me.Zasilky_Dodavatel1.TabIndex = 0
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        '_Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Left
        '
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Left.Name = "_Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Left"
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 526)
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Right
        '
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(882, 24)
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Right.Name = "_Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Right"
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 526)
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Top
        '
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Top.Name = "_Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Top"
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(886, 24)
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Bottom
        '
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 550)
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Bottom.Name = "_Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Bottom"
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(886, 4)
        Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Seznam_Zasilky_Udodavatele
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(886, 554)
        Me.Controls.Add(Me.Zasilky_Dodavatel1)
        Me.Controls.Add(Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Seznam_Zasilky_Udodavatele_Toolbars_Dock_Area_Bottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Seznam_Zasilky_Udodavatele"
        Me.Tag = "<LS:77#>"
        Me.Text = "Seznam reklamací u dodavatelů"
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub 
End Class
