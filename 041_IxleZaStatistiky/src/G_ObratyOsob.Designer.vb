<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class G_ObratyOsob
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Synaptic_Grafy1 = New Synaptic_Grafy()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnStart1 = New Ixleza.Controls.IStandardButton()
        Me.nm_Rok1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._G_ObratyOsob_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._G_ObratyOsob_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._G_ObratyOsob_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._G_ObratyOsob_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.nm_Rok1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Synaptic_Grafy1)
        Me.UltraTabPageControl1.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(862, 430)
        '
        'Synaptic_Grafy1
        '
        Me.Synaptic_Grafy1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Grafy1.Location = New System.Drawing.Point(0, 24)
        Me.Synaptic_Grafy1.Name = "Synaptic_Grafy1"
        Me.Synaptic_Grafy1.Size = New System.Drawing.Size(862, 406)
        Me.Synaptic_Grafy1.TabIndex = 29
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.BtnStart1)
        Me.Panel1.Controls.Add(Me.nm_Rok1)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(862, 24)
        Me.Panel1.TabIndex = 28
        '
        'BtnStart1
        '
        Me.BtnStart1.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnStart1.Location = New System.Drawing.Point(146, 0)
        Me.BtnStart1.Name = "BtnStart1"
        Me.BtnStart1.Size = New System.Drawing.Size(76, 24)
        Me.BtnStart1.TabIndex = 15
        Me.BtnStart1.Text = "Vytvořit"
        '
        'nm_Rok1
        '
        Me.nm_Rok1.Dock = System.Windows.Forms.DockStyle.Left
        Me.nm_Rok1.Location = New System.Drawing.Point(60, 0)
        Me.nm_Rok1.MaxValue = 2050
        Me.nm_Rok1.MinValue = 1950
        Me.nm_Rok1.Name = "nm_Rok1"
        Me.nm_Rok1.PromptChar = " "c
        Me.nm_Rok1.Size = New System.Drawing.Size(86, 21)
        Me.nm_Rok1.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_Rok1.TabIndex = 14
        Me.nm_Rok1.Value = 2000
        '
        'Label6
        '
        Appearance1.TextHAlignAsString = "Left"
        Me.Label6.Appearance = Appearance1
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 24)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Rok :"
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(8, 31)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(864, 451)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.UltraTabControl1.TabIndex = 25
        Me.UltraTabControl1.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.MultiRowSizeToFit
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Obraty zaměstnanců v jednom roce"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(862, 430)
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        '
        '_G_ObratyOsob_Toolbars_Dock_Area_Left
        '
        Me._G_ObratyOsob_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._G_ObratyOsob_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._G_ObratyOsob_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._G_ObratyOsob_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._G_ObratyOsob_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._G_ObratyOsob_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 31)
        Me._G_ObratyOsob_Toolbars_Dock_Area_Left.Name = "_G_ObratyOsob_Toolbars_Dock_Area_Left"
        Me._G_ObratyOsob_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 451)
        Me._G_ObratyOsob_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_G_ObratyOsob_Toolbars_Dock_Area_Right
        '
        Me._G_ObratyOsob_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._G_ObratyOsob_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._G_ObratyOsob_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._G_ObratyOsob_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._G_ObratyOsob_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._G_ObratyOsob_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(872, 31)
        Me._G_ObratyOsob_Toolbars_Dock_Area_Right.Name = "_G_ObratyOsob_Toolbars_Dock_Area_Right"
        Me._G_ObratyOsob_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 451)
        Me._G_ObratyOsob_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_G_ObratyOsob_Toolbars_Dock_Area_Top
        '
        Me._G_ObratyOsob_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._G_ObratyOsob_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._G_ObratyOsob_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._G_ObratyOsob_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._G_ObratyOsob_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._G_ObratyOsob_Toolbars_Dock_Area_Top.Name = "_G_ObratyOsob_Toolbars_Dock_Area_Top"
        Me._G_ObratyOsob_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(880, 31)
        Me._G_ObratyOsob_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_G_ObratyOsob_Toolbars_Dock_Area_Bottom
        '
        Me._G_ObratyOsob_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._G_ObratyOsob_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._G_ObratyOsob_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._G_ObratyOsob_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._G_ObratyOsob_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._G_ObratyOsob_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 482)
        Me._G_ObratyOsob_Toolbars_Dock_Area_Bottom.Name = "_G_ObratyOsob_Toolbars_Dock_Area_Bottom"
        Me._G_ObratyOsob_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(880, 8)
        Me._G_ObratyOsob_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'G_ObratyOsob
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(880, 490)
        Me.Controls.Add(Me.UltraTabControl1)
        Me.Controls.Add(Me._G_ObratyOsob_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._G_ObratyOsob_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._G_ObratyOsob_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._G_ObratyOsob_Toolbars_Dock_Area_Bottom)
        Me.Name = "G_ObratyOsob"
        Me.Text = "G_ObratyOsob"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.nm_Rok1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Synaptic_Grafy1 As Synaptic_Grafy
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnStart1 As Ixleza.Controls.IStandardButton
    Friend WithEvents nm_Rok1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _G_ObratyOsob_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _G_ObratyOsob_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _G_ObratyOsob_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _G_ObratyOsob_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
End Class
