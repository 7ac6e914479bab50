Partial Class Edit_Skupina_Sluzba
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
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
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Edit_Skupina_Sluzba))
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.nm_ProdejniCena = New Ixleza.Controls.INumericEditor()
        Me.nm_Pultova_Cena = New Ixleza.Controls.INumericEditor()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.LblCenovaHladina = New Ixleza.Controls.ILabel()
        Me.nm_Rabat_Procenta = New Ixleza.Controls.INumericEditor()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.Edit_Skupina_Sluzba_Fill_Panel = New System.Windows.Forms.Panel()
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.nm_ProdejniCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Pultova_Cena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Rabat_Procenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Edit_Skupina_Sluzba_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label6
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance5
        Me.Label6.Location = New System.Drawing.Point(22, 54)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 18)
        Me.Label6.TabIndex = 71
        Me.Label6.Tag = "<LS:538#>"
        Me.Label6.Text = "Prodejní cena :"
        '
        'nm_ProdejniCena
        '
        Me.nm_ProdejniCena.AutoSize = False
        Me.nm_ProdejniCena.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_ProdejniCena.FormatString = "## ### ##0.00"
        Me.nm_ProdejniCena.Location = New System.Drawing.Point(184, 52)
        Me.nm_ProdejniCena.MaskInput = "nnnnnnnn.nn"
        Me.nm_ProdejniCena.Name = "nm_ProdejniCena"
        Me.nm_ProdejniCena.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_ProdejniCena.Size = New System.Drawing.Size(98, 19)
        Me.nm_ProdejniCena.TabIndex = 70
        '
        'nm_Pultova_Cena
        '
        Me.nm_Pultova_Cena.AutoSize = False
        Me.nm_Pultova_Cena.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Pultova_Cena.FormatString = "## ### ##0.00"
        Me.nm_Pultova_Cena.Location = New System.Drawing.Point(184, 30)
        Me.nm_Pultova_Cena.MaskInput = "nnnnnnnn.nn"
        Me.nm_Pultova_Cena.Name = "nm_Pultova_Cena"
        Me.nm_Pultova_Cena.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Pultova_Cena.ReadOnly = True
        Me.nm_Pultova_Cena.Size = New System.Drawing.Size(98, 20)
        Me.nm_Pultova_Cena.TabIndex = 64
        '
        'Label3
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance1
        Me.Label3.Location = New System.Drawing.Point(22, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 18)
        Me.Label3.TabIndex = 63
        Me.Label3.Tag = "<LS:537#>"
        Me.Label3.Text = "Pultová cena :"
        '
        'LblCenovaHladina
        '
        Appearance2.TextHAlignAsString = "Left"
        Me.LblCenovaHladina.Appearance = Appearance2
        Me.LblCenovaHladina.Location = New System.Drawing.Point(8, 6)
        Me.LblCenovaHladina.Name = "LblCenovaHladina"
        Me.LblCenovaHladina.Size = New System.Drawing.Size(274, 20)
        Me.LblCenovaHladina.TabIndex = 61
        '
        'nm_Rabat_Procenta
        '
        Me.nm_Rabat_Procenta.AutoSize = False
        Me.nm_Rabat_Procenta.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Rabat_Procenta.FormatString = "####0.00"
        Me.nm_Rabat_Procenta.Location = New System.Drawing.Point(184, 74)
        Me.nm_Rabat_Procenta.MaskInput = "nnnn.nn"
        Me.nm_Rabat_Procenta.MaxValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.nm_Rabat_Procenta.MinValue = New Decimal(New Integer() {2000, 0, 0, -2147483648})
        Me.nm_Rabat_Procenta.Name = "nm_Rabat_Procenta"
        Me.nm_Rabat_Procenta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Rabat_Procenta.Size = New System.Drawing.Size(98, 20)
        Me.nm_Rabat_Procenta.TabIndex = 60
        '
        'Label4
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance3
        Me.Label4.Location = New System.Drawing.Point(22, 76)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 18)
        Me.Label4.TabIndex = 59
        Me.Label4.Tag = "<LS:539#>"
        Me.Label4.Text = "Rabat z pultové ceny (%) :"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(186, 96)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 58
        Me.BtnStorno.Tag = "<LS:541#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Me.BtnOK.Appearance = Appearance4
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(90, 96)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 57
        Me.BtnOK.Tag = "<LS:540#>"
        Me.BtnOK.Text = "Uložit"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'Edit_Skupina_Sluzba_Fill_Panel
        '
        Me.Edit_Skupina_Sluzba_Fill_Panel.Controls.Add(Me.Label6)
        Me.Edit_Skupina_Sluzba_Fill_Panel.Controls.Add(Me.nm_ProdejniCena)
        Me.Edit_Skupina_Sluzba_Fill_Panel.Controls.Add(Me.nm_Pultova_Cena)
        Me.Edit_Skupina_Sluzba_Fill_Panel.Controls.Add(Me.Label3)
        Me.Edit_Skupina_Sluzba_Fill_Panel.Controls.Add(Me.LblCenovaHladina)
        Me.Edit_Skupina_Sluzba_Fill_Panel.Controls.Add(Me.nm_Rabat_Procenta)
        Me.Edit_Skupina_Sluzba_Fill_Panel.Controls.Add(Me.Label4)
        Me.Edit_Skupina_Sluzba_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Edit_Skupina_Sluzba_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Edit_Skupina_Sluzba_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Edit_Skupina_Sluzba_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Edit_Skupina_Sluzba_Fill_Panel.Location = New System.Drawing.Point(8, 31)
        Me.Edit_Skupina_Sluzba_Fill_Panel.Name = "Edit_Skupina_Sluzba_Fill_Panel"
        Me.Edit_Skupina_Sluzba_Fill_Panel.Size = New System.Drawing.Size(282, 131)
        Me.Edit_Skupina_Sluzba_Fill_Panel.TabIndex = 0
        '
        '_Edit_Skupina_Sluzba_Toolbars_Dock_Area_Left
        '
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 31)
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Left.Name = "_Edit_Skupina_Sluzba_Toolbars_Dock_Area_Left"
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 131)
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Edit_Skupina_Sluzba_Toolbars_Dock_Area_Right
        '
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(290, 31)
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Right.Name = "_Edit_Skupina_Sluzba_Toolbars_Dock_Area_Right"
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 131)
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Edit_Skupina_Sluzba_Toolbars_Dock_Area_Top
        '
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Top.Name = "_Edit_Skupina_Sluzba_Toolbars_Dock_Area_Top"
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(298, 31)
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Edit_Skupina_Sluzba_Toolbars_Dock_Area_Bottom
        '
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 162)
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Bottom.Name = "_Edit_Skupina_Sluzba_Toolbars_Dock_Area_Bottom"
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(298, 8)
        Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Edit_Skupina_Sluzba
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(298, 170)
        Me.Controls.Add(Me.Edit_Skupina_Sluzba_Fill_Panel)
        Me.Controls.Add(Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Edit_Skupina_Sluzba_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Edit_Skupina_Sluzba"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:536#>"
        Me.Text = "Nastavení slevy"
        CType(Me.nm_ProdejniCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Pultova_Cena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Rabat_Procenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Edit_Skupina_Sluzba_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents nm_ProdejniCena As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Pultova_Cena As Ixleza.Controls.INumericEditor
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents LblCenovaHladina As Ixleza.Controls.ILabel
    Friend WithEvents nm_Rabat_Procenta As Ixleza.Controls.INumericEditor
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Edit_Skupina_Sluzba_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _Edit_Skupina_Sluzba_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Edit_Skupina_Sluzba_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Edit_Skupina_Sluzba_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Edit_Skupina_Sluzba_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
End Class
