Partial Class Add_NakladovyList
    Inherits Ixleza.Controls.IForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_NakladovyList))
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        UltraTab10 = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Prijemce_Email = New Ixleza.Controls.ITextEditor
        Me.Label22 = New Ixleza.Controls.ILabel
        Me.Prijemce_Mobil = New Ixleza.Controls.ITextEditor
        Me.Label21 = New Ixleza.Controls.ILabel
        Me.Prijemce_Fax = New Ixleza.Controls.ITextEditor
        Me.Label20 = New Ixleza.Controls.ILabel
        Me.Prijemce_Telefon = New Ixleza.Controls.ITextEditor
        Me.Label19 = New Ixleza.Controls.ILabel
        Me.Prijemce_PSC = New Ixleza.Controls.ITextEditor
        Me.Label18 = New Ixleza.Controls.ILabel
        Me.Prijemce_DIC = New Ixleza.Controls.ITextEditor
        Me.Label17 = New Ixleza.Controls.ILabel
        Me.Prijemce_IC = New Ixleza.Controls.ITextEditor
        Me.Label16 = New Ixleza.Controls.ILabel
        Me.Prijemce_Stat = New Ixleza.Controls.ITextEditor
        Me.Label15 = New Ixleza.Controls.ILabel
        Me.Prijemce_Kraj = New Ixleza.Controls.ITextEditor
        Me.Label14 = New Ixleza.Controls.ILabel
        Me.Prijemce_Okres = New Ixleza.Controls.ITextEditor
        Me.Label13 = New Ixleza.Controls.ILabel
        Me.Prijemce_Mesto = New Ixleza.Controls.ITextEditor
        Me.Label12 = New Ixleza.Controls.ILabel
        Me.Prijemce_Ulice = New Ixleza.Controls.ITextEditor
        Me.Label11 = New Ixleza.Controls.ILabel
        Me.Prijemce_Nazev = New Ixleza.Controls.ITextEditor
        Me.Label6 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Odesilatel_Email = New Ixleza.Controls.ITextEditor
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.Odesilatel_Mobil = New Ixleza.Controls.ITextEditor
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.Odesilatel_Fax = New Ixleza.Controls.ITextEditor
        Me.Label32 = New Ixleza.Controls.ILabel
        Me.Odesilatel_Telefon = New Ixleza.Controls.ITextEditor
        Me.Label33 = New Ixleza.Controls.ILabel
        Me.Odesilatel_PSC = New Ixleza.Controls.ITextEditor
        Me.Label37 = New Ixleza.Controls.ILabel
        Me.Odesilatel_DIC = New Ixleza.Controls.ITextEditor
        Me.Label38 = New Ixleza.Controls.ILabel
        Me.Odesilatel_IC = New Ixleza.Controls.ITextEditor
        Me.Label39 = New Ixleza.Controls.ILabel
        Me.Odesilatel_Stat = New Ixleza.Controls.ITextEditor
        Me.Label40 = New Ixleza.Controls.ILabel
        Me.Odesilatel_Kraj = New Ixleza.Controls.ITextEditor
        Me.Label41 = New Ixleza.Controls.ILabel
        Me.Odesilatel_Okres = New Ixleza.Controls.ITextEditor
        Me.Label42 = New Ixleza.Controls.ILabel
        Me.Odesilatel_Mesto = New Ixleza.Controls.ITextEditor
        Me.Label43 = New Ixleza.Controls.ILabel
        Me.Odesilatel_Ulice = New Ixleza.Controls.ITextEditor
        Me.Label44 = New Ixleza.Controls.ILabel
        Me.Odesilatel_NazevFirmy = New Ixleza.Controls.ITextEditor
        Me.Label45 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Label48 = New Ixleza.Controls.ILabel
        Me.AX_ObchodniPripad1 = New Core.AX_ObchodniPripad
        Me.CboDoprava = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label47 = New Ixleza.Controls.ILabel
        Me.AX_Doklad1 = New Core.AX_Doklad
        Me.Label35 = New Ixleza.Controls.ILabel
        Me.LblUzivatel = New Ixleza.Controls.ILabel
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.Label9 = New Ixleza.Controls.ILabel
        Me.Label7 = New Ixleza.Controls.ILabel
        Me.LblCislo = New Ixleza.Controls.ILabel
        Me.LblDatum = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Label46 = New Ixleza.Controls.ILabel
        Me.Hodnota_KodBanky = New Ixleza.Controls.ITextEditor
        Me.Label36 = New Ixleza.Controls.ILabel
        Me.Hodnota_CisloUctu = New Ixleza.Controls.ITextEditor
        Me.Label34 = New Ixleza.Controls.ILabel
        Me.Hodnota_KonstSymbol = New Ixleza.Controls.ITextEditor
        Me.Label8 = New Ixleza.Controls.ILabel
        Me.Hodnota_SpecSymbol = New Ixleza.Controls.ITextEditor
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.Hodnota_VarSymbol = New Ixleza.Controls.ITextEditor
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.CboMena = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Hodnota_Castka = New Ixleza.Controls.INumericEditor
        Me.Label10 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Files_Attached2 = New Core.FilesView
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnBarCode = New Ixleza.Controls.IStandardButton
        Me.Zasilka_RozmerZ = New Ixleza.Controls.ITextEditor
        Me.Zasilka_RozmerY = New Ixleza.Controls.ITextEditor
        Me.Zasilka_CisloBaliku = New Ixleza.Controls.ITextEditor
        Me.Label31 = New Ixleza.Controls.ILabel
        Me.Zasilka_PocetBaliku = New Ixleza.Controls.ITextEditor
        Me.Label30 = New Ixleza.Controls.ILabel
        Me.Zasilka_RozmerX = New Ixleza.Controls.ITextEditor
        Me.Label29 = New Ixleza.Controls.ILabel
        Me.Zasilka_Hmotnost = New Ixleza.Controls.ITextEditor
        Me.Label28 = New Ixleza.Controls.ILabel
        Me.Zasilka_PopisObsahu = New Ixleza.Controls.ITextEditor
        Me.Label27 = New Ixleza.Controls.ILabel
        Me.Zasilka_PodaciPosta = New Ixleza.Controls.ITextEditor
        Me.Label26 = New Ixleza.Controls.ILabel
        Me.Zasilka_StaniceUrceni = New Ixleza.Controls.ITextEditor
        Me.Label25 = New Ixleza.Controls.ILabel
        Me.Zasilka_EANDynamic = New Ixleza.Controls.ITextEditor
        Me.Label24 = New Ixleza.Controls.ILabel
        Me.Zasilka_EANStatic = New Ixleza.Controls.ITextEditor
        Me.Label23 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.chkGEIS_D12 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chkSobotniDoprava = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.btnTisk = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.TbPoznamka = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage6 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabControl3 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage7 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabControl2 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.Add_NakladovyList_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraTabControl6 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage10 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me._Add_NakladovyList_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Add_NakladovyList_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Add_NakladovyList_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Add_NakladovyList_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.chkGEIS_SMSAvizo = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chkGEIS_TelAvizo = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.Prijemce_Email, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Prijemce_Mobil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Prijemce_Fax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Prijemce_Telefon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Prijemce_PSC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Prijemce_DIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Prijemce_IC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Prijemce_Stat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Prijemce_Kraj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Prijemce_Okres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Prijemce_Mesto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Prijemce_Ulice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Prijemce_Nazev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.Odesilatel_Email, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Odesilatel_Mobil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Odesilatel_Fax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Odesilatel_Telefon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Odesilatel_PSC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Odesilatel_DIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Odesilatel_IC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Odesilatel_Stat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Odesilatel_Kraj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Odesilatel_Okres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Odesilatel_Mesto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Odesilatel_Ulice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Odesilatel_NazevFirmy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.CboDoprava, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.Hodnota_KodBanky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Hodnota_CisloUctu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Hodnota_KonstSymbol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Hodnota_SpecSymbol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Hodnota_VarSymbol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Hodnota_Castka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl10.SuspendLayout()
        CType(Me.Zasilka_RozmerZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Zasilka_RozmerY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Zasilka_CisloBaliku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Zasilka_PocetBaliku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Zasilka_RozmerX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Zasilka_Hmotnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Zasilka_PopisObsahu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Zasilka_PodaciPosta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Zasilka_StaniceUrceni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Zasilka_EANDynamic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Zasilka_EANStatic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.chkGEIS_D12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSobotniDoprava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbPoznamka.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraTabControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl3.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Add_NakladovyList_Fill_Panel.SuspendLayout()
        CType(Me.UltraTabControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl6.SuspendLayout()
        CType(Me.chkGEIS_SMSAvizo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGEIS_TelAvizo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Prijemce_Email)
        Me.UltraTabPageControl3.Controls.Add(Me.Label22)
        Me.UltraTabPageControl3.Controls.Add(Me.Prijemce_Mobil)
        Me.UltraTabPageControl3.Controls.Add(Me.Label21)
        Me.UltraTabPageControl3.Controls.Add(Me.Prijemce_Fax)
        Me.UltraTabPageControl3.Controls.Add(Me.Label20)
        Me.UltraTabPageControl3.Controls.Add(Me.Prijemce_Telefon)
        Me.UltraTabPageControl3.Controls.Add(Me.Label19)
        Me.UltraTabPageControl3.Controls.Add(Me.Prijemce_PSC)
        Me.UltraTabPageControl3.Controls.Add(Me.Label18)
        Me.UltraTabPageControl3.Controls.Add(Me.Prijemce_DIC)
        Me.UltraTabPageControl3.Controls.Add(Me.Label17)
        Me.UltraTabPageControl3.Controls.Add(Me.Prijemce_IC)
        Me.UltraTabPageControl3.Controls.Add(Me.Label16)
        Me.UltraTabPageControl3.Controls.Add(Me.Prijemce_Stat)
        Me.UltraTabPageControl3.Controls.Add(Me.Label15)
        Me.UltraTabPageControl3.Controls.Add(Me.Prijemce_Kraj)
        Me.UltraTabPageControl3.Controls.Add(Me.Label14)
        Me.UltraTabPageControl3.Controls.Add(Me.Prijemce_Okres)
        Me.UltraTabPageControl3.Controls.Add(Me.Label13)
        Me.UltraTabPageControl3.Controls.Add(Me.Prijemce_Mesto)
        Me.UltraTabPageControl3.Controls.Add(Me.Label12)
        Me.UltraTabPageControl3.Controls.Add(Me.Prijemce_Ulice)
        Me.UltraTabPageControl3.Controls.Add(Me.Label11)
        Me.UltraTabPageControl3.Controls.Add(Me.Prijemce_Nazev)
        Me.UltraTabPageControl3.Controls.Add(Me.Label6)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(432, 281)
        '
        'Prijemce_Email
        '
        Me.Prijemce_Email.AutoTranslate = True
        Me.Prijemce_Email.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Prijemce_Email.Location = New System.Drawing.Point(158, 226)
        Me.Prijemce_Email.Name = "Prijemce_Email"
        Me.Prijemce_Email.Size = New System.Drawing.Size(266, 19)
        Me.Prijemce_Email.TabIndex = 308
        '
        'Label22
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label22.Appearance = Appearance1
        Me.Label22.AutoTranslate = True
        Me.Label22.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(6, 226)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(150, 18)
        Me.Label22.TabIndex = 307
        Me.Label22.Tag = "<LS:78#>"
        Me.Label22.Text = "E-mail :"
        '
        'Prijemce_Mobil
        '
        Me.Prijemce_Mobil.AutoTranslate = True
        Me.Prijemce_Mobil.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Prijemce_Mobil.Location = New System.Drawing.Point(158, 206)
        Me.Prijemce_Mobil.Name = "Prijemce_Mobil"
        Me.Prijemce_Mobil.Size = New System.Drawing.Size(266, 19)
        Me.Prijemce_Mobil.TabIndex = 306
        '
        'Label21
        '
        Appearance11.TextHAlignAsString = "Right"
        Me.Label21.Appearance = Appearance11
        Me.Label21.AutoTranslate = True
        Me.Label21.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(6, 206)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(150, 18)
        Me.Label21.TabIndex = 305
        Me.Label21.Tag = "<LS:77#>"
        Me.Label21.Text = "Mobil :"
        '
        'Prijemce_Fax
        '
        Me.Prijemce_Fax.AutoTranslate = True
        Me.Prijemce_Fax.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Prijemce_Fax.Location = New System.Drawing.Point(158, 186)
        Me.Prijemce_Fax.Name = "Prijemce_Fax"
        Me.Prijemce_Fax.Size = New System.Drawing.Size(266, 19)
        Me.Prijemce_Fax.TabIndex = 304
        '
        'Label20
        '
        Appearance47.TextHAlignAsString = "Right"
        Me.Label20.Appearance = Appearance47
        Me.Label20.AutoTranslate = True
        Me.Label20.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(6, 186)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(150, 18)
        Me.Label20.TabIndex = 303
        Me.Label20.Tag = "<LS:76#>"
        Me.Label20.Text = "Fax :"
        '
        'Prijemce_Telefon
        '
        Me.Prijemce_Telefon.AutoTranslate = True
        Me.Prijemce_Telefon.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Prijemce_Telefon.Location = New System.Drawing.Point(158, 166)
        Me.Prijemce_Telefon.Name = "Prijemce_Telefon"
        Me.Prijemce_Telefon.Size = New System.Drawing.Size(266, 19)
        Me.Prijemce_Telefon.TabIndex = 302
        '
        'Label19
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.Label19.Appearance = Appearance8
        Me.Label19.AutoTranslate = True
        Me.Label19.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(6, 166)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(150, 18)
        Me.Label19.TabIndex = 301
        Me.Label19.Tag = "<LS:75#>"
        Me.Label19.Text = "Telefon :"
        '
        'Prijemce_PSC
        '
        Me.Prijemce_PSC.AutoTranslate = True
        Me.Prijemce_PSC.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Prijemce_PSC.Location = New System.Drawing.Point(158, 46)
        Me.Prijemce_PSC.Name = "Prijemce_PSC"
        Me.Prijemce_PSC.Size = New System.Drawing.Size(58, 19)
        Me.Prijemce_PSC.TabIndex = 300
        '
        'Label18
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label18.Appearance = Appearance5
        Me.Label18.AutoTranslate = True
        Me.Label18.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(6, 46)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(150, 18)
        Me.Label18.TabIndex = 299
        Me.Label18.Tag = "<LS:68#>"
        Me.Label18.Text = "PSČ :"
        '
        'Prijemce_DIC
        '
        Me.Prijemce_DIC.AutoTranslate = True
        Me.Prijemce_DIC.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Prijemce_DIC.Location = New System.Drawing.Point(158, 146)
        Me.Prijemce_DIC.Name = "Prijemce_DIC"
        Me.Prijemce_DIC.Size = New System.Drawing.Size(266, 19)
        Me.Prijemce_DIC.TabIndex = 298
        '
        'Label17
        '
        Appearance20.TextHAlignAsString = "Right"
        Me.Label17.Appearance = Appearance20
        Me.Label17.AutoTranslate = True
        Me.Label17.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(6, 146)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(150, 18)
        Me.Label17.TabIndex = 297
        Me.Label17.Tag = "<LS:74#>"
        Me.Label17.Text = "DIČ :"
        '
        'Prijemce_IC
        '
        Me.Prijemce_IC.AutoTranslate = True
        Me.Prijemce_IC.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Prijemce_IC.Location = New System.Drawing.Point(158, 126)
        Me.Prijemce_IC.Name = "Prijemce_IC"
        Me.Prijemce_IC.Size = New System.Drawing.Size(266, 19)
        Me.Prijemce_IC.TabIndex = 296
        '
        'Label16
        '
        Appearance13.TextHAlignAsString = "Right"
        Me.Label16.Appearance = Appearance13
        Me.Label16.AutoTranslate = True
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(6, 126)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(150, 18)
        Me.Label16.TabIndex = 295
        Me.Label16.Tag = "<LS:73#>"
        Me.Label16.Text = "IČ :"
        '
        'Prijemce_Stat
        '
        Me.Prijemce_Stat.AutoTranslate = True
        Me.Prijemce_Stat.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Prijemce_Stat.Location = New System.Drawing.Point(158, 106)
        Me.Prijemce_Stat.Name = "Prijemce_Stat"
        Me.Prijemce_Stat.Size = New System.Drawing.Size(266, 19)
        Me.Prijemce_Stat.TabIndex = 294
        '
        'Label15
        '
        Appearance28.TextHAlignAsString = "Right"
        Me.Label15.Appearance = Appearance28
        Me.Label15.AutoTranslate = True
        Me.Label15.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(6, 106)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(150, 18)
        Me.Label15.TabIndex = 293
        Me.Label15.Tag = "<LS:72#>"
        Me.Label15.Text = "Stát :"
        '
        'Prijemce_Kraj
        '
        Me.Prijemce_Kraj.AutoTranslate = True
        Me.Prijemce_Kraj.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Prijemce_Kraj.Location = New System.Drawing.Point(158, 86)
        Me.Prijemce_Kraj.Name = "Prijemce_Kraj"
        Me.Prijemce_Kraj.Size = New System.Drawing.Size(266, 19)
        Me.Prijemce_Kraj.TabIndex = 292
        '
        'Label14
        '
        Appearance17.TextHAlignAsString = "Right"
        Me.Label14.Appearance = Appearance17
        Me.Label14.AutoTranslate = True
        Me.Label14.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(6, 86)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(150, 18)
        Me.Label14.TabIndex = 291
        Me.Label14.Tag = "<LS:71#>"
        Me.Label14.Text = "Kraj :"
        '
        'Prijemce_Okres
        '
        Me.Prijemce_Okres.AutoTranslate = True
        Me.Prijemce_Okres.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Prijemce_Okres.Location = New System.Drawing.Point(158, 66)
        Me.Prijemce_Okres.Name = "Prijemce_Okres"
        Me.Prijemce_Okres.Size = New System.Drawing.Size(266, 19)
        Me.Prijemce_Okres.TabIndex = 290
        '
        'Label13
        '
        Appearance21.TextHAlignAsString = "Right"
        Me.Label13.Appearance = Appearance21
        Me.Label13.AutoTranslate = True
        Me.Label13.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(6, 66)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(150, 18)
        Me.Label13.TabIndex = 289
        Me.Label13.Tag = "<LS:70#>"
        Me.Label13.Text = "Okres :"
        '
        'Prijemce_Mesto
        '
        Me.Prijemce_Mesto.AutoTranslate = True
        Me.Prijemce_Mesto.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Prijemce_Mesto.Location = New System.Drawing.Point(264, 46)
        Me.Prijemce_Mesto.Name = "Prijemce_Mesto"
        Me.Prijemce_Mesto.Size = New System.Drawing.Size(160, 19)
        Me.Prijemce_Mesto.TabIndex = 288
        '
        'Label12
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label12.Appearance = Appearance2
        Me.Label12.AutoTranslate = True
        Me.Label12.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(218, 46)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(44, 20)
        Me.Label12.TabIndex = 287
        Me.Label12.Tag = "<LS:69#>"
        Me.Label12.Text = "Město :"
        '
        'Prijemce_Ulice
        '
        Me.Prijemce_Ulice.AutoTranslate = True
        Me.Prijemce_Ulice.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Prijemce_Ulice.Location = New System.Drawing.Point(158, 26)
        Me.Prijemce_Ulice.Name = "Prijemce_Ulice"
        Me.Prijemce_Ulice.Size = New System.Drawing.Size(266, 19)
        Me.Prijemce_Ulice.TabIndex = 286
        '
        'Label11
        '
        Appearance26.TextHAlignAsString = "Right"
        Me.Label11.Appearance = Appearance26
        Me.Label11.AutoTranslate = True
        Me.Label11.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(6, 26)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 18)
        Me.Label11.TabIndex = 285
        Me.Label11.Tag = "<LS:67#>"
        Me.Label11.Text = "Ulice :"
        '
        'Prijemce_Nazev
        '
        Me.Prijemce_Nazev.AutoTranslate = True
        Me.Prijemce_Nazev.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Prijemce_Nazev.Location = New System.Drawing.Point(158, 6)
        Me.Prijemce_Nazev.Name = "Prijemce_Nazev"
        Me.Prijemce_Nazev.Size = New System.Drawing.Size(266, 19)
        Me.Prijemce_Nazev.TabIndex = 284
        '
        'Label6
        '
        Appearance27.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance27
        Me.Label6.AutoTranslate = True
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(6, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 18)
        Me.Label6.TabIndex = 283
        Me.Label6.Tag = "<LS:66#>"
        Me.Label6.Text = "Název příjemce :"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Odesilatel_Email)
        Me.UltraTabPageControl1.Controls.Add(Me.Label4)
        Me.UltraTabPageControl1.Controls.Add(Me.Odesilatel_Mobil)
        Me.UltraTabPageControl1.Controls.Add(Me.Label5)
        Me.UltraTabPageControl1.Controls.Add(Me.Odesilatel_Fax)
        Me.UltraTabPageControl1.Controls.Add(Me.Label32)
        Me.UltraTabPageControl1.Controls.Add(Me.Odesilatel_Telefon)
        Me.UltraTabPageControl1.Controls.Add(Me.Label33)
        Me.UltraTabPageControl1.Controls.Add(Me.Odesilatel_PSC)
        Me.UltraTabPageControl1.Controls.Add(Me.Label37)
        Me.UltraTabPageControl1.Controls.Add(Me.Odesilatel_DIC)
        Me.UltraTabPageControl1.Controls.Add(Me.Label38)
        Me.UltraTabPageControl1.Controls.Add(Me.Odesilatel_IC)
        Me.UltraTabPageControl1.Controls.Add(Me.Label39)
        Me.UltraTabPageControl1.Controls.Add(Me.Odesilatel_Stat)
        Me.UltraTabPageControl1.Controls.Add(Me.Label40)
        Me.UltraTabPageControl1.Controls.Add(Me.Odesilatel_Kraj)
        Me.UltraTabPageControl1.Controls.Add(Me.Label41)
        Me.UltraTabPageControl1.Controls.Add(Me.Odesilatel_Okres)
        Me.UltraTabPageControl1.Controls.Add(Me.Label42)
        Me.UltraTabPageControl1.Controls.Add(Me.Odesilatel_Mesto)
        Me.UltraTabPageControl1.Controls.Add(Me.Label43)
        Me.UltraTabPageControl1.Controls.Add(Me.Odesilatel_Ulice)
        Me.UltraTabPageControl1.Controls.Add(Me.Label44)
        Me.UltraTabPageControl1.Controls.Add(Me.Odesilatel_NazevFirmy)
        Me.UltraTabPageControl1.Controls.Add(Me.Label45)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(432, 281)
        '
        'Odesilatel_Email
        '
        Me.Odesilatel_Email.AutoTranslate = True
        Me.Odesilatel_Email.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Odesilatel_Email.Location = New System.Drawing.Point(158, 226)
        Me.Odesilatel_Email.Name = "Odesilatel_Email"
        Me.Odesilatel_Email.Size = New System.Drawing.Size(262, 19)
        Me.Odesilatel_Email.TabIndex = 334
        '
        'Label4
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance6
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(6, 226)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 18)
        Me.Label4.TabIndex = 333
        Me.Label4.Tag = "<LS:165#>"
        Me.Label4.Text = "E-mail :"
        '
        'Odesilatel_Mobil
        '
        Me.Odesilatel_Mobil.AutoTranslate = True
        Me.Odesilatel_Mobil.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Odesilatel_Mobil.Location = New System.Drawing.Point(158, 206)
        Me.Odesilatel_Mobil.Name = "Odesilatel_Mobil"
        Me.Odesilatel_Mobil.Size = New System.Drawing.Size(262, 19)
        Me.Odesilatel_Mobil.TabIndex = 332
        '
        'Label5
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance4
        Me.Label5.AutoTranslate = True
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(6, 206)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 18)
        Me.Label5.TabIndex = 331
        Me.Label5.Tag = "<LS:164#>"
        Me.Label5.Text = "Mobil :"
        '
        'Odesilatel_Fax
        '
        Me.Odesilatel_Fax.AutoTranslate = True
        Me.Odesilatel_Fax.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Odesilatel_Fax.Location = New System.Drawing.Point(158, 186)
        Me.Odesilatel_Fax.Name = "Odesilatel_Fax"
        Me.Odesilatel_Fax.Size = New System.Drawing.Size(262, 19)
        Me.Odesilatel_Fax.TabIndex = 330
        '
        'Label32
        '
        Appearance19.TextHAlignAsString = "Right"
        Me.Label32.Appearance = Appearance19
        Me.Label32.AutoTranslate = True
        Me.Label32.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label32.Location = New System.Drawing.Point(6, 186)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(150, 18)
        Me.Label32.TabIndex = 329
        Me.Label32.Tag = "<LS:163#>"
        Me.Label32.Text = "Fax :"
        '
        'Odesilatel_Telefon
        '
        Me.Odesilatel_Telefon.AutoTranslate = True
        Me.Odesilatel_Telefon.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Odesilatel_Telefon.Location = New System.Drawing.Point(158, 166)
        Me.Odesilatel_Telefon.Name = "Odesilatel_Telefon"
        Me.Odesilatel_Telefon.Size = New System.Drawing.Size(262, 19)
        Me.Odesilatel_Telefon.TabIndex = 328
        '
        'Label33
        '
        Appearance15.TextHAlignAsString = "Right"
        Me.Label33.Appearance = Appearance15
        Me.Label33.AutoTranslate = True
        Me.Label33.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label33.Location = New System.Drawing.Point(6, 166)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(150, 18)
        Me.Label33.TabIndex = 327
        Me.Label33.Tag = "<LS:162#>"
        Me.Label33.Text = "Telefon :"
        '
        'Odesilatel_PSC
        '
        Me.Odesilatel_PSC.AutoTranslate = True
        Me.Odesilatel_PSC.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Odesilatel_PSC.Location = New System.Drawing.Point(158, 46)
        Me.Odesilatel_PSC.Name = "Odesilatel_PSC"
        Me.Odesilatel_PSC.Size = New System.Drawing.Size(58, 19)
        Me.Odesilatel_PSC.TabIndex = 326
        '
        'Label37
        '
        Appearance16.TextHAlignAsString = "Right"
        Me.Label37.Appearance = Appearance16
        Me.Label37.AutoTranslate = True
        Me.Label37.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label37.Location = New System.Drawing.Point(6, 46)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(150, 18)
        Me.Label37.TabIndex = 325
        Me.Label37.Tag = "<LS:147#>"
        Me.Label37.Text = "PSČ :"
        '
        'Odesilatel_DIC
        '
        Me.Odesilatel_DIC.AutoTranslate = True
        Me.Odesilatel_DIC.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Odesilatel_DIC.Location = New System.Drawing.Point(158, 146)
        Me.Odesilatel_DIC.Name = "Odesilatel_DIC"
        Me.Odesilatel_DIC.Size = New System.Drawing.Size(262, 19)
        Me.Odesilatel_DIC.TabIndex = 324
        '
        'Label38
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.Label38.Appearance = Appearance7
        Me.Label38.AutoTranslate = True
        Me.Label38.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label38.Location = New System.Drawing.Point(6, 146)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(150, 18)
        Me.Label38.TabIndex = 323
        Me.Label38.Tag = "<LS:161#>"
        Me.Label38.Text = "DIČ :"
        '
        'Odesilatel_IC
        '
        Me.Odesilatel_IC.AutoTranslate = True
        Me.Odesilatel_IC.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Odesilatel_IC.Location = New System.Drawing.Point(158, 126)
        Me.Odesilatel_IC.Name = "Odesilatel_IC"
        Me.Odesilatel_IC.Size = New System.Drawing.Size(262, 19)
        Me.Odesilatel_IC.TabIndex = 322
        '
        'Label39
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label39.Appearance = Appearance3
        Me.Label39.AutoTranslate = True
        Me.Label39.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label39.Location = New System.Drawing.Point(6, 126)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(150, 18)
        Me.Label39.TabIndex = 321
        Me.Label39.Tag = "<LS:160#>"
        Me.Label39.Text = "IČ :"
        '
        'Odesilatel_Stat
        '
        Me.Odesilatel_Stat.AutoTranslate = True
        Me.Odesilatel_Stat.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Odesilatel_Stat.Location = New System.Drawing.Point(158, 106)
        Me.Odesilatel_Stat.Name = "Odesilatel_Stat"
        Me.Odesilatel_Stat.Size = New System.Drawing.Size(262, 19)
        Me.Odesilatel_Stat.TabIndex = 320
        '
        'Label40
        '
        Appearance18.TextHAlignAsString = "Right"
        Me.Label40.Appearance = Appearance18
        Me.Label40.AutoTranslate = True
        Me.Label40.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label40.Location = New System.Drawing.Point(6, 106)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(150, 18)
        Me.Label40.TabIndex = 319
        Me.Label40.Tag = "<LS:159#>"
        Me.Label40.Text = "Stát :"
        '
        'Odesilatel_Kraj
        '
        Me.Odesilatel_Kraj.AutoTranslate = True
        Me.Odesilatel_Kraj.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Odesilatel_Kraj.Location = New System.Drawing.Point(158, 86)
        Me.Odesilatel_Kraj.Name = "Odesilatel_Kraj"
        Me.Odesilatel_Kraj.Size = New System.Drawing.Size(262, 19)
        Me.Odesilatel_Kraj.TabIndex = 318
        '
        'Label41
        '
        Appearance9.TextHAlignAsString = "Right"
        Me.Label41.Appearance = Appearance9
        Me.Label41.AutoTranslate = True
        Me.Label41.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label41.Location = New System.Drawing.Point(6, 86)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(150, 18)
        Me.Label41.TabIndex = 317
        Me.Label41.Tag = "<LS:158#>"
        Me.Label41.Text = "Kraj :"
        '
        'Odesilatel_Okres
        '
        Me.Odesilatel_Okres.AutoTranslate = True
        Me.Odesilatel_Okres.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Odesilatel_Okres.Location = New System.Drawing.Point(158, 66)
        Me.Odesilatel_Okres.Name = "Odesilatel_Okres"
        Me.Odesilatel_Okres.Size = New System.Drawing.Size(262, 19)
        Me.Odesilatel_Okres.TabIndex = 316
        '
        'Label42
        '
        Appearance24.TextHAlignAsString = "Right"
        Me.Label42.Appearance = Appearance24
        Me.Label42.AutoTranslate = True
        Me.Label42.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label42.Location = New System.Drawing.Point(6, 66)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(150, 18)
        Me.Label42.TabIndex = 315
        Me.Label42.Tag = "<LS:157#>"
        Me.Label42.Text = "Okres :"
        '
        'Odesilatel_Mesto
        '
        Me.Odesilatel_Mesto.AutoTranslate = True
        Me.Odesilatel_Mesto.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Odesilatel_Mesto.Location = New System.Drawing.Point(264, 46)
        Me.Odesilatel_Mesto.Name = "Odesilatel_Mesto"
        Me.Odesilatel_Mesto.Size = New System.Drawing.Size(156, 19)
        Me.Odesilatel_Mesto.TabIndex = 314
        '
        'Label43
        '
        Appearance23.TextHAlignAsString = "Right"
        Me.Label43.Appearance = Appearance23
        Me.Label43.AutoTranslate = True
        Me.Label43.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label43.Location = New System.Drawing.Point(218, 46)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(44, 20)
        Me.Label43.TabIndex = 313
        Me.Label43.Tag = "<LS:166#>"
        Me.Label43.Text = "Město :"
        '
        'Odesilatel_Ulice
        '
        Me.Odesilatel_Ulice.AutoTranslate = True
        Me.Odesilatel_Ulice.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Odesilatel_Ulice.Location = New System.Drawing.Point(158, 26)
        Me.Odesilatel_Ulice.Name = "Odesilatel_Ulice"
        Me.Odesilatel_Ulice.Size = New System.Drawing.Size(262, 19)
        Me.Odesilatel_Ulice.TabIndex = 312
        '
        'Label44
        '
        Appearance41.TextHAlignAsString = "Right"
        Me.Label44.Appearance = Appearance41
        Me.Label44.AutoTranslate = True
        Me.Label44.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label44.Location = New System.Drawing.Point(6, 26)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(150, 18)
        Me.Label44.TabIndex = 311
        Me.Label44.Tag = "<LS:146#>"
        Me.Label44.Text = "Ulice :"
        '
        'Odesilatel_NazevFirmy
        '
        Me.Odesilatel_NazevFirmy.AutoTranslate = True
        Me.Odesilatel_NazevFirmy.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Odesilatel_NazevFirmy.Location = New System.Drawing.Point(158, 6)
        Me.Odesilatel_NazevFirmy.Name = "Odesilatel_NazevFirmy"
        Me.Odesilatel_NazevFirmy.Size = New System.Drawing.Size(262, 19)
        Me.Odesilatel_NazevFirmy.TabIndex = 310
        '
        'Label45
        '
        Appearance39.TextHAlignAsString = "Right"
        Me.Label45.Appearance = Appearance39
        Me.Label45.AutoTranslate = True
        Me.Label45.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label45.Location = New System.Drawing.Point(6, 6)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(150, 18)
        Me.Label45.TabIndex = 309
        Me.Label45.Tag = "<LS:145#>"
        Me.Label45.Text = "Název příjemce :"
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.Label48)
        Me.UltraTabPageControl6.Controls.Add(Me.AX_ObchodniPripad1)
        Me.UltraTabPageControl6.Controls.Add(Me.CboDoprava)
        Me.UltraTabPageControl6.Controls.Add(Me.Label47)
        Me.UltraTabPageControl6.Controls.Add(Me.AX_Doklad1)
        Me.UltraTabPageControl6.Controls.Add(Me.Label35)
        Me.UltraTabPageControl6.Controls.Add(Me.LblUzivatel)
        Me.UltraTabPageControl6.Controls.Add(Me.Label2)
        Me.UltraTabPageControl6.Controls.Add(Me.Label9)
        Me.UltraTabPageControl6.Controls.Add(Me.Label7)
        Me.UltraTabPageControl6.Controls.Add(Me.LblCislo)
        Me.UltraTabPageControl6.Controls.Add(Me.LblDatum)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(437, 141)
        '
        'Label48
        '
        Appearance40.TextHAlignAsString = "Right"
        Me.Label48.Appearance = Appearance40
        Me.Label48.AutoTranslate = True
        Me.Label48.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label48.Location = New System.Drawing.Point(6, 90)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(108, 22)
        Me.Label48.TabIndex = 303
        Me.Label48.Tag = "<LS:47#>"
        Me.Label48.Text = "Obchodní případ :"
        '
        'AX_ObchodniPripad1
        '
        Me.AX_ObchodniPripad1.BackColor_Label = System.Drawing.Color.White
        Me.AX_ObchodniPripad1.ForeColor_Label = System.Drawing.SystemColors.ControlText
        Me.AX_ObchodniPripad1.Format = Core.AX_ObchodniPripad.AXFormat.Classic
        Me.AX_ObchodniPripad1.IDKontakt = -1
        Me.AX_ObchodniPripad1.IDPripad = -1
        Me.AX_ObchodniPripad1.IsReadOnly = False
        Me.AX_ObchodniPripad1.Location = New System.Drawing.Point(116, 90)
        Me.AX_ObchodniPripad1.Name = "AX_ObchodniPripad1"
        Me.AX_ObchodniPripad1.Size = New System.Drawing.Size(315, 22)
        Me.AX_ObchodniPripad1.TabIndex = 302
        Me.AX_ObchodniPripad1.View_AddButton = True
        Me.AX_ObchodniPripad1.View_ClearButton = True
        Me.AX_ObchodniPripad1.View_EditButton = True
        Me.AX_ObchodniPripad1.View_GetButton = True
        '
        'CboDoprava
        '
        Me.CboDoprava.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.CboDoprava.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDoprava.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.CboDoprava.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboDoprava.Location = New System.Drawing.Point(116, 114)
        Me.CboDoprava.MaxDropDownItems = 15
        Me.CboDoprava.Name = "CboDoprava"
        Me.CboDoprava.Size = New System.Drawing.Size(315, 19)
        Me.CboDoprava.TabIndex = 301
        '
        'Label47
        '
        Appearance34.TextHAlignAsString = "Right"
        Me.Label47.Appearance = Appearance34
        Me.Label47.AutoTranslate = True
        Me.Label47.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label47.Location = New System.Drawing.Point(6, 114)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(108, 22)
        Me.Label47.TabIndex = 291
        Me.Label47.Tag = "<LS:48#>"
        Me.Label47.Text = "Doprava :"
        '
        'AX_Doklad1
        '
        Me.AX_Doklad1.BackColor = System.Drawing.Color.Transparent
        Me.AX_Doklad1.BackColor_Label = System.Drawing.Color.White
        Me.AX_Doklad1.ForeColor_Label = System.Drawing.SystemColors.ControlText
        Me.AX_Doklad1.Format = Core.AX_Doklad.AXFormat.Dodaci_list
        Me.AX_Doklad1.IDDoklad = -1
        Me.AX_Doklad1.IDKontakt = -1
        Me.AX_Doklad1.IsReadOnly = False
        Me.AX_Doklad1.Location = New System.Drawing.Point(116, 66)
        Me.AX_Doklad1.Name = "AX_Doklad1"
        Me.AX_Doklad1.Size = New System.Drawing.Size(315, 26)
        Me.AX_Doklad1.TabIndex = 290
        Me.AX_Doklad1.VeiwPrijateDoklady = True
        Me.AX_Doklad1.View_ClearButton = True
        Me.AX_Doklad1.View_EditButton = True
        Me.AX_Doklad1.View_GetButton = True
        Me.AX_Doklad1.View_StavUhrady = True
        Me.AX_Doklad1.ViewFactoring = True
        Me.AX_Doklad1.ViewInterniDoklady = True
        Me.AX_Doklad1.ViewPrijateDodaciListy = CType(-1, Core.GrmGetDoklady.ZobrazeniDodacichListu)
        Me.AX_Doklad1.ViewStavUhrady = CType(-1, Core.NETCore.Doklady.Vydane.Enums.StavUhrady)
        Me.AX_Doklad1.ViewVydaneDoklady = True
        Me.AX_Doklad1.ViewZapocty = True
        '
        'Label35
        '
        Appearance22.TextHAlignAsString = "Right"
        Me.Label35.Appearance = Appearance22
        Me.Label35.AutoTranslate = True
        Me.Label35.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label35.Location = New System.Drawing.Point(6, 66)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(108, 22)
        Me.Label35.TabIndex = 289
        Me.Label35.Tag = "<LS:46#>"
        Me.Label35.Text = "K dokladu :"
        '
        'LblUzivatel
        '
        Me.LblUzivatel.AutoTranslate = True
        Me.LblUzivatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUzivatel.Location = New System.Drawing.Point(116, 48)
        Me.LblUzivatel.Name = "LblUzivatel"
        Me.LblUzivatel.Size = New System.Drawing.Size(304, 16)
        Me.LblUzivatel.TabIndex = 287
        Me.LblUzivatel.Text = "---"
        '
        'Label2
        '
        Appearance25.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance25
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(6, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 20)
        Me.Label2.TabIndex = 280
        Me.Label2.Tag = "<LS:43#>"
        Me.Label2.Text = "Interní číslo :"
        '
        'Label9
        '
        Appearance29.TextHAlignAsString = "Right"
        Me.Label9.Appearance = Appearance29
        Me.Label9.AutoTranslate = True
        Me.Label9.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(6, 28)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(108, 18)
        Me.Label9.TabIndex = 281
        Me.Label9.Tag = "<LS:44#>"
        Me.Label9.Text = "Datum zavedení :"
        '
        'Label7
        '
        Appearance30.TextHAlignAsString = "Right"
        Me.Label7.Appearance = Appearance30
        Me.Label7.AutoTranslate = True
        Me.Label7.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(6, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(108, 16)
        Me.Label7.TabIndex = 288
        Me.Label7.Tag = "<LS:45#>"
        Me.Label7.Text = "Zavedl :"
        '
        'LblCislo
        '
        Appearance12.TextHAlignAsString = "Left"
        Me.LblCislo.Appearance = Appearance12
        Me.LblCislo.AutoTranslate = True
        Me.LblCislo.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCislo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblCislo.ForeColor = System.Drawing.Color.Crimson
        Me.LblCislo.Location = New System.Drawing.Point(116, 6)
        Me.LblCislo.Name = "LblCislo"
        Me.LblCislo.Size = New System.Drawing.Size(304, 20)
        Me.LblCislo.TabIndex = 0
        Me.LblCislo.Text = "000"
        '
        'LblDatum
        '
        Appearance43.TextHAlignAsString = "Left"
        Me.LblDatum.Appearance = Appearance43
        Me.LblDatum.AutoTranslate = True
        Me.LblDatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblDatum.Location = New System.Drawing.Point(116, 28)
        Me.LblDatum.Name = "LblDatum"
        Me.LblDatum.Size = New System.Drawing.Size(304, 18)
        Me.LblDatum.TabIndex = 284
        Me.LblDatum.Text = "00.00.0000"
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.Label46)
        Me.UltraTabPageControl7.Controls.Add(Me.Hodnota_KodBanky)
        Me.UltraTabPageControl7.Controls.Add(Me.Label36)
        Me.UltraTabPageControl7.Controls.Add(Me.Hodnota_CisloUctu)
        Me.UltraTabPageControl7.Controls.Add(Me.Label34)
        Me.UltraTabPageControl7.Controls.Add(Me.Hodnota_KonstSymbol)
        Me.UltraTabPageControl7.Controls.Add(Me.Label8)
        Me.UltraTabPageControl7.Controls.Add(Me.Hodnota_SpecSymbol)
        Me.UltraTabPageControl7.Controls.Add(Me.Label3)
        Me.UltraTabPageControl7.Controls.Add(Me.Hodnota_VarSymbol)
        Me.UltraTabPageControl7.Controls.Add(Me.Label1)
        Me.UltraTabPageControl7.Controls.Add(Me.CboMena)
        Me.UltraTabPageControl7.Controls.Add(Me.Hodnota_Castka)
        Me.UltraTabPageControl7.Controls.Add(Me.Label10)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(438, 115)
        '
        'Label46
        '
        Appearance14.TextHAlignAsString = "Center"
        Me.Label46.Appearance = Appearance14
        Me.Label46.AutoTranslate = True
        Me.Label46.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label46.Location = New System.Drawing.Point(322, 70)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(40, 18)
        Me.Label46.TabIndex = 313
        Me.Label46.Tag = "<LS:55#>"
        Me.Label46.Text = "/"
        '
        'Hodnota_KodBanky
        '
        Me.Hodnota_KodBanky.AutoTranslate = True
        Me.Hodnota_KodBanky.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Hodnota_KodBanky.Location = New System.Drawing.Point(364, 68)
        Me.Hodnota_KodBanky.Name = "Hodnota_KodBanky"
        Me.Hodnota_KodBanky.Size = New System.Drawing.Size(67, 19)
        Me.Hodnota_KodBanky.TabIndex = 312
        '
        'Label36
        '
        Appearance31.TextHAlignAsString = "Right"
        Me.Label36.Appearance = Appearance31
        Me.Label36.AutoTranslate = True
        Me.Label36.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label36.Location = New System.Drawing.Point(322, 90)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(40, 18)
        Me.Label36.TabIndex = 311
        Me.Label36.Tag = "<LS:56#>"
        Me.Label36.Text = "Měna :"
        '
        'Hodnota_CisloUctu
        '
        Me.Hodnota_CisloUctu.AutoTranslate = True
        Me.Hodnota_CisloUctu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Hodnota_CisloUctu.Location = New System.Drawing.Point(116, 68)
        Me.Hodnota_CisloUctu.Name = "Hodnota_CisloUctu"
        Me.Hodnota_CisloUctu.Size = New System.Drawing.Size(202, 19)
        Me.Hodnota_CisloUctu.TabIndex = 308
        '
        'Label34
        '
        Appearance32.TextHAlignAsString = "Right"
        Me.Label34.Appearance = Appearance32
        Me.Label34.AutoTranslate = True
        Me.Label34.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label34.Location = New System.Drawing.Point(10, 68)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(104, 20)
        Me.Label34.TabIndex = 307
        Me.Label34.Tag = "<LS:53#>"
        Me.Label34.Text = "Číslo účtu :"
        '
        'Hodnota_KonstSymbol
        '
        Me.Hodnota_KonstSymbol.AutoTranslate = True
        Me.Hodnota_KonstSymbol.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Hodnota_KonstSymbol.Location = New System.Drawing.Point(116, 29)
        Me.Hodnota_KonstSymbol.Name = "Hodnota_KonstSymbol"
        Me.Hodnota_KonstSymbol.Size = New System.Drawing.Size(315, 19)
        Me.Hodnota_KonstSymbol.TabIndex = 306
        '
        'Label8
        '
        Appearance33.TextHAlignAsString = "Right"
        Me.Label8.Appearance = Appearance33
        Me.Label8.AutoTranslate = True
        Me.Label8.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(10, 29)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 18)
        Me.Label8.TabIndex = 305
        Me.Label8.Tag = "<LS:51#>"
        Me.Label8.Text = "Konst. symbol :"
        '
        'Hodnota_SpecSymbol
        '
        Me.Hodnota_SpecSymbol.AutoTranslate = True
        Me.Hodnota_SpecSymbol.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Hodnota_SpecSymbol.Location = New System.Drawing.Point(116, 50)
        Me.Hodnota_SpecSymbol.Name = "Hodnota_SpecSymbol"
        Me.Hodnota_SpecSymbol.Size = New System.Drawing.Size(315, 19)
        Me.Hodnota_SpecSymbol.TabIndex = 304
        '
        'Label3
        '
        Appearance35.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance35
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(10, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 18)
        Me.Label3.TabIndex = 303
        Me.Label3.Tag = "<LS:52#>"
        Me.Label3.Text = "Spec. symbol :"
        '
        'Hodnota_VarSymbol
        '
        Me.Hodnota_VarSymbol.AutoTranslate = True
        Me.Hodnota_VarSymbol.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Hodnota_VarSymbol.Location = New System.Drawing.Point(116, 8)
        Me.Hodnota_VarSymbol.Name = "Hodnota_VarSymbol"
        Me.Hodnota_VarSymbol.Size = New System.Drawing.Size(315, 19)
        Me.Hodnota_VarSymbol.TabIndex = 302
        '
        'Label1
        '
        Appearance36.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance36
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(10, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 18)
        Me.Label1.TabIndex = 301
        Me.Label1.Tag = "<LS:50#>"
        Me.Label1.Text = "Var. symbol :"
        '
        'CboMena
        '
        Me.CboMena.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.CboMena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboMena.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.CboMena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboMena.Location = New System.Drawing.Point(364, 90)
        Me.CboMena.MaxDropDownItems = 15
        Me.CboMena.Name = "CboMena"
        Me.CboMena.Size = New System.Drawing.Size(69, 19)
        Me.CboMena.TabIndex = 300
        '
        'Hodnota_Castka
        '
        Me.Hodnota_Castka.AcceptNegative = False
        Me.Hodnota_Castka.AutoRound = False
        Me.Hodnota_Castka.AutoTranslate = True
        Me.Hodnota_Castka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Hodnota_Castka.FormatString = "## ### ##0.00"
        Me.Hodnota_Castka.IsCurrencyEditor = False
        Me.Hodnota_Castka.Location = New System.Drawing.Point(116, 88)
        Me.Hodnota_Castka.MaskInput = "nnnnnnnn.nn"
        Me.Hodnota_Castka.Name = "Hodnota_Castka"
        Me.Hodnota_Castka.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.Hodnota_Castka.PromptChar = " "c
        Me.Hodnota_Castka.Size = New System.Drawing.Size(202, 19)
        Me.Hodnota_Castka.TabIndex = 285
        '
        'Label10
        '
        Appearance10.TextHAlignAsString = "Right"
        Me.Label10.Appearance = Appearance10
        Me.Label10.AutoTranslate = True
        Me.Label10.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(10, 90)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(104, 18)
        Me.Label10.TabIndex = 282
        Me.Label10.Tag = "<LS:54#>"
        Me.Label10.Text = "Částka :"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Files_Attached2)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(432, 214)
        '
        'Files_Attached2
        '
        Me.Files_Attached2.AllowDrop = True
        Me.Files_Attached2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Files_Attached2.IDDokument = -1
        Me.Files_Attached2.IDTypDokumentu = CType(-1, Core.IO.Files.Enums.AttachDocType)
        Me.Files_Attached2.Location = New System.Drawing.Point(0, 0)
        Me.Files_Attached2.Name = "Files_Attached2"
        Me.Files_Attached2.Size = New System.Drawing.Size(432, 214)
        Me.Files_Attached2.TabIndex = 0
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.Controls.Add(Me.btnBarCode)
        Me.UltraTabPageControl10.Controls.Add(Me.Zasilka_RozmerZ)
        Me.UltraTabPageControl10.Controls.Add(Me.Zasilka_RozmerY)
        Me.UltraTabPageControl10.Controls.Add(Me.Zasilka_CisloBaliku)
        Me.UltraTabPageControl10.Controls.Add(Me.Label31)
        Me.UltraTabPageControl10.Controls.Add(Me.Zasilka_PocetBaliku)
        Me.UltraTabPageControl10.Controls.Add(Me.Label30)
        Me.UltraTabPageControl10.Controls.Add(Me.Zasilka_RozmerX)
        Me.UltraTabPageControl10.Controls.Add(Me.Label29)
        Me.UltraTabPageControl10.Controls.Add(Me.Zasilka_Hmotnost)
        Me.UltraTabPageControl10.Controls.Add(Me.Label28)
        Me.UltraTabPageControl10.Controls.Add(Me.Zasilka_PopisObsahu)
        Me.UltraTabPageControl10.Controls.Add(Me.Label27)
        Me.UltraTabPageControl10.Controls.Add(Me.Zasilka_PodaciPosta)
        Me.UltraTabPageControl10.Controls.Add(Me.Label26)
        Me.UltraTabPageControl10.Controls.Add(Me.Zasilka_StaniceUrceni)
        Me.UltraTabPageControl10.Controls.Add(Me.Label25)
        Me.UltraTabPageControl10.Controls.Add(Me.Zasilka_EANDynamic)
        Me.UltraTabPageControl10.Controls.Add(Me.Label24)
        Me.UltraTabPageControl10.Controls.Add(Me.Zasilka_EANStatic)
        Me.UltraTabPageControl10.Controls.Add(Me.Label23)
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(438, 212)
        '
        'btnBarCode
        '
        Appearance37.Image = My.Resources.Resources.BarCode_16c
        Me.btnBarCode.Appearance = Appearance37
        Me.btnBarCode.AutoTranslate = True
        Me.btnBarCode.Location = New System.Drawing.Point(5, 1)
        Me.btnBarCode.Name = "btnBarCode"
        Me.btnBarCode.Size = New System.Drawing.Size(31, 23)
        Me.btnBarCode.TabIndex = 319
        '
        'Zasilka_RozmerZ
        '
        Me.Zasilka_RozmerZ.AutoTranslate = True
        Me.Zasilka_RozmerZ.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Zasilka_RozmerZ.Location = New System.Drawing.Point(345, 168)
        Me.Zasilka_RozmerZ.Name = "Zasilka_RozmerZ"
        Me.Zasilka_RozmerZ.Size = New System.Drawing.Size(86, 19)
        Me.Zasilka_RozmerZ.TabIndex = 318
        '
        'Zasilka_RozmerY
        '
        Me.Zasilka_RozmerY.AutoTranslate = True
        Me.Zasilka_RozmerY.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Zasilka_RozmerY.Location = New System.Drawing.Point(259, 168)
        Me.Zasilka_RozmerY.Name = "Zasilka_RozmerY"
        Me.Zasilka_RozmerY.Size = New System.Drawing.Size(84, 19)
        Me.Zasilka_RozmerY.TabIndex = 317
        '
        'Zasilka_CisloBaliku
        '
        Me.Zasilka_CisloBaliku.AutoTranslate = True
        Me.Zasilka_CisloBaliku.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Zasilka_CisloBaliku.Location = New System.Drawing.Point(171, 148)
        Me.Zasilka_CisloBaliku.Name = "Zasilka_CisloBaliku"
        Me.Zasilka_CisloBaliku.Size = New System.Drawing.Size(260, 19)
        Me.Zasilka_CisloBaliku.TabIndex = 312
        '
        'Label31
        '
        Appearance38.TextHAlignAsString = "Right"
        Me.Label31.Appearance = Appearance38
        Me.Label31.AutoTranslate = True
        Me.Label31.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label31.Location = New System.Drawing.Point(19, 148)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(150, 18)
        Me.Label31.TabIndex = 311
        Me.Label31.Tag = "<LS:64#>"
        Me.Label31.Text = "Číslo balíku :"
        '
        'Zasilka_PocetBaliku
        '
        Me.Zasilka_PocetBaliku.AutoTranslate = True
        Me.Zasilka_PocetBaliku.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Zasilka_PocetBaliku.Location = New System.Drawing.Point(171, 128)
        Me.Zasilka_PocetBaliku.Name = "Zasilka_PocetBaliku"
        Me.Zasilka_PocetBaliku.Size = New System.Drawing.Size(260, 19)
        Me.Zasilka_PocetBaliku.TabIndex = 310
        '
        'Label30
        '
        Appearance44.TextHAlignAsString = "Right"
        Me.Label30.Appearance = Appearance44
        Me.Label30.AutoTranslate = True
        Me.Label30.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(19, 128)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(150, 18)
        Me.Label30.TabIndex = 309
        Me.Label30.Tag = "<LS:63#>"
        Me.Label30.Text = "Počet balíků :"
        '
        'Zasilka_RozmerX
        '
        Me.Zasilka_RozmerX.AutoTranslate = True
        Me.Zasilka_RozmerX.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Zasilka_RozmerX.Location = New System.Drawing.Point(171, 168)
        Me.Zasilka_RozmerX.Name = "Zasilka_RozmerX"
        Me.Zasilka_RozmerX.Size = New System.Drawing.Size(86, 19)
        Me.Zasilka_RozmerX.TabIndex = 308
        '
        'Label29
        '
        Appearance42.TextHAlignAsString = "Right"
        Me.Label29.Appearance = Appearance42
        Me.Label29.AutoTranslate = True
        Me.Label29.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(19, 168)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(150, 18)
        Me.Label29.TabIndex = 307
        Me.Label29.Tag = "<LS:65#>"
        Me.Label29.Text = "Rozměry (X,Y,Z) :"
        '
        'Zasilka_Hmotnost
        '
        Me.Zasilka_Hmotnost.AutoTranslate = True
        Me.Zasilka_Hmotnost.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Zasilka_Hmotnost.Location = New System.Drawing.Point(171, 108)
        Me.Zasilka_Hmotnost.Name = "Zasilka_Hmotnost"
        Me.Zasilka_Hmotnost.Size = New System.Drawing.Size(260, 19)
        Me.Zasilka_Hmotnost.TabIndex = 306
        '
        'Label28
        '
        Appearance45.TextHAlignAsString = "Right"
        Me.Label28.Appearance = Appearance45
        Me.Label28.AutoTranslate = True
        Me.Label28.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(19, 108)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(150, 18)
        Me.Label28.TabIndex = 305
        Me.Label28.Tag = "<LS:62#>"
        Me.Label28.Text = "Hmotnost zásilky v kg :"
        '
        'Zasilka_PopisObsahu
        '
        Me.Zasilka_PopisObsahu.AutoTranslate = True
        Me.Zasilka_PopisObsahu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Zasilka_PopisObsahu.Location = New System.Drawing.Point(171, 88)
        Me.Zasilka_PopisObsahu.Name = "Zasilka_PopisObsahu"
        Me.Zasilka_PopisObsahu.Size = New System.Drawing.Size(260, 19)
        Me.Zasilka_PopisObsahu.TabIndex = 304
        '
        'Label27
        '
        Appearance46.TextHAlignAsString = "Right"
        Me.Label27.Appearance = Appearance46
        Me.Label27.AutoTranslate = True
        Me.Label27.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(19, 88)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(150, 18)
        Me.Label27.TabIndex = 303
        Me.Label27.Tag = "<LS:61#>"
        Me.Label27.Text = "Popis obsahu :"
        '
        'Zasilka_PodaciPosta
        '
        Me.Zasilka_PodaciPosta.AutoTranslate = True
        Me.Zasilka_PodaciPosta.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Zasilka_PodaciPosta.Location = New System.Drawing.Point(171, 68)
        Me.Zasilka_PodaciPosta.Name = "Zasilka_PodaciPosta"
        Me.Zasilka_PodaciPosta.Size = New System.Drawing.Size(260, 19)
        Me.Zasilka_PodaciPosta.TabIndex = 302
        '
        'Label26
        '
        Appearance48.TextHAlignAsString = "Right"
        Me.Label26.Appearance = Appearance48
        Me.Label26.AutoTranslate = True
        Me.Label26.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(19, 68)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(150, 18)
        Me.Label26.TabIndex = 301
        Me.Label26.Tag = "<LS:60#>"
        Me.Label26.Text = "Podací pošta :"
        '
        'Zasilka_StaniceUrceni
        '
        Me.Zasilka_StaniceUrceni.AutoTranslate = True
        Me.Zasilka_StaniceUrceni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Zasilka_StaniceUrceni.Location = New System.Drawing.Point(171, 48)
        Me.Zasilka_StaniceUrceni.Name = "Zasilka_StaniceUrceni"
        Me.Zasilka_StaniceUrceni.Size = New System.Drawing.Size(260, 19)
        Me.Zasilka_StaniceUrceni.TabIndex = 300
        '
        'Label25
        '
        Appearance49.TextHAlignAsString = "Right"
        Me.Label25.Appearance = Appearance49
        Me.Label25.AutoTranslate = True
        Me.Label25.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(19, 48)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(150, 18)
        Me.Label25.TabIndex = 299
        Me.Label25.Tag = "<LS:59#>"
        Me.Label25.Text = "Stanice určení :"
        '
        'Zasilka_EANDynamic
        '
        Me.Zasilka_EANDynamic.AutoTranslate = True
        Me.Zasilka_EANDynamic.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Zasilka_EANDynamic.Location = New System.Drawing.Point(171, 28)
        Me.Zasilka_EANDynamic.Name = "Zasilka_EANDynamic"
        Me.Zasilka_EANDynamic.Size = New System.Drawing.Size(260, 19)
        Me.Zasilka_EANDynamic.TabIndex = 298
        '
        'Label24
        '
        Appearance50.TextHAlignAsString = "Right"
        Me.Label24.Appearance = Appearance50
        Me.Label24.AutoTranslate = True
        Me.Label24.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(19, 28)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(150, 18)
        Me.Label24.TabIndex = 297
        Me.Label24.Tag = ""
        Me.Label24.Text = "Dynamický čárový kód :"
        '
        'Zasilka_EANStatic
        '
        Me.Zasilka_EANStatic.AutoTranslate = True
        Me.Zasilka_EANStatic.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Zasilka_EANStatic.Location = New System.Drawing.Point(171, 8)
        Me.Zasilka_EANStatic.Name = "Zasilka_EANStatic"
        Me.Zasilka_EANStatic.Size = New System.Drawing.Size(260, 19)
        Me.Zasilka_EANStatic.TabIndex = 296
        '
        'Label23
        '
        Appearance51.TextHAlignAsString = "Right"
        Me.Label23.Appearance = Appearance51
        Me.Label23.AutoTranslate = True
        Me.Label23.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(43, 8)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(126, 18)
        Me.Label23.TabIndex = 295
        Me.Label23.Tag = "<LS:57#>"
        Me.Label23.Text = "Číslo nákladového listu :"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.chkGEIS_TelAvizo)
        Me.UltraTabPageControl4.Controls.Add(Me.chkGEIS_SMSAvizo)
        Me.UltraTabPageControl4.Controls.Add(Me.chkGEIS_D12)
        Me.UltraTabPageControl4.Controls.Add(Me.chkSobotniDoprava)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(438, 212)
        '
        'chkGEIS_D12
        '
        Me.chkGEIS_D12.Location = New System.Drawing.Point(10, 38)
        Me.chkGEIS_D12.Name = "chkGEIS_D12"
        Me.chkGEIS_D12.Size = New System.Drawing.Size(260, 20)
        Me.chkGEIS_D12.TabIndex = 321
        Me.chkGEIS_D12.Text = "GEIS - D12"
        '
        'chkSobotniDoprava
        '
        Me.chkSobotniDoprava.Location = New System.Drawing.Point(10, 12)
        Me.chkSobotniDoprava.Name = "chkSobotniDoprava"
        Me.chkSobotniDoprava.Size = New System.Drawing.Size(260, 20)
        Me.chkSobotniDoprava.TabIndex = 320
        Me.chkSobotniDoprava.Text = "Doručit v sobotu"
        '
        'btnTisk
        '
        Me.btnTisk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance52.Image = CType(resources.GetObject("Appearance52.Image"), Object)
        Appearance52.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnTisk.Appearance = Appearance52
        Me.btnTisk.AutoTranslate = True
        Me.btnTisk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnTisk.Location = New System.Drawing.Point(618, 562)
        Me.btnTisk.Name = "btnTisk"
        Me.btnTisk.ShowOutline = False
        Me.btnTisk.Size = New System.Drawing.Size(84, 28)
        Me.btnTisk.TabIndex = 305
        Me.btnTisk.Tag = "<LS:80#>"
        Me.btnTisk.Text = "Tisk"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(804, 562)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 301
        Me.BtnStorno.Tag = "<LS:82#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance53.Image = CType(resources.GetObject("Appearance53.Image"), Object)
        Appearance53.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance53
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(710, 562)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 300
        Me.BtnOK.Tag = "<LS:81#>"
        Me.BtnOK.Text = "Uložit"
        '
        'TbPoznamka
        '
        Me.TbPoznamka.AutoTranslate = True
        Me.TbPoznamka.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.TbPoznamka.Controls.Add(Me.UltraTabPageControl3)
        Me.TbPoznamka.Controls.Add(Me.UltraTabPageControl1)
        Me.TbPoznamka.Location = New System.Drawing.Point(451, 4)
        Me.TbPoznamka.Name = "TbPoznamka"
        Me.TbPoznamka.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.TbPoznamka.Size = New System.Drawing.Size(434, 302)
        Me.TbPoznamka.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WindowsVista
        Me.TbPoznamka.TabIndex = 356
        UltraTab4.Key = "POZ"
        UltraTab4.TabPage = Me.UltraTabPageControl3
        UltraTab4.Text = "Příjemce"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "Odesílatel"
        Me.TbPoznamka.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab4, UltraTab2})
        Me.TbPoznamka.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(432, 281)
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.AutoTranslate = True
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage6)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl6)
        Me.UltraTabControl1.Location = New System.Drawing.Point(6, 4)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage6
        Me.UltraTabControl1.Size = New System.Drawing.Size(439, 162)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WindowsVista
        Me.UltraTabControl1.TabIndex = 357
        UltraTab1.Key = "INF"
        UltraTab1.TabPage = Me.UltraTabPageControl6
        UltraTab1.Text = "Interní informace"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.UltraTabControl1.Tag = "<LS:42#>"
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio
        '
        'UltraTabSharedControlsPage6
        '
        Me.UltraTabSharedControlsPage6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage6.Name = "UltraTabSharedControlsPage6"
        Me.UltraTabSharedControlsPage6.Size = New System.Drawing.Size(437, 141)
        '
        'UltraTabControl3
        '
        Me.UltraTabControl3.AutoTranslate = True
        Me.UltraTabControl3.Controls.Add(Me.UltraTabSharedControlsPage7)
        Me.UltraTabControl3.Controls.Add(Me.UltraTabPageControl7)
        Me.UltraTabControl3.Location = New System.Drawing.Point(6, 170)
        Me.UltraTabControl3.Name = "UltraTabControl3"
        Me.UltraTabControl3.SharedControlsPage = Me.UltraTabSharedControlsPage7
        Me.UltraTabControl3.Size = New System.Drawing.Size(440, 136)
        Me.UltraTabControl3.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WindowsVista
        Me.UltraTabControl3.TabIndex = 361
        UltraTab9.Key = "POZ"
        UltraTab9.TabPage = Me.UltraTabPageControl7
        UltraTab9.Text = "Hodonta zásliky (dobírka)"
        Me.UltraTabControl3.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab9})
        Me.UltraTabControl3.Tag = "<LS:49#>"
        Me.UltraTabControl3.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio
        '
        'UltraTabSharedControlsPage7
        '
        Me.UltraTabSharedControlsPage7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage7.Name = "UltraTabSharedControlsPage7"
        Me.UltraTabSharedControlsPage7.Size = New System.Drawing.Size(438, 115)
        '
        'UltraTabControl2
        '
        Me.UltraTabControl2.AutoTranslate = True
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl2.Location = New System.Drawing.Point(451, 310)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl2.Size = New System.Drawing.Size(434, 235)
        Me.UltraTabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WindowsVista
        Me.UltraTabControl2.TabIndex = 362
        UltraTab8.TabPage = Me.UltraTabPageControl2
        UltraTab8.Text = "Dokumenty"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab8})
        Me.UltraTabControl2.Tag = "<LS:79#>"
        Me.UltraTabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(432, 214)
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardOptionsDialog
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'Add_NakladovyList_Fill_Panel
        '
        Me.Add_NakladovyList_Fill_Panel.Controls.Add(Me.UltraTabControl2)
        Me.Add_NakladovyList_Fill_Panel.Controls.Add(Me.UltraTabControl6)
        Me.Add_NakladovyList_Fill_Panel.Controls.Add(Me.UltraTabControl3)
        Me.Add_NakladovyList_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.Add_NakladovyList_Fill_Panel.Controls.Add(Me.TbPoznamka)
        Me.Add_NakladovyList_Fill_Panel.Controls.Add(Me.btnTisk)
        Me.Add_NakladovyList_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Add_NakladovyList_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Add_NakladovyList_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_NakladovyList_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_NakladovyList_Fill_Panel.Location = New System.Drawing.Point(4, 27)
        Me.Add_NakladovyList_Fill_Panel.Name = "Add_NakladovyList_Fill_Panel"
        Me.Add_NakladovyList_Fill_Panel.Size = New System.Drawing.Size(898, 595)
        Me.Add_NakladovyList_Fill_Panel.TabIndex = 0
        '
        'UltraTabControl6
        '
        Me.UltraTabControl6.AutoTranslate = True
        Me.UltraTabControl6.Controls.Add(Me.UltraTabSharedControlsPage10)
        Me.UltraTabControl6.Controls.Add(Me.UltraTabPageControl10)
        Me.UltraTabControl6.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl6.Location = New System.Drawing.Point(6, 312)
        Me.UltraTabControl6.Name = "UltraTabControl6"
        Me.UltraTabControl6.SharedControlsPage = Me.UltraTabSharedControlsPage10
        Me.UltraTabControl6.Size = New System.Drawing.Size(440, 233)
        Me.UltraTabControl6.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WindowsVista
        Me.UltraTabControl6.TabIndex = 359
        UltraTab10.Key = "POZ"
        UltraTab10.TabPage = Me.UltraTabPageControl10
        UltraTab10.Text = "Informace o zásilce"
        UltraTab7.TabPage = Me.UltraTabPageControl4
        UltraTab7.Text = "Doplňkové služby"
        Me.UltraTabControl6.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab10, UltraTab7})
        Me.UltraTabControl6.Tag = ""
        Me.UltraTabControl6.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio
        '
        'UltraTabSharedControlsPage10
        '
        Me.UltraTabSharedControlsPage10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage10.Name = "UltraTabSharedControlsPage10"
        Me.UltraTabSharedControlsPage10.Size = New System.Drawing.Size(438, 212)
        '
        '_Add_NakladovyList_Toolbars_Dock_Area_Left
        '
        Me._Add_NakladovyList_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_NakladovyList_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_NakladovyList_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Add_NakladovyList_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_NakladovyList_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._Add_NakladovyList_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._Add_NakladovyList_Toolbars_Dock_Area_Left.Name = "_Add_NakladovyList_Toolbars_Dock_Area_Left"
        Me._Add_NakladovyList_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 595)
        Me._Add_NakladovyList_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_NakladovyList_Toolbars_Dock_Area_Right
        '
        Me._Add_NakladovyList_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_NakladovyList_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_NakladovyList_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Add_NakladovyList_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_NakladovyList_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._Add_NakladovyList_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(902, 27)
        Me._Add_NakladovyList_Toolbars_Dock_Area_Right.Name = "_Add_NakladovyList_Toolbars_Dock_Area_Right"
        Me._Add_NakladovyList_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 595)
        Me._Add_NakladovyList_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_NakladovyList_Toolbars_Dock_Area_Top
        '
        Me._Add_NakladovyList_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_NakladovyList_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_NakladovyList_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Add_NakladovyList_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_NakladovyList_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Add_NakladovyList_Toolbars_Dock_Area_Top.Name = "_Add_NakladovyList_Toolbars_Dock_Area_Top"
        Me._Add_NakladovyList_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(906, 27)
        Me._Add_NakladovyList_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_NakladovyList_Toolbars_Dock_Area_Bottom
        '
        Me._Add_NakladovyList_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_NakladovyList_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_NakladovyList_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Add_NakladovyList_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_NakladovyList_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._Add_NakladovyList_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 622)
        Me._Add_NakladovyList_Toolbars_Dock_Area_Bottom.Name = "_Add_NakladovyList_Toolbars_Dock_Area_Bottom"
        Me._Add_NakladovyList_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(906, 4)
        Me._Add_NakladovyList_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'chkGEIS_SMSAvizo
        '
        Me.chkGEIS_SMSAvizo.Location = New System.Drawing.Point(10, 64)
        Me.chkGEIS_SMSAvizo.Name = "chkGEIS_SMSAvizo"
        Me.chkGEIS_SMSAvizo.Size = New System.Drawing.Size(260, 20)
        Me.chkGEIS_SMSAvizo.TabIndex = 322
        Me.chkGEIS_SMSAvizo.Text = "GEIS - SMS Avízo"
        '
        'chkGEIS_TelAvizo
        '
        Me.chkGEIS_TelAvizo.Location = New System.Drawing.Point(10, 90)
        Me.chkGEIS_TelAvizo.Name = "chkGEIS_TelAvizo"
        Me.chkGEIS_TelAvizo.Size = New System.Drawing.Size(260, 20)
        Me.chkGEIS_TelAvizo.TabIndex = 323
        Me.chkGEIS_TelAvizo.Text = "GEIS - Telefonické avízo"
        '
        'Add_NakladovyList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(906, 626)
        Me.Controls.Add(Me.Add_NakladovyList_Fill_Panel)
        Me.Controls.Add(Me._Add_NakladovyList_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Add_NakladovyList_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Add_NakladovyList_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Add_NakladovyList_Toolbars_Dock_Area_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Add_NakladovyList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:41#>"
        Me.Text = "Nákladový list"
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        CType(Me.Prijemce_Email, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Prijemce_Mobil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Prijemce_Fax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Prijemce_Telefon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Prijemce_PSC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Prijemce_DIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Prijemce_IC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Prijemce_Stat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Prijemce_Kraj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Prijemce_Okres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Prijemce_Mesto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Prijemce_Ulice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Prijemce_Nazev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.Odesilatel_Email, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Odesilatel_Mobil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Odesilatel_Fax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Odesilatel_Telefon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Odesilatel_PSC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Odesilatel_DIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Odesilatel_IC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Odesilatel_Stat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Odesilatel_Kraj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Odesilatel_Okres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Odesilatel_Mesto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Odesilatel_Ulice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Odesilatel_NazevFirmy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl6.PerformLayout()
        CType(Me.CboDoprava, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl7.PerformLayout()
        CType(Me.Hodnota_KodBanky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Hodnota_CisloUctu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Hodnota_KonstSymbol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Hodnota_SpecSymbol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Hodnota_VarSymbol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Hodnota_Castka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl10.ResumeLayout(False)
        Me.UltraTabPageControl10.PerformLayout()
        CType(Me.Zasilka_RozmerZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Zasilka_RozmerY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Zasilka_CisloBaliku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Zasilka_PocetBaliku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Zasilka_RozmerX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Zasilka_Hmotnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Zasilka_PopisObsahu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Zasilka_PodaciPosta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Zasilka_StaniceUrceni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Zasilka_EANDynamic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Zasilka_EANStatic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.chkGEIS_D12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSobotniDoprava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbPoznamka.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraTabControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl3.ResumeLayout(False)
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Add_NakladovyList_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraTabControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl6.ResumeLayout(False)
        CType(Me.chkGEIS_SMSAvizo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGEIS_TelAvizo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
