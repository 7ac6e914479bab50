<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditorLikvidace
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditorLikvidace))
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.EditorLikvidace_Fill_Panel = New System.Windows.Forms.Panel
        Me.Synaptic_Majetek1 = New IxleZa.Majetek.Synaptic_Majetek
        Me._EditorLikvidace_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._EditorLikvidace_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._EditorLikvidace_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._EditorLikvidace_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.EditorLikvidace_Fill_Panel.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.Location = New System.Drawing.Point(706, 401)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(82, 28)
        Me.BtnStorno.TabIndex = 276
        Me.BtnStorno.Tag = "<LS:123#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.Location = New System.Drawing.Point(624, 401)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(80, 28)
        Me.BtnOK.TabIndex = 275
        Me.BtnOK.Tag = "<LS:122#>"
        Me.BtnOK.Text = "Vybrat"
        '
        'EditorLikvidace_Fill_Panel
        '
        Me.EditorLikvidace_Fill_Panel.Controls.Add(Me.Synaptic_Majetek1)
        Me.EditorLikvidace_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.EditorLikvidace_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.EditorLikvidace_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.EditorLikvidace_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EditorLikvidace_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.EditorLikvidace_Fill_Panel.Name = "EditorLikvidace_Fill_Panel"
        Me.EditorLikvidace_Fill_Panel.Size = New System.Drawing.Size(794, 435)
        Me.EditorLikvidace_Fill_Panel.TabIndex = 0
        '
        'Synaptic_Majetek1
        '
        Me.Synaptic_Majetek1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Synaptic_Majetek1.Location = New System.Drawing.Point(8, 6)
        Me.Synaptic_Majetek1.Name = "Synaptic_Majetek1"
        Me.Synaptic_Majetek1.Size = New System.Drawing.Size(784, 386)
        Me.Synaptic_Majetek1.TabIndex = 277
        '
        '_EditorLikvidace_Toolbars_Dock_Area_Left
        '
        Me._EditorLikvidace_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._EditorLikvidace_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._EditorLikvidace_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._EditorLikvidace_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._EditorLikvidace_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._EditorLikvidace_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._EditorLikvidace_Toolbars_Dock_Area_Left.Name = "_EditorLikvidace_Toolbars_Dock_Area_Left"
        Me._EditorLikvidace_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 435)
        Me._EditorLikvidace_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        '_EditorLikvidace_Toolbars_Dock_Area_Right
        '
        Me._EditorLikvidace_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._EditorLikvidace_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._EditorLikvidace_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._EditorLikvidace_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._EditorLikvidace_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._EditorLikvidace_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(798, 24)
        Me._EditorLikvidace_Toolbars_Dock_Area_Right.Name = "_EditorLikvidace_Toolbars_Dock_Area_Right"
        Me._EditorLikvidace_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 435)
        Me._EditorLikvidace_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_EditorLikvidace_Toolbars_Dock_Area_Top
        '
        Me._EditorLikvidace_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._EditorLikvidace_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._EditorLikvidace_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._EditorLikvidace_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._EditorLikvidace_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._EditorLikvidace_Toolbars_Dock_Area_Top.Name = "_EditorLikvidace_Toolbars_Dock_Area_Top"
        Me._EditorLikvidace_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(802, 24)
        Me._EditorLikvidace_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_EditorLikvidace_Toolbars_Dock_Area_Bottom
        '
        Me._EditorLikvidace_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._EditorLikvidace_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._EditorLikvidace_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._EditorLikvidace_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._EditorLikvidace_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._EditorLikvidace_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 459)
        Me._EditorLikvidace_Toolbars_Dock_Area_Bottom.Name = "_EditorLikvidace_Toolbars_Dock_Area_Bottom"
        Me._EditorLikvidace_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(802, 4)
        Me._EditorLikvidace_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'EditorLikvidace
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(802, 463)
        Me.Controls.Add(Me.EditorLikvidace_Fill_Panel)
        Me.Controls.Add(Me._EditorLikvidace_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._EditorLikvidace_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._EditorLikvidace_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._EditorLikvidace_Toolbars_Dock_Area_Bottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EditorLikvidace"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:121#>"
        Me.Text = "Položky likvidačního protokolu"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.EditorLikvidace_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents EditorLikvidace_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _EditorLikvidace_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _EditorLikvidace_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _EditorLikvidace_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _EditorLikvidace_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Synaptic_Majetek1 As IxleZa.Majetek.Synaptic_Majetek
End Class
