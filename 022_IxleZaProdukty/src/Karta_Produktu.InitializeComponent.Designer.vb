Partial Public Class Karta_Produktu
    Inherits Ixleza.Controls.IForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance271 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1262 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1265 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1264 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1263 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1261 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1360 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1282 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Karta_Produktu))
        Dim Appearance1280 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1345 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1359 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1364 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1363 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31204 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenPK")
        Dim Appearance279 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_Vazby")
        Dim Appearance804 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool95 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenPK")
        Dim ButtonTool97 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenSK")
        Dim ButtonTool96 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenSKS")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenSK")
        Dim Appearance805 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenSKS")
        Dim Appearance806 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance278 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance273 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab12 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab13 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab15 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance1346 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1362 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1353 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1361 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1344 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1328 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1326 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1277 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1365 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1366 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1347 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1348 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1349 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1350 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1351 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1352 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1354 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1355 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1356 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1357 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1358 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Synaptic_Produkty_Ceny1 = New Synaptic_Produkty_Ceny()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.AX_Obrazky1 = New Core.ImageViewProducts()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.CtlVazaneProdukty1 = New ctlVazaneProdukty()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.txtPriplatek3 = New Ixleza.Controls.ITextEditor()
        Me.nmPriplatek1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.chkPriplatek1 = New Ixleza.Controls.IStandardCheckBox()
        Me.txtPriplatek2 = New Ixleza.Controls.ITextEditor()
        Me.chkPriplatek2 = New Ixleza.Controls.IStandardCheckBox()
        Me.chkPriplatek3 = New Ixleza.Controls.IStandardCheckBox()
        Me.txtPriplatek1 = New Ixleza.Controls.ITextEditor()
        Me.nmPriplatek2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nmPriplatek3 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.UltraLabel23 = New Ixleza.Controls.ILabel()
        Me.UltraLabel19 = New Ixleza.Controls.ILabel()
        Me.chkIndivBodovaHodnota = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraLabel21 = New Ixleza.Controls.ILabel()
        Me.nmBodovaHodnotaDobropis = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel22 = New Ixleza.Controls.ILabel()
        Me.nmBodovaHodnotaFaktura = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.FilesDokumenty = New Core.FilesView()
        Me.UltraTabPageControl15 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.Label1889 = New Ixleza.Controls.ILabel()
        Me.ILabel6 = New Ixleza.Controls.ILabel()
        Me.nm_VahaObal = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ILabel5 = New Ixleza.Controls.ILabel()
        Me.CboMaterialObal = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtZemePuvodu = New Ixleza.Controls.ITextEditor()
        Me.nm_Vaha = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel12889 = New Ixleza.Controls.ILabel()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.txtCelniSazebnik = New Ixleza.Controls.ITextEditor()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl16 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.txtPopisTiskCenovky = New Ixleza.Controls.ITextEditor()
        Me.Label13 = New Ixleza.Controls.ILabel()
        Me.UltraLabel13 = New Ixleza.Controls.ILabel()
        Me.txtVraceniZbozi = New Ixleza.Controls.ITextEditor()
        Me.chkTisk1ksStitku = New Ixleza.Controls.IStandardCheckBox()
        Me.clr_Radek = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.lblDefaultStitekTiskopis = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.Label12 = New Ixleza.Controls.ILabel()
        Me.Label10 = New Ixleza.Controls.ILabel()
        Me.Label11 = New Ixleza.Controls.ILabel()
        Me.ChkVyrobniCisla = New Ixleza.Controls.IStandardCheckBox()
        Me.txtKatalog_Strana = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.cboIDReport = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.txtKatalog = New Ixleza.Controls.ITextEditor()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.Label8445 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl14 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnPrint = New Ixleza.Controls.IStandardButton()
        Me.Karta_Podproduktu_Fill_Panel = New System.Windows.Forms.Panel()
        Me.ITabControlBase1 = New Ixleza.Controls.ITabControlBase()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.DTVyprodej = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.chkVyprodej = New Ixleza.Controls.IStandardCheckBox()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.lblVyrobce = New Ixleza.Controls.ILabel()
        Me.ILabel256456 = New Ixleza.Controls.ILabel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.btnManageSupplier = New Ixleza.Controls.NButton(Me.components)
        Me.btnOpenGroupCard = New Ixleza.Controls.NButton(Me.components)
        Me.chkZkratkaDodav = New Ixleza.Controls.IStandardCheckBox()
        Me.CtlBarCode1 = New Core.NETCore.Hardware.GUI.ctlBarCode()
        Me.txtZkratkaDodavateleProEshop = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.lblDodavatel = New Ixleza.Controls.ILabel()
        Me.lblKodProduktu = New Ixleza.Controls.ILabel()
        Me.lblKodSkupiny = New Ixleza.Controls.ILabel()
        Me.TxtPopis = New Ixleza.Controls.ITextEditor()
        Me.lblNazev = New Ixleza.Controls.ILabel()
        Me.UltraLabel11 = New Ixleza.Controls.ILabel()
        Me.UltraLabel56546 = New Ixleza.Controls.ILabel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnArchivace = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.UltraDropDownButton1 = New Ixleza.Controls.IStandardDropdownButton()
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl17 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.txtPriplatek3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmPriplatek1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPriplatek1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPriplatek2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPriplatek2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPriplatek3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPriplatek1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmPriplatek2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmPriplatek3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.Panel12.SuspendLayout()
        CType(Me.chkIndivBodovaHodnota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmBodovaHodnotaDobropis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmBodovaHodnotaFaktura, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl13.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.UltraTabPageControl15.SuspendLayout()
        Me.Panel14.SuspendLayout()
        CType(Me.nm_VahaObal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMaterialObal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZemePuvodu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Vaha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCelniSazebnik, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl16.SuspendLayout()
        Me.Panel15.SuspendLayout()
        CType(Me.txtPopisTiskCenovky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVraceniZbozi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTisk1ksStitku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clr_Radek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkVyrobniCisla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKatalog_Strana, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboIDReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKatalog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Karta_Podproduktu_Fill_Panel.SuspendLayout()
        CType(Me.ITabControlBase1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ITabControlBase1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.DTVyprodej, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVyprodej, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkZkratkaDodav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZkratkaDodavateleProEshop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Panel9)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(1, 32)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(990, 392)
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel9.Controls.Add(Me.Synaptic_Produkty_Ceny1)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(990, 392)
        Me.Panel9.TabIndex = 0
        '
        'Synaptic_Produkty_Ceny1
        '
        Me.Synaptic_Produkty_Ceny1.AccessibleName = "Editors"
        Me.Synaptic_Produkty_Ceny1.BackColor = System.Drawing.Color.White
        Me.Synaptic_Produkty_Ceny1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Produkty_Ceny1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Produkty_Ceny1.Name = "Synaptic_Produkty_Ceny1"
        Me.Synaptic_Produkty_Ceny1.Size = New System.Drawing.Size(990, 392)
        Me.Synaptic_Produkty_Ceny1.TabIndex = 0
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Panel10)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(990, 385)
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel10.Controls.Add(Me.AX_Obrazky1)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(0, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(990, 385)
        Me.Panel10.TabIndex = 1
        '
        'AX_Obrazky1
        '
        Me.AX_Obrazky1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.AX_Obrazky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Obrazky1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Obrazky1.Name = "AX_Obrazky1"
        Me.AX_Obrazky1.Size = New System.Drawing.Size(990, 385)
        Me.AX_Obrazky1.TabIndex = 1
        Me.AX_Obrazky1.Tag = 0
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.Panel11)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(990, 385)
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel11.Controls.Add(Me.CtlVazaneProdukty1)
        Me.Panel11.Controls.Add(Me.Panel5)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(0, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(990, 385)
        Me.Panel11.TabIndex = 1
        '
        'CtlVazaneProdukty1
        '
        Me.CtlVazaneProdukty1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlVazaneProdukty1.Location = New System.Drawing.Point(0, 0)
        Me.CtlVazaneProdukty1.Name = "CtlVazaneProdukty1"
        Me.CtlVazaneProdukty1.Size = New System.Drawing.Size(990, 285)
        Me.CtlVazaneProdukty1.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Panel16)
        Me.Panel5.Controls.Add(Me.txtPriplatek3)
        Me.Panel5.Controls.Add(Me.nmPriplatek1)
        Me.Panel5.Controls.Add(Me.chkPriplatek1)
        Me.Panel5.Controls.Add(Me.txtPriplatek2)
        Me.Panel5.Controls.Add(Me.chkPriplatek2)
        Me.Panel5.Controls.Add(Me.chkPriplatek3)
        Me.Panel5.Controls.Add(Me.txtPriplatek1)
        Me.Panel5.Controls.Add(Me.nmPriplatek2)
        Me.Panel5.Controls.Add(Me.nmPriplatek3)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 285)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(990, 100)
        Me.Panel5.TabIndex = 1
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.Silver
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel16.Location = New System.Drawing.Point(0, 0)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(990, 1)
        Me.Panel16.TabIndex = 357
        '
        'txtPriplatek3
        '
        Me.txtPriplatek3.AccessibleDescription = "Editors"
        Me.txtPriplatek3.AccessibleName = "Editors"
        Me.txtPriplatek3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.White
        Me.txtPriplatek3.Appearance = Appearance1
        Me.txtPriplatek3.AutoTranslate = True
        Me.txtPriplatek3.BackColor = System.Drawing.Color.White
        Me.txtPriplatek3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtPriplatek3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtPriplatek3.Location = New System.Drawing.Point(298, 65)
        Me.txtPriplatek3.MaxLength = 250
        Me.txtPriplatek3.Name = "txtPriplatek3"
        Me.txtPriplatek3.Size = New System.Drawing.Size(453, 19)
        Me.txtPriplatek3.TabIndex = 356
        Me.txtPriplatek3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmPriplatek1
        '
        Me.nmPriplatek1.FormatString = "# ### ##0.00"
        Me.nmPriplatek1.Location = New System.Drawing.Point(192, 15)
        Me.nmPriplatek1.MaskInput = "nnnnn.nn"
        Me.nmPriplatek1.MinValue = 0
        Me.nmPriplatek1.Name = "nmPriplatek1"
        Me.nmPriplatek1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmPriplatek1.Size = New System.Drawing.Size(100, 21)
        Me.nmPriplatek1.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmPriplatek1.TabIndex = 331
        '
        'chkPriplatek1
        '
        Me.chkPriplatek1.AccessibleName = "Editors"
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chkPriplatek1.Appearance = Appearance17
        Me.chkPriplatek1.AutoTranslate = True
        Me.chkPriplatek1.BackColor = System.Drawing.Color.Transparent
        Me.chkPriplatek1.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkPriplatek1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPriplatek1.Location = New System.Drawing.Point(17, 15)
        Me.chkPriplatek1.Name = "chkPriplatek1"
        Me.chkPriplatek1.Size = New System.Drawing.Size(169, 21)
        Me.chkPriplatek1.TabIndex = 328
        Me.chkPriplatek1.Tag = ""
        Me.chkPriplatek1.Text = "Příplatek 1"
        '
        'txtPriplatek2
        '
        Me.txtPriplatek2.AccessibleDescription = "Editors"
        Me.txtPriplatek2.AccessibleName = "Editors"
        Me.txtPriplatek2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance271.BackColor = System.Drawing.Color.White
        Appearance271.BackColor2 = System.Drawing.Color.White
        Me.txtPriplatek2.Appearance = Appearance271
        Me.txtPriplatek2.AutoTranslate = True
        Me.txtPriplatek2.BackColor = System.Drawing.Color.White
        Me.txtPriplatek2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtPriplatek2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtPriplatek2.Location = New System.Drawing.Point(298, 40)
        Me.txtPriplatek2.MaxLength = 250
        Me.txtPriplatek2.Name = "txtPriplatek2"
        Me.txtPriplatek2.Size = New System.Drawing.Size(453, 19)
        Me.txtPriplatek2.TabIndex = 355
        Me.txtPriplatek2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkPriplatek2
        '
        Me.chkPriplatek2.AccessibleName = "Editors"
        Appearance36.TextHAlignAsString = "Right"
        Appearance36.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chkPriplatek2.Appearance = Appearance36
        Me.chkPriplatek2.AutoTranslate = True
        Me.chkPriplatek2.BackColor = System.Drawing.Color.Transparent
        Me.chkPriplatek2.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkPriplatek2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPriplatek2.Location = New System.Drawing.Point(17, 39)
        Me.chkPriplatek2.Name = "chkPriplatek2"
        Me.chkPriplatek2.Size = New System.Drawing.Size(169, 21)
        Me.chkPriplatek2.TabIndex = 329
        Me.chkPriplatek2.Tag = ""
        Me.chkPriplatek2.Text = "Příplatek 2"
        '
        'chkPriplatek3
        '
        Me.chkPriplatek3.AccessibleName = "Editors"
        Appearance50.TextHAlignAsString = "Right"
        Appearance50.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chkPriplatek3.Appearance = Appearance50
        Me.chkPriplatek3.AutoTranslate = True
        Me.chkPriplatek3.BackColor = System.Drawing.Color.Transparent
        Me.chkPriplatek3.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkPriplatek3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPriplatek3.Location = New System.Drawing.Point(17, 63)
        Me.chkPriplatek3.Name = "chkPriplatek3"
        Me.chkPriplatek3.Size = New System.Drawing.Size(169, 21)
        Me.chkPriplatek3.TabIndex = 330
        Me.chkPriplatek3.Tag = ""
        Me.chkPriplatek3.Text = "Příplatek 3"
        '
        'txtPriplatek1
        '
        Me.txtPriplatek1.AccessibleDescription = "Editors"
        Me.txtPriplatek1.AccessibleName = "Editors"
        Me.txtPriplatek1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance87.BackColor = System.Drawing.Color.White
        Appearance87.BackColor2 = System.Drawing.Color.White
        Me.txtPriplatek1.Appearance = Appearance87
        Me.txtPriplatek1.AutoTranslate = True
        Me.txtPriplatek1.BackColor = System.Drawing.Color.White
        Me.txtPriplatek1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtPriplatek1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtPriplatek1.Location = New System.Drawing.Point(298, 15)
        Me.txtPriplatek1.MaxLength = 250
        Me.txtPriplatek1.Name = "txtPriplatek1"
        Me.txtPriplatek1.Size = New System.Drawing.Size(453, 19)
        Me.txtPriplatek1.TabIndex = 354
        Me.txtPriplatek1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmPriplatek2
        '
        Me.nmPriplatek2.FormatString = "# ### ##0.00"
        Me.nmPriplatek2.Location = New System.Drawing.Point(192, 39)
        Me.nmPriplatek2.MaskInput = "nnnnn.nn"
        Me.nmPriplatek2.MinValue = 0
        Me.nmPriplatek2.Name = "nmPriplatek2"
        Me.nmPriplatek2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmPriplatek2.Size = New System.Drawing.Size(100, 21)
        Me.nmPriplatek2.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmPriplatek2.TabIndex = 332
        '
        'nmPriplatek3
        '
        Me.nmPriplatek3.FormatString = "# ### ##0.00"
        Me.nmPriplatek3.Location = New System.Drawing.Point(192, 63)
        Me.nmPriplatek3.MaskInput = "nnnnn.nn"
        Me.nmPriplatek3.MinValue = 0
        Me.nmPriplatek3.Name = "nmPriplatek3"
        Me.nmPriplatek3.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmPriplatek3.Size = New System.Drawing.Size(100, 21)
        Me.nmPriplatek3.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmPriplatek3.TabIndex = 333
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.Panel12)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(990, 385)
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel12.Controls.Add(Me.UltraLabel23)
        Me.Panel12.Controls.Add(Me.UltraLabel19)
        Me.Panel12.Controls.Add(Me.chkIndivBodovaHodnota)
        Me.Panel12.Controls.Add(Me.UltraLabel21)
        Me.Panel12.Controls.Add(Me.nmBodovaHodnotaDobropis)
        Me.Panel12.Controls.Add(Me.UltraLabel22)
        Me.Panel12.Controls.Add(Me.nmBodovaHodnotaFaktura)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(0, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(990, 385)
        Me.Panel12.TabIndex = 1
        '
        'UltraLabel23
        '
        Me.UltraLabel23.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1262.ForeColor = System.Drawing.Color.Black
        Appearance1262.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance1262.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance1262.TextHAlignAsString = "Left"
        Appearance1262.TextVAlignAsString = "Middle"
        Me.UltraLabel23.Appearance = Appearance1262
        Me.UltraLabel23.AutoTranslate = True
        Me.UltraLabel23.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel23.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel23.Location = New System.Drawing.Point(229, 76)
        Me.UltraLabel23.Name = "UltraLabel23"
        Me.UltraLabel23.Size = New System.Drawing.Size(567, 21)
        Me.UltraLabel23.TabIndex = 354
        Me.UltraLabel23.Tag = "<LS:960#>"
        Me.UltraLabel23.Text = "Body"
        '
        'UltraLabel19
        '
        Appearance1265.ForeColor = System.Drawing.Color.Black
        Appearance1265.TextHAlignAsString = "Right"
        Appearance1265.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance1265.TextVAlignAsString = "Middle"
        Me.UltraLabel19.Appearance = Appearance1265
        Me.UltraLabel19.AutoTranslate = True
        Me.UltraLabel19.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel19.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel19.Location = New System.Drawing.Point(14, 56)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.Size = New System.Drawing.Size(142, 17)
        Me.UltraLabel19.TabIndex = 351
        Me.UltraLabel19.Tag = "<LS:91#>"
        Me.UltraLabel19.Text = "Hodnota při prodeji :"
        '
        'chkIndivBodovaHodnota
        '
        Me.chkIndivBodovaHodnota.AccessibleName = "Editors"
        Appearance1264.TextHAlignAsString = "Left"
        Appearance1264.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chkIndivBodovaHodnota.Appearance = Appearance1264
        Me.chkIndivBodovaHodnota.AutoTranslate = True
        Me.chkIndivBodovaHodnota.BackColor = System.Drawing.Color.Transparent
        Me.chkIndivBodovaHodnota.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkIndivBodovaHodnota.Location = New System.Drawing.Point(162, 28)
        Me.chkIndivBodovaHodnota.Name = "chkIndivBodovaHodnota"
        Me.chkIndivBodovaHodnota.Size = New System.Drawing.Size(267, 18)
        Me.chkIndivBodovaHodnota.TabIndex = 327
        Me.chkIndivBodovaHodnota.Tag = "<LS:90#>"
        Me.chkIndivBodovaHodnota.Text = "Individuální bodová hodnota "
        '
        'UltraLabel21
        '
        Appearance1263.ForeColor = System.Drawing.Color.Black
        Appearance1263.TextHAlignAsString = "Right"
        Appearance1263.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance1263.TextVAlignAsString = "Middle"
        Me.UltraLabel21.Appearance = Appearance1263
        Me.UltraLabel21.AutoTranslate = True
        Me.UltraLabel21.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel21.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel21.Location = New System.Drawing.Point(14, 76)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.Size = New System.Drawing.Size(142, 17)
        Me.UltraLabel21.TabIndex = 352
        Me.UltraLabel21.Tag = "<LS:92#>"
        Me.UltraLabel21.Text = "Hodnota při vrácení :"
        '
        'nmBodovaHodnotaDobropis
        '
        Me.nmBodovaHodnotaDobropis.AutoSize = False
        Me.nmBodovaHodnotaDobropis.Location = New System.Drawing.Point(162, 75)
        Me.nmBodovaHodnotaDobropis.MinValue = 0
        Me.nmBodovaHodnotaDobropis.Name = "nmBodovaHodnotaDobropis"
        Me.nmBodovaHodnotaDobropis.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmBodovaHodnotaDobropis.Size = New System.Drawing.Size(61, 20)
        Me.nmBodovaHodnotaDobropis.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmBodovaHodnotaDobropis.TabIndex = 339
        '
        'UltraLabel22
        '
        Me.UltraLabel22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance31.ForeColor = System.Drawing.Color.Black
        Appearance31.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance31.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance31.TextHAlignAsString = "Left"
        Appearance31.TextVAlignAsString = "Middle"
        Me.UltraLabel22.Appearance = Appearance31
        Me.UltraLabel22.AutoTranslate = True
        Me.UltraLabel22.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel22.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel22.Location = New System.Drawing.Point(229, 52)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.Size = New System.Drawing.Size(567, 21)
        Me.UltraLabel22.TabIndex = 353
        Me.UltraLabel22.Tag = "<LS:960#>"
        Me.UltraLabel22.Text = "Body"
        '
        'nmBodovaHodnotaFaktura
        '
        Me.nmBodovaHodnotaFaktura.AutoSize = False
        Me.nmBodovaHodnotaFaktura.Location = New System.Drawing.Point(162, 52)
        Me.nmBodovaHodnotaFaktura.MinValue = 0
        Me.nmBodovaHodnotaFaktura.Name = "nmBodovaHodnotaFaktura"
        Me.nmBodovaHodnotaFaktura.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmBodovaHodnotaFaktura.Size = New System.Drawing.Size(61, 20)
        Me.nmBodovaHodnotaFaktura.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmBodovaHodnotaFaktura.TabIndex = 337
        '
        'UltraTabPageControl13
        '
        Me.UltraTabPageControl13.Controls.Add(Me.Panel13)
        Me.UltraTabPageControl13.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl13.Name = "UltraTabPageControl13"
        Me.UltraTabPageControl13.Size = New System.Drawing.Size(990, 385)
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel13.Controls.Add(Me.FilesDokumenty)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Location = New System.Drawing.Point(0, 0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(990, 385)
        Me.Panel13.TabIndex = 1
        '
        'FilesDokumenty
        '
        Me.FilesDokumenty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FilesDokumenty.IDDokument = -1
        Me.FilesDokumenty.IDTypDokumentu = CType(-1, Core.IO.Files.Enums.AttachDocType)
        Me.FilesDokumenty.Location = New System.Drawing.Point(0, 0)
        Me.FilesDokumenty.Name = "FilesDokumenty"
        Me.FilesDokumenty.Size = New System.Drawing.Size(990, 385)
        Me.FilesDokumenty.TabIndex = 4
        '
        'UltraTabPageControl15
        '
        Me.UltraTabPageControl15.Controls.Add(Me.Panel14)
        Me.UltraTabPageControl15.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl15.Name = "UltraTabPageControl15"
        Me.UltraTabPageControl15.Size = New System.Drawing.Size(990, 385)
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel14.Controls.Add(Me.ILabel1)
        Me.Panel14.Controls.Add(Me.Label1889)
        Me.Panel14.Controls.Add(Me.ILabel6)
        Me.Panel14.Controls.Add(Me.nm_VahaObal)
        Me.Panel14.Controls.Add(Me.ILabel5)
        Me.Panel14.Controls.Add(Me.CboMaterialObal)
        Me.Panel14.Controls.Add(Me.txtZemePuvodu)
        Me.Panel14.Controls.Add(Me.nm_Vaha)
        Me.Panel14.Controls.Add(Me.UltraLabel12889)
        Me.Panel14.Controls.Add(Me.Label7)
        Me.Panel14.Controls.Add(Me.txtCelniSazebnik)
        Me.Panel14.Controls.Add(Me.Label6)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel14.Location = New System.Drawing.Point(0, 0)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(990, 385)
        Me.Panel14.TabIndex = 1
        '
        'ILabel1
        '
        Appearance1261.ForeColor = System.Drawing.Color.Black
        Appearance1261.TextHAlignAsString = "Left"
        Appearance1261.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance1261.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance1261
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel1.ForeColor = System.Drawing.Color.Gray
        Me.ILabel1.Location = New System.Drawing.Point(291, 90)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(48, 19)
        Me.ILabel1.TabIndex = 10064
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Kg"
        '
        'Label1889
        '
        Appearance1360.TextHAlignAsString = "Right"
        Appearance1360.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.Label1889.Appearance = Appearance1360
        Me.Label1889.AutoTranslate = True
        Me.Label1889.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1889.Location = New System.Drawing.Point(10, 14)
        Me.Label1889.Name = "Label1889"
        Me.Label1889.Size = New System.Drawing.Size(168, 18)
        Me.Label1889.TabIndex = 247
        Me.Label1889.Tag = ""
        Me.Label1889.Text = "Váha produktu:"
        '
        'ILabel6
        '
        Appearance66.ForeColor = System.Drawing.Color.Black
        Appearance66.TextHAlignAsString = "Left"
        Appearance66.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance66.TextVAlignAsString = "Middle"
        Me.ILabel6.Appearance = Appearance66
        Me.ILabel6.AutoTranslate = True
        Me.ILabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel6.ForeColor = System.Drawing.Color.Gray
        Me.ILabel6.Location = New System.Drawing.Point(291, 12)
        Me.ILabel6.Name = "ILabel6"
        Me.ILabel6.Size = New System.Drawing.Size(48, 20)
        Me.ILabel6.TabIndex = 10063
        Me.ILabel6.Tag = ""
        Me.ILabel6.Text = "Kg/MJ"
        '
        'nm_VahaObal
        '
        Me.nm_VahaObal.AccessibleName = "Editors"
        Appearance131.BorderColor = System.Drawing.Color.Silver
        Me.nm_VahaObal.Appearance = Appearance131
        Me.nm_VahaObal.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_VahaObal.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nm_VahaObal.FormatString = "#0.0000"
        Me.nm_VahaObal.Location = New System.Drawing.Point(181, 90)
        Me.nm_VahaObal.MaskInput = "nnnn.nnnn"
        Me.nm_VahaObal.Name = "nm_VahaObal"
        Me.nm_VahaObal.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_VahaObal.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_VahaObal.Size = New System.Drawing.Size(106, 19)
        Me.nm_VahaObal.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_VahaObal.TabIndex = 245
        Me.nm_VahaObal.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel5
        '
        Appearance29.ForeColor = System.Drawing.Color.Black
        Appearance29.TextHAlignAsString = "Right"
        Appearance29.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance29.TextVAlignAsString = "Middle"
        Me.ILabel5.Appearance = Appearance29
        Me.ILabel5.AutoTranslate = True
        Me.ILabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel5.ForeColor = System.Drawing.Color.Gray
        Me.ILabel5.Location = New System.Drawing.Point(34, 55)
        Me.ILabel5.Name = "ILabel5"
        Me.ILabel5.Size = New System.Drawing.Size(144, 20)
        Me.ILabel5.TabIndex = 10062
        Me.ILabel5.Tag = ""
        Me.ILabel5.Text = "Země původu:"
        '
        'CboMaterialObal
        '
        Me.CboMaterialObal.AccessibleName = "Editors"
        Appearance49.BorderColor = System.Drawing.Color.Silver
        Me.CboMaterialObal.Appearance = Appearance49
        Me.CboMaterialObal.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboMaterialObal.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboMaterialObal.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboMaterialObal.Location = New System.Drawing.Point(181, 110)
        Me.CboMaterialObal.Name = "CboMaterialObal"
        Me.CboMaterialObal.Size = New System.Drawing.Size(158, 19)
        Me.CboMaterialObal.TabIndex = 244
        Me.CboMaterialObal.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtZemePuvodu
        '
        Me.txtZemePuvodu.AccessibleDescription = "Editors"
        Me.txtZemePuvodu.AccessibleName = "Editors"
        Appearance45.BackColor = System.Drawing.Color.White
        Appearance45.BackColor2 = System.Drawing.Color.White
        Me.txtZemePuvodu.Appearance = Appearance45
        Me.txtZemePuvodu.AutoSize = False
        Me.txtZemePuvodu.AutoTranslate = True
        Me.txtZemePuvodu.BackColor = System.Drawing.Color.White
        Me.txtZemePuvodu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtZemePuvodu.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtZemePuvodu.Location = New System.Drawing.Point(181, 55)
        Me.txtZemePuvodu.MaximumSize = New System.Drawing.Size(470, 0)
        Me.txtZemePuvodu.MaxLength = 15
        Me.txtZemePuvodu.Name = "txtZemePuvodu"
        Appearance30.ForeColor = System.Drawing.Color.Gray
        Me.txtZemePuvodu.NullTextAppearance = Appearance30
        Me.txtZemePuvodu.Size = New System.Drawing.Size(45, 20)
        Me.txtZemePuvodu.TabIndex = 10061
        Me.txtZemePuvodu.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Vaha
        '
        Me.nm_Vaha.AccessibleName = "Editors"
        Appearance89.BorderColor = System.Drawing.Color.Silver
        Me.nm_Vaha.Appearance = Appearance89
        Me.nm_Vaha.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Vaha.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nm_Vaha.FormatString = "#0.0000"
        Me.nm_Vaha.Location = New System.Drawing.Point(181, 13)
        Me.nm_Vaha.MaskInput = "nnnn.nnnn"
        Me.nm_Vaha.Name = "nm_Vaha"
        Me.nm_Vaha.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Vaha.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Vaha.Size = New System.Drawing.Size(106, 19)
        Me.nm_Vaha.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_Vaha.TabIndex = 248
        Me.nm_Vaha.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel12889
        '
        Appearance22.ForeColor = System.Drawing.Color.Black
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance22.TextVAlignAsString = "Middle"
        Me.UltraLabel12889.Appearance = Appearance22
        Me.UltraLabel12889.AutoTranslate = True
        Me.UltraLabel12889.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12889.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel12889.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel12889.Location = New System.Drawing.Point(34, 34)
        Me.UltraLabel12889.Name = "UltraLabel12889"
        Me.UltraLabel12889.Size = New System.Drawing.Size(144, 20)
        Me.UltraLabel12889.TabIndex = 10060
        Me.UltraLabel12889.Tag = ""
        Me.UltraLabel12889.Text = "Celní sazebník:"
        '
        'Label7
        '
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.Label7.Appearance = Appearance15
        Me.Label7.AutoTranslate = True
        Me.Label7.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(10, 91)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(168, 18)
        Me.Label7.TabIndex = 243
        Me.Label7.Tag = "<LS:87#>"
        Me.Label7.Text = "Váha obalu (Kg) :"
        '
        'txtCelniSazebnik
        '
        Me.txtCelniSazebnik.AccessibleDescription = "Editors"
        Me.txtCelniSazebnik.AccessibleName = "Editors"
        Appearance94.BackColor = System.Drawing.Color.White
        Appearance94.BackColor2 = System.Drawing.Color.White
        Me.txtCelniSazebnik.Appearance = Appearance94
        Me.txtCelniSazebnik.AutoSize = False
        Me.txtCelniSazebnik.AutoTranslate = True
        Me.txtCelniSazebnik.BackColor = System.Drawing.Color.White
        Me.txtCelniSazebnik.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtCelniSazebnik.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtCelniSazebnik.Location = New System.Drawing.Point(181, 34)
        Me.txtCelniSazebnik.MaximumSize = New System.Drawing.Size(470, 0)
        Me.txtCelniSazebnik.MaxLength = 15
        Me.txtCelniSazebnik.Name = "txtCelniSazebnik"
        Appearance92.ForeColor = System.Drawing.Color.Gray
        Me.txtCelniSazebnik.NullTextAppearance = Appearance92
        Me.txtCelniSazebnik.Size = New System.Drawing.Size(158, 20)
        Me.txtCelniSazebnik.TabIndex = 10059
        Me.txtCelniSazebnik.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label6
        '
        Appearance74.TextHAlignAsString = "Right"
        Appearance74.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.Label6.Appearance = Appearance74
        Me.Label6.AutoTranslate = True
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(10, 111)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(168, 18)
        Me.Label6.TabIndex = 242
        Me.Label6.Tag = "<LS:88#>"
        Me.Label6.Text = "Materiál obalu :"
        '
        'UltraTabPageControl16
        '
        Me.UltraTabPageControl16.Controls.Add(Me.Panel15)
        Me.UltraTabPageControl16.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl16.Name = "UltraTabPageControl16"
        Me.UltraTabPageControl16.Size = New System.Drawing.Size(990, 385)
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel15.Controls.Add(Me.UltraLabel6)
        Me.Panel15.Controls.Add(Me.UltraLabel2)
        Me.Panel15.Controls.Add(Me.txtPopisTiskCenovky)
        Me.Panel15.Controls.Add(Me.Label13)
        Me.Panel15.Controls.Add(Me.UltraLabel13)
        Me.Panel15.Controls.Add(Me.txtVraceniZbozi)
        Me.Panel15.Controls.Add(Me.chkTisk1ksStitku)
        Me.Panel15.Controls.Add(Me.clr_Radek)
        Me.Panel15.Controls.Add(Me.lblDefaultStitekTiskopis)
        Me.Panel15.Controls.Add(Me.Label3)
        Me.Panel15.Controls.Add(Me.UltraLabel4)
        Me.Panel15.Controls.Add(Me.Label12)
        Me.Panel15.Controls.Add(Me.Label10)
        Me.Panel15.Controls.Add(Me.Label11)
        Me.Panel15.Controls.Add(Me.ChkVyrobniCisla)
        Me.Panel15.Controls.Add(Me.txtKatalog_Strana)
        Me.Panel15.Controls.Add(Me.UltraLabel1)
        Me.Panel15.Controls.Add(Me.cboIDReport)
        Me.Panel15.Controls.Add(Me.UltraLabel3)
        Me.Panel15.Controls.Add(Me.txtKatalog)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel15.Location = New System.Drawing.Point(0, 0)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(990, 385)
        Me.Panel15.TabIndex = 1
        '
        'UltraLabel6
        '
        Me.UltraLabel6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1282.Image = CType(resources.GetObject("Appearance26.Image"), Object)
        Appearance1282.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance1282.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance1282
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Location = New System.Drawing.Point(796, 14)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(149, 19)
        Me.UltraLabel6.TabIndex = 354
        Me.UltraLabel6.Tag = ""
        Me.UltraLabel6.Text = "Zobrazeno všude"
        '
        'UltraLabel2
        '
        Appearance1280.ForeColor = System.Drawing.Color.Black
        Appearance1280.TextHAlignAsString = "Right"
        Appearance1280.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance1280.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance1280
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel2.Location = New System.Drawing.Point(15, 13)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(179, 19)
        Me.UltraLabel2.TabIndex = 352
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Informace k vrácení zboží :"
        '
        'txtPopisTiskCenovky
        '
        Me.txtPopisTiskCenovky.AccessibleDescription = "Editors"
        Me.txtPopisTiskCenovky.AccessibleName = "Editors"
        Me.txtPopisTiskCenovky.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1345.BackColor = System.Drawing.Color.White
        Appearance1345.BackColor2 = System.Drawing.Color.White
        Me.txtPopisTiskCenovky.Appearance = Appearance1345
        Me.txtPopisTiskCenovky.AutoTranslate = True
        Me.txtPopisTiskCenovky.BackColor = System.Drawing.Color.White
        Me.txtPopisTiskCenovky.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtPopisTiskCenovky.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtPopisTiskCenovky.Location = New System.Drawing.Point(200, 37)
        Me.txtPopisTiskCenovky.MaximumSize = New System.Drawing.Size(822, 0)
        Me.txtPopisTiskCenovky.MaxLength = 250
        Me.txtPopisTiskCenovky.Name = "txtPopisTiskCenovky"
        Me.txtPopisTiskCenovky.Size = New System.Drawing.Size(590, 19)
        Me.txtPopisTiskCenovky.TabIndex = 348
        Me.txtPopisTiskCenovky.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label13
        '
        Appearance48.TextHAlignAsString = "Right"
        Appearance48.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.Label13.Appearance = Appearance48
        Me.Label13.AutoTranslate = True
        Me.Label13.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(27, 148)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(167, 14)
        Me.Label13.TabIndex = 333
        Me.Label13.Tag = "<LS:83#>"
        Me.Label13.Text = "Aktuální výchozí tiskopis :"
        '
        'UltraLabel13
        '
        Appearance1359.BackColor = System.Drawing.Color.Transparent
        Appearance1359.ForeColor = System.Drawing.Color.Black
        Appearance1359.TextHAlignAsString = "Right"
        Appearance1359.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance1359.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance1359
        Me.UltraLabel13.AutoTranslate = True
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel13.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel13.Location = New System.Drawing.Point(11, 36)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(183, 19)
        Me.UltraLabel13.TabIndex = 347
        Me.UltraLabel13.Tag = ""
        Me.UltraLabel13.Text = "Doplňující popis pro tisk cenovky :"
        '
        'txtVraceniZbozi
        '
        Me.txtVraceniZbozi.AccessibleDescription = "Editors"
        Me.txtVraceniZbozi.AccessibleName = "Editors"
        Me.txtVraceniZbozi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1364.BackColor = System.Drawing.Color.White
        Appearance1364.BackColor2 = System.Drawing.Color.White
        Me.txtVraceniZbozi.Appearance = Appearance1364
        Me.txtVraceniZbozi.AutoTranslate = True
        Me.txtVraceniZbozi.BackColor = System.Drawing.Color.White
        Me.txtVraceniZbozi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtVraceniZbozi.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtVraceniZbozi.Location = New System.Drawing.Point(200, 15)
        Me.txtVraceniZbozi.MaxLength = 250
        Me.txtVraceniZbozi.Name = "txtVraceniZbozi"
        Me.txtVraceniZbozi.Size = New System.Drawing.Size(590, 19)
        Me.txtVraceniZbozi.TabIndex = 353
        Me.txtVraceniZbozi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkTisk1ksStitku
        '
        Me.chkTisk1ksStitku.AccessibleName = "Editors"
        Appearance1363.TextHAlignAsString = "Left"
        Appearance1363.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chkTisk1ksStitku.Appearance = Appearance1363
        Me.chkTisk1ksStitku.AutoTranslate = True
        Me.chkTisk1ksStitku.BackColor = System.Drawing.Color.Transparent
        Me.chkTisk1ksStitku.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkTisk1ksStitku.Location = New System.Drawing.Point(200, 77)
        Me.chkTisk1ksStitku.Name = "chkTisk1ksStitku"
        Me.chkTisk1ksStitku.Size = New System.Drawing.Size(436, 25)
        Me.chkTisk1ksStitku.TabIndex = 335
        Me.chkTisk1ksStitku.Tag = "<LS:80#>"
        Me.chkTisk1ksStitku.Text = "Tisknout pouze 1 ks štítku (ne podle množství)"
        '
        'clr_Radek
        '
        Me.clr_Radek.AccessibleName = "Editors"
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.clr_Radek.Appearance = Appearance13
        Me.clr_Radek.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.clr_Radek.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.clr_Radek.Color = System.Drawing.Color.White
        Me.clr_Radek.Location = New System.Drawing.Point(200, 222)
        Me.clr_Radek.Name = "clr_Radek"
        Me.clr_Radek.Size = New System.Drawing.Size(86, 19)
        Me.clr_Radek.TabIndex = 32
        Me.clr_Radek.Tag = ""
        Me.clr_Radek.Text = "White"
        Me.clr_Radek.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblDefaultStitekTiskopis
        '
        Me.lblDefaultStitekTiskopis.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.lblDefaultStitekTiskopis.Appearance = Appearance11
        Me.lblDefaultStitekTiskopis.AutoTranslate = True
        Me.lblDefaultStitekTiskopis.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDefaultStitekTiskopis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDefaultStitekTiskopis.Location = New System.Drawing.Point(200, 148)
        Me.lblDefaultStitekTiskopis.Name = "lblDefaultStitekTiskopis"
        Me.lblDefaultStitekTiskopis.Size = New System.Drawing.Size(988, 14)
        Me.lblDefaultStitekTiskopis.TabIndex = 334
        Me.lblDefaultStitekTiskopis.Tag = ""
        Me.lblDefaultStitekTiskopis.Text = "Label14"
        '
        'Label3
        '
        Appearance55.BackColor = System.Drawing.Color.Transparent
        Appearance55.TextHAlignAsString = "Right"
        Appearance55.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance55.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance55
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(27, 222)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(167, 19)
        Me.Label3.TabIndex = 33
        Me.Label3.Tag = "<LS:85#>"
        Me.Label3.Text = "Barva řádku v manageru :"
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance46.ForeColor = System.Drawing.Color.Black
        Appearance46.TextHAlignAsString = "Right"
        Appearance46.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance46.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance46
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel4.Location = New System.Drawing.Point(356, 247)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(52, 17)
        Me.UltraLabel4.TabIndex = 346
        Me.UltraLabel4.Tag = "<LS:68#>"
        Me.UltraLabel4.Text = "Strana :"
        '
        'Label12
        '
        Me.Label12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance37.Image = CType(resources.GetObject("Appearance37.Image"), Object)
        Appearance37.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.Label12.Appearance = Appearance37
        Me.Label12.AutoTranslate = True
        Me.Label12.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(200, 126)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(988, 16)
        Me.Label12.TabIndex = 332
        Me.Label12.Tag = "<LS:82#>"
        Me.Label12.Text = "který je definovám v sekci Globalní Nastavení / Tisk a tiskopisy / Výchozí tiskop" & _
            "isy systému."
        '
        'Label10
        '
        Appearance65.TextHAlignAsString = "Right"
        Appearance65.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.Label10.Appearance = Appearance65
        Me.Label10.AutoTranslate = True
        Me.Label10.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(30, 59)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(167, 19)
        Me.Label10.TabIndex = 329
        Me.Label10.Tag = "<LS:79#>"
        Me.Label10.Text = "Tiskopis skladového štítku :"
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance39.Image = CType(resources.GetObject("Appearance39.Image"), Object)
        Appearance39.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.Label11.Appearance = Appearance39
        Me.Label11.AutoTranslate = True
        Me.Label11.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(200, 104)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(985, 16)
        Me.Label11.TabIndex = 331
        Me.Label11.Tag = "<LS:81#>"
        Me.Label11.Text = "Pokud tiskopis není definován použije se výchozí tiskopis pro tisk skladového šti" & _
            "tku ,"
        '
        'ChkVyrobniCisla
        '
        Me.ChkVyrobniCisla.AccessibleName = "Editors"
        Appearance51.TextHAlignAsString = "Right"
        Appearance51.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ChkVyrobniCisla.Appearance = Appearance51
        Me.ChkVyrobniCisla.AutoTranslate = True
        Me.ChkVyrobniCisla.BackColor = System.Drawing.Color.Transparent
        Me.ChkVyrobniCisla.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkVyrobniCisla.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkVyrobniCisla.Location = New System.Drawing.Point(24, 186)
        Me.ChkVyrobniCisla.Name = "ChkVyrobniCisla"
        Me.ChkVyrobniCisla.Size = New System.Drawing.Size(167, 18)
        Me.ChkVyrobniCisla.TabIndex = 327
        Me.ChkVyrobniCisla.Tag = "<LS:76#>"
        Me.ChkVyrobniCisla.Text = "Evidovat sériová čísla :"
        '
        'txtKatalog_Strana
        '
        Me.txtKatalog_Strana.AccessibleDescription = "Editors"
        Me.txtKatalog_Strana.AccessibleName = "Editors"
        Me.txtKatalog_Strana.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance82.BackColor = System.Drawing.Color.White
        Appearance82.BackColor2 = System.Drawing.Color.White
        Me.txtKatalog_Strana.Appearance = Appearance82
        Me.txtKatalog_Strana.AutoTranslate = True
        Me.txtKatalog_Strana.BackColor = System.Drawing.Color.White
        Me.txtKatalog_Strana.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtKatalog_Strana.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtKatalog_Strana.Location = New System.Drawing.Point(414, 247)
        Me.txtKatalog_Strana.MaximumSize = New System.Drawing.Size(822, 0)
        Me.txtKatalog_Strana.MaxLength = 250
        Me.txtKatalog_Strana.Name = "txtKatalog_Strana"
        Me.txtKatalog_Strana.Size = New System.Drawing.Size(97, 19)
        Me.txtKatalog_Strana.TabIndex = 345
        Me.txtKatalog_Strana.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance56.Image = My.Resources.Resources.Info_16
        Appearance56.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraLabel1.Appearance = Appearance56
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Location = New System.Drawing.Point(200, 188)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(985, 16)
        Me.UltraLabel1.TabIndex = 328
        Me.UltraLabel1.Tag = "<LS:77#>"
        Me.UltraLabel1.Text = "Pro změnu nastavení musí být ve všech skladech nulový stav."
        '
        'cboIDReport
        '
        Me.cboIDReport.AccessibleName = "Editors"
        Me.cboIDReport.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance31204.BorderColor = System.Drawing.Color.Silver
        Me.cboIDReport.ButtonAppearance = Appearance31204
        Me.cboIDReport.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboIDReport.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboIDReport.Location = New System.Drawing.Point(200, 59)
        Me.cboIDReport.Name = "cboIDReport"
        Me.cboIDReport.Size = New System.Drawing.Size(218, 19)
        Me.cboIDReport.TabIndex = 330
        Me.cboIDReport.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance47.ForeColor = System.Drawing.Color.Black
        Appearance47.TextHAlignAsString = "Right"
        Appearance47.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance47.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance47
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel3.Location = New System.Drawing.Point(135, 247)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(96, 17)
        Me.UltraLabel3.TabIndex = 344
        Me.UltraLabel3.Tag = "<LS:66#>"
        Me.UltraLabel3.Text = "Katalog (název) :"
        '
        'txtKatalog
        '
        Me.txtKatalog.AccessibleDescription = "Editors"
        Me.txtKatalog.AccessibleName = "Editors"
        Me.txtKatalog.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance60.BackColor = System.Drawing.Color.White
        Appearance60.BackColor2 = System.Drawing.Color.White
        Me.txtKatalog.Appearance = Appearance60
        Me.txtKatalog.AutoTranslate = True
        Me.txtKatalog.BackColor = System.Drawing.Color.White
        Me.txtKatalog.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtKatalog.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtKatalog.Location = New System.Drawing.Point(235, 247)
        Me.txtKatalog.MaximumSize = New System.Drawing.Size(822, 0)
        Me.txtKatalog.MaxLength = 250
        Me.txtKatalog.Name = "txtKatalog"
        Me.txtKatalog.Size = New System.Drawing.Size(121, 19)
        Me.txtKatalog.TabIndex = 343
        Me.txtKatalog.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.LockToolbars = True
        Me.UltraToolbarsManager1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance279.Image = My.Resources.Resources.Zastupce
        ButtonTool19.SharedPropsInternal.AppearancesSmall.Appearance = Appearance279
        ButtonTool19.SharedPropsInternal.Caption = "Karta produktu (skupina)"
        ButtonTool19.SharedPropsInternal.Tag = "<LS:896#>"
        Appearance804.Image = My.Resources.Resources.Zastupce
        PopupMenuTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance804
        PopupMenuTool6.SharedPropsInternal.Caption = "Vazby"
        PopupMenuTool6.SharedPropsInternal.Tag = "<LS:897#>"
        ButtonTool97.InstanceProps.IsFirstInGroup = True
        PopupMenuTool6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool95, ButtonTool97, ButtonTool96})
        Appearance805.Image = My.Resources.Resources.Zastupce
        ButtonTool18.SharedPropsInternal.AppearancesSmall.Appearance = Appearance805
        ButtonTool18.SharedPropsInternal.Caption = "Skladová karta (aktuální sklad)"
        ButtonTool18.SharedPropsInternal.Tag = "<LS:898#>"
        Appearance806.Image = My.Resources.Resources.Zastupce
        ButtonTool20.SharedPropsInternal.AppearancesSmall.Appearance = Appearance806
        ButtonTool20.SharedPropsInternal.Caption = "Skladová karta (skupina) (aktuální sklad)"
        ButtonTool20.SharedPropsInternal.Tag = "<LS:899#>"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool19, PopupMenuTool6, ButtonTool18, ButtonTool20})
        '
        'Label8445
        '
        Appearance278.BackColor = System.Drawing.Color.Transparent
        Appearance278.ForeColor = System.Drawing.Color.Black
        Appearance278.TextHAlignAsString = "Right"
        Appearance278.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance278.TextVAlignAsString = "Middle"
        Me.Label8445.Appearance = Appearance278
        Me.Label8445.AutoTranslate = True
        Me.Label8445.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label8445.Location = New System.Drawing.Point(7, 113)
        Me.Label8445.Name = "Label8445"
        Me.Label8445.Size = New System.Drawing.Size(150, 20)
        Me.Label8445.TabIndex = 321
        Me.Label8445.Tag = ""
        Me.Label8445.Text = "Čárový kód"
        Me.Label8445.Visible = False
        '
        'UltraTabPageControl14
        '
        Me.UltraTabPageControl14.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl14.Name = "UltraTabPageControl14"
        Me.UltraTabPageControl14.Size = New System.Drawing.Size(664, 373)
        '
        'BtnOK
        '
        Me.BtnOK.AccessibleName = "Editors"
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(841, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 276
        Me.BtnOK.Tag = "<LS:97#>"
        Me.BtnOK.Text = "Uložit"
        Me.BtnOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(919, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 275
        Me.BtnStorno.Tag = "<LS:98#>"
        Me.BtnStorno.Text = "Zavřít"
        Me.BtnStorno.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'BtnPrint
        '
        Me.BtnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPrint.AutoTranslate = True
        Me.BtnPrint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnPrint.Location = New System.Drawing.Point(763, 10)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.ShowOutline = False
        Me.BtnPrint.Size = New System.Drawing.Size(72, 25)
        Me.BtnPrint.TabIndex = 320
        Me.BtnPrint.Tag = "<LS:96#>"
        Me.BtnPrint.Text = "Tisk"
        Me.BtnPrint.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'Karta_Podproduktu_Fill_Panel
        '
        Me.Karta_Podproduktu_Fill_Panel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Karta_Podproduktu_Fill_Panel.Controls.Add(Me.ITabControlBase1)
        Me.Karta_Podproduktu_Fill_Panel.Controls.Add(Me.Panel4)
        Me.Karta_Podproduktu_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Karta_Podproduktu_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Karta_Podproduktu_Fill_Panel.Location = New System.Drawing.Point(0, 65)
        Me.Karta_Podproduktu_Fill_Panel.Name = "Karta_Podproduktu_Fill_Panel"
        Me.Karta_Podproduktu_Fill_Panel.Padding = New System.Windows.Forms.Padding(5, 0, 5, 5)
        Me.Karta_Podproduktu_Fill_Panel.Size = New System.Drawing.Size(1002, 582)
        Me.Karta_Podproduktu_Fill_Panel.TabIndex = 0
        '
        'ITabControlBase1
        '
        Appearance273.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance273.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance273.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance273.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance273.BorderColor = System.Drawing.Color.Transparent
        Appearance273.FontData.BoldAsString = "False"
        Me.ITabControlBase1.ActiveTabAppearance = Appearance273
        Appearance38.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance38.BorderColor = System.Drawing.Color.Transparent
        Appearance38.BorderColor2 = System.Drawing.Color.Transparent
        Appearance38.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance38.FontData.SizeInPoints = 10.0!
        Appearance38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.ITabControlBase1.Appearance = Appearance38
        Me.ITabControlBase1.AutoTranslate = True
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance40.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance40.BorderColor2 = System.Drawing.Color.Transparent
        Me.ITabControlBase1.ClientAreaAppearance = Appearance40
        Me.ITabControlBase1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.ITabControlBase1.Controls.Add(Me.UltraTabPageControl2)
        Me.ITabControlBase1.Controls.Add(Me.UltraTabPageControl3)
        Me.ITabControlBase1.Controls.Add(Me.UltraTabPageControl4)
        Me.ITabControlBase1.Controls.Add(Me.UltraTabPageControl8)
        Me.ITabControlBase1.Controls.Add(Me.UltraTabPageControl13)
        Me.ITabControlBase1.Controls.Add(Me.UltraTabPageControl15)
        Me.ITabControlBase1.Controls.Add(Me.UltraTabPageControl16)
        Me.ITabControlBase1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ITabControlBase1.Location = New System.Drawing.Point(5, 152)
        Me.ITabControlBase1.Name = "ITabControlBase1"
        Appearance96.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance96.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance96.ForeColor = System.Drawing.Color.White
        Me.ITabControlBase1.SelectedTabAppearance = Appearance96
        Me.ITabControlBase1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.ITabControlBase1.Size = New System.Drawing.Size(992, 425)
        Me.ITabControlBase1.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.ITabControlBase1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Excel
        Appearance100.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance100.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.ITabControlBase1.TabHeaderAreaAppearance = Appearance100
        Me.ITabControlBase1.TabIndex = 354
        Me.ITabControlBase1.TabPadding = New System.Drawing.Size(4, 4)
        Me.ITabControlBase1.TabPageMargins.Bottom = 0
        Me.ITabControlBase1.TabPageMargins.Left = 0
        Me.ITabControlBase1.TabPageMargins.Right = 0
        Me.ITabControlBase1.TabPageMargins.Top = 5
        UltraTab12.Key = "Prices"
        UltraTab12.TabPage = Me.UltraTabPageControl2
        UltraTab12.Text = "Ceny produktu"
        UltraTab2.Key = "Images"
        UltraTab2.TabPage = Me.UltraTabPageControl3
        UltraTab2.Text = "Obrázky"
        UltraTab3.Key = "Surcharges"
        UltraTab3.TabPage = Me.UltraTabPageControl4
        UltraTab3.Text = "Příplatky"
        UltraTab8.Key = "Bonussystem"
        UltraTab8.TabPage = Me.UltraTabPageControl8
        UltraTab8.Text = "Bonusový systém"
        UltraTab13.Key = "Documents"
        UltraTab13.TabPage = Me.UltraTabPageControl13
        UltraTab13.Text = "Dokumenty"
        UltraTab15.Key = "Accounting"
        UltraTab15.TabPage = Me.UltraTabPageControl15
        UltraTab15.Text = "Účetnictvní & výkazy"
        UltraTab11.Key = "Settings"
        UltraTab11.TabPage = Me.UltraTabPageControl16
        UltraTab11.Text = "Nastavení"
        Me.ITabControlBase1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab12, UltraTab2, UltraTab3, UltraTab8, UltraTab13, _
        UltraTab15, UltraTab11})
        Me.ITabControlBase1.UseAppStyling = False
        Me.ITabControlBase1.UseMnemonics = Infragistics.Win.DefaultableBoolean.[False]
        Me.ITabControlBase1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.ITabControlBase1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(990, 392)
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.DTVyprodej)
        Me.Panel4.Controls.Add(Me.chkVyprodej)
        Me.Panel4.Controls.Add(Me.ILabel2)
        Me.Panel4.Controls.Add(Me.lblVyrobce)
        Me.Panel4.Controls.Add(Me.ILabel256456)
        Me.Panel4.Controls.Add(Me.Panel17)
        Me.Panel4.Controls.Add(Me.btnManageSupplier)
        Me.Panel4.Controls.Add(Me.btnOpenGroupCard)
        Me.Panel4.Controls.Add(Me.chkZkratkaDodav)
        Me.Panel4.Controls.Add(Me.CtlBarCode1)
        Me.Panel4.Controls.Add(Me.txtZkratkaDodavateleProEshop)
        Me.Panel4.Controls.Add(Me.UltraLabel8)
        Me.Panel4.Controls.Add(Me.lblDodavatel)
        Me.Panel4.Controls.Add(Me.Label8445)
        Me.Panel4.Controls.Add(Me.lblKodProduktu)
        Me.Panel4.Controls.Add(Me.lblKodSkupiny)
        Me.Panel4.Controls.Add(Me.TxtPopis)
        Me.Panel4.Controls.Add(Me.lblNazev)
        Me.Panel4.Controls.Add(Me.UltraLabel11)
        Me.Panel4.Controls.Add(Me.UltraLabel56546)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(5, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(992, 152)
        Me.Panel4.TabIndex = 353
        '
        'DTVyprodej
        '
        Me.DTVyprodej.DateTime = New Date(2014, 10, 24, 0, 0, 0, 0)
        Me.DTVyprodej.Location = New System.Drawing.Point(463, 112)
        Me.DTVyprodej.Name = "DTVyprodej"
        Me.DTVyprodej.Size = New System.Drawing.Size(90, 21)
        Me.DTVyprodej.TabIndex = 363
        Me.DTVyprodej.Value = New Date(2014, 10, 24, 0, 0, 0, 0)
        '
        'chkVyprodej
        '
        Me.chkVyprodej.AccessibleName = "Editors"
        Appearance1346.TextHAlignAsString = "Right"
        Appearance1346.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance1346.TextVAlignAsString = "Middle"
        Me.chkVyprodej.Appearance = Appearance1346
        Me.chkVyprodej.AutoTranslate = True
        Me.chkVyprodej.BackColor = System.Drawing.Color.Transparent
        Me.chkVyprodej.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkVyprodej.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVyprodej.Location = New System.Drawing.Point(351, 113)
        Me.chkVyprodej.Name = "chkVyprodej"
        Me.chkVyprodej.Size = New System.Drawing.Size(110, 20)
        Me.chkVyprodej.TabIndex = 362
        Me.chkVyprodej.Tag = ""
        Me.chkVyprodej.Text = "Výprodej od"
        '
        'ILabel2
        '
        Appearance1362.BackColor = System.Drawing.Color.Transparent
        Appearance1362.ForeColor = System.Drawing.Color.Black
        Appearance1362.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance1362.TextHAlignAsString = "Right"
        Appearance1362.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance1362.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance1362
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel2.ForeColor = System.Drawing.Color.Gray
        Me.ILabel2.Location = New System.Drawing.Point(9, 36)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(148, 22)
        Me.ILabel2.TabIndex = 357
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Výrobce"
        '
        'lblVyrobce
        '
        Appearance1353.BackColor = System.Drawing.Color.Transparent
        Appearance1353.BorderColor = System.Drawing.Color.Silver
        Appearance1353.FontData.BoldAsString = "True"
        Appearance1353.FontData.SizeInPoints = 10.0!
        Appearance1353.ForeColor = System.Drawing.Color.Black
        Appearance1353.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance1353.TextHAlignAsString = "Left"
        Appearance1353.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance1353.TextVAlignAsString = "Middle"
        Me.lblVyrobce.Appearance = Appearance1353
        Me.lblVyrobce.AutoTranslate = False
        Me.lblVyrobce.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblVyrobce.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.lblVyrobce.ForeColor = System.Drawing.Color.Gray
        Me.lblVyrobce.Location = New System.Drawing.Point(161, 36)
        Me.lblVyrobce.Name = "lblVyrobce"
        Me.lblVyrobce.Size = New System.Drawing.Size(158, 22)
        Me.lblVyrobce.TabIndex = 356
        Me.lblVyrobce.Text = "000000"
        '
        'ILabel256456
        '
        Appearance1361.BackColor = System.Drawing.Color.Transparent
        Appearance1361.ForeColor = System.Drawing.Color.Black
        Appearance1361.TextHAlignAsString = "Right"
        Appearance1361.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance1361.TextVAlignAsString = "Middle"
        Me.ILabel256456.Appearance = Appearance1361
        Me.ILabel256456.AutoTranslate = True
        Me.ILabel256456.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel256456.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel256456.ForeColor = System.Drawing.Color.Gray
        Me.ILabel256456.Location = New System.Drawing.Point(9, 61)
        Me.ILabel256456.Name = "ILabel256456"
        Me.ILabel256456.Size = New System.Drawing.Size(148, 22)
        Me.ILabel256456.TabIndex = 355
        Me.ILabel256456.Tag = ""
        Me.ILabel256456.Text = "Název"
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.LightGray
        Me.Panel17.Location = New System.Drawing.Point(450, 10)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(1, 48)
        Me.Panel17.TabIndex = 354
        '
        'btnManageSupplier
        '
        Appearance1344.BackColor = System.Drawing.Color.LightGray
        Appearance1344.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance1344.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance1344.BackGradientStyle = Infragistics.Win.GradientStyle.Linear
        Appearance1344.BorderColor = System.Drawing.Color.DarkGray
        Appearance1344.FontData.BoldAsString = "False"
        Appearance1344.Image = My.Resources.Resources.link_16
        Appearance1344.TextHAlignAsString = "Center"
        Appearance1344.TextVAlignAsString = "Middle"
        Me.btnManageSupplier.Appearance = Appearance1344
        Me.btnManageSupplier.AutoTranslate = True
        Me.btnManageSupplier.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnManageSupplier.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnManageSupplier.Checked = False
        Appearance1328.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance1328.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance1328.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1328.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance1328.ForeColor = System.Drawing.Color.White
        Me.btnManageSupplier.HotTrackAppearance = Appearance1328
        Me.btnManageSupplier.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnManageSupplier.Location = New System.Drawing.Point(819, 28)
        Me.btnManageSupplier.Name = "btnManageSupplier"
        Me.btnManageSupplier.Size = New System.Drawing.Size(157, 30)
        Me.btnManageSupplier.TabIndex = 353
        Me.btnManageSupplier.Text = "Spravovat dodavatele"
        Me.btnManageSupplier.UseAppStyling = False
        Me.btnManageSupplier.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnManageSupplier.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnOpenGroupCard
        '
        Appearance1326.BackColor = System.Drawing.Color.LightGray
        Appearance1326.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance1326.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance1326.BackGradientStyle = Infragistics.Win.GradientStyle.Linear
        Appearance1326.BorderColor = System.Drawing.Color.DarkGray
        Appearance1326.FontData.BoldAsString = "False"
        Appearance1326.Image = My.Resources.Resources.link_16
        Appearance1326.TextHAlignAsString = "Center"
        Appearance1326.TextVAlignAsString = "Middle"
        Me.btnOpenGroupCard.Appearance = Appearance1326
        Me.btnOpenGroupCard.AutoTranslate = True
        Me.btnOpenGroupCard.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnOpenGroupCard.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnOpenGroupCard.Checked = False
        Appearance1277.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance1277.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance1277.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1277.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance1277.ForeColor = System.Drawing.Color.White
        Me.btnOpenGroupCard.HotTrackAppearance = Appearance1277
        Me.btnOpenGroupCard.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnOpenGroupCard.Location = New System.Drawing.Point(328, 28)
        Me.btnOpenGroupCard.Name = "btnOpenGroupCard"
        Me.btnOpenGroupCard.Size = New System.Drawing.Size(109, 30)
        Me.btnOpenGroupCard.TabIndex = 352
        Me.btnOpenGroupCard.Text = "Otevřít kartu"
        Me.btnOpenGroupCard.UseAppStyling = False
        Me.btnOpenGroupCard.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnOpenGroupCard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkZkratkaDodav
        '
        Me.chkZkratkaDodav.AccessibleName = "Editors"
        Me.chkZkratkaDodav.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1365.BackColor = System.Drawing.Color.Transparent
        Appearance1365.TextHAlignAsString = "Right"
        Appearance1365.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chkZkratkaDodav.Appearance = Appearance1365
        Me.chkZkratkaDodav.AutoTranslate = True
        Me.chkZkratkaDodav.BackColor = System.Drawing.Color.Transparent
        Me.chkZkratkaDodav.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkZkratkaDodav.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkZkratkaDodav.Location = New System.Drawing.Point(595, 112)
        Me.chkZkratkaDodav.Name = "chkZkratkaDodav"
        Me.chkZkratkaDodav.Size = New System.Drawing.Size(241, 23)
        Me.chkZkratkaDodav.TabIndex = 350
        Me.chkZkratkaDodav.Tag = ""
        Me.chkZkratkaDodav.Text = "Zkratka (výrobce) pro eshop"
        '
        'CtlBarCode1
        '
        Me.CtlBarCode1.AccessibleName = "Editors"
        Me.CtlBarCode1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CtlBarCode1.BarCode = ""
        Me.CtlBarCode1.Location = New System.Drawing.Point(161, 113)
        Me.CtlBarCode1.Name = "CtlBarCode1"
        Me.CtlBarCode1.Size = New System.Drawing.Size(185, 20)
        Me.CtlBarCode1.TabIndex = 329
        Me.CtlBarCode1.Visible = False
        '
        'txtZkratkaDodavateleProEshop
        '
        Me.txtZkratkaDodavateleProEshop.AccessibleDescription = "Editors"
        Me.txtZkratkaDodavateleProEshop.AccessibleName = "Editors"
        Me.txtZkratkaDodavateleProEshop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1366.BackColor = System.Drawing.Color.White
        Appearance1366.BackColor2 = System.Drawing.Color.White
        Appearance1366.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtZkratkaDodavateleProEshop.Appearance = Appearance1366
        Me.txtZkratkaDodavateleProEshop.AutoSize = False
        Me.txtZkratkaDodavateleProEshop.AutoTranslate = True
        Me.txtZkratkaDodavateleProEshop.BackColor = System.Drawing.Color.White
        Me.txtZkratkaDodavateleProEshop.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtZkratkaDodavateleProEshop.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtZkratkaDodavateleProEshop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZkratkaDodavateleProEshop.Location = New System.Drawing.Point(842, 113)
        Me.txtZkratkaDodavateleProEshop.MaximumSize = New System.Drawing.Size(822, 0)
        Me.txtZkratkaDodavateleProEshop.MaxLength = 15
        Me.txtZkratkaDodavateleProEshop.Name = "txtZkratkaDodavateleProEshop"
        Me.txtZkratkaDodavateleProEshop.NullText = "Test vyrobce"
        Me.txtZkratkaDodavateleProEshop.Size = New System.Drawing.Size(134, 21)
        Me.txtZkratkaDodavateleProEshop.TabIndex = 349
        Me.txtZkratkaDodavateleProEshop.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel8
        '
        Appearance1347.BackColor = System.Drawing.Color.Transparent
        Appearance1347.ForeColor = System.Drawing.Color.Black
        Appearance1347.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance1347.TextHAlignAsString = "Right"
        Appearance1347.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance1347.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance1347
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(448, 10)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(94, 22)
        Me.UltraLabel8.TabIndex = 338
        Me.UltraLabel8.Tag = ""
        Me.UltraLabel8.Text = "Číslo produktu"
        '
        'lblDodavatel
        '
        Me.lblDodavatel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1348.BackColor = System.Drawing.Color.Transparent
        Appearance1348.FontData.BoldAsString = "True"
        Appearance1348.FontData.SizeInPoints = 10.0!
        Appearance1348.ForeColor = System.Drawing.Color.DimGray
        Appearance1348.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance1348.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance1348.TextHAlignAsString = "Left"
        Appearance1348.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance1348.TextVAlignAsString = "Middle"
        Me.lblDodavatel.Appearance = Appearance1348
        Me.lblDodavatel.AutoTranslate = False
        Me.lblDodavatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDodavatel.ForeColor = System.Drawing.Color.Gray
        Me.lblDodavatel.Location = New System.Drawing.Point(547, 36)
        Me.lblDodavatel.Name = "lblDodavatel"
        Me.lblDodavatel.Size = New System.Drawing.Size(266, 22)
        Me.lblDodavatel.TabIndex = 162
        Me.lblDodavatel.Tag = ""
        Me.lblDodavatel.Text = "Ukázkový dodavatel"
        '
        'lblKodProduktu
        '
        Appearance1349.BackColor = System.Drawing.Color.Transparent
        Appearance1349.BorderColor = System.Drawing.Color.Silver
        Appearance1349.FontData.BoldAsString = "True"
        Appearance1349.FontData.SizeInPoints = 10.0!
        Appearance1349.ForeColor = System.Drawing.Color.Black
        Appearance1349.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance1349.TextHAlignAsString = "Left"
        Appearance1349.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance1349.TextVAlignAsString = "Middle"
        Me.lblKodProduktu.Appearance = Appearance1349
        Me.lblKodProduktu.AutoTranslate = False
        Me.lblKodProduktu.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKodProduktu.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.lblKodProduktu.ForeColor = System.Drawing.Color.Gray
        Me.lblKodProduktu.Location = New System.Drawing.Point(547, 10)
        Me.lblKodProduktu.Name = "lblKodProduktu"
        Me.lblKodProduktu.Size = New System.Drawing.Size(226, 22)
        Me.lblKodProduktu.TabIndex = 333
        Me.lblKodProduktu.Text = "A000000000"
        '
        'lblKodSkupiny
        '
        Appearance1350.BackColor = System.Drawing.Color.Transparent
        Appearance1350.BorderColor = System.Drawing.Color.Silver
        Appearance1350.FontData.BoldAsString = "True"
        Appearance1350.FontData.SizeInPoints = 10.0!
        Appearance1350.ForeColor = System.Drawing.Color.Black
        Appearance1350.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance1350.TextHAlignAsString = "Left"
        Appearance1350.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance1350.TextVAlignAsString = "Middle"
        Me.lblKodSkupiny.Appearance = Appearance1350
        Me.lblKodSkupiny.AutoTranslate = False
        Me.lblKodSkupiny.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKodSkupiny.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.lblKodSkupiny.ForeColor = System.Drawing.Color.Gray
        Me.lblKodSkupiny.Location = New System.Drawing.Point(161, 11)
        Me.lblKodSkupiny.Name = "lblKodSkupiny"
        Me.lblKodSkupiny.Size = New System.Drawing.Size(161, 22)
        Me.lblKodSkupiny.TabIndex = 339
        Me.lblKodSkupiny.Text = "000000"
        '
        'TxtPopis
        '
        Me.TxtPopis.AccessibleDescription = "Editors"
        Me.TxtPopis.AccessibleName = "Editors"
        Me.TxtPopis.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1351.BackColor = System.Drawing.Color.White
        Appearance1351.BackColor2 = System.Drawing.Color.White
        Me.TxtPopis.Appearance = Appearance1351
        Me.TxtPopis.AutoTranslate = True
        Me.TxtPopis.BackColor = System.Drawing.Color.White
        Me.TxtPopis.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPopis.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtPopis.Location = New System.Drawing.Point(161, 91)
        Me.TxtPopis.MaximumSize = New System.Drawing.Size(822, 0)
        Me.TxtPopis.MaxLength = 250
        Me.TxtPopis.Name = "TxtPopis"
        Me.TxtPopis.Size = New System.Drawing.Size(815, 19)
        Me.TxtPopis.TabIndex = 342
        Me.TxtPopis.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblNazev
        '
        Me.lblNazev.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1352.BackColor = System.Drawing.Color.Transparent
        Appearance1352.BorderColor = System.Drawing.Color.Silver
        Appearance1352.ForeColor = System.Drawing.Color.Black
        Appearance1352.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance1352.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance1352.TextHAlignAsString = "Left"
        Appearance1352.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance1352.TextVAlignAsString = "Middle"
        Me.lblNazev.Appearance = Appearance1352
        Me.lblNazev.AutoTranslate = False
        Me.lblNazev.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblNazev.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.lblNazev.ForeColor = System.Drawing.Color.Gray
        Me.lblNazev.Location = New System.Drawing.Point(161, 61)
        Me.lblNazev.Name = "lblNazev"
        Me.lblNazev.Size = New System.Drawing.Size(815, 22)
        Me.lblNazev.TabIndex = 341
        Me.lblNazev.Text = "Název :"
        '
        'UltraLabel11
        '
        Appearance1354.BackColor = System.Drawing.Color.Transparent
        Appearance1354.ForeColor = System.Drawing.Color.Black
        Appearance1354.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance1354.TextHAlignAsString = "Right"
        Appearance1354.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance1354.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance1354
        Me.UltraLabel11.AutoTranslate = True
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel11.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel11.Location = New System.Drawing.Point(9, 11)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(148, 22)
        Me.UltraLabel11.TabIndex = 340
        Me.UltraLabel11.Tag = ""
        Me.UltraLabel11.Text = "Katalogové číslo"
        '
        'UltraLabel56546
        '
        Appearance1355.BackColor = System.Drawing.Color.Transparent
        Appearance1355.ForeColor = System.Drawing.Color.Black
        Appearance1355.TextHAlignAsString = "Right"
        Appearance1355.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance1355.TextVAlignAsString = "Middle"
        Me.UltraLabel56546.Appearance = Appearance1355
        Me.UltraLabel56546.AutoTranslate = True
        Me.UltraLabel56546.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel56546.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel56546.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel56546.Location = New System.Drawing.Point(7, 91)
        Me.UltraLabel56546.Name = "UltraLabel56546"
        Me.UltraLabel56546.Size = New System.Drawing.Size(150, 19)
        Me.UltraLabel56546.TabIndex = 336
        Me.UltraLabel56546.Tag = ""
        Me.UltraLabel56546.Text = "Interní poznámka"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.btnArchivace)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.UltraDropDownButton1)
        Me.Panel6.Controls.Add(Me.BtnPrint)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 647)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1002, 44)
        Me.Panel6.TabIndex = 427
        '
        'btnArchivace
        '
        Me.btnArchivace.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1356.TextTrimming = Infragistics.Win.TextTrimming.WordEllipsis
        Me.btnArchivace.Appearance = Appearance1356
        Me.btnArchivace.AutoTranslate = True
        Me.btnArchivace.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnArchivace.Location = New System.Drawing.Point(666, 10)
        Me.btnArchivace.Name = "btnArchivace"
        Me.btnArchivace.ShowOutline = False
        Me.btnArchivace.Size = New System.Drawing.Size(91, 25)
        Me.btnArchivace.TabIndex = 348
        Me.btnArchivace.Tag = "<LS:95#>"
        Me.btnArchivace.Text = "Archivace"
        '
        'UltraLabel7
        '
        Appearance1357.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1357.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1357.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraLabel7.Appearance = Appearance1357
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(1002, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraDropDownButton1
        '
        Me.UltraDropDownButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1358.Image = My.Resources.Resources.Zastupce
        Appearance1358.TextTrimming = Infragistics.Win.TextTrimming.WordEllipsis
        Me.UltraDropDownButton1.Appearance = Appearance1358
        Me.UltraDropDownButton1.AutoTranslate = True
        Me.UltraDropDownButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.UltraDropDownButton1.Location = New System.Drawing.Point(548, 10)
        Me.UltraDropDownButton1.Name = "UltraDropDownButton1"
        Me.UltraDropDownButton1.PopupItemKey = "mn_Vazby"
        Me.UltraDropDownButton1.PopupItemProvider = Me.UltraToolbarsManager1
        Me.UltraDropDownButton1.Size = New System.Drawing.Size(112, 25)
        Me.UltraDropDownButton1.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonAttached
        Me.UltraDropDownButton1.TabIndex = 336
        Me.UltraDropDownButton1.Tag = "<LS:94#>"
        Me.UltraDropDownButton1.Text = "Vazby"
        Me.UltraDropDownButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(470, 389)
        '
        'UltraTabPageControl12
        '
        Me.UltraTabPageControl12.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl12.Name = "UltraTabPageControl12"
        Me.UltraTabPageControl12.Size = New System.Drawing.Size(470, 389)
        '
        'UltraTabPageControl17
        '
        Me.UltraTabPageControl17.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl17.Name = "UltraTabPageControl17"
        Me.UltraTabPageControl17.Size = New System.Drawing.Size(646, 369)
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(470, 389)
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = #6/13/2016#
        Me.ICaptionEditForm1.DateTo = #6/13/2016#
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.None
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Zaznam_24
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(1002, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Mount
        Me.ICaptionEditForm1.TabIndex = 432
        Me.ICaptionEditForm1.Text = "Karta produktu"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 35)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(1002, 30)
        Me.IxlezaInfoPanel1.TabIndex = 433
        Me.IxlezaInfoPanel1.Visible = False
        '
        'Karta_Produktu
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoTranslate = False
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(1002, 691)
        Me.Controls.Add(Me.Karta_Podproduktu_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Karta_Produktu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Karta produktu"
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.txtPriplatek3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmPriplatek1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPriplatek1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPriplatek2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPriplatek2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPriplatek3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPriplatek1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmPriplatek2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmPriplatek3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        CType(Me.chkIndivBodovaHodnota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmBodovaHodnotaDobropis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmBodovaHodnotaFaktura, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl13.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.UltraTabPageControl15.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        CType(Me.nm_VahaObal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMaterialObal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZemePuvodu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Vaha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCelniSazebnik, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl16.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        CType(Me.txtPopisTiskCenovky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVraceniZbozi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTisk1ksStitku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clr_Radek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkVyrobniCisla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKatalog_Strana, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboIDReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKatalog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Karta_Podproduktu_Fill_Panel.ResumeLayout(False)
        CType(Me.ITabControlBase1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ITabControlBase1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.DTVyprodej, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVyprodej, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkZkratkaDodav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZkratkaDodavateleProEshop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPopis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
