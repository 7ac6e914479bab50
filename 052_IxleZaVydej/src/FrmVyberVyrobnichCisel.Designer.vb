Imports Ixleza.Controls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmVyberVyrobnichCisel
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
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.UltraButton1 = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.FrmVyberVyrobnichCisel_Fill_Panel = New System.Windows.Forms.Panel()
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmVyberVyrobnichCisel_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Location = New System.Drawing.Point(0, 0)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(75, 23)
        Me.BtnStorno.TabIndex = 0
        '
        'UltraButton1
        '
        Me.UltraButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraButton1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.UltraButton1.Location = New System.Drawing.Point(509, 391)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.ShowOutline = False
        Me.UltraButton1.Size = New System.Drawing.Size(88, 28)
        Me.UltraButton1.TabIndex = 11
        Me.UltraButton1.Tag = "<LS:776#>"
        Me.UltraButton1.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(415, 391)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 10
        Me.BtnOK.Tag = "<LS:775#>"
        Me.BtnOK.Text = "Uložit"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'FrmVyberVyrobnichCisel_Fill_Panel
        '
        Me.FrmVyberVyrobnichCisel_Fill_Panel.Controls.Add(Me.UltraButton1)
        Me.FrmVyberVyrobnichCisel_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.FrmVyberVyrobnichCisel_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmVyberVyrobnichCisel_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmVyberVyrobnichCisel_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.FrmVyberVyrobnichCisel_Fill_Panel.Name = "FrmVyberVyrobnichCisel_Fill_Panel"
        Me.FrmVyberVyrobnichCisel_Fill_Panel.Size = New System.Drawing.Size(609, 431)
        Me.FrmVyberVyrobnichCisel_Fill_Panel.TabIndex = 0
        '
        '_FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Left
        '
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Left.Name = "_FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Left"
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 431)
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Right
        '
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(613, 24)
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Right.Name = "_FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Right"
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 431)
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Top
        '
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Top.Name = "_FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Top"
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(617, 24)
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Bottom
        '
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 455)
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Bottom.Name = "_FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Bottom"
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(617, 4)
        Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'FrmVyberVyrobnichCisel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(617, 459)
        Me.Controls.Add(Me.FrmVyberVyrobnichCisel_Fill_Panel)
        Me.Controls.Add(Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Bottom)
        Me.Name = "FrmVyberVyrobnichCisel"
        Me.Tag = "<LS:774#>"
        Me.Text = "FrmVyberVyrobnichCisel"
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmVyberVyrobnichCisel_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraButton1 As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents FrmVyberVyrobnichCisel_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmVyberVyrobnichCisel_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
End Class
