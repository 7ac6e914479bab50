<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Edit_Skupina_Pult_Sluzba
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
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents nm_MarzeCastka As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_NakupniCena As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Pultova_Cena As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Marze_Procenta As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Rabat_Procenta As Ixleza.Controls.INumericEditor
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Edit_Skupina_Pult_Sluzba_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Edit_Skupina_Pult_Sluzba))
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.nm_MarzeCastka = New Ixleza.Controls.INumericEditor()
        Me.nm_NakupniCena = New Ixleza.Controls.INumericEditor()
        Me.nm_Pultova_Cena = New Ixleza.Controls.INumericEditor()
        Me.nm_Marze_Procenta = New Ixleza.Controls.INumericEditor()
        Me.nm_Rabat_Procenta = New Ixleza.Controls.INumericEditor()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.Edit_Skupina_Pult_Sluzba_Fill_Panel = New System.Windows.Forms.Panel()
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.nm_MarzeCastka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_NakupniCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Pultova_Cena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Marze_Procenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Rabat_Procenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Edit_Skupina_Pult_Sluzba_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance1
        Me.Label2.Location = New System.Drawing.Point(10, 180)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 18)
        Me.Label2.TabIndex = 59
        Me.Label2.Text = "Marže - částka :"
        Me.Label2.Visible = False
        '
        'nm_MarzeCastka
        '
        Me.nm_MarzeCastka.AutoSize = False
        Me.nm_MarzeCastka.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_MarzeCastka.FormatString = "## ### ##0.00"
        Me.nm_MarzeCastka.Location = New System.Drawing.Point(172, 178)
        Me.nm_MarzeCastka.MaskInput = "nnnnnnnn.nn"
        Me.nm_MarzeCastka.Name = "nm_MarzeCastka"
        Me.nm_MarzeCastka.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_MarzeCastka.ReadOnly = True
        Me.nm_MarzeCastka.Size = New System.Drawing.Size(98, 20)
        Me.nm_MarzeCastka.TabIndex = 58
        Me.nm_MarzeCastka.Visible = False
        '
        'nm_NakupniCena
        '
        Me.nm_NakupniCena.AutoSize = False
        Me.nm_NakupniCena.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_NakupniCena.FormatString = "## ### ##0.00"
        Me.nm_NakupniCena.Location = New System.Drawing.Point(172, 222)
        Me.nm_NakupniCena.MaskInput = "nnnnnnnn.nn"
        Me.nm_NakupniCena.Name = "nm_NakupniCena"
        Me.nm_NakupniCena.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_NakupniCena.ReadOnly = True
        Me.nm_NakupniCena.Size = New System.Drawing.Size(98, 20)
        Me.nm_NakupniCena.TabIndex = 57
        Me.nm_NakupniCena.Visible = False
        '
        'nm_Pultova_Cena
        '
        Me.nm_Pultova_Cena.AutoSize = False
        Me.nm_Pultova_Cena.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Pultova_Cena.FormatString = "## ### ##0.00"
        Me.nm_Pultova_Cena.Location = New System.Drawing.Point(176, 12)
        Me.nm_Pultova_Cena.MaskInput = "nnnnnnnn.nn"
        Me.nm_Pultova_Cena.Name = "nm_Pultova_Cena"
        Me.nm_Pultova_Cena.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Pultova_Cena.Size = New System.Drawing.Size(98, 20)
        Me.nm_Pultova_Cena.TabIndex = 56
        '
        'nm_Marze_Procenta
        '
        Me.nm_Marze_Procenta.AutoSize = False
        Me.nm_Marze_Procenta.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Marze_Procenta.FormatString = "####0.00"
        Me.nm_Marze_Procenta.Location = New System.Drawing.Point(172, 200)
        Me.nm_Marze_Procenta.MaskInput = "nnnn.nn"
        Me.nm_Marze_Procenta.Name = "nm_Marze_Procenta"
        Me.nm_Marze_Procenta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Marze_Procenta.ReadOnly = True
        Me.nm_Marze_Procenta.Size = New System.Drawing.Size(98, 20)
        Me.nm_Marze_Procenta.TabIndex = 53
        Me.nm_Marze_Procenta.Visible = False
        '
        'nm_Rabat_Procenta
        '
        Me.nm_Rabat_Procenta.AutoSize = False
        Me.nm_Rabat_Procenta.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Rabat_Procenta.FormatString = "####0.00"
        Me.nm_Rabat_Procenta.Location = New System.Drawing.Point(172, 156)
        Me.nm_Rabat_Procenta.MaskInput = "nnnn.nn"
        Me.nm_Rabat_Procenta.MaxValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.nm_Rabat_Procenta.MinValue = New Decimal(New Integer() {2000, 0, 0, -2147483648})
        Me.nm_Rabat_Procenta.Name = "nm_Rabat_Procenta"
        Me.nm_Rabat_Procenta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Rabat_Procenta.ReadOnly = True
        Me.nm_Rabat_Procenta.Size = New System.Drawing.Size(98, 20)
        Me.nm_Rabat_Procenta.TabIndex = 52
        Me.nm_Rabat_Procenta.Visible = False
        '
        'Label3
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance2
        Me.Label3.Location = New System.Drawing.Point(14, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 18)
        Me.Label3.TabIndex = 55
        Me.Label3.Tag = "<LS:533#>"
        Me.Label3.Text = "Pultová cena :"
        '
        'Label1
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance3
        Me.Label1.Location = New System.Drawing.Point(10, 224)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 18)
        Me.Label1.TabIndex = 54
        Me.Label1.Text = "Nákupní cena :"
        Me.Label1.Visible = False
        '
        'Label4
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance4
        Me.Label4.Location = New System.Drawing.Point(10, 158)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 18)
        Me.Label4.TabIndex = 50
        Me.Label4.Text = "Rabat (%) :"
        Me.Label4.Visible = False
        '
        'Label5
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance5
        Me.Label5.Location = New System.Drawing.Point(10, 202)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 18)
        Me.Label5.TabIndex = 51
        Me.Label5.Text = "Marže (%) :"
        Me.Label5.Visible = False
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(183, 32)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 49
        Me.BtnStorno.Tag = "<LS:535#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance8
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(87, 32)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 48
        Me.BtnOK.Tag = "<LS:534#>"
        Me.BtnOK.Text = "Uložit"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardTool
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'Edit_Skupina_Pult_Sluzba_Fill_Panel
        '
        Me.Edit_Skupina_Pult_Sluzba_Fill_Panel.Controls.Add(Me.Label2)
        Me.Edit_Skupina_Pult_Sluzba_Fill_Panel.Controls.Add(Me.nm_MarzeCastka)
        Me.Edit_Skupina_Pult_Sluzba_Fill_Panel.Controls.Add(Me.nm_NakupniCena)
        Me.Edit_Skupina_Pult_Sluzba_Fill_Panel.Controls.Add(Me.nm_Pultova_Cena)
        Me.Edit_Skupina_Pult_Sluzba_Fill_Panel.Controls.Add(Me.nm_Marze_Procenta)
        Me.Edit_Skupina_Pult_Sluzba_Fill_Panel.Controls.Add(Me.nm_Rabat_Procenta)
        Me.Edit_Skupina_Pult_Sluzba_Fill_Panel.Controls.Add(Me.Label3)
        Me.Edit_Skupina_Pult_Sluzba_Fill_Panel.Controls.Add(Me.Label1)
        Me.Edit_Skupina_Pult_Sluzba_Fill_Panel.Controls.Add(Me.Label4)
        Me.Edit_Skupina_Pult_Sluzba_Fill_Panel.Controls.Add(Me.Label5)
        Me.Edit_Skupina_Pult_Sluzba_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Edit_Skupina_Pult_Sluzba_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Edit_Skupina_Pult_Sluzba_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Edit_Skupina_Pult_Sluzba_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Edit_Skupina_Pult_Sluzba_Fill_Panel.Location = New System.Drawing.Point(8, 31)
        Me.Edit_Skupina_Pult_Sluzba_Fill_Panel.Name = "Edit_Skupina_Pult_Sluzba_Fill_Panel"
        Me.Edit_Skupina_Pult_Sluzba_Fill_Panel.Size = New System.Drawing.Size(279, 69)
        Me.Edit_Skupina_Pult_Sluzba_Fill_Panel.TabIndex = 0
        '
        '_Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Left
        '
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 31)
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Left.Name = "_Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Left"
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 69)
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Right
        '
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(287, 31)
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Right.Name = "_Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Right"
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 69)
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Top
        '
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Top.Name = "_Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Top"
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(295, 31)
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Bottom
        '
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 100)
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Bottom.Name = "_Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Bottom"
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(295, 8)
        Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Edit_Skupina_Pult_Sluzba
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(295, 108)
        Me.Controls.Add(Me.Edit_Skupina_Pult_Sluzba_Fill_Panel)
        Me.Controls.Add(Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Edit_Skupina_Pult_Sluzba_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Edit_Skupina_Pult_Sluzba"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:532#>"
        Me.Text = "Pultová cena služby"
        CType(Me.nm_MarzeCastka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_NakupniCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Pultova_Cena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Marze_Procenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Rabat_Procenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Edit_Skupina_Pult_Sluzba_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
