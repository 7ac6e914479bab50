<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_Auto_Polozka
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents Synaptic_Vydej_Sluzba1 As Synaptic_Vydej_Sluzba
    Public WithEvents lblCenaMJ As Ixleza.Controls.ILabel
    Friend WithEvents nmeMnozstvi As Ixleza.Controls.INumericEditor
    Friend WithEvents nmeCenaMJ As Ixleza.Controls.INumericEditor
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_Auto_Polozka))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.Synaptic_Vydej_Sluzba1 = New Synaptic_Vydej_Sluzba
        Me.lblCenaMJ = New Ixleza.Controls.ILabel
        Me.nmeMnozstvi = New Ixleza.Controls.INumericEditor
        Me.nmeCenaMJ = New Ixleza.Controls.INumericEditor
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.Add_Auto_Polozka_Fill_Panel = New System.Windows.Forms.Panel
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.nmeMnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeCenaMJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Add_Auto_Polozka_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(350, 60)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 30
        Me.BtnOK.Tag = "<LS:4#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(446, 60)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 31
        Me.BtnStorno.Tag = "<LS:5#>"
        Me.BtnStorno.Text = "Storno"
        '
        'Synaptic_Vydej_Sluzba1
        '
        Me.Synaptic_Vydej_Sluzba1.Location = New System.Drawing.Point(6, 6)
        Me.Synaptic_Vydej_Sluzba1.Name = "Synaptic_Vydej_Sluzba1"
        Me.Synaptic_Vydej_Sluzba1.p_SluzbaID = 0
        Me.Synaptic_Vydej_Sluzba1.p_VypocetCeny = Synaptic_Vydej_Sluzba.TypCeny.zHladiny
        Me.Synaptic_Vydej_Sluzba1.Size = New System.Drawing.Size(532, 24)
        Me.Synaptic_Vydej_Sluzba1.TabIndex = 32
        Me.Synaptic_Vydej_Sluzba1.Tag = 0
        '
        'lblCenaMJ
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.lblCenaMJ.Appearance = Appearance2
        Me.lblCenaMJ.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaMJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaMJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaMJ.Location = New System.Drawing.Point(6, 34)
        Me.lblCenaMJ.Name = "lblCenaMJ"
        Me.lblCenaMJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaMJ.Size = New System.Drawing.Size(90, 18)
        Me.lblCenaMJ.TabIndex = 107
        Me.lblCenaMJ.Tag = "<LS:2#>"
        Me.lblCenaMJ.Text = "Cena za MJ :"
        '
        'nmeMnozstvi
        '
        Me.nmeMnozstvi.AutoSize = False
        Me.nmeMnozstvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeMnozstvi.FormatString = "### ##0"
        Me.nmeMnozstvi.Location = New System.Drawing.Point(310, 32)
        Me.nmeMnozstvi.MaskInput = "nnnnnn"
        Me.nmeMnozstvi.Name = "nmeMnozstvi"
        Me.nmeMnozstvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeMnozstvi.Size = New System.Drawing.Size(78, 20)
        Me.nmeMnozstvi.TabIndex = 104
        Me.nmeMnozstvi.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nmeCenaMJ
        '
        Me.nmeCenaMJ.AutoSize = False
        Me.nmeCenaMJ.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeCenaMJ.FormatString = "## ### ##0.00"
        Me.nmeCenaMJ.Location = New System.Drawing.Point(96, 32)
        Me.nmeCenaMJ.MaskInput = "nnnnnnnn.nn"
        Me.nmeCenaMJ.Name = "nmeCenaMJ"
        Me.nmeCenaMJ.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeCenaMJ.Size = New System.Drawing.Size(102, 20)
        Me.nmeCenaMJ.TabIndex = 105
        '
        'Label5
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance3
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(232, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(76, 18)
        Me.Label5.TabIndex = 106
        Me.Label5.Tag = "<LS:3#>"
        Me.Label5.Text = "Množství MJ :"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardSkinned
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'Add_Auto_Polozka_Fill_Panel
        '
        Me.Add_Auto_Polozka_Fill_Panel.Controls.Add(Me.lblCenaMJ)
        Me.Add_Auto_Polozka_Fill_Panel.Controls.Add(Me.nmeMnozstvi)
        Me.Add_Auto_Polozka_Fill_Panel.Controls.Add(Me.nmeCenaMJ)
        Me.Add_Auto_Polozka_Fill_Panel.Controls.Add(Me.Label5)
        Me.Add_Auto_Polozka_Fill_Panel.Controls.Add(Me.Synaptic_Vydej_Sluzba1)
        Me.Add_Auto_Polozka_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Add_Auto_Polozka_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Add_Auto_Polozka_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Auto_Polozka_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_Auto_Polozka_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.Add_Auto_Polozka_Fill_Panel.Name = "Add_Auto_Polozka_Fill_Panel"
        Me.Add_Auto_Polozka_Fill_Panel.Size = New System.Drawing.Size(538, 92)
        Me.Add_Auto_Polozka_Fill_Panel.TabIndex = 0
        '
        '_Add_Auto_Polozka_Toolbars_Dock_Area_Left
        '
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Left.Name = "_Add_Auto_Polozka_Toolbars_Dock_Area_Left"
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 92)
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_Auto_Polozka_Toolbars_Dock_Area_Right
        '
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(542, 24)
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Right.Name = "_Add_Auto_Polozka_Toolbars_Dock_Area_Right"
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 92)
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_Auto_Polozka_Toolbars_Dock_Area_Top
        '
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Top.Name = "_Add_Auto_Polozka_Toolbars_Dock_Area_Top"
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(546, 24)
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_Auto_Polozka_Toolbars_Dock_Area_Bottom
        '
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 116)
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Bottom.Name = "_Add_Auto_Polozka_Toolbars_Dock_Area_Bottom"
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(546, 4)
        Me._Add_Auto_Polozka_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Add_Auto_Polozka
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(546, 120)
        Me.Controls.Add(Me.Add_Auto_Polozka_Fill_Panel)
        Me.Controls.Add(Me._Add_Auto_Polozka_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Add_Auto_Polozka_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Add_Auto_Polozka_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Add_Auto_Polozka_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Add_Auto_Polozka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:1#>"
        Me.Text = "Automatická položka"
        CType(Me.nmeMnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeCenaMJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Add_Auto_Polozka_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Add_Auto_Polozka_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _Add_Auto_Polozka_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_Auto_Polozka_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_Auto_Polozka_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_Auto_Polozka_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Public WithEvents Label5 As Ixleza.Controls.ILabel
End Class
