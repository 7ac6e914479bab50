Partial Class Import_Skupiny
    Inherits Ixleza.Controls.IForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Import_Skupiny))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Find")
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Edit")
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Refresh")
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.cboPrefix = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkImportovatMinicrossPrefix = New Ixleza.Controls.IStandardCheckBox()
        Me.cboObjednaciKod_Vyrobce = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkImportovatMinicrossVyrobce = New Ixleza.Controls.IStandardCheckBox()
        Me.chkUpdateTecDocIDByName = New System.Windows.Forms.CheckBox()
        Me.chkPrepsatZamcene = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.chkReindex = New Ixleza.Controls.IStandardCheckBox()
        Me.cbo_CisloSkupiny = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboRegionalniCeniky = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cbo_CisloTecDoc = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkJenVybranyRegCenik = New Ixleza.Controls.IStandardCheckBox()
        Me.cbo_Vyrobce = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cbo_Nazev = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.cbo_Nazev2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.Label16 = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.cbo_Poznamka = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cbo_JednotnyProduktSkupina = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cbo_JednotnyProduktPodskupina = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cbo_IDVyrobce = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cbo_JednotnySortiment = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkImportTecDocKod = New Ixleza.Controls.IStandardCheckBox()
        Me.chkAktualizovatKartySkupin = New Ixleza.Controls.IStandardCheckBox()
        Me.chkImportTecDocBrandID = New Ixleza.Controls.IStandardCheckBox()
        Me.chkImportivatMinicrossStejny = New System.Windows.Forms.CheckBox()
        Me.chkImportNazev2 = New Ixleza.Controls.IStandardCheckBox()
        Me.cbo_ProduktSkupina = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.optImportovatNazev = New Ixleza.Controls.IStandardOption()
        Me.cbo_ProduktPodskupina = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.optJednotnyNazev = New Ixleza.Controls.IStandardOption()
        Me.cbo_Sortiment = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtJenotnyNazev = New Ixleza.Controls.ITextEditor()
        Me.cboObjednaciKod = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkImportPoznamka = New Ixleza.Controls.IStandardCheckBox()
        Me.chkImportovatMinicross = New Ixleza.Controls.IStandardCheckBox()
        Me.chkOdstranitMezery = New System.Windows.Forms.CheckBox()
        Me.lblCenikovaMena = New Ixleza.Controls.ILabel()
        Me.chkExportDiff = New Ixleza.Controls.IStandardCheckBox()
        Me.lblObchodniMena = New Ixleza.Controls.ILabel()
        Me.chkProvestImport = New Ixleza.Controls.IStandardCheckBox()
        Me.nm_Kurz = New Ixleza.Controls.INumericEditor()
        Me.chkCheckAsNew = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.chkVytvoritKartyProduktu = New Ixleza.Controls.IStandardCheckBox()
        Me.chkAktualizovatPevneCeny = New Ixleza.Controls.IStandardCheckBox()
        Me.cboDodavatel = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkImportovatCeny = New Ixleza.Controls.IStandardCheckBox()
        Me.chkPrepocitatMOC = New Ixleza.Controls.IStandardCheckBox()
        Me.cboNakupniCeny = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtResults = New Ixleza.Controls.ITextEditor()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.tbImport = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.lblImportInfo = New Ixleza.Controls.ILabel()
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.BtnStart = New Ixleza.Controls.IStandardButton()
        Me.pnButtons = New System.Windows.Forms.Panel()
        Me.btnExportSetting = New Ixleza.Controls.IStandardButton()
        Me.btnImportSetting = New Ixleza.Controls.IStandardButton()
        Me.btnStop = New Ixleza.Controls.IStandardButton()
        Me.btnCancel = New Ixleza.Controls.IStandardButton()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.CtlDataSource1 = New Core.ctlDataSource()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.cboPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImportovatMinicrossPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboObjednaciKod_Vyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImportovatMinicrossVyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrepsatZamcene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReindex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_CisloSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRegionalniCeniky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_CisloTecDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkJenVybranyRegCenik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Vyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Nazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Nazev2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Poznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_JednotnyProduktSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_JednotnyProduktPodskupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_IDVyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_JednotnySortiment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImportTecDocKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAktualizovatKartySkupin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImportTecDocBrandID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImportNazev2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_ProduktSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_ProduktPodskupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Sortiment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJenotnyNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboObjednaciKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImportPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImportovatMinicross, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExportDiff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkProvestImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCheckAsNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVytvoritKartyProduktu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAktualizovatPevneCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImportovatCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrepocitatMOC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNakupniCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.txtResults, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.tbImport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbImport.SuspendLayout()
        Me.pnButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.cboPrefix)
        Me.UltraTabPageControl1.Controls.Add(Me.chkImportovatMinicrossPrefix)
        Me.UltraTabPageControl1.Controls.Add(Me.cboObjednaciKod_Vyrobce)
        Me.UltraTabPageControl1.Controls.Add(Me.chkImportovatMinicrossVyrobce)
        Me.UltraTabPageControl1.Controls.Add(Me.chkUpdateTecDocIDByName)
        Me.UltraTabPageControl1.Controls.Add(Me.chkPrepsatZamcene)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl1.Controls.Add(Me.chkReindex)
        Me.UltraTabPageControl1.Controls.Add(Me.cbo_CisloSkupiny)
        Me.UltraTabPageControl1.Controls.Add(Me.cboRegionalniCeniky)
        Me.UltraTabPageControl1.Controls.Add(Me.cbo_CisloTecDoc)
        Me.UltraTabPageControl1.Controls.Add(Me.chkJenVybranyRegCenik)
        Me.UltraTabPageControl1.Controls.Add(Me.cbo_Vyrobce)
        Me.UltraTabPageControl1.Controls.Add(Me.cbo_Nazev)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel7)
        Me.UltraTabPageControl1.Controls.Add(Me.cbo_Nazev2)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl1.Controls.Add(Me.Label16)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl1.Controls.Add(Me.cbo_Poznamka)
        Me.UltraTabPageControl1.Controls.Add(Me.cbo_JednotnyProduktSkupina)
        Me.UltraTabPageControl1.Controls.Add(Me.CtlDataSource1)
        Me.UltraTabPageControl1.Controls.Add(Me.cbo_JednotnyProduktPodskupina)
        Me.UltraTabPageControl1.Controls.Add(Me.cbo_IDVyrobce)
        Me.UltraTabPageControl1.Controls.Add(Me.cbo_JednotnySortiment)
        Me.UltraTabPageControl1.Controls.Add(Me.chkImportTecDocKod)
        Me.UltraTabPageControl1.Controls.Add(Me.chkAktualizovatKartySkupin)
        Me.UltraTabPageControl1.Controls.Add(Me.chkImportTecDocBrandID)
        Me.UltraTabPageControl1.Controls.Add(Me.chkImportivatMinicrossStejny)
        Me.UltraTabPageControl1.Controls.Add(Me.chkImportNazev2)
        Me.UltraTabPageControl1.Controls.Add(Me.cbo_ProduktSkupina)
        Me.UltraTabPageControl1.Controls.Add(Me.optImportovatNazev)
        Me.UltraTabPageControl1.Controls.Add(Me.cbo_ProduktPodskupina)
        Me.UltraTabPageControl1.Controls.Add(Me.optJednotnyNazev)
        Me.UltraTabPageControl1.Controls.Add(Me.cbo_Sortiment)
        Me.UltraTabPageControl1.Controls.Add(Me.txtJenotnyNazev)
        Me.UltraTabPageControl1.Controls.Add(Me.cboObjednaciKod)
        Me.UltraTabPageControl1.Controls.Add(Me.chkImportPoznamka)
        Me.UltraTabPageControl1.Controls.Add(Me.chkImportovatMinicross)
        Me.UltraTabPageControl1.Controls.Add(Me.chkOdstranitMezery)
        Me.UltraTabPageControl1.Controls.Add(Me.lblCenikovaMena)
        Me.UltraTabPageControl1.Controls.Add(Me.chkExportDiff)
        Me.UltraTabPageControl1.Controls.Add(Me.lblObchodniMena)
        Me.UltraTabPageControl1.Controls.Add(Me.chkProvestImport)
        Me.UltraTabPageControl1.Controls.Add(Me.nm_Kurz)
        Me.UltraTabPageControl1.Controls.Add(Me.chkCheckAsNew)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl1.Controls.Add(Me.chkVytvoritKartyProduktu)
        Me.UltraTabPageControl1.Controls.Add(Me.chkAktualizovatPevneCeny)
        Me.UltraTabPageControl1.Controls.Add(Me.cboDodavatel)
        Me.UltraTabPageControl1.Controls.Add(Me.chkImportovatCeny)
        Me.UltraTabPageControl1.Controls.Add(Me.chkPrepocitatMOC)
        Me.UltraTabPageControl1.Controls.Add(Me.cboNakupniCeny)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(925, 578)
        '
        'cboPrefix
        '
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Me.cboPrefix.Appearance = Appearance1
        Me.cboPrefix.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPrefix.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboPrefix.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboPrefix.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboPrefix.Location = New System.Drawing.Point(271, 386)
        Me.cboPrefix.Name = "cboPrefix"
        Me.cboPrefix.Size = New System.Drawing.Size(237, 20)
        Me.cboPrefix.TabIndex = 426
        Me.cboPrefix.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkImportovatMinicrossPrefix
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.TextHAlignAsString = "Right"
        Me.chkImportovatMinicrossPrefix.Appearance = Appearance2
        Me.chkImportovatMinicrossPrefix.AutoTranslate = True
        Me.chkImportovatMinicrossPrefix.BackColor = System.Drawing.Color.Transparent
        Me.chkImportovatMinicrossPrefix.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkImportovatMinicrossPrefix.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkImportovatMinicrossPrefix.Location = New System.Drawing.Point(9, 386)
        Me.chkImportovatMinicrossPrefix.Name = "chkImportovatMinicrossPrefix"
        Me.chkImportovatMinicrossPrefix.Size = New System.Drawing.Size(256, 20)
        Me.chkImportovatMinicrossPrefix.TabIndex = 425
        Me.chkImportovatMinicrossPrefix.Tag = ""
        Me.chkImportovatMinicrossPrefix.Text = "Dodavatel používá rozlišení prefixem:"
        '
        'cboObjednaciKod_Vyrobce
        '
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Me.cboObjednaciKod_Vyrobce.Appearance = Appearance3
        Me.cboObjednaciKod_Vyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObjednaciKod_Vyrobce.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboObjednaciKod_Vyrobce.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboObjednaciKod_Vyrobce.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboObjednaciKod_Vyrobce.Location = New System.Drawing.Point(271, 362)
        Me.cboObjednaciKod_Vyrobce.Name = "cboObjednaciKod_Vyrobce"
        Me.cboObjednaciKod_Vyrobce.Size = New System.Drawing.Size(237, 20)
        Me.cboObjednaciKod_Vyrobce.TabIndex = 424
        Me.cboObjednaciKod_Vyrobce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkImportovatMinicrossVyrobce
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.TextHAlignAsString = "Right"
        Me.chkImportovatMinicrossVyrobce.Appearance = Appearance4
        Me.chkImportovatMinicrossVyrobce.AutoTranslate = True
        Me.chkImportovatMinicrossVyrobce.BackColor = System.Drawing.Color.Transparent
        Me.chkImportovatMinicrossVyrobce.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkImportovatMinicrossVyrobce.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkImportovatMinicrossVyrobce.Location = New System.Drawing.Point(9, 362)
        Me.chkImportovatMinicrossVyrobce.Name = "chkImportovatMinicrossVyrobce"
        Me.chkImportovatMinicrossVyrobce.Size = New System.Drawing.Size(256, 20)
        Me.chkImportovatMinicrossVyrobce.TabIndex = 423
        Me.chkImportovatMinicrossVyrobce.Tag = ""
        Me.chkImportovatMinicrossVyrobce.Text = "Dodavatel používá rozlišení výrobcem:"
        '
        'chkUpdateTecDocIDByName
        '
        Me.chkUpdateTecDocIDByName.BackColor = System.Drawing.Color.Transparent
        Me.chkUpdateTecDocIDByName.Location = New System.Drawing.Point(588, 93)
        Me.chkUpdateTecDocIDByName.Name = "chkUpdateTecDocIDByName"
        Me.chkUpdateTecDocIDByName.Size = New System.Drawing.Size(324, 20)
        Me.chkUpdateTecDocIDByName.TabIndex = 422
        Me.chkUpdateTecDocIDByName.Tag = ""
        Me.chkUpdateTecDocIDByName.Text = "Doplnit TecDoc ID podle názvu výrobce"
        Me.chkUpdateTecDocIDByName.UseVisualStyleBackColor = False
        '
        'chkPrepsatZamcene
        '
        Appearance5.ForeColor = System.Drawing.Color.Crimson
        Me.chkPrepsatZamcene.Appearance = Appearance5
        Me.chkPrepsatZamcene.AutoTranslate = True
        Me.chkPrepsatZamcene.Location = New System.Drawing.Point(700, 505)
        Me.chkPrepsatZamcene.Name = "chkPrepsatZamcene"
        Me.chkPrepsatZamcene.Size = New System.Drawing.Size(214, 26)
        Me.chkPrepsatZamcene.TabIndex = 421
        Me.chkPrepsatZamcene.Tag = ""
        Me.chkPrepsatZamcene.Text = "Přepsat zamčené karty"
        '
        'UltraLabel8
        '
        Appearance6.ForeColor = System.Drawing.Color.Black
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance6
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(3, 7)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(258, 19)
        Me.UltraLabel8.TabIndex = 360
        Me.UltraLabel8.Tag = "<LS:199#>"
        Me.UltraLabel8.Text = "Databáze k importu :"
        '
        'chkReindex
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.TextHAlignAsString = "Left"
        Me.chkReindex.Appearance = Appearance7
        Me.chkReindex.AutoTranslate = True
        Me.chkReindex.BackColor = System.Drawing.Color.Transparent
        Me.chkReindex.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkReindex.Location = New System.Drawing.Point(271, 505)
        Me.chkReindex.Name = "chkReindex"
        Me.chkReindex.Size = New System.Drawing.Size(508, 20)
        Me.chkReindex.TabIndex = 420
        Me.chkReindex.Tag = "<LS:227#>"
        Me.chkReindex.Text = "Provést rekonsturkci indexů"
        '
        'cbo_CisloSkupiny
        '
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Me.cbo_CisloSkupiny.Appearance = Appearance8
        Me.cbo_CisloSkupiny.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_CisloSkupiny.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_CisloSkupiny.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_CisloSkupiny.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cbo_CisloSkupiny.Location = New System.Drawing.Point(272, 30)
        Me.cbo_CisloSkupiny.Name = "cbo_CisloSkupiny"
        Me.cbo_CisloSkupiny.Size = New System.Drawing.Size(313, 20)
        Me.cbo_CisloSkupiny.TabIndex = 338
        Me.cbo_CisloSkupiny.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboRegionalniCeniky
        '
        Me.cboRegionalniCeniky.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboRegionalniCeniky.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboRegionalniCeniky.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboRegionalniCeniky.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboRegionalniCeniky.Location = New System.Drawing.Point(272, 480)
        Me.cboRegionalniCeniky.Name = "cboRegionalniCeniky"
        Me.cboRegionalniCeniky.Size = New System.Drawing.Size(237, 19)
        Me.cboRegionalniCeniky.TabIndex = 419
        Me.cboRegionalniCeniky.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cbo_CisloTecDoc
        '
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Me.cbo_CisloTecDoc.Appearance = Appearance9
        Me.cbo_CisloTecDoc.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_CisloTecDoc.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_CisloTecDoc.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_CisloTecDoc.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cbo_CisloTecDoc.Location = New System.Drawing.Point(272, 72)
        Me.cbo_CisloTecDoc.Name = "cbo_CisloTecDoc"
        Me.cbo_CisloTecDoc.Size = New System.Drawing.Size(471, 20)
        Me.cbo_CisloTecDoc.TabIndex = 339
        Me.cbo_CisloTecDoc.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkJenVybranyRegCenik
        '
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Appearance10.TextHAlignAsString = "Right"
        Me.chkJenVybranyRegCenik.Appearance = Appearance10
        Me.chkJenVybranyRegCenik.AutoTranslate = True
        Me.chkJenVybranyRegCenik.BackColor = System.Drawing.Color.Transparent
        Me.chkJenVybranyRegCenik.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkJenVybranyRegCenik.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkJenVybranyRegCenik.Checked = True
        Me.chkJenVybranyRegCenik.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkJenVybranyRegCenik.Location = New System.Drawing.Point(10, 480)
        Me.chkJenVybranyRegCenik.Name = "chkJenVybranyRegCenik"
        Me.chkJenVybranyRegCenik.Size = New System.Drawing.Size(256, 19)
        Me.chkJenVybranyRegCenik.TabIndex = 418
        Me.chkJenVybranyRegCenik.Tag = "<LS:226#>"
        Me.chkJenVybranyRegCenik.Text = "Jen vybraný regionální ceník"
        '
        'cbo_Vyrobce
        '
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Me.cbo_Vyrobce.Appearance = Appearance11
        Me.cbo_Vyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Vyrobce.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_Vyrobce.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_Vyrobce.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cbo_Vyrobce.Location = New System.Drawing.Point(272, 51)
        Me.cbo_Vyrobce.Name = "cbo_Vyrobce"
        Me.cbo_Vyrobce.Size = New System.Drawing.Size(471, 20)
        Me.cbo_Vyrobce.TabIndex = 340
        Me.cbo_Vyrobce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cbo_Nazev
        '
        Appearance12.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Me.cbo_Nazev.Appearance = Appearance12
        Me.cbo_Nazev.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Nazev.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_Nazev.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_Nazev.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cbo_Nazev.Location = New System.Drawing.Point(272, 156)
        Me.cbo_Nazev.Name = "cbo_Nazev"
        Me.cbo_Nazev.Size = New System.Drawing.Size(155, 20)
        Me.cbo_Nazev.TabIndex = 341
        Me.cbo_Nazev.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel7
        '
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance13
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel7.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel7.Location = New System.Drawing.Point(746, 118)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(155, 15)
        Me.UltraLabel7.TabIndex = 416
        Me.UltraLabel7.Tag = "<LS:208#>"
        Me.UltraLabel7.Text = "Produktová skupina"
        '
        'cbo_Nazev2
        '
        Appearance14.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        Me.cbo_Nazev2.Appearance = Appearance14
        Me.cbo_Nazev2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Nazev2.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_Nazev2.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_Nazev2.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cbo_Nazev2.Location = New System.Drawing.Point(272, 178)
        Me.cbo_Nazev2.Name = "cbo_Nazev2"
        Me.cbo_Nazev2.Size = New System.Drawing.Size(471, 20)
        Me.cbo_Nazev2.TabIndex = 342
        Me.cbo_Nazev2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance15.ForeColor = System.Drawing.Color.Black
        Appearance15.TextHAlignAsString = "Left"
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance15
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel4.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel4.Location = New System.Drawing.Point(588, 118)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(155, 15)
        Me.UltraLabel4.TabIndex = 415
        Me.UltraLabel4.Tag = "<LS:207#>"
        Me.UltraLabel4.Text = "Produktová podskupina"
        '
        'Label16
        '
        Appearance16.ForeColor = System.Drawing.Color.Black
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.Label16.Appearance = Appearance16
        Me.Label16.AutoTranslate = True
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(-2, 29)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(268, 20)
        Me.Label16.TabIndex = 343
        Me.Label16.Tag = "<LS:200#>"
        Me.Label16.Text = "Číslo skupiny :"
        '
        'UltraLabel3
        '
        Appearance17.ForeColor = System.Drawing.Color.Black
        Appearance17.TextHAlignAsString = "Left"
        Appearance17.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance17
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel3.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel3.Location = New System.Drawing.Point(430, 118)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(155, 15)
        Me.UltraLabel3.TabIndex = 414
        Me.UltraLabel3.Tag = "<LS:206#>"
        Me.UltraLabel3.Text = "Sortiment"
        '
        'UltraLabel2
        '
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Appearance18.ForeColor = System.Drawing.Color.Black
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance18
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel2.Location = New System.Drawing.Point(-2, 51)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(263, 19)
        Me.UltraLabel2.TabIndex = 345
        Me.UltraLabel2.Tag = "<LS:202#>"
        Me.UltraLabel2.Text = "Výrobce/značka :"
        '
        'UltraLabel1
        '
        Appearance19.ForeColor = System.Drawing.Color.Black
        Appearance19.TextHAlignAsString = "Left"
        Appearance19.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance19
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel1.Location = New System.Drawing.Point(272, 115)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(155, 15)
        Me.UltraLabel1.TabIndex = 413
        Me.UltraLabel1.Tag = "<LS:205#>"
        Me.UltraLabel1.Text = "Název"
        '
        'cbo_Poznamka
        '
        Appearance20.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Me.cbo_Poznamka.Appearance = Appearance20
        Me.cbo_Poznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Poznamka.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_Poznamka.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_Poznamka.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cbo_Poznamka.Location = New System.Drawing.Point(272, 199)
        Me.cbo_Poznamka.Name = "cbo_Poznamka"
        Me.cbo_Poznamka.Size = New System.Drawing.Size(471, 20)
        Me.cbo_Poznamka.TabIndex = 357
        Me.cbo_Poznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cbo_JednotnyProduktSkupina
        '
        Me.cbo_JednotnyProduktSkupina.AutoCompleteMode = CType(4, Infragistics.Win.AutoCompleteMode)
        Me.cbo_JednotnyProduktSkupina.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_JednotnyProduktSkupina.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_JednotnyProduktSkupina.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_JednotnyProduktSkupina.Location = New System.Drawing.Point(746, 134)
        Me.cbo_JednotnyProduktSkupina.Name = "cbo_JednotnyProduktSkupina"
        Me.cbo_JednotnyProduktSkupina.NullText = "Zvolte produktovou skupinu..."
        Appearance21.FontData.ItalicAsString = "True"
        Appearance21.ForeColor = System.Drawing.Color.Gray
        Me.cbo_JednotnyProduktSkupina.NullTextAppearance = Appearance21
        Me.cbo_JednotnyProduktSkupina.Size = New System.Drawing.Size(155, 19)
        Me.cbo_JednotnyProduktSkupina.TabIndex = 412
        Me.cbo_JednotnyProduktSkupina.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cbo_JednotnyProduktPodskupina
        '
        Me.cbo_JednotnyProduktPodskupina.AutoCompleteMode = CType(4, Infragistics.Win.AutoCompleteMode)
        Me.cbo_JednotnyProduktPodskupina.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_JednotnyProduktPodskupina.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_JednotnyProduktPodskupina.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_JednotnyProduktPodskupina.Location = New System.Drawing.Point(588, 134)
        Me.cbo_JednotnyProduktPodskupina.Name = "cbo_JednotnyProduktPodskupina"
        Me.cbo_JednotnyProduktPodskupina.NullText = "Zvolte produktovou podskupinu..."
        Appearance22.FontData.ItalicAsString = "True"
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Me.cbo_JednotnyProduktPodskupina.NullTextAppearance = Appearance22
        Me.cbo_JednotnyProduktPodskupina.Size = New System.Drawing.Size(155, 19)
        Me.cbo_JednotnyProduktPodskupina.TabIndex = 411
        Me.cbo_JednotnyProduktPodskupina.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cbo_IDVyrobce
        '
        Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        Me.cbo_IDVyrobce.Appearance = Appearance23
        Me.cbo_IDVyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_IDVyrobce.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_IDVyrobce.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_IDVyrobce.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cbo_IDVyrobce.Location = New System.Drawing.Point(272, 93)
        Me.cbo_IDVyrobce.Name = "cbo_IDVyrobce"
        Me.cbo_IDVyrobce.Size = New System.Drawing.Size(313, 20)
        Me.cbo_IDVyrobce.TabIndex = 369
        Me.cbo_IDVyrobce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cbo_JednotnySortiment
        '
        Me.cbo_JednotnySortiment.AutoCompleteMode = CType(4, Infragistics.Win.AutoCompleteMode)
        Me.cbo_JednotnySortiment.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_JednotnySortiment.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_JednotnySortiment.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_JednotnySortiment.Location = New System.Drawing.Point(430, 134)
        Me.cbo_JednotnySortiment.Name = "cbo_JednotnySortiment"
        Me.cbo_JednotnySortiment.NullText = "Zvolte sortiment..."
        Appearance24.FontData.ItalicAsString = "True"
        Appearance24.ForeColor = System.Drawing.Color.Gray
        Me.cbo_JednotnySortiment.NullTextAppearance = Appearance24
        Me.cbo_JednotnySortiment.Size = New System.Drawing.Size(155, 19)
        Me.cbo_JednotnySortiment.TabIndex = 410
        Me.cbo_JednotnySortiment.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkImportTecDocKod
        '
        Appearance25.BackColor = System.Drawing.Color.Transparent
        Appearance25.TextHAlignAsString = "Right"
        Me.chkImportTecDocKod.Appearance = Appearance25
        Me.chkImportTecDocKod.AutoTranslate = True
        Me.chkImportTecDocKod.BackColor = System.Drawing.Color.Transparent
        Me.chkImportTecDocKod.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkImportTecDocKod.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkImportTecDocKod.Location = New System.Drawing.Point(-2, 72)
        Me.chkImportTecDocKod.Name = "chkImportTecDocKod"
        Me.chkImportTecDocKod.Size = New System.Drawing.Size(268, 20)
        Me.chkImportTecDocKod.TabIndex = 377
        Me.chkImportTecDocKod.Tag = "<LS:203#>"
        Me.chkImportTecDocKod.Text = "Číslo skupiny (TecDoc) :"
        '
        'chkAktualizovatKartySkupin
        '
        Appearance26.BackColor = System.Drawing.Color.Transparent
        Appearance26.TextHAlignAsString = "Left"
        Me.chkAktualizovatKartySkupin.Appearance = Appearance26
        Me.chkAktualizovatKartySkupin.AutoTranslate = True
        Me.chkAktualizovatKartySkupin.BackColor = System.Drawing.Color.Transparent
        Me.chkAktualizovatKartySkupin.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkAktualizovatKartySkupin.Location = New System.Drawing.Point(295, 247)
        Me.chkAktualizovatKartySkupin.Name = "chkAktualizovatKartySkupin"
        Me.chkAktualizovatKartySkupin.Size = New System.Drawing.Size(510, 20)
        Me.chkAktualizovatKartySkupin.TabIndex = 409
        Me.chkAktualizovatKartySkupin.Tag = "<LS:214#>"
        Me.chkAktualizovatKartySkupin.Text = "Aktualizovat  již existující karty (TecDoc, název, zařazení, název dodatečný, poz" &
    "námka)"
        '
        'chkImportTecDocBrandID
        '
        Appearance27.BackColor = System.Drawing.Color.Transparent
        Appearance27.TextHAlignAsString = "Right"
        Me.chkImportTecDocBrandID.Appearance = Appearance27
        Me.chkImportTecDocBrandID.AutoTranslate = True
        Me.chkImportTecDocBrandID.BackColor = System.Drawing.Color.Transparent
        Me.chkImportTecDocBrandID.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkImportTecDocBrandID.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkImportTecDocBrandID.Location = New System.Drawing.Point(-2, 93)
        Me.chkImportTecDocBrandID.Name = "chkImportTecDocBrandID"
        Me.chkImportTecDocBrandID.Size = New System.Drawing.Size(268, 20)
        Me.chkImportTecDocBrandID.TabIndex = 378
        Me.chkImportTecDocBrandID.Tag = "<LS:204#>"
        Me.chkImportTecDocBrandID.Text = "ID výrobce (TecDoc) :"
        '
        'chkImportivatMinicrossStejny
        '
        Me.chkImportivatMinicrossStejny.BackColor = System.Drawing.Color.Transparent
        Me.chkImportivatMinicrossStejny.Checked = True
        Me.chkImportivatMinicrossStejny.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkImportivatMinicrossStejny.Location = New System.Drawing.Point(514, 338)
        Me.chkImportivatMinicrossStejny.Name = "chkImportivatMinicrossStejny"
        Me.chkImportivatMinicrossStejny.Size = New System.Drawing.Size(243, 20)
        Me.chkImportivatMinicrossStejny.TabIndex = 406
        Me.chkImportivatMinicrossStejny.Tag = ""
        Me.chkImportivatMinicrossStejny.Text = "Objednací kód je stejný jako číslo skupiny"
        Me.chkImportivatMinicrossStejny.UseVisualStyleBackColor = False
        '
        'chkImportNazev2
        '
        Appearance28.BackColor = System.Drawing.Color.Transparent
        Appearance28.TextHAlignAsString = "Right"
        Me.chkImportNazev2.Appearance = Appearance28
        Me.chkImportNazev2.AutoTranslate = True
        Me.chkImportNazev2.BackColor = System.Drawing.Color.Transparent
        Me.chkImportNazev2.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkImportNazev2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkImportNazev2.Location = New System.Drawing.Point(10, 178)
        Me.chkImportNazev2.Name = "chkImportNazev2"
        Me.chkImportNazev2.Size = New System.Drawing.Size(256, 20)
        Me.chkImportNazev2.TabIndex = 379
        Me.chkImportNazev2.Tag = "<LS:211#>"
        Me.chkImportNazev2.Text = "Název skupiny (dodatečný) :"
        '
        'cbo_ProduktSkupina
        '
        Appearance29.Image = CType(resources.GetObject("Appearance29.Image"), Object)
        Me.cbo_ProduktSkupina.Appearance = Appearance29
        Me.cbo_ProduktSkupina.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_ProduktSkupina.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_ProduktSkupina.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_ProduktSkupina.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cbo_ProduktSkupina.Location = New System.Drawing.Point(746, 156)
        Me.cbo_ProduktSkupina.Name = "cbo_ProduktSkupina"
        Me.cbo_ProduktSkupina.Size = New System.Drawing.Size(155, 20)
        Me.cbo_ProduktSkupina.TabIndex = 405
        Me.cbo_ProduktSkupina.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'optImportovatNazev
        '
        Me.optImportovatNazev.AutoTranslate = True
        Me.optImportovatNazev.BackColor = System.Drawing.Color.Transparent
        Me.optImportovatNazev.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optImportovatNazev.Location = New System.Drawing.Point(10, 156)
        Me.optImportovatNazev.Name = "optImportovatNazev"
        Me.optImportovatNazev.Size = New System.Drawing.Size(256, 19)
        Me.optImportovatNazev.TabIndex = 380
        Me.optImportovatNazev.Tag = "<LS:210#>"
        Me.optImportovatNazev.Text = "Importovat název pro nové karty skupin"
        Me.optImportovatNazev.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optImportovatNazev.UseVisualStyleBackColor = False
        '
        'cbo_ProduktPodskupina
        '
        Appearance30.Image = CType(resources.GetObject("Appearance30.Image"), Object)
        Me.cbo_ProduktPodskupina.Appearance = Appearance30
        Me.cbo_ProduktPodskupina.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_ProduktPodskupina.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_ProduktPodskupina.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_ProduktPodskupina.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cbo_ProduktPodskupina.Location = New System.Drawing.Point(588, 156)
        Me.cbo_ProduktPodskupina.Name = "cbo_ProduktPodskupina"
        Me.cbo_ProduktPodskupina.Size = New System.Drawing.Size(155, 20)
        Me.cbo_ProduktPodskupina.TabIndex = 404
        Me.cbo_ProduktPodskupina.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'optJednotnyNazev
        '
        Me.optJednotnyNazev.AutoTranslate = True
        Me.optJednotnyNazev.BackColor = System.Drawing.Color.Transparent
        Me.optJednotnyNazev.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optJednotnyNazev.Checked = True
        Me.optJednotnyNazev.Location = New System.Drawing.Point(10, 135)
        Me.optJednotnyNazev.Name = "optJednotnyNazev"
        Me.optJednotnyNazev.Size = New System.Drawing.Size(256, 19)
        Me.optJednotnyNazev.TabIndex = 381
        Me.optJednotnyNazev.TabStop = True
        Me.optJednotnyNazev.Tag = "<LS:209#>"
        Me.optJednotnyNazev.Text = "Jednotný název pro nové karty skupin"
        Me.optJednotnyNazev.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optJednotnyNazev.UseVisualStyleBackColor = False
        '
        'cbo_Sortiment
        '
        Appearance31.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        Me.cbo_Sortiment.Appearance = Appearance31
        Me.cbo_Sortiment.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Sortiment.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_Sortiment.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_Sortiment.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cbo_Sortiment.Location = New System.Drawing.Point(430, 156)
        Me.cbo_Sortiment.Name = "cbo_Sortiment"
        Me.cbo_Sortiment.Size = New System.Drawing.Size(155, 20)
        Me.cbo_Sortiment.TabIndex = 403
        Me.cbo_Sortiment.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtJenotnyNazev
        '
        Me.txtJenotnyNazev.AutoSize = False
        Me.txtJenotnyNazev.AutoTranslate = True
        Me.txtJenotnyNazev.Location = New System.Drawing.Point(272, 133)
        Me.txtJenotnyNazev.Name = "txtJenotnyNazev"
        Me.txtJenotnyNazev.NullText = "Zadejte název..."
        Appearance32.FontData.ItalicAsString = "True"
        Appearance32.ForeColor = System.Drawing.Color.Gray
        Me.txtJenotnyNazev.NullTextAppearance = Appearance32
        Me.txtJenotnyNazev.Size = New System.Drawing.Size(155, 21)
        Me.txtJenotnyNazev.TabIndex = 382
        '
        'cboObjednaciKod
        '
        Appearance33.Image = CType(resources.GetObject("Appearance33.Image"), Object)
        Me.cboObjednaciKod.Appearance = Appearance33
        Me.cboObjednaciKod.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObjednaciKod.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboObjednaciKod.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboObjednaciKod.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboObjednaciKod.Location = New System.Drawing.Point(271, 339)
        Me.cboObjednaciKod.Name = "cboObjednaciKod"
        Me.cboObjednaciKod.Size = New System.Drawing.Size(237, 20)
        Me.cboObjednaciKod.TabIndex = 402
        Me.cboObjednaciKod.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkImportPoznamka
        '
        Appearance34.BackColor = System.Drawing.Color.Transparent
        Appearance34.TextHAlignAsString = "Right"
        Me.chkImportPoznamka.Appearance = Appearance34
        Me.chkImportPoznamka.AutoTranslate = True
        Me.chkImportPoznamka.BackColor = System.Drawing.Color.Transparent
        Me.chkImportPoznamka.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkImportPoznamka.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkImportPoznamka.Location = New System.Drawing.Point(10, 198)
        Me.chkImportPoznamka.Name = "chkImportPoznamka"
        Me.chkImportPoznamka.Size = New System.Drawing.Size(256, 20)
        Me.chkImportPoznamka.TabIndex = 383
        Me.chkImportPoznamka.Tag = "<LS:212#>"
        Me.chkImportPoznamka.Text = "Poznámka :"
        '
        'chkImportovatMinicross
        '
        Appearance35.BackColor = System.Drawing.Color.Transparent
        Appearance35.TextHAlignAsString = "Right"
        Me.chkImportovatMinicross.Appearance = Appearance35
        Me.chkImportovatMinicross.AutoTranslate = True
        Me.chkImportovatMinicross.BackColor = System.Drawing.Color.Transparent
        Me.chkImportovatMinicross.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkImportovatMinicross.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkImportovatMinicross.Location = New System.Drawing.Point(-35, 339)
        Me.chkImportovatMinicross.Name = "chkImportovatMinicross"
        Me.chkImportovatMinicross.Size = New System.Drawing.Size(300, 20)
        Me.chkImportovatMinicross.TabIndex = 401
        Me.chkImportovatMinicross.Tag = ""
        Me.chkImportovatMinicross.Text = "Aktualizovat objednací kódy dodav. (minicross):"
        '
        'chkOdstranitMezery
        '
        Me.chkOdstranitMezery.BackColor = System.Drawing.Color.Transparent
        Me.chkOdstranitMezery.Checked = True
        Me.chkOdstranitMezery.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOdstranitMezery.Location = New System.Drawing.Point(588, 29)
        Me.chkOdstranitMezery.Name = "chkOdstranitMezery"
        Me.chkOdstranitMezery.Size = New System.Drawing.Size(155, 20)
        Me.chkOdstranitMezery.TabIndex = 385
        Me.chkOdstranitMezery.Tag = "<LS:201#>"
        Me.chkOdstranitMezery.Text = "Odstranit mezery"
        Me.chkOdstranitMezery.UseVisualStyleBackColor = False
        '
        'lblCenikovaMena
        '
        Appearance36.FontData.BoldAsString = "True"
        Appearance36.FontData.Name = "Tahoma"
        Appearance36.ForeColor = System.Drawing.Color.Black
        Appearance36.TextHAlignAsString = "Center"
        Appearance36.TextVAlignAsString = "Middle"
        Me.lblCenikovaMena.Appearance = Appearance36
        Me.lblCenikovaMena.AutoTranslate = True
        Me.lblCenikovaMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenikovaMena.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCenikovaMena.ForeColor = System.Drawing.Color.Gray
        Me.lblCenikovaMena.Location = New System.Drawing.Point(383, 431)
        Me.lblCenikovaMena.Name = "lblCenikovaMena"
        Me.lblCenikovaMena.Size = New System.Drawing.Size(77, 19)
        Me.lblCenikovaMena.TabIndex = 400
        Me.lblCenikovaMena.Text = "---"
        '
        'chkExportDiff
        '
        Appearance37.BackColor = System.Drawing.Color.Transparent
        Appearance37.TextHAlignAsString = "Left"
        Me.chkExportDiff.Appearance = Appearance37
        Me.chkExportDiff.AutoTranslate = True
        Me.chkExportDiff.BackColor = System.Drawing.Color.Transparent
        Me.chkExportDiff.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkExportDiff.Location = New System.Drawing.Point(272, 294)
        Me.chkExportDiff.Name = "chkExportDiff"
        Me.chkExportDiff.Size = New System.Drawing.Size(471, 20)
        Me.chkExportDiff.TabIndex = 386
        Me.chkExportDiff.Tag = "<LS:216#>"
        Me.chkExportDiff.Text = "Nabídnout uložení rozdílové databáze do souboru"
        '
        'lblObchodniMena
        '
        Appearance38.FontData.BoldAsString = "True"
        Appearance38.FontData.Name = "Tahoma"
        Appearance38.ForeColor = System.Drawing.Color.Black
        Appearance38.TextHAlignAsString = "Center"
        Appearance38.TextVAlignAsString = "Middle"
        Me.lblObchodniMena.Appearance = Appearance38
        Me.lblObchodniMena.AutoTranslate = True
        Me.lblObchodniMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblObchodniMena.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblObchodniMena.ForeColor = System.Drawing.Color.Gray
        Me.lblObchodniMena.Location = New System.Drawing.Point(571, 431)
        Me.lblObchodniMena.Name = "lblObchodniMena"
        Me.lblObchodniMena.Size = New System.Drawing.Size(69, 21)
        Me.lblObchodniMena.TabIndex = 399
        Me.lblObchodniMena.Text = "---"
        '
        'chkProvestImport
        '
        Appearance39.BackColor = System.Drawing.Color.Transparent
        Appearance39.TextHAlignAsString = "Left"
        Me.chkProvestImport.Appearance = Appearance39
        Me.chkProvestImport.AutoTranslate = True
        Me.chkProvestImport.BackColor = System.Drawing.Color.Transparent
        Me.chkProvestImport.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkProvestImport.Checked = True
        Me.chkProvestImport.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkProvestImport.Location = New System.Drawing.Point(272, 224)
        Me.chkProvestImport.Name = "chkProvestImport"
        Me.chkProvestImport.Size = New System.Drawing.Size(474, 20)
        Me.chkProvestImport.TabIndex = 388
        Me.chkProvestImport.Tag = "<LS:213#>"
        Me.chkProvestImport.Text = "Provést import karet skupin"
        '
        'nm_Kurz
        '
        Me.nm_Kurz.AcceptNegative = False
        Appearance40.BorderColor = System.Drawing.Color.Silver
        Me.nm_Kurz.Appearance = Appearance40
        Me.nm_Kurz.AutoRound = False
        Me.nm_Kurz.AutoTranslate = True
        Me.nm_Kurz.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Kurz.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.nm_Kurz.FormatString = "#0.0000"
        Me.nm_Kurz.IsCurrencyEditor = False
        Me.nm_Kurz.Location = New System.Drawing.Point(466, 431)
        Me.nm_Kurz.MaskInput = "nn.nnnn"
        Me.nm_Kurz.Name = "nm_Kurz"
        Me.nm_Kurz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Kurz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kurz.Size = New System.Drawing.Size(99, 19)
        Me.nm_Kurz.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.nm_Kurz.TabIndex = 398
        Me.nm_Kurz.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkCheckAsNew
        '
        Appearance41.BackColor = System.Drawing.Color.Transparent
        Appearance41.TextHAlignAsString = "Left"
        Me.chkCheckAsNew.Appearance = Appearance41
        Me.chkCheckAsNew.AutoTranslate = True
        Me.chkCheckAsNew.BackColor = System.Drawing.Color.Transparent
        Me.chkCheckAsNew.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkCheckAsNew.Location = New System.Drawing.Point(295, 268)
        Me.chkCheckAsNew.Name = "chkCheckAsNew"
        Me.chkCheckAsNew.Size = New System.Drawing.Size(451, 20)
        Me.chkCheckAsNew.TabIndex = 389
        Me.chkCheckAsNew.Tag = ""
        Me.chkCheckAsNew.Text = "Označit nově vytvořené karty jako 'nové'"
        '
        'UltraLabel5
        '
        Appearance42.ForeColor = System.Drawing.Color.Black
        Appearance42.TextHAlignAsString = "Right"
        Appearance42.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance42
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel5.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel5.Location = New System.Drawing.Point(271, 431)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(106, 19)
        Me.UltraLabel5.TabIndex = 397
        Me.UltraLabel5.Tag = "<LS:221#>"
        Me.UltraLabel5.Text = "Kurz pro přepočet :"
        '
        'chkVytvoritKartyProduktu
        '
        Appearance43.BackColor = System.Drawing.Color.Transparent
        Appearance43.TextHAlignAsString = "Right"
        Me.chkVytvoritKartyProduktu.Appearance = Appearance43
        Me.chkVytvoritKartyProduktu.AutoTranslate = True
        Me.chkVytvoritKartyProduktu.BackColor = System.Drawing.Color.Transparent
        Me.chkVytvoritKartyProduktu.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkVytvoritKartyProduktu.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVytvoritKartyProduktu.Location = New System.Drawing.Point(9, 317)
        Me.chkVytvoritKartyProduktu.Name = "chkVytvoritKartyProduktu"
        Me.chkVytvoritKartyProduktu.Size = New System.Drawing.Size(256, 19)
        Me.chkVytvoritKartyProduktu.TabIndex = 390
        Me.chkVytvoritKartyProduktu.Tag = "<LS:217#>"
        Me.chkVytvoritKartyProduktu.Text = "Vytvořit karty produktů pro dodavatele:"
        '
        'chkAktualizovatPevneCeny
        '
        Appearance44.BackColor = System.Drawing.Color.Transparent
        Appearance44.TextHAlignAsString = "Right"
        Me.chkAktualizovatPevneCeny.Appearance = Appearance44
        Me.chkAktualizovatPevneCeny.AutoTranslate = True
        Me.chkAktualizovatPevneCeny.BackColor = System.Drawing.Color.Transparent
        Me.chkAktualizovatPevneCeny.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkAktualizovatPevneCeny.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAktualizovatPevneCeny.Location = New System.Drawing.Point(9, 431)
        Me.chkAktualizovatPevneCeny.Name = "chkAktualizovatPevneCeny"
        Me.chkAktualizovatPevneCeny.Size = New System.Drawing.Size(256, 19)
        Me.chkAktualizovatPevneCeny.TabIndex = 396
        Me.chkAktualizovatPevneCeny.Tag = "<LS:220#>"
        Me.chkAktualizovatPevneCeny.Text = "Aktualizovat pevné nákupní ceny"
        '
        'cboDodavatel
        '
        Me.cboDodavatel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance45.Image = My.Resources.Resources.Find_16
        Appearance45.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance45.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance45.TextHAlignAsString = "Center"
        EditorButton1.Appearance = Appearance45
        EditorButton1.Key = "Find"
        Appearance46.Image = My.Resources.Resources.Zastupce
        Appearance46.ImageHAlign = Infragistics.Win.HAlign.Center
        EditorButton2.Appearance = Appearance46
        EditorButton2.Key = "Edit"
        Appearance47.Image = My.Resources.Resources.Refresh_16
        Appearance47.ImageHAlign = Infragistics.Win.HAlign.Center
        EditorButton3.Appearance = Appearance47
        EditorButton3.Key = "Refresh"
        Me.cboDodavatel.ButtonsRight.Add(EditorButton1)
        Me.cboDodavatel.ButtonsRight.Add(EditorButton2)
        Me.cboDodavatel.ButtonsRight.Add(EditorButton3)
        Me.cboDodavatel.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboDodavatel.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboDodavatel.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboDodavatel.Location = New System.Drawing.Point(271, 317)
        Me.cboDodavatel.Name = "cboDodavatel"
        Me.cboDodavatel.Size = New System.Drawing.Size(474, 19)
        Me.cboDodavatel.TabIndex = 391
        Me.cboDodavatel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkImportovatCeny
        '
        Appearance48.BackColor = System.Drawing.Color.Transparent
        Appearance48.TextHAlignAsString = "Right"
        Me.chkImportovatCeny.Appearance = Appearance48
        Me.chkImportovatCeny.AutoTranslate = True
        Me.chkImportovatCeny.BackColor = System.Drawing.Color.Transparent
        Me.chkImportovatCeny.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkImportovatCeny.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkImportovatCeny.Location = New System.Drawing.Point(9, 409)
        Me.chkImportovatCeny.Name = "chkImportovatCeny"
        Me.chkImportovatCeny.Size = New System.Drawing.Size(256, 20)
        Me.chkImportovatCeny.TabIndex = 392
        Me.chkImportovatCeny.Tag = "<LS:219#>"
        Me.chkImportovatCeny.Text = "Aktualizovat nákupní ceník dodavatele:"
        '
        'chkPrepocitatMOC
        '
        Appearance49.BackColor = System.Drawing.Color.Transparent
        Appearance49.TextHAlignAsString = "Left"
        Me.chkPrepocitatMOC.Appearance = Appearance49
        Me.chkPrepocitatMOC.AutoTranslate = True
        Me.chkPrepocitatMOC.BackColor = System.Drawing.Color.Transparent
        Me.chkPrepocitatMOC.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkPrepocitatMOC.Checked = True
        Me.chkPrepocitatMOC.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrepocitatMOC.Location = New System.Drawing.Point(271, 456)
        Me.chkPrepocitatMOC.Name = "chkPrepocitatMOC"
        Me.chkPrepocitatMOC.Size = New System.Drawing.Size(438, 20)
        Me.chkPrepocitatMOC.TabIndex = 394
        Me.chkPrepocitatMOC.Tag = "<LS:222#>"
        Me.chkPrepocitatMOC.Text = "Přepočítat po importu maloobchodní ceny (MOC) dodavatele"
        '
        'cboNakupniCeny
        '
        Appearance50.Image = CType(resources.GetObject("Appearance50.Image"), Object)
        Me.cboNakupniCeny.Appearance = Appearance50
        Me.cboNakupniCeny.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboNakupniCeny.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboNakupniCeny.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboNakupniCeny.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboNakupniCeny.Location = New System.Drawing.Point(271, 409)
        Me.cboNakupniCeny.Name = "cboNakupniCeny"
        Me.cboNakupniCeny.Size = New System.Drawing.Size(474, 20)
        Me.cboNakupniCeny.TabIndex = 393
        Me.cboNakupniCeny.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.txtResults)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(925, 578)
        '
        'txtResults
        '
        Me.txtResults.AlwaysInEditMode = True
        Appearance51.BackColor = System.Drawing.Color.Transparent
        Me.txtResults.Appearance = Appearance51
        Me.txtResults.AutoTranslate = True
        Me.txtResults.BackColor = System.Drawing.Color.Transparent
        Me.txtResults.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.txtResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtResults.Location = New System.Drawing.Point(0, 0)
        Me.txtResults.Multiline = True
        Me.txtResults.Name = "txtResults"
        Me.txtResults.ReadOnly = True
        Me.txtResults.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtResults.Size = New System.Drawing.Size(925, 578)
        Me.txtResults.TabIndex = 0
        Me.txtResults.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.tbImport)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(925, 578)
        Me.Panel1.TabIndex = 254
        '
        'tbImport
        '
        Me.tbImport.AutoTranslate = True
        Me.tbImport.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbImport.Controls.Add(Me.UltraTabPageControl1)
        Me.tbImport.Controls.Add(Me.UltraTabPageControl2)
        Me.tbImport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbImport.Location = New System.Drawing.Point(0, 0)
        Me.tbImport.Name = "tbImport"
        Me.tbImport.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tbImport.Size = New System.Drawing.Size(925, 578)
        Me.tbImport.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.tbImport.TabIndex = 421
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "tab1"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "tab2"
        Me.tbImport.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.tbImport.UseAppStyling = False
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(925, 578)
        '
        'lblImportInfo
        '
        Appearance52.FontData.BoldAsString = "True"
        Appearance52.FontData.Name = "Tahoma"
        Appearance52.FontData.SizeInPoints = 10.0!
        Appearance52.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance52.TextHAlignAsString = "Left"
        Appearance52.TextVAlignAsString = "Middle"
        Me.lblImportInfo.Appearance = Appearance52
        Me.lblImportInfo.AutoTranslate = True
        Me.lblImportInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo.Location = New System.Drawing.Point(12, 4)
        Me.lblImportInfo.Name = "lblImportInfo"
        Me.lblImportInfo.Size = New System.Drawing.Size(425, 19)
        Me.lblImportInfo.TabIndex = 344
        Me.lblImportInfo.Tag = "<LS:229#>"
        Me.lblImportInfo.Text = "Číslo skupiny :"
        '
        'UltraProgressBar1
        '
        Appearance53.BackColor = System.Drawing.Color.Transparent
        Appearance53.BorderColor = System.Drawing.Color.Gray
        Me.UltraProgressBar1.Appearance = Appearance53
        Me.UltraProgressBar1.BorderStyle = CType(16, Infragistics.Win.UIElementBorderStyle)
        Appearance54.BackColor = System.Drawing.Color.MidnightBlue
        Appearance54.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance54.BackGradientStyle = CType(35, Infragistics.Win.GradientStyle)
        Me.UltraProgressBar1.FillAppearance = Appearance54
        Me.UltraProgressBar1.Location = New System.Drawing.Point(12, 24)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(376, 18)
        Me.UltraProgressBar1.TabIndex = 337
        Me.UltraProgressBar1.Text = "[Formatted]"
        Me.UltraProgressBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraProgressBar1.Value = 70
        '
        'BtnStart
        '
        Me.BtnStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStart.AutoTranslate = True
        Me.BtnStart.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStart.Location = New System.Drawing.Point(699, 8)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(67, 29)
        Me.BtnStart.TabIndex = 345
        Me.BtnStart.Tag = "<LS:230#>"
        Me.BtnStart.Text = "Spustit"
        '
        'pnButtons
        '
        Me.pnButtons.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnButtons.Controls.Add(Me.btnExportSetting)
        Me.pnButtons.Controls.Add(Me.btnImportSetting)
        Me.pnButtons.Controls.Add(Me.lblImportInfo)
        Me.pnButtons.Controls.Add(Me.UltraProgressBar1)
        Me.pnButtons.Controls.Add(Me.btnStop)
        Me.pnButtons.Controls.Add(Me.BtnStart)
        Me.pnButtons.Controls.Add(Me.btnCancel)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 613)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(925, 46)
        Me.pnButtons.TabIndex = 253
        '
        'btnExportSetting
        '
        Me.btnExportSetting.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance55.Image = My.Resources.Resources.Save_Move_Up
        Me.btnExportSetting.Appearance = Appearance55
        Me.btnExportSetting.AutoTranslate = True
        Me.btnExportSetting.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnExportSetting.Location = New System.Drawing.Point(571, 9)
        Me.btnExportSetting.Name = "btnExportSetting"
        Me.btnExportSetting.Size = New System.Drawing.Size(122, 29)
        Me.btnExportSetting.TabIndex = 348
        Me.btnExportSetting.Tag = ""
        Me.btnExportSetting.Text = "Export nastavení"
        '
        'btnImportSetting
        '
        Me.btnImportSetting.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance56.Image = My.Resources.Resources.Save_Move_Down1
        Me.btnImportSetting.Appearance = Appearance56
        Me.btnImportSetting.AutoTranslate = True
        Me.btnImportSetting.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnImportSetting.Location = New System.Drawing.Point(443, 9)
        Me.btnImportSetting.Name = "btnImportSetting"
        Me.btnImportSetting.Size = New System.Drawing.Size(122, 29)
        Me.btnImportSetting.TabIndex = 347
        Me.btnImportSetting.Tag = ""
        Me.btnImportSetting.Text = "Import nastavení "
        '
        'btnStop
        '
        Me.btnStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStop.AutoTranslate = True
        Me.btnStop.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnStop.Location = New System.Drawing.Point(772, 8)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(67, 29)
        Me.btnStop.TabIndex = 346
        Me.btnStop.Tag = "<LS:231#>"
        Me.btnStop.Text = "Zastavit"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoTranslate = True
        Me.btnCancel.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(845, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(67, 29)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Tag = "<LS:232#>"
        Me.btnCancel.Text = "Zavřít"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 6, 17, 8, 20, 24, 647)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 6, 17, 8, 20, 24, 651)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.Anywhere
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.Resources.import_24
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(925, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.StartCurrentMonth
        Me.ICaptionEditForm1.TabIndex = 266
        Me.ICaptionEditForm1.Text = "Import skupin produktů"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'CtlDataSource1
        '
        Me.CtlDataSource1.ImportFileType = Core.ctlDataSource.ImportType.XLS
        Me.CtlDataSource1.Location = New System.Drawing.Point(272, 7)
        Me.CtlDataSource1.Name = "CtlDataSource1"
        Me.CtlDataSource1.Size = New System.Drawing.Size(471, 21)
        Me.CtlDataSource1.TabIndex = 346
        '
        'Import_Skupiny
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(925, 659)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnButtons)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Import_Skupiny"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:198#>"
        Me.Text = "Import skupin produktů"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.cboPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImportovatMinicrossPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboObjednaciKod_Vyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImportovatMinicrossVyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrepsatZamcene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReindex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_CisloSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRegionalniCeniky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_CisloTecDoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkJenVybranyRegCenik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Vyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Nazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Nazev2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Poznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_JednotnyProduktSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_JednotnyProduktPodskupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_IDVyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_JednotnySortiment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImportTecDocKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAktualizovatKartySkupin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImportTecDocBrandID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImportNazev2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_ProduktSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_ProduktPodskupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Sortiment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJenotnyNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboObjednaciKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImportPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImportovatMinicross, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExportDiff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkProvestImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCheckAsNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVytvoritKartyProduktu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAktualizovatPevneCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImportovatCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrepocitatMOC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNakupniCeny, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.txtResults, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.tbImport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbImport.ResumeLayout(False)
        Me.pnButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
