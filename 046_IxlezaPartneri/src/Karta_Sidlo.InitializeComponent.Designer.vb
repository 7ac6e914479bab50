Partial Class Karta_Sidlo
    Inherits Ixleza.Controls.NForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.chkSaveBackORder = New Ixleza.Controls.IStandardCheckBox()
        Me.btnHonoceni = New Ixleza.Controls.NButton(Me.components)
        Me.btnSpecConfig = New Ixleza.Controls.NButton(Me.components)
        Me.btnLicenceManager = New Ixleza.Controls.NButton(Me.components)
        Me.btnSPZEvidence = New Ixleza.Controls.NButton(Me.components)
        Me.btnEDI = New Ixleza.Controls.NButton(Me.components)
        Me.btnObjednavky = New Ixleza.Controls.NButton(Me.components)
        Me.chkGlobalniCeny = New Ixleza.Controls.IStandardCheckBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.btnFakturace = New Ixleza.Controls.NButton(Me.components)
        Me.btnKonkurence = New Ixleza.Controls.NButton(Me.components)
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.txtOkres = New Ixleza.Controls.ITextEditor()
        Me.ILabel3 = New Ixleza.Controls.ILabel()
        Me.txtOsloveni = New Ixleza.Controls.ITextEditor()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.btnCopyVS = New Ixleza.Controls.IStandardButton()
        Me.lblVS = New Ixleza.Controls.ILabel()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.btnMapa = New Ixleza.Controls.NButton(Me.components)
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.AX_Kontakty_Telefony1 = New Ixleza.Partneri.AX_Kontakty_Telefony()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.UltraLabel9 = New Ixleza.Controls.ILabel()
        Me.TxtZaraditJako = New Ixleza.Controls.ITextEditor()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.txtDic_2 = New Ixleza.Controls.ITextEditor()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.cboMena = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.OptPlatceDPH_Je = New Ixleza.Controls.IStandardOption()
        Me.TxtKraj = New Ixleza.Controls.ITextEditor()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.TxtIco = New Ixleza.Controls.ITextEditor()
        Me.TxtStat = New Ixleza.Controls.ITextEditor()
        Me.OptPlatceDPH_Neni = New Ixleza.Controls.IStandardOption()
        Me.TxtPsc = New Ixleza.Controls.ITextEditor()
        Me.txtSpisovaZnacka = New Ixleza.Controls.ITextEditor()
        Me.TxtMesto = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.TxtUlice = New Ixleza.Controls.ITextEditor()
        Me.Label10 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.Label8 = New Ixleza.Controls.ILabel()
        Me.Label12 = New Ixleza.Controls.ILabel()
        Me.btnVlastnil = New Ixleza.Controls.NButton(Me.components)
        Me.btnNastDodavatel = New Ixleza.Controls.NButton(Me.components)
        Me.ChkJeOdberatel = New Ixleza.Controls.IStandardCheckBox()
        Me.btnCeny = New Ixleza.Controls.NButton(Me.components)
        Me.ChkJeDodavatel = New Ixleza.Controls.IStandardCheckBox()
        Me.btnDoprava = New Ixleza.Controls.NButton(Me.components)
        Me.LblDodZkratka2 = New Ixleza.Controls.ILabel()
        Me.btnSync = New Ixleza.Controls.NButton(Me.components)
        Me.ChkIndivOrders = New Ixleza.Controls.IStandardCheckBox()
        Me.btnTiskEmail = New Ixleza.Controls.NButton(Me.components)
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.UltraLabel12 = New Ixleza.Controls.ILabel()
        Me.TxtDodZkratka = New Ixleza.Controls.ITextEditor()
        Me.btnInternetAccess = New Ixleza.Controls.NButton(Me.components)
        Me.btnBonus = New Ixleza.Controls.NButton(Me.components)
        Me.cboSkupinaObjednavek = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkJeKonkurence = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.AX_Kontakty_BankUcty1 = New BankovniUcty()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.AX_Provozovny1 = New ctlProvozovny()
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Synaptic_Kontakty_Osoby1 = New Synaptic_Kontakty_Osoby()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Kontakty_Vystrahy2 = New ctlVystraha()
        Me.UltraTabPageControl14 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Synaptic_Kontakty_Slozky1 = New Synaptic_Kontakty_Slozky()
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.AX_CRM1 = New ctlCRM()
        Me.UltraTabPageControl24 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Synaptic_Automat_Polozky1 = New Core.Setting.ActiveXControls.sctlAutomatickePolozky()
        Me.UltraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.FilesView1 = New Core.FilesView()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.TxtPoznamky1 = New System.Windows.Forms.TextBox()
        Me.TxtPoznamky2 = New System.Windows.Forms.TextBox()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.btnExportXmlFeed = New Ixleza.Controls.NButton(Me.components)
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ImageViewPartner1 = New Core.ImageViewPartner()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.txtPredkontace = New Ixleza.Controls.ITextEditor()
        Me.chkUsePredkontace = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtExtID = New Ixleza.Controls.ITextEditor()
        Me.chkUseExtID = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.btnPrevzitIco = New Ixleza.Controls.NButton(Me.components)
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.btnExportCen = New Ixleza.Controls.NButton(Me.components)
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlDealerList1 = New Ixleza.Partneri.ctlDealerList()
        Me.pnMain = New System.Windows.Forms.Panel()
        Me.pnBack = New System.Windows.Forms.Panel()
        Me.tbMain = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.btnKarta = New Ixleza.Controls.IStandardDropdownButton()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.txtNazev = New Ixleza.Controls.ITextEditor()
        Me.UltraTabPageControl29 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl31 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl18 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me._Karta_Sidlo_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Karta_Sidlo_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Karta_Sidlo_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Karta_Sidlo_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH()
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel()
        Me.TxtDIC_1 = New Ixleza.Controls.ITextEditor()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.chkSaveBackORder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGlobalniCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.txtOkres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOsloveni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtZaraditJako, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDic_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKraj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtIco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtStat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPsc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSpisovaZnacka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMesto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUlice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkJeOdberatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkJeDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkIndivOrders, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDodZkratka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSkupinaObjednavek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkJeKonkurence, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.UltraTabPageControl10.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.UltraTabPageControl14.SuspendLayout()
        Me.UltraTabPageControl11.SuspendLayout()
        Me.UltraTabPageControl24.SuspendLayout()
        Me.UltraTabPageControl13.SuspendLayout()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.txtPredkontace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUsePredkontace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExtID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUseExtID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.pnBack.SuspendLayout()
        CType(Me.tbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbMain.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.TxtDIC_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.chkSaveBackORder)
        Me.UltraTabPageControl6.Controls.Add(Me.btnHonoceni)
        Me.UltraTabPageControl6.Controls.Add(Me.btnSpecConfig)
        Me.UltraTabPageControl6.Controls.Add(Me.btnLicenceManager)
        Me.UltraTabPageControl6.Controls.Add(Me.btnSPZEvidence)
        Me.UltraTabPageControl6.Controls.Add(Me.btnEDI)
        Me.UltraTabPageControl6.Controls.Add(Me.btnObjednavky)
        Me.UltraTabPageControl6.Controls.Add(Me.chkGlobalniCeny)
        Me.UltraTabPageControl6.Controls.Add(Me.Panel13)
        Me.UltraTabPageControl6.Controls.Add(Me.btnFakturace)
        Me.UltraTabPageControl6.Controls.Add(Me.btnKonkurence)
        Me.UltraTabPageControl6.Controls.Add(Me.Panel9)
        Me.UltraTabPageControl6.Controls.Add(Me.btnVlastnil)
        Me.UltraTabPageControl6.Controls.Add(Me.btnNastDodavatel)
        Me.UltraTabPageControl6.Controls.Add(Me.ChkJeOdberatel)
        Me.UltraTabPageControl6.Controls.Add(Me.btnCeny)
        Me.UltraTabPageControl6.Controls.Add(Me.ChkJeDodavatel)
        Me.UltraTabPageControl6.Controls.Add(Me.btnDoprava)
        Me.UltraTabPageControl6.Controls.Add(Me.LblDodZkratka2)
        Me.UltraTabPageControl6.Controls.Add(Me.btnSync)
        Me.UltraTabPageControl6.Controls.Add(Me.ChkIndivOrders)
        Me.UltraTabPageControl6.Controls.Add(Me.btnTiskEmail)
        Me.UltraTabPageControl6.Controls.Add(Me.Panel7)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel12)
        Me.UltraTabPageControl6.Controls.Add(Me.TxtDodZkratka)
        Me.UltraTabPageControl6.Controls.Add(Me.btnInternetAccess)
        Me.UltraTabPageControl6.Controls.Add(Me.btnBonus)
        Me.UltraTabPageControl6.Controls.Add(Me.cboSkupinaObjednavek)
        Me.UltraTabPageControl6.Controls.Add(Me.chkJeKonkurence)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(958, 489)
        '
        'chkSaveBackORder
        '
        Me.chkSaveBackORder.AutoTranslate = True
        Me.chkSaveBackORder.Location = New System.Drawing.Point(48, 323)
        Me.chkSaveBackORder.Name = "chkSaveBackORder"
        Me.chkSaveBackORder.Size = New System.Drawing.Size(179, 20)
        Me.chkSaveBackORder.TabIndex = 427
        Me.chkSaveBackORder.Text = "Zachovávat ""BACK ORDER"""
        '
        'btnHonoceni
        '
        Appearance5.BackColor = System.Drawing.Color.LightGray
        Appearance5.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance5.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance5.BorderColor = System.Drawing.Color.DarkGray
        Appearance5.FontData.BoldAsString = "False"
        Appearance5.Image = My.Resources.Resources.chart__2_
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextVAlignAsString = "Middle"
        Me.btnHonoceni.Appearance = Appearance5
        Me.btnHonoceni.AutoTranslate = True
        Me.btnHonoceni.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnHonoceni.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnHonoceni.Checked = False
        Appearance12.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance12.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance12.ForeColor = System.Drawing.Color.White
        Me.btnHonoceni.HotTrackAppearance = Appearance12
        Me.btnHonoceni.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnHonoceni.Location = New System.Drawing.Point(519, 403)
        Me.btnHonoceni.Name = "btnHonoceni"
        Me.btnHonoceni.Size = New System.Drawing.Size(137, 29)
        Me.btnHonoceni.TabIndex = 426
        Me.btnHonoceni.Text = "Hodnocení"
        Me.btnHonoceni.UseAppStyling = False
        Me.btnHonoceni.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnHonoceni.UseMnemonic = False
        Me.btnHonoceni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnSpecConfig
        '
        Appearance18.BackColor = System.Drawing.Color.LightGray
        Appearance18.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance18.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance18.BorderColor = System.Drawing.Color.DarkGray
        Appearance18.FontData.BoldAsString = "False"
        Appearance18.Image = My.Resources.Resources.warn_spec_16
        Appearance18.TextHAlignAsString = "Center"
        Appearance18.TextVAlignAsString = "Middle"
        Me.btnSpecConfig.Appearance = Appearance18
        Me.btnSpecConfig.AutoTranslate = True
        Me.btnSpecConfig.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnSpecConfig.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnSpecConfig.Checked = False
        Appearance2.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance2.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance2.ForeColor = System.Drawing.Color.White
        Me.btnSpecConfig.HotTrackAppearance = Appearance2
        Me.btnSpecConfig.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnSpecConfig.Location = New System.Drawing.Point(805, 359)
        Me.btnSpecConfig.Name = "btnSpecConfig"
        Me.btnSpecConfig.Size = New System.Drawing.Size(137, 29)
        Me.btnSpecConfig.TabIndex = 425
        Me.btnSpecConfig.Text = "Speciální nastavení"
        Me.btnSpecConfig.UseAppStyling = False
        Me.btnSpecConfig.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSpecConfig.UseMnemonic = False
        Me.btnSpecConfig.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnLicenceManager
        '
        Appearance8.BackColor = System.Drawing.Color.LightGray
        Appearance8.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance8.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance8.BorderColor = System.Drawing.Color.DarkGray
        Appearance8.FontData.BoldAsString = "False"
        Appearance8.Image = My.Resources.Resources.Licence_32
        Appearance8.TextHAlignAsString = "Center"
        Appearance8.TextVAlignAsString = "Middle"
        Me.btnLicenceManager.Appearance = Appearance8
        Me.btnLicenceManager.AutoTranslate = True
        Me.btnLicenceManager.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnLicenceManager.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnLicenceManager.Checked = False
        Appearance15.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance15.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance15.ForeColor = System.Drawing.Color.White
        Me.btnLicenceManager.HotTrackAppearance = Appearance15
        Me.btnLicenceManager.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnLicenceManager.Location = New System.Drawing.Point(376, 359)
        Me.btnLicenceManager.Name = "btnLicenceManager"
        Me.btnLicenceManager.Size = New System.Drawing.Size(137, 29)
        Me.btnLicenceManager.TabIndex = 424
        Me.btnLicenceManager.Text = "Správce licencí"
        Me.btnLicenceManager.UseAppStyling = False
        Me.btnLicenceManager.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnLicenceManager.UseMnemonic = False
        Me.btnLicenceManager.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnSPZEvidence
        '
        Appearance3.BackColor = System.Drawing.Color.LightGray
        Appearance3.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance3.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance3.BorderColor = System.Drawing.Color.DarkGray
        Appearance3.FontData.BoldAsString = "False"
        Appearance3.Image = My.Resources.Resources.Car_Green_16
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        Me.btnSPZEvidence.Appearance = Appearance3
        Me.btnSPZEvidence.AutoTranslate = True
        Me.btnSPZEvidence.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnSPZEvidence.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnSPZEvidence.Checked = False
        Appearance9.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance9.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance9.ForeColor = System.Drawing.Color.White
        Me.btnSPZEvidence.HotTrackAppearance = Appearance9
        Me.btnSPZEvidence.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnSPZEvidence.Location = New System.Drawing.Point(233, 324)
        Me.btnSPZEvidence.Name = "btnSPZEvidence"
        Me.btnSPZEvidence.Size = New System.Drawing.Size(137, 29)
        Me.btnSPZEvidence.TabIndex = 423
        Me.btnSPZEvidence.Text = "Evidence vozidel"
        Me.btnSPZEvidence.UseAppStyling = False
        Me.btnSPZEvidence.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSPZEvidence.UseMnemonic = False
        Me.btnSPZEvidence.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnEDI
        '
        Appearance16.BackColor = System.Drawing.Color.LightGray
        Appearance16.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance16.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance16.BorderColor = System.Drawing.Color.DarkGray
        Appearance16.FontData.BoldAsString = "False"
        Appearance16.Image = My.Resources.Resources.xml_16
        Appearance16.TextHAlignAsString = "Center"
        Appearance16.TextVAlignAsString = "Middle"
        Me.btnEDI.Appearance = Appearance16
        Me.btnEDI.AutoTranslate = True
        Me.btnEDI.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnEDI.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnEDI.Checked = False
        Appearance4.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance4.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance4.ForeColor = System.Drawing.Color.White
        Me.btnEDI.HotTrackAppearance = Appearance4
        Me.btnEDI.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnEDI.Location = New System.Drawing.Point(662, 403)
        Me.btnEDI.Name = "btnEDI"
        Me.btnEDI.Size = New System.Drawing.Size(137, 29)
        Me.btnEDI.TabIndex = 422
        Me.btnEDI.Text = "EDI automatizace"
        Me.btnEDI.UseAppStyling = False
        Me.btnEDI.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnEDI.UseMnemonic = False
        Me.btnEDI.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnObjednavky
        '
        Appearance1.BackColor = System.Drawing.Color.LightGray
        Appearance1.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance1.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance1.BorderColor = System.Drawing.Color.DarkGray
        Appearance1.FontData.BoldAsString = "False"
        Appearance1.Image = My.Resources.Resources.down_16_a
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.btnObjednavky.Appearance = Appearance1
        Me.btnObjednavky.AutoTranslate = True
        Me.btnObjednavky.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnObjednavky.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnObjednavky.Checked = False
        Appearance6.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance6.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance6.ForeColor = System.Drawing.Color.White
        Me.btnObjednavky.HotTrackAppearance = Appearance6
        Me.btnObjednavky.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnObjednavky.Location = New System.Drawing.Point(233, 290)
        Me.btnObjednavky.Name = "btnObjednavky"
        Me.btnObjednavky.Size = New System.Drawing.Size(137, 29)
        Me.btnObjednavky.TabIndex = 421
        Me.btnObjednavky.Text = "Režim objednávek"
        Me.btnObjednavky.UseAppStyling = False
        Me.btnObjednavky.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnObjednavky.UseMnemonic = False
        Me.btnObjednavky.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkGlobalniCeny
        '
        Appearance7.ForeColor = System.Drawing.Color.Black
        Me.chkGlobalniCeny.Appearance = Appearance7
        Me.chkGlobalniCeny.AutoTranslate = True
        Me.chkGlobalniCeny.BackColor = System.Drawing.Color.Transparent
        Me.chkGlobalniCeny.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkGlobalniCeny.Location = New System.Drawing.Point(376, 406)
        Me.chkGlobalniCeny.Name = "chkGlobalniCeny"
        Me.chkGlobalniCeny.Size = New System.Drawing.Size(62, 19)
        Me.chkGlobalniCeny.TabIndex = 420
        Me.chkGlobalniCeny.Tag = ""
        Me.chkGlobalniCeny.Text = "GPC"
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.DarkGray
        Me.Panel13.Location = New System.Drawing.Point(21, 438)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(921, 1)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel13, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel13.TabIndex = 419
        '
        'btnFakturace
        '
        Appearance17.BackColor = System.Drawing.Color.LightGray
        Appearance17.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance17.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance17.BorderColor = System.Drawing.Color.DarkGray
        Appearance17.FontData.BoldAsString = "False"
        Appearance17.Image = My.Resources.Resources.Certificate
        Appearance17.TextHAlignAsString = "Center"
        Appearance17.TextVAlignAsString = "Middle"
        Me.btnFakturace.Appearance = Appearance17
        Me.btnFakturace.AutoTranslate = True
        Me.btnFakturace.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnFakturace.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnFakturace.Checked = False
        Appearance54.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance54.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance54.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance54.ForeColor = System.Drawing.Color.White
        Me.btnFakturace.HotTrackAppearance = Appearance54
        Me.btnFakturace.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnFakturace.Location = New System.Drawing.Point(376, 324)
        Me.btnFakturace.Name = "btnFakturace"
        Me.btnFakturace.Size = New System.Drawing.Size(137, 29)
        Me.btnFakturace.TabIndex = 418
        Me.btnFakturace.Text = "Fakturace & platby"
        Me.btnFakturace.UseAppStyling = False
        Me.btnFakturace.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnFakturace.UseMnemonic = False
        Me.btnFakturace.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnKonkurence
        '
        Appearance47.BackColor = System.Drawing.Color.LightGray
        Appearance47.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance47.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance47.BorderColor = System.Drawing.Color.DarkGray
        Appearance47.FontData.BoldAsString = "False"
        Appearance47.TextHAlignAsString = "Center"
        Appearance47.TextVAlignAsString = "Middle"
        Me.btnKonkurence.Appearance = Appearance47
        Me.btnKonkurence.AutoTranslate = True
        Me.btnKonkurence.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnKonkurence.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnKonkurence.Checked = False
        Appearance51.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance51.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance51.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance51.ForeColor = System.Drawing.Color.White
        Me.btnKonkurence.HotTrackAppearance = Appearance51
        Me.btnKonkurence.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnKonkurence.Location = New System.Drawing.Point(806, 445)
        Me.btnKonkurence.Name = "btnKonkurence"
        Me.btnKonkurence.Size = New System.Drawing.Size(137, 29)
        Me.btnKonkurence.TabIndex = 417
        Me.btnKonkurence.Text = "Konkurenční ceník"
        Me.btnKonkurence.UseAppStyling = False
        Me.btnKonkurence.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnKonkurence.UseMnemonic = False
        Me.btnKonkurence.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.TxtDIC_1)
        Me.Panel9.Controls.Add(Me.txtOkres)
        Me.Panel9.Controls.Add(Me.ILabel3)
        Me.Panel9.Controls.Add(Me.txtOsloveni)
        Me.Panel9.Controls.Add(Me.ILabel2)
        Me.Panel9.Controls.Add(Me.btnCopyVS)
        Me.Panel9.Controls.Add(Me.lblVS)
        Me.Panel9.Controls.Add(Me.ILabel1)
        Me.Panel9.Controls.Add(Me.btnMapa)
        Me.Panel9.Controls.Add(Me.Panel12)
        Me.Panel9.Controls.Add(Me.AX_Kontakty_Telefony1)
        Me.Panel9.Controls.Add(Me.Panel10)
        Me.Panel9.Controls.Add(Me.Panel11)
        Me.Panel9.Controls.Add(Me.UltraLabel9)
        Me.Panel9.Controls.Add(Me.TxtZaraditJako)
        Me.Panel9.Controls.Add(Me.Label4)
        Me.Panel9.Controls.Add(Me.txtDic_2)
        Me.Panel9.Controls.Add(Me.Label2)
        Me.Panel9.Controls.Add(Me.cboMena)
        Me.Panel9.Controls.Add(Me.OptPlatceDPH_Je)
        Me.Panel9.Controls.Add(Me.TxtKraj)
        Me.Panel9.Controls.Add(Me.Label5)
        Me.Panel9.Controls.Add(Me.UltraLabel8)
        Me.Panel9.Controls.Add(Me.TxtIco)
        Me.Panel9.Controls.Add(Me.TxtStat)
        Me.Panel9.Controls.Add(Me.OptPlatceDPH_Neni)
        Me.Panel9.Controls.Add(Me.TxtPsc)
        Me.Panel9.Controls.Add(Me.txtSpisovaZnacka)
        Me.Panel9.Controls.Add(Me.TxtMesto)
        Me.Panel9.Controls.Add(Me.UltraLabel3)
        Me.Panel9.Controls.Add(Me.TxtUlice)
        Me.Panel9.Controls.Add(Me.Label10)
        Me.Panel9.Controls.Add(Me.Label3)
        Me.Panel9.Controls.Add(Me.Label1)
        Me.Panel9.Controls.Add(Me.Label8)
        Me.Panel9.Controls.Add(Me.Label12)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(958, 281)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel9, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel9.TabIndex = 410
        '
        'txtOkres
        '
        Appearance40.BorderColor = System.Drawing.Color.Silver
        Me.txtOkres.Appearance = Appearance40
        Me.txtOkres.AutoTranslate = True
        Me.txtOkres.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance41.TextHAlignAsString = "Center"
        EditorButton1.Appearance = Appearance41
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        EditorButton1.Key = "Get"
        EditorButton1.Text = "..."
        EditorButton1.Width = 20
        Me.txtOkres.ButtonsRight.Add(EditorButton1)
        Me.txtOkres.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2010
        Me.txtOkres.Location = New System.Drawing.Point(106, 96)
        Me.txtOkres.MaxLength = 30
        Me.txtOkres.Name = "txtOkres"
        Me.txtOkres.Size = New System.Drawing.Size(448, 19)
        Me.txtOkres.TabIndex = 428
        Me.txtOkres.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel3
        '
        Appearance48.TextHAlignAsString = "Right"
        Appearance48.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance48
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel3.Location = New System.Drawing.Point(8, 95)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel3.Size = New System.Drawing.Size(96, 20)
        Me.ILabel3.TabIndex = 429
        Me.ILabel3.Tag = ""
        Me.ILabel3.Text = "Okres:"
        '
        'txtOsloveni
        '
        Appearance49.BorderColor = System.Drawing.Color.Silver
        Me.txtOsloveni.Appearance = Appearance49
        Me.txtOsloveni.AutoTranslate = True
        Me.txtOsloveni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtOsloveni.Location = New System.Drawing.Point(105, 252)
        Me.txtOsloveni.MaxLength = 250
        Me.txtOsloveni.Name = "txtOsloveni"
        Me.txtOsloveni.Size = New System.Drawing.Size(449, 19)
        Me.txtOsloveni.TabIndex = 427
        '
        'ILabel2
        '
        Appearance50.TextHAlignAsString = "Right"
        Appearance50.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance50
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel2.Location = New System.Drawing.Point(7, 253)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel2.Size = New System.Drawing.Size(96, 18)
        Me.ILabel2.TabIndex = 426
        Me.ILabel2.Tag = "<LS:773#>"
        Me.ILabel2.Text = "Oslovení :"
        '
        'btnCopyVS
        '
        Appearance52.Image = My.Resources.Resources.Copy
        Appearance52.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance52.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnCopyVS.Appearance = Appearance52
        Me.btnCopyVS.AutoTranslate = False
        Me.btnCopyVS.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnCopyVS.Location = New System.Drawing.Point(531, 8)
        Me.btnCopyVS.Name = "btnCopyVS"
        Me.btnCopyVS.ShowFocusRect = False
        Me.btnCopyVS.ShowOutline = False
        Me.btnCopyVS.Size = New System.Drawing.Size(23, 19)
        Me.btnCopyVS.TabIndex = 425
        Me.btnCopyVS.UseAppStyling = False
        Me.btnCopyVS.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnCopyVS.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnCopyVS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblVS
        '
        Appearance53.FontData.BoldAsString = "True"
        Appearance53.FontData.Name = "Calibri"
        Appearance53.FontData.SizeInPoints = 11.0!
        Appearance53.TextHAlignAsString = "Center"
        Appearance53.TextVAlignAsString = "Middle"
        Me.lblVS.Appearance = Appearance53
        Me.lblVS.AutoTranslate = False
        Me.lblVS.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblVS.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVS.ForeColor = System.Drawing.Color.Black
        Me.lblVS.Location = New System.Drawing.Point(414, 8)
        Me.lblVS.Name = "lblVS"
        Me.lblVS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVS.Size = New System.Drawing.Size(118, 19)
        Me.lblVS.TabIndex = 424
        Me.lblVS.Tag = ""
        Me.lblVS.Text = "000 000 000 0"
        '
        'ILabel1
        '
        Appearance55.TextHAlignAsString = "Right"
        Appearance55.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance55
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel1.ForeColor = System.Drawing.Color.Black
        Me.ILabel1.Location = New System.Drawing.Point(296, 8)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel1.Size = New System.Drawing.Size(112, 19)
        Me.ILabel1.TabIndex = 423
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Variabilní symbol"
        '
        'btnMapa
        '
        Appearance56.BackColor = System.Drawing.Color.LightGray
        Appearance56.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance56.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance56.BorderColor = System.Drawing.Color.DarkGray
        Appearance56.FontData.BoldAsString = "False"
        Appearance56.Image = My.Resources.Resources.map_16
        Appearance56.TextHAlignAsString = "Center"
        Appearance56.TextVAlignAsString = "Middle"
        Me.btnMapa.Appearance = Appearance56
        Me.btnMapa.AutoTranslate = True
        Me.btnMapa.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnMapa.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnMapa.Checked = False
        Appearance57.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance57.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance57.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance57.ForeColor = System.Drawing.Color.White
        Me.btnMapa.HotTrackAppearance = Appearance57
        Me.btnMapa.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnMapa.Location = New System.Drawing.Point(352, 220)
        Me.btnMapa.Name = "btnMapa"
        Me.btnMapa.Size = New System.Drawing.Size(202, 29)
        Me.btnMapa.TabIndex = 422
        Me.btnMapa.Text = "Ukázat adresu na mapě"
        Me.btnMapa.UseAppStyling = False
        Me.btnMapa.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnMapa.UseMnemonic = False
        Me.btnMapa.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.LightGray
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel12.Location = New System.Drawing.Point(582, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(1, 279)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel12, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel12.TabIndex = 355
        '
        'AX_Kontakty_Telefony1
        '
        Me.AX_Kontakty_Telefony1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.AX_Kontakty_Telefony1.Dock = System.Windows.Forms.DockStyle.Right
        Me.AX_Kontakty_Telefony1.Location = New System.Drawing.Point(583, 0)
        Me.AX_Kontakty_Telefony1.Name = "AX_Kontakty_Telefony1"
        Me.AX_Kontakty_Telefony1.Size = New System.Drawing.Size(375, 279)
        Me.AX_Kontakty_Telefony1.TabIndex = 235
        Me.AX_Kontakty_Telefony1.TabStop = False
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()

    End Sub

End Class
