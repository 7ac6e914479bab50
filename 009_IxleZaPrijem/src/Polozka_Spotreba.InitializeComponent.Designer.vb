Partial Class Polozka_Spotreba
    Inherits Ixleza.Controls.IForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.nmDPHProcenta = New Ixleza.Controls.INumericEditor
        Me.LblKurz_6 = New Ixleza.Controls.ILabel
        Me.LblKurz_5 = New Ixleza.Controls.ILabel
        Me.LblKurz_4 = New Ixleza.Controls.ILabel
        Me.LblKurz_3 = New Ixleza.Controls.ILabel
        Me.LblKurz_2 = New Ixleza.Controls.ILabel
        Me.nm_Cena_MJ_PoSleve_Cizi = New Ixleza.Controls.INumericEditor
        Me.lblMena_Cizi4 = New Ixleza.Controls.ILabel
        Me.Label9 = New Ixleza.Controls.ILabel
        Me.nm_Cena_MJ_PoSleve = New Ixleza.Controls.INumericEditor
        Me.lblMena_4 = New Ixleza.Controls.ILabel
        Me.nm_Cena_PoSleve_SDPH_Cizi = New Ixleza.Controls.INumericEditor
        Me.lblMena_Cizi6 = New Ixleza.Controls.ILabel
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.nm_Cena_PoSleve_SDPH = New Ixleza.Controls.INumericEditor
        Me.lblMena_6 = New Ixleza.Controls.ILabel
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.nmeMnozstvi = New Ixleza.Controls.INumericEditor
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.cboMJednotky = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.nm_Cena_PoSleve_Cizi = New Ixleza.Controls.INumericEditor
        Me.nm_Cena_MJ_Cizi = New Ixleza.Controls.INumericEditor
        Me.lblMena_Cizi5 = New Ixleza.Controls.ILabel
        Me.lblMena_Cizi3 = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.lblMena_Cizi2 = New Ixleza.Controls.ILabel
        Me.lblMena_Cizi1 = New Ixleza.Controls.ILabel
        Me.lblCenaPoSleve = New Ixleza.Controls.ILabel
        Me.lblSlevaProc = New Ixleza.Controls.ILabel
        Me.nm_Sleva_Castka_Cizi = New Ixleza.Controls.INumericEditor
        Me.lblCenaCelkem = New Ixleza.Controls.ILabel
        Me.lblCenaMJ = New Ixleza.Controls.ILabel
        Me.nm_Sleva_Procenta = New Ixleza.Controls.INumericEditor
        Me.lblSlevaCastka = New Ixleza.Controls.ILabel
        Me.nm_Cena_Celkem_Cizi = New Ixleza.Controls.INumericEditor
        Me.nm_Cena_MJ = New Ixleza.Controls.INumericEditor
        Me.lblMena_2 = New Ixleza.Controls.ILabel
        Me.nm_Cena_Celkem = New Ixleza.Controls.INumericEditor
        Me.nm_Cena_PoSleve = New Ixleza.Controls.INumericEditor
        Me.nm_Sleva_Castka = New Ixleza.Controls.INumericEditor
        Me.lblMena_3 = New Ixleza.Controls.ILabel
        Me.lblMena_1 = New Ixleza.Controls.ILabel
        Me.lblMena_5 = New Ixleza.Controls.ILabel
        Me.cboSazbaDPH = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.LblKurz_1 = New Ixleza.Controls.ILabel
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.ChkMinusem = New Ixleza.Controls.IStandardCheckBox
        Me.Label13 = New Ixleza.Controls.ILabel
        Me.CboSluzba = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnRetry = New Ixleza.Controls.IStandardButton
        Me.BtnPredkontace = New Ixleza.Controls.IStandardButton
        Me.BtnCleneniDPH = New Ixleza.Controls.IStandardButton
        Me.Polozka_Spotreba_Fill_Panel = New System.Windows.Forms.Panel
        Me.DTTo = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.DTFrom = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.ILabel4 = New Ixleza.Controls.ILabel
        Me.ILabel3 = New Ixleza.Controls.ILabel
        Me.cboStredisko = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel
        CType(Me.nmDPHProcenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_MJ_PoSleve_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_MJ_PoSleve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_PoSleve_SDPH_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_PoSleve_SDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeMnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMJednotky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_PoSleve_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_MJ_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Sleva_Castka_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Sleva_Procenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_Celkem_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_MJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_Celkem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_PoSleve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Sleva_Castka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSazbaDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkMinusem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboSluzba, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Polozka_Spotreba_Fill_Panel.SuspendLayout()
        CType(Me.DTTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraLabel2
        '
        appearance1.TextHAlignAsString = "Left"
        Me.UltraLabel2.Appearance = appearance1
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(333, 280)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(28, 18)
        Me.UltraLabel2.TabIndex = 505
        Me.UltraLabel2.Text = "%"
        '
        'nmDPHProcenta
        '
        Me.nmDPHProcenta.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmDPHProcenta.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.nmDPHProcenta.FormatString = "## ### ##0.00"
        Me.nmDPHProcenta.Location = New System.Drawing.Point(258, 279)
        Me.nmDPHProcenta.MaskInput = "-nn.nn"
        Me.nmDPHProcenta.MaxValue = CType(100, Decimal)
        Me.nmDPHProcenta.MinValue = CType(-100, Decimal)
        Me.nmDPHProcenta.Name = "nmDPHProcenta"
        Me.nmDPHProcenta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmDPHProcenta.Size = New System.Drawing.Size(69, 19)
        Me.nmDPHProcenta.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmDPHProcenta.TabIndex = 506
        Me.nmDPHProcenta.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.nmDPHProcenta.TabStop = False
        '
        'LblKurz_6
        '
        appearance2.TextHAlignAsString = "Center"
        Me.LblKurz_6.Appearance = appearance2
        Me.LblKurz_6.AutoTranslate = True
        Me.LblKurz_6.Location = New System.Drawing.Point(349, 302)
        Me.LblKurz_6.Name = "LblKurz_6"
        Me.LblKurz_6.Size = New System.Drawing.Size(116, 18)
        Me.LblKurz_6.TabIndex = 367
        Me.LblKurz_6.Text = "0.0"
        '
        'LblKurz_5
        '
        appearance3.TextHAlignAsString = "Center"
        Me.LblKurz_5.Appearance = appearance3
        Me.LblKurz_5.AutoTranslate = True
        Me.LblKurz_5.Location = New System.Drawing.Point(349, 260)
        Me.LblKurz_5.Name = "LblKurz_5"
        Me.LblKurz_5.Size = New System.Drawing.Size(116, 18)
        Me.LblKurz_5.TabIndex = 366
        Me.LblKurz_5.Text = "0.0"
        '
        'LblKurz_4
        '
        appearance4.TextHAlignAsString = "Center"
        Me.LblKurz_4.Appearance = appearance4
        Me.LblKurz_4.AutoTranslate = True
        Me.LblKurz_4.Location = New System.Drawing.Point(349, 239)
        Me.LblKurz_4.Name = "LblKurz_4"
        Me.LblKurz_4.Size = New System.Drawing.Size(116, 18)
        Me.LblKurz_4.TabIndex = 365
        Me.LblKurz_4.Text = "0.0"
        '
        'LblKurz_3
        '
        appearance5.TextHAlignAsString = "Center"
        Me.LblKurz_3.Appearance = appearance5
        Me.LblKurz_3.AutoTranslate = True
        Me.LblKurz_3.Location = New System.Drawing.Point(349, 218)
        Me.LblKurz_3.Name = "LblKurz_3"
        Me.LblKurz_3.Size = New System.Drawing.Size(116, 18)
        Me.LblKurz_3.TabIndex = 364
        Me.LblKurz_3.Text = "0.0"
        '
        'LblKurz_2
        '
        appearance6.TextHAlignAsString = "Center"
        Me.LblKurz_2.Appearance = appearance6
        Me.LblKurz_2.AutoTranslate = True
        Me.LblKurz_2.Location = New System.Drawing.Point(349, 176)
        Me.LblKurz_2.Name = "LblKurz_2"
        Me.LblKurz_2.Size = New System.Drawing.Size(116, 18)
        Me.LblKurz_2.TabIndex = 363
        Me.LblKurz_2.Text = "0.0"
        '
        'nm_Cena_MJ_PoSleve_Cizi
        '
        Me.nm_Cena_MJ_PoSleve_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_MJ_PoSleve_Cizi.FormatString = "## ### ##0.000"
        Me.nm_Cena_MJ_PoSleve_Cizi.Location = New System.Drawing.Point(174, 237)
        Me.nm_Cena_MJ_PoSleve_Cizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Cena_MJ_PoSleve_Cizi.Name = "nm_Cena_MJ_PoSleve_Cizi"
        Me.nm_Cena_MJ_PoSleve_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_MJ_PoSleve_Cizi.ReadOnly = True
        Me.nm_Cena_MJ_PoSleve_Cizi.Size = New System.Drawing.Size(82, 19)
        Me.nm_Cena_MJ_PoSleve_Cizi.TabIndex = 8
        Me.nm_Cena_MJ_PoSleve_Cizi.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.nm_Cena_MJ_PoSleve_Cizi.TabStop = False
        '
        'lblMena_Cizi4
        '
        appearance7.TextHAlignAsString = "Left"
        Me.lblMena_Cizi4.Appearance = appearance7
        Me.lblMena_Cizi4.AutoTranslate = True
        Me.lblMena_Cizi4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi4.Location = New System.Drawing.Point(258, 239)
        Me.lblMena_Cizi4.Name = "lblMena_Cizi4"
        Me.lblMena_Cizi4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi4.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi4.TabIndex = 359
        Me.lblMena_Cizi4.Text = "---"
        '
        'Label9
        '
        appearance8.TextHAlignAsString = "Right"
        appearance8.TextVAlignAsString = "Middle"
        Me.Label9.Appearance = appearance8
        Me.Label9.AutoTranslate = True
        Me.Label9.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(16, 237)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(156, 20)
        Me.Label9.TabIndex = 358
        Me.Label9.Tag = ""
        Me.Label9.Text = "Za MJ po slevě:"
        '
        'nm_Cena_MJ_PoSleve
        '
        Me.nm_Cena_MJ_PoSleve.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_MJ_PoSleve.FormatString = "## ### ##0.00"
        Me.nm_Cena_MJ_PoSleve.Location = New System.Drawing.Point(471, 237)
        Me.nm_Cena_MJ_PoSleve.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Cena_MJ_PoSleve.Name = "nm_Cena_MJ_PoSleve"
        Me.nm_Cena_MJ_PoSleve.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_MJ_PoSleve.ReadOnly = True
        Me.nm_Cena_MJ_PoSleve.Size = New System.Drawing.Size(89, 19)
        Me.nm_Cena_MJ_PoSleve.TabIndex = 361
        Me.nm_Cena_MJ_PoSleve.TabStop = False
        '
        'lblMena_4
        '
        appearance9.TextHAlignAsString = "Left"
        Me.lblMena_4.Appearance = appearance9
        Me.lblMena_4.AutoTranslate = True
        Me.lblMena_4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_4.Location = New System.Drawing.Point(563, 237)
        Me.lblMena_4.Name = "lblMena_4"
        Me.lblMena_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_4.Size = New System.Drawing.Size(36, 20)
        Me.lblMena_4.TabIndex = 360
        Me.lblMena_4.Text = "---"
        '
        'nm_Cena_PoSleve_SDPH_Cizi
        '
        Me.nm_Cena_PoSleve_SDPH_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_PoSleve_SDPH_Cizi.FormatString = "## ### ##0.000"
        Me.nm_Cena_PoSleve_SDPH_Cizi.Location = New System.Drawing.Point(174, 300)
        Me.nm_Cena_PoSleve_SDPH_Cizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Cena_PoSleve_SDPH_Cizi.Name = "nm_Cena_PoSleve_SDPH_Cizi"
        Me.nm_Cena_PoSleve_SDPH_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_PoSleve_SDPH_Cizi.ReadOnly = True
        Me.nm_Cena_PoSleve_SDPH_Cizi.Size = New System.Drawing.Size(82, 19)
        Me.nm_Cena_PoSleve_SDPH_Cizi.TabIndex = 352
        Me.nm_Cena_PoSleve_SDPH_Cizi.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.nm_Cena_PoSleve_SDPH_Cizi.TabStop = False
        '
        'lblMena_Cizi6
        '
        appearance10.TextHAlignAsString = "Left"
        Me.lblMena_Cizi6.Appearance = appearance10
        Me.lblMena_Cizi6.AutoTranslate = True
        Me.lblMena_Cizi6.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi6.Location = New System.Drawing.Point(258, 302)
        Me.lblMena_Cizi6.Name = "lblMena_Cizi6"
        Me.lblMena_Cizi6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi6.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi6.TabIndex = 354
        Me.lblMena_Cizi6.Text = "---"
        '
        'Label4
        '
        appearance11.TextHAlignAsString = "Right"
        appearance11.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = appearance11
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(16, 300)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(156, 20)
        Me.Label4.TabIndex = 353
        Me.Label4.Tag = ""
        Me.Label4.Text = "Celkem po slevě (s DPH):"
        '
        'nm_Cena_PoSleve_SDPH
        '
        Me.nm_Cena_PoSleve_SDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_PoSleve_SDPH.FormatString = "## ### ##0.00"
        Me.nm_Cena_PoSleve_SDPH.Location = New System.Drawing.Point(471, 300)
        Me.nm_Cena_PoSleve_SDPH.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Cena_PoSleve_SDPH.Name = "nm_Cena_PoSleve_SDPH"
        Me.nm_Cena_PoSleve_SDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_PoSleve_SDPH.ReadOnly = True
        Me.nm_Cena_PoSleve_SDPH.Size = New System.Drawing.Size(89, 19)
        Me.nm_Cena_PoSleve_SDPH.TabIndex = 356
        Me.nm_Cena_PoSleve_SDPH.TabStop = False
        '
        'lblMena_6
        '
        appearance12.TextHAlignAsString = "Left"
        Me.lblMena_6.Appearance = appearance12
        Me.lblMena_6.AutoTranslate = True
        Me.lblMena_6.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_6.Location = New System.Drawing.Point(563, 300)
        Me.lblMena_6.Name = "lblMena_6"
        Me.lblMena_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_6.Size = New System.Drawing.Size(36, 20)
        Me.lblMena_6.TabIndex = 355
        Me.lblMena_6.Text = "---"
        '
        'Label1
        '
        appearance13.TextHAlignAsString = "Right"
        appearance13.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = appearance13
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 279)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(156, 20)
        Me.Label1.TabIndex = 351
        Me.Label1.Tag = ""
        Me.Label1.Text = "Sazba DPH:"
        '
        'nmeMnozstvi
        '
        Me.nmeMnozstvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeMnozstvi.FormatString = "#####0.00"
        Me.nmeMnozstvi.Location = New System.Drawing.Point(174, 132)
        Me.nmeMnozstvi.MaskInput = "-nnnnnn.nn"
        Me.nmeMnozstvi.Name = "nmeMnozstvi"
        Me.nmeMnozstvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeMnozstvi.Size = New System.Drawing.Size(82, 19)
        Me.nmeMnozstvi.TabIndex = 5
        Me.nmeMnozstvi.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.nmeMnozstvi.Value = CType(1, Decimal)
        '
        'Label5
        '
        appearance14.TextHAlignAsString = "Right"
        appearance14.TextVAlignAsString = "Middle"
        Me.Label5.Appearance = appearance14
        Me.Label5.AutoTranslate = True
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(16, 132)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(156, 18)
        Me.Label5.TabIndex = 35
        Me.Label5.Tag = ""
        Me.Label5.Text = "Množství MJ:"
        '
        'cboMJednotky
        '
        Me.cboMJednotky.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        appearance15.Image = My.Resources.view_list_16
        appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton1.Appearance = appearance15
        EditorButton1.Key = "Get"
        EditorButton1.Text = ""
        Me.cboMJednotky.ButtonsRight.Add(EditorButton1)
        Me.cboMJednotky.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboMJednotky.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboMJednotky.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboMJednotky.Location = New System.Drawing.Point(258, 132)
        Me.cboMJednotky.Name = "cboMJednotky"
        Me.cboMJednotky.Size = New System.Drawing.Size(302, 19)
        Me.cboMJednotky.TabIndex = 102
        Me.cboMJednotky.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Cena_PoSleve_Cizi
        '
        Me.nm_Cena_PoSleve_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_PoSleve_Cizi.FormatString = "## ### ##0.000"
        Me.nm_Cena_PoSleve_Cizi.Location = New System.Drawing.Point(174, 258)
        Me.nm_Cena_PoSleve_Cizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Cena_PoSleve_Cizi.Name = "nm_Cena_PoSleve_Cizi"
        Me.nm_Cena_PoSleve_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_PoSleve_Cizi.ReadOnly = True
        Me.nm_Cena_PoSleve_Cizi.Size = New System.Drawing.Size(82, 19)
        Me.nm_Cena_PoSleve_Cizi.TabIndex = 9
        Me.nm_Cena_PoSleve_Cizi.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.nm_Cena_PoSleve_Cizi.TabStop = False
        '
        'nm_Cena_MJ_Cizi
        '
        Me.nm_Cena_MJ_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_MJ_Cizi.FormatString = "## ### ##0.000"
        Me.nm_Cena_MJ_Cizi.Location = New System.Drawing.Point(174, 153)
        Me.nm_Cena_MJ_Cizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Cena_MJ_Cizi.Name = "nm_Cena_MJ_Cizi"
        Me.nm_Cena_MJ_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_MJ_Cizi.Size = New System.Drawing.Size(82, 19)
        Me.nm_Cena_MJ_Cizi.TabIndex = 6
        Me.nm_Cena_MJ_Cizi.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblMena_Cizi5
        '
        appearance16.TextHAlignAsString = "Left"
        Me.lblMena_Cizi5.Appearance = appearance16
        Me.lblMena_Cizi5.AutoTranslate = True
        Me.lblMena_Cizi5.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi5.Location = New System.Drawing.Point(258, 260)
        Me.lblMena_Cizi5.Name = "lblMena_Cizi5"
        Me.lblMena_Cizi5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi5.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi5.TabIndex = 53
        Me.lblMena_Cizi5.Text = "---"
        '
        'lblMena_Cizi3
        '
        appearance17.TextHAlignAsString = "Left"
        Me.lblMena_Cizi3.Appearance = appearance17
        Me.lblMena_Cizi3.AutoTranslate = True
        Me.lblMena_Cizi3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi3.Location = New System.Drawing.Point(258, 218)
        Me.lblMena_Cizi3.Name = "lblMena_Cizi3"
        Me.lblMena_Cizi3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi3.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi3.TabIndex = 52
        Me.lblMena_Cizi3.Text = "---"
        '
        'Label3
        '
        appearance18.TextHAlignAsString = "Left"
        Me.Label3.Appearance = appearance18
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(258, 197)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(38, 18)
        Me.Label3.TabIndex = 51
        Me.Label3.Text = "%"
        '
        'lblMena_Cizi2
        '
        appearance19.TextHAlignAsString = "Left"
        Me.lblMena_Cizi2.Appearance = appearance19
        Me.lblMena_Cizi2.AutoTranslate = True
        Me.lblMena_Cizi2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi2.Location = New System.Drawing.Point(258, 176)
        Me.lblMena_Cizi2.Name = "lblMena_Cizi2"
        Me.lblMena_Cizi2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi2.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi2.TabIndex = 50
        Me.lblMena_Cizi2.Text = "---"
        '
        'lblMena_Cizi1
        '
        appearance20.TextHAlignAsString = "Left"
        Me.lblMena_Cizi1.Appearance = appearance20
        Me.lblMena_Cizi1.AutoTranslate = True
        Me.lblMena_Cizi1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi1.Location = New System.Drawing.Point(258, 155)
        Me.lblMena_Cizi1.Name = "lblMena_Cizi1"
        Me.lblMena_Cizi1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi1.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi1.TabIndex = 48
        Me.lblMena_Cizi1.Text = "---"
        '
        'lblCenaPoSleve
        '
        appearance21.TextHAlignAsString = "Right"
        appearance21.TextVAlignAsString = "Middle"
        Me.lblCenaPoSleve.Appearance = appearance21
        Me.lblCenaPoSleve.AutoTranslate = True
        Me.lblCenaPoSleve.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaPoSleve.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaPoSleve.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaPoSleve.Location = New System.Drawing.Point(16, 258)
        Me.lblCenaPoSleve.Name = "lblCenaPoSleve"
        Me.lblCenaPoSleve.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaPoSleve.Size = New System.Drawing.Size(156, 20)
        Me.lblCenaPoSleve.TabIndex = 45
        Me.lblCenaPoSleve.Tag = ""
        Me.lblCenaPoSleve.Text = "Celkem po slevě:"
        '
        'lblSlevaProc
        '
        appearance22.TextHAlignAsString = "Right"
        appearance22.TextVAlignAsString = "Middle"
        Me.lblSlevaProc.Appearance = appearance22
        Me.lblSlevaProc.AutoTranslate = True
        Me.lblSlevaProc.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaProc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaProc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSlevaProc.Location = New System.Drawing.Point(16, 195)
        Me.lblSlevaProc.Name = "lblSlevaProc"
        Me.lblSlevaProc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaProc.Size = New System.Drawing.Size(156, 20)
        Me.lblSlevaProc.TabIndex = 43
        Me.lblSlevaProc.Tag = ""
        Me.lblSlevaProc.Text = "Sleva - %:"
        '
        'nm_Sleva_Castka_Cizi
        '
        Me.nm_Sleva_Castka_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Sleva_Castka_Cizi.FormatString = "## ### ##0.000"
        Me.nm_Sleva_Castka_Cizi.Location = New System.Drawing.Point(174, 216)
        Me.nm_Sleva_Castka_Cizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Sleva_Castka_Cizi.Name = "nm_Sleva_Castka_Cizi"
        Me.nm_Sleva_Castka_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Sleva_Castka_Cizi.Size = New System.Drawing.Size(82, 19)
        Me.nm_Sleva_Castka_Cizi.TabIndex = 9
        Me.nm_Sleva_Castka_Cizi.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblCenaCelkem
        '
        appearance23.TextHAlignAsString = "Right"
        appearance23.TextVAlignAsString = "Middle"
        Me.lblCenaCelkem.Appearance = appearance23
        Me.lblCenaCelkem.AutoTranslate = True
        Me.lblCenaCelkem.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaCelkem.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaCelkem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaCelkem.Location = New System.Drawing.Point(16, 174)
        Me.lblCenaCelkem.Name = "lblCenaCelkem"
        Me.lblCenaCelkem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaCelkem.Size = New System.Drawing.Size(156, 20)
        Me.lblCenaCelkem.TabIndex = 39
        Me.lblCenaCelkem.Tag = ""
        Me.lblCenaCelkem.Text = "Cena celkem:"
        '
        'lblCenaMJ
        '
        appearance24.TextHAlignAsString = "Right"
        appearance24.TextVAlignAsString = "Middle"
        Me.lblCenaMJ.Appearance = appearance24
        Me.lblCenaMJ.AutoTranslate = True
        Me.lblCenaMJ.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaMJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaMJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaMJ.Location = New System.Drawing.Point(16, 153)
        Me.lblCenaMJ.Name = "lblCenaMJ"
        Me.lblCenaMJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaMJ.Size = New System.Drawing.Size(156, 20)
        Me.lblCenaMJ.TabIndex = 37
        Me.lblCenaMJ.Tag = ""
        Me.lblCenaMJ.Text = "Cena za MJ:"
        '
        'nm_Sleva_Procenta
        '
        Me.nm_Sleva_Procenta.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Sleva_Procenta.FormatString = "## ### ##0.000"
        Me.nm_Sleva_Procenta.Location = New System.Drawing.Point(174, 195)
        Me.nm_Sleva_Procenta.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Sleva_Procenta.Name = "nm_Sleva_Procenta"
        Me.nm_Sleva_Procenta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Sleva_Procenta.Size = New System.Drawing.Size(82, 19)
        Me.nm_Sleva_Procenta.TabIndex = 8
        Me.nm_Sleva_Procenta.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblSlevaCastka
        '
        appearance25.TextHAlignAsString = "Right"
        appearance25.TextVAlignAsString = "Middle"
        Me.lblSlevaCastka.Appearance = appearance25
        Me.lblSlevaCastka.AutoTranslate = True
        Me.lblSlevaCastka.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaCastka.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaCastka.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSlevaCastka.Location = New System.Drawing.Point(16, 216)
        Me.lblSlevaCastka.Name = "lblSlevaCastka"
        Me.lblSlevaCastka.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaCastka.Size = New System.Drawing.Size(156, 20)
        Me.lblSlevaCastka.TabIndex = 41
        Me.lblSlevaCastka.Tag = ""
        Me.lblSlevaCastka.Text = "Sleva - částka:"
        '
        'nm_Cena_Celkem_Cizi
        '
        Me.nm_Cena_Celkem_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_Celkem_Cizi.FormatString = "## ### ##0.000"
        Me.nm_Cena_Celkem_Cizi.Location = New System.Drawing.Point(174, 174)
        Me.nm_Cena_Celkem_Cizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Cena_Celkem_Cizi.Name = "nm_Cena_Celkem_Cizi"
        Me.nm_Cena_Celkem_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_Celkem_Cizi.Size = New System.Drawing.Size(82, 19)
        Me.nm_Cena_Celkem_Cizi.TabIndex = 7
        Me.nm_Cena_Celkem_Cizi.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'nm_Cena_MJ
        '
        Me.nm_Cena_MJ.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_MJ.FormatString = "## ### ##0.00"
        Me.nm_Cena_MJ.Location = New System.Drawing.Point(471, 153)
        Me.nm_Cena_MJ.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Cena_MJ.Name = "nm_Cena_MJ"
        Me.nm_Cena_MJ.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_MJ.ReadOnly = True
        Me.nm_Cena_MJ.Size = New System.Drawing.Size(89, 19)
        Me.nm_Cena_MJ.TabIndex = 57
        Me.nm_Cena_MJ.TabStop = False
        '
        'lblMena_2
        '
        appearance26.TextHAlignAsString = "Left"
        Me.lblMena_2.Appearance = appearance26
        Me.lblMena_2.AutoTranslate = True
        Me.lblMena_2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_2.Location = New System.Drawing.Point(563, 176)
        Me.lblMena_2.Name = "lblMena_2"
        Me.lblMena_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_2.Size = New System.Drawing.Size(36, 18)
        Me.lblMena_2.TabIndex = 60
        Me.lblMena_2.Text = "---"
        '
        'nm_Cena_Celkem
        '
        Me.nm_Cena_Celkem.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_Celkem.FormatString = "## ### ##0.00"
        Me.nm_Cena_Celkem.Location = New System.Drawing.Point(471, 174)
        Me.nm_Cena_Celkem.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Cena_Celkem.Name = "nm_Cena_Celkem"
        Me.nm_Cena_Celkem.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_Celkem.ReadOnly = True
        Me.nm_Cena_Celkem.Size = New System.Drawing.Size(89, 19)
        Me.nm_Cena_Celkem.TabIndex = 61
        Me.nm_Cena_Celkem.TabStop = False
        '
        'nm_Cena_PoSleve
        '
        Me.nm_Cena_PoSleve.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_PoSleve.FormatString = "## ### ##0.00"
        Me.nm_Cena_PoSleve.Location = New System.Drawing.Point(471, 258)
        Me.nm_Cena_PoSleve.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Cena_PoSleve.Name = "nm_Cena_PoSleve"
        Me.nm_Cena_PoSleve.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_PoSleve.ReadOnly = True
        Me.nm_Cena_PoSleve.Size = New System.Drawing.Size(89, 19)
        Me.nm_Cena_PoSleve.TabIndex = 67
        Me.nm_Cena_PoSleve.TabStop = False
        '
        'nm_Sleva_Castka
        '
        Me.nm_Sleva_Castka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Sleva_Castka.FormatString = "## ### ##0.00"
        Me.nm_Sleva_Castka.Location = New System.Drawing.Point(471, 216)
        Me.nm_Sleva_Castka.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Sleva_Castka.Name = "nm_Sleva_Castka"
        Me.nm_Sleva_Castka.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Sleva_Castka.ReadOnly = True
        Me.nm_Sleva_Castka.Size = New System.Drawing.Size(89, 19)
        Me.nm_Sleva_Castka.TabIndex = 64
        Me.nm_Sleva_Castka.TabStop = False
        '
        'lblMena_3
        '
        appearance27.TextHAlignAsString = "Left"
        Me.lblMena_3.Appearance = appearance27
        Me.lblMena_3.AutoTranslate = True
        Me.lblMena_3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_3.Location = New System.Drawing.Point(563, 216)
        Me.lblMena_3.Name = "lblMena_3"
        Me.lblMena_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_3.Size = New System.Drawing.Size(36, 20)
        Me.lblMena_3.TabIndex = 63
        Me.lblMena_3.Text = "---"
        '
        'lblMena_1
        '
        appearance28.TextHAlignAsString = "Left"
        Me.lblMena_1.Appearance = appearance28
        Me.lblMena_1.AutoTranslate = True
        Me.lblMena_1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_1.Location = New System.Drawing.Point(563, 155)
        Me.lblMena_1.Name = "lblMena_1"
        Me.lblMena_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_1.Size = New System.Drawing.Size(36, 18)
        Me.lblMena_1.TabIndex = 58
        Me.lblMena_1.Text = "---"
        '
        'lblMena_5
        '
        appearance29.TextHAlignAsString = "Left"
        Me.lblMena_5.Appearance = appearance29
        Me.lblMena_5.AutoTranslate = True
        Me.lblMena_5.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_5.Location = New System.Drawing.Point(563, 258)
        Me.lblMena_5.Name = "lblMena_5"
        Me.lblMena_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_5.Size = New System.Drawing.Size(36, 20)
        Me.lblMena_5.TabIndex = 66
        Me.lblMena_5.Text = "---"
        '
        'cboSazbaDPH
        '
        Me.cboSazbaDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboSazbaDPH.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboSazbaDPH.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboSazbaDPH.Location = New System.Drawing.Point(174, 279)
        Me.cboSazbaDPH.Name = "cboSazbaDPH"
        Me.cboSazbaDPH.Size = New System.Drawing.Size(82, 19)
        Me.cboSazbaDPH.TabIndex = 10
        Me.cboSazbaDPH.TabStop = False
        '
        'LblKurz_1
        '
        appearance30.TextHAlignAsString = "Center"
        Me.LblKurz_1.Appearance = appearance30
        Me.LblKurz_1.AutoTranslate = True
        Me.LblKurz_1.Location = New System.Drawing.Point(349, 155)
        Me.LblKurz_1.Name = "LblKurz_1"
        Me.LblKurz_1.Size = New System.Drawing.Size(116, 18)
        Me.LblKurz_1.TabIndex = 104
        Me.LblKurz_1.Text = "0.0"
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.TxtPoznamka.Location = New System.Drawing.Point(174, 330)
        Me.TxtPoznamka.MaxLength = 100
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(386, 45)
        Me.TxtPoznamka.TabIndex = 11
        Me.TxtPoznamka.TabStop = False
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ChkMinusem
        '
        Me.ChkMinusem.AutoTranslate = True
        Me.ChkMinusem.ForeColor = System.Drawing.Color.Crimson
        Me.ChkMinusem.Location = New System.Drawing.Point(174, 93)
        Me.ChkMinusem.Name = "ChkMinusem"
        Me.ChkMinusem.Size = New System.Drawing.Size(250, 20)
        Me.ChkMinusem.TabIndex = 4
        Me.ChkMinusem.Tag = "<LS:459#>"
        Me.ChkMinusem.Text = "Zavést položku mínusem"
        '
        'Label13
        '
        appearance31.TextHAlignAsString = "Right"
        appearance31.TextVAlignAsString = "Middle"
        Me.Label13.Appearance = appearance31
        Me.Label13.AutoTranslate = True
        Me.Label13.Location = New System.Drawing.Point(16, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(156, 19)
        Me.Label13.TabIndex = 127
        Me.Label13.Tag = ""
        Me.Label13.Text = "Popis položky:"
        '
        'CboSluzba
        '
        Me.CboSluzba.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        appearance32.Image = My.Resources.view_list_16
        appearance32.ImageHAlign = Infragistics.Win.HAlign.Center
        appearance32.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton2.Appearance = appearance32
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        EditorButton2.Key = "Get"
        EditorButton2.Text = ""
        Me.CboSluzba.ButtonsRight.Add(EditorButton2)
        Me.CboSluzba.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboSluzba.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.CboSluzba.Location = New System.Drawing.Point(174, 22)
        Me.CboSluzba.MaxDropDownItems = 20
        Me.CboSluzba.MaxLength = 80
        Me.CboSluzba.Name = "CboSluzba"
        Me.CboSluzba.Size = New System.Drawing.Size(386, 19)
        Me.CboSluzba.TabIndex = 0
        Me.CboSluzba.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(519, 458)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(82, 28)
        Me.BtnStorno.TabIndex = 14
        Me.BtnStorno.Tag = "<LS:478#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(337, 458)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(82, 28)
        Me.BtnOK.TabIndex = 12
        Me.BtnOK.Tag = "<LS:476#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnRetry
        '
        Me.BtnRetry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRetry.AutoTranslate = True
        Me.BtnRetry.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnRetry.Location = New System.Drawing.Point(423, 458)
        Me.BtnRetry.Name = "BtnRetry"
        Me.BtnRetry.ShowOutline = False
        Me.BtnRetry.Size = New System.Drawing.Size(92, 28)
        Me.BtnRetry.TabIndex = 13
        Me.BtnRetry.Tag = "<LS:477#>"
        Me.BtnRetry.Text = "Uložit + nová"
        '
        'BtnPredkontace
        '
        Me.BtnPredkontace.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPredkontace.AutoTranslate = True
        Me.BtnPredkontace.Location = New System.Drawing.Point(53, 458)
        Me.BtnPredkontace.Name = "BtnPredkontace"
        Me.BtnPredkontace.ShowOutline = False
        Me.BtnPredkontace.Size = New System.Drawing.Size(96, 28)
        Me.BtnPredkontace.TabIndex = 353
        Me.BtnPredkontace.TabStop = False
        Me.BtnPredkontace.Tag = "<LS:474#>"
        Me.BtnPredkontace.Text = "Předkontace"
        '
        'BtnCleneniDPH
        '
        Me.BtnCleneniDPH.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCleneniDPH.AutoTranslate = True
        Me.BtnCleneniDPH.Location = New System.Drawing.Point(151, 458)
        Me.BtnCleneniDPH.Name = "BtnCleneniDPH"
        Me.BtnCleneniDPH.ShowOutline = False
        Me.BtnCleneniDPH.Size = New System.Drawing.Size(96, 28)
        Me.BtnCleneniDPH.TabIndex = 371
        Me.BtnCleneniDPH.TabStop = False
        Me.BtnCleneniDPH.Tag = "<LS:475#>"
        Me.BtnCleneniDPH.Text = "Členění DPH"
        '
        'Polozka_Spotreba_Fill_Panel
        '
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.DTTo)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.DTFrom)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.ILabel4)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.ILabel3)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.cboStredisko)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.ILabel2)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.ILabel1)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.TxtPoznamka)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.UltraLabel2)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.ChkMinusem)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.nmDPHProcenta)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.LblKurz_6)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.Label13)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.LblKurz_5)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.CboSluzba)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.LblKurz_4)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.LblKurz_3)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.LblKurz_2)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.BtnCleneniDPH)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.nm_Cena_MJ_PoSleve_Cizi)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.BtnPredkontace)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.lblMena_Cizi4)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.BtnRetry)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.Label9)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.nm_Cena_MJ_PoSleve)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.lblMena_4)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.nm_Cena_PoSleve_SDPH_Cizi)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.lblMena_Cizi6)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.Label5)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.Label4)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.LblKurz_1)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.nm_Cena_PoSleve_SDPH)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.cboSazbaDPH)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.lblMena_6)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.lblMena_5)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.Label1)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.lblMena_1)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.lblMena_3)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.nmeMnozstvi)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.nm_Sleva_Castka)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.nm_Cena_PoSleve)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.nm_Cena_Celkem)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.cboMJednotky)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.lblMena_2)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.nm_Cena_PoSleve_Cizi)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.nm_Cena_MJ)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.nm_Cena_MJ_Cizi)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.nm_Cena_Celkem_Cizi)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.lblMena_Cizi5)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.lblSlevaCastka)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.lblMena_Cizi3)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.nm_Sleva_Procenta)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.Label3)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.lblCenaMJ)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.lblMena_Cizi2)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.lblCenaCelkem)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.lblMena_Cizi1)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.nm_Sleva_Castka_Cizi)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.lblCenaPoSleve)
        Me.Polozka_Spotreba_Fill_Panel.Controls.Add(Me.lblSlevaProc)
        Me.Polozka_Spotreba_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Polozka_Spotreba_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Polozka_Spotreba_Fill_Panel.Location = New System.Drawing.Point(0, 30)
        Me.Polozka_Spotreba_Fill_Panel.Name = "Polozka_Spotreba_Fill_Panel"
        Me.Polozka_Spotreba_Fill_Panel.Size = New System.Drawing.Size(609, 494)
        Me.Polozka_Spotreba_Fill_Panel.TabIndex = 0
        '
        'DTTo
        '
        Me.DTTo.Location = New System.Drawing.Point(359, 64)
        Me.DTTo.Name = "DTTo"
        Me.DTTo.Size = New System.Drawing.Size(95, 21)
        Me.DTTo.TabIndex = 3
        '
        'DTFrom
        '
        Me.DTFrom.Location = New System.Drawing.Point(174, 64)
        Me.DTFrom.Name = "DTFrom"
        Me.DTFrom.Size = New System.Drawing.Size(95, 21)
        Me.DTFrom.TabIndex = 2
        '
        'ILabel4
        '
        appearance33.TextHAlignAsString = "Right"
        appearance33.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = appearance33
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.Location = New System.Drawing.Point(277, 64)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Size = New System.Drawing.Size(76, 21)
        Me.ILabel4.TabIndex = 511
        Me.ILabel4.Tag = ""
        Me.ILabel4.Text = "Platnost do:"
        '
        'ILabel3
        '
        appearance34.TextHAlignAsString = "Right"
        appearance34.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = appearance34
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.Location = New System.Drawing.Point(16, 64)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(156, 21)
        Me.ILabel3.TabIndex = 510
        Me.ILabel3.Tag = ""
        Me.ILabel3.Text = "Platnost od:"
        '
        'cboStredisko
        '
        Me.cboStredisko.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboStredisko.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboStredisko.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboStredisko.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboStredisko.Location = New System.Drawing.Point(174, 43)
        Me.cboStredisko.Name = "cboStredisko"
        Me.cboStredisko.Size = New System.Drawing.Size(386, 19)
        Me.cboStredisko.TabIndex = 1
        Me.cboStredisko.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel2
        '
        appearance35.TextHAlignAsString = "Right"
        appearance35.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = appearance35
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(16, 43)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(156, 19)
        Me.ILabel2.TabIndex = 508
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Středisko:"
        '
        'ILabel1
        '
        appearance36.TextHAlignAsString = "Right"
        appearance36.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = appearance36
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel1.Location = New System.Drawing.Point(16, 330)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel1.Size = New System.Drawing.Size(156, 20)
        Me.ILabel1.TabIndex = 507
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Poznámka:"
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(609, 30)
        Me.IxlezaInfoPanel1.TabIndex = 513
        Me.IxlezaInfoPanel1.Visible = False
        '
        'Polozka_Spotreba
        '
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(609, 524)
        Me.ControlBox = False
        Me.Controls.Add(Me.Polozka_Spotreba_Fill_Panel)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Polozka_Spotreba"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Položka přijatého dokladu (spotřeba)"
        CType(Me.nmDPHProcenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_MJ_PoSleve_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_MJ_PoSleve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_PoSleve_SDPH_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_PoSleve_SDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeMnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMJednotky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_PoSleve_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_MJ_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Sleva_Castka_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Sleva_Procenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_Celkem_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_MJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_Celkem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_PoSleve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Sleva_Castka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSazbaDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkMinusem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboSluzba, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Polozka_Spotreba_Fill_Panel.ResumeLayout(False)
        Me.Polozka_Spotreba_Fill_Panel.PerformLayout()
        CType(Me.DTTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
