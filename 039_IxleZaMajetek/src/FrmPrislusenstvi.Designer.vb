Imports Ixleza.Controls
Imports Infragistics.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrislusenstvi
    Inherits Ixleza.Controls.IForm

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžadováno Návrhářem Windows Forms
    Private components As System.ComponentModel.IContainer

    'Vyžadováno Návrhářem Windows Forms
    'Je třeba, aby byla volána metoda InitializeComponent.
    'Je možné to provést pomocí Návrháře Windows Forms.  
    'Neprovádějte úpravy v editoru kódu.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1_19 As Appearance = New Appearance
        Dim Appearance2_19 As Appearance = New Appearance
        Dim Appearance13 As Appearance = New Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPrislusenstvi))
        Dim Appearance22 As Appearance = New Appearance
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.Label13 = New Ixleza.Controls.ILabel
        Me.Label7 = New Ixleza.Controls.ILabel
        Me.nmeMnozstvi = New Ixleza.Controls.INumericEditor
        Me.btnCiselnikMJ = New Ixleza.Controls.IStandardButton
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.cboMJednotky = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CboPrislusenstvi = New Ixleza.Controls.ITextEditor
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.FrmPrislusenstvi_Fill_Panel = New System.Windows.Forms.Panel
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeMnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMJednotky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboPrislusenstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmPrislusenstvi_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(331, 127)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(82, 28)
        Me.BtnStorno.TabIndex = 5
        Me.BtnStorno.Tag = "<LS:38#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.Location = New System.Drawing.Point(249, 127)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(80, 28)
        Me.BtnOK.TabIndex = 4
        Me.BtnOK.Tag = "<LS:37#>"
        Me.BtnOK.Text = "Uložit"
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(126, 56)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(286, 62)
        Me.TxtPoznamka.TabIndex = 3
        '
        'Label13
        '
        Appearance1_19.TextHAlignAsString = "Right"
        Me.Label13.Appearance = Appearance1_19
        Me.Label13.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(10, 56)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(114, 20)
        Me.Label13.TabIndex = 280
        Me.Label13.Tag = "<LS:36#>"
        Me.Label13.Text = "Poznámka :"
        '
        'Label7
        '
        Appearance2_19.TextHAlignAsString = "Right"
        Me.Label7.Appearance = Appearance2_19
        Me.Label7.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(10, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 20)
        Me.Label7.TabIndex = 276
        Me.Label7.Tag = "<LS:34#>"
        Me.Label7.Text = "Příslušenství :"
        '
        'nmeMnozstvi
        '
        Me.nmeMnozstvi.AutoSize = False
        Me.nmeMnozstvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeMnozstvi.FormatString = "### ##0.000"
        Me.nmeMnozstvi.Location = New System.Drawing.Point(126, 34)
        Me.nmeMnozstvi.MaskInput = "-nnn nnn.nnn"
        Me.nmeMnozstvi.Name = "nmeMnozstvi"
        Me.nmeMnozstvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeMnozstvi.Size = New System.Drawing.Size(68, 19)
        Me.nmeMnozstvi.TabIndex = 1
        Me.nmeMnozstvi.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnCiselnikMJ
        '
        Appearance13.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Me.btnCiselnikMJ.Appearance = Appearance13
        Me.btnCiselnikMJ.ForeColor = System.Drawing.Color.Black
        Me.btnCiselnikMJ.Location = New System.Drawing.Point(390, 34)
        Me.btnCiselnikMJ.Name = "btnCiselnikMJ"
        Me.btnCiselnikMJ.ShowOutline = False
        Me.btnCiselnikMJ.Size = New System.Drawing.Size(22, 19)
        Me.btnCiselnikMJ.TabIndex = 284
        Me.btnCiselnikMJ.TabStop = False
        '
        'Label5
        '
        Appearance22.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance22
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(10, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(114, 18)
        Me.Label5.TabIndex = 282
        Me.Label5.Tag = "<LS:35#>"
        Me.Label5.Text = "Množství MJ :"
        '
        'cboMJednotky
        '
        Me.cboMJednotky.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMJednotky.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003
        Me.cboMJednotky.Location = New System.Drawing.Point(196, 34)
        Me.cboMJednotky.Name = "cboMJednotky"
        Me.cboMJednotky.Size = New System.Drawing.Size(192, 19)
        Me.cboMJednotky.TabIndex = 2
        '
        'CboPrislusenstvi
        '
        Me.CboPrislusenstvi.Location = New System.Drawing.Point(126, 10)
        Me.CboPrislusenstvi.Name = "CboPrislusenstvi"
        Me.CboPrislusenstvi.Size = New System.Drawing.Size(286, 21)
        Me.CboPrislusenstvi.TabIndex = 285
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Office2003
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'FrmPrislusenstvi_Fill_Panel
        '
        Me.FrmPrislusenstvi_Fill_Panel.Controls.Add(Me.CboPrislusenstvi)
        Me.FrmPrislusenstvi_Fill_Panel.Controls.Add(Me.nmeMnozstvi)
        Me.FrmPrislusenstvi_Fill_Panel.Controls.Add(Me.btnCiselnikMJ)
        Me.FrmPrislusenstvi_Fill_Panel.Controls.Add(Me.Label5)
        Me.FrmPrislusenstvi_Fill_Panel.Controls.Add(Me.cboMJednotky)
        Me.FrmPrislusenstvi_Fill_Panel.Controls.Add(Me.TxtPoznamka)
        Me.FrmPrislusenstvi_Fill_Panel.Controls.Add(Me.Label13)
        Me.FrmPrislusenstvi_Fill_Panel.Controls.Add(Me.Label7)
        Me.FrmPrislusenstvi_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.FrmPrislusenstvi_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.FrmPrislusenstvi_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmPrislusenstvi_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmPrislusenstvi_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.FrmPrislusenstvi_Fill_Panel.Name = "FrmPrislusenstvi_Fill_Panel"
        Me.FrmPrislusenstvi_Fill_Panel.Size = New System.Drawing.Size(419, 161)
        Me.FrmPrislusenstvi_Fill_Panel.TabIndex = 0
        '
        '_FrmPrislusenstvi_Toolbars_Dock_Area_Left
        '
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Left.Name = "_FrmPrislusenstvi_Toolbars_Dock_Area_Left"
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 161)
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmPrislusenstvi_Toolbars_Dock_Area_Right
        '
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(423, 24)
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Right.Name = "_FrmPrislusenstvi_Toolbars_Dock_Area_Right"
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 161)
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmPrislusenstvi_Toolbars_Dock_Area_Top
        '
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Top.Name = "_FrmPrislusenstvi_Toolbars_Dock_Area_Top"
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(427, 24)
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmPrislusenstvi_Toolbars_Dock_Area_Bottom
        '
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 185)
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Bottom.Name = "_FrmPrislusenstvi_Toolbars_Dock_Area_Bottom"
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(427, 4)
        Me._FrmPrislusenstvi_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'FrmPrislusenstvi
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(427, 189)
        Me.Controls.Add(Me.FrmPrislusenstvi_Fill_Panel)
        Me.Controls.Add(Me._FrmPrislusenstvi_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmPrislusenstvi_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmPrislusenstvi_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmPrislusenstvi_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmPrislusenstvi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:33#>"
        Me.Text = "Příslušenství k majetku "
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeMnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMJednotky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboPrislusenstvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmPrislusenstvi_Fill_Panel.ResumeLayout(False)
        Me.FrmPrislusenstvi_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents FrmPrislusenstvi_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmPrislusenstvi_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmPrislusenstvi_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmPrislusenstvi_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmPrislusenstvi_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Label13 As Ixleza.Controls.ILabel
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents nmeMnozstvi As Ixleza.Controls.INumericEditor
    Friend WithEvents btnCiselnikMJ As Ixleza.Controls.IStandardButton
    Public WithEvents Label5 As Ixleza.Controls.ILabel
    Public WithEvents cboMJednotky As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboPrislusenstvi As Ixleza.Controls.ITextEditor
End Class
