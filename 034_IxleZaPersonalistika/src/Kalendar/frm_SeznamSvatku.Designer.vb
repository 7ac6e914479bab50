Namespace Kalendar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_SeznamSvatku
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_SeznamSvatku))
        Me.btnNew = New Ixleza.Controls.IStandardButton()
        Me.AX_SeznamSvatku1 = New IxleZa.Personalistika.Kalendar.AX_SeznamSvatku()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.frm_SeznamSvatku_Fill_Panel = New System.Windows.Forms.Panel()
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frm_SeznamSvatku_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnNew
        '
        Me.btnNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNew.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnNew.Location = New System.Drawing.Point(341, 276)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.ShowOutline = False
        Me.btnNew.Size = New System.Drawing.Size(88, 28)
        Me.btnNew.TabIndex = 405
        Me.btnNew.Tag = "<LS:59#>"
        Me.btnNew.Text = "Zavřít"
        '
        'AX_SeznamSvatku1
        '
        Me.AX_SeznamSvatku1.Location = New System.Drawing.Point(12, 12)
        Me.AX_SeznamSvatku1.Name = "AX_SeznamSvatku1"
        Me.AX_SeznamSvatku1.Size = New System.Drawing.Size(416, 252)
        Me.AX_SeznamSvatku1.TabIndex = 406
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'frm_SeznamSvatku_Fill_Panel
        '
        Me.frm_SeznamSvatku_Fill_Panel.Controls.Add(Me.AX_SeznamSvatku1)
        Me.frm_SeznamSvatku_Fill_Panel.Controls.Add(Me.btnNew)
        Me.frm_SeznamSvatku_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frm_SeznamSvatku_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frm_SeznamSvatku_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.frm_SeznamSvatku_Fill_Panel.Name = "frm_SeznamSvatku_Fill_Panel"
        Me.frm_SeznamSvatku_Fill_Panel.Size = New System.Drawing.Size(441, 318)
        Me.frm_SeznamSvatku_Fill_Panel.TabIndex = 0
        '
        '_frm_SeznamSvatku_Toolbars_Dock_Area_Left
        '
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(191, 219, 255)
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Left.Name = "_frm_SeznamSvatku_Toolbars_Dock_Area_Left"
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 318)
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_SeznamSvatku_Toolbars_Dock_Area_Right
        '
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(191, 219, 255)
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(445, 24)
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Right.Name = "_frm_SeznamSvatku_Toolbars_Dock_Area_Right"
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 318)
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_SeznamSvatku_Toolbars_Dock_Area_Top
        '
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(191, 219, 255)
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Top.Name = "_frm_SeznamSvatku_Toolbars_Dock_Area_Top"
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(449, 24)
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_SeznamSvatku_Toolbars_Dock_Area_Bottom
        '
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(191, 219, 255)
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 342)
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Bottom.Name = "_frm_SeznamSvatku_Toolbars_Dock_Area_Bottom"
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(449, 4)
        Me._frm_SeznamSvatku_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'frm_SeznamSvatku
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(449, 346)
        Me.Controls.Add(Me.frm_SeznamSvatku_Fill_Panel)
        Me.Controls.Add(Me._frm_SeznamSvatku_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frm_SeznamSvatku_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frm_SeznamSvatku_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frm_SeznamSvatku_Toolbars_Dock_Area_Bottom)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_SeznamSvatku"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:58#>"
        Me.Text = "Seznam svátků"
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frm_SeznamSvatku_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnNew As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents frm_SeznamSvatku_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _frm_SeznamSvatku_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_SeznamSvatku_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_SeznamSvatku_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_SeznamSvatku_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents AX_SeznamSvatku1 As IxleZa.Personalistika.Kalendar.AX_SeznamSvatku
End Class
End Namespace
