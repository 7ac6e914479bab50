Partial Class Polozka_ZboziSN
    Inherits Ixleza.Controls.IForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Polozka_ZboziSN))
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        EditorButton2 = New Infragistics.Win.UltraWinEditors.EditorButton("Set")
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraGroupBox1 = New Ixleza.Controls.IGroupBox
        Me.nmPriplatky = New Ixleza.Controls.INumericEditor
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.lblMena_7 = New Ixleza.Controls.ILabel
        Me.lblMena_Cizi7 = New Ixleza.Controls.ILabel
        Me.nmPriplatkyCizi = New Ixleza.Controls.INumericEditor
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.lblMena_Cizi6 = New Ixleza.Controls.ILabel
        Me.lblMena_Cizi2 = New Ixleza.Controls.ILabel
        Me.lblMena_3 = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.nm_Sleva_Castka = New Ixleza.Controls.INumericEditor
        Me.nm_Cena_PoSleve_SDPH_Cizi = New Ixleza.Controls.INumericEditor
        Me.lblMena_Cizi1 = New Ixleza.Controls.ILabel
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.nmDPHProcenta = New Ixleza.Controls.INumericEditor
        Me.lblMena_1 = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.nm_Cena_PoSleve = New Ixleza.Controls.INumericEditor
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.lblMena_4 = New Ixleza.Controls.ILabel
        Me.lblCenaPoSleve = New Ixleza.Controls.ILabel
        Me.nm_Cena_PoSleve_SDPH = New Ixleza.Controls.INumericEditor
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.lblMena_5 = New Ixleza.Controls.ILabel
        Me.lblMena_Cizi3 = New Ixleza.Controls.ILabel
        Me.nm_Cena_Celkem = New Ixleza.Controls.INumericEditor
        Me.LblMnozstviInfo = New Ixleza.Controls.ILabel
        Me.nm_Cena_MJ_PoSleve = New Ixleza.Controls.INumericEditor
        Me.lblSlevaProc = New Ixleza.Controls.ILabel
        Me.lblMena_6 = New Ixleza.Controls.ILabel
        Me.optMinusem = New Ixleza.Controls.IStandardOption
        Me.cboSazbaDPH = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lblMena_Cizi5 = New Ixleza.Controls.ILabel
        Me.lblMena_2 = New Ixleza.Controls.ILabel
        Me.Label9 = New Ixleza.Controls.ILabel
        Me.nm_Sleva_Castka_Cizi = New Ixleza.Controls.INumericEditor
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.nm_Cena_MJ_Cizi = New Ixleza.Controls.INumericEditor
        Me.LblKurz_1 = New Ixleza.Controls.ILabel
        Me.nm_Cena_MJ = New Ixleza.Controls.INumericEditor
        Me.lblCenaCelkem = New Ixleza.Controls.ILabel
        Me.lblMena_Cizi4 = New Ixleza.Controls.ILabel
        Me.optPlusem = New Ixleza.Controls.IStandardOption
        Me.nmeMnozstvi = New Ixleza.Controls.INumericEditor
        Me.nm_Cena_PoSleve_Cizi = New Ixleza.Controls.INumericEditor
        Me.nm_Cena_Celkem_Cizi = New Ixleza.Controls.INumericEditor
        Me.nm_Cena_MJ_PoSleve_Cizi = New Ixleza.Controls.INumericEditor
        Me.lblCenaMJ = New Ixleza.Controls.ILabel
        Me.lblSlevaCastka = New Ixleza.Controls.ILabel
        Me.cboMJednotky = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.nm_Sleva_Procenta = New Ixleza.Controls.INumericEditor
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.AX_SerialNum1 = New IxleZa.Prijem.ctlSerialNum
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.UltraLabel18 = New Ixleza.Controls.ILabel
        Me.InfoLabel1 = New Core.InfoLabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.CtlProductGroup1 = New Core.ctlProductGroup
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.BtnCleneniDPH = New Ixleza.Controls.IStandardButton
        Me.BtnRetry = New Ixleza.Controls.IStandardButton
        Me.BtnPredkontace = New Ixleza.Controls.IStandardButton
        Me.txtZarukaDo = New Ixleza.Controls.ITextEditor
        Me.Label7 = New Ixleza.Controls.ILabel
        Me.Polozka_Zbozi_Fill_Panel = New System.Windows.Forms.Panel
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.nmPriplatky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmPriplatkyCizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Sleva_Castka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_PoSleve_SDPH_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmDPHProcenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_PoSleve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_PoSleve_SDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_Celkem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_MJ_PoSleve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSazbaDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Sleva_Castka_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_MJ_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_MJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeMnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_PoSleve_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_Celkem_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_MJ_PoSleve_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMJednotky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Sleva_Procenta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.txtZarukaDo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Polozka_Zbozi_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraGroupBox1.Appearance = Appearance1
        Me.UltraGroupBox1.AutoTranslate = True
        Me.UltraGroupBox1.Controls.Add(Me.nmPriplatky)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox1.Controls.Add(Me.lblMena_7)
        Me.UltraGroupBox1.Controls.Add(Me.lblMena_Cizi7)
        Me.UltraGroupBox1.Controls.Add(Me.nmPriplatkyCizi)
        Me.UltraGroupBox1.Controls.Add(Me.Label5)
        Me.UltraGroupBox1.Controls.Add(Me.lblMena_Cizi6)
        Me.UltraGroupBox1.Controls.Add(Me.lblMena_Cizi2)
        Me.UltraGroupBox1.Controls.Add(Me.lblMena_3)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox1.Controls.Add(Me.nm_Sleva_Castka)
        Me.UltraGroupBox1.Controls.Add(Me.nm_Cena_PoSleve_SDPH_Cizi)
        Me.UltraGroupBox1.Controls.Add(Me.lblMena_Cizi1)
        Me.UltraGroupBox1.Controls.Add(Me.Label4)
        Me.UltraGroupBox1.Controls.Add(Me.nmDPHProcenta)
        Me.UltraGroupBox1.Controls.Add(Me.lblMena_1)
        Me.UltraGroupBox1.Controls.Add(Me.Label3)
        Me.UltraGroupBox1.Controls.Add(Me.nm_Cena_PoSleve)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Controls.Add(Me.lblMena_4)
        Me.UltraGroupBox1.Controls.Add(Me.lblCenaPoSleve)
        Me.UltraGroupBox1.Controls.Add(Me.nm_Cena_PoSleve_SDPH)
        Me.UltraGroupBox1.Controls.Add(Me.TxtPoznamka)
        Me.UltraGroupBox1.Controls.Add(Me.lblMena_5)
        Me.UltraGroupBox1.Controls.Add(Me.lblMena_Cizi3)
        Me.UltraGroupBox1.Controls.Add(Me.nm_Cena_Celkem)
        Me.UltraGroupBox1.Controls.Add(Me.LblMnozstviInfo)
        Me.UltraGroupBox1.Controls.Add(Me.nm_Cena_MJ_PoSleve)
        Me.UltraGroupBox1.Controls.Add(Me.lblSlevaProc)
        Me.UltraGroupBox1.Controls.Add(Me.lblMena_6)
        Me.UltraGroupBox1.Controls.Add(Me.optMinusem)
        Me.UltraGroupBox1.Controls.Add(Me.cboSazbaDPH)
        Me.UltraGroupBox1.Controls.Add(Me.lblMena_Cizi5)
        Me.UltraGroupBox1.Controls.Add(Me.lblMena_2)
        Me.UltraGroupBox1.Controls.Add(Me.Label9)
        Me.UltraGroupBox1.Controls.Add(Me.nm_Sleva_Castka_Cizi)
        Me.UltraGroupBox1.Controls.Add(Me.Label1)
        Me.UltraGroupBox1.Controls.Add(Me.nm_Cena_MJ_Cizi)
        Me.UltraGroupBox1.Controls.Add(Me.LblKurz_1)
        Me.UltraGroupBox1.Controls.Add(Me.nm_Cena_MJ)
        Me.UltraGroupBox1.Controls.Add(Me.lblCenaCelkem)
        Me.UltraGroupBox1.Controls.Add(Me.lblMena_Cizi4)
        Me.UltraGroupBox1.Controls.Add(Me.optPlusem)
        Me.UltraGroupBox1.Controls.Add(Me.nmeMnozstvi)
        Me.UltraGroupBox1.Controls.Add(Me.nm_Cena_PoSleve_Cizi)
        Me.UltraGroupBox1.Controls.Add(Me.nm_Cena_Celkem_Cizi)
        Me.UltraGroupBox1.Controls.Add(Me.nm_Cena_MJ_PoSleve_Cizi)
        Me.UltraGroupBox1.Controls.Add(Me.lblCenaMJ)
        Me.UltraGroupBox1.Controls.Add(Me.lblSlevaCastka)
        Me.UltraGroupBox1.Controls.Add(Me.cboMJednotky)
        Me.UltraGroupBox1.Controls.Add(Me.nm_Sleva_Procenta)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(334, 60)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(560, 358)
        Me.UltraGroupBox1.TabIndex = 2
        '
        'nmPriplatky
        '
        Me.nmPriplatky.AcceptNegative = False
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.nmPriplatky.Appearance = Appearance2
        Me.nmPriplatky.AutoRound = False
        Me.nmPriplatky.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmPriplatky.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.nmPriplatky.Enabled = False
        Me.nmPriplatky.FormatString = "## ### ##0.0000"
        Me.nmPriplatky.IsCurrencyEditor = False
        Me.nmPriplatky.Location = New System.Drawing.Point(421, 315)
        Me.nmPriplatky.MaskInput = "n nnn nnn.nn"
        Me.nmPriplatky.Name = "nmPriplatky"
        Me.nmPriplatky.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmPriplatky.PromptChar = Global.Microsoft.VisualBasic.Chr(32)
        Me.nmPriplatky.ReadOnly = True
        Me.nmPriplatky.Size = New System.Drawing.Size(89, 19)
        Me.nmPriplatky.TabIndex = 510
        Me.nmPriplatky.TabStop = False
        Me.nmPriplatky.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance3
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel4.Location = New System.Drawing.Point(17, 315)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel4.Size = New System.Drawing.Size(156, 20)
        Me.UltraLabel4.TabIndex = 507
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Vedlejší náklady (celkem):"
        '
        'lblMena_7
        '
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblMena_7.Appearance = Appearance4
        Me.lblMena_7.AutoTranslate = True
        Me.lblMena_7.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_7.Location = New System.Drawing.Point(513, 315)
        Me.lblMena_7.Name = "lblMena_7"
        Me.lblMena_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_7.Size = New System.Drawing.Size(36, 20)
        Me.lblMena_7.TabIndex = 509
        Me.lblMena_7.Text = "---"
        '
        'lblMena_Cizi7
        '
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi7.Appearance = Appearance5
        Me.lblMena_Cizi7.AutoTranslate = True
        Me.lblMena_Cizi7.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi7.Location = New System.Drawing.Point(259, 315)
        Me.lblMena_Cizi7.Name = "lblMena_Cizi7"
        Me.lblMena_Cizi7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi7.Size = New System.Drawing.Size(38, 19)
        Me.lblMena_Cizi7.TabIndex = 508
        Me.lblMena_Cizi7.Text = "---"
        '
        'nmPriplatkyCizi
        '
        Me.nmPriplatkyCizi.AcceptNegative = False
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.nmPriplatkyCizi.Appearance = Appearance6
        Me.nmPriplatkyCizi.AutoRound = False
        Me.nmPriplatkyCizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmPriplatkyCizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.nmPriplatkyCizi.FormatString = "## ### ##0.0000"
        Me.nmPriplatkyCizi.IsCurrencyEditor = False
        Me.nmPriplatkyCizi.Location = New System.Drawing.Point(175, 315)
        Me.nmPriplatkyCizi.MaskInput = "nnnnnnn.nnnn"
        Me.nmPriplatkyCizi.Name = "nmPriplatkyCizi"
        Me.nmPriplatkyCizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmPriplatkyCizi.PromptChar = Global.Microsoft.VisualBasic.Chr(32)
        Me.nmPriplatkyCizi.Size = New System.Drawing.Size(82, 19)
        Me.nmPriplatkyCizi.TabIndex = 5
        Me.nmPriplatkyCizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label5
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.Label5.Appearance = Appearance7
        Me.Label5.AutoTranslate = True
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(17, 35)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(156, 18)
        Me.Label5.TabIndex = 35
        Me.Label5.Tag = "<LS:420#>"
        Me.Label5.Text = "Množství MJ :"
        '
        'lblMena_Cizi6
        '
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi6.Appearance = Appearance8
        Me.lblMena_Cizi6.AutoTranslate = True
        Me.lblMena_Cizi6.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi6.Location = New System.Drawing.Point(259, 214)
        Me.lblMena_Cizi6.Name = "lblMena_Cizi6"
        Me.lblMena_Cizi6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi6.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi6.TabIndex = 354
        Me.lblMena_Cizi6.Text = "---"
        '
        'lblMena_Cizi2
        '
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi2.Appearance = Appearance9
        Me.lblMena_Cizi2.AutoTranslate = True
        Me.lblMena_Cizi2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi2.Location = New System.Drawing.Point(259, 81)
        Me.lblMena_Cizi2.Name = "lblMena_Cizi2"
        Me.lblMena_Cizi2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi2.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi2.TabIndex = 50
        Me.lblMena_Cizi2.Text = "---"
        '
        'lblMena_3
        '
        Appearance10.TextHAlignAsString = "Left"
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblMena_3.Appearance = Appearance10
        Me.lblMena_3.AutoTranslate = True
        Me.lblMena_3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_3.Location = New System.Drawing.Point(513, 123)
        Me.lblMena_3.Name = "lblMena_3"
        Me.lblMena_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_3.Size = New System.Drawing.Size(36, 20)
        Me.lblMena_3.TabIndex = 63
        Me.lblMena_3.Text = "---"
        '
        'UltraLabel3
        '
        Appearance11.TextHAlignAsString = "Left"
        Me.UltraLabel3.Appearance = Appearance11
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(334, 191)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(28, 18)
        Me.UltraLabel3.TabIndex = 503
        Me.UltraLabel3.Text = "%"
        '
        'nm_Sleva_Castka
        '
        Me.nm_Sleva_Castka.AcceptNegative = False
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.nm_Sleva_Castka.Appearance = Appearance12
        Me.nm_Sleva_Castka.AutoRound = False
        Me.nm_Sleva_Castka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Sleva_Castka.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.nm_Sleva_Castka.Enabled = False
        Me.nm_Sleva_Castka.FormatString = "## ### ##0.0000"
        Me.nm_Sleva_Castka.IsCurrencyEditor = False
        Me.nm_Sleva_Castka.Location = New System.Drawing.Point(421, 123)
        Me.nm_Sleva_Castka.MaskInput = "n nnn nnn.nn"
        Me.nm_Sleva_Castka.Name = "nm_Sleva_Castka"
        Me.nm_Sleva_Castka.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Sleva_Castka.PromptChar = Global.Microsoft.VisualBasic.Chr(32)
        Me.nm_Sleva_Castka.ReadOnly = True
        Me.nm_Sleva_Castka.Size = New System.Drawing.Size(89, 19)
        Me.nm_Sleva_Castka.TabIndex = 64
        Me.nm_Sleva_Castka.TabStop = False
        Me.nm_Sleva_Castka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Cena_PoSleve_SDPH_Cizi
        '
        Me.nm_Cena_PoSleve_SDPH_Cizi.AcceptNegative = False
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_PoSleve_SDPH_Cizi.Appearance = Appearance13
        Me.nm_Cena_PoSleve_SDPH_Cizi.AutoRound = False
        Me.nm_Cena_PoSleve_SDPH_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_PoSleve_SDPH_Cizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.nm_Cena_PoSleve_SDPH_Cizi.FormatString = "## ### ##0.0000"
        Me.nm_Cena_PoSleve_SDPH_Cizi.IsCurrencyEditor = False
        Me.nm_Cena_PoSleve_SDPH_Cizi.Location = New System.Drawing.Point(175, 212)
        Me.nm_Cena_PoSleve_SDPH_Cizi.MaskInput = "nnnnnnn.nnnn"
        Me.nm_Cena_PoSleve_SDPH_Cizi.Name = "nm_Cena_PoSleve_SDPH_Cizi"
        Me.nm_Cena_PoSleve_SDPH_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Cena_PoSleve_SDPH_Cizi.PromptChar = Global.Microsoft.VisualBasic.Chr(32)
        Me.nm_Cena_PoSleve_SDPH_Cizi.ReadOnly = True
        Me.nm_Cena_PoSleve_SDPH_Cizi.Size = New System.Drawing.Size(82, 19)
        Me.nm_Cena_PoSleve_SDPH_Cizi.TabIndex = 12
        Me.nm_Cena_PoSleve_SDPH_Cizi.TabStop = False
        Me.nm_Cena_PoSleve_SDPH_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena_Cizi1
        '
        Appearance14.TextHAlignAsString = "Left"
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi1.Appearance = Appearance14
        Me.lblMena_Cizi1.AutoTranslate = True
        Me.lblMena_Cizi1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi1.Location = New System.Drawing.Point(259, 59)
        Me.lblMena_Cizi1.Name = "lblMena_Cizi1"
        Me.lblMena_Cizi1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi1.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi1.TabIndex = 48
        Me.lblMena_Cizi1.Text = "---"
        '
        'Label4
        '
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = Appearance15
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(17, 212)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(156, 20)
        Me.Label4.TabIndex = 353
        Me.Label4.Tag = "<LS:428#>"
        Me.Label4.Text = "Celkem po slevě (s DPH) :"
        '
        'nmDPHProcenta
        '
        Me.nmDPHProcenta.AcceptNegative = False
        Me.nmDPHProcenta.AutoRound = False
        Me.nmDPHProcenta.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmDPHProcenta.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.nmDPHProcenta.FormatString = "## ### ##0.00"
        Me.nmDPHProcenta.IsCurrencyEditor = False
        Me.nmDPHProcenta.Location = New System.Drawing.Point(259, 190)
        Me.nmDPHProcenta.MaskInput = "-nn.nn"
        Me.nmDPHProcenta.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nmDPHProcenta.MinValue = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nmDPHProcenta.Name = "nmDPHProcenta"
        Me.nmDPHProcenta.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmDPHProcenta.PromptChar = Global.Microsoft.VisualBasic.Chr(32)
        Me.nmDPHProcenta.Size = New System.Drawing.Size(69, 19)
        Me.nmDPHProcenta.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmDPHProcenta.TabIndex = 504
        Me.nmDPHProcenta.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.nmDPHProcenta.TabStop = False
        '
        'lblMena_1
        '
        Appearance16.TextHAlignAsString = "Left"
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblMena_1.Appearance = Appearance16
        Me.lblMena_1.AutoTranslate = True
        Me.lblMena_1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_1.Location = New System.Drawing.Point(513, 59)
        Me.lblMena_1.Name = "lblMena_1"
        Me.lblMena_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_1.Size = New System.Drawing.Size(36, 18)
        Me.lblMena_1.TabIndex = 58
        Me.lblMena_1.Text = "---"
        '
        'Label3
        '
        Appearance17.TextHAlignAsString = "Left"
        Appearance17.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance17
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(259, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(38, 18)
        Me.Label3.TabIndex = 51
        Me.Label3.Text = "%"
        '
        'nm_Cena_PoSleve
        '
        Me.nm_Cena_PoSleve.AcceptNegative = False
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_PoSleve.Appearance = Appearance18
        Me.nm_Cena_PoSleve.AutoRound = False
        Me.nm_Cena_PoSleve.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_PoSleve.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.nm_Cena_PoSleve.Enabled = False
        Me.nm_Cena_PoSleve.FormatString = "## ### ##0.0000"
        Me.nm_Cena_PoSleve.IsCurrencyEditor = False
        Me.nm_Cena_PoSleve.Location = New System.Drawing.Point(421, 168)
        Me.nm_Cena_PoSleve.MaskInput = "n nnn nnn.nn"
        Me.nm_Cena_PoSleve.Name = "nm_Cena_PoSleve"
        Me.nm_Cena_PoSleve.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Cena_PoSleve.PromptChar = Global.Microsoft.VisualBasic.Chr(32)
        Me.nm_Cena_PoSleve.ReadOnly = True
        Me.nm_Cena_PoSleve.Size = New System.Drawing.Size(89, 19)
        Me.nm_Cena_PoSleve.TabIndex = 67
        Me.nm_Cena_PoSleve.TabStop = False
        Me.nm_Cena_PoSleve.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance19.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance19
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(17, 237)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(156, 20)
        Me.UltraLabel1.TabIndex = 372
        Me.UltraLabel1.Tag = "<LS:429#>"
        Me.UltraLabel1.Text = "Poznámka :"
        '
        'lblMena_4
        '
        Appearance20.TextHAlignAsString = "Left"
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblMena_4.Appearance = Appearance20
        Me.lblMena_4.AutoTranslate = True
        Me.lblMena_4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_4.Location = New System.Drawing.Point(513, 145)
        Me.lblMena_4.Name = "lblMena_4"
        Me.lblMena_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_4.Size = New System.Drawing.Size(36, 20)
        Me.lblMena_4.TabIndex = 360
        Me.lblMena_4.Text = "---"
        '
        'lblCenaPoSleve
        '
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblCenaPoSleve.Appearance = Appearance21
        Me.lblCenaPoSleve.AutoTranslate = True
        Me.lblCenaPoSleve.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaPoSleve.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaPoSleve.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaPoSleve.Location = New System.Drawing.Point(17, 168)
        Me.lblCenaPoSleve.Name = "lblCenaPoSleve"
        Me.lblCenaPoSleve.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaPoSleve.Size = New System.Drawing.Size(156, 20)
        Me.lblCenaPoSleve.TabIndex = 45
        Me.lblCenaPoSleve.Tag = "<LS:426#>"
        Me.lblCenaPoSleve.Text = "Celkem po slevě :"
        '
        'nm_Cena_PoSleve_SDPH
        '
        Me.nm_Cena_PoSleve_SDPH.AcceptNegative = False
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_PoSleve_SDPH.Appearance = Appearance22
        Me.nm_Cena_PoSleve_SDPH.AutoRound = False
        Me.nm_Cena_PoSleve_SDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_PoSleve_SDPH.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.nm_Cena_PoSleve_SDPH.Enabled = False
        Me.nm_Cena_PoSleve_SDPH.FormatString = "## ### ##0.0000"
        Me.nm_Cena_PoSleve_SDPH.IsCurrencyEditor = False
        Me.nm_Cena_PoSleve_SDPH.Location = New System.Drawing.Point(421, 212)
        Me.nm_Cena_PoSleve_SDPH.MaskInput = "n nnn nnn.nn"
        Me.nm_Cena_PoSleve_SDPH.Name = "nm_Cena_PoSleve_SDPH"
        Me.nm_Cena_PoSleve_SDPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Cena_PoSleve_SDPH.PromptChar = Global.Microsoft.VisualBasic.Chr(32)
        Me.nm_Cena_PoSleve_SDPH.ReadOnly = True
        Me.nm_Cena_PoSleve_SDPH.Size = New System.Drawing.Size(89, 19)
        Me.nm_Cena_PoSleve_SDPH.TabIndex = 356
        Me.nm_Cena_PoSleve_SDPH.TabStop = False
        Me.nm_Cena_PoSleve_SDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtPoznamka
        '
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.TxtPoznamka.Appearance = Appearance23
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(175, 235)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(335, 46)
        Me.TxtPoznamka.TabIndex = 15
        Me.TxtPoznamka.TabStop = False
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena_5
        '
        Appearance24.TextHAlignAsString = "Left"
        Appearance24.TextVAlignAsString = "Middle"
        Me.lblMena_5.Appearance = Appearance24
        Me.lblMena_5.AutoTranslate = True
        Me.lblMena_5.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_5.Location = New System.Drawing.Point(513, 168)
        Me.lblMena_5.Name = "lblMena_5"
        Me.lblMena_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_5.Size = New System.Drawing.Size(36, 20)
        Me.lblMena_5.TabIndex = 66
        Me.lblMena_5.Text = "---"
        '
        'lblMena_Cizi3
        '
        Appearance25.TextHAlignAsString = "Left"
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi3.Appearance = Appearance25
        Me.lblMena_Cizi3.AutoTranslate = True
        Me.lblMena_Cizi3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi3.Location = New System.Drawing.Point(259, 125)
        Me.lblMena_Cizi3.Name = "lblMena_Cizi3"
        Me.lblMena_Cizi3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi3.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi3.TabIndex = 52
        Me.lblMena_Cizi3.Text = "---"
        '
        'nm_Cena_Celkem
        '
        Me.nm_Cena_Celkem.AcceptNegative = False
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_Celkem.Appearance = Appearance26
        Me.nm_Cena_Celkem.AutoRound = False
        Me.nm_Cena_Celkem.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_Celkem.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.nm_Cena_Celkem.Enabled = False
        Me.nm_Cena_Celkem.FormatString = "## ### ##0.0000"
        Me.nm_Cena_Celkem.IsCurrencyEditor = False
        Me.nm_Cena_Celkem.Location = New System.Drawing.Point(421, 79)
        Me.nm_Cena_Celkem.MaskInput = "n nnn nnn.nn"
        Me.nm_Cena_Celkem.Name = "nm_Cena_Celkem"
        Me.nm_Cena_Celkem.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Cena_Celkem.PromptChar = Global.Microsoft.VisualBasic.Chr(32)
        Me.nm_Cena_Celkem.ReadOnly = True
        Me.nm_Cena_Celkem.Size = New System.Drawing.Size(89, 19)
        Me.nm_Cena_Celkem.TabIndex = 61
        Me.nm_Cena_Celkem.TabStop = False
        Me.nm_Cena_Celkem.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblMnozstviInfo
        '
        Appearance27.TextHAlignAsString = "Left"
        Appearance27.TextVAlignAsString = "Middle"
        Me.LblMnozstviInfo.Appearance = Appearance27
        Me.LblMnozstviInfo.AutoTranslate = True
        Me.LblMnozstviInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMnozstviInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblMnozstviInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMnozstviInfo.Location = New System.Drawing.Point(342, 35)
        Me.LblMnozstviInfo.Name = "LblMnozstviInfo"
        Me.LblMnozstviInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblMnozstviInfo.Size = New System.Drawing.Size(52, 20)
        Me.LblMnozstviInfo.TabIndex = 368
        '
        'nm_Cena_MJ_PoSleve
        '
        Me.nm_Cena_MJ_PoSleve.AcceptNegative = False
        Appearance28.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_MJ_PoSleve.Appearance = Appearance28
        Me.nm_Cena_MJ_PoSleve.AutoRound = False
        Me.nm_Cena_MJ_PoSleve.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_MJ_PoSleve.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.nm_Cena_MJ_PoSleve.Enabled = False
        Me.nm_Cena_MJ_PoSleve.FormatString = "## ### ##0.0000"
        Me.nm_Cena_MJ_PoSleve.IsCurrencyEditor = False
        Me.nm_Cena_MJ_PoSleve.Location = New System.Drawing.Point(421, 145)
        Me.nm_Cena_MJ_PoSleve.MaskInput = "n nnn nnn.nn"
        Me.nm_Cena_MJ_PoSleve.Name = "nm_Cena_MJ_PoSleve"
        Me.nm_Cena_MJ_PoSleve.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Cena_MJ_PoSleve.PromptChar = Global.Microsoft.VisualBasic.Chr(32)
        Me.nm_Cena_MJ_PoSleve.ReadOnly = True
        Me.nm_Cena_MJ_PoSleve.Size = New System.Drawing.Size(89, 19)
        Me.nm_Cena_MJ_PoSleve.TabIndex = 361
        Me.nm_Cena_MJ_PoSleve.TabStop = False
        Me.nm_Cena_MJ_PoSleve.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblSlevaProc
        '
        Appearance29.TextHAlignAsString = "Right"
        Appearance29.TextVAlignAsString = "Middle"
        Me.lblSlevaProc.Appearance = Appearance29
        Me.lblSlevaProc.AutoTranslate = True
        Me.lblSlevaProc.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaProc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaProc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSlevaProc.Location = New System.Drawing.Point(17, 101)
        Me.lblSlevaProc.Name = "lblSlevaProc"
        Me.lblSlevaProc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaProc.Size = New System.Drawing.Size(156, 20)
        Me.lblSlevaProc.TabIndex = 43
        Me.lblSlevaProc.Tag = ""
        Me.lblSlevaProc.Text = "Sleva/přirážka - % :"
        '
        'lblMena_6
        '
        Appearance30.TextHAlignAsString = "Left"
        Appearance30.TextVAlignAsString = "Middle"
        Me.lblMena_6.Appearance = Appearance30
        Me.lblMena_6.AutoTranslate = True
        Me.lblMena_6.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_6.Location = New System.Drawing.Point(513, 212)
        Me.lblMena_6.Name = "lblMena_6"
        Me.lblMena_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_6.Size = New System.Drawing.Size(36, 20)
        Me.lblMena_6.TabIndex = 355
        Me.lblMena_6.Text = "---"
        '
        'optMinusem
        '
        Me.optMinusem.AutoTranslate = True
        Me.optMinusem.BackColor = System.Drawing.Color.Transparent
        Me.optMinusem.Location = New System.Drawing.Point(299, 287)
        Me.optMinusem.Name = "optMinusem"
        Me.optMinusem.Size = New System.Drawing.Size(143, 22)
        Me.optMinusem.TabIndex = 21
        Me.optMinusem.Tag = "<LS:431#>"
        Me.optMinusem.Text = "Zavést mínusem"
        Me.optMinusem.UseVisualStyleBackColor = False
        '
        'cboSazbaDPH
        '
        Appearance31.BorderColor = System.Drawing.Color.Silver
        Me.cboSazbaDPH.Appearance = Appearance31
        Me.cboSazbaDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboSazbaDPH.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.cboSazbaDPH.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboSazbaDPH.Location = New System.Drawing.Point(175, 190)
        Me.cboSazbaDPH.Name = "cboSazbaDPH"
        Me.cboSazbaDPH.Size = New System.Drawing.Size(82, 19)
        Me.cboSazbaDPH.TabIndex = 10
        Me.cboSazbaDPH.TabStop = False
        Me.cboSazbaDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena_Cizi5
        '
        Appearance32.TextHAlignAsString = "Left"
        Appearance32.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi5.Appearance = Appearance32
        Me.lblMena_Cizi5.AutoTranslate = True
        Me.lblMena_Cizi5.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi5.Location = New System.Drawing.Point(259, 170)
        Me.lblMena_Cizi5.Name = "lblMena_Cizi5"
        Me.lblMena_Cizi5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi5.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi5.TabIndex = 53
        Me.lblMena_Cizi5.Text = "---"
        '
        'lblMena_2
        '
        Appearance33.TextHAlignAsString = "Left"
        Appearance33.TextVAlignAsString = "Middle"
        Me.lblMena_2.Appearance = Appearance33
        Me.lblMena_2.AutoTranslate = True
        Me.lblMena_2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_2.Location = New System.Drawing.Point(513, 81)
        Me.lblMena_2.Name = "lblMena_2"
        Me.lblMena_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_2.Size = New System.Drawing.Size(36, 18)
        Me.lblMena_2.TabIndex = 60
        Me.lblMena_2.Text = "---"
        '
        'Label9
        '
        Appearance34.TextHAlignAsString = "Right"
        Appearance34.TextVAlignAsString = "Middle"
        Me.Label9.Appearance = Appearance34
        Me.Label9.AutoTranslate = True
        Me.Label9.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(17, 145)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(156, 20)
        Me.Label9.TabIndex = 358
        Me.Label9.Tag = "<LS:425#>"
        Me.Label9.Text = "Za MJ po slevě :"
        '
        'nm_Sleva_Castka_Cizi
        '
        Me.nm_Sleva_Castka_Cizi.AcceptNegative = False
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Me.nm_Sleva_Castka_Cizi.Appearance = Appearance35
        Me.nm_Sleva_Castka_Cizi.AutoRound = False
        Me.nm_Sleva_Castka_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Sleva_Castka_Cizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.nm_Sleva_Castka_Cizi.FormatString = "## ### ##0.0000"
        Me.nm_Sleva_Castka_Cizi.IsCurrencyEditor = False
        Me.nm_Sleva_Castka_Cizi.Location = New System.Drawing.Point(175, 123)
        Me.nm_Sleva_Castka_Cizi.MaskInput = "nnnnnnn.nnnn"
        Me.nm_Sleva_Castka_Cizi.Name = "nm_Sleva_Castka_Cizi"
        Me.nm_Sleva_Castka_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Sleva_Castka_Cizi.PromptChar = Global.Microsoft.VisualBasic.Chr(32)
        Me.nm_Sleva_Castka_Cizi.ReadOnly = True
        Me.nm_Sleva_Castka_Cizi.Size = New System.Drawing.Size(82, 19)
        Me.nm_Sleva_Castka_Cizi.TabIndex = 4
        Me.nm_Sleva_Castka_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label1
        '
        Appearance36.TextHAlignAsString = "Right"
        Appearance36.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance36
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(17, 190)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(156, 20)
        Me.Label1.TabIndex = 351
        Me.Label1.Tag = "<LS:427#>"
        Me.Label1.Text = "Sazba DPH :"
        '
        'nm_Cena_MJ_Cizi
        '
        Me.nm_Cena_MJ_Cizi.AcceptNegative = False
        Appearance37.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_MJ_Cizi.Appearance = Appearance37
        Me.nm_Cena_MJ_Cizi.AutoRound = False
        Me.nm_Cena_MJ_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_MJ_Cizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.nm_Cena_MJ_Cizi.FormatString = "## ### ##0.0000"
        Me.nm_Cena_MJ_Cizi.IsCurrencyEditor = False
        Me.nm_Cena_MJ_Cizi.Location = New System.Drawing.Point(175, 57)
        Me.nm_Cena_MJ_Cizi.MaskInput = "nnnnnnn.nnnn"
        Me.nm_Cena_MJ_Cizi.Name = "nm_Cena_MJ_Cizi"
        Me.nm_Cena_MJ_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Cena_MJ_Cizi.PromptChar = Global.Microsoft.VisualBasic.Chr(32)
        Me.nm_Cena_MJ_Cizi.Size = New System.Drawing.Size(82, 19)
        Me.nm_Cena_MJ_Cizi.TabIndex = 1
        Me.nm_Cena_MJ_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblKurz_1
        '
        Appearance38.TextHAlignAsString = "Center"
        Appearance38.TextVAlignAsString = "Middle"
        Me.LblKurz_1.Appearance = Appearance38
        Me.LblKurz_1.AutoTranslate = True
        Me.LblKurz_1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKurz_1.Location = New System.Drawing.Point(421, 33)
        Me.LblKurz_1.Name = "LblKurz_1"
        Me.LblKurz_1.Size = New System.Drawing.Size(120, 18)
        Me.LblKurz_1.TabIndex = 104
        Me.LblKurz_1.Text = "0.0"
        '
        'nm_Cena_MJ
        '
        Me.nm_Cena_MJ.AcceptNegative = False
        Appearance39.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_MJ.Appearance = Appearance39
        Me.nm_Cena_MJ.AutoRound = False
        Me.nm_Cena_MJ.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_MJ.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.nm_Cena_MJ.Enabled = False
        Me.nm_Cena_MJ.FormatString = "## ### ##0.0000"
        Me.nm_Cena_MJ.IsCurrencyEditor = False
        Me.nm_Cena_MJ.Location = New System.Drawing.Point(421, 57)
        Me.nm_Cena_MJ.MaskInput = "n nnn nnn.nn"
        Me.nm_Cena_MJ.Name = "nm_Cena_MJ"
        Me.nm_Cena_MJ.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Cena_MJ.PromptChar = Global.Microsoft.VisualBasic.Chr(32)
        Me.nm_Cena_MJ.ReadOnly = True
        Me.nm_Cena_MJ.Size = New System.Drawing.Size(89, 19)
        Me.nm_Cena_MJ.TabIndex = 57
        Me.nm_Cena_MJ.TabStop = False
        Me.nm_Cena_MJ.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblCenaCelkem
        '
        Appearance40.TextHAlignAsString = "Right"
        Appearance40.TextVAlignAsString = "Middle"
        Me.lblCenaCelkem.Appearance = Appearance40
        Me.lblCenaCelkem.AutoTranslate = True
        Me.lblCenaCelkem.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaCelkem.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaCelkem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaCelkem.Location = New System.Drawing.Point(17, 79)
        Me.lblCenaCelkem.Name = "lblCenaCelkem"
        Me.lblCenaCelkem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaCelkem.Size = New System.Drawing.Size(156, 20)
        Me.lblCenaCelkem.TabIndex = 39
        Me.lblCenaCelkem.Tag = "<LS:422#>"
        Me.lblCenaCelkem.Text = "Cena celkem :"
        '
        'lblMena_Cizi4
        '
        Appearance41.TextHAlignAsString = "Left"
        Appearance41.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi4.Appearance = Appearance41
        Me.lblMena_Cizi4.AutoTranslate = True
        Me.lblMena_Cizi4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi4.Location = New System.Drawing.Point(259, 147)
        Me.lblMena_Cizi4.Name = "lblMena_Cizi4"
        Me.lblMena_Cizi4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi4.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi4.TabIndex = 359
        Me.lblMena_Cizi4.Text = "---"
        '
        'optPlusem
        '
        Me.optPlusem.AutoTranslate = True
        Me.optPlusem.BackColor = System.Drawing.Color.Transparent
        Me.optPlusem.Checked = True
        Me.optPlusem.Location = New System.Drawing.Point(174, 287)
        Me.optPlusem.Name = "optPlusem"
        Me.optPlusem.Size = New System.Drawing.Size(112, 22)
        Me.optPlusem.TabIndex = 20
        Me.optPlusem.TabStop = True
        Me.optPlusem.Tag = "<LS:430#>"
        Me.optPlusem.Text = "Zavést plusem"
        Me.optPlusem.UseVisualStyleBackColor = False
        '
        'nmeMnozstvi
        '
        Me.nmeMnozstvi.AcceptNegative = False
        Appearance42.BorderColor = System.Drawing.Color.Silver
        Me.nmeMnozstvi.Appearance = Appearance42
        Me.nmeMnozstvi.AutoRound = False
        Me.nmeMnozstvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeMnozstvi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.nmeMnozstvi.FormatString = "#0"
        Me.nmeMnozstvi.IsCurrencyEditor = False
        Me.nmeMnozstvi.Location = New System.Drawing.Point(175, 35)
        Me.nmeMnozstvi.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeMnozstvi.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeMnozstvi.MaskInput = "-nnnnnn"
        Me.nmeMnozstvi.Name = "nmeMnozstvi"
        Me.nmeMnozstvi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmeMnozstvi.PromptChar = Global.Microsoft.VisualBasic.Chr(32)
        Me.nmeMnozstvi.ReadOnly = True
        Me.nmeMnozstvi.Size = New System.Drawing.Size(82, 19)
        Me.nmeMnozstvi.TabIndex = 0
        Me.nmeMnozstvi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.nmeMnozstvi.Value = 1.0R
        '
        'nm_Cena_PoSleve_Cizi
        '
        Me.nm_Cena_PoSleve_Cizi.AcceptNegative = False
        Appearance43.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_PoSleve_Cizi.Appearance = Appearance43
        Me.nm_Cena_PoSleve_Cizi.AutoRound = False
        Me.nm_Cena_PoSleve_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_PoSleve_Cizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.nm_Cena_PoSleve_Cizi.FormatString = "## ### ##0.0000"
        Me.nm_Cena_PoSleve_Cizi.IsCurrencyEditor = False
        Me.nm_Cena_PoSleve_Cizi.Location = New System.Drawing.Point(175, 168)
        Me.nm_Cena_PoSleve_Cizi.MaskInput = "nnnnnnn.nnnn"
        Me.nm_Cena_PoSleve_Cizi.Name = "nm_Cena_PoSleve_Cizi"
        Me.nm_Cena_PoSleve_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Cena_PoSleve_Cizi.PromptChar = Global.Microsoft.VisualBasic.Chr(32)
        Me.nm_Cena_PoSleve_Cizi.ReadOnly = True
        Me.nm_Cena_PoSleve_Cizi.Size = New System.Drawing.Size(82, 19)
        Me.nm_Cena_PoSleve_Cizi.TabIndex = 9
        Me.nm_Cena_PoSleve_Cizi.TabStop = False
        Me.nm_Cena_PoSleve_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Cena_Celkem_Cizi
        '
        Me.nm_Cena_Celkem_Cizi.AcceptNegative = False
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_Celkem_Cizi.Appearance = Appearance44
        Me.nm_Cena_Celkem_Cizi.AutoRound = False
        Me.nm_Cena_Celkem_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_Celkem_Cizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.nm_Cena_Celkem_Cizi.FormatString = "## ### ##0.0000"
        Me.nm_Cena_Celkem_Cizi.IsCurrencyEditor = False
        Me.nm_Cena_Celkem_Cizi.Location = New System.Drawing.Point(175, 79)
        Me.nm_Cena_Celkem_Cizi.MaskInput = "nnnnnnn.nnnn"
        Me.nm_Cena_Celkem_Cizi.Name = "nm_Cena_Celkem_Cizi"
        Me.nm_Cena_Celkem_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Cena_Celkem_Cizi.PromptChar = Global.Microsoft.VisualBasic.Chr(32)
        Me.nm_Cena_Celkem_Cizi.Size = New System.Drawing.Size(82, 19)
        Me.nm_Cena_Celkem_Cizi.TabIndex = 2
        Me.nm_Cena_Celkem_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Cena_MJ_PoSleve_Cizi
        '
        Me.nm_Cena_MJ_PoSleve_Cizi.AcceptNegative = False
        Appearance45.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_MJ_PoSleve_Cizi.Appearance = Appearance45
        Me.nm_Cena_MJ_PoSleve_Cizi.AutoRound = False
        Me.nm_Cena_MJ_PoSleve_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_MJ_PoSleve_Cizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.nm_Cena_MJ_PoSleve_Cizi.FormatString = "## ### ##0.0000"
        Me.nm_Cena_MJ_PoSleve_Cizi.IsCurrencyEditor = False
        Me.nm_Cena_MJ_PoSleve_Cizi.Location = New System.Drawing.Point(175, 145)
        Me.nm_Cena_MJ_PoSleve_Cizi.MaskInput = "nnnnnnn.nnnn"
        Me.nm_Cena_MJ_PoSleve_Cizi.Name = "nm_Cena_MJ_PoSleve_Cizi"
        Me.nm_Cena_MJ_PoSleve_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Cena_MJ_PoSleve_Cizi.PromptChar = Global.Microsoft.VisualBasic.Chr(32)
        Me.nm_Cena_MJ_PoSleve_Cizi.ReadOnly = True
        Me.nm_Cena_MJ_PoSleve_Cizi.Size = New System.Drawing.Size(82, 19)
        Me.nm_Cena_MJ_PoSleve_Cizi.TabIndex = 8
        Me.nm_Cena_MJ_PoSleve_Cizi.TabStop = False
        Me.nm_Cena_MJ_PoSleve_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblCenaMJ
        '
        Appearance46.TextHAlignAsString = "Right"
        Appearance46.TextVAlignAsString = "Middle"
        Me.lblCenaMJ.Appearance = Appearance46
        Me.lblCenaMJ.AutoTranslate = True
        Me.lblCenaMJ.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaMJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaMJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaMJ.Location = New System.Drawing.Point(79, 57)
        Me.lblCenaMJ.Name = "lblCenaMJ"
        Me.lblCenaMJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaMJ.Size = New System.Drawing.Size(94, 20)
        Me.lblCenaMJ.TabIndex = 37
        Me.lblCenaMJ.Tag = "<LS:421#>"
        Me.lblCenaMJ.Text = "Cena za MJ :"
        '
        'lblSlevaCastka
        '
        Appearance47.TextHAlignAsString = "Right"
        Appearance47.TextVAlignAsString = "Middle"
        Me.lblSlevaCastka.Appearance = Appearance47
        Me.lblSlevaCastka.AutoTranslate = True
        Me.lblSlevaCastka.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaCastka.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaCastka.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSlevaCastka.Location = New System.Drawing.Point(17, 123)
        Me.lblSlevaCastka.Name = "lblSlevaCastka"
        Me.lblSlevaCastka.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaCastka.Size = New System.Drawing.Size(156, 20)
        Me.lblSlevaCastka.TabIndex = 41
        Me.lblSlevaCastka.Tag = "<LS:424#>"
        Me.lblSlevaCastka.Text = "Sleva - částka :"
        '
        'cboMJednotky
        '
        Appearance48.BorderColor = System.Drawing.Color.Silver
        Me.cboMJednotky.Appearance = Appearance48
        Me.cboMJednotky.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        EditorButton1.Key = "Get"
        EditorButton1.Text = "..."
        Me.cboMJednotky.ButtonsRight.Add(EditorButton1)
        Me.cboMJednotky.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.cboMJednotky.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboMJednotky.Location = New System.Drawing.Point(259, 35)
        Me.cboMJednotky.Name = "cboMJednotky"
        Me.cboMJednotky.Size = New System.Drawing.Size(77, 19)
        Me.cboMJednotky.TabIndex = 102
        Me.cboMJednotky.TabStop = False
        Me.cboMJednotky.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Sleva_Procenta
        '
        Me.nm_Sleva_Procenta.AcceptNegative = False
        Appearance49.BorderColor = System.Drawing.Color.Silver
        Me.nm_Sleva_Procenta.Appearance = Appearance49
        Me.nm_Sleva_Procenta.AutoRound = False
        Me.nm_Sleva_Procenta.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Sleva_Procenta.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.nm_Sleva_Procenta.FormatString = "## ### ##0.00"
        Me.nm_Sleva_Procenta.IsCurrencyEditor = False
        Me.nm_Sleva_Procenta.Location = New System.Drawing.Point(175, 101)
        Me.nm_Sleva_Procenta.MaskInput = "-nnnnnnn.nn"
        Me.nm_Sleva_Procenta.Name = "nm_Sleva_Procenta"
        Me.nm_Sleva_Procenta.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Sleva_Procenta.PromptChar = Global.Microsoft.VisualBasic.Chr(32)
        Me.nm_Sleva_Procenta.Size = New System.Drawing.Size(82, 19)
        Me.nm_Sleva_Procenta.TabIndex = 3
        Me.nm_Sleva_Procenta.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.AX_SerialNum1)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.UltraLabel18)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(5, 60)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(329, 358)
        Me.Panel2.TabIndex = 513
        '
        'AX_SerialNum1
        '
        Me.AX_SerialNum1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_SerialNum1.isReadOnly = False
        Me.AX_SerialNum1.Location = New System.Drawing.Point(0, 24)
        Me.AX_SerialNum1.Name = "AX_SerialNum1"
        Me.AX_SerialNum1.Size = New System.Drawing.Size(329, 334)
        Me.AX_SerialNum1.TabIndex = 529
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 23)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(329, 1)
        Me.Panel4.TabIndex = 528
        '
        'UltraLabel18
        '
        Appearance50.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance50.BackColor2 = System.Drawing.Color.LightGray
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance50.Image = My.Resources.Resources.Info_16
        Appearance50.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance50.TextHAlignAsString = "Left"
        Appearance50.TextVAlignAsString = "Middle"
        Me.UltraLabel18.Appearance = Appearance50
        Me.UltraLabel18.AutoTranslate = True
        Me.UltraLabel18.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel18.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Padding = New System.Drawing.Size(5, 0)
        Me.UltraLabel18.Size = New System.Drawing.Size(329, 23)
        Me.UltraLabel18.TabIndex = 526
        Me.UltraLabel18.Text = "Sériová čísla"
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Info
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(899, 22)
        Me.InfoLabel1.TabIndex = 512
        Me.InfoLabel1.UnlockButton = False
        Me.InfoLabel1.Visible = False
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(812, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 2
        Me.BtnStorno.Tag = "<LS:438#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(648, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:436#>"
        Me.BtnOK.Text = "Uložit"
        '
        'CtlProductGroup1
        '
        Me.CtlProductGroup1.BackColor = System.Drawing.Color.Transparent
        Me.CtlProductGroup1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CtlProductGroup1.GetPodprodukt = False
        Me.CtlProductGroup1.GroupCode = "ABC123456"
        Me.CtlProductGroup1.IDDodavatel = -1
        Me.CtlProductGroup1.IDPodprodukt = -1
        Me.CtlProductGroup1.IDSklad = -1
        Me.CtlProductGroup1.IDSkupina = -1
        Me.CtlProductGroup1.isReadOnly = False
        Me.CtlProductGroup1.Location = New System.Drawing.Point(5, 5)
        Me.CtlProductGroup1.MinimumSize = New System.Drawing.Size(0, 55)
        Me.CtlProductGroup1.Name = "CtlProductGroup1"
        Me.CtlProductGroup1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.CtlProductGroup1.Size = New System.Drawing.Size(889, 55)
        Me.CtlProductGroup1.TabIndex = 1
        Me.CtlProductGroup1.ViewAddButton = True
        Me.CtlProductGroup1.ViewEditButton = True
        Me.CtlProductGroup1.ViewFindButton = True
        '
        'UltraLabel2
        '
        Appearance51.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance51.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel2.Appearance = Appearance51
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(899, 1)
        Me.UltraLabel2.TabIndex = 8
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Controls.Add(Me.BtnCleneniDPH)
        Me.Panel1.Controls.Add(Me.BtnRetry)
        Me.Panel1.Controls.Add(Me.BtnPredkontace)
        Me.Panel1.Controls.Add(Me.txtZarukaDo)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 445)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(899, 44)
        Me.Panel1.TabIndex = 511
        '
        'BtnCleneniDPH
        '
        Appearance52.Image = CType(resources.GetObject("Appearance52.Image"), Object)
        Me.BtnCleneniDPH.Appearance = Appearance52
        Me.BtnCleneniDPH.AutoTranslate = True
        Me.BtnCleneniDPH.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.BtnCleneniDPH.Location = New System.Drawing.Point(110, 10)
        Me.BtnCleneniDPH.Name = "BtnCleneniDPH"
        Me.BtnCleneniDPH.ShowOutline = False
        Me.BtnCleneniDPH.Size = New System.Drawing.Size(94, 25)
        Me.BtnCleneniDPH.TabIndex = 370
        Me.BtnCleneniDPH.Tag = "<LS:435#>"
        Me.BtnCleneniDPH.Text = "Členění DPH"
        '
        'BtnRetry
        '
        Me.BtnRetry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRetry.AutoTranslate = True
        Me.BtnRetry.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.BtnRetry.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnRetry.Location = New System.Drawing.Point(726, 10)
        Me.BtnRetry.Name = "BtnRetry"
        Me.BtnRetry.ShowOutline = False
        Me.BtnRetry.Size = New System.Drawing.Size(80, 25)
        Me.BtnRetry.TabIndex = 1
        Me.BtnRetry.Tag = "<LS:437#>"
        Me.BtnRetry.Text = "Uložit + nová"
        '
        'BtnPredkontace
        '
        Appearance53.Image = CType(resources.GetObject("Appearance53.Image"), Object)
        Me.BtnPredkontace.Appearance = Appearance53
        Me.BtnPredkontace.AutoTranslate = True
        Me.BtnPredkontace.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.BtnPredkontace.Location = New System.Drawing.Point(10, 10)
        Me.BtnPredkontace.Name = "BtnPredkontace"
        Me.BtnPredkontace.ShowOutline = False
        Me.BtnPredkontace.Size = New System.Drawing.Size(94, 25)
        Me.BtnPredkontace.TabIndex = 353
        Me.BtnPredkontace.Tag = "<LS:434#>"
        Me.BtnPredkontace.Text = "Předkontace"
        '
        'txtZarukaDo
        '
        Appearance54.TextHAlignAsString = "Center"
        Me.txtZarukaDo.Appearance = Appearance54
        Me.txtZarukaDo.AutoSize = False
        Me.txtZarukaDo.AutoTranslate = True
        Me.txtZarukaDo.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        EditorButton2.Key = "Set"
        EditorButton2.Text = "..."
        Me.txtZarukaDo.ButtonsRight.Add(EditorButton2)
        Me.txtZarukaDo.Enabled = False
        Me.txtZarukaDo.Location = New System.Drawing.Point(276, 14)
        Me.txtZarukaDo.Name = "txtZarukaDo"
        Me.txtZarukaDo.ReadOnly = True
        Me.txtZarukaDo.Size = New System.Drawing.Size(112, 18)
        Me.txtZarukaDo.TabIndex = 505
        Me.txtZarukaDo.Text = "12.12.2004"
        '
        'Label7
        '
        Appearance55.TextHAlignAsString = "Right"
        Me.Label7.Appearance = Appearance55
        Me.Label7.AutoTranslate = True
        Me.Label7.Location = New System.Drawing.Point(212, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 18)
        Me.Label7.TabIndex = 111
        Me.Label7.Tag = "<LS:432#>"
        Me.Label7.Text = "Záruka do :"
        '
        'Polozka_Zbozi_Fill_Panel
        '
        Me.Polozka_Zbozi_Fill_Panel.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Polozka_Zbozi_Fill_Panel.Controls.Add(Me.UltraGroupBox1)
        Me.Polozka_Zbozi_Fill_Panel.Controls.Add(Me.Panel2)
        Me.Polozka_Zbozi_Fill_Panel.Controls.Add(Me.CtlProductGroup1)
        Me.Polozka_Zbozi_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Polozka_Zbozi_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Polozka_Zbozi_Fill_Panel.Location = New System.Drawing.Point(0, 22)
        Me.Polozka_Zbozi_Fill_Panel.Name = "Polozka_Zbozi_Fill_Panel"
        Me.Polozka_Zbozi_Fill_Panel.Padding = New System.Windows.Forms.Padding(5)
        Me.Polozka_Zbozi_Fill_Panel.Size = New System.Drawing.Size(899, 423)
        Me.Polozka_Zbozi_Fill_Panel.TabIndex = 510
        '
        'Polozka_ZboziSN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(899, 489)
        Me.Controls.Add(Me.Polozka_Zbozi_Fill_Panel)
        Me.Controls.Add(Me.InfoLabel1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Polozka_ZboziSN"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Polozka_ZboziSN"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.nmPriplatky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmPriplatkyCizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Sleva_Castka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_PoSleve_SDPH_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmDPHProcenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_PoSleve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_PoSleve_SDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_Celkem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_MJ_PoSleve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSazbaDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Sleva_Castka_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_MJ_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_MJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeMnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_PoSleve_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_Celkem_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_MJ_PoSleve_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMJednotky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Sleva_Procenta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.txtZarukaDo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Polozka_Zbozi_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
