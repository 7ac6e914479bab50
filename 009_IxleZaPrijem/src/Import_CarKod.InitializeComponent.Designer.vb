Partial Class Import_CarKod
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
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.TxtCarKod = New Ixleza.Controls.ITextEditor()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.nmMnozstvi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.BtnObchodni_Dodavatel = New Ixleza.Controls.IStandardButton()
        Me.TxtCiziKod = New Ixleza.Controls.ITextEditor()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.SoundPlayerControl1 = New Core.Multimedia.SoundPlayerControl()
        Me.Import_CarKod_Fill_Panel = New System.Windows.Forms.Panel()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.txtKodSkupiny = New Ixleza.Controls.ITextEditor()
        Me.nmPriplatky = New Ixleza.Controls.INumericEditor()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.lblMena_7 = New Ixleza.Controls.ILabel()
        Me.lblMena_Cizi7 = New Ixleza.Controls.ILabel()
        Me.nmPriplatkyCizi = New Ixleza.Controls.INumericEditor()
        Me.lblMena_Cizi6 = New Ixleza.Controls.ILabel()
        Me.lblMena_Cizi2 = New Ixleza.Controls.ILabel()
        Me.lblMena_3 = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.nm_Sleva_Castka = New Ixleza.Controls.INumericEditor()
        Me.nm_Cena_PoSleve_SDPH_Cizi = New Ixleza.Controls.INumericEditor()
        Me.lblMena_Cizi1 = New Ixleza.Controls.ILabel()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.nmDPHProcenta = New Ixleza.Controls.INumericEditor()
        Me.lblMena_1 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.nm_Cena_PoSleve = New Ixleza.Controls.INumericEditor()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.lblMena_4 = New Ixleza.Controls.ILabel()
        Me.lblCenaPoSleve = New Ixleza.Controls.ILabel()
        Me.nm_Cena_PoSleve_SDPH = New Ixleza.Controls.INumericEditor()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.lblMena_5 = New Ixleza.Controls.ILabel()
        Me.lblMena_Cizi3 = New Ixleza.Controls.ILabel()
        Me.nm_Cena_Celkem = New Ixleza.Controls.INumericEditor()
        Me.nm_Cena_MJ_PoSleve = New Ixleza.Controls.INumericEditor()
        Me.lblSlevaProc = New Ixleza.Controls.ILabel()
        Me.lblMena_6 = New Ixleza.Controls.ILabel()
        Me.optMinusem = New Ixleza.Controls.IStandardOption()
        Me.cboSazbaDPH = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblMena_Cizi5 = New Ixleza.Controls.ILabel()
        Me.lblMena_2 = New Ixleza.Controls.ILabel()
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.nm_Sleva_Castka_Cizi = New Ixleza.Controls.INumericEditor()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.nm_Cena_MJ_Cizi = New Ixleza.Controls.INumericEditor()
        Me.LblKurz_1 = New Ixleza.Controls.ILabel()
        Me.nm_Cena_MJ = New Ixleza.Controls.INumericEditor()
        Me.lblCenaCelkem = New Ixleza.Controls.ILabel()
        Me.lblMena_Cizi4 = New Ixleza.Controls.ILabel()
        Me.optPlusem = New Ixleza.Controls.IStandardOption()
        Me.nm_Cena_PoSleve_Cizi = New Ixleza.Controls.INumericEditor()
        Me.nm_Cena_Celkem_Cizi = New Ixleza.Controls.INumericEditor()
        Me.nm_Cena_MJ_PoSleve_Cizi = New Ixleza.Controls.INumericEditor()
        Me.lblCenaMJ = New Ixleza.Controls.ILabel()
        Me.lblSlevaCastka = New Ixleza.Controls.ILabel()
        Me.nm_Sleva_Procenta = New Ixleza.Controls.INumericEditor()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        CType(Me.TxtCarKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCiziKod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Import_CarKod_Fill_Panel.SuspendLayout()
        CType(Me.txtKodSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.nm_Cena_PoSleve_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_Celkem_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_MJ_PoSleve_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Sleva_Procenta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(581, 512)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(82, 28)
        Me.BtnStorno.TabIndex = 373
        Me.BtnStorno.Tag = "<LS:693#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'TxtCarKod
        '
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.SizeInPoints = 20.0!
        Me.TxtCarKod.Appearance = Appearance1
        Me.TxtCarKod.AutoSize = False
        Me.TxtCarKod.AutoTranslate = True
        Me.TxtCarKod.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtCarKod.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCarKod.Location = New System.Drawing.Point(28, 40)
        Me.TxtCarKod.Name = "TxtCarKod"
        Me.TxtCarKod.Size = New System.Drawing.Size(426, 39)
        Me.TxtCarKod.TabIndex = 383
        Me.TxtCarKod.Text = "000000"
        Me.TxtCarKod.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label2
        '
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance2
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(28, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(373, 20)
        Me.Label2.TabIndex = 384
        Me.Label2.Tag = "<LS:679#>"
        Me.Label2.Text = "Čárový kód :"
        '
        'Label6
        '
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.Label6.Appearance = Appearance3
        Me.Label6.AutoTranslate = True
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(460, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(100, 20)
        Me.Label6.TabIndex = 386
        Me.Label6.Tag = "<LS:680#>"
        Me.Label6.Text = "Množství :"
        '
        'nmMnozstvi
        '
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.FontData.SizeInPoints = 20.0!
        Me.nmMnozstvi.Appearance = Appearance4
        Me.nmMnozstvi.AutoSize = False
        Me.nmMnozstvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmMnozstvi.FormatString = "#0"
        Me.nmMnozstvi.Location = New System.Drawing.Point(460, 40)
        Me.nmMnozstvi.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmMnozstvi.MaskInput = "nnnnnnn"
        Me.nmMnozstvi.MinValue = 0
        Me.nmMnozstvi.Name = "nmMnozstvi"
        Me.nmMnozstvi.Size = New System.Drawing.Size(100, 39)
        Me.nmMnozstvi.TabIndex = 388
        Me.nmMnozstvi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnObchodni_Dodavatel
        '
        Appearance5.Image = My.Resources.Resources.Admin_tools
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnObchodni_Dodavatel.Appearance = Appearance5
        Me.BtnObchodni_Dodavatel.AutoTranslate = True
        Me.BtnObchodni_Dodavatel.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnObchodni_Dodavatel.Location = New System.Drawing.Point(192, 512)
        Me.BtnObchodni_Dodavatel.Name = "BtnObchodni_Dodavatel"
        Me.BtnObchodni_Dodavatel.ShowOutline = False
        Me.BtnObchodni_Dodavatel.Size = New System.Drawing.Size(168, 28)
        Me.BtnObchodni_Dodavatel.TabIndex = 392
        Me.BtnObchodni_Dodavatel.Tag = "<LS:691#>"
        Me.BtnObchodni_Dodavatel.Text = "Převodník dodavatele"
        '
        'TxtCiziKod
        '
        Appearance6.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.FontData.SizeInPoints = 14.0!
        Me.TxtCiziKod.Appearance = Appearance6
        Me.TxtCiziKod.AutoSize = False
        Me.TxtCiziKod.AutoTranslate = True
        Me.TxtCiziKod.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtCiziKod.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtCiziKod.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCiziKod.Location = New System.Drawing.Point(163, 85)
        Me.TxtCiziKod.Name = "TxtCiziKod"
        Me.TxtCiziKod.ReadOnly = True
        Me.TxtCiziKod.Size = New System.Drawing.Size(397, 39)
        Me.TxtCiziKod.TabIndex = 393
        Me.TxtCiziKod.Text = "00000000"
        Me.TxtCiziKod.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(473, 512)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(102, 28)
        Me.BtnOK.TabIndex = 408
        Me.BtnOK.Tag = "<LS:692#>"
        Me.BtnOK.Text = "Uložit a nová"
        '
        'SoundPlayerControl1
        '
        Me.SoundPlayerControl1.Location = New System.Drawing.Point(12, 512)
        Me.SoundPlayerControl1.Name = "SoundPlayerControl1"
        Me.SoundPlayerControl1.Size = New System.Drawing.Size(159, 24)
        Me.SoundPlayerControl1.SoundEvent = Global.Core.Multimedia.Enums.SoundEvents.None
        Me.SoundPlayerControl1.TabIndex = 412
        Me.SoundPlayerControl1.ViewSettingButton = True
        '
        'Import_CarKod_Fill_Panel
        '
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.ILabel2)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.ILabel1)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.txtKodSkupiny)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.nmPriplatky)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.UltraLabel4)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.lblMena_7)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.lblMena_Cizi7)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.nmPriplatkyCizi)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.lblMena_Cizi6)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.lblMena_Cizi2)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.lblMena_3)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.UltraLabel3)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.nm_Sleva_Castka)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.nm_Cena_PoSleve_SDPH_Cizi)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.lblMena_Cizi1)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.Label4)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.nmDPHProcenta)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.lblMena_1)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.Label3)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.nm_Cena_PoSleve)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.lblMena_4)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.lblCenaPoSleve)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.nm_Cena_PoSleve_SDPH)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.TxtPoznamka)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.lblMena_5)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.lblMena_Cizi3)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.nm_Cena_Celkem)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.nm_Cena_MJ_PoSleve)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.lblSlevaProc)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.lblMena_6)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.optMinusem)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.cboSazbaDPH)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.lblMena_Cizi5)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.lblMena_2)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.Label9)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.nm_Sleva_Castka_Cizi)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.Label1)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.nm_Cena_MJ_Cizi)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.LblKurz_1)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.nm_Cena_MJ)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.lblCenaCelkem)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.lblMena_Cizi4)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.optPlusem)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.nm_Cena_PoSleve_Cizi)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.nm_Cena_Celkem_Cizi)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.nm_Cena_MJ_PoSleve_Cizi)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.lblCenaMJ)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.lblSlevaCastka)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.nm_Sleva_Procenta)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.SoundPlayerControl1)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.TxtCiziKod)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.BtnObchodni_Dodavatel)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.nmMnozstvi)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.Label6)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.Label2)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.TxtCarKod)
        Me.Import_CarKod_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Import_CarKod_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Import_CarKod_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Import_CarKod_Fill_Panel.Location = New System.Drawing.Point(0, 42)
        Me.Import_CarKod_Fill_Panel.Name = "Import_CarKod_Fill_Panel"
        Me.Import_CarKod_Fill_Panel.Size = New System.Drawing.Size(675, 552)
        Me.Import_CarKod_Fill_Panel.TabIndex = 0
        '
        'ILabel2
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance7
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel2.Location = New System.Drawing.Point(28, 130)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel2.Size = New System.Drawing.Size(129, 26)
        Me.ILabel2.TabIndex = 565
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Katalogové číslo"
        '
        'ILabel1
        '
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance8
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel1.Location = New System.Drawing.Point(28, 85)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel1.Size = New System.Drawing.Size(129, 26)
        Me.ILabel1.TabIndex = 564
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Objednací číslo"
        '
        'txtKodSkupiny
        '
        Appearance9.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.FontData.SizeInPoints = 14.0!
        Me.txtKodSkupiny.Appearance = Appearance9
        Me.txtKodSkupiny.AutoSize = False
        Me.txtKodSkupiny.AutoTranslate = True
        Me.txtKodSkupiny.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtKodSkupiny.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtKodSkupiny.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtKodSkupiny.Location = New System.Drawing.Point(163, 130)
        Me.txtKodSkupiny.Name = "txtKodSkupiny"
        Me.txtKodSkupiny.ReadOnly = True
        Me.txtKodSkupiny.Size = New System.Drawing.Size(397, 39)
        Me.txtKodSkupiny.TabIndex = 563
        Me.txtKodSkupiny.Text = "00000000"
        Me.txtKodSkupiny.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmPriplatky
        '
        Me.nmPriplatky.AcceptNegative = False
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.nmPriplatky.Appearance = Appearance10
        Me.nmPriplatky.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmPriplatky.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.nmPriplatky.Enabled = False
        Me.nmPriplatky.FormatString = "## ### ##0.0000"
        Me.nmPriplatky.IsCurrencyEditor = False
        Me.nmPriplatky.Location = New System.Drawing.Point(414, 296)
        Me.nmPriplatky.MaskInput = "n nnn nnn.nn"
        Me.nmPriplatky.Name = "nmPriplatky"
        Me.nmPriplatky.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmPriplatky.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmPriplatky.ReadOnly = True
        Me.nmPriplatky.Size = New System.Drawing.Size(94, 19)
        Me.nmPriplatky.TabIndex = 562
        Me.nmPriplatky.TabStop = False
        Me.nmPriplatky.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance11
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel4.Location = New System.Drawing.Point(15, 296)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel4.Size = New System.Drawing.Size(142, 20)
        Me.UltraLabel4.TabIndex = 559
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Příplatky (celkem):"
        '
        'lblMena_7
        '
        Appearance12.TextHAlignAsString = "Left"
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblMena_7.Appearance = Appearance12
        Me.lblMena_7.AutoTranslate = True
        Me.lblMena_7.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_7.Location = New System.Drawing.Point(511, 296)
        Me.lblMena_7.Name = "lblMena_7"
        Me.lblMena_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_7.Size = New System.Drawing.Size(36, 20)
        Me.lblMena_7.TabIndex = 561
        Me.lblMena_7.Text = "---"
        '
        'lblMena_Cizi7
        '
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi7.Appearance = Appearance13
        Me.lblMena_Cizi7.AutoTranslate = True
        Me.lblMena_Cizi7.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi7.Location = New System.Drawing.Point(257, 296)
        Me.lblMena_Cizi7.Name = "lblMena_Cizi7"
        Me.lblMena_Cizi7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi7.Size = New System.Drawing.Size(38, 19)
        Me.lblMena_Cizi7.TabIndex = 560
        Me.lblMena_Cizi7.Text = "---"
        '
        'nmPriplatkyCizi
        '
        Me.nmPriplatkyCizi.AcceptNegative = False
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Me.nmPriplatkyCizi.Appearance = Appearance14
        Me.nmPriplatkyCizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmPriplatkyCizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.nmPriplatkyCizi.FormatString = "## ### ##0.0000"
        Me.nmPriplatkyCizi.IsCurrencyEditor = False
        Me.nmPriplatkyCizi.Location = New System.Drawing.Point(163, 296)
        Me.nmPriplatkyCizi.MaskInput = "nnnnnnn.nnnn"
        Me.nmPriplatkyCizi.Name = "nmPriplatkyCizi"
        Me.nmPriplatkyCizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmPriplatkyCizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmPriplatkyCizi.Size = New System.Drawing.Size(92, 19)
        Me.nmPriplatkyCizi.TabIndex = 517
        Me.nmPriplatkyCizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena_Cizi6
        '
        Appearance15.TextHAlignAsString = "Left"
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi6.Appearance = Appearance15
        Me.lblMena_Cizi6.AutoTranslate = True
        Me.lblMena_Cizi6.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi6.Location = New System.Drawing.Point(257, 364)
        Me.lblMena_Cizi6.Name = "lblMena_Cizi6"
        Me.lblMena_Cizi6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi6.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi6.TabIndex = 548
        Me.lblMena_Cizi6.Text = "---"
        '
        'lblMena_Cizi2
        '
        Appearance16.TextHAlignAsString = "Left"
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi2.Appearance = Appearance16
        Me.lblMena_Cizi2.AutoTranslate = True
        Me.lblMena_Cizi2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi2.Location = New System.Drawing.Point(257, 210)
        Me.lblMena_Cizi2.Name = "lblMena_Cizi2"
        Me.lblMena_Cizi2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi2.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi2.TabIndex = 532
        Me.lblMena_Cizi2.Text = "---"
        '
        'lblMena_3
        '
        Appearance17.TextHAlignAsString = "Left"
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblMena_3.Appearance = Appearance17
        Me.lblMena_3.AutoTranslate = True
        Me.lblMena_3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_3.Location = New System.Drawing.Point(511, 252)
        Me.lblMena_3.Name = "lblMena_3"
        Me.lblMena_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_3.Size = New System.Drawing.Size(36, 20)
        Me.lblMena_3.TabIndex = 540
        Me.lblMena_3.Text = "---"
        '
        'UltraLabel3
        '
        Appearance18.TextHAlignAsString = "Left"
        Me.UltraLabel3.Appearance = Appearance18
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(332, 341)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(28, 18)
        Me.UltraLabel3.TabIndex = 557
        Me.UltraLabel3.Text = "%"
        '
        'nm_Sleva_Castka
        '
        Me.nm_Sleva_Castka.AcceptNegative = False
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Me.nm_Sleva_Castka.Appearance = Appearance19
        Me.nm_Sleva_Castka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Sleva_Castka.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.nm_Sleva_Castka.Enabled = False
        Me.nm_Sleva_Castka.FormatString = "## ### ##0.0000"
        Me.nm_Sleva_Castka.IsCurrencyEditor = False
        Me.nm_Sleva_Castka.Location = New System.Drawing.Point(414, 252)
        Me.nm_Sleva_Castka.MaskInput = "n nnn nnn.nn"
        Me.nm_Sleva_Castka.Name = "nm_Sleva_Castka"
        Me.nm_Sleva_Castka.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Sleva_Castka.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Sleva_Castka.ReadOnly = True
        Me.nm_Sleva_Castka.Size = New System.Drawing.Size(94, 19)
        Me.nm_Sleva_Castka.TabIndex = 541
        Me.nm_Sleva_Castka.TabStop = False
        Me.nm_Sleva_Castka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Cena_PoSleve_SDPH_Cizi
        '
        Me.nm_Cena_PoSleve_SDPH_Cizi.AcceptNegative = False
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_PoSleve_SDPH_Cizi.Appearance = Appearance20
        Me.nm_Cena_PoSleve_SDPH_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_PoSleve_SDPH_Cizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.nm_Cena_PoSleve_SDPH_Cizi.FormatString = "## ### ##0.0000"
        Me.nm_Cena_PoSleve_SDPH_Cizi.IsCurrencyEditor = False
        Me.nm_Cena_PoSleve_SDPH_Cizi.Location = New System.Drawing.Point(163, 362)
        Me.nm_Cena_PoSleve_SDPH_Cizi.MaskInput = "nnnnnnn.nnnn"
        Me.nm_Cena_PoSleve_SDPH_Cizi.Name = "nm_Cena_PoSleve_SDPH_Cizi"
        Me.nm_Cena_PoSleve_SDPH_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Cena_PoSleve_SDPH_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_PoSleve_SDPH_Cizi.ReadOnly = True
        Me.nm_Cena_PoSleve_SDPH_Cizi.Size = New System.Drawing.Size(92, 19)
        Me.nm_Cena_PoSleve_SDPH_Cizi.TabIndex = 521
        Me.nm_Cena_PoSleve_SDPH_Cizi.TabStop = False
        Me.nm_Cena_PoSleve_SDPH_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena_Cizi1
        '
        Appearance21.TextHAlignAsString = "Left"
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi1.Appearance = Appearance21
        Me.lblMena_Cizi1.AutoTranslate = True
        Me.lblMena_Cizi1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi1.Location = New System.Drawing.Point(257, 188)
        Me.lblMena_Cizi1.Name = "lblMena_Cizi1"
        Me.lblMena_Cizi1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi1.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi1.TabIndex = 531
        Me.lblMena_Cizi1.Text = "---"
        '
        'Label4
        '
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = Appearance22
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(15, 362)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(142, 20)
        Me.Label4.TabIndex = 547
        Me.Label4.Tag = "<LS:428#>"
        Me.Label4.Text = "Celkem po slevě (s DPH) :"
        '
        'nmDPHProcenta
        '
        Me.nmDPHProcenta.AcceptNegative = False
        Me.nmDPHProcenta.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmDPHProcenta.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.nmDPHProcenta.FormatString = "## ### ##0.00"
        Me.nmDPHProcenta.IsCurrencyEditor = False
        Me.nmDPHProcenta.Location = New System.Drawing.Point(257, 340)
        Me.nmDPHProcenta.MaskInput = "-nn.nn"
        Me.nmDPHProcenta.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nmDPHProcenta.MinValue = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nmDPHProcenta.Name = "nmDPHProcenta"
        Me.nmDPHProcenta.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmDPHProcenta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmDPHProcenta.Size = New System.Drawing.Size(69, 19)
        Me.nmDPHProcenta.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmDPHProcenta.TabIndex = 558
        Me.nmDPHProcenta.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.nmDPHProcenta.TabStop = False
        '
        'lblMena_1
        '
        Appearance23.TextHAlignAsString = "Left"
        Appearance23.TextVAlignAsString = "Middle"
        Me.lblMena_1.Appearance = Appearance23
        Me.lblMena_1.AutoTranslate = True
        Me.lblMena_1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_1.Location = New System.Drawing.Point(511, 188)
        Me.lblMena_1.Name = "lblMena_1"
        Me.lblMena_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_1.Size = New System.Drawing.Size(36, 18)
        Me.lblMena_1.TabIndex = 537
        Me.lblMena_1.Text = "---"
        '
        'Label3
        '
        Appearance24.TextHAlignAsString = "Left"
        Appearance24.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance24
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(257, 232)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(38, 18)
        Me.Label3.TabIndex = 533
        Me.Label3.Text = "%"
        '
        'nm_Cena_PoSleve
        '
        Me.nm_Cena_PoSleve.AcceptNegative = False
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_PoSleve.Appearance = Appearance25
        Me.nm_Cena_PoSleve.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_PoSleve.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.nm_Cena_PoSleve.Enabled = False
        Me.nm_Cena_PoSleve.FormatString = "## ### ##0.0000"
        Me.nm_Cena_PoSleve.IsCurrencyEditor = False
        Me.nm_Cena_PoSleve.Location = New System.Drawing.Point(414, 318)
        Me.nm_Cena_PoSleve.MaskInput = "n nnn nnn.nn"
        Me.nm_Cena_PoSleve.Name = "nm_Cena_PoSleve"
        Me.nm_Cena_PoSleve.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Cena_PoSleve.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_PoSleve.ReadOnly = True
        Me.nm_Cena_PoSleve.Size = New System.Drawing.Size(94, 19)
        Me.nm_Cena_PoSleve.TabIndex = 543
        Me.nm_Cena_PoSleve.TabStop = False
        Me.nm_Cena_PoSleve.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance26.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance26
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(15, 387)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(142, 20)
        Me.UltraLabel1.TabIndex = 556
        Me.UltraLabel1.Tag = "<LS:429#>"
        Me.UltraLabel1.Text = "Poznámka :"
        '
        'lblMena_4
        '
        Appearance27.TextHAlignAsString = "Left"
        Appearance27.TextVAlignAsString = "Middle"
        Me.lblMena_4.Appearance = Appearance27
        Me.lblMena_4.AutoTranslate = True
        Me.lblMena_4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_4.Location = New System.Drawing.Point(511, 274)
        Me.lblMena_4.Name = "lblMena_4"
        Me.lblMena_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_4.Size = New System.Drawing.Size(36, 20)
        Me.lblMena_4.TabIndex = 553
        Me.lblMena_4.Text = "---"
        '
        'lblCenaPoSleve
        '
        Appearance28.TextHAlignAsString = "Right"
        Appearance28.TextVAlignAsString = "Middle"
        Me.lblCenaPoSleve.Appearance = Appearance28
        Me.lblCenaPoSleve.AutoTranslate = True
        Me.lblCenaPoSleve.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaPoSleve.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaPoSleve.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaPoSleve.Location = New System.Drawing.Point(15, 318)
        Me.lblCenaPoSleve.Name = "lblCenaPoSleve"
        Me.lblCenaPoSleve.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaPoSleve.Size = New System.Drawing.Size(142, 20)
        Me.lblCenaPoSleve.TabIndex = 530
        Me.lblCenaPoSleve.Tag = "<LS:426#>"
        Me.lblCenaPoSleve.Text = "Celkem po slevě :"
        '
        'nm_Cena_PoSleve_SDPH
        '
        Me.nm_Cena_PoSleve_SDPH.AcceptNegative = False
        Appearance29.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_PoSleve_SDPH.Appearance = Appearance29
        Me.nm_Cena_PoSleve_SDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_PoSleve_SDPH.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.nm_Cena_PoSleve_SDPH.Enabled = False
        Me.nm_Cena_PoSleve_SDPH.FormatString = "## ### ##0.0000"
        Me.nm_Cena_PoSleve_SDPH.IsCurrencyEditor = False
        Me.nm_Cena_PoSleve_SDPH.Location = New System.Drawing.Point(414, 362)
        Me.nm_Cena_PoSleve_SDPH.MaskInput = "n nnn nnn.nn"
        Me.nm_Cena_PoSleve_SDPH.Name = "nm_Cena_PoSleve_SDPH"
        Me.nm_Cena_PoSleve_SDPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Cena_PoSleve_SDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_PoSleve_SDPH.ReadOnly = True
        Me.nm_Cena_PoSleve_SDPH.Size = New System.Drawing.Size(94, 19)
        Me.nm_Cena_PoSleve_SDPH.TabIndex = 550
        Me.nm_Cena_PoSleve_SDPH.TabStop = False
        Me.nm_Cena_PoSleve_SDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtPoznamka
        '
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Me.TxtPoznamka.Appearance = Appearance30
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(163, 385)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(345, 46)
        Me.TxtPoznamka.TabIndex = 522
        Me.TxtPoznamka.TabStop = False
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena_5
        '
        Appearance31.TextHAlignAsString = "Left"
        Appearance31.TextVAlignAsString = "Middle"
        Me.lblMena_5.Appearance = Appearance31
        Me.lblMena_5.AutoTranslate = True
        Me.lblMena_5.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_5.Location = New System.Drawing.Point(511, 318)
        Me.lblMena_5.Name = "lblMena_5"
        Me.lblMena_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_5.Size = New System.Drawing.Size(36, 20)
        Me.lblMena_5.TabIndex = 542
        Me.lblMena_5.Text = "---"
        '
        'lblMena_Cizi3
        '
        Appearance32.TextHAlignAsString = "Left"
        Appearance32.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi3.Appearance = Appearance32
        Me.lblMena_Cizi3.AutoTranslate = True
        Me.lblMena_Cizi3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi3.Location = New System.Drawing.Point(257, 254)
        Me.lblMena_Cizi3.Name = "lblMena_Cizi3"
        Me.lblMena_Cizi3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi3.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi3.TabIndex = 534
        Me.lblMena_Cizi3.Text = "---"
        '
        'nm_Cena_Celkem
        '
        Me.nm_Cena_Celkem.AcceptNegative = False
        Appearance33.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_Celkem.Appearance = Appearance33
        Me.nm_Cena_Celkem.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_Celkem.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.nm_Cena_Celkem.Enabled = False
        Me.nm_Cena_Celkem.FormatString = "## ### ##0.0000"
        Me.nm_Cena_Celkem.IsCurrencyEditor = False
        Me.nm_Cena_Celkem.Location = New System.Drawing.Point(414, 208)
        Me.nm_Cena_Celkem.MaskInput = "n nnn nnn.nn"
        Me.nm_Cena_Celkem.Name = "nm_Cena_Celkem"
        Me.nm_Cena_Celkem.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Cena_Celkem.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_Celkem.ReadOnly = True
        Me.nm_Cena_Celkem.Size = New System.Drawing.Size(94, 19)
        Me.nm_Cena_Celkem.TabIndex = 539
        Me.nm_Cena_Celkem.TabStop = False
        Me.nm_Cena_Celkem.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Cena_MJ_PoSleve
        '
        Me.nm_Cena_MJ_PoSleve.AcceptNegative = False
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_MJ_PoSleve.Appearance = Appearance34
        Me.nm_Cena_MJ_PoSleve.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_MJ_PoSleve.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.nm_Cena_MJ_PoSleve.Enabled = False
        Me.nm_Cena_MJ_PoSleve.FormatString = "## ### ##0.0000"
        Me.nm_Cena_MJ_PoSleve.IsCurrencyEditor = False
        Me.nm_Cena_MJ_PoSleve.Location = New System.Drawing.Point(414, 274)
        Me.nm_Cena_MJ_PoSleve.MaskInput = "n nnn nnn.nn"
        Me.nm_Cena_MJ_PoSleve.Name = "nm_Cena_MJ_PoSleve"
        Me.nm_Cena_MJ_PoSleve.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Cena_MJ_PoSleve.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_MJ_PoSleve.ReadOnly = True
        Me.nm_Cena_MJ_PoSleve.Size = New System.Drawing.Size(94, 19)
        Me.nm_Cena_MJ_PoSleve.TabIndex = 554
        Me.nm_Cena_MJ_PoSleve.TabStop = False
        Me.nm_Cena_MJ_PoSleve.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblSlevaProc
        '
        Appearance35.TextHAlignAsString = "Right"
        Appearance35.TextVAlignAsString = "Middle"
        Me.lblSlevaProc.Appearance = Appearance35
        Me.lblSlevaProc.AutoTranslate = True
        Me.lblSlevaProc.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaProc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaProc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSlevaProc.Location = New System.Drawing.Point(15, 230)
        Me.lblSlevaProc.Name = "lblSlevaProc"
        Me.lblSlevaProc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaProc.Size = New System.Drawing.Size(142, 20)
        Me.lblSlevaProc.TabIndex = 529
        Me.lblSlevaProc.Tag = ""
        Me.lblSlevaProc.Text = "Sleva/přirážka - % :"
        '
        'lblMena_6
        '
        Appearance36.TextHAlignAsString = "Left"
        Appearance36.TextVAlignAsString = "Middle"
        Me.lblMena_6.Appearance = Appearance36
        Me.lblMena_6.AutoTranslate = True
        Me.lblMena_6.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_6.Location = New System.Drawing.Point(511, 362)
        Me.lblMena_6.Name = "lblMena_6"
        Me.lblMena_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_6.Size = New System.Drawing.Size(36, 20)
        Me.lblMena_6.TabIndex = 549
        Me.lblMena_6.Text = "---"
        '
        'optMinusem
        '
        Me.optMinusem.AutoTranslate = True
        Me.optMinusem.BackColor = System.Drawing.Color.Transparent
        Me.optMinusem.Location = New System.Drawing.Point(297, 437)
        Me.optMinusem.Name = "optMinusem"
        Me.optMinusem.Size = New System.Drawing.Size(143, 22)
        Me.optMinusem.TabIndex = 524
        Me.optMinusem.Tag = "<LS:431#>"
        Me.optMinusem.Text = "Zavést mínusem"
        Me.optMinusem.UseVisualStyleBackColor = False
        '
        'cboSazbaDPH
        '
        Appearance37.BorderColor = System.Drawing.Color.Silver
        Me.cboSazbaDPH.Appearance = Appearance37
        Me.cboSazbaDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboSazbaDPH.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.cboSazbaDPH.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboSazbaDPH.Location = New System.Drawing.Point(163, 340)
        Me.cboSazbaDPH.Name = "cboSazbaDPH"
        Me.cboSazbaDPH.Size = New System.Drawing.Size(92, 19)
        Me.cboSazbaDPH.TabIndex = 520
        Me.cboSazbaDPH.TabStop = False
        Me.cboSazbaDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena_Cizi5
        '
        Appearance38.TextHAlignAsString = "Left"
        Appearance38.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi5.Appearance = Appearance38
        Me.lblMena_Cizi5.AutoTranslate = True
        Me.lblMena_Cizi5.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi5.Location = New System.Drawing.Point(257, 320)
        Me.lblMena_Cizi5.Name = "lblMena_Cizi5"
        Me.lblMena_Cizi5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi5.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi5.TabIndex = 535
        Me.lblMena_Cizi5.Text = "---"
        '
        'lblMena_2
        '
        Appearance39.TextHAlignAsString = "Left"
        Appearance39.TextVAlignAsString = "Middle"
        Me.lblMena_2.Appearance = Appearance39
        Me.lblMena_2.AutoTranslate = True
        Me.lblMena_2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_2.Location = New System.Drawing.Point(511, 210)
        Me.lblMena_2.Name = "lblMena_2"
        Me.lblMena_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_2.Size = New System.Drawing.Size(36, 18)
        Me.lblMena_2.TabIndex = 538
        Me.lblMena_2.Text = "---"
        '
        'Label9
        '
        Appearance40.TextHAlignAsString = "Right"
        Appearance40.TextVAlignAsString = "Middle"
        Me.Label9.Appearance = Appearance40
        Me.Label9.AutoTranslate = True
        Me.Label9.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(15, 274)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(142, 20)
        Me.Label9.TabIndex = 551
        Me.Label9.Tag = "<LS:425#>"
        Me.Label9.Text = "Za MJ po slevě :"
        '
        'nm_Sleva_Castka_Cizi
        '
        Me.nm_Sleva_Castka_Cizi.AcceptNegative = False
        Appearance41.BorderColor = System.Drawing.Color.Silver
        Me.nm_Sleva_Castka_Cizi.Appearance = Appearance41
        Me.nm_Sleva_Castka_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Sleva_Castka_Cizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.nm_Sleva_Castka_Cizi.FormatString = "## ### ##0.0000"
        Me.nm_Sleva_Castka_Cizi.IsCurrencyEditor = False
        Me.nm_Sleva_Castka_Cizi.Location = New System.Drawing.Point(163, 252)
        Me.nm_Sleva_Castka_Cizi.MaskInput = "nnnnnnn.nnnn"
        Me.nm_Sleva_Castka_Cizi.Name = "nm_Sleva_Castka_Cizi"
        Me.nm_Sleva_Castka_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Sleva_Castka_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Sleva_Castka_Cizi.ReadOnly = True
        Me.nm_Sleva_Castka_Cizi.Size = New System.Drawing.Size(92, 19)
        Me.nm_Sleva_Castka_Cizi.TabIndex = 516
        Me.nm_Sleva_Castka_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label1
        '
        Appearance42.TextHAlignAsString = "Right"
        Appearance42.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance42
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(15, 340)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(142, 20)
        Me.Label1.TabIndex = 546
        Me.Label1.Tag = "<LS:427#>"
        Me.Label1.Text = "Sazba DPH :"
        '
        'nm_Cena_MJ_Cizi
        '
        Me.nm_Cena_MJ_Cizi.AcceptNegative = False
        Appearance43.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_MJ_Cizi.Appearance = Appearance43
        Me.nm_Cena_MJ_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_MJ_Cizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.nm_Cena_MJ_Cizi.FormatString = "## ### ##0.0000"
        Me.nm_Cena_MJ_Cizi.IsCurrencyEditor = False
        Me.nm_Cena_MJ_Cizi.Location = New System.Drawing.Point(163, 186)
        Me.nm_Cena_MJ_Cizi.MaskInput = "nnnnnnn.nnnn"
        Me.nm_Cena_MJ_Cizi.Name = "nm_Cena_MJ_Cizi"
        Me.nm_Cena_MJ_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Cena_MJ_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_MJ_Cizi.Size = New System.Drawing.Size(92, 19)
        Me.nm_Cena_MJ_Cizi.TabIndex = 513
        Me.nm_Cena_MJ_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblKurz_1
        '
        Appearance44.TextHAlignAsString = "Center"
        Appearance44.TextVAlignAsString = "Middle"
        Me.LblKurz_1.Appearance = Appearance44
        Me.LblKurz_1.AutoTranslate = True
        Me.LblKurz_1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKurz_1.Location = New System.Drawing.Point(419, 437)
        Me.LblKurz_1.Name = "LblKurz_1"
        Me.LblKurz_1.Size = New System.Drawing.Size(89, 18)
        Me.LblKurz_1.TabIndex = 545
        Me.LblKurz_1.Text = "0.0"
        '
        'nm_Cena_MJ
        '
        Me.nm_Cena_MJ.AcceptNegative = False
        Appearance45.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_MJ.Appearance = Appearance45
        Me.nm_Cena_MJ.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_MJ.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.nm_Cena_MJ.Enabled = False
        Me.nm_Cena_MJ.FormatString = "## ### ##0.0000"
        Me.nm_Cena_MJ.IsCurrencyEditor = False
        Me.nm_Cena_MJ.Location = New System.Drawing.Point(414, 186)
        Me.nm_Cena_MJ.MaskInput = "n nnn nnn.nn"
        Me.nm_Cena_MJ.Name = "nm_Cena_MJ"
        Me.nm_Cena_MJ.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Cena_MJ.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_MJ.ReadOnly = True
        Me.nm_Cena_MJ.Size = New System.Drawing.Size(94, 19)
        Me.nm_Cena_MJ.TabIndex = 536
        Me.nm_Cena_MJ.TabStop = False
        Me.nm_Cena_MJ.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblCenaCelkem
        '
        Appearance46.TextHAlignAsString = "Right"
        Appearance46.TextVAlignAsString = "Middle"
        Me.lblCenaCelkem.Appearance = Appearance46
        Me.lblCenaCelkem.AutoTranslate = True
        Me.lblCenaCelkem.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaCelkem.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaCelkem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaCelkem.Location = New System.Drawing.Point(15, 208)
        Me.lblCenaCelkem.Name = "lblCenaCelkem"
        Me.lblCenaCelkem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaCelkem.Size = New System.Drawing.Size(142, 20)
        Me.lblCenaCelkem.TabIndex = 527
        Me.lblCenaCelkem.Tag = "<LS:422#>"
        Me.lblCenaCelkem.Text = "Cena celkem :"
        '
        'lblMena_Cizi4
        '
        Appearance47.TextHAlignAsString = "Left"
        Appearance47.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi4.Appearance = Appearance47
        Me.lblMena_Cizi4.AutoTranslate = True
        Me.lblMena_Cizi4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi4.Location = New System.Drawing.Point(257, 276)
        Me.lblMena_Cizi4.Name = "lblMena_Cizi4"
        Me.lblMena_Cizi4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi4.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi4.TabIndex = 552
        Me.lblMena_Cizi4.Text = "---"
        '
        'optPlusem
        '
        Me.optPlusem.AutoTranslate = True
        Me.optPlusem.BackColor = System.Drawing.Color.Transparent
        Me.optPlusem.Checked = True
        Me.optPlusem.Location = New System.Drawing.Point(162, 437)
        Me.optPlusem.Name = "optPlusem"
        Me.optPlusem.Size = New System.Drawing.Size(122, 22)
        Me.optPlusem.TabIndex = 523
        Me.optPlusem.TabStop = True
        Me.optPlusem.Tag = "<LS:430#>"
        Me.optPlusem.Text = "Zavést plusem"
        Me.optPlusem.UseVisualStyleBackColor = False
        '
        'nm_Cena_PoSleve_Cizi
        '
        Me.nm_Cena_PoSleve_Cizi.AcceptNegative = False
        Appearance48.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_PoSleve_Cizi.Appearance = Appearance48
        Me.nm_Cena_PoSleve_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_PoSleve_Cizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.nm_Cena_PoSleve_Cizi.FormatString = "## ### ##0.0000"
        Me.nm_Cena_PoSleve_Cizi.IsCurrencyEditor = False
        Me.nm_Cena_PoSleve_Cizi.Location = New System.Drawing.Point(163, 318)
        Me.nm_Cena_PoSleve_Cizi.MaskInput = "nnnnnnn.nnnn"
        Me.nm_Cena_PoSleve_Cizi.Name = "nm_Cena_PoSleve_Cizi"
        Me.nm_Cena_PoSleve_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Cena_PoSleve_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_PoSleve_Cizi.ReadOnly = True
        Me.nm_Cena_PoSleve_Cizi.Size = New System.Drawing.Size(92, 19)
        Me.nm_Cena_PoSleve_Cizi.TabIndex = 519
        Me.nm_Cena_PoSleve_Cizi.TabStop = False
        Me.nm_Cena_PoSleve_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Cena_Celkem_Cizi
        '
        Me.nm_Cena_Celkem_Cizi.AcceptNegative = False
        Appearance49.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_Celkem_Cizi.Appearance = Appearance49
        Me.nm_Cena_Celkem_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_Celkem_Cizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.nm_Cena_Celkem_Cizi.FormatString = "## ### ##0.0000"
        Me.nm_Cena_Celkem_Cizi.IsCurrencyEditor = False
        Me.nm_Cena_Celkem_Cizi.Location = New System.Drawing.Point(163, 208)
        Me.nm_Cena_Celkem_Cizi.MaskInput = "nnnnnnn.nnnn"
        Me.nm_Cena_Celkem_Cizi.Name = "nm_Cena_Celkem_Cizi"
        Me.nm_Cena_Celkem_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Cena_Celkem_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_Celkem_Cizi.Size = New System.Drawing.Size(92, 19)
        Me.nm_Cena_Celkem_Cizi.TabIndex = 514
        Me.nm_Cena_Celkem_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Cena_MJ_PoSleve_Cizi
        '
        Me.nm_Cena_MJ_PoSleve_Cizi.AcceptNegative = False
        Appearance50.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_MJ_PoSleve_Cizi.Appearance = Appearance50
        Me.nm_Cena_MJ_PoSleve_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_MJ_PoSleve_Cizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.nm_Cena_MJ_PoSleve_Cizi.FormatString = "## ### ##0.0000"
        Me.nm_Cena_MJ_PoSleve_Cizi.IsCurrencyEditor = False
        Me.nm_Cena_MJ_PoSleve_Cizi.Location = New System.Drawing.Point(163, 274)
        Me.nm_Cena_MJ_PoSleve_Cizi.MaskInput = "nnnnnnn.nnnn"
        Me.nm_Cena_MJ_PoSleve_Cizi.Name = "nm_Cena_MJ_PoSleve_Cizi"
        Me.nm_Cena_MJ_PoSleve_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Cena_MJ_PoSleve_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_MJ_PoSleve_Cizi.ReadOnly = True
        Me.nm_Cena_MJ_PoSleve_Cizi.Size = New System.Drawing.Size(92, 19)
        Me.nm_Cena_MJ_PoSleve_Cizi.TabIndex = 518
        Me.nm_Cena_MJ_PoSleve_Cizi.TabStop = False
        Me.nm_Cena_MJ_PoSleve_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblCenaMJ
        '
        Appearance51.TextHAlignAsString = "Right"
        Appearance51.TextVAlignAsString = "Middle"
        Me.lblCenaMJ.Appearance = Appearance51
        Me.lblCenaMJ.AutoTranslate = True
        Me.lblCenaMJ.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaMJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaMJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaMJ.Location = New System.Drawing.Point(15, 186)
        Me.lblCenaMJ.Name = "lblCenaMJ"
        Me.lblCenaMJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaMJ.Size = New System.Drawing.Size(142, 20)
        Me.lblCenaMJ.TabIndex = 526
        Me.lblCenaMJ.Tag = "<LS:421#>"
        Me.lblCenaMJ.Text = "Cena za MJ :"
        '
        'lblSlevaCastka
        '
        Appearance52.TextHAlignAsString = "Right"
        Appearance52.TextVAlignAsString = "Middle"
        Me.lblSlevaCastka.Appearance = Appearance52
        Me.lblSlevaCastka.AutoTranslate = True
        Me.lblSlevaCastka.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaCastka.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaCastka.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSlevaCastka.Location = New System.Drawing.Point(15, 252)
        Me.lblSlevaCastka.Name = "lblSlevaCastka"
        Me.lblSlevaCastka.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaCastka.Size = New System.Drawing.Size(142, 20)
        Me.lblSlevaCastka.TabIndex = 528
        Me.lblSlevaCastka.Tag = "<LS:424#>"
        Me.lblSlevaCastka.Text = "Sleva - částka :"
        '
        'nm_Sleva_Procenta
        '
        Me.nm_Sleva_Procenta.AcceptNegative = False
        Appearance53.BorderColor = System.Drawing.Color.Silver
        Me.nm_Sleva_Procenta.Appearance = Appearance53
        Me.nm_Sleva_Procenta.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Sleva_Procenta.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.nm_Sleva_Procenta.FormatString = "## ### ##0.00"
        Me.nm_Sleva_Procenta.IsCurrencyEditor = False
        Me.nm_Sleva_Procenta.Location = New System.Drawing.Point(163, 230)
        Me.nm_Sleva_Procenta.MaskInput = "-nnnnnnn.nn"
        Me.nm_Sleva_Procenta.Name = "nm_Sleva_Procenta"
        Me.nm_Sleva_Procenta.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Sleva_Procenta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Sleva_Procenta.Size = New System.Drawing.Size(92, 19)
        Me.nm_Sleva_Procenta.TabIndex = 515
        Me.nm_Sleva_Procenta.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Příjem položek pomocí čárového kódu"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = Nothing
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(675, 42)
        Me.ICaptionEditForm1.TabIndex = 414
        '
        'Import_CarKod
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(675, 594)
        Me.Controls.Add(Me.Import_CarKod_Fill_Panel)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Import_CarKod"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:675#>"
        Me.Text = "Příjem pomocí čtečky čárového kódu"
        CType(Me.TxtCarKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCiziKod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Import_CarKod_Fill_Panel.ResumeLayout(False)
        Me.Import_CarKod_Fill_Panel.PerformLayout()
        CType(Me.txtKodSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.nm_Cena_PoSleve_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_Celkem_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_MJ_PoSleve_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Sleva_Procenta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
