<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmZprava
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.LblMsg = New Ixleza.Controls.ILabel()
        Me.wb = New System.Windows.Forms.WebBrowser()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._FrmZprava_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmZprava_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmZprava_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmZprava_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(406, 278)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 10
        Me.BtnStorno.Text = "Zavřít"
        '
        'LblMsg
        '
        Me.LblMsg.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblMsg.Location = New System.Drawing.Point(4, 24)
        Me.LblMsg.Name = "LblMsg"
        Me.LblMsg.Size = New System.Drawing.Size(494, 30)
        Me.LblMsg.TabIndex = 12
        '
        'wb
        '
        Me.wb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wb.Location = New System.Drawing.Point(4, 54)
        Me.wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb.Name = "wb"
        Me.wb.Size = New System.Drawing.Size(494, 256)
        Me.wb.TabIndex = 13
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        '_FrmZprava_Toolbars_Dock_Area_Left
        '
        Me._FrmZprava_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmZprava_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmZprava_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmZprava_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmZprava_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._FrmZprava_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._FrmZprava_Toolbars_Dock_Area_Left.Name = "_FrmZprava_Toolbars_Dock_Area_Left"
        Me._FrmZprava_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 286)
        Me._FrmZprava_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmZprava_Toolbars_Dock_Area_Right
        '
        Me._FrmZprava_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmZprava_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmZprava_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmZprava_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmZprava_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._FrmZprava_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(498, 24)
        Me._FrmZprava_Toolbars_Dock_Area_Right.Name = "_FrmZprava_Toolbars_Dock_Area_Right"
        Me._FrmZprava_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 286)
        Me._FrmZprava_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmZprava_Toolbars_Dock_Area_Top
        '
        Me._FrmZprava_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmZprava_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmZprava_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmZprava_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmZprava_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmZprava_Toolbars_Dock_Area_Top.Name = "_FrmZprava_Toolbars_Dock_Area_Top"
        Me._FrmZprava_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(502, 24)
        Me._FrmZprava_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmZprava_Toolbars_Dock_Area_Bottom
        '
        Me._FrmZprava_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmZprava_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmZprava_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmZprava_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmZprava_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._FrmZprava_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 310)
        Me._FrmZprava_Toolbars_Dock_Area_Bottom.Name = "_FrmZprava_Toolbars_Dock_Area_Bottom"
        Me._FrmZprava_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(502, 4)
        Me._FrmZprava_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'FrmZprava
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(502, 314)
        Me.Controls.Add(Me.wb)
        Me.Controls.Add(Me.LblMsg)
        Me.Controls.Add(Me.BtnStorno)
        Me.Controls.Add(Me._FrmZprava_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmZprava_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmZprava_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmZprava_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmZprava"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:176#>"
        Me.Text = "Příkaz k úradě"
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents wb As System.Windows.Forms.WebBrowser
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _FrmZprava_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmZprava_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmZprava_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmZprava_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents LblMsg As Ixleza.Controls.ILabel
End Class
