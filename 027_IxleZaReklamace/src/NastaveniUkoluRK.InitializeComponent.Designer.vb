Partial Class NastaveniUkoluRK
    Inherits Ixleza.Controls.IForm

    'POZNÁMKA: Následující procedura je vyžadována Windows Form Designerem
    'Může být upravena pomocí Windows Form Designeru.  
    'Neupravovat pomocí editoru kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NastaveniUkoluRK))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.NM_Dobropis_Proplaceni = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.NM_Dobropis_Prijeti = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.NM_Dobropis_Odeslani = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Label10 = New Ixleza.Controls.ILabel
        Me.Label9 = New Ixleza.Controls.ILabel
        Me.Label8 = New Ixleza.Controls.ILabel
        Me.CLR_Dobropis_Proplaceni_2 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.CLR_Dobropis_Prijeti_2 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.CLR_Dobropis_Odeslani_2 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.CLR_Dobropis_Vystaveni_2 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.CLR_Dobropis_Proplaceni_1 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.CLR_Dobropis_Prijeti_1 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.CLR_Dobropis_Odeslani_1 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.CLR_Dobropis_Vystaveni_1 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.Label7 = New Ixleza.Controls.ILabel
        Me.CBO_Dobropis_Proplaceni = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CBO_Dobropis_Prijeti = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CBO_Dobropis_Odeslani = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label6 = New Ixleza.Controls.ILabel
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.CBO_Dobropis_Vystaveni = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.NM_Dobropis_Vystaveni = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.NM_Oprava_OdeslaniZpet = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.NM_Oprava_PrijetiOpravy = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Label11 = New Ixleza.Controls.ILabel
        Me.Label12 = New Ixleza.Controls.ILabel
        Me.Label13 = New Ixleza.Controls.ILabel
        Me.CLR_Oprava_OdeslaniZpet_2 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.CLR_Oprava_PrijetiOpravy_2 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.CLR_Oprava_OdeslaniOpravy_2 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.CLR_Oprava_OdeslaniZpet_1 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.CLR_Oprava_PrijetiOpravy_1 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.CLR_Oprava_OdeslaniOpravy_1 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.Label14 = New Ixleza.Controls.ILabel
        Me.CBO_Oprava_OdeslaniZpet = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CBO_Oprava_PrijetiOpravy = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label16 = New Ixleza.Controls.ILabel
        Me.Label17 = New Ixleza.Controls.ILabel
        Me.Label18 = New Ixleza.Controls.ILabel
        Me.CBO_Oprava_OdeslaniOpravy = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.NM_Oprava_OdeslaniOpravy = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label15 = New Ixleza.Controls.ILabel
        Me.Label19 = New Ixleza.Controls.ILabel
        Me.Label20 = New Ixleza.Controls.ILabel
        Me.CLR_Vymena_Odeslani_2 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.CLR_Vymena_Odeslani_1 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.Label21 = New Ixleza.Controls.ILabel
        Me.Label24 = New Ixleza.Controls.ILabel
        Me.CBO_Vymena_Odeslani = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.NM_Vymena_Odeslani = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label22 = New Ixleza.Controls.ILabel
        Me.Label23 = New Ixleza.Controls.ILabel
        Me.Label25 = New Ixleza.Controls.ILabel
        Me.CLR_Vraceni_Odeslani_2 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.CLR_Vraceni_Odeslani_1 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.Label26 = New Ixleza.Controls.ILabel
        Me.Label27 = New Ixleza.Controls.ILabel
        Me.CBO_Vraceni_Odeslani = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.NM_Vraceni_Odeslani = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.NM_Rozhodnuti = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.NM_Posouzeni = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Label28 = New Ixleza.Controls.ILabel
        Me.Label29 = New Ixleza.Controls.ILabel
        Me.Label30 = New Ixleza.Controls.ILabel
        Me.CLR_Rozhodnuti_2 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.CLR_Posouzeni_2 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.CLR_Prijeti_2 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.CLR_Rozhodnuti_1 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.CLR_Posouzeni_1 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.CLR_Prijeti_1 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.Label31 = New Ixleza.Controls.ILabel
        Me.CBO_Rozhodnuti = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CBO_Posouzeni = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label32 = New Ixleza.Controls.ILabel
        Me.Label33 = New Ixleza.Controls.ILabel
        Me.Label34 = New Ixleza.Controls.ILabel
        Me.CBO_Prijeti = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.NM_Prijeti = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.NastaveniUkoluRK_Fill_Panel = New System.Windows.Forms.Panel
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.GroupBox1.SuspendLayout()
        CType(Me.NM_Dobropis_Proplaceni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NM_Dobropis_Prijeti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NM_Dobropis_Odeslani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLR_Dobropis_Proplaceni_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLR_Dobropis_Prijeti_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLR_Dobropis_Odeslani_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLR_Dobropis_Vystaveni_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLR_Dobropis_Proplaceni_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLR_Dobropis_Prijeti_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLR_Dobropis_Odeslani_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLR_Dobropis_Vystaveni_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CBO_Dobropis_Proplaceni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CBO_Dobropis_Prijeti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CBO_Dobropis_Odeslani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CBO_Dobropis_Vystaveni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NM_Dobropis_Vystaveni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.NM_Oprava_OdeslaniZpet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NM_Oprava_PrijetiOpravy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLR_Oprava_OdeslaniZpet_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLR_Oprava_PrijetiOpravy_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLR_Oprava_OdeslaniOpravy_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLR_Oprava_OdeslaniZpet_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLR_Oprava_PrijetiOpravy_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLR_Oprava_OdeslaniOpravy_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CBO_Oprava_OdeslaniZpet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CBO_Oprava_PrijetiOpravy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CBO_Oprava_OdeslaniOpravy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NM_Oprava_OdeslaniOpravy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.CLR_Vymena_Odeslani_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLR_Vymena_Odeslani_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CBO_Vymena_Odeslani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NM_Vymena_Odeslani, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.CLR_Vraceni_Odeslani_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLR_Vraceni_Odeslani_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CBO_Vraceni_Odeslani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NM_Vraceni_Odeslani, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.NM_Rozhodnuti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NM_Posouzeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLR_Rozhodnuti_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLR_Posouzeni_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLR_Prijeti_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLR_Rozhodnuti_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLR_Posouzeni_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLR_Prijeti_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CBO_Rozhodnuti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CBO_Posouzeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CBO_Prijeti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NM_Prijeti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NastaveniUkoluRK_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.NM_Dobropis_Proplaceni)
        Me.GroupBox1.Controls.Add(Me.NM_Dobropis_Prijeti)
        Me.GroupBox1.Controls.Add(Me.NM_Dobropis_Odeslani)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.CLR_Dobropis_Proplaceni_2)
        Me.GroupBox1.Controls.Add(Me.CLR_Dobropis_Prijeti_2)
        Me.GroupBox1.Controls.Add(Me.CLR_Dobropis_Odeslani_2)
        Me.GroupBox1.Controls.Add(Me.CLR_Dobropis_Vystaveni_2)
        Me.GroupBox1.Controls.Add(Me.CLR_Dobropis_Proplaceni_1)
        Me.GroupBox1.Controls.Add(Me.CLR_Dobropis_Prijeti_1)
        Me.GroupBox1.Controls.Add(Me.CLR_Dobropis_Odeslani_1)
        Me.GroupBox1.Controls.Add(Me.CLR_Dobropis_Vystaveni_1)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.CBO_Dobropis_Proplaceni)
        Me.GroupBox1.Controls.Add(Me.CBO_Dobropis_Prijeti)
        Me.GroupBox1.Controls.Add(Me.CBO_Dobropis_Odeslani)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.CBO_Dobropis_Vystaveni)
        Me.GroupBox1.Controls.Add(Me.NM_Dobropis_Vystaveni)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 120)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(706, 140)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<LS:349#>"
        Me.GroupBox1.Text = "Řešení reklamace dobropisem  - uznaná reklamace"
        '
        'NM_Dobropis_Proplaceni
        '
        Me.NM_Dobropis_Proplaceni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.NM_Dobropis_Proplaceni.FormatString = "#"
        Me.NM_Dobropis_Proplaceni.Location = New System.Drawing.Point(622, 112)
        Me.NM_Dobropis_Proplaceni.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NM_Dobropis_Proplaceni.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NM_Dobropis_Proplaceni.MaskInput = "nnn"
        Me.NM_Dobropis_Proplaceni.MaxValue = 365
        Me.NM_Dobropis_Proplaceni.MinValue = 0
        Me.NM_Dobropis_Proplaceni.Name = "NM_Dobropis_Proplaceni"
        Me.NM_Dobropis_Proplaceni.NullText = "0"
        Me.NM_Dobropis_Proplaceni.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.NM_Dobropis_Proplaceni.Size = New System.Drawing.Size(78, 19)
        Me.NM_Dobropis_Proplaceni.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.NM_Dobropis_Proplaceni.TabIndex = 313
        Me.NM_Dobropis_Proplaceni.Value = 1
        '
        'NM_Dobropis_Prijeti
        '
        Me.NM_Dobropis_Prijeti.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.NM_Dobropis_Prijeti.FormatString = "#"
        Me.NM_Dobropis_Prijeti.Location = New System.Drawing.Point(622, 88)
        Me.NM_Dobropis_Prijeti.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NM_Dobropis_Prijeti.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NM_Dobropis_Prijeti.MaskInput = "nnn"
        Me.NM_Dobropis_Prijeti.MaxValue = 365
        Me.NM_Dobropis_Prijeti.MinValue = 0
        Me.NM_Dobropis_Prijeti.Name = "NM_Dobropis_Prijeti"
        Me.NM_Dobropis_Prijeti.NullText = "0"
        Me.NM_Dobropis_Prijeti.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.NM_Dobropis_Prijeti.Size = New System.Drawing.Size(78, 19)
        Me.NM_Dobropis_Prijeti.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.NM_Dobropis_Prijeti.TabIndex = 312
        Me.NM_Dobropis_Prijeti.Value = 1
        '
        'NM_Dobropis_Odeslani
        '
        Me.NM_Dobropis_Odeslani.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.NM_Dobropis_Odeslani.FormatString = "#"
        Me.NM_Dobropis_Odeslani.Location = New System.Drawing.Point(622, 64)
        Me.NM_Dobropis_Odeslani.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NM_Dobropis_Odeslani.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NM_Dobropis_Odeslani.MaskInput = "nnn"
        Me.NM_Dobropis_Odeslani.MaxValue = 365
        Me.NM_Dobropis_Odeslani.MinValue = 0
        Me.NM_Dobropis_Odeslani.Name = "NM_Dobropis_Odeslani"
        Me.NM_Dobropis_Odeslani.NullText = "0"
        Me.NM_Dobropis_Odeslani.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.NM_Dobropis_Odeslani.Size = New System.Drawing.Size(78, 19)
        Me.NM_Dobropis_Odeslani.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.NM_Dobropis_Odeslani.TabIndex = 311
        Me.NM_Dobropis_Odeslani.Value = 1
        '
        'Label10
        '
        Appearance17.TextHAlignAsString = "Left"
        Me.Label10.Appearance = Appearance17
        Me.Label10.Location = New System.Drawing.Point(622, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 16)
        Me.Label10.TabIndex = 310
        Me.Label10.Tag = "<LS:378#>"
        Me.Label10.Text = "Limit (dny)"
        '
        'Label9
        '
        Appearance18.TextHAlignAsString = "Left"
        Me.Label9.Appearance = Appearance18
        Me.Label9.Location = New System.Drawing.Point(500, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 16)
        Me.Label9.TabIndex = 309
        Me.Label9.Tag = "<LS:373#>"
        Me.Label9.Text = "Barva textu v řádku :"
        '
        'Label8
        '
        Appearance19.TextHAlignAsString = "Left"
        Me.Label8.Appearance = Appearance19
        Me.Label8.Location = New System.Drawing.Point(378, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 16)
        Me.Label8.TabIndex = 308
        Me.Label8.Tag = "<LS:368#>"
        Me.Label8.Text = "Pozadí řádku"
        '
        'CLR_Dobropis_Proplaceni_2
        '
        Me.CLR_Dobropis_Proplaceni_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CLR_Dobropis_Proplaceni_2.Location = New System.Drawing.Point(500, 112)
        Me.CLR_Dobropis_Proplaceni_2.Name = "CLR_Dobropis_Proplaceni_2"
        Me.CLR_Dobropis_Proplaceni_2.Size = New System.Drawing.Size(120, 19)
        Me.CLR_Dobropis_Proplaceni_2.TabIndex = 307
        Me.CLR_Dobropis_Proplaceni_2.Text = "Control"
        '
        'CLR_Dobropis_Prijeti_2
        '
        Me.CLR_Dobropis_Prijeti_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CLR_Dobropis_Prijeti_2.Location = New System.Drawing.Point(500, 88)
        Me.CLR_Dobropis_Prijeti_2.Name = "CLR_Dobropis_Prijeti_2"
        Me.CLR_Dobropis_Prijeti_2.Size = New System.Drawing.Size(120, 19)
        Me.CLR_Dobropis_Prijeti_2.TabIndex = 306
        Me.CLR_Dobropis_Prijeti_2.Text = "Control"
        '
        'CLR_Dobropis_Odeslani_2
        '
        Me.CLR_Dobropis_Odeslani_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CLR_Dobropis_Odeslani_2.Location = New System.Drawing.Point(500, 64)
        Me.CLR_Dobropis_Odeslani_2.Name = "CLR_Dobropis_Odeslani_2"
        Me.CLR_Dobropis_Odeslani_2.Size = New System.Drawing.Size(120, 19)
        Me.CLR_Dobropis_Odeslani_2.TabIndex = 305
        Me.CLR_Dobropis_Odeslani_2.Text = "Control"
        '
        'CLR_Dobropis_Vystaveni_2
        '
        Me.CLR_Dobropis_Vystaveni_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CLR_Dobropis_Vystaveni_2.Location = New System.Drawing.Point(500, 40)
        Me.CLR_Dobropis_Vystaveni_2.Name = "CLR_Dobropis_Vystaveni_2"
        Me.CLR_Dobropis_Vystaveni_2.Size = New System.Drawing.Size(120, 19)
        Me.CLR_Dobropis_Vystaveni_2.TabIndex = 304
        Me.CLR_Dobropis_Vystaveni_2.Text = "Control"
        '
        'CLR_Dobropis_Proplaceni_1
        '
        Me.CLR_Dobropis_Proplaceni_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CLR_Dobropis_Proplaceni_1.Location = New System.Drawing.Point(378, 112)
        Me.CLR_Dobropis_Proplaceni_1.Name = "CLR_Dobropis_Proplaceni_1"
        Me.CLR_Dobropis_Proplaceni_1.Size = New System.Drawing.Size(120, 19)
        Me.CLR_Dobropis_Proplaceni_1.TabIndex = 303
        Me.CLR_Dobropis_Proplaceni_1.Text = "Control"
        '
        'CLR_Dobropis_Prijeti_1
        '
        Me.CLR_Dobropis_Prijeti_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CLR_Dobropis_Prijeti_1.Location = New System.Drawing.Point(378, 88)
        Me.CLR_Dobropis_Prijeti_1.Name = "CLR_Dobropis_Prijeti_1"
        Me.CLR_Dobropis_Prijeti_1.Size = New System.Drawing.Size(120, 19)
        Me.CLR_Dobropis_Prijeti_1.TabIndex = 302
        Me.CLR_Dobropis_Prijeti_1.Text = "Control"
        '
        'CLR_Dobropis_Odeslani_1
        '
        Me.CLR_Dobropis_Odeslani_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CLR_Dobropis_Odeslani_1.Location = New System.Drawing.Point(378, 64)
        Me.CLR_Dobropis_Odeslani_1.Name = "CLR_Dobropis_Odeslani_1"
        Me.CLR_Dobropis_Odeslani_1.Size = New System.Drawing.Size(120, 19)
        Me.CLR_Dobropis_Odeslani_1.TabIndex = 301
        Me.CLR_Dobropis_Odeslani_1.Text = "Control"
        '
        'CLR_Dobropis_Vystaveni_1
        '
        Me.CLR_Dobropis_Vystaveni_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CLR_Dobropis_Vystaveni_1.Location = New System.Drawing.Point(378, 40)
        Me.CLR_Dobropis_Vystaveni_1.Name = "CLR_Dobropis_Vystaveni_1"
        Me.CLR_Dobropis_Vystaveni_1.Size = New System.Drawing.Size(120, 19)
        Me.CLR_Dobropis_Vystaveni_1.TabIndex = 300
        Me.CLR_Dobropis_Vystaveni_1.Text = "Control"
        '
        'Label7
        '
        Appearance20.TextHAlignAsString = "Left"
        Me.Label7.Appearance = Appearance20
        Me.Label7.Location = New System.Drawing.Point(188, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(188, 16)
        Me.Label7.TabIndex = 299
        Me.Label7.Tag = "<LS:363#>"
        Me.Label7.Text = "Přidělený uživatel"
        '
        'CBO_Dobropis_Proplaceni
        '
        Me.CBO_Dobropis_Proplaceni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CBO_Dobropis_Proplaceni.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CBO_Dobropis_Proplaceni.Location = New System.Drawing.Point(188, 112)
        Me.CBO_Dobropis_Proplaceni.MaxDropDownItems = 15
        Me.CBO_Dobropis_Proplaceni.Name = "CBO_Dobropis_Proplaceni"
        Me.CBO_Dobropis_Proplaceni.Size = New System.Drawing.Size(188, 19)
        Me.CBO_Dobropis_Proplaceni.TabIndex = 298
        Me.CBO_Dobropis_Proplaceni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CBO_Dobropis_Prijeti
        '
        Me.CBO_Dobropis_Prijeti.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CBO_Dobropis_Prijeti.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CBO_Dobropis_Prijeti.Location = New System.Drawing.Point(188, 88)
        Me.CBO_Dobropis_Prijeti.MaxDropDownItems = 15
        Me.CBO_Dobropis_Prijeti.Name = "CBO_Dobropis_Prijeti"
        Me.CBO_Dobropis_Prijeti.Size = New System.Drawing.Size(188, 19)
        Me.CBO_Dobropis_Prijeti.TabIndex = 297
        Me.CBO_Dobropis_Prijeti.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CBO_Dobropis_Odeslani
        '
        Me.CBO_Dobropis_Odeslani.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CBO_Dobropis_Odeslani.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CBO_Dobropis_Odeslani.Location = New System.Drawing.Point(188, 64)
        Me.CBO_Dobropis_Odeslani.MaxDropDownItems = 15
        Me.CBO_Dobropis_Odeslani.Name = "CBO_Dobropis_Odeslani"
        Me.CBO_Dobropis_Odeslani.Size = New System.Drawing.Size(188, 19)
        Me.CBO_Dobropis_Odeslani.TabIndex = 296
        Me.CBO_Dobropis_Odeslani.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label6
        '
        Appearance21.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance21
        Me.Label6.Location = New System.Drawing.Point(6, 112)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(180, 22)
        Me.Label6.TabIndex = 295
        Me.Label6.Tag = "<LS:353#>"
        Me.Label6.Text = "Proplacení dobropisu : "
        '
        'Label5
        '
        Appearance22.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance22
        Me.Label5.Location = New System.Drawing.Point(6, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(180, 22)
        Me.Label5.TabIndex = 294
        Me.Label5.Tag = "<LS:352#>"
        Me.Label5.Text = "Přijetí potvrz. dobropisu : "
        '
        'Label4
        '
        Appearance23.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance23
        Me.Label4.Location = New System.Drawing.Point(6, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(180, 22)
        Me.Label4.TabIndex = 293
        Me.Label4.Tag = "<LS:351#>"
        Me.Label4.Text = "Odeslání dobropisu : "
        '
        'Label1
        '
        Appearance24.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance24
        Me.Label1.Location = New System.Drawing.Point(6, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(180, 22)
        Me.Label1.TabIndex = 292
        Me.Label1.Tag = "<LS:350#>"
        Me.Label1.Text = "Vystavení dobropisu : "
        '
        'CBO_Dobropis_Vystaveni
        '
        Me.CBO_Dobropis_Vystaveni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CBO_Dobropis_Vystaveni.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CBO_Dobropis_Vystaveni.Location = New System.Drawing.Point(188, 40)
        Me.CBO_Dobropis_Vystaveni.MaxDropDownItems = 15
        Me.CBO_Dobropis_Vystaveni.Name = "CBO_Dobropis_Vystaveni"
        Me.CBO_Dobropis_Vystaveni.Size = New System.Drawing.Size(188, 19)
        Me.CBO_Dobropis_Vystaveni.TabIndex = 291
        Me.CBO_Dobropis_Vystaveni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'NM_Dobropis_Vystaveni
        '
        Me.NM_Dobropis_Vystaveni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.NM_Dobropis_Vystaveni.FormatString = "#"
        Me.NM_Dobropis_Vystaveni.Location = New System.Drawing.Point(622, 40)
        Me.NM_Dobropis_Vystaveni.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NM_Dobropis_Vystaveni.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NM_Dobropis_Vystaveni.MaskInput = "nnn"
        Me.NM_Dobropis_Vystaveni.MaxValue = 365
        Me.NM_Dobropis_Vystaveni.MinValue = 0
        Me.NM_Dobropis_Vystaveni.Name = "NM_Dobropis_Vystaveni"
        Me.NM_Dobropis_Vystaveni.NullText = "0"
        Me.NM_Dobropis_Vystaveni.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.NM_Dobropis_Vystaveni.Size = New System.Drawing.Size(78, 19)
        Me.NM_Dobropis_Vystaveni.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.NM_Dobropis_Vystaveni.TabIndex = 9
        Me.NM_Dobropis_Vystaveni.Value = 1
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.NM_Oprava_OdeslaniZpet)
        Me.GroupBox5.Controls.Add(Me.NM_Oprava_PrijetiOpravy)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.CLR_Oprava_OdeslaniZpet_2)
        Me.GroupBox5.Controls.Add(Me.CLR_Oprava_PrijetiOpravy_2)
        Me.GroupBox5.Controls.Add(Me.CLR_Oprava_OdeslaniOpravy_2)
        Me.GroupBox5.Controls.Add(Me.CLR_Oprava_OdeslaniZpet_1)
        Me.GroupBox5.Controls.Add(Me.CLR_Oprava_PrijetiOpravy_1)
        Me.GroupBox5.Controls.Add(Me.CLR_Oprava_OdeslaniOpravy_1)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.CBO_Oprava_OdeslaniZpet)
        Me.GroupBox5.Controls.Add(Me.CBO_Oprava_PrijetiOpravy)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.CBO_Oprava_OdeslaniOpravy)
        Me.GroupBox5.Controls.Add(Me.NM_Oprava_OdeslaniOpravy)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 266)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(706, 114)
        Me.GroupBox5.TabIndex = 9
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Tag = "<LS:354#>"
        Me.GroupBox5.Text = "Řešení reklamace opravou zboží - uznaná reklamace"
        '
        'NM_Oprava_OdeslaniZpet
        '
        Me.NM_Oprava_OdeslaniZpet.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.NM_Oprava_OdeslaniZpet.FormatString = "#"
        Me.NM_Oprava_OdeslaniZpet.Location = New System.Drawing.Point(622, 88)
        Me.NM_Oprava_OdeslaniZpet.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NM_Oprava_OdeslaniZpet.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NM_Oprava_OdeslaniZpet.MaskInput = "nnn"
        Me.NM_Oprava_OdeslaniZpet.MaxValue = 365
        Me.NM_Oprava_OdeslaniZpet.MinValue = 0
        Me.NM_Oprava_OdeslaniZpet.Name = "NM_Oprava_OdeslaniZpet"
        Me.NM_Oprava_OdeslaniZpet.NullText = "0"
        Me.NM_Oprava_OdeslaniZpet.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.NM_Oprava_OdeslaniZpet.Size = New System.Drawing.Size(78, 19)
        Me.NM_Oprava_OdeslaniZpet.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.NM_Oprava_OdeslaniZpet.TabIndex = 312
        Me.NM_Oprava_OdeslaniZpet.Value = 1
        '
        'NM_Oprava_PrijetiOpravy
        '
        Me.NM_Oprava_PrijetiOpravy.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.NM_Oprava_PrijetiOpravy.FormatString = "#"
        Me.NM_Oprava_PrijetiOpravy.Location = New System.Drawing.Point(622, 64)
        Me.NM_Oprava_PrijetiOpravy.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NM_Oprava_PrijetiOpravy.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NM_Oprava_PrijetiOpravy.MaskInput = "nnn"
        Me.NM_Oprava_PrijetiOpravy.MaxValue = 365
        Me.NM_Oprava_PrijetiOpravy.MinValue = 0
        Me.NM_Oprava_PrijetiOpravy.Name = "NM_Oprava_PrijetiOpravy"
        Me.NM_Oprava_PrijetiOpravy.NullText = "0"
        Me.NM_Oprava_PrijetiOpravy.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.NM_Oprava_PrijetiOpravy.Size = New System.Drawing.Size(78, 19)
        Me.NM_Oprava_PrijetiOpravy.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.NM_Oprava_PrijetiOpravy.TabIndex = 311
        Me.NM_Oprava_PrijetiOpravy.Value = 1
        '
        'Label11
        '
        Appearance25.TextHAlignAsString = "Left"
        Me.Label11.Appearance = Appearance25
        Me.Label11.Location = New System.Drawing.Point(622, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(78, 16)
        Me.Label11.TabIndex = 310
        Me.Label11.Tag = "<LS:379#>"
        Me.Label11.Text = "Limit (dny)"
        '
        'Label12
        '
        Appearance26.TextHAlignAsString = "Left"
        Me.Label12.Appearance = Appearance26
        Me.Label12.Location = New System.Drawing.Point(500, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(120, 16)
        Me.Label12.TabIndex = 309
        Me.Label12.Tag = "<LS:374#>"
        Me.Label12.Text = "Barva textu v řádku :"
        '
        'Label13
        '
        Appearance27.TextHAlignAsString = "Left"
        Me.Label13.Appearance = Appearance27
        Me.Label13.Location = New System.Drawing.Point(378, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(120, 16)
        Me.Label13.TabIndex = 308
        Me.Label13.Tag = "<LS:369#>"
        Me.Label13.Text = "Pozadí řádku"
        '
        'CLR_Oprava_OdeslaniZpet_2
        '
        Me.CLR_Oprava_OdeslaniZpet_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CLR_Oprava_OdeslaniZpet_2.Location = New System.Drawing.Point(500, 88)
        Me.CLR_Oprava_OdeslaniZpet_2.Name = "CLR_Oprava_OdeslaniZpet_2"
        Me.CLR_Oprava_OdeslaniZpet_2.Size = New System.Drawing.Size(120, 19)
        Me.CLR_Oprava_OdeslaniZpet_2.TabIndex = 306
        Me.CLR_Oprava_OdeslaniZpet_2.Text = "Control"
        '
        'CLR_Oprava_PrijetiOpravy_2
        '
        Me.CLR_Oprava_PrijetiOpravy_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CLR_Oprava_PrijetiOpravy_2.Location = New System.Drawing.Point(500, 64)
        Me.CLR_Oprava_PrijetiOpravy_2.Name = "CLR_Oprava_PrijetiOpravy_2"
        Me.CLR_Oprava_PrijetiOpravy_2.Size = New System.Drawing.Size(120, 19)
        Me.CLR_Oprava_PrijetiOpravy_2.TabIndex = 305
        Me.CLR_Oprava_PrijetiOpravy_2.Text = "Control"
        '
        'CLR_Oprava_OdeslaniOpravy_2
        '
        Me.CLR_Oprava_OdeslaniOpravy_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CLR_Oprava_OdeslaniOpravy_2.Location = New System.Drawing.Point(500, 40)
        Me.CLR_Oprava_OdeslaniOpravy_2.Name = "CLR_Oprava_OdeslaniOpravy_2"
        Me.CLR_Oprava_OdeslaniOpravy_2.Size = New System.Drawing.Size(120, 19)
        Me.CLR_Oprava_OdeslaniOpravy_2.TabIndex = 304
        Me.CLR_Oprava_OdeslaniOpravy_2.Text = "Control"
        '
        'CLR_Oprava_OdeslaniZpet_1
        '
        Me.CLR_Oprava_OdeslaniZpet_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CLR_Oprava_OdeslaniZpet_1.Location = New System.Drawing.Point(378, 88)
        Me.CLR_Oprava_OdeslaniZpet_1.Name = "CLR_Oprava_OdeslaniZpet_1"
        Me.CLR_Oprava_OdeslaniZpet_1.Size = New System.Drawing.Size(120, 19)
        Me.CLR_Oprava_OdeslaniZpet_1.TabIndex = 302
        Me.CLR_Oprava_OdeslaniZpet_1.Text = "Control"
        '
        'CLR_Oprava_PrijetiOpravy_1
        '
        Me.CLR_Oprava_PrijetiOpravy_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CLR_Oprava_PrijetiOpravy_1.Location = New System.Drawing.Point(378, 64)
        Me.CLR_Oprava_PrijetiOpravy_1.Name = "CLR_Oprava_PrijetiOpravy_1"
        Me.CLR_Oprava_PrijetiOpravy_1.Size = New System.Drawing.Size(120, 19)
        Me.CLR_Oprava_PrijetiOpravy_1.TabIndex = 301
        Me.CLR_Oprava_PrijetiOpravy_1.Text = "Control"
        '
        'CLR_Oprava_OdeslaniOpravy_1
        '
        Me.CLR_Oprava_OdeslaniOpravy_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CLR_Oprava_OdeslaniOpravy_1.Location = New System.Drawing.Point(378, 40)
        Me.CLR_Oprava_OdeslaniOpravy_1.Name = "CLR_Oprava_OdeslaniOpravy_1"
        Me.CLR_Oprava_OdeslaniOpravy_1.Size = New System.Drawing.Size(120, 19)
        Me.CLR_Oprava_OdeslaniOpravy_1.TabIndex = 300
        Me.CLR_Oprava_OdeslaniOpravy_1.Text = "Control"
        '
        'Label14
        '
        Appearance28.TextHAlignAsString = "Left"
        Me.Label14.Appearance = Appearance28
        Me.Label14.Location = New System.Drawing.Point(188, 22)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(188, 16)
        Me.Label14.TabIndex = 299
        Me.Label14.Tag = "<LS:364#>"
        Me.Label14.Text = "Přidělený uživatel"
        '
        'CBO_Oprava_OdeslaniZpet
        '
        Me.CBO_Oprava_OdeslaniZpet.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CBO_Oprava_OdeslaniZpet.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CBO_Oprava_OdeslaniZpet.Location = New System.Drawing.Point(188, 88)
        Me.CBO_Oprava_OdeslaniZpet.MaxDropDownItems = 15
        Me.CBO_Oprava_OdeslaniZpet.Name = "CBO_Oprava_OdeslaniZpet"
        Me.CBO_Oprava_OdeslaniZpet.Size = New System.Drawing.Size(188, 19)
        Me.CBO_Oprava_OdeslaniZpet.TabIndex = 297
        Me.CBO_Oprava_OdeslaniZpet.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CBO_Oprava_PrijetiOpravy
        '
        Me.CBO_Oprava_PrijetiOpravy.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CBO_Oprava_PrijetiOpravy.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CBO_Oprava_PrijetiOpravy.Location = New System.Drawing.Point(188, 64)
        Me.CBO_Oprava_PrijetiOpravy.MaxDropDownItems = 15
        Me.CBO_Oprava_PrijetiOpravy.Name = "CBO_Oprava_PrijetiOpravy"
        Me.CBO_Oprava_PrijetiOpravy.Size = New System.Drawing.Size(188, 19)
        Me.CBO_Oprava_PrijetiOpravy.TabIndex = 296
        Me.CBO_Oprava_PrijetiOpravy.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label16
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label16.Appearance = Appearance6
        Me.Label16.Location = New System.Drawing.Point(6, 88)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(180, 22)
        Me.Label16.TabIndex = 294
        Me.Label16.Tag = "<LS:357#>"
        Me.Label16.Text = "Odeslání oprav. zboží zpět :"
        '
        'Label17
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.Label17.Appearance = Appearance7
        Me.Label17.Location = New System.Drawing.Point(6, 64)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(180, 22)
        Me.Label17.TabIndex = 293
        Me.Label17.Tag = "<LS:356#>"
        Me.Label17.Text = "Přijetí opravaného zboží :"
        '
        'Label18
        '
        Appearance14.TextHAlignAsString = "Right"
        Me.Label18.Appearance = Appearance14
        Me.Label18.Location = New System.Drawing.Point(6, 40)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(180, 22)
        Me.Label18.TabIndex = 292
        Me.Label18.Tag = "<LS:355#>"
        Me.Label18.Text = "Odeslání zboží k opravě : "
        '
        'CBO_Oprava_OdeslaniOpravy
        '
        Me.CBO_Oprava_OdeslaniOpravy.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CBO_Oprava_OdeslaniOpravy.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CBO_Oprava_OdeslaniOpravy.Location = New System.Drawing.Point(188, 40)
        Me.CBO_Oprava_OdeslaniOpravy.MaxDropDownItems = 15
        Me.CBO_Oprava_OdeslaniOpravy.Name = "CBO_Oprava_OdeslaniOpravy"
        Me.CBO_Oprava_OdeslaniOpravy.Size = New System.Drawing.Size(188, 19)
        Me.CBO_Oprava_OdeslaniOpravy.TabIndex = 291
        Me.CBO_Oprava_OdeslaniOpravy.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'NM_Oprava_OdeslaniOpravy
        '
        Me.NM_Oprava_OdeslaniOpravy.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.NM_Oprava_OdeslaniOpravy.FormatString = "#"
        Me.NM_Oprava_OdeslaniOpravy.Location = New System.Drawing.Point(622, 40)
        Me.NM_Oprava_OdeslaniOpravy.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NM_Oprava_OdeslaniOpravy.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NM_Oprava_OdeslaniOpravy.MaskInput = "nnn"
        Me.NM_Oprava_OdeslaniOpravy.MaxValue = 365
        Me.NM_Oprava_OdeslaniOpravy.MinValue = 0
        Me.NM_Oprava_OdeslaniOpravy.Name = "NM_Oprava_OdeslaniOpravy"
        Me.NM_Oprava_OdeslaniOpravy.NullText = "0"
        Me.NM_Oprava_OdeslaniOpravy.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.NM_Oprava_OdeslaniOpravy.Size = New System.Drawing.Size(78, 19)
        Me.NM_Oprava_OdeslaniOpravy.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.NM_Oprava_OdeslaniOpravy.TabIndex = 9
        Me.NM_Oprava_OdeslaniOpravy.Value = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.CLR_Vymena_Odeslani_2)
        Me.GroupBox2.Controls.Add(Me.CLR_Vymena_Odeslani_1)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.CBO_Vymena_Odeslani)
        Me.GroupBox2.Controls.Add(Me.NM_Vymena_Odeslani)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 384)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(706, 66)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "<LS:358#>"
        Me.GroupBox2.Text = "Řešení výměnou položky - uznaná reklamace"
        '
        'Label15
        '
        Appearance33.TextHAlignAsString = "Left"
        Me.Label15.Appearance = Appearance33
        Me.Label15.Location = New System.Drawing.Point(622, 22)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(78, 16)
        Me.Label15.TabIndex = 310
        Me.Label15.Tag = "<LS:380#>"
        Me.Label15.Text = "Limit (dny)"
        '
        'Label19
        '
        Appearance2.TextHAlignAsString = "Left"
        Me.Label19.Appearance = Appearance2
        Me.Label19.Location = New System.Drawing.Point(500, 22)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(120, 16)
        Me.Label19.TabIndex = 309
        Me.Label19.Tag = "<LS:375#>"
        Me.Label19.Text = "Barva textu v řádku :"
        '
        'Label20
        '
        Appearance3.TextHAlignAsString = "Left"
        Me.Label20.Appearance = Appearance3
        Me.Label20.Location = New System.Drawing.Point(378, 22)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(120, 16)
        Me.Label20.TabIndex = 308
        Me.Label20.Tag = "<LS:370#>"
        Me.Label20.Text = "Pozadí řádku"
        '
        'CLR_Vymena_Odeslani_2
        '
        Me.CLR_Vymena_Odeslani_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CLR_Vymena_Odeslani_2.Location = New System.Drawing.Point(500, 40)
        Me.CLR_Vymena_Odeslani_2.Name = "CLR_Vymena_Odeslani_2"
        Me.CLR_Vymena_Odeslani_2.Size = New System.Drawing.Size(120, 19)
        Me.CLR_Vymena_Odeslani_2.TabIndex = 304
        Me.CLR_Vymena_Odeslani_2.Text = "Control"
        '
        'CLR_Vymena_Odeslani_1
        '
        Me.CLR_Vymena_Odeslani_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CLR_Vymena_Odeslani_1.Location = New System.Drawing.Point(378, 40)
        Me.CLR_Vymena_Odeslani_1.Name = "CLR_Vymena_Odeslani_1"
        Me.CLR_Vymena_Odeslani_1.Size = New System.Drawing.Size(120, 19)
        Me.CLR_Vymena_Odeslani_1.TabIndex = 300
        Me.CLR_Vymena_Odeslani_1.Text = "Control"
        '
        'Label21
        '
        Appearance4.TextHAlignAsString = "Left"
        Me.Label21.Appearance = Appearance4
        Me.Label21.Location = New System.Drawing.Point(188, 22)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(188, 16)
        Me.Label21.TabIndex = 299
        Me.Label21.Tag = "<LS:365#>"
        Me.Label21.Text = "Přidělený uživatel"
        '
        'Label24
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label24.Appearance = Appearance5
        Me.Label24.Location = New System.Drawing.Point(6, 40)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(180, 22)
        Me.Label24.TabIndex = 292
        Me.Label24.Tag = "<LS:359#>"
        Me.Label24.Text = "Odeslání vyměňeného zboží zák. : "
        '
        'CBO_Vymena_Odeslani
        '
        Me.CBO_Vymena_Odeslani.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CBO_Vymena_Odeslani.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CBO_Vymena_Odeslani.Location = New System.Drawing.Point(188, 40)
        Me.CBO_Vymena_Odeslani.MaxDropDownItems = 15
        Me.CBO_Vymena_Odeslani.Name = "CBO_Vymena_Odeslani"
        Me.CBO_Vymena_Odeslani.Size = New System.Drawing.Size(188, 19)
        Me.CBO_Vymena_Odeslani.TabIndex = 291
        Me.CBO_Vymena_Odeslani.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'NM_Vymena_Odeslani
        '
        Me.NM_Vymena_Odeslani.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.NM_Vymena_Odeslani.FormatString = "#"
        Me.NM_Vymena_Odeslani.Location = New System.Drawing.Point(622, 40)
        Me.NM_Vymena_Odeslani.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NM_Vymena_Odeslani.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NM_Vymena_Odeslani.MaskInput = "nnn"
        Me.NM_Vymena_Odeslani.MaxValue = 365
        Me.NM_Vymena_Odeslani.MinValue = 0
        Me.NM_Vymena_Odeslani.Name = "NM_Vymena_Odeslani"
        Me.NM_Vymena_Odeslani.NullText = "0"
        Me.NM_Vymena_Odeslani.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.NM_Vymena_Odeslani.Size = New System.Drawing.Size(78, 19)
        Me.NM_Vymena_Odeslani.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.NM_Vymena_Odeslani.TabIndex = 9
        Me.NM_Vymena_Odeslani.Value = 1
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.CLR_Vraceni_Odeslani_2)
        Me.GroupBox4.Controls.Add(Me.CLR_Vraceni_Odeslani_1)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.CBO_Vraceni_Odeslani)
        Me.GroupBox4.Controls.Add(Me.NM_Vraceni_Odeslani)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 454)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(706, 66)
        Me.GroupBox4.TabIndex = 11
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Tag = "<LS:360#>"
        Me.GroupBox4.Text = "Zaslání zboží zpět - neuznaná reklamace"
        '
        'Label22
        '
        Appearance10.TextHAlignAsString = "Left"
        Me.Label22.Appearance = Appearance10
        Me.Label22.Location = New System.Drawing.Point(622, 22)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(78, 16)
        Me.Label22.TabIndex = 310
        Me.Label22.Tag = "<LS:381#>"
        Me.Label22.Text = "Limit (dny)"
        '
        'Label23
        '
        Appearance11.TextHAlignAsString = "Left"
        Me.Label23.Appearance = Appearance11
        Me.Label23.Location = New System.Drawing.Point(500, 22)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(120, 16)
        Me.Label23.TabIndex = 309
        Me.Label23.Tag = "<LS:376#>"
        Me.Label23.Text = "Barva textu v řádku :"
        '
        'Label25
        '
        Appearance12.TextHAlignAsString = "Left"
        Me.Label25.Appearance = Appearance12
        Me.Label25.Location = New System.Drawing.Point(378, 22)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(120, 16)
        Me.Label25.TabIndex = 308
        Me.Label25.Tag = "<LS:371#>"
        Me.Label25.Text = "Pozadí řádku"
        '
        'CLR_Vraceni_Odeslani_2
        '
        Me.CLR_Vraceni_Odeslani_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CLR_Vraceni_Odeslani_2.Location = New System.Drawing.Point(500, 40)
        Me.CLR_Vraceni_Odeslani_2.Name = "CLR_Vraceni_Odeslani_2"
        Me.CLR_Vraceni_Odeslani_2.Size = New System.Drawing.Size(120, 19)
        Me.CLR_Vraceni_Odeslani_2.TabIndex = 304
        Me.CLR_Vraceni_Odeslani_2.Text = "Control"
        '
        'CLR_Vraceni_Odeslani_1
        '
        Me.CLR_Vraceni_Odeslani_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CLR_Vraceni_Odeslani_1.Location = New System.Drawing.Point(378, 40)
        Me.CLR_Vraceni_Odeslani_1.Name = "CLR_Vraceni_Odeslani_1"
        Me.CLR_Vraceni_Odeslani_1.Size = New System.Drawing.Size(120, 19)
        Me.CLR_Vraceni_Odeslani_1.TabIndex = 300
        Me.CLR_Vraceni_Odeslani_1.Text = "Control"
        '
        'Label26
        '
        Appearance13.TextHAlignAsString = "Left"
        Me.Label26.Appearance = Appearance13
        Me.Label26.Location = New System.Drawing.Point(188, 22)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(188, 16)
        Me.Label26.TabIndex = 299
        Me.Label26.Tag = "<LS:366#>"
        Me.Label26.Text = "Přidělený uživatel"
        '
        'Label27
        '
        Appearance15.TextHAlignAsString = "Right"
        Me.Label27.Appearance = Appearance15
        Me.Label27.Location = New System.Drawing.Point(6, 40)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(180, 22)
        Me.Label27.TabIndex = 292
        Me.Label27.Tag = "<LS:361#>"
        Me.Label27.Text = "Odeslání zboží zpět zákazníkovi : "
        '
        'CBO_Vraceni_Odeslani
        '
        Me.CBO_Vraceni_Odeslani.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CBO_Vraceni_Odeslani.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CBO_Vraceni_Odeslani.Location = New System.Drawing.Point(188, 40)
        Me.CBO_Vraceni_Odeslani.MaxDropDownItems = 15
        Me.CBO_Vraceni_Odeslani.Name = "CBO_Vraceni_Odeslani"
        Me.CBO_Vraceni_Odeslani.Size = New System.Drawing.Size(188, 19)
        Me.CBO_Vraceni_Odeslani.TabIndex = 291
        Me.CBO_Vraceni_Odeslani.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'NM_Vraceni_Odeslani
        '
        Me.NM_Vraceni_Odeslani.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.NM_Vraceni_Odeslani.FormatString = "#"
        Me.NM_Vraceni_Odeslani.Location = New System.Drawing.Point(622, 40)
        Me.NM_Vraceni_Odeslani.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NM_Vraceni_Odeslani.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NM_Vraceni_Odeslani.MaskInput = "nnn"
        Me.NM_Vraceni_Odeslani.MaxValue = 365
        Me.NM_Vraceni_Odeslani.MinValue = 0
        Me.NM_Vraceni_Odeslani.Name = "NM_Vraceni_Odeslani"
        Me.NM_Vraceni_Odeslani.NullText = "0"
        Me.NM_Vraceni_Odeslani.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.NM_Vraceni_Odeslani.Size = New System.Drawing.Size(78, 19)
        Me.NM_Vraceni_Odeslani.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.NM_Vraceni_Odeslani.TabIndex = 9
        Me.NM_Vraceni_Odeslani.Value = 1
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.NM_Rozhodnuti)
        Me.GroupBox3.Controls.Add(Me.NM_Posouzeni)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.CLR_Rozhodnuti_2)
        Me.GroupBox3.Controls.Add(Me.CLR_Posouzeni_2)
        Me.GroupBox3.Controls.Add(Me.CLR_Prijeti_2)
        Me.GroupBox3.Controls.Add(Me.CLR_Rozhodnuti_1)
        Me.GroupBox3.Controls.Add(Me.CLR_Posouzeni_1)
        Me.GroupBox3.Controls.Add(Me.CLR_Prijeti_1)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.CBO_Rozhodnuti)
        Me.GroupBox3.Controls.Add(Me.CBO_Posouzeni)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.CBO_Prijeti)
        Me.GroupBox3.Controls.Add(Me.NM_Prijeti)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(706, 114)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.TabStop = False
        '
        'NM_Rozhodnuti
        '
        Me.NM_Rozhodnuti.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.NM_Rozhodnuti.FormatString = "#"
        Me.NM_Rozhodnuti.Location = New System.Drawing.Point(622, 88)
        Me.NM_Rozhodnuti.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NM_Rozhodnuti.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NM_Rozhodnuti.MaskInput = "nnn"
        Me.NM_Rozhodnuti.MaxValue = 365
        Me.NM_Rozhodnuti.MinValue = 0
        Me.NM_Rozhodnuti.Name = "NM_Rozhodnuti"
        Me.NM_Rozhodnuti.NullText = "0"
        Me.NM_Rozhodnuti.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.NM_Rozhodnuti.Size = New System.Drawing.Size(78, 19)
        Me.NM_Rozhodnuti.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.NM_Rozhodnuti.TabIndex = 312
        Me.NM_Rozhodnuti.Value = 1
        '
        'NM_Posouzeni
        '
        Me.NM_Posouzeni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.NM_Posouzeni.FormatString = "#"
        Me.NM_Posouzeni.Location = New System.Drawing.Point(622, 64)
        Me.NM_Posouzeni.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NM_Posouzeni.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NM_Posouzeni.MaskInput = "nnn"
        Me.NM_Posouzeni.MaxValue = 365
        Me.NM_Posouzeni.MinValue = 0
        Me.NM_Posouzeni.Name = "NM_Posouzeni"
        Me.NM_Posouzeni.NullText = "0"
        Me.NM_Posouzeni.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.NM_Posouzeni.Size = New System.Drawing.Size(78, 19)
        Me.NM_Posouzeni.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.NM_Posouzeni.TabIndex = 311
        Me.NM_Posouzeni.Value = 1
        '
        'Label28
        '
        Appearance16.TextHAlignAsString = "Left"
        Me.Label28.Appearance = Appearance16
        Me.Label28.Location = New System.Drawing.Point(622, 22)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(78, 16)
        Me.Label28.TabIndex = 310
        Me.Label28.Tag = "<LS:377#>"
        Me.Label28.Text = "Limit (dny)"
        '
        'Label29
        '
        Appearance8.TextHAlignAsString = "Left"
        Me.Label29.Appearance = Appearance8
        Me.Label29.Location = New System.Drawing.Point(500, 22)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(120, 16)
        Me.Label29.TabIndex = 309
        Me.Label29.Tag = "<LS:372#>"
        Me.Label29.Text = "Barva textu v řádku :"
        '
        'Label30
        '
        Appearance9.TextHAlignAsString = "Left"
        Me.Label30.Appearance = Appearance9
        Me.Label30.Location = New System.Drawing.Point(378, 22)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(120, 16)
        Me.Label30.TabIndex = 308
        Me.Label30.Tag = "<LS:367#>"
        Me.Label30.Text = "Pozadí řádku"
        '
        'CLR_Rozhodnuti_2
        '
        Me.CLR_Rozhodnuti_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CLR_Rozhodnuti_2.Location = New System.Drawing.Point(500, 88)
        Me.CLR_Rozhodnuti_2.Name = "CLR_Rozhodnuti_2"
        Me.CLR_Rozhodnuti_2.Size = New System.Drawing.Size(120, 19)
        Me.CLR_Rozhodnuti_2.TabIndex = 306
        Me.CLR_Rozhodnuti_2.Text = "Control"
        '
        'CLR_Posouzeni_2
        '
        Me.CLR_Posouzeni_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CLR_Posouzeni_2.Location = New System.Drawing.Point(500, 64)
        Me.CLR_Posouzeni_2.Name = "CLR_Posouzeni_2"
        Me.CLR_Posouzeni_2.Size = New System.Drawing.Size(120, 19)
        Me.CLR_Posouzeni_2.TabIndex = 305
        Me.CLR_Posouzeni_2.Text = "Control"
        '
        'CLR_Prijeti_2
        '
        Me.CLR_Prijeti_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CLR_Prijeti_2.Location = New System.Drawing.Point(500, 40)
        Me.CLR_Prijeti_2.Name = "CLR_Prijeti_2"
        Me.CLR_Prijeti_2.Size = New System.Drawing.Size(120, 19)
        Me.CLR_Prijeti_2.TabIndex = 304
        Me.CLR_Prijeti_2.Text = "Control"
        '
        'CLR_Rozhodnuti_1
        '
        Me.CLR_Rozhodnuti_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CLR_Rozhodnuti_1.Location = New System.Drawing.Point(378, 88)
        Me.CLR_Rozhodnuti_1.Name = "CLR_Rozhodnuti_1"
        Me.CLR_Rozhodnuti_1.Size = New System.Drawing.Size(120, 19)
        Me.CLR_Rozhodnuti_1.TabIndex = 302
        Me.CLR_Rozhodnuti_1.Text = "Control"
        '
        'CLR_Posouzeni_1
        '
        Me.CLR_Posouzeni_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CLR_Posouzeni_1.Location = New System.Drawing.Point(378, 64)
        Me.CLR_Posouzeni_1.Name = "CLR_Posouzeni_1"
        Me.CLR_Posouzeni_1.Size = New System.Drawing.Size(120, 19)
        Me.CLR_Posouzeni_1.TabIndex = 301
        Me.CLR_Posouzeni_1.Text = "Control"
        '
        'CLR_Prijeti_1
        '
        Me.CLR_Prijeti_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CLR_Prijeti_1.Location = New System.Drawing.Point(378, 40)
        Me.CLR_Prijeti_1.Name = "CLR_Prijeti_1"
        Me.CLR_Prijeti_1.Size = New System.Drawing.Size(120, 19)
        Me.CLR_Prijeti_1.TabIndex = 300
        Me.CLR_Prijeti_1.Text = "Control"
        '
        'Label31
        '
        Appearance29.TextHAlignAsString = "Left"
        Me.Label31.Appearance = Appearance29
        Me.Label31.Location = New System.Drawing.Point(188, 22)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(188, 16)
        Me.Label31.TabIndex = 299
        Me.Label31.Tag = "<LS:362#>"
        Me.Label31.Text = "Přidělený uživatel"
        '
        'CBO_Rozhodnuti
        '
        Me.CBO_Rozhodnuti.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CBO_Rozhodnuti.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CBO_Rozhodnuti.Location = New System.Drawing.Point(188, 88)
        Me.CBO_Rozhodnuti.MaxDropDownItems = 15
        Me.CBO_Rozhodnuti.Name = "CBO_Rozhodnuti"
        Me.CBO_Rozhodnuti.Size = New System.Drawing.Size(188, 19)
        Me.CBO_Rozhodnuti.TabIndex = 297
        Me.CBO_Rozhodnuti.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CBO_Posouzeni
        '
        Me.CBO_Posouzeni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CBO_Posouzeni.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CBO_Posouzeni.Location = New System.Drawing.Point(188, 64)
        Me.CBO_Posouzeni.MaxDropDownItems = 15
        Me.CBO_Posouzeni.Name = "CBO_Posouzeni"
        Me.CBO_Posouzeni.Size = New System.Drawing.Size(188, 19)
        Me.CBO_Posouzeni.TabIndex = 296
        Me.CBO_Posouzeni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label32
        '
        Appearance30.TextHAlignAsString = "Right"
        Me.Label32.Appearance = Appearance30
        Me.Label32.Location = New System.Drawing.Point(6, 88)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(180, 22)
        Me.Label32.TabIndex = 294
        Me.Label32.Tag = "<LS:348#>"
        Me.Label32.Text = "Rozhodnutí o řešení reklamace : "
        '
        'Label33
        '
        Appearance31.TextHAlignAsString = "Right"
        Me.Label33.Appearance = Appearance31
        Me.Label33.Location = New System.Drawing.Point(6, 64)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(180, 22)
        Me.Label33.TabIndex = 293
        Me.Label33.Tag = "<LS:347#>"
        Me.Label33.Text = "Posouzení reklamace : "
        '
        'Label34
        '
        Appearance32.TextHAlignAsString = "Right"
        Me.Label34.Appearance = Appearance32
        Me.Label34.Location = New System.Drawing.Point(6, 40)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(180, 22)
        Me.Label34.TabIndex = 292
        Me.Label34.Tag = "<LS:346#>"
        Me.Label34.Text = "Přijetí reklamace :"
        '
        'CBO_Prijeti
        '
        Me.CBO_Prijeti.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CBO_Prijeti.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CBO_Prijeti.Location = New System.Drawing.Point(188, 40)
        Me.CBO_Prijeti.MaxDropDownItems = 15
        Me.CBO_Prijeti.Name = "CBO_Prijeti"
        Me.CBO_Prijeti.Size = New System.Drawing.Size(188, 19)
        Me.CBO_Prijeti.TabIndex = 291
        Me.CBO_Prijeti.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'NM_Prijeti
        '
        Me.NM_Prijeti.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.NM_Prijeti.FormatString = "#"
        Me.NM_Prijeti.Location = New System.Drawing.Point(622, 40)
        Me.NM_Prijeti.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NM_Prijeti.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.NM_Prijeti.MaskInput = "nnn"
        Me.NM_Prijeti.MaxValue = 365
        Me.NM_Prijeti.MinValue = 0
        Me.NM_Prijeti.Name = "NM_Prijeti"
        Me.NM_Prijeti.NullText = "0"
        Me.NM_Prijeti.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.NM_Prijeti.Size = New System.Drawing.Size(78, 19)
        Me.NM_Prijeti.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.NM_Prijeti.TabIndex = 9
        Me.NM_Prijeti.Value = 1
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(623, 530)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 320
        Me.BtnStorno.Tag = "<LS:383#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = resources.GetObject("Appearance1.Image")
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(531, 530)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 319
        Me.BtnOK.Tag = "<LS:382#>"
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
        'NastaveniUkoluRK_Fill_Panel
        '
        Me.NastaveniUkoluRK_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.NastaveniUkoluRK_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.NastaveniUkoluRK_Fill_Panel.Controls.Add(Me.GroupBox3)
        Me.NastaveniUkoluRK_Fill_Panel.Controls.Add(Me.GroupBox4)
        Me.NastaveniUkoluRK_Fill_Panel.Controls.Add(Me.GroupBox2)
        Me.NastaveniUkoluRK_Fill_Panel.Controls.Add(Me.GroupBox5)
        Me.NastaveniUkoluRK_Fill_Panel.Controls.Add(Me.GroupBox1)
        Me.NastaveniUkoluRK_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.NastaveniUkoluRK_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NastaveniUkoluRK_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.NastaveniUkoluRK_Fill_Panel.Name = "NastaveniUkoluRK_Fill_Panel"
        Me.NastaveniUkoluRK_Fill_Panel.Size = New System.Drawing.Size(717, 565)
        Me.NastaveniUkoluRK_Fill_Panel.TabIndex = 0
        '
        '_NastaveniUkoluRK_Toolbars_Dock_Area_Left
        '
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Left.Name = "_NastaveniUkoluRK_Toolbars_Dock_Area_Left"
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 565)
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_NastaveniUkoluRK_Toolbars_Dock_Area_Right
        '
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(721, 24)
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Right.Name = "_NastaveniUkoluRK_Toolbars_Dock_Area_Right"
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 565)
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_NastaveniUkoluRK_Toolbars_Dock_Area_Top
        '
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Top.Name = "_NastaveniUkoluRK_Toolbars_Dock_Area_Top"
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(725, 24)
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_NastaveniUkoluRK_Toolbars_Dock_Area_Bottom
        '
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 589)
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Bottom.Name = "_NastaveniUkoluRK_Toolbars_Dock_Area_Bottom"
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(725, 4)
        Me._NastaveniUkoluRK_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'NastaveniUkoluRK
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(725, 593)
        Me.Controls.Add(Me.NastaveniUkoluRK_Fill_Panel)
        Me.Controls.Add(Me._NastaveniUkoluRK_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._NastaveniUkoluRK_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._NastaveniUkoluRK_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._NastaveniUkoluRK_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "NastaveniUkoluRK"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:345#>"
        Me.Text = "Natavení přidělování úkolů pro reklamace"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NM_Dobropis_Proplaceni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NM_Dobropis_Prijeti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NM_Dobropis_Odeslani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLR_Dobropis_Proplaceni_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLR_Dobropis_Prijeti_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLR_Dobropis_Odeslani_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLR_Dobropis_Vystaveni_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLR_Dobropis_Proplaceni_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLR_Dobropis_Prijeti_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLR_Dobropis_Odeslani_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLR_Dobropis_Vystaveni_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CBO_Dobropis_Proplaceni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CBO_Dobropis_Prijeti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CBO_Dobropis_Odeslani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CBO_Dobropis_Vystaveni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NM_Dobropis_Vystaveni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.NM_Oprava_OdeslaniZpet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NM_Oprava_PrijetiOpravy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLR_Oprava_OdeslaniZpet_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLR_Oprava_PrijetiOpravy_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLR_Oprava_OdeslaniOpravy_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLR_Oprava_OdeslaniZpet_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLR_Oprava_PrijetiOpravy_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLR_Oprava_OdeslaniOpravy_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CBO_Oprava_OdeslaniZpet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CBO_Oprava_PrijetiOpravy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CBO_Oprava_OdeslaniOpravy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NM_Oprava_OdeslaniOpravy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.CLR_Vymena_Odeslani_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLR_Vymena_Odeslani_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CBO_Vymena_Odeslani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NM_Vymena_Odeslani, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.CLR_Vraceni_Odeslani_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLR_Vraceni_Odeslani_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CBO_Vraceni_Odeslani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NM_Vraceni_Odeslani, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.NM_Rozhodnuti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NM_Posouzeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLR_Rozhodnuti_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLR_Posouzeni_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLR_Prijeti_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLR_Rozhodnuti_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLR_Posouzeni_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLR_Prijeti_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CBO_Rozhodnuti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CBO_Posouzeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CBO_Prijeti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NM_Prijeti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NastaveniUkoluRK_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
