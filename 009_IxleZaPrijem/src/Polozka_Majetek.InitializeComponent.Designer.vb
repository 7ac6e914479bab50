Partial Class Polozka_Majetek
    Inherits Ixleza.Controls.IForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Polozka_Majetek))
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab33 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.nmDPHProcenta = New Ixleza.Controls.INumericEditor()
        Me.LblKurz_6 = New Ixleza.Controls.ILabel()
        Me.LblKurz_5 = New Ixleza.Controls.ILabel()
        Me.LblKurz_4 = New Ixleza.Controls.ILabel()
        Me.LblKurz_3 = New Ixleza.Controls.ILabel()
        Me.LblKurz_2 = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.nm_Cena_MJ_PoSleve_Cizi = New Ixleza.Controls.INumericEditor()
        Me.lblMena_Cizi4 = New Ixleza.Controls.ILabel()
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.nm_Cena_MJ_PoSleve = New Ixleza.Controls.INumericEditor()
        Me.lblMena_4 = New Ixleza.Controls.ILabel()
        Me.nm_Cena_PoSleve_SDPH_Cizi = New Ixleza.Controls.INumericEditor()
        Me.lblMena_Cizi6 = New Ixleza.Controls.ILabel()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.nm_Cena_PoSleve_SDPH = New Ixleza.Controls.INumericEditor()
        Me.lblMena_6 = New Ixleza.Controls.ILabel()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.nmeMnozstvi = New Ixleza.Controls.INumericEditor()
        Me.btnCiselnikMJ = New Ixleza.Controls.IStandardButton()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.cboMJednotky = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.nm_Cena_PoSleve_Cizi = New Ixleza.Controls.INumericEditor()
        Me.nm_Cena_MJ_Cizi = New Ixleza.Controls.INumericEditor()
        Me.lblMena_Cizi5 = New Ixleza.Controls.ILabel()
        Me.lblMena_Cizi3 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.lblMena_Cizi2 = New Ixleza.Controls.ILabel()
        Me.lblMena_Cizi1 = New Ixleza.Controls.ILabel()
        Me.lblCenaPoSleve = New Ixleza.Controls.ILabel()
        Me.lblSlevaProc = New Ixleza.Controls.ILabel()
        Me.nm_Sleva_Castka_Cizi = New Ixleza.Controls.INumericEditor()
        Me.lblCenaCelkem = New Ixleza.Controls.ILabel()
        Me.lblCenaMJ = New Ixleza.Controls.ILabel()
        Me.nm_Sleva_Procenta = New Ixleza.Controls.INumericEditor()
        Me.lblSlevaCastka = New Ixleza.Controls.ILabel()
        Me.nm_Cena_Celkem_Cizi = New Ixleza.Controls.INumericEditor()
        Me.nm_Cena_MJ = New Ixleza.Controls.INumericEditor()
        Me.lblMena_2 = New Ixleza.Controls.ILabel()
        Me.nm_Cena_Celkem = New Ixleza.Controls.INumericEditor()
        Me.nm_Cena_PoSleve = New Ixleza.Controls.INumericEditor()
        Me.nm_Sleva_Castka = New Ixleza.Controls.INumericEditor()
        Me.lblMena_3 = New Ixleza.Controls.ILabel()
        Me.lblMena_1 = New Ixleza.Controls.ILabel()
        Me.lblMena_5 = New Ixleza.Controls.ILabel()
        Me.cboSazbaDPH = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblKurz_1 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.txeZakukaDo = New Ixleza.Controls.ITextEditor()
        Me.btnZaruka = New Ixleza.Controls.IStandardButton()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ChkMinusem = New Ixleza.Controls.IStandardCheckBox()
        Me.LblPredpisInfo = New Ixleza.Controls.ILabel()
        Me.Label13 = New Ixleza.Controls.ILabel()
        Me.CboMajetek = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.BtnCiSluzby = New Ixleza.Controls.IStandardButton()
        Me.ChkVytvoritKarty = New Ixleza.Controls.IStandardCheckBox()
        Me.TbMain = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TbPoznamka = New Ixleza.Controls.ITabControl()
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnRetry = New Ixleza.Controls.IStandardButton()
        Me.BtnPredkontace = New Ixleza.Controls.IStandardButton()
        Me.BtnCleneniDPH = New Ixleza.Controls.IStandardButton()
        Me.Polozka_Majetek_Fill_Panel = New System.Windows.Forms.Panel()
        Me.InfoLabel1 = New Core.InfoLabel()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.UltraTabPageControl4.SuspendLayout()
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
        Me.UltraTabPageControl6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.txeZakukaDo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.CboMajetek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbMain.SuspendLayout()
        CType(Me.TbPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbPoznamka.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.Polozka_Majetek_Fill_Panel.SuspendLayout()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl4.Controls.Add(Me.nmDPHProcenta)
        Me.UltraTabPageControl4.Controls.Add(Me.LblKurz_6)
        Me.UltraTabPageControl4.Controls.Add(Me.LblKurz_5)
        Me.UltraTabPageControl4.Controls.Add(Me.LblKurz_4)
        Me.UltraTabPageControl4.Controls.Add(Me.LblKurz_3)
        Me.UltraTabPageControl4.Controls.Add(Me.LblKurz_2)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl4.Controls.Add(Me.nm_Cena_MJ_PoSleve_Cizi)
        Me.UltraTabPageControl4.Controls.Add(Me.lblMena_Cizi4)
        Me.UltraTabPageControl4.Controls.Add(Me.Label9)
        Me.UltraTabPageControl4.Controls.Add(Me.nm_Cena_MJ_PoSleve)
        Me.UltraTabPageControl4.Controls.Add(Me.lblMena_4)
        Me.UltraTabPageControl4.Controls.Add(Me.nm_Cena_PoSleve_SDPH_Cizi)
        Me.UltraTabPageControl4.Controls.Add(Me.lblMena_Cizi6)
        Me.UltraTabPageControl4.Controls.Add(Me.Label4)
        Me.UltraTabPageControl4.Controls.Add(Me.nm_Cena_PoSleve_SDPH)
        Me.UltraTabPageControl4.Controls.Add(Me.lblMena_6)
        Me.UltraTabPageControl4.Controls.Add(Me.Label1)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl4.Controls.Add(Me.nmeMnozstvi)
        Me.UltraTabPageControl4.Controls.Add(Me.btnCiselnikMJ)
        Me.UltraTabPageControl4.Controls.Add(Me.Label5)
        Me.UltraTabPageControl4.Controls.Add(Me.cboMJednotky)
        Me.UltraTabPageControl4.Controls.Add(Me.nm_Cena_PoSleve_Cizi)
        Me.UltraTabPageControl4.Controls.Add(Me.nm_Cena_MJ_Cizi)
        Me.UltraTabPageControl4.Controls.Add(Me.lblMena_Cizi5)
        Me.UltraTabPageControl4.Controls.Add(Me.lblMena_Cizi3)
        Me.UltraTabPageControl4.Controls.Add(Me.Label3)
        Me.UltraTabPageControl4.Controls.Add(Me.lblMena_Cizi2)
        Me.UltraTabPageControl4.Controls.Add(Me.lblMena_Cizi1)
        Me.UltraTabPageControl4.Controls.Add(Me.lblCenaPoSleve)
        Me.UltraTabPageControl4.Controls.Add(Me.lblSlevaProc)
        Me.UltraTabPageControl4.Controls.Add(Me.nm_Sleva_Castka_Cizi)
        Me.UltraTabPageControl4.Controls.Add(Me.lblCenaCelkem)
        Me.UltraTabPageControl4.Controls.Add(Me.lblCenaMJ)
        Me.UltraTabPageControl4.Controls.Add(Me.nm_Sleva_Procenta)
        Me.UltraTabPageControl4.Controls.Add(Me.lblSlevaCastka)
        Me.UltraTabPageControl4.Controls.Add(Me.nm_Cena_Celkem_Cizi)
        Me.UltraTabPageControl4.Controls.Add(Me.nm_Cena_MJ)
        Me.UltraTabPageControl4.Controls.Add(Me.lblMena_2)
        Me.UltraTabPageControl4.Controls.Add(Me.nm_Cena_Celkem)
        Me.UltraTabPageControl4.Controls.Add(Me.nm_Cena_PoSleve)
        Me.UltraTabPageControl4.Controls.Add(Me.nm_Sleva_Castka)
        Me.UltraTabPageControl4.Controls.Add(Me.lblMena_3)
        Me.UltraTabPageControl4.Controls.Add(Me.lblMena_1)
        Me.UltraTabPageControl4.Controls.Add(Me.lblMena_5)
        Me.UltraTabPageControl4.Controls.Add(Me.cboSazbaDPH)
        Me.UltraTabPageControl4.Controls.Add(Me.LblKurz_1)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(546, 225)
        '
        'UltraLabel2
        '
        Appearance7.TextHAlignAsString = "Left"
        Me.UltraLabel2.Appearance = Appearance7
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(323, 178)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(28, 18)
        Me.UltraLabel2.TabIndex = 505
        Me.UltraLabel2.Text = "%"
        '
        'nmDPHProcenta
        '
        Me.nmDPHProcenta.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmDPHProcenta.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.nmDPHProcenta.FormatString = "## ### ##0.00"
        Me.nmDPHProcenta.Location = New System.Drawing.Point(248, 177)
        Me.nmDPHProcenta.MaskInput = "-nn.nn"
        Me.nmDPHProcenta.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nmDPHProcenta.MinValue = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nmDPHProcenta.Name = "nmDPHProcenta"
        Me.nmDPHProcenta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmDPHProcenta.Size = New System.Drawing.Size(69, 19)
        Me.nmDPHProcenta.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmDPHProcenta.TabIndex = 506
        Me.nmDPHProcenta.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmDPHProcenta.TabStop = False
        Me.nmDPHProcenta.TextRenderingMode = CType(0, Infragistics.Win.TextRenderingMode)
        '
        'LblKurz_6
        '
        Appearance45.TextHAlignAsString = "Center"
        Me.LblKurz_6.Appearance = Appearance45
        Me.LblKurz_6.Location = New System.Drawing.Point(288, 202)
        Me.LblKurz_6.Name = "LblKurz_6"
        Me.LblKurz_6.Size = New System.Drawing.Size(120, 18)
        Me.LblKurz_6.TabIndex = 367
        Me.LblKurz_6.Text = "0.0"
        '
        'LblKurz_5
        '
        Appearance57.TextHAlignAsString = "Center"
        Me.LblKurz_5.Appearance = Appearance57
        Me.LblKurz_5.Location = New System.Drawing.Point(288, 148)
        Me.LblKurz_5.Name = "LblKurz_5"
        Me.LblKurz_5.Size = New System.Drawing.Size(120, 18)
        Me.LblKurz_5.TabIndex = 366
        Me.LblKurz_5.Text = "0.0"
        '
        'LblKurz_4
        '
        Appearance43.TextHAlignAsString = "Center"
        Me.LblKurz_4.Appearance = Appearance43
        Me.LblKurz_4.Location = New System.Drawing.Point(288, 126)
        Me.LblKurz_4.Name = "LblKurz_4"
        Me.LblKurz_4.Size = New System.Drawing.Size(120, 18)
        Me.LblKurz_4.TabIndex = 365
        Me.LblKurz_4.Text = "0.0"
        '
        'LblKurz_3
        '
        Appearance48.TextHAlignAsString = "Center"
        Me.LblKurz_3.Appearance = Appearance48
        Me.LblKurz_3.Location = New System.Drawing.Point(288, 104)
        Me.LblKurz_3.Name = "LblKurz_3"
        Me.LblKurz_3.Size = New System.Drawing.Size(120, 18)
        Me.LblKurz_3.TabIndex = 364
        Me.LblKurz_3.Text = "0.0"
        '
        'LblKurz_2
        '
        Appearance49.TextHAlignAsString = "Center"
        Me.LblKurz_2.Appearance = Appearance49
        Me.LblKurz_2.Location = New System.Drawing.Point(288, 60)
        Me.LblKurz_2.Name = "LblKurz_2"
        Me.LblKurz_2.Size = New System.Drawing.Size(120, 18)
        Me.LblKurz_2.TabIndex = 363
        Me.LblKurz_2.Text = "0.0"
        '
        'UltraLabel3
        '
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.UltraLabel3.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.UltraLabel3.Location = New System.Drawing.Point(6, 170)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(532, 4)
        Me.UltraLabel3.TabIndex = 362
        '
        'nm_Cena_MJ_PoSleve_Cizi
        '
        Me.nm_Cena_MJ_PoSleve_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Cena_MJ_PoSleve_Cizi.FormatString = "## ### ##0.000"
        Me.nm_Cena_MJ_PoSleve_Cizi.Location = New System.Drawing.Point(164, 124)
        Me.nm_Cena_MJ_PoSleve_Cizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Cena_MJ_PoSleve_Cizi.Name = "nm_Cena_MJ_PoSleve_Cizi"
        Me.nm_Cena_MJ_PoSleve_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_MJ_PoSleve_Cizi.ReadOnly = True
        Me.nm_Cena_MJ_PoSleve_Cizi.Size = New System.Drawing.Size(82, 19)
        Me.nm_Cena_MJ_PoSleve_Cizi.TabIndex = 8
        '
        'lblMena_Cizi4
        '
        Appearance46.TextHAlignAsString = "Left"
        Me.lblMena_Cizi4.Appearance = Appearance46
        Me.lblMena_Cizi4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi4.Location = New System.Drawing.Point(248, 126)
        Me.lblMena_Cizi4.Name = "lblMena_Cizi4"
        Me.lblMena_Cizi4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi4.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi4.TabIndex = 359
        Me.lblMena_Cizi4.Text = "---"
        '
        'Label9
        '
        Appearance47.TextHAlignAsString = "Right"
        Me.Label9.Appearance = Appearance47
        Me.Label9.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(6, 124)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(156, 20)
        Me.Label9.TabIndex = 358
        Me.Label9.Tag = "<LS:766#>"
        Me.Label9.Text = "Za MJ po slevě :"
        '
        'nm_Cena_MJ_PoSleve
        '
        Me.nm_Cena_MJ_PoSleve.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Cena_MJ_PoSleve.FormatString = "## ### ##0.00"
        Me.nm_Cena_MJ_PoSleve.Location = New System.Drawing.Point(410, 124)
        Me.nm_Cena_MJ_PoSleve.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Cena_MJ_PoSleve.Name = "nm_Cena_MJ_PoSleve"
        Me.nm_Cena_MJ_PoSleve.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_MJ_PoSleve.ReadOnly = True
        Me.nm_Cena_MJ_PoSleve.Size = New System.Drawing.Size(89, 19)
        Me.nm_Cena_MJ_PoSleve.TabIndex = 361
        '
        'lblMena_4
        '
        Appearance22.TextHAlignAsString = "Left"
        Me.lblMena_4.Appearance = Appearance22
        Me.lblMena_4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_4.Location = New System.Drawing.Point(502, 124)
        Me.lblMena_4.Name = "lblMena_4"
        Me.lblMena_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_4.Size = New System.Drawing.Size(36, 20)
        Me.lblMena_4.TabIndex = 360
        Me.lblMena_4.Text = "---"
        '
        'nm_Cena_PoSleve_SDPH_Cizi
        '
        Me.nm_Cena_PoSleve_SDPH_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Cena_PoSleve_SDPH_Cizi.FormatString = "## ### ##0.000"
        Me.nm_Cena_PoSleve_SDPH_Cizi.Location = New System.Drawing.Point(164, 200)
        Me.nm_Cena_PoSleve_SDPH_Cizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Cena_PoSleve_SDPH_Cizi.Name = "nm_Cena_PoSleve_SDPH_Cizi"
        Me.nm_Cena_PoSleve_SDPH_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_PoSleve_SDPH_Cizi.ReadOnly = True
        Me.nm_Cena_PoSleve_SDPH_Cizi.Size = New System.Drawing.Size(82, 19)
        Me.nm_Cena_PoSleve_SDPH_Cizi.TabIndex = 352
        '
        'lblMena_Cizi6
        '
        Appearance63.TextHAlignAsString = "Left"
        Me.lblMena_Cizi6.Appearance = Appearance63
        Me.lblMena_Cizi6.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi6.Location = New System.Drawing.Point(248, 202)
        Me.lblMena_Cizi6.Name = "lblMena_Cizi6"
        Me.lblMena_Cizi6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi6.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi6.TabIndex = 354
        Me.lblMena_Cizi6.Text = "---"
        '
        'Label4
        '
        Appearance64.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance64
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(6, 200)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(156, 20)
        Me.Label4.TabIndex = 353
        Me.Label4.Tag = "<LS:769#>"
        Me.Label4.Text = "Celkem po slevě (s DPH) :"
        '
        'nm_Cena_PoSleve_SDPH
        '
        Me.nm_Cena_PoSleve_SDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Cena_PoSleve_SDPH.FormatString = "## ### ##0.00"
        Me.nm_Cena_PoSleve_SDPH.Location = New System.Drawing.Point(410, 200)
        Me.nm_Cena_PoSleve_SDPH.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Cena_PoSleve_SDPH.Name = "nm_Cena_PoSleve_SDPH"
        Me.nm_Cena_PoSleve_SDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_PoSleve_SDPH.ReadOnly = True
        Me.nm_Cena_PoSleve_SDPH.Size = New System.Drawing.Size(89, 19)
        Me.nm_Cena_PoSleve_SDPH.TabIndex = 356
        '
        'lblMena_6
        '
        Appearance65.TextHAlignAsString = "Left"
        Me.lblMena_6.Appearance = Appearance65
        Me.lblMena_6.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_6.Location = New System.Drawing.Point(502, 200)
        Me.lblMena_6.Name = "lblMena_6"
        Me.lblMena_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_6.Size = New System.Drawing.Size(36, 20)
        Me.lblMena_6.TabIndex = 355
        Me.lblMena_6.Text = "---"
        '
        'Label1
        '
        Appearance66.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance66
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(6, 178)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(156, 20)
        Me.Label1.TabIndex = 351
        Me.Label1.Tag = "<LS:768#>"
        Me.Label1.Text = "Sazba DPH :"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.UltraLabel1.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.UltraLabel1.Location = New System.Drawing.Point(6, 30)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(532, 4)
        Me.UltraLabel1.TabIndex = 350
        '
        'nmeMnozstvi
        '
        Me.nmeMnozstvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmeMnozstvi.FormatString = "### ##0.000"
        Me.nmeMnozstvi.Location = New System.Drawing.Point(164, 8)
        Me.nmeMnozstvi.MaskInput = "-nnn nnn.nnn"
        Me.nmeMnozstvi.Name = "nmeMnozstvi"
        Me.nmeMnozstvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeMnozstvi.Size = New System.Drawing.Size(82, 19)
        Me.nmeMnozstvi.TabIndex = 3
        Me.nmeMnozstvi.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnCiselnikMJ
        '
        Appearance23.Image = resources.GetObject("Appearance23.Image")
        Me.btnCiselnikMJ.Appearance = Appearance23
        Me.btnCiselnikMJ.ForeColor = System.Drawing.Color.Black
        Me.btnCiselnikMJ.Location = New System.Drawing.Point(502, 8)
        Me.btnCiselnikMJ.Name = "btnCiselnikMJ"
        Me.btnCiselnikMJ.Size = New System.Drawing.Size(21, 19)
        Me.btnCiselnikMJ.TabIndex = 103
        Me.btnCiselnikMJ.TabStop = False
        '
        'Label5
        '
        Appearance51.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance51
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(6, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(156, 18)
        Me.Label5.TabIndex = 35
        Me.Label5.Tag = "<LS:760#>"
        Me.Label5.Text = "Množství MJ :"
        '
        'cboMJednotky
        '
        Me.cboMJednotky.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.cboMJednotky.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.cboMJednotky.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboMJednotky.Location = New System.Drawing.Point(248, 8)
        Me.cboMJednotky.Name = "cboMJednotky"
        Me.cboMJednotky.Size = New System.Drawing.Size(252, 19)
        Me.cboMJednotky.TabIndex = 102
        '
        'nm_Cena_PoSleve_Cizi
        '
        Me.nm_Cena_PoSleve_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Cena_PoSleve_Cizi.FormatString = "## ### ##0.000"
        Me.nm_Cena_PoSleve_Cizi.Location = New System.Drawing.Point(164, 146)
        Me.nm_Cena_PoSleve_Cizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Cena_PoSleve_Cizi.Name = "nm_Cena_PoSleve_Cizi"
        Me.nm_Cena_PoSleve_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_PoSleve_Cizi.ReadOnly = True
        Me.nm_Cena_PoSleve_Cizi.Size = New System.Drawing.Size(82, 19)
        Me.nm_Cena_PoSleve_Cizi.TabIndex = 9
        '
        'nm_Cena_MJ_Cizi
        '
        Me.nm_Cena_MJ_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Cena_MJ_Cizi.FormatString = "## ### ##0.000"
        Me.nm_Cena_MJ_Cizi.Location = New System.Drawing.Point(164, 36)
        Me.nm_Cena_MJ_Cizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Cena_MJ_Cizi.Name = "nm_Cena_MJ_Cizi"
        Me.nm_Cena_MJ_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_MJ_Cizi.Size = New System.Drawing.Size(82, 19)
        Me.nm_Cena_MJ_Cizi.TabIndex = 4
        '
        'lblMena_Cizi5
        '
        Appearance21.TextHAlignAsString = "Left"
        Me.lblMena_Cizi5.Appearance = Appearance21
        Me.lblMena_Cizi5.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi5.Location = New System.Drawing.Point(248, 148)
        Me.lblMena_Cizi5.Name = "lblMena_Cizi5"
        Me.lblMena_Cizi5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi5.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi5.TabIndex = 53
        Me.lblMena_Cizi5.Text = "---"
        '
        'lblMena_Cizi3
        '
        Appearance8.TextHAlignAsString = "Left"
        Me.lblMena_Cizi3.Appearance = Appearance8
        Me.lblMena_Cizi3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi3.Location = New System.Drawing.Point(248, 104)
        Me.lblMena_Cizi3.Name = "lblMena_Cizi3"
        Me.lblMena_Cizi3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi3.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi3.TabIndex = 52
        Me.lblMena_Cizi3.Text = "---"
        '
        'Label3
        '
        Appearance10.TextHAlignAsString = "Left"
        Me.Label3.Appearance = Appearance10
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(248, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(38, 18)
        Me.Label3.TabIndex = 51
        Me.Label3.Text = "%"
        '
        'lblMena_Cizi2
        '
        Appearance9.TextHAlignAsString = "Left"
        Me.lblMena_Cizi2.Appearance = Appearance9
        Me.lblMena_Cizi2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi2.Location = New System.Drawing.Point(248, 60)
        Me.lblMena_Cizi2.Name = "lblMena_Cizi2"
        Me.lblMena_Cizi2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi2.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi2.TabIndex = 50
        Me.lblMena_Cizi2.Text = "---"
        '
        'lblMena_Cizi1
        '
        Appearance24.TextHAlignAsString = "Left"
        Me.lblMena_Cizi1.Appearance = Appearance24
        Me.lblMena_Cizi1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi1.Location = New System.Drawing.Point(248, 38)
        Me.lblMena_Cizi1.Name = "lblMena_Cizi1"
        Me.lblMena_Cizi1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi1.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi1.TabIndex = 48
        Me.lblMena_Cizi1.Text = "---"
        '
        'lblCenaPoSleve
        '
        Appearance50.TextHAlignAsString = "Right"
        Me.lblCenaPoSleve.Appearance = Appearance50
        Me.lblCenaPoSleve.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaPoSleve.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaPoSleve.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaPoSleve.Location = New System.Drawing.Point(6, 146)
        Me.lblCenaPoSleve.Name = "lblCenaPoSleve"
        Me.lblCenaPoSleve.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaPoSleve.Size = New System.Drawing.Size(156, 20)
        Me.lblCenaPoSleve.TabIndex = 45
        Me.lblCenaPoSleve.Tag = "<LS:767#>"
        Me.lblCenaPoSleve.Text = "Celkem po slevě :"
        '
        'lblSlevaProc
        '
        Appearance52.TextHAlignAsString = "Right"
        Me.lblSlevaProc.Appearance = Appearance52
        Me.lblSlevaProc.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaProc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaProc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSlevaProc.Location = New System.Drawing.Point(6, 80)
        Me.lblSlevaProc.Name = "lblSlevaProc"
        Me.lblSlevaProc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaProc.Size = New System.Drawing.Size(156, 20)
        Me.lblSlevaProc.TabIndex = 43
        Me.lblSlevaProc.Tag = "<LS:764#>"
        Me.lblSlevaProc.Text = "Sleva - % :"
        '
        'nm_Sleva_Castka_Cizi
        '
        Me.nm_Sleva_Castka_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Sleva_Castka_Cizi.FormatString = "## ### ##0.000"
        Me.nm_Sleva_Castka_Cizi.Location = New System.Drawing.Point(164, 102)
        Me.nm_Sleva_Castka_Cizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Sleva_Castka_Cizi.Name = "nm_Sleva_Castka_Cizi"
        Me.nm_Sleva_Castka_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Sleva_Castka_Cizi.Size = New System.Drawing.Size(82, 19)
        Me.nm_Sleva_Castka_Cizi.TabIndex = 7
        '
        'lblCenaCelkem
        '
        Appearance53.TextHAlignAsString = "Right"
        Me.lblCenaCelkem.Appearance = Appearance53
        Me.lblCenaCelkem.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaCelkem.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaCelkem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaCelkem.Location = New System.Drawing.Point(6, 58)
        Me.lblCenaCelkem.Name = "lblCenaCelkem"
        Me.lblCenaCelkem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaCelkem.Size = New System.Drawing.Size(156, 20)
        Me.lblCenaCelkem.TabIndex = 39
        Me.lblCenaCelkem.Tag = "<LS:763#>"
        Me.lblCenaCelkem.Text = "Cena celkem :"
        '
        'lblCenaMJ
        '
        Appearance54.TextHAlignAsString = "Right"
        Me.lblCenaMJ.Appearance = Appearance54
        Me.lblCenaMJ.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaMJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaMJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaMJ.Location = New System.Drawing.Point(6, 36)
        Me.lblCenaMJ.Name = "lblCenaMJ"
        Me.lblCenaMJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaMJ.Size = New System.Drawing.Size(156, 20)
        Me.lblCenaMJ.TabIndex = 37
        Me.lblCenaMJ.Tag = "<LS:761#>"
        Me.lblCenaMJ.Text = "Cena za MJ :"
        '
        'nm_Sleva_Procenta
        '
        Me.nm_Sleva_Procenta.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Sleva_Procenta.FormatString = "## ### ##0.000"
        Me.nm_Sleva_Procenta.Location = New System.Drawing.Point(164, 80)
        Me.nm_Sleva_Procenta.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Sleva_Procenta.Name = "nm_Sleva_Procenta"
        Me.nm_Sleva_Procenta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Sleva_Procenta.Size = New System.Drawing.Size(82, 19)
        Me.nm_Sleva_Procenta.TabIndex = 6
        '
        'lblSlevaCastka
        '
        Appearance41.TextHAlignAsString = "Right"
        Me.lblSlevaCastka.Appearance = Appearance41
        Me.lblSlevaCastka.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaCastka.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaCastka.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSlevaCastka.Location = New System.Drawing.Point(6, 102)
        Me.lblSlevaCastka.Name = "lblSlevaCastka"
        Me.lblSlevaCastka.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaCastka.Size = New System.Drawing.Size(156, 20)
        Me.lblSlevaCastka.TabIndex = 41
        Me.lblSlevaCastka.Tag = "<LS:765#>"
        Me.lblSlevaCastka.Text = "Sleva - částka :"
        '
        'nm_Cena_Celkem_Cizi
        '
        Me.nm_Cena_Celkem_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Cena_Celkem_Cizi.FormatString = "## ### ##0.000"
        Me.nm_Cena_Celkem_Cizi.Location = New System.Drawing.Point(164, 58)
        Me.nm_Cena_Celkem_Cizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Cena_Celkem_Cizi.Name = "nm_Cena_Celkem_Cizi"
        Me.nm_Cena_Celkem_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_Celkem_Cizi.Size = New System.Drawing.Size(82, 19)
        Me.nm_Cena_Celkem_Cizi.TabIndex = 5
        '
        'nm_Cena_MJ
        '
        Me.nm_Cena_MJ.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Cena_MJ.FormatString = "## ### ##0.00"
        Me.nm_Cena_MJ.Location = New System.Drawing.Point(410, 36)
        Me.nm_Cena_MJ.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Cena_MJ.Name = "nm_Cena_MJ"
        Me.nm_Cena_MJ.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_MJ.ReadOnly = True
        Me.nm_Cena_MJ.Size = New System.Drawing.Size(89, 19)
        Me.nm_Cena_MJ.TabIndex = 57
        '
        'lblMena_2
        '
        Appearance13.TextHAlignAsString = "Left"
        Me.lblMena_2.Appearance = Appearance13
        Me.lblMena_2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_2.Location = New System.Drawing.Point(502, 60)
        Me.lblMena_2.Name = "lblMena_2"
        Me.lblMena_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_2.Size = New System.Drawing.Size(36, 18)
        Me.lblMena_2.TabIndex = 60
        Me.lblMena_2.Text = "---"
        '
        'nm_Cena_Celkem
        '
        Me.nm_Cena_Celkem.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Cena_Celkem.FormatString = "## ### ##0.00"
        Me.nm_Cena_Celkem.Location = New System.Drawing.Point(410, 58)
        Me.nm_Cena_Celkem.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Cena_Celkem.Name = "nm_Cena_Celkem"
        Me.nm_Cena_Celkem.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_Celkem.ReadOnly = True
        Me.nm_Cena_Celkem.Size = New System.Drawing.Size(89, 19)
        Me.nm_Cena_Celkem.TabIndex = 61
        '
        'nm_Cena_PoSleve
        '
        Me.nm_Cena_PoSleve.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Cena_PoSleve.FormatString = "## ### ##0.00"
        Me.nm_Cena_PoSleve.Location = New System.Drawing.Point(410, 146)
        Me.nm_Cena_PoSleve.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Cena_PoSleve.Name = "nm_Cena_PoSleve"
        Me.nm_Cena_PoSleve.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_PoSleve.ReadOnly = True
        Me.nm_Cena_PoSleve.Size = New System.Drawing.Size(89, 19)
        Me.nm_Cena_PoSleve.TabIndex = 67
        '
        'nm_Sleva_Castka
        '
        Me.nm_Sleva_Castka.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Sleva_Castka.FormatString = "## ### ##0.00"
        Me.nm_Sleva_Castka.Location = New System.Drawing.Point(410, 102)
        Me.nm_Sleva_Castka.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Sleva_Castka.Name = "nm_Sleva_Castka"
        Me.nm_Sleva_Castka.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Sleva_Castka.ReadOnly = True
        Me.nm_Sleva_Castka.Size = New System.Drawing.Size(89, 19)
        Me.nm_Sleva_Castka.TabIndex = 64
        '
        'lblMena_3
        '
        Appearance14.TextHAlignAsString = "Left"
        Me.lblMena_3.Appearance = Appearance14
        Me.lblMena_3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_3.Location = New System.Drawing.Point(502, 102)
        Me.lblMena_3.Name = "lblMena_3"
        Me.lblMena_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_3.Size = New System.Drawing.Size(36, 20)
        Me.lblMena_3.TabIndex = 63
        Me.lblMena_3.Text = "---"
        '
        'lblMena_1
        '
        Appearance11.TextHAlignAsString = "Left"
        Me.lblMena_1.Appearance = Appearance11
        Me.lblMena_1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_1.Location = New System.Drawing.Point(502, 38)
        Me.lblMena_1.Name = "lblMena_1"
        Me.lblMena_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_1.Size = New System.Drawing.Size(36, 18)
        Me.lblMena_1.TabIndex = 58
        Me.lblMena_1.Text = "---"
        '
        'lblMena_5
        '
        Appearance12.TextHAlignAsString = "Left"
        Me.lblMena_5.Appearance = Appearance12
        Me.lblMena_5.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_5.Location = New System.Drawing.Point(502, 146)
        Me.lblMena_5.Name = "lblMena_5"
        Me.lblMena_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_5.Size = New System.Drawing.Size(36, 20)
        Me.lblMena_5.TabIndex = 66
        Me.lblMena_5.Text = "---"
        '
        'cboSazbaDPH
        '
        Me.cboSazbaDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.cboSazbaDPH.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.cboSazbaDPH.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboSazbaDPH.Location = New System.Drawing.Point(164, 178)
        Me.cboSazbaDPH.Name = "cboSazbaDPH"
        Me.cboSazbaDPH.Size = New System.Drawing.Size(82, 19)
        Me.cboSazbaDPH.TabIndex = 10
        '
        'LblKurz_1
        '
        Appearance61.TextHAlignAsString = "Center"
        Me.LblKurz_1.Appearance = Appearance61
        Me.LblKurz_1.Location = New System.Drawing.Point(288, 38)
        Me.LblKurz_1.Name = "LblKurz_1"
        Me.LblKurz_1.Size = New System.Drawing.Size(120, 18)
        Me.LblKurz_1.TabIndex = 104
        Me.LblKurz_1.Text = "0.0"
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.GroupBox5)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(546, 225)
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txeZakukaDo)
        Me.GroupBox5.Controls.Add(Me.btnZaruka)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Location = New System.Drawing.Point(164, 20)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(200, 44)
        Me.InboxControlStyler1.SetStyleSettings(Me.GroupBox5, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.GroupBox5.TabIndex = 40
        Me.GroupBox5.TabStop = False
        '
        'txeZakukaDo
        '
        Me.txeZakukaDo.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.txeZakukaDo.Enabled = False
        Me.txeZakukaDo.Location = New System.Drawing.Point(72, 18)
        Me.txeZakukaDo.Name = "txeZakukaDo"
        Me.txeZakukaDo.Size = New System.Drawing.Size(68, 19)
        Me.txeZakukaDo.TabIndex = 12
        Me.txeZakukaDo.Text = "12.12.2004"
        '
        'btnZaruka
        '
        Appearance56.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnZaruka.Appearance = Appearance56
        Me.btnZaruka.ForeColor = System.Drawing.Color.Black
        Me.btnZaruka.Location = New System.Drawing.Point(144, 18)
        Me.btnZaruka.Name = "btnZaruka"
        Me.btnZaruka.Size = New System.Drawing.Size(50, 20)
        Me.btnZaruka.TabIndex = 13
        Me.btnZaruka.TabStop = False
        Me.btnZaruka.Tag = "<LS:771#>"
        Me.btnZaruka.Text = "Upravit"
        '
        'Label7
        '
        Appearance55.TextHAlignAsString = "Right"
        Me.Label7.Appearance = Appearance55
        Me.Label7.Location = New System.Drawing.Point(8, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 18)
        Me.Label7.TabIndex = 111
        Me.Label7.Tag = "<LS:770#>"
        Me.Label7.Text = "Záruka do :"
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.TxtPoznamka)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(546, 71)
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.TxtPoznamka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPoznamka.Location = New System.Drawing.Point(0, 0)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(546, 71)
        Me.TxtPoznamka.TabIndex = 0
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.ChkMinusem)
        Me.UltraTabPageControl1.Controls.Add(Me.LblPredpisInfo)
        Me.UltraTabPageControl1.Controls.Add(Me.Label13)
        Me.UltraTabPageControl1.Controls.Add(Me.CboMajetek)
        Me.UltraTabPageControl1.Controls.Add(Me.BtnCiSluzby)
        Me.UltraTabPageControl1.Controls.Add(Me.ChkVytvoritKarty)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(546, 81)
        '
        'ChkMinusem
        '
        Me.ChkMinusem.ForeColor = System.Drawing.Color.Crimson
        Me.ChkMinusem.Location = New System.Drawing.Point(294, 58)
        Me.ChkMinusem.Name = "ChkMinusem"
        Me.ChkMinusem.Size = New System.Drawing.Size(250, 20)
        Me.ChkMinusem.TabIndex = 314
        Me.ChkMinusem.Tag = "<LS:759#>"
        Me.ChkMinusem.Text = "Zavést položku mínusem"
        '
        'LblPredpisInfo
        '
        Me.LblPredpisInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblPredpisInfo.ImageSize = New System.Drawing.Size(24, 24)
        Me.LblPredpisInfo.Location = New System.Drawing.Point(0, 0)
        Me.LblPredpisInfo.Name = "LblPredpisInfo"
        Me.LblPredpisInfo.Size = New System.Drawing.Size(546, 32)
        Me.LblPredpisInfo.TabIndex = 313
        '
        'Label13
        '
        Appearance62.TextHAlignAsString = "Right"
        Me.Label13.Appearance = Appearance62
        Me.Label13.Location = New System.Drawing.Point(6, 36)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(96, 20)
        Me.Label13.TabIndex = 127
        Me.Label13.Tag = "<LS:757#>"
        Me.Label13.Text = "Popis majetku :"
        '
        'CboMajetek
        '
        Me.CboMajetek.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboMajetek.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboMajetek.Location = New System.Drawing.Point(104, 36)
        Me.CboMajetek.Name = "CboMajetek"
        Me.CboMajetek.Size = New System.Drawing.Size(418, 19)
        Me.CboMajetek.TabIndex = 128
        '
        'BtnCiSluzby
        '
        Appearance44.Image = resources.GetObject("Appearance44.Image")
        Me.BtnCiSluzby.Appearance = Appearance44
        Me.BtnCiSluzby.ForeColor = System.Drawing.Color.Black
        Me.BtnCiSluzby.Location = New System.Drawing.Point(524, 36)
        Me.BtnCiSluzby.Name = "BtnCiSluzby"
        Me.BtnCiSluzby.Size = New System.Drawing.Size(20, 19)
        Me.BtnCiSluzby.TabIndex = 129
        Me.BtnCiSluzby.TabStop = False
        '
        'ChkVytvoritKarty
        '
        Me.ChkVytvoritKarty.Checked = True
        Me.ChkVytvoritKarty.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkVytvoritKarty.Location = New System.Drawing.Point(104, 58)
        Me.ChkVytvoritKarty.Name = "ChkVytvoritKarty"
        Me.ChkVytvoritKarty.Size = New System.Drawing.Size(178, 20)
        Me.ChkVytvoritKarty.TabIndex = 305
        Me.ChkVytvoritKarty.Tag = "<LS:758#>"
        Me.ChkVytvoritKarty.Text = "Vytvořit karty majetku"
        '
        'TbMain
        '
        Me.TbMain.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TbMain.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.TbMain.Controls.Add(Me.UltraTabPageControl4)
        Me.TbMain.Controls.Add(Me.UltraTabPageControl6)
        Me.TbMain.Location = New System.Drawing.Point(10, 155)
        Me.TbMain.Name = "TbMain"
        Me.TbMain.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.TbMain.Size = New System.Drawing.Size(548, 246)
        Me.TbMain.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TbMain.TabIndex = 301
        UltraTab3.TabPage = Me.UltraTabPageControl4
        UltraTab3.Tag = "<LS:778#>"
        UltraTab3.Text = "Množství a cena"
        UltraTab4.TabPage = Me.UltraTabPageControl6
        UltraTab4.Tag = "<LS:779#>"
        UltraTab4.Text = "Záruka"
        Me.TbMain.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab4})
        Me.TbMain.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.TbMain.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(546, 225)
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(546, 71)
        '
        'TbPoznamka
        '
        Me.TbPoznamka.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TbPoznamka.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.TbPoznamka.Controls.Add(Me.UltraTabPageControl8)
        Me.TbPoznamka.Location = New System.Drawing.Point(10, 407)
        Me.TbPoznamka.Name = "TbPoznamka"
        Me.TbPoznamka.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.TbPoznamka.Size = New System.Drawing.Size(548, 92)
        Me.TbPoznamka.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TbPoznamka.TabIndex = 302
        UltraTab1.Key = "POZ"
        UltraTab1.TabPage = Me.UltraTabPageControl8
        UltraTab1.Tag = "<LS:780#>"
        UltraTab1.Text = "Poznámka"
        Me.TbPoznamka.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.TbPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.TbPoznamka.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Location = New System.Drawing.Point(10, 47)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(548, 102)
        Me.UltraTabControl1.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl1.TabIndex = 303
        UltraTab33.Key = "POZ"
        UltraTab33.TabPage = Me.UltraTabPageControl1
        UltraTab33.Tag = "<LS:777#>"
        UltraTab33.Text = "Informace o majetku"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab33})
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl1.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(546, 81)
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(485, 505)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(82, 28)
        Me.BtnStorno.TabIndex = 12
        Me.BtnStorno.Tag = "<LS:776#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(303, 505)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(82, 28)
        Me.BtnOK.TabIndex = 10
        Me.BtnOK.Tag = "<LS:774#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnRetry
        '
        Me.BtnRetry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRetry.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnRetry.Location = New System.Drawing.Point(389, 505)
        Me.BtnRetry.Name = "BtnRetry"
        Me.BtnRetry.ShowOutline = False
        Me.BtnRetry.Size = New System.Drawing.Size(92, 28)
        Me.BtnRetry.TabIndex = 11
        Me.BtnRetry.Tag = "<LS:775#>"
        Me.BtnRetry.Text = "Uložit + nová"
        '
        'BtnPredkontace
        '
        Me.BtnPredkontace.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPredkontace.Location = New System.Drawing.Point(21, 505)
        Me.BtnPredkontace.Name = "BtnPredkontace"
        Me.BtnPredkontace.ShowOutline = False
        Me.BtnPredkontace.Size = New System.Drawing.Size(96, 28)
        Me.BtnPredkontace.TabIndex = 353
        Me.BtnPredkontace.Tag = "<LS:772#>"
        Me.BtnPredkontace.Text = "Předkontace"
        '
        'BtnCleneniDPH
        '
        Me.BtnCleneniDPH.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCleneniDPH.Location = New System.Drawing.Point(119, 505)
        Me.BtnCleneniDPH.Name = "BtnCleneniDPH"
        Me.BtnCleneniDPH.ShowOutline = False
        Me.BtnCleneniDPH.Size = New System.Drawing.Size(96, 28)
        Me.BtnCleneniDPH.TabIndex = 371
        Me.BtnCleneniDPH.Tag = "<LS:773#>"
        Me.BtnCleneniDPH.Text = "Členění DPH"
        '
        'Polozka_Majetek_Fill_Panel
        '
        Me.Polozka_Majetek_Fill_Panel.Controls.Add(Me.BtnCleneniDPH)
        Me.Polozka_Majetek_Fill_Panel.Controls.Add(Me.InfoLabel1)
        Me.Polozka_Majetek_Fill_Panel.Controls.Add(Me.BtnPredkontace)
        Me.Polozka_Majetek_Fill_Panel.Controls.Add(Me.BtnRetry)
        Me.Polozka_Majetek_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Polozka_Majetek_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Polozka_Majetek_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.Polozka_Majetek_Fill_Panel.Controls.Add(Me.TbPoznamka)
        Me.Polozka_Majetek_Fill_Panel.Controls.Add(Me.TbMain)
        Me.Polozka_Majetek_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Polozka_Majetek_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Polozka_Majetek_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Polozka_Majetek_Fill_Panel.Name = "Polozka_Majetek_Fill_Panel"
        Me.Polozka_Majetek_Fill_Panel.Size = New System.Drawing.Size(575, 541)
        Me.InboxControlStyler1.SetStyleSettings(Me.Polozka_Majetek_Fill_Panel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Polozka_Majetek_Fill_Panel.TabIndex = 0
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Form
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(575, 22)
        Me.InfoLabel1.TabIndex = 370
        Me.InfoLabel1.UnlockButton = False
        '
        'Polozka_Majetek
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(575, 541)
        Me.ControlBox = False
        Me.Controls.Add(Me.Polozka_Majetek_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Polozka_Majetek"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Tag = "<LS:756#>"
        Me.Text = "Položka přijatého dokladu (majetek)"
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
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
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.txeZakukaDo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl8.PerformLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.CboMajetek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbMain.ResumeLayout(False)
        CType(Me.TbPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbPoznamka.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.Polozka_Majetek_Fill_Panel.ResumeLayout(False)
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
