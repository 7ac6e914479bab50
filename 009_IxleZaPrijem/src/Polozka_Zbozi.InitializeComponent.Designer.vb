Partial Class Polozka_Zbozi
    Inherits Ixleza.Controls.IForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Set")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1Cizi As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Polozka_Zbozi))
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.txtZarukaDo = New Ixleza.Controls.ITextEditor
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.lblMena_Cizi2 = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.Label7 = New Ixleza.Controls.ILabel
        Me.lblMena_Cizi1 = New Ixleza.Controls.ILabel
        Me.nmDPHProcenta = New Ixleza.Controls.INumericEditor
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.lblCenaPoSleve = New Ixleza.Controls.ILabel
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.lblMena_Cizi3 = New Ixleza.Controls.ILabel
        Me.LblMnozstviInfo = New Ixleza.Controls.ILabel
        Me.lblSlevaProc = New Ixleza.Controls.ILabel
        Me.optMinusem = New Ixleza.Controls.IStandardOption
        Me.lblMena_Cizi5 = New Ixleza.Controls.ILabel
        Me.nm_Sleva_Castka_Cizi = New Ixleza.Controls.INumericEditor
        Me.nm_Cena_MJ_Cizi = New Ixleza.Controls.INumericEditor
        Me.lblCenaCelkem = New Ixleza.Controls.ILabel
        Me.optPlusem = New Ixleza.Controls.IStandardOption
        Me.nm_Cena_PoSleve_Cizi = New Ixleza.Controls.INumericEditor
        Me.lblCenaMJ = New Ixleza.Controls.ILabel
        Me.cboMJednotky = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.nm_Sleva_Procenta = New Ixleza.Controls.INumericEditor
        Me.lblSlevaCastka = New Ixleza.Controls.ILabel
        Me.nm_Cena_MJ_PoSleve_Cizi = New Ixleza.Controls.INumericEditor
        Me.nm_Cena_Celkem_Cizi = New Ixleza.Controls.INumericEditor
        Me.nmeMnozstvi = New Ixleza.Controls.INumericEditor
        Me.lblMena_Cizi4 = New Ixleza.Controls.ILabel
        Me.nm_Cena_MJ = New Ixleza.Controls.INumericEditor
        Me.LblKurz_1 = New Ixleza.Controls.ILabel
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.Label9 = New Ixleza.Controls.ILabel
        Me.lblMena_2 = New Ixleza.Controls.ILabel
        Me.cboSazbaDPH = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lblMena_6 = New Ixleza.Controls.ILabel
        Me.nm_Cena_MJ_PoSleve = New Ixleza.Controls.INumericEditor
        Me.nm_Cena_Celkem = New Ixleza.Controls.INumericEditor
        Me.lblMena_5 = New Ixleza.Controls.ILabel
        Me.nm_Cena_PoSleve_SDPH = New Ixleza.Controls.INumericEditor
        Me.lblMena_4 = New Ixleza.Controls.ILabel
        Me.nm_Cena_PoSleve = New Ixleza.Controls.INumericEditor
        Me.lblMena_1 = New Ixleza.Controls.ILabel
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.nm_Cena_PoSleve_SDPH_Cizi = New Ixleza.Controls.INumericEditor
        Me.nm_Sleva_Castka = New Ixleza.Controls.INumericEditor
        Me.lblMena_3 = New Ixleza.Controls.ILabel
        Me.lblMena_Cizi6 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnRetry = New Ixleza.Controls.IStandardButton
        Me.BtnPredkontace = New Ixleza.Controls.IStandardButton
        Me.BtnCleneniDPH = New Ixleza.Controls.IStandardButton
        Me.Polozka_Zbozi_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraGroupBox1 = New Ixleza.Controls.IGroupBox
        Me.btnSerCisla = New Ixleza.Controls.IStandardButton
        Me.nmPriplatky = New Ixleza.Controls.INumericEditor
        Me.UltraLabel4566 = New Ixleza.Controls.ILabel
        Me.lblMena_7 = New Ixleza.Controls.ILabel
        Me.lblMena_Cizi7 = New Ixleza.Controls.ILabel
        Me.nmPriplatkyCizi = New Ixleza.Controls.INumericEditor
        Me.CtlProductGroup1 = New Core.ctlProductGroup
        Me.CtlMinicrossItem1 = New Core.ctlMinicrossItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.InfoLabel1 = New Core.InfoLabel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnEditMarze = New Ixleza.Controls.IStandardButton
        Me.btnZmenitZarazeni = New Ixleza.Controls.IStandardButton
        Me.lblSortiment = New Ixleza.Controls.ILabel
        Me.lblPodskupina = New Ixleza.Controls.ILabel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.lblSkupina = New Ixleza.Controls.ILabel
        Me.UA1 = New Infragistics.Win.UltraActivityIndicator.UltraActivityIndicator
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.btnMinMaxDodavatel = New Ixleza.Controls.IStandardButton
        Me.lblMJ3 = New Ixleza.Controls.ILabel
        Me.lblMJ2 = New Ixleza.Controls.ILabel
        Me.btnMinMax = New Ixleza.Controls.IStandardButton
        Me.lblMaximum = New Ixleza.Controls.ILabel
        Me.UltraLabel15 = New Ixleza.Controls.ILabel
        Me.lblMinimum = New Ixleza.Controls.ILabel
        Me.UltraLabel12 = New Ixleza.Controls.ILabel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnEditPrice = New Ixleza.Controls.IStandardButton
        Me.UltraLabel18 = New Ixleza.Controls.ILabel
        Me.lblMinCena = New Ixleza.Controls.ILabel
        Me.lblMaxCena = New Ixleza.Controls.ILabel
        Me.lblPokles = New Ixleza.Controls.ILabel
        Me.LblPredchoziCena = New Ixleza.Controls.ILabel
        Me.lblMarze = New Ixleza.Controls.ILabel
        Me.lblMOC = New Ixleza.Controls.ILabel
        Me.UltraLabel17 = New Ixleza.Controls.ILabel
        Me.lblMena_13 = New Ixleza.Controls.ILabel
        Me.lblMena_12 = New Ixleza.Controls.ILabel
        Me.lblMena_11 = New Ixleza.Controls.ILabel
        Me.UltraLabel13 = New Ixleza.Controls.ILabel
        Me.lblMena_10 = New Ixleza.Controls.ILabel
        Me.UltraLabel11 = New Ixleza.Controls.ILabel
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.lblPoklesNarustCaption = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.MenuSplitterV1 = New Ixleza.Controls.MenuSplitterV
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.lblSklad = New Ixleza.Controls.ILabel
        Me.ILabel2 = New Ixleza.Controls.ILabel
        CType(Me.txtZarukaDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmDPHProcenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Sleva_Castka_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_MJ_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_PoSleve_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMJednotky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Sleva_Procenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_MJ_PoSleve_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_Celkem_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeMnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_MJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSazbaDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_MJ_PoSleve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_Celkem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_PoSleve_SDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_PoSleve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_PoSleve_SDPH_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Sleva_Castka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Polozka_Zbozi_Fill_Panel.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.nmPriplatky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmPriplatkyCizi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtZarukaDo
        '
        Appearance1.TextHAlignAsString = "Center"
        Me.txtZarukaDo.Appearance = Appearance1
        Me.txtZarukaDo.AutoSize = False
        Me.txtZarukaDo.AutoTranslate = True
        Me.txtZarukaDo.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        EditorButton1.Key = "Set"
        EditorButton1.Text = "..."
        Me.txtZarukaDo.ButtonsRight.Add(EditorButton1)
        Me.txtZarukaDo.Enabled = False
        Me.txtZarukaDo.Location = New System.Drawing.Point(323, 14)
        Me.txtZarukaDo.Name = "txtZarukaDo"
        Me.txtZarukaDo.ReadOnly = True
        Me.txtZarukaDo.Size = New System.Drawing.Size(112, 18)
        Me.txtZarukaDo.TabIndex = 505
        Me.txtZarukaDo.Text = "12.12.2004"
        '
        'Label5
        '
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.Label5.Appearance = Appearance13
        Me.Label5.AutoTranslate = True
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(6, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(142, 18)
        Me.Label5.TabIndex = 35
        Me.Label5.Tag = "<LS:420#>"
        Me.Label5.Text = "Množství MJ :"
        '
        'lblMena_Cizi2
        '
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi2.Appearance = Appearance2
        Me.lblMena_Cizi2.AutoTranslate = True
        Me.lblMena_Cizi2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi2.Location = New System.Drawing.Point(248, 65)
        Me.lblMena_Cizi2.Name = "lblMena_Cizi2"
        Me.lblMena_Cizi2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi2.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi2.TabIndex = 50
        Me.lblMena_Cizi2.Text = "---"
        '
        'UltraLabel3
        '
        Appearance32.TextHAlignAsString = "Left"
        Me.UltraLabel3.Appearance = Appearance32
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(323, 174)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(28, 18)
        Me.UltraLabel3.TabIndex = 503
        Me.UltraLabel3.Text = "%"
        '
        'Label7
        '
        Appearance38.TextHAlignAsString = "Right"
        Me.Label7.Appearance = Appearance38
        Me.Label7.AutoTranslate = True
        Me.Label7.Location = New System.Drawing.Point(236, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 18)
        Me.Label7.TabIndex = 111
        Me.Label7.Tag = "<LS:432#>"
        Me.Label7.Text = "Záruka do :"
        '
        'lblMena_Cizi1
        '
        Appearance39.TextHAlignAsString = "Left"
        Appearance39.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi1.Appearance = Appearance39
        Me.lblMena_Cizi1.AutoTranslate = True
        Me.lblMena_Cizi1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi1.Location = New System.Drawing.Point(248, 43)
        Me.lblMena_Cizi1.Name = "lblMena_Cizi1"
        Me.lblMena_Cizi1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi1.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi1.TabIndex = 48
        Me.lblMena_Cizi1.Text = "---"
        '
        'nmDPHProcenta
        '
        Me.nmDPHProcenta.AcceptNegative = False
        Me.nmDPHProcenta.AutoRound = False
        Me.nmDPHProcenta.AutoTranslate = True
        Me.nmDPHProcenta.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmDPHProcenta.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.nmDPHProcenta.FormatString = "## ### ##0.00"
        Me.nmDPHProcenta.IsCurrencyEditor = False
        Me.nmDPHProcenta.Location = New System.Drawing.Point(248, 173)
        Me.nmDPHProcenta.MaskInput = "-nn.nn"
        Me.nmDPHProcenta.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nmDPHProcenta.MinValue = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nmDPHProcenta.Name = "nmDPHProcenta"
        Me.nmDPHProcenta.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmDPHProcenta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmDPHProcenta.Size = New System.Drawing.Size(69, 19)
        Me.nmDPHProcenta.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmDPHProcenta.TabIndex = 504
        Me.nmDPHProcenta.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmDPHProcenta.TabStop = False
        '
        'Label3
        '
        Appearance40.TextHAlignAsString = "Left"
        Appearance40.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance40
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(248, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(38, 18)
        Me.Label3.TabIndex = 51
        Me.Label3.Text = "%"
        '
        'UltraLabel1
        '
        Appearance41.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance41
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(6, 220)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(142, 20)
        Me.UltraLabel1.TabIndex = 372
        Me.UltraLabel1.Tag = "<LS:429#>"
        Me.UltraLabel1.Text = "Poznámka :"
        '
        'lblCenaPoSleve
        '
        Appearance42.TextHAlignAsString = "Right"
        Appearance42.TextVAlignAsString = "Middle"
        Me.lblCenaPoSleve.Appearance = Appearance42
        Me.lblCenaPoSleve.AutoTranslate = True
        Me.lblCenaPoSleve.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaPoSleve.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaPoSleve.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaPoSleve.Location = New System.Drawing.Point(6, 151)
        Me.lblCenaPoSleve.Name = "lblCenaPoSleve"
        Me.lblCenaPoSleve.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaPoSleve.Size = New System.Drawing.Size(142, 20)
        Me.lblCenaPoSleve.TabIndex = 45
        Me.lblCenaPoSleve.Tag = "<LS:426#>"
        Me.lblCenaPoSleve.Text = "Celkem po slevě :"
        '
        'TxtPoznamka
        '
        Appearance1Cizi.BorderColor = System.Drawing.Color.Silver
        Me.TxtPoznamka.Appearance = Appearance1Cizi
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(154, 218)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(345, 46)
        Me.TxtPoznamka.TabIndex = 15
        Me.TxtPoznamka.TabStop = False
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena_Cizi3
        '
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi3.Appearance = Appearance11
        Me.lblMena_Cizi3.AutoTranslate = True
        Me.lblMena_Cizi3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi3.Location = New System.Drawing.Point(248, 109)
        Me.lblMena_Cizi3.Name = "lblMena_Cizi3"
        Me.lblMena_Cizi3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi3.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi3.TabIndex = 52
        Me.lblMena_Cizi3.Text = "---"
        '
        'LblMnozstviInfo
        '
        Appearance12.TextHAlignAsString = "Left"
        Appearance12.TextVAlignAsString = "Middle"
        Me.LblMnozstviInfo.Appearance = Appearance12
        Me.LblMnozstviInfo.AutoTranslate = True
        Me.LblMnozstviInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMnozstviInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblMnozstviInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMnozstviInfo.Location = New System.Drawing.Point(331, 19)
        Me.LblMnozstviInfo.Name = "LblMnozstviInfo"
        Me.LblMnozstviInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblMnozstviInfo.Size = New System.Drawing.Size(52, 20)
        Me.LblMnozstviInfo.TabIndex = 368
        '
        'lblSlevaProc
        '
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblSlevaProc.Appearance = Appearance14
        Me.lblSlevaProc.AutoTranslate = True
        Me.lblSlevaProc.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaProc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaProc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSlevaProc.Location = New System.Drawing.Point(6, 85)
        Me.lblSlevaProc.Name = "lblSlevaProc"
        Me.lblSlevaProc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaProc.Size = New System.Drawing.Size(142, 20)
        Me.lblSlevaProc.TabIndex = 43
        Me.lblSlevaProc.Tag = ""
        Me.lblSlevaProc.Text = "Sleva/přirážka - % :"
        '
        'optMinusem
        '
        Me.optMinusem.AutoTranslate = True
        Me.optMinusem.BackColor = System.Drawing.Color.Transparent
        Me.optMinusem.Location = New System.Drawing.Point(281, 270)
        Me.optMinusem.Name = "optMinusem"
        Me.optMinusem.Size = New System.Drawing.Size(143, 22)
        Me.optMinusem.TabIndex = 21
        Me.optMinusem.Tag = "<LS:431#>"
        Me.optMinusem.Text = "Zavést mínusem"
        Me.optMinusem.UseVisualStyleBackColor = False
        '
        'lblMena_Cizi5
        '
        Appearance15.TextHAlignAsString = "Left"
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi5.Appearance = Appearance15
        Me.lblMena_Cizi5.AutoTranslate = True
        Me.lblMena_Cizi5.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi5.Location = New System.Drawing.Point(248, 153)
        Me.lblMena_Cizi5.Name = "lblMena_Cizi5"
        Me.lblMena_Cizi5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi5.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi5.TabIndex = 53
        Me.lblMena_Cizi5.Text = "---"
        '
        'nm_Sleva_Castka_Cizi
        '
        Me.nm_Sleva_Castka_Cizi.AcceptNegative = False
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Me.nm_Sleva_Castka_Cizi.Appearance = Appearance17
        Me.nm_Sleva_Castka_Cizi.AutoRound = False
        Me.nm_Sleva_Castka_Cizi.AutoTranslate = True
        Me.nm_Sleva_Castka_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Sleva_Castka_Cizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.nm_Sleva_Castka_Cizi.FormatString = "## ### ##0.0000"
        Me.nm_Sleva_Castka_Cizi.IsCurrencyEditor = False
        Me.nm_Sleva_Castka_Cizi.Location = New System.Drawing.Point(154, 107)
        Me.nm_Sleva_Castka_Cizi.MaskInput = "nnnnnnn.nnnn"
        Me.nm_Sleva_Castka_Cizi.Name = "nm_Sleva_Castka_Cizi"
        Me.nm_Sleva_Castka_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_Sleva_Castka_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Sleva_Castka_Cizi.ReadOnly = True
        Me.nm_Sleva_Castka_Cizi.Size = New System.Drawing.Size(92, 19)
        Me.nm_Sleva_Castka_Cizi.TabIndex = 4
        Me.nm_Sleva_Castka_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Cena_MJ_Cizi
        '
        Me.nm_Cena_MJ_Cizi.AcceptNegative = False
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_MJ_Cizi.Appearance = Appearance16
        Me.nm_Cena_MJ_Cizi.AutoRound = False
        Me.nm_Cena_MJ_Cizi.AutoTranslate = True
        Me.nm_Cena_MJ_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_MJ_Cizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.nm_Cena_MJ_Cizi.FormatString = "## ### ##0.0000"
        Me.nm_Cena_MJ_Cizi.IsCurrencyEditor = False
        Me.nm_Cena_MJ_Cizi.Location = New System.Drawing.Point(154, 41)
        Me.nm_Cena_MJ_Cizi.MaskInput = "nnnnnnn.nnnn"
        Me.nm_Cena_MJ_Cizi.Name = "nm_Cena_MJ_Cizi"
        Me.nm_Cena_MJ_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_Cena_MJ_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_MJ_Cizi.Size = New System.Drawing.Size(92, 19)
        Me.nm_Cena_MJ_Cizi.TabIndex = 1
        Me.nm_Cena_MJ_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblCenaCelkem
        '
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblCenaCelkem.Appearance = Appearance18
        Me.lblCenaCelkem.AutoTranslate = True
        Me.lblCenaCelkem.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaCelkem.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaCelkem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaCelkem.Location = New System.Drawing.Point(6, 63)
        Me.lblCenaCelkem.Name = "lblCenaCelkem"
        Me.lblCenaCelkem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaCelkem.Size = New System.Drawing.Size(142, 20)
        Me.lblCenaCelkem.TabIndex = 39
        Me.lblCenaCelkem.Tag = "<LS:422#>"
        Me.lblCenaCelkem.Text = "Cena celkem :"
        '
        'optPlusem
        '
        Me.optPlusem.AutoTranslate = True
        Me.optPlusem.BackColor = System.Drawing.Color.Transparent
        Me.optPlusem.Checked = True
        Me.optPlusem.Location = New System.Drawing.Point(153, 270)
        Me.optPlusem.Name = "optPlusem"
        Me.optPlusem.Size = New System.Drawing.Size(124, 22)
        Me.optPlusem.TabIndex = 20
        Me.optPlusem.TabStop = True
        Me.optPlusem.Tag = "<LS:430#>"
        Me.optPlusem.Text = "Zavést plusem"
        Me.optPlusem.UseVisualStyleBackColor = False
        '
        'nm_Cena_PoSleve_Cizi
        '
        Me.nm_Cena_PoSleve_Cizi.AcceptNegative = False
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_PoSleve_Cizi.Appearance = Appearance19
        Me.nm_Cena_PoSleve_Cizi.AutoRound = False
        Me.nm_Cena_PoSleve_Cizi.AutoTranslate = True
        Me.nm_Cena_PoSleve_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_PoSleve_Cizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.nm_Cena_PoSleve_Cizi.FormatString = "## ### ##0.0000"
        Me.nm_Cena_PoSleve_Cizi.IsCurrencyEditor = False
        Me.nm_Cena_PoSleve_Cizi.Location = New System.Drawing.Point(154, 151)
        Me.nm_Cena_PoSleve_Cizi.MaskInput = "nnnnnnn.nnnn"
        Me.nm_Cena_PoSleve_Cizi.Name = "nm_Cena_PoSleve_Cizi"
        Me.nm_Cena_PoSleve_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_Cena_PoSleve_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_PoSleve_Cizi.ReadOnly = True
        Me.nm_Cena_PoSleve_Cizi.Size = New System.Drawing.Size(92, 19)
        Me.nm_Cena_PoSleve_Cizi.TabIndex = 9
        Me.nm_Cena_PoSleve_Cizi.TabStop = False
        Me.nm_Cena_PoSleve_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblCenaMJ
        '
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblCenaMJ.Appearance = Appearance20
        Me.lblCenaMJ.AutoTranslate = True
        Me.lblCenaMJ.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaMJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaMJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaMJ.Location = New System.Drawing.Point(6, 41)
        Me.lblCenaMJ.Name = "lblCenaMJ"
        Me.lblCenaMJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaMJ.Size = New System.Drawing.Size(142, 20)
        Me.lblCenaMJ.TabIndex = 37
        Me.lblCenaMJ.Tag = "<LS:421#>"
        Me.lblCenaMJ.Text = "Cena za MJ :"
        '
        'cboMJednotky
        '
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Me.cboMJednotky.Appearance = Appearance21
        Me.cboMJednotky.AutoSize = False
        Me.cboMJednotky.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        EditorButton2.Key = "Get"
        EditorButton2.Text = "..."
        Me.cboMJednotky.ButtonsRight.Add(EditorButton2)
        Me.cboMJednotky.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cboMJednotky.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboMJednotky.Location = New System.Drawing.Point(249, 12)
        Me.cboMJednotky.Name = "cboMJednotky"
        Me.cboMJednotky.Size = New System.Drawing.Size(77, 26)
        Me.cboMJednotky.TabIndex = 102
        Me.cboMJednotky.TabStop = False
        Me.cboMJednotky.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Sleva_Procenta
        '
        Me.nm_Sleva_Procenta.AcceptNegative = False
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.nm_Sleva_Procenta.Appearance = Appearance10
        Me.nm_Sleva_Procenta.AutoRound = False
        Me.nm_Sleva_Procenta.AutoTranslate = True
        Me.nm_Sleva_Procenta.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Sleva_Procenta.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.nm_Sleva_Procenta.FormatString = "## ### ##0.00"
        Me.nm_Sleva_Procenta.IsCurrencyEditor = False
        Me.nm_Sleva_Procenta.Location = New System.Drawing.Point(154, 85)
        Me.nm_Sleva_Procenta.MaskInput = "-nnnnnnn.nn"
        Me.nm_Sleva_Procenta.Name = "nm_Sleva_Procenta"
        Me.nm_Sleva_Procenta.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_Sleva_Procenta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Sleva_Procenta.Size = New System.Drawing.Size(92, 19)
        Me.nm_Sleva_Procenta.TabIndex = 3
        Me.nm_Sleva_Procenta.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblSlevaCastka
        '
        Appearance90.TextHAlignAsString = "Right"
        Appearance90.TextVAlignAsString = "Middle"
        Me.lblSlevaCastka.Appearance = Appearance90
        Me.lblSlevaCastka.AutoTranslate = True
        Me.lblSlevaCastka.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaCastka.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaCastka.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSlevaCastka.Location = New System.Drawing.Point(6, 107)
        Me.lblSlevaCastka.Name = "lblSlevaCastka"
        Me.lblSlevaCastka.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaCastka.Size = New System.Drawing.Size(142, 20)
        Me.lblSlevaCastka.TabIndex = 41
        Me.lblSlevaCastka.Tag = "<LS:424#>"
        Me.lblSlevaCastka.Text = "Sleva - částka :"
        '
        'nm_Cena_MJ_PoSleve_Cizi
        '
        Me.nm_Cena_MJ_PoSleve_Cizi.AcceptNegative = False
        Appearance91.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_MJ_PoSleve_Cizi.Appearance = Appearance91
        Me.nm_Cena_MJ_PoSleve_Cizi.AutoRound = False
        Me.nm_Cena_MJ_PoSleve_Cizi.AutoTranslate = True
        Me.nm_Cena_MJ_PoSleve_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_MJ_PoSleve_Cizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.nm_Cena_MJ_PoSleve_Cizi.FormatString = "## ### ##0.0000"
        Me.nm_Cena_MJ_PoSleve_Cizi.IsCurrencyEditor = False
        Me.nm_Cena_MJ_PoSleve_Cizi.Location = New System.Drawing.Point(154, 129)
        Me.nm_Cena_MJ_PoSleve_Cizi.MaskInput = "nnnnnnn.nnnn"
        Me.nm_Cena_MJ_PoSleve_Cizi.Name = "nm_Cena_MJ_PoSleve_Cizi"
        Me.nm_Cena_MJ_PoSleve_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_Cena_MJ_PoSleve_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_MJ_PoSleve_Cizi.ReadOnly = True
        Me.nm_Cena_MJ_PoSleve_Cizi.Size = New System.Drawing.Size(92, 19)
        Me.nm_Cena_MJ_PoSleve_Cizi.TabIndex = 8
        Me.nm_Cena_MJ_PoSleve_Cizi.TabStop = False
        Me.nm_Cena_MJ_PoSleve_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Cena_Celkem_Cizi
        '
        Me.nm_Cena_Celkem_Cizi.AcceptNegative = False
        Appearance92.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_Celkem_Cizi.Appearance = Appearance92
        Me.nm_Cena_Celkem_Cizi.AutoRound = False
        Me.nm_Cena_Celkem_Cizi.AutoTranslate = True
        Me.nm_Cena_Celkem_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_Celkem_Cizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.nm_Cena_Celkem_Cizi.FormatString = "## ### ##0.0000"
        Me.nm_Cena_Celkem_Cizi.IsCurrencyEditor = False
        Me.nm_Cena_Celkem_Cizi.Location = New System.Drawing.Point(154, 63)
        Me.nm_Cena_Celkem_Cizi.MaskInput = "nnnnnnn.nnnn"
        Me.nm_Cena_Celkem_Cizi.Name = "nm_Cena_Celkem_Cizi"
        Me.nm_Cena_Celkem_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_Cena_Celkem_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_Celkem_Cizi.Size = New System.Drawing.Size(92, 19)
        Me.nm_Cena_Celkem_Cizi.TabIndex = 2
        Me.nm_Cena_Celkem_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmeMnozstvi
        '
        Me.nmeMnozstvi.AcceptNegative = False
        Appearance43.BorderColor = System.Drawing.Color.Silver
        Appearance43.FontData.SizeInPoints = 12.0!
        Me.nmeMnozstvi.Appearance = Appearance43
        Me.nmeMnozstvi.AutoRound = False
        Me.nmeMnozstvi.AutoTranslate = True
        Me.nmeMnozstvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeMnozstvi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.nmeMnozstvi.FormatString = "#0.00"
        Me.nmeMnozstvi.IsCurrencyEditor = False
        Me.nmeMnozstvi.Location = New System.Drawing.Point(154, 12)
        Me.nmeMnozstvi.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeMnozstvi.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeMnozstvi.MaskInput = "-nnnnnn.nn"
        Me.nmeMnozstvi.Name = "nmeMnozstvi"
        Me.nmeMnozstvi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmeMnozstvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeMnozstvi.Size = New System.Drawing.Size(92, 26)
        Me.nmeMnozstvi.TabIndex = 0
        Me.nmeMnozstvi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.nmeMnozstvi.Value = 1.0R
        '
        'lblMena_Cizi4
        '
        Appearance93.TextHAlignAsString = "Left"
        Appearance93.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi4.Appearance = Appearance93
        Me.lblMena_Cizi4.AutoTranslate = True
        Me.lblMena_Cizi4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi4.Location = New System.Drawing.Point(248, 131)
        Me.lblMena_Cizi4.Name = "lblMena_Cizi4"
        Me.lblMena_Cizi4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi4.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi4.TabIndex = 359
        Me.lblMena_Cizi4.Text = "---"
        '
        'nm_Cena_MJ
        '
        Me.nm_Cena_MJ.AcceptNegative = False
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_MJ.Appearance = Appearance22
        Me.nm_Cena_MJ.AutoRound = False
        Me.nm_Cena_MJ.AutoTranslate = True
        Me.nm_Cena_MJ.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_MJ.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.nm_Cena_MJ.Enabled = False
        Me.nm_Cena_MJ.FormatString = "## ### ##0.0000"
        Me.nm_Cena_MJ.IsCurrencyEditor = False
        Me.nm_Cena_MJ.Location = New System.Drawing.Point(405, 41)
        Me.nm_Cena_MJ.MaskInput = "n nnn nnn.nn"
        Me.nm_Cena_MJ.Name = "nm_Cena_MJ"
        Me.nm_Cena_MJ.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_Cena_MJ.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_MJ.ReadOnly = True
        Me.nm_Cena_MJ.Size = New System.Drawing.Size(94, 19)
        Me.nm_Cena_MJ.TabIndex = 57
        Me.nm_Cena_MJ.TabStop = False
        Me.nm_Cena_MJ.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblKurz_1
        '
        Appearance94.TextHAlignAsString = "Center"
        Appearance94.TextVAlignAsString = "Middle"
        Me.LblKurz_1.Appearance = Appearance94
        Me.LblKurz_1.AutoTranslate = True
        Me.LblKurz_1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKurz_1.Location = New System.Drawing.Point(430, 273)
        Me.LblKurz_1.Name = "LblKurz_1"
        Me.LblKurz_1.Size = New System.Drawing.Size(89, 18)
        Me.LblKurz_1.TabIndex = 104
        Me.LblKurz_1.Text = "0.0"
        '
        'Label1
        '
        Appearance23.TextHAlignAsString = "Right"
        Appearance23.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance23
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(6, 173)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(142, 20)
        Me.Label1.TabIndex = 351
        Me.Label1.Tag = "<LS:427#>"
        Me.Label1.Text = "Sazba DPH :"
        '
        'Label9
        '
        Appearance24.TextHAlignAsString = "Right"
        Appearance24.TextVAlignAsString = "Middle"
        Me.Label9.Appearance = Appearance24
        Me.Label9.AutoTranslate = True
        Me.Label9.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(6, 129)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(142, 20)
        Me.Label9.TabIndex = 358
        Me.Label9.Tag = "<LS:425#>"
        Me.Label9.Text = "Za MJ po slevě :"
        '
        'lblMena_2
        '
        Appearance25.TextHAlignAsString = "Left"
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblMena_2.Appearance = Appearance25
        Me.lblMena_2.AutoTranslate = True
        Me.lblMena_2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_2.Location = New System.Drawing.Point(502, 65)
        Me.lblMena_2.Name = "lblMena_2"
        Me.lblMena_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_2.Size = New System.Drawing.Size(36, 18)
        Me.lblMena_2.TabIndex = 60
        Me.lblMena_2.Text = "---"
        '
        'cboSazbaDPH
        '
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Me.cboSazbaDPH.Appearance = Appearance26
        Me.cboSazbaDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboSazbaDPH.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cboSazbaDPH.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboSazbaDPH.Location = New System.Drawing.Point(154, 173)
        Me.cboSazbaDPH.Name = "cboSazbaDPH"
        Me.cboSazbaDPH.Size = New System.Drawing.Size(92, 19)
        Me.cboSazbaDPH.TabIndex = 10
        Me.cboSazbaDPH.TabStop = False
        Me.cboSazbaDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena_6
        '
        Appearance27.TextHAlignAsString = "Left"
        Appearance27.TextVAlignAsString = "Middle"
        Me.lblMena_6.Appearance = Appearance27
        Me.lblMena_6.AutoTranslate = True
        Me.lblMena_6.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_6.Location = New System.Drawing.Point(502, 195)
        Me.lblMena_6.Name = "lblMena_6"
        Me.lblMena_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_6.Size = New System.Drawing.Size(36, 20)
        Me.lblMena_6.TabIndex = 355
        Me.lblMena_6.Text = "---"
        '
        'nm_Cena_MJ_PoSleve
        '
        Me.nm_Cena_MJ_PoSleve.AcceptNegative = False
        Appearance28.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_MJ_PoSleve.Appearance = Appearance28
        Me.nm_Cena_MJ_PoSleve.AutoRound = False
        Me.nm_Cena_MJ_PoSleve.AutoTranslate = True
        Me.nm_Cena_MJ_PoSleve.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_MJ_PoSleve.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.nm_Cena_MJ_PoSleve.Enabled = False
        Me.nm_Cena_MJ_PoSleve.FormatString = "## ### ##0.0000"
        Me.nm_Cena_MJ_PoSleve.IsCurrencyEditor = False
        Me.nm_Cena_MJ_PoSleve.Location = New System.Drawing.Point(405, 129)
        Me.nm_Cena_MJ_PoSleve.MaskInput = "n nnn nnn.nn"
        Me.nm_Cena_MJ_PoSleve.Name = "nm_Cena_MJ_PoSleve"
        Me.nm_Cena_MJ_PoSleve.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_Cena_MJ_PoSleve.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_MJ_PoSleve.ReadOnly = True
        Me.nm_Cena_MJ_PoSleve.Size = New System.Drawing.Size(94, 19)
        Me.nm_Cena_MJ_PoSleve.TabIndex = 361
        Me.nm_Cena_MJ_PoSleve.TabStop = False
        Me.nm_Cena_MJ_PoSleve.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Cena_Celkem
        '
        Me.nm_Cena_Celkem.AcceptNegative = False
        Appearance29.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_Celkem.Appearance = Appearance29
        Me.nm_Cena_Celkem.AutoRound = False
        Me.nm_Cena_Celkem.AutoTranslate = True
        Me.nm_Cena_Celkem.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_Celkem.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.nm_Cena_Celkem.Enabled = False
        Me.nm_Cena_Celkem.FormatString = "## ### ##0.0000"
        Me.nm_Cena_Celkem.IsCurrencyEditor = False
        Me.nm_Cena_Celkem.Location = New System.Drawing.Point(405, 63)
        Me.nm_Cena_Celkem.MaskInput = "n nnn nnn.nn"
        Me.nm_Cena_Celkem.Name = "nm_Cena_Celkem"
        Me.nm_Cena_Celkem.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_Cena_Celkem.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_Celkem.ReadOnly = True
        Me.nm_Cena_Celkem.Size = New System.Drawing.Size(94, 19)
        Me.nm_Cena_Celkem.TabIndex = 61
        Me.nm_Cena_Celkem.TabStop = False
        Me.nm_Cena_Celkem.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena_5
        '
        Appearance30.TextHAlignAsString = "Left"
        Appearance30.TextVAlignAsString = "Middle"
        Me.lblMena_5.Appearance = Appearance30
        Me.lblMena_5.AutoTranslate = True
        Me.lblMena_5.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_5.Location = New System.Drawing.Point(502, 151)
        Me.lblMena_5.Name = "lblMena_5"
        Me.lblMena_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_5.Size = New System.Drawing.Size(36, 20)
        Me.lblMena_5.TabIndex = 66
        Me.lblMena_5.Text = "---"
        '
        'nm_Cena_PoSleve_SDPH
        '
        Me.nm_Cena_PoSleve_SDPH.AcceptNegative = False
        Appearance31.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_PoSleve_SDPH.Appearance = Appearance31
        Me.nm_Cena_PoSleve_SDPH.AutoRound = False
        Me.nm_Cena_PoSleve_SDPH.AutoTranslate = True
        Me.nm_Cena_PoSleve_SDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_PoSleve_SDPH.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.nm_Cena_PoSleve_SDPH.Enabled = False
        Me.nm_Cena_PoSleve_SDPH.FormatString = "## ### ##0.0000"
        Me.nm_Cena_PoSleve_SDPH.IsCurrencyEditor = False
        Me.nm_Cena_PoSleve_SDPH.Location = New System.Drawing.Point(405, 195)
        Me.nm_Cena_PoSleve_SDPH.MaskInput = "n nnn nnn.nn"
        Me.nm_Cena_PoSleve_SDPH.Name = "nm_Cena_PoSleve_SDPH"
        Me.nm_Cena_PoSleve_SDPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_Cena_PoSleve_SDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_PoSleve_SDPH.ReadOnly = True
        Me.nm_Cena_PoSleve_SDPH.Size = New System.Drawing.Size(94, 19)
        Me.nm_Cena_PoSleve_SDPH.TabIndex = 356
        Me.nm_Cena_PoSleve_SDPH.TabStop = False
        Me.nm_Cena_PoSleve_SDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena_4
        '
        Appearance33.TextHAlignAsString = "Left"
        Appearance33.TextVAlignAsString = "Middle"
        Me.lblMena_4.Appearance = Appearance33
        Me.lblMena_4.AutoTranslate = True
        Me.lblMena_4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_4.Location = New System.Drawing.Point(502, 129)
        Me.lblMena_4.Name = "lblMena_4"
        Me.lblMena_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_4.Size = New System.Drawing.Size(36, 20)
        Me.lblMena_4.TabIndex = 360
        Me.lblMena_4.Text = "---"
        '
        'nm_Cena_PoSleve
        '
        Me.nm_Cena_PoSleve.AcceptNegative = False
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_PoSleve.Appearance = Appearance35
        Me.nm_Cena_PoSleve.AutoRound = False
        Me.nm_Cena_PoSleve.AutoTranslate = True
        Me.nm_Cena_PoSleve.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_PoSleve.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.nm_Cena_PoSleve.Enabled = False
        Me.nm_Cena_PoSleve.FormatString = "## ### ##0.0000"
        Me.nm_Cena_PoSleve.IsCurrencyEditor = False
        Me.nm_Cena_PoSleve.Location = New System.Drawing.Point(405, 151)
        Me.nm_Cena_PoSleve.MaskInput = "n nnn nnn.nn"
        Me.nm_Cena_PoSleve.Name = "nm_Cena_PoSleve"
        Me.nm_Cena_PoSleve.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_Cena_PoSleve.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_PoSleve.ReadOnly = True
        Me.nm_Cena_PoSleve.Size = New System.Drawing.Size(94, 19)
        Me.nm_Cena_PoSleve.TabIndex = 67
        Me.nm_Cena_PoSleve.TabStop = False
        Me.nm_Cena_PoSleve.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena_1
        '
        Appearance36.TextHAlignAsString = "Left"
        Appearance36.TextVAlignAsString = "Middle"
        Me.lblMena_1.Appearance = Appearance36
        Me.lblMena_1.AutoTranslate = True
        Me.lblMena_1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_1.Location = New System.Drawing.Point(502, 43)
        Me.lblMena_1.Name = "lblMena_1"
        Me.lblMena_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_1.Size = New System.Drawing.Size(36, 18)
        Me.lblMena_1.TabIndex = 58
        Me.lblMena_1.Text = "---"
        '
        'Label4
        '
        Appearance37.TextHAlignAsString = "Right"
        Appearance37.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = Appearance37
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(6, 195)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(142, 20)
        Me.Label4.TabIndex = 353
        Me.Label4.Tag = "<LS:428#>"
        Me.Label4.Text = "Celkem po slevě (s DPH) :"
        '
        'nm_Cena_PoSleve_SDPH_Cizi
        '
        Me.nm_Cena_PoSleve_SDPH_Cizi.AcceptNegative = False
        Appearance45.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_PoSleve_SDPH_Cizi.Appearance = Appearance45
        Me.nm_Cena_PoSleve_SDPH_Cizi.AutoRound = False
        Me.nm_Cena_PoSleve_SDPH_Cizi.AutoTranslate = True
        Me.nm_Cena_PoSleve_SDPH_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_PoSleve_SDPH_Cizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.nm_Cena_PoSleve_SDPH_Cizi.FormatString = "## ### ##0.0000"
        Me.nm_Cena_PoSleve_SDPH_Cizi.IsCurrencyEditor = False
        Me.nm_Cena_PoSleve_SDPH_Cizi.Location = New System.Drawing.Point(154, 195)
        Me.nm_Cena_PoSleve_SDPH_Cizi.MaskInput = "nnnnnnn.nnnn"
        Me.nm_Cena_PoSleve_SDPH_Cizi.Name = "nm_Cena_PoSleve_SDPH_Cizi"
        Me.nm_Cena_PoSleve_SDPH_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_Cena_PoSleve_SDPH_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_PoSleve_SDPH_Cizi.ReadOnly = True
        Me.nm_Cena_PoSleve_SDPH_Cizi.Size = New System.Drawing.Size(92, 19)
        Me.nm_Cena_PoSleve_SDPH_Cizi.TabIndex = 12
        Me.nm_Cena_PoSleve_SDPH_Cizi.TabStop = False
        Me.nm_Cena_PoSleve_SDPH_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Sleva_Castka
        '
        Me.nm_Sleva_Castka.AcceptNegative = False
        Appearance51.BorderColor = System.Drawing.Color.Silver
        Me.nm_Sleva_Castka.Appearance = Appearance51
        Me.nm_Sleva_Castka.AutoRound = False
        Me.nm_Sleva_Castka.AutoTranslate = True
        Me.nm_Sleva_Castka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Sleva_Castka.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.nm_Sleva_Castka.Enabled = False
        Me.nm_Sleva_Castka.FormatString = "## ### ##0.0000"
        Me.nm_Sleva_Castka.IsCurrencyEditor = False
        Me.nm_Sleva_Castka.Location = New System.Drawing.Point(405, 107)
        Me.nm_Sleva_Castka.MaskInput = "n nnn nnn.nn"
        Me.nm_Sleva_Castka.Name = "nm_Sleva_Castka"
        Me.nm_Sleva_Castka.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_Sleva_Castka.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Sleva_Castka.ReadOnly = True
        Me.nm_Sleva_Castka.Size = New System.Drawing.Size(94, 19)
        Me.nm_Sleva_Castka.TabIndex = 64
        Me.nm_Sleva_Castka.TabStop = False
        Me.nm_Sleva_Castka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena_3
        '
        Appearance96.TextHAlignAsString = "Left"
        Appearance96.TextVAlignAsString = "Middle"
        Me.lblMena_3.Appearance = Appearance96
        Me.lblMena_3.AutoTranslate = True
        Me.lblMena_3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_3.Location = New System.Drawing.Point(502, 107)
        Me.lblMena_3.Name = "lblMena_3"
        Me.lblMena_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_3.Size = New System.Drawing.Size(36, 20)
        Me.lblMena_3.TabIndex = 63
        Me.lblMena_3.Text = "---"
        '
        'lblMena_Cizi6
        '
        Appearance97.TextHAlignAsString = "Left"
        Appearance97.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi6.Appearance = Appearance97
        Me.lblMena_Cizi6.AutoTranslate = True
        Me.lblMena_Cizi6.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi6.Location = New System.Drawing.Point(248, 197)
        Me.lblMena_Cizi6.Name = "lblMena_Cizi6"
        Me.lblMena_Cizi6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi6.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi6.TabIndex = 354
        Me.lblMena_Cizi6.Text = "---"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(762, 10)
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
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(590, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:436#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnRetry
        '
        Me.BtnRetry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRetry.AutoTranslate = True
        Me.BtnRetry.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnRetry.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnRetry.Location = New System.Drawing.Point(668, 10)
        Me.BtnRetry.Name = "BtnRetry"
        Me.BtnRetry.ShowOutline = False
        Me.BtnRetry.Size = New System.Drawing.Size(88, 25)
        Me.BtnRetry.TabIndex = 1
        Me.BtnRetry.Tag = "<LS:437#>"
        Me.BtnRetry.Text = "Uložit + nová"
        '
        'BtnPredkontace
        '
        Appearance46.Image = CType(resources.GetObject("Appearance46.Image"), Object)
        Me.BtnPredkontace.Appearance = Appearance46
        Me.BtnPredkontace.AutoTranslate = True
        Me.BtnPredkontace.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnPredkontace.Location = New System.Drawing.Point(10, 10)
        Me.BtnPredkontace.Name = "BtnPredkontace"
        Me.BtnPredkontace.ShowOutline = False
        Me.BtnPredkontace.Size = New System.Drawing.Size(120, 25)
        Me.BtnPredkontace.TabIndex = 353
        Me.BtnPredkontace.Tag = "<LS:434#>"
        Me.BtnPredkontace.Text = "Předkontace"
        '
        'BtnCleneniDPH
        '
        Appearance47.Image = CType(resources.GetObject("Appearance47.Image"), Object)
        Me.BtnCleneniDPH.Appearance = Appearance47
        Me.BtnCleneniDPH.AutoTranslate = True
        Me.BtnCleneniDPH.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnCleneniDPH.Location = New System.Drawing.Point(136, 10)
        Me.BtnCleneniDPH.Name = "BtnCleneniDPH"
        Me.BtnCleneniDPH.ShowOutline = False
        Me.BtnCleneniDPH.Size = New System.Drawing.Size(94, 25)
        Me.BtnCleneniDPH.TabIndex = 370
        Me.BtnCleneniDPH.Tag = "<LS:435#>"
        Me.BtnCleneniDPH.Text = "Členění DPH"
        '
        'Polozka_Zbozi_Fill_Panel
        '
        Me.Polozka_Zbozi_Fill_Panel.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Polozka_Zbozi_Fill_Panel.Controls.Add(Me.UltraGroupBox1)
        Me.Polozka_Zbozi_Fill_Panel.Controls.Add(Me.CtlProductGroup1)
        Me.Polozka_Zbozi_Fill_Panel.Controls.Add(Me.CtlMinicrossItem1)
        Me.Polozka_Zbozi_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Polozka_Zbozi_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Polozka_Zbozi_Fill_Panel.Location = New System.Drawing.Point(0, 22)
        Me.Polozka_Zbozi_Fill_Panel.Name = "Polozka_Zbozi_Fill_Panel"
        Me.Polozka_Zbozi_Fill_Panel.Padding = New System.Windows.Forms.Padding(5)
        Me.Polozka_Zbozi_Fill_Panel.Size = New System.Drawing.Size(554, 510)
        Me.Polozka_Zbozi_Fill_Panel.TabIndex = 0
        '
        'UltraGroupBox1
        '
        Appearance52.TextVAlignAsString = "Middle"
        Me.UltraGroupBox1.Appearance = Appearance52
        Me.UltraGroupBox1.AutoTranslate = True
        Me.UltraGroupBox1.Controls.Add(Me.btnSerCisla)
        Me.UltraGroupBox1.Controls.Add(Me.nmPriplatky)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel4566)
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
        Me.UltraGroupBox1.Location = New System.Drawing.Point(5, 115)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(544, 390)
        Me.UltraGroupBox1.TabIndex = 2
        '
        'btnSerCisla
        '
        Appearance48.Image = Global.IxleZa.Prijem.My.Resources.Resources.BarCode_16c
        Me.btnSerCisla.Appearance = Appearance48
        Me.btnSerCisla.AutoTranslate = True
        Me.btnSerCisla.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnSerCisla.Location = New System.Drawing.Point(331, 12)
        Me.btnSerCisla.Name = "btnSerCisla"
        Me.btnSerCisla.ShowOutline = False
        Me.btnSerCisla.Size = New System.Drawing.Size(168, 26)
        Me.btnSerCisla.TabIndex = 511
        Me.btnSerCisla.Tag = ""
        Me.btnSerCisla.Text = "Zadat sériová čísla"
        '
        'nmPriplatky
        '
        Me.nmPriplatky.AcceptNegative = False
        Appearance49.BorderColor = System.Drawing.Color.Silver
        Me.nmPriplatky.Appearance = Appearance49
        Me.nmPriplatky.AutoRound = False
        Me.nmPriplatky.AutoTranslate = True
        Me.nmPriplatky.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmPriplatky.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.nmPriplatky.Enabled = False
        Me.nmPriplatky.FormatString = "## ### ##0.0000"
        Me.nmPriplatky.IsCurrencyEditor = False
        Me.nmPriplatky.Location = New System.Drawing.Point(405, 310)
        Me.nmPriplatky.MaskInput = "n nnn nnn.nn"
        Me.nmPriplatky.Name = "nmPriplatky"
        Me.nmPriplatky.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmPriplatky.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmPriplatky.ReadOnly = True
        Me.nmPriplatky.Size = New System.Drawing.Size(94, 19)
        Me.nmPriplatky.TabIndex = 510
        Me.nmPriplatky.TabStop = False
        Me.nmPriplatky.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4566
        '
        Appearance89.TextHAlignAsString = "Right"
        Appearance89.TextVAlignAsString = "Middle"
        Me.UltraLabel4566.Appearance = Appearance89
        Me.UltraLabel4566.AutoTranslate = True
        Me.UltraLabel4566.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4566.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel4566.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel4566.Location = New System.Drawing.Point(6, 310)
        Me.UltraLabel4566.Name = "UltraLabel4566"
        Me.UltraLabel4566.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel4566.Size = New System.Drawing.Size(142, 20)
        Me.UltraLabel4566.TabIndex = 507
        Me.UltraLabel4566.Tag = ""
        Me.UltraLabel4566.Text = "Vedlejší náklady (celkem):"
        '
        'lblMena_7
        '
        Appearance53.TextHAlignAsString = "Left"
        Appearance53.TextVAlignAsString = "Middle"
        Me.lblMena_7.Appearance = Appearance53
        Me.lblMena_7.AutoTranslate = True
        Me.lblMena_7.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_7.Location = New System.Drawing.Point(502, 310)
        Me.lblMena_7.Name = "lblMena_7"
        Me.lblMena_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_7.Size = New System.Drawing.Size(36, 20)
        Me.lblMena_7.TabIndex = 509
        Me.lblMena_7.Text = "---"
        '
        'lblMena_Cizi7
        '
        Appearance54.TextHAlignAsString = "Left"
        Appearance54.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi7.Appearance = Appearance54
        Me.lblMena_Cizi7.AutoTranslate = True
        Me.lblMena_Cizi7.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi7.Location = New System.Drawing.Point(248, 310)
        Me.lblMena_Cizi7.Name = "lblMena_Cizi7"
        Me.lblMena_Cizi7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi7.Size = New System.Drawing.Size(38, 19)
        Me.lblMena_Cizi7.TabIndex = 508
        Me.lblMena_Cizi7.Text = "---"
        '
        'nmPriplatkyCizi
        '
        Me.nmPriplatkyCizi.AcceptNegative = False
        Appearance55.BorderColor = System.Drawing.Color.Silver
        Me.nmPriplatkyCizi.Appearance = Appearance55
        Me.nmPriplatkyCizi.AutoRound = False
        Me.nmPriplatkyCizi.AutoTranslate = True
        Me.nmPriplatkyCizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmPriplatkyCizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.nmPriplatkyCizi.FormatString = "## ### ##0.0000"
        Me.nmPriplatkyCizi.IsCurrencyEditor = False
        Me.nmPriplatkyCizi.Location = New System.Drawing.Point(154, 310)
        Me.nmPriplatkyCizi.MaskInput = "nnnnnnn.nnnn"
        Me.nmPriplatkyCizi.Name = "nmPriplatkyCizi"
        Me.nmPriplatkyCizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmPriplatkyCizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmPriplatkyCizi.Size = New System.Drawing.Size(92, 19)
        Me.nmPriplatkyCizi.TabIndex = 5
        Me.nmPriplatkyCizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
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
        Me.CtlProductGroup1.Location = New System.Drawing.Point(5, 60)
        Me.CtlProductGroup1.MinimumSize = New System.Drawing.Size(0, 55)
        Me.CtlProductGroup1.Name = "CtlProductGroup1"
        Me.CtlProductGroup1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.CtlProductGroup1.Size = New System.Drawing.Size(544, 55)
        Me.CtlProductGroup1.TabIndex = 1
        Me.CtlProductGroup1.ViewAddButton = True
        Me.CtlProductGroup1.ViewEditButton = True
        Me.CtlProductGroup1.ViewFindButton = True
        '
        'CtlMinicrossItem1
        '
        Me.CtlMinicrossItem1.BackColor = System.Drawing.Color.Transparent
        Me.CtlMinicrossItem1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CtlMinicrossItem1.IDSkupina = -1
        Me.CtlMinicrossItem1.isReadOnly = False
        Me.CtlMinicrossItem1.Kod = ""
        Me.CtlMinicrossItem1.Location = New System.Drawing.Point(5, 5)
        Me.CtlMinicrossItem1.MinimumSize = New System.Drawing.Size(0, 55)
        Me.CtlMinicrossItem1.Name = "CtlMinicrossItem1"
        Me.CtlMinicrossItem1.Nazev = "Ložisko kola - 234235 mm (obsahuje neco nceo)"
        Me.CtlMinicrossItem1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.CtlMinicrossItem1.Prefix = ""
        Me.CtlMinicrossItem1.Size = New System.Drawing.Size(544, 55)
        Me.CtlMinicrossItem1.TabIndex = 0
        Me.CtlMinicrossItem1.ViewAddButton = True
        Me.CtlMinicrossItem1.ViewEditButton = True
        Me.CtlMinicrossItem1.ViewFindButton = True
        Me.CtlMinicrossItem1.Znacka = "FEBI BILSTEIN"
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
        Me.Panel1.Location = New System.Drawing.Point(0, 532)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(849, 44)
        Me.Panel1.TabIndex = 0
        '
        'UltraLabel2
        '
        Appearance56.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance56.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraLabel2.Appearance = Appearance56
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(849, 1)
        Me.UltraLabel2.TabIndex = 8
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Info_Polozka_Zbozi
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(849, 22)
        Me.InfoLabel1.TabIndex = 369
        Me.InfoLabel1.UnlockButton = False
        Me.InfoLabel1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ILabel2)
        Me.Panel2.Controls.Add(Me.lblSklad)
        Me.Panel2.Controls.Add(Me.ILabel1)
        Me.Panel2.Controls.Add(Me.btnEditMarze)
        Me.Panel2.Controls.Add(Me.btnZmenitZarazeni)
        Me.Panel2.Controls.Add(Me.lblSortiment)
        Me.Panel2.Controls.Add(Me.lblPodskupina)
        Me.Panel2.Controls.Add(Me.Panel7)
        Me.Panel2.Controls.Add(Me.lblSkupina)
        Me.Panel2.Controls.Add(Me.UA1)
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Controls.Add(Me.btnMinMaxDodavatel)
        Me.Panel2.Controls.Add(Me.lblMJ3)
        Me.Panel2.Controls.Add(Me.lblMJ2)
        Me.Panel2.Controls.Add(Me.btnMinMax)
        Me.Panel2.Controls.Add(Me.lblMaximum)
        Me.Panel2.Controls.Add(Me.UltraLabel15)
        Me.Panel2.Controls.Add(Me.lblMinimum)
        Me.Panel2.Controls.Add(Me.UltraLabel12)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.btnEditPrice)
        Me.Panel2.Controls.Add(Me.UltraLabel18)
        Me.Panel2.Controls.Add(Me.lblMinCena)
        Me.Panel2.Controls.Add(Me.lblMaxCena)
        Me.Panel2.Controls.Add(Me.lblPokles)
        Me.Panel2.Controls.Add(Me.LblPredchoziCena)
        Me.Panel2.Controls.Add(Me.lblMarze)
        Me.Panel2.Controls.Add(Me.lblMOC)
        Me.Panel2.Controls.Add(Me.UltraLabel17)
        Me.Panel2.Controls.Add(Me.lblMena_13)
        Me.Panel2.Controls.Add(Me.lblMena_12)
        Me.Panel2.Controls.Add(Me.lblMena_11)
        Me.Panel2.Controls.Add(Me.UltraLabel13)
        Me.Panel2.Controls.Add(Me.lblMena_10)
        Me.Panel2.Controls.Add(Me.UltraLabel11)
        Me.Panel2.Controls.Add(Me.UltraLabel10)
        Me.Panel2.Controls.Add(Me.lblPoklesNarustCaption)
        Me.Panel2.Controls.Add(Me.UltraLabel8)
        Me.Panel2.Controls.Add(Me.UltraLabel7)
        Me.Panel2.Controls.Add(Me.UltraLabel6)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(556, 22)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(293, 510)
        Me.Panel2.TabIndex = 508
        '
        'btnEditMarze
        '
        Me.btnEditMarze.AutoTranslate = True
        Me.btnEditMarze.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnEditMarze.Location = New System.Drawing.Point(40, 90)
        Me.btnEditMarze.Name = "btnEditMarze"
        Me.btnEditMarze.ShowOutline = False
        Me.btnEditMarze.Size = New System.Drawing.Size(116, 25)
        Me.btnEditMarze.TabIndex = 550
        Me.btnEditMarze.TabStop = False
        Me.btnEditMarze.Tag = ""
        Me.btnEditMarze.Text = "Upravit marži ( F6 )"
        '
        'btnZmenitZarazeni
        '
        Me.btnZmenitZarazeni.AutoTranslate = True
        Me.btnZmenitZarazeni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnZmenitZarazeni.Location = New System.Drawing.Point(162, 472)
        Me.btnZmenitZarazeni.Name = "btnZmenitZarazeni"
        Me.btnZmenitZarazeni.ShowOutline = False
        Me.btnZmenitZarazeni.Size = New System.Drawing.Size(116, 25)
        Me.btnZmenitZarazeni.TabIndex = 549
        Me.btnZmenitZarazeni.TabStop = False
        Me.btnZmenitZarazeni.Tag = ""
        Me.btnZmenitZarazeni.Text = "Změnit zařazení"
        '
        'lblSortiment
        '
        Appearance57.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance57.TextHAlignAsString = "Left"
        Appearance57.TextVAlignAsString = "Middle"
        Me.lblSortiment.Appearance = Appearance57
        Me.lblSortiment.AutoTranslate = True
        Me.lblSortiment.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSortiment.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSortiment.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSortiment.Location = New System.Drawing.Point(23, 447)
        Me.lblSortiment.Name = "lblSortiment"
        Me.lblSortiment.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSortiment.Size = New System.Drawing.Size(255, 19)
        Me.lblSortiment.TabIndex = 548
        Me.lblSortiment.Tag = ""
        Me.lblSortiment.Text = "Nejnižší nákupní cena:"
        '
        'lblPodskupina
        '
        Appearance58.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance58.TextHAlignAsString = "Left"
        Appearance58.TextVAlignAsString = "Middle"
        Me.lblPodskupina.Appearance = Appearance58
        Me.lblPodskupina.AutoTranslate = True
        Me.lblPodskupina.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPodskupina.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPodskupina.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodskupina.Location = New System.Drawing.Point(23, 427)
        Me.lblPodskupina.Name = "lblPodskupina"
        Me.lblPodskupina.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPodskupina.Size = New System.Drawing.Size(255, 19)
        Me.lblPodskupina.TabIndex = 547
        Me.lblPodskupina.Tag = ""
        Me.lblPodskupina.Text = "Nejnižší nákupní cena:"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.LightGray
        Me.Panel7.Location = New System.Drawing.Point(23, 400)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(255, 1)
        Me.Panel7.TabIndex = 546
        '
        'lblSkupina
        '
        Appearance59.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance59.TextHAlignAsString = "Left"
        Appearance59.TextVAlignAsString = "Middle"
        Me.lblSkupina.Appearance = Appearance59
        Me.lblSkupina.AutoTranslate = True
        Me.lblSkupina.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSkupina.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSkupina.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSkupina.Location = New System.Drawing.Point(23, 407)
        Me.lblSkupina.Name = "lblSkupina"
        Me.lblSkupina.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSkupina.Size = New System.Drawing.Size(255, 19)
        Me.lblSkupina.TabIndex = 543
        Me.lblSkupina.Tag = ""
        Me.lblSkupina.Text = "Nejnižší nákupní cena:"
        '
        'UA1
        '
        Me.UA1.AnimationEnabled = True
        Me.UA1.AnimationSpeed = 75
        Appearance60.BackColor = System.Drawing.Color.White
        Me.UA1.Appearance = Appearance60
        Me.UA1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UA1.CausesValidation = True
        Me.UA1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UA1.Location = New System.Drawing.Point(0, 24)
        Me.UA1.Margin = New System.Windows.Forms.Padding(0)
        Me.UA1.MarqueeAnimationStyle = Infragistics.Win.UltraActivityIndicator.MarqueeAnimationStyle.Left
        Appearance61.BackColor = System.Drawing.Color.Gold
        Appearance61.BackColor2 = System.Drawing.Color.Orange
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UA1.MarqueeFillAppearance = Appearance61
        Me.UA1.Name = "UA1"
        Me.UA1.Size = New System.Drawing.Size(293, 12)
        Me.UA1.TabIndex = 542
        Me.UA1.TabStop = True
        Me.UA1.UseAppStyling = False
        Me.UA1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UA1.ViewStyle = Infragistics.Win.UltraActivityIndicator.ActivityIndicatorViewStyle.MarqueeYBar
        Me.UA1.Visible = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.LightGray
        Me.Panel6.Location = New System.Drawing.Point(23, 128)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(255, 1)
        Me.Panel6.TabIndex = 541
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.LightGray
        Me.Panel5.Location = New System.Drawing.Point(23, 239)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(255, 1)
        Me.Panel5.TabIndex = 540
        '
        'btnMinMaxDodavatel
        '
        Me.btnMinMaxDodavatel.AutoTranslate = True
        Me.btnMinMaxDodavatel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnMinMaxDodavatel.Location = New System.Drawing.Point(114, 359)
        Me.btnMinMaxDodavatel.Name = "btnMinMaxDodavatel"
        Me.btnMinMaxDodavatel.ShowOutline = False
        Me.btnMinMaxDodavatel.Size = New System.Drawing.Size(164, 25)
        Me.btnMinMaxDodavatel.TabIndex = 539
        Me.btnMinMaxDodavatel.TabStop = False
        Me.btnMinMaxDodavatel.Tag = ""
        Me.btnMinMaxDodavatel.Text = "Upravit minimum (dodavatel)"
        '
        'lblMJ3
        '
        Appearance62.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance62.TextHAlignAsString = "Left"
        Appearance62.TextVAlignAsString = "Middle"
        Me.lblMJ3.Appearance = Appearance62
        Me.lblMJ3.AutoTranslate = True
        Me.lblMJ3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMJ3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMJ3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMJ3.Location = New System.Drawing.Point(251, 300)
        Me.lblMJ3.Name = "lblMJ3"
        Me.lblMJ3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMJ3.Size = New System.Drawing.Size(36, 19)
        Me.lblMJ3.TabIndex = 538
        Me.lblMJ3.Text = "---"
        '
        'lblMJ2
        '
        Appearance63.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance63.TextHAlignAsString = "Left"
        Appearance63.TextVAlignAsString = "Middle"
        Me.lblMJ2.Appearance = Appearance63
        Me.lblMJ2.AutoTranslate = True
        Me.lblMJ2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMJ2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMJ2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMJ2.Location = New System.Drawing.Point(251, 275)
        Me.lblMJ2.Name = "lblMJ2"
        Me.lblMJ2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMJ2.Size = New System.Drawing.Size(36, 19)
        Me.lblMJ2.TabIndex = 537
        Me.lblMJ2.Text = "---"
        '
        'btnMinMax
        '
        Me.btnMinMax.AutoTranslate = True
        Me.btnMinMax.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnMinMax.Location = New System.Drawing.Point(114, 328)
        Me.btnMinMax.Name = "btnMinMax"
        Me.btnMinMax.ShowOutline = False
        Me.btnMinMax.Size = New System.Drawing.Size(164, 25)
        Me.btnMinMax.TabIndex = 535
        Me.btnMinMax.TabStop = False
        Me.btnMinMax.Tag = ""
        Me.btnMinMax.Text = "Upravit minimum (skupina)"
        '
        'lblMaximum
        '
        Appearance64.FontData.BoldAsString = "True"
        Appearance64.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance64.TextHAlignAsString = "Right"
        Appearance64.TextVAlignAsString = "Middle"
        Me.lblMaximum.Appearance = Appearance64
        Me.lblMaximum.AutoTranslate = True
        Me.lblMaximum.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMaximum.Location = New System.Drawing.Point(162, 300)
        Me.lblMaximum.Name = "lblMaximum"
        Me.lblMaximum.Size = New System.Drawing.Size(83, 19)
        Me.lblMaximum.TabIndex = 534
        Me.lblMaximum.Text = "0.0"
        '
        'UltraLabel15
        '
        Appearance65.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance65.TextHAlignAsString = "Right"
        Appearance65.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = Appearance65
        Me.UltraLabel15.AutoTranslate = True
        Me.UltraLabel15.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel15.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel15.Location = New System.Drawing.Point(6, 300)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel15.Size = New System.Drawing.Size(150, 19)
        Me.UltraLabel15.TabIndex = 533
        Me.UltraLabel15.Tag = ""
        Me.UltraLabel15.Text = "Maximum (akt. sklad):"
        '
        'lblMinimum
        '
        Appearance66.FontData.BoldAsString = "True"
        Appearance66.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance66.TextHAlignAsString = "Right"
        Appearance66.TextVAlignAsString = "Middle"
        Me.lblMinimum.Appearance = Appearance66
        Me.lblMinimum.AutoTranslate = True
        Me.lblMinimum.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMinimum.Location = New System.Drawing.Point(162, 275)
        Me.lblMinimum.Name = "lblMinimum"
        Me.lblMinimum.Size = New System.Drawing.Size(83, 19)
        Me.lblMinimum.TabIndex = 532
        Me.lblMinimum.Text = "0.0"
        '
        'UltraLabel12
        '
        Appearance67.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance67.TextHAlignAsString = "Right"
        Appearance67.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance67
        Me.UltraLabel12.AutoTranslate = True
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel12.Location = New System.Drawing.Point(6, 275)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel12.Size = New System.Drawing.Size(150, 19)
        Me.UltraLabel12.TabIndex = 531
        Me.UltraLabel12.Tag = ""
        Me.UltraLabel12.Text = "Minimum (akt. sklad):"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 23)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(293, 1)
        Me.Panel4.TabIndex = 528
        '
        'btnEditPrice
        '
        Me.btnEditPrice.AutoTranslate = True
        Me.btnEditPrice.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnEditPrice.Location = New System.Drawing.Point(162, 90)
        Me.btnEditPrice.Name = "btnEditPrice"
        Me.btnEditPrice.ShowOutline = False
        Me.btnEditPrice.Size = New System.Drawing.Size(116, 25)
        Me.btnEditPrice.TabIndex = 527
        Me.btnEditPrice.TabStop = False
        Me.btnEditPrice.Tag = ""
        Me.btnEditPrice.Text = "Upravit cenu ( F7 ) "
        '
        'UltraLabel18
        '
        Appearance68.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance68.BackColor2 = System.Drawing.Color.LightGray
        Appearance68.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance68.Image = Global.IxleZa.Prijem.My.Resources.Resources.Info_16
        Appearance68.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance68.TextHAlignAsString = "Left"
        Appearance68.TextVAlignAsString = "Middle"
        Me.UltraLabel18.Appearance = Appearance68
        Me.UltraLabel18.AutoTranslate = True
        Me.UltraLabel18.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel18.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Padding = New System.Drawing.Size(5, 0)
        Me.UltraLabel18.Size = New System.Drawing.Size(293, 23)
        Me.UltraLabel18.TabIndex = 526
        Me.UltraLabel18.Text = "Informace"
        '
        'lblMinCena
        '
        Appearance69.FontData.BoldAsString = "True"
        Appearance69.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance69.TextHAlignAsString = "Right"
        Appearance69.TextVAlignAsString = "Middle"
        Me.lblMinCena.Appearance = Appearance69
        Me.lblMinCena.AutoTranslate = True
        Me.lblMinCena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMinCena.Location = New System.Drawing.Point(162, 209)
        Me.lblMinCena.Name = "lblMinCena"
        Me.lblMinCena.Size = New System.Drawing.Size(83, 19)
        Me.lblMinCena.TabIndex = 525
        Me.lblMinCena.Text = "0.0"
        '
        'lblMaxCena
        '
        Appearance70.FontData.BoldAsString = "True"
        Appearance70.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance70.TextHAlignAsString = "Right"
        Appearance70.TextVAlignAsString = "Middle"
        Me.lblMaxCena.Appearance = Appearance70
        Me.lblMaxCena.AutoTranslate = True
        Me.lblMaxCena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMaxCena.Location = New System.Drawing.Point(162, 185)
        Me.lblMaxCena.Name = "lblMaxCena"
        Me.lblMaxCena.Size = New System.Drawing.Size(83, 19)
        Me.lblMaxCena.TabIndex = 524
        Me.lblMaxCena.Text = "0.0"
        '
        'lblPokles
        '
        Appearance71.FontData.BoldAsString = "True"
        Appearance71.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance71.TextHAlignAsString = "Right"
        Appearance71.TextVAlignAsString = "Middle"
        Me.lblPokles.Appearance = Appearance71
        Me.lblPokles.AutoTranslate = True
        Me.lblPokles.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPokles.Location = New System.Drawing.Point(162, 162)
        Me.lblPokles.Name = "lblPokles"
        Me.lblPokles.Size = New System.Drawing.Size(83, 19)
        Me.lblPokles.TabIndex = 523
        Me.lblPokles.Text = "0.0"
        '
        'LblPredchoziCena
        '
        Appearance72.FontData.BoldAsString = "True"
        Appearance72.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance72.TextHAlignAsString = "Right"
        Appearance72.TextVAlignAsString = "Middle"
        Me.LblPredchoziCena.Appearance = Appearance72
        Me.LblPredchoziCena.AutoTranslate = True
        Me.LblPredchoziCena.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblPredchoziCena.Location = New System.Drawing.Point(162, 139)
        Me.LblPredchoziCena.Name = "LblPredchoziCena"
        Me.LblPredchoziCena.Size = New System.Drawing.Size(83, 19)
        Me.LblPredchoziCena.TabIndex = 522
        Me.LblPredchoziCena.Text = "0.0"
        '
        'lblMarze
        '
        Appearance73.FontData.BoldAsString = "True"
        Appearance73.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance73.TextHAlignAsString = "Right"
        Appearance73.TextVAlignAsString = "Middle"
        Me.lblMarze.Appearance = Appearance73
        Me.lblMarze.AutoTranslate = True
        Me.lblMarze.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMarze.Location = New System.Drawing.Point(162, 63)
        Me.lblMarze.Name = "lblMarze"
        Me.lblMarze.Size = New System.Drawing.Size(83, 19)
        Me.lblMarze.TabIndex = 521
        Me.lblMarze.Text = "0.0"
        '
        'lblMOC
        '
        Appearance74.FontData.BoldAsString = "True"
        Appearance74.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance74.TextHAlignAsString = "Right"
        Appearance74.TextVAlignAsString = "Middle"
        Me.lblMOC.Appearance = Appearance74
        Me.lblMOC.AutoTranslate = True
        Me.lblMOC.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMOC.Location = New System.Drawing.Point(162, 39)
        Me.lblMOC.Name = "lblMOC"
        Me.lblMOC.Size = New System.Drawing.Size(83, 19)
        Me.lblMOC.TabIndex = 520
        Me.lblMOC.Text = "0.0"
        '
        'UltraLabel17
        '
        Appearance75.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance75.TextHAlignAsString = "Left"
        Appearance75.TextVAlignAsString = "Middle"
        Me.UltraLabel17.Appearance = Appearance75
        Me.UltraLabel17.AutoTranslate = True
        Me.UltraLabel17.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel17.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel17.Location = New System.Drawing.Point(251, 162)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel17.Size = New System.Drawing.Size(36, 19)
        Me.UltraLabel17.TabIndex = 519
        Me.UltraLabel17.Text = "%"
        '
        'lblMena_13
        '
        Appearance77.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance77.TextHAlignAsString = "Left"
        Appearance77.TextVAlignAsString = "Middle"
        Me.lblMena_13.Appearance = Appearance77
        Me.lblMena_13.AutoTranslate = True
        Me.lblMena_13.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_13.Location = New System.Drawing.Point(251, 209)
        Me.lblMena_13.Name = "lblMena_13"
        Me.lblMena_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_13.Size = New System.Drawing.Size(36, 19)
        Me.lblMena_13.TabIndex = 518
        Me.lblMena_13.Text = "---"
        '
        'lblMena_12
        '
        Appearance78.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance78.TextHAlignAsString = "Left"
        Appearance78.TextVAlignAsString = "Middle"
        Me.lblMena_12.Appearance = Appearance78
        Me.lblMena_12.AutoTranslate = True
        Me.lblMena_12.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_12.Location = New System.Drawing.Point(251, 185)
        Me.lblMena_12.Name = "lblMena_12"
        Me.lblMena_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_12.Size = New System.Drawing.Size(36, 19)
        Me.lblMena_12.TabIndex = 517
        Me.lblMena_12.Text = "---"
        '
        'lblMena_11
        '
        Appearance79.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance79.TextHAlignAsString = "Left"
        Appearance79.TextVAlignAsString = "Middle"
        Me.lblMena_11.Appearance = Appearance79
        Me.lblMena_11.AutoTranslate = True
        Me.lblMena_11.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_11.Location = New System.Drawing.Point(251, 139)
        Me.lblMena_11.Name = "lblMena_11"
        Me.lblMena_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_11.Size = New System.Drawing.Size(36, 19)
        Me.lblMena_11.TabIndex = 516
        Me.lblMena_11.Text = "---"
        '
        'UltraLabel13
        '
        Appearance80.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance80.TextHAlignAsString = "Left"
        Appearance80.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance80
        Me.UltraLabel13.AutoTranslate = True
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel13.Location = New System.Drawing.Point(251, 63)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel13.Size = New System.Drawing.Size(36, 19)
        Me.UltraLabel13.TabIndex = 515
        Me.UltraLabel13.Text = "%"
        '
        'lblMena_10
        '
        Appearance81.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance81.TextHAlignAsString = "Left"
        Appearance81.TextVAlignAsString = "Middle"
        Me.lblMena_10.Appearance = Appearance81
        Me.lblMena_10.AutoTranslate = True
        Me.lblMena_10.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_10.Location = New System.Drawing.Point(251, 39)
        Me.lblMena_10.Name = "lblMena_10"
        Me.lblMena_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_10.Size = New System.Drawing.Size(36, 19)
        Me.lblMena_10.TabIndex = 514
        Me.lblMena_10.Text = "---"
        '
        'UltraLabel11
        '
        Appearance82.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance82.TextHAlignAsString = "Right"
        Appearance82.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance82
        Me.UltraLabel11.AutoTranslate = True
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel11.Location = New System.Drawing.Point(6, 209)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel11.Size = New System.Drawing.Size(150, 19)
        Me.UltraLabel11.TabIndex = 513
        Me.UltraLabel11.Tag = ""
        Me.UltraLabel11.Text = "Nejnižší nákupní cena:"
        '
        'UltraLabel10
        '
        Appearance83.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance83.TextHAlignAsString = "Right"
        Appearance83.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance83
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel10.Location = New System.Drawing.Point(6, 185)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel10.Size = New System.Drawing.Size(150, 19)
        Me.UltraLabel10.TabIndex = 512
        Me.UltraLabel10.Tag = ""
        Me.UltraLabel10.Text = "Nejvyšší nákupní cena:"
        '
        'lblPoklesNarustCaption
        '
        Appearance76.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance76.TextHAlignAsString = "Right"
        Appearance76.TextVAlignAsString = "Middle"
        Me.lblPoklesNarustCaption.Appearance = Appearance76
        Me.lblPoklesNarustCaption.AutoTranslate = True
        Me.lblPoklesNarustCaption.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPoklesNarustCaption.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPoklesNarustCaption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPoklesNarustCaption.Location = New System.Drawing.Point(6, 162)
        Me.lblPoklesNarustCaption.Name = "lblPoklesNarustCaption"
        Me.lblPoklesNarustCaption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPoklesNarustCaption.Size = New System.Drawing.Size(150, 19)
        Me.lblPoklesNarustCaption.TabIndex = 511
        Me.lblPoklesNarustCaption.Tag = ""
        Me.lblPoklesNarustCaption.Text = "Pokles/nárust ceny:"
        '
        'UltraLabel8
        '
        Appearance95.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance95.TextHAlignAsString = "Right"
        Appearance95.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance95
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel8.Location = New System.Drawing.Point(6, 139)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel8.Size = New System.Drawing.Size(150, 19)
        Me.UltraLabel8.TabIndex = 510
        Me.UltraLabel8.Tag = ""
        Me.UltraLabel8.Text = "Poslední nákupní cena:"
        '
        'UltraLabel7
        '
        Appearance88.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance88.TextHAlignAsString = "Right"
        Appearance88.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance88
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel7.Location = New System.Drawing.Point(6, 63)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel7.Size = New System.Drawing.Size(150, 19)
        Me.UltraLabel7.TabIndex = 509
        Me.UltraLabel7.Tag = ""
        Me.UltraLabel7.Text = "Aktuální marže:"
        '
        'UltraLabel6
        '
        Appearance84.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance84.TextHAlignAsString = "Right"
        Appearance84.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance84
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel6.Location = New System.Drawing.Point(6, 39)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel6.Size = New System.Drawing.Size(150, 19)
        Me.UltraLabel6.TabIndex = 508
        Me.UltraLabel6.Tag = ""
        Me.UltraLabel6.Text = "Maloobchodní cena (MOC):"
        '
        'MenuSplitterV1
        '
        Me.MenuSplitterV1.BackColor = System.Drawing.Color.Transparent
        Me.MenuSplitterV1.Dock = System.Windows.Forms.DockStyle.Right
        Me.MenuSplitterV1.Location = New System.Drawing.Point(554, 22)
        Me.MenuSplitterV1.Name = "MenuSplitterV1"
        Me.MenuSplitterV1.PaddingBottom = 0
        Me.MenuSplitterV1.PaddingTop = 0
        Me.MenuSplitterV1.PanelColor1 = System.Drawing.Color.Silver
        Me.MenuSplitterV1.PanelColor2 = System.Drawing.Color.White
        Me.MenuSplitterV1.Size = New System.Drawing.Size(2, 510)
        Me.MenuSplitterV1.TabIndex = 0
        '
        'ILabel1
        '
        Appearance85.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance85.TextHAlignAsString = "Right"
        Appearance85.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance85
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel1.Location = New System.Drawing.Point(6, 250)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel1.Size = New System.Drawing.Size(150, 19)
        Me.ILabel1.TabIndex = 551
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Skladem (akt. sklad):"
        '
        'lblSklad
        '
        Appearance86.FontData.BoldAsString = "True"
        Appearance86.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance86.TextHAlignAsString = "Right"
        Appearance86.TextVAlignAsString = "Middle"
        Me.lblSklad.Appearance = Appearance86
        Me.lblSklad.AutoTranslate = True
        Me.lblSklad.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSklad.Location = New System.Drawing.Point(162, 250)
        Me.lblSklad.Name = "lblSklad"
        Me.lblSklad.Size = New System.Drawing.Size(83, 19)
        Me.lblSklad.TabIndex = 552
        Me.lblSklad.Text = "0.0"
        '
        'ILabel2
        '
        Appearance87.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance87.TextHAlignAsString = "Left"
        Appearance87.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance87
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel2.Location = New System.Drawing.Point(251, 250)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel2.Size = New System.Drawing.Size(36, 19)
        Me.ILabel2.TabIndex = 553
        Me.ILabel2.Text = "ks"
        '
        'Polozka_Zbozi
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(849, 576)
        Me.ControlBox = False
        Me.Controls.Add(Me.Polozka_Zbozi_Fill_Panel)
        Me.Controls.Add(Me.MenuSplitterV1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.InfoLabel1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Polozka_Zbozi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Položka přijatého dokladu (Zboží)"
        CType(Me.txtZarukaDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmDPHProcenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Sleva_Castka_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_MJ_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_PoSleve_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMJednotky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Sleva_Procenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_MJ_PoSleve_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_Celkem_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeMnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_MJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSazbaDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_MJ_PoSleve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_Celkem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_PoSleve_SDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_PoSleve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_PoSleve_SDPH_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Sleva_Castka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Polozka_Zbozi_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.nmPriplatky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmPriplatkyCizi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
