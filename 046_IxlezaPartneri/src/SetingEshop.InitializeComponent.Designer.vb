Partial Public Class SetingEshop
    Inherits Ixleza.Controls.IForm

    'Poznámka: Následující procedura je vyžadována pro Návrhář Windows Form
    'Pro změnu postupu je možné použít Návrhář Windows Form.  
    'Neprovádějte v editoru kódu žádné změny.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewItem1 As Infragistics.Win.UltraWinListView.UltraListViewItem = New Infragistics.Win.UltraWinListView.UltraListViewItem("Sídlo firmy", New Infragistics.Win.UltraWinListView.UltraListViewSubItem() {New Infragistics.Win.UltraWinListView.UltraListViewSubItem("000 00 Město", Nothing), New Infragistics.Win.UltraWinListView.UltraListViewSubItem("Ukázková 1", Nothing)}, Nothing)
        Dim UltraListViewItem2 As Infragistics.Win.UltraWinListView.UltraListViewItem = New Infragistics.Win.UltraWinListView.UltraListViewItem("Provozovna havířo", New Infragistics.Win.UltraWinListView.UltraListViewSubItem() {New Infragistics.Win.UltraWinListView.UltraListViewSubItem("ggg", Nothing), New Infragistics.Win.UltraWinListView.UltraListViewSubItem("fff", Nothing)}, Nothing)
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Mesto")
        Dim UltraListViewSubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Ulice")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SetingEshop))
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ITextEditor1 = New Ixleza.Controls.ITextEditor
        Me.btnGenerateLogin = New Ixleza.Controls.IFormButton
        Me.chkFakturyNaEmail = New Ixleza.Controls.IStandardCheckBox
        Me.chkNaklListyNaEmail = New Ixleza.Controls.IStandardCheckBox
        Me.chkLockDayDiscount = New Ixleza.Controls.IStandardCheckBox
        Me.cboFakturyNaEmail = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkEshopUcetAktivni = New Ixleza.Controls.IStandardCheckBox
        Me.cboNaklListyNaEmail = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label6 = New Ixleza.Controls.ILabel
        Me.UltraLabel11 = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.TxtEmail = New Ixleza.Controls.ITextEditor
        Me.txtPoznamka = New Ixleza.Controls.ITextEditor
        Me.cboSklad = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ChkOrderZbozi = New Ixleza.Controls.IStandardCheckBox
        Me.ChkZasilatPotvrzeni = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.cboStredisko = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.TxtEshopHeslo2 = New Ixleza.Controls.ITextEditor
        Me.TxtEshopHeslo = New Ixleza.Controls.ITextEditor
        Me.Label13 = New Ixleza.Controls.ILabel
        Me.TxtEshop_Jmeno = New Ixleza.Controls.ITextEditor
        Me.Label11 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ILabel8 = New Ixleza.Controls.ILabel
        Me.ILabel7 = New Ixleza.Controls.ILabel
        Me.ILabel6 = New Ixleza.Controls.ILabel
        Me.cboAdvanced_Mechanic = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ILabel5 = New Ixleza.Controls.ILabel
        Me.cboAdvanced_TecRMI = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ILabel4 = New Ixleza.Controls.ILabel
        Me.cboAdvanced_Laximo = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ILabel3 = New Ixleza.Controls.ILabel
        Me.cboAdvanced_Subshop = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.chkChildRegistration = New Ixleza.Controls.IStandardCheckBox
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.cboZpetneListy = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel12 = New Ixleza.Controls.ILabel
        Me.UltraLabel23 = New Ixleza.Controls.ILabel
        Me.UltraLabel25 = New Ixleza.Controls.ILabel
        Me.UltraLabel16 = New Ixleza.Controls.ILabel
        Me.cboViewInvoices = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboViewMechanicalItemsDetail = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel24 = New Ixleza.Controls.ILabel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.cboViewSellInfo = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CboViewSleva = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel14 = New Ixleza.Controls.ILabel
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.UltraLabel21 = New Ixleza.Controls.ILabel
        Me.UltraLabel15 = New Ixleza.Controls.ILabel
        Me.cboViewOrders = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboZpusobZobrazeniStavuSkladu = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel22 = New Ixleza.Controls.ILabel
        Me.UltraLabel13 = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.cboViewBonusInfo = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel9 = New Ixleza.Controls.ILabel
        Me.UltraLabel17 = New Ixleza.Controls.ILabel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.chkAllowImportOrders = New Ixleza.Controls.IStandardCheckBox
        Me.chkAllowExportDeliveryNotes = New Ixleza.Controls.IStandardCheckBox
        Me.chkAllowExportInvoices = New Ixleza.Controls.IStandardCheckBox
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.chkViewGroupNumbers = New Ixleza.Controls.IStandardCheckBox
        Me.pnAdminMode = New Infragistics.Win.Misc.UltraPanel
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.chkAdminMode = New Ixleza.Controls.IStandardCheckBox
        Me.chkIndividualniUzamykaniUctu = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel20 = New Ixleza.Controls.ILabel
        Me.nmLimitDennihoPoctuHledani = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lstBranch = New Infragistics.Win.UltraWinListView.UltraListView
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.btnPrint = New Ixleza.Controls.IStandardButton
        Me.btnTecDoc = New Ixleza.Controls.IStandardButton
        Me.IFormSplitter1 = New Ixleza.Controls.IFormSplitter
        Me.ITab1 = New Ixleza.Controls.ITab
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel
        Me.CtlShopVisits1 = New ctlShopVisits
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.ITextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFakturyNaEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNaklListyNaEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLockDayDiscount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFakturyNaEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEshopUcetAktivni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNaklListyNaEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkOrderZbozi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkZasilatPotvrzeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEshopHeslo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEshopHeslo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEshop_Jmeno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.cboAdvanced_Mechanic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboAdvanced_TecRMI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboAdvanced_Laximo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboAdvanced_Subshop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkChildRegistration, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.cboZpetneListy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboViewInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboViewMechanicalItemsDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboViewSellInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboViewSleva, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboViewOrders, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboZpusobZobrazeniStavuSkladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboViewBonusInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.chkAllowImportOrders, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllowExportDeliveryNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllowExportInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.chkViewGroupNumbers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnAdminMode.ClientArea.SuspendLayout()
        Me.pnAdminMode.SuspendLayout()
        CType(Me.chkAdminMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIndividualniUzamykaniUctu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmLimitDennihoPoctuHledani, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.lstBranch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.ITab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ITab1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(683, 488)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ITextEditor1)
        Me.Panel1.Controls.Add(Me.btnGenerateLogin)
        Me.Panel1.Controls.Add(Me.chkFakturyNaEmail)
        Me.Panel1.Controls.Add(Me.chkNaklListyNaEmail)
        Me.Panel1.Controls.Add(Me.chkLockDayDiscount)
        Me.Panel1.Controls.Add(Me.cboFakturyNaEmail)
        Me.Panel1.Controls.Add(Me.chkEshopUcetAktivni)
        Me.Panel1.Controls.Add(Me.cboNaklListyNaEmail)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.UltraLabel11)
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Controls.Add(Me.TxtEmail)
        Me.Panel1.Controls.Add(Me.txtPoznamka)
        Me.Panel1.Controls.Add(Me.cboSklad)
        Me.Panel1.Controls.Add(Me.ChkOrderZbozi)
        Me.Panel1.Controls.Add(Me.ChkZasilatPotvrzeni)
        Me.Panel1.Controls.Add(Me.UltraLabel3)
        Me.Panel1.Controls.Add(Me.cboStredisko)
        Me.Panel1.Controls.Add(Me.TxtEshopHeslo2)
        Me.Panel1.Controls.Add(Me.TxtEshopHeslo)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.TxtEshop_Jmeno)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(683, 488)
        Me.Panel1.TabIndex = 236
        '
        'ITextEditor1
        '
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.ITextEditor1.Appearance = Appearance6
        Me.ITextEditor1.AutoTranslate = True
        Me.ITextEditor1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ITextEditor1.Location = New System.Drawing.Point(259, 15)
        Me.ITextEditor1.Name = "ITextEditor1"
        Me.ITextEditor1.NullText = "Ixleza.ID"
        Appearance93.ForeColor = System.Drawing.Color.DarkGray
        Me.ITextEditor1.NullTextAppearance = Appearance93
        Me.ITextEditor1.Size = New System.Drawing.Size(103, 19)
        Me.ITextEditor1.TabIndex = 365
        '
        'btnGenerateLogin
        '
        Me.btnGenerateLogin.AutoTranslate = True
        Me.btnGenerateLogin.BackColor = System.Drawing.Color.Transparent
        Me.btnGenerateLogin.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Office2007
        Me.btnGenerateLogin.Image = Nothing
        Me.btnGenerateLogin.Location = New System.Drawing.Point(518, 73)
        Me.btnGenerateLogin.Name = "btnGenerateLogin"
        Me.btnGenerateLogin.Size = New System.Drawing.Size(100, 28)
        Me.btnGenerateLogin.TabIndex = 363
        Me.btnGenerateLogin.Text = "generovat"
        '
        'chkFakturyNaEmail
        '
        Appearance14.TextHAlignAsString = "Right"
        Me.chkFakturyNaEmail.Appearance = Appearance14
        Me.chkFakturyNaEmail.AutoTranslate = True
        Me.chkFakturyNaEmail.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkFakturyNaEmail.Location = New System.Drawing.Point(20, 230)
        Me.chkFakturyNaEmail.Name = "chkFakturyNaEmail"
        Me.chkFakturyNaEmail.Size = New System.Drawing.Size(233, 21)
        Me.chkFakturyNaEmail.TabIndex = 234
        Me.chkFakturyNaEmail.Text = "Zasílat kopie vydaných faktur na email"
        Me.chkFakturyNaEmail.Visible = False
        '
        'chkNaklListyNaEmail
        '
        Appearance16.TextHAlignAsString = "Right"
        Me.chkNaklListyNaEmail.Appearance = Appearance16
        Me.chkNaklListyNaEmail.AutoTranslate = True
        Me.chkNaklListyNaEmail.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkNaklListyNaEmail.Location = New System.Drawing.Point(20, 255)
        Me.chkNaklListyNaEmail.Name = "chkNaklListyNaEmail"
        Me.chkNaklListyNaEmail.Size = New System.Drawing.Size(233, 21)
        Me.chkNaklListyNaEmail.TabIndex = 235
        Me.chkNaklListyNaEmail.Text = "Zasílat informace o zásilce na email"
        Me.chkNaklListyNaEmail.Visible = False
        '
        'chkLockDayDiscount
        '
        Me.chkLockDayDiscount.AutoTranslate = True
        Me.chkLockDayDiscount.Location = New System.Drawing.Point(259, 362)
        Me.chkLockDayDiscount.Name = "chkLockDayDiscount"
        Me.chkLockDayDiscount.Size = New System.Drawing.Size(250, 18)
        Me.chkLockDayDiscount.TabIndex = 362
        Me.chkLockDayDiscount.Text = "Zakázat denní slevy v eshopu"
        '
        'cboFakturyNaEmail
        '
        Me.cboFakturyNaEmail.Location = New System.Drawing.Point(259, 230)
        Me.cboFakturyNaEmail.Name = "cboFakturyNaEmail"
        Me.cboFakturyNaEmail.Size = New System.Drawing.Size(359, 21)
        Me.cboFakturyNaEmail.TabIndex = 232
        Me.cboFakturyNaEmail.Visible = False
        '
        'chkEshopUcetAktivni
        '
        Me.chkEshopUcetAktivni.AutoTranslate = True
        Me.chkEshopUcetAktivni.Location = New System.Drawing.Point(259, 427)
        Me.chkEshopUcetAktivni.Name = "chkEshopUcetAktivni"
        Me.chkEshopUcetAktivni.Size = New System.Drawing.Size(359, 18)
        Me.chkEshopUcetAktivni.TabIndex = 235
        Me.chkEshopUcetAktivni.Text = "Aktivní účet registrovaný přes internet"
        '
        'cboNaklListyNaEmail
        '
        Me.cboNaklListyNaEmail.Location = New System.Drawing.Point(259, 255)
        Me.cboNaklListyNaEmail.Name = "cboNaklListyNaEmail"
        Me.cboNaklListyNaEmail.Size = New System.Drawing.Size(359, 21)
        Me.cboNaklListyNaEmail.TabIndex = 233
        Me.cboNaklListyNaEmail.Visible = False
        '
        'Label6
        '
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.Label6.Appearance = Appearance18
        Me.Label6.AutoTranslate = True
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(3, 51)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(249, 18)
        Me.Label6.TabIndex = 219
        Me.Label6.Text = "Přihlašovací jméno :"
        '
        'UltraLabel11
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance7
        Me.UltraLabel11.AutoTranslate = True
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel11.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel11.Location = New System.Drawing.Point(20, 138)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel11.Size = New System.Drawing.Size(232, 19)
        Me.UltraLabel11.TabIndex = 352
        Me.UltraLabel11.Text = "Středisko :"
        '
        'UltraLabel1
        '
        Appearance83.TextHAlignAsString = "Right"
        Appearance83.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance83
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel1.Location = New System.Drawing.Point(20, 165)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(232, 15)
        Me.UltraLabel1.TabIndex = 354
        Me.UltraLabel1.Text = "Sklad :"
        '
        'TxtEmail
        '
        Appearance101.BorderColor = System.Drawing.Color.Silver
        Me.TxtEmail.Appearance = Appearance101
        Me.TxtEmail.AutoTranslate = True
        Me.TxtEmail.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtEmail.Location = New System.Drawing.Point(259, 207)
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.NullText = "Email pro zasílání potvrzení objednávky..."
        Appearance100.ForeColor = System.Drawing.Color.DarkGray
        Me.TxtEmail.NullTextAppearance = Appearance100
        Me.TxtEmail.Size = New System.Drawing.Size(359, 19)
        Me.TxtEmail.TabIndex = 226
        '
        'txtPoznamka
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.txtPoznamka.Appearance = Appearance1
        Me.txtPoznamka.AutoTranslate = True
        Me.txtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtPoznamka.Location = New System.Drawing.Point(259, 281)
        Me.txtPoznamka.Multiline = True
        Me.txtPoznamka.Name = "txtPoznamka"
        Me.txtPoznamka.Size = New System.Drawing.Size(359, 49)
        Me.txtPoznamka.TabIndex = 359
        '
        'cboSklad
        '
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.cboSklad.Appearance = Appearance2
        Me.cboSklad.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboSklad.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboSklad.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboSklad.Location = New System.Drawing.Point(259, 161)
        Me.cboSklad.Name = "cboSklad"
        Me.cboSklad.Size = New System.Drawing.Size(359, 19)
        Me.cboSklad.TabIndex = 355
        '
        'ChkOrderZbozi
        '
        Me.ChkOrderZbozi.AutoTranslate = True
        Me.ChkOrderZbozi.Location = New System.Drawing.Point(259, 386)
        Me.ChkOrderZbozi.Name = "ChkOrderZbozi"
        Me.ChkOrderZbozi.Size = New System.Drawing.Size(359, 18)
        Me.ChkOrderZbozi.TabIndex = 230
        Me.ChkOrderZbozi.Text = "Nabízet objednání zboží, které není skladem"
        '
        'ChkZasilatPotvrzeni
        '
        Appearance15.TextHAlignAsString = "Right"
        Me.ChkZasilatPotvrzeni.Appearance = Appearance15
        Me.ChkZasilatPotvrzeni.AutoTranslate = True
        Me.ChkZasilatPotvrzeni.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkZasilatPotvrzeni.Location = New System.Drawing.Point(5, 208)
        Me.ChkZasilatPotvrzeni.Name = "ChkZasilatPotvrzeni"
        Me.ChkZasilatPotvrzeni.Size = New System.Drawing.Size(248, 18)
        Me.ChkZasilatPotvrzeni.TabIndex = 227
        Me.ChkZasilatPotvrzeni.Text = "Zasílat potvrzení objednávky emailem"
        '
        'UltraLabel3
        '
        Appearance17.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance17
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(76, 281)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(177, 18)
        Me.UltraLabel3.TabIndex = 358
        Me.UltraLabel3.Text = "Poznámka"
        '
        'cboStredisko
        '
        Appearance84.BorderColor = System.Drawing.Color.Silver
        Me.cboStredisko.Appearance = Appearance84
        Me.cboStredisko.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboStredisko.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboStredisko.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboStredisko.Location = New System.Drawing.Point(259, 138)
        Me.cboStredisko.Name = "cboStredisko"
        Me.cboStredisko.Size = New System.Drawing.Size(359, 19)
        Me.cboStredisko.TabIndex = 353
        '
        'TxtEshopHeslo2
        '
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.TxtEshopHeslo2.Appearance = Appearance12
        Me.TxtEshopHeslo2.AutoTranslate = True
        Me.TxtEshopHeslo2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtEshopHeslo2.Location = New System.Drawing.Point(259, 97)
        Me.TxtEshopHeslo2.Name = "TxtEshopHeslo2"
        Me.TxtEshopHeslo2.NullText = "(nepovinné)"
        Appearance81.ForeColor = System.Drawing.Color.DarkGray
        Me.TxtEshopHeslo2.NullTextAppearance = Appearance81
        Me.TxtEshopHeslo2.Size = New System.Drawing.Size(171, 19)
        Me.TxtEshopHeslo2.TabIndex = 224
        '
        'TxtEshopHeslo
        '
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.TxtEshopHeslo.Appearance = Appearance13
        Me.TxtEshopHeslo.AutoTranslate = True
        Me.TxtEshopHeslo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtEshopHeslo.Location = New System.Drawing.Point(259, 74)
        Me.TxtEshopHeslo.Name = "TxtEshopHeslo"
        Me.TxtEshopHeslo.NullText = "Zadejte heslo pro přihlášení..."
        Appearance80.ForeColor = System.Drawing.Color.DarkGray
        Me.TxtEshopHeslo.NullTextAppearance = Appearance80
        Me.TxtEshopHeslo.Size = New System.Drawing.Size(171, 19)
        Me.TxtEshopHeslo.TabIndex = 222
        '
        'Label13
        '
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.Label13.Appearance = Appearance22
        Me.Label13.AutoTranslate = True
        Me.Label13.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(3, 97)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(249, 18)
        Me.Label13.TabIndex = 223
        Me.Label13.Text = "Heslo pro potvrzení objednávky :"
        '
        'TxtEshop_Jmeno
        '
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.TxtEshop_Jmeno.Appearance = Appearance10
        Me.TxtEshop_Jmeno.AutoTranslate = True
        Me.TxtEshop_Jmeno.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtEshop_Jmeno.Location = New System.Drawing.Point(259, 51)
        Me.TxtEshop_Jmeno.Name = "TxtEshop_Jmeno"
        Me.TxtEshop_Jmeno.NullText = "Zadejte přihlašovací jméno..."
        Appearance11.ForeColor = System.Drawing.Color.DarkGray
        Me.TxtEshop_Jmeno.NullTextAppearance = Appearance11
        Me.TxtEshop_Jmeno.Size = New System.Drawing.Size(359, 19)
        Me.TxtEshop_Jmeno.TabIndex = 220
        '
        'Label11
        '
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.Label11.Appearance = Appearance9
        Me.Label11.AutoTranslate = True
        Me.Label11.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(3, 74)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(249, 18)
        Me.Label11.TabIndex = 221
        Me.Label11.Text = "Přihlašovací heslo :"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.ILabel8)
        Me.UltraTabPageControl2.Controls.Add(Me.ILabel7)
        Me.UltraTabPageControl2.Controls.Add(Me.ILabel6)
        Me.UltraTabPageControl2.Controls.Add(Me.cboAdvanced_Mechanic)
        Me.UltraTabPageControl2.Controls.Add(Me.ILabel5)
        Me.UltraTabPageControl2.Controls.Add(Me.cboAdvanced_TecRMI)
        Me.UltraTabPageControl2.Controls.Add(Me.ILabel4)
        Me.UltraTabPageControl2.Controls.Add(Me.cboAdvanced_Laximo)
        Me.UltraTabPageControl2.Controls.Add(Me.ILabel3)
        Me.UltraTabPageControl2.Controls.Add(Me.cboAdvanced_Subshop)
        Me.UltraTabPageControl2.Controls.Add(Me.ILabel2)
        Me.UltraTabPageControl2.Controls.Add(Me.chkChildRegistration)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(683, 488)
        '
        'ILabel8
        '
        Appearance62.TextHAlignAsString = "Left"
        Appearance62.TextVAlignAsString = "Middle"
        Me.ILabel8.Appearance = Appearance62
        Me.ILabel8.AutoTranslate = True
        Me.ILabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel8.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel8.Location = New System.Drawing.Point(523, 51)
        Me.ILabel8.Name = "ILabel8"
        Me.ILabel8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel8.Size = New System.Drawing.Size(142, 21)
        Me.ILabel8.TabIndex = 378
        Me.ILabel8.Text = "(vyžaduje Ixleza.ID)"
        '
        'ILabel7
        '
        Appearance63.TextHAlignAsString = "Left"
        Appearance63.TextVAlignAsString = "Middle"
        Me.ILabel7.Appearance = Appearance63
        Me.ILabel7.AutoTranslate = True
        Me.ILabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel7.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel7.Location = New System.Drawing.Point(523, 99)
        Me.ILabel7.Name = "ILabel7"
        Me.ILabel7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel7.Size = New System.Drawing.Size(142, 21)
        Me.ILabel7.TabIndex = 377
        Me.ILabel7.Text = "(vyžaduje Ixleza.ID)"
        '
        'ILabel6
        '
        Appearance64.TextHAlignAsString = "Left"
        Appearance64.TextVAlignAsString = "Middle"
        Me.ILabel6.Appearance = Appearance64
        Me.ILabel6.AutoTranslate = True
        Me.ILabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel6.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel6.Location = New System.Drawing.Point(523, 123)
        Me.ILabel6.Name = "ILabel6"
        Me.ILabel6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel6.Size = New System.Drawing.Size(142, 21)
        Me.ILabel6.TabIndex = 376
        Me.ILabel6.Text = "(vyžaduje Ixleza.ID)"
        '
        'cboAdvanced_Mechanic
        '
        Me.cboAdvanced_Mechanic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboAdvanced_Mechanic.Location = New System.Drawing.Point(256, 123)
        Me.cboAdvanced_Mechanic.Name = "cboAdvanced_Mechanic"
        Me.cboAdvanced_Mechanic.Size = New System.Drawing.Size(261, 21)
        Me.cboAdvanced_Mechanic.TabIndex = 375
        '
        'ILabel5
        '
        Appearance65.TextHAlignAsString = "Right"
        Appearance65.TextVAlignAsString = "Middle"
        Me.ILabel5.Appearance = Appearance65
        Me.ILabel5.AutoTranslate = True
        Me.ILabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel5.Location = New System.Drawing.Point(17, 123)
        Me.ILabel5.Name = "ILabel5"
        Me.ILabel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel5.Size = New System.Drawing.Size(233, 21)
        Me.ILabel5.TabIndex = 374
        Me.ILabel5.Text = "Ixleza MECHANIC (systém správy servisu)"
        '
        'cboAdvanced_TecRMI
        '
        Me.cboAdvanced_TecRMI.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboAdvanced_TecRMI.Location = New System.Drawing.Point(256, 99)
        Me.cboAdvanced_TecRMI.Name = "cboAdvanced_TecRMI"
        Me.cboAdvanced_TecRMI.Size = New System.Drawing.Size(261, 21)
        Me.cboAdvanced_TecRMI.TabIndex = 373
        '
        'ILabel4
        '
        Appearance66.TextHAlignAsString = "Right"
        Appearance66.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance66
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel4.Location = New System.Drawing.Point(17, 99)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel4.Size = New System.Drawing.Size(233, 21)
        Me.ILabel4.TabIndex = 372
        Me.ILabel4.Text = "TecRMI (servisní data)"
        '
        'cboAdvanced_Laximo
        '
        Me.cboAdvanced_Laximo.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboAdvanced_Laximo.Location = New System.Drawing.Point(256, 75)
        Me.cboAdvanced_Laximo.Name = "cboAdvanced_Laximo"
        Me.cboAdvanced_Laximo.Size = New System.Drawing.Size(261, 21)
        Me.cboAdvanced_Laximo.TabIndex = 371
        '
        'ILabel3
        '
        Appearance67.TextHAlignAsString = "Right"
        Appearance67.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance67
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel3.Location = New System.Drawing.Point(17, 75)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel3.Size = New System.Drawing.Size(233, 21)
        Me.ILabel3.TabIndex = 370
        Me.ILabel3.Text = "Katalog LAXIMO (VIN vyhledávač)"
        '
        'cboAdvanced_Subshop
        '
        Me.cboAdvanced_Subshop.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboAdvanced_Subshop.Location = New System.Drawing.Point(256, 51)
        Me.cboAdvanced_Subshop.Name = "cboAdvanced_Subshop"
        Me.cboAdvanced_Subshop.Size = New System.Drawing.Size(261, 21)
        Me.cboAdvanced_Subshop.TabIndex = 369
        '
        'ILabel2
        '
        Appearance68.TextHAlignAsString = "Right"
        Appearance68.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance68
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel2.Location = New System.Drawing.Point(17, 51)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel2.Size = New System.Drawing.Size(233, 21)
        Me.ILabel2.TabIndex = 368
        Me.ILabel2.Text = "Podřízený eshop"
        '
        'chkChildRegistration
        '
        Me.chkChildRegistration.AutoTranslate = True
        Me.chkChildRegistration.Location = New System.Drawing.Point(256, 18)
        Me.chkChildRegistration.Name = "chkChildRegistration"
        Me.chkChildRegistration.Size = New System.Drawing.Size(250, 18)
        Me.chkChildRegistration.TabIndex = 363
        Me.chkChildRegistration.Text = "Povolit podřízený eshop"
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.cboZpetneListy)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel12)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel23)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel25)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel16)
        Me.UltraTabPageControl5.Controls.Add(Me.cboViewInvoices)
        Me.UltraTabPageControl5.Controls.Add(Me.cboViewMechanicalItemsDetail)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel24)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl5.Controls.Add(Me.cboViewSellInfo)
        Me.UltraTabPageControl5.Controls.Add(Me.CboViewSleva)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel14)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel10)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel21)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel15)
        Me.UltraTabPageControl5.Controls.Add(Me.cboViewOrders)
        Me.UltraTabPageControl5.Controls.Add(Me.cboZpusobZobrazeniStavuSkladu)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel22)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel13)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl5.Controls.Add(Me.cboViewBonusInfo)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel9)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel17)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel7)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(683, 488)
        '
        'cboZpetneListy
        '
        Appearance69.BorderColor = System.Drawing.Color.Silver
        Me.cboZpetneListy.Appearance = Appearance69
        Me.cboZpetneListy.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboZpetneListy.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboZpetneListy.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboZpetneListy.Location = New System.Drawing.Point(240, 251)
        Me.cboZpetneListy.Name = "cboZpetneListy"
        Me.cboZpetneListy.Size = New System.Drawing.Size(302, 19)
        Me.cboZpetneListy.TabIndex = 380
        '
        'UltraLabel12
        '
        Appearance59.TextHAlignAsString = "Right"
        Appearance59.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance59
        Me.UltraLabel12.AutoTranslate = True
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel12.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel12.Location = New System.Drawing.Point(22, 37)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel12.Size = New System.Drawing.Size(212, 19)
        Me.UltraLabel12.TabIndex = 356
        Me.UltraLabel12.Text = "Způsob zobrazení stavu skladu :"
        '
        'UltraLabel23
        '
        Appearance60.TextHAlignAsString = "Left"
        Appearance60.TextVAlignAsString = "Middle"
        Me.UltraLabel23.Appearance = Appearance60
        Me.UltraLabel23.AutoTranslate = True
        Me.UltraLabel23.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel23.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel23.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel23.Location = New System.Drawing.Point(240, 16)
        Me.UltraLabel23.Name = "UltraLabel23"
        Me.UltraLabel23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel23.Size = New System.Drawing.Size(302, 19)
        Me.UltraLabel23.TabIndex = 376
        Me.UltraLabel23.Text = "Zobrazení katalogů"
        '
        'UltraLabel25
        '
        Appearance61.TextHAlignAsString = "Right"
        Appearance61.TextVAlignAsString = "Middle"
        Me.UltraLabel25.Appearance = Appearance61
        Me.UltraLabel25.AutoTranslate = True
        Me.UltraLabel25.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel25.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel25.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel25.Location = New System.Drawing.Point(22, 251)
        Me.UltraLabel25.Name = "UltraLabel25"
        Me.UltraLabel25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel25.Size = New System.Drawing.Size(212, 19)
        Me.UltraLabel25.TabIndex = 379
        Me.UltraLabel25.Text = "Zpětné listy :"
        '
        'UltraLabel16
        '
        Appearance70.TextHAlignAsString = "Right"
        Appearance70.TextVAlignAsString = "Middle"
        Me.UltraLabel16.Appearance = Appearance70
        Me.UltraLabel16.AutoTranslate = True
        Me.UltraLabel16.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel16.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel16.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel16.Location = New System.Drawing.Point(22, 208)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel16.Size = New System.Drawing.Size(212, 19)
        Me.UltraLabel16.TabIndex = 370
        Me.UltraLabel16.Text = "Zobrazit přehled obratů :"
        '
        'cboViewInvoices
        '
        Appearance102.BorderColor = System.Drawing.Color.Silver
        Me.cboViewInvoices.Appearance = Appearance102
        Me.cboViewInvoices.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboViewInvoices.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboViewInvoices.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboViewInvoices.Location = New System.Drawing.Point(240, 187)
        Me.cboViewInvoices.Name = "cboViewInvoices"
        Me.cboViewInvoices.Size = New System.Drawing.Size(302, 19)
        Me.cboViewInvoices.TabIndex = 367
        '
        'cboViewMechanicalItemsDetail
        '
        Appearance103.BorderColor = System.Drawing.Color.Silver
        Me.cboViewMechanicalItemsDetail.Appearance = Appearance103
        Me.cboViewMechanicalItemsDetail.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboViewMechanicalItemsDetail.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboViewMechanicalItemsDetail.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboViewMechanicalItemsDetail.Location = New System.Drawing.Point(240, 58)
        Me.cboViewMechanicalItemsDetail.Name = "cboViewMechanicalItemsDetail"
        Me.cboViewMechanicalItemsDetail.Size = New System.Drawing.Size(302, 19)
        Me.cboViewMechanicalItemsDetail.TabIndex = 371
        '
        'UltraLabel24
        '
        Appearance71.TextHAlignAsString = "Left"
        Appearance71.TextVAlignAsString = "Middle"
        Me.UltraLabel24.Appearance = Appearance71
        Me.UltraLabel24.AutoTranslate = True
        Me.UltraLabel24.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel24.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel24.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel24.Location = New System.Drawing.Point(240, 145)
        Me.UltraLabel24.Name = "UltraLabel24"
        Me.UltraLabel24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel24.Size = New System.Drawing.Size(302, 19)
        Me.UltraLabel24.TabIndex = 377
        Me.UltraLabel24.Text = "Zobrazení informační sekce"
        '
        'UltraLabel5
        '
        Appearance77.TextHAlignAsString = "Right"
        Appearance77.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance77
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel5.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel5.Location = New System.Drawing.Point(22, 79)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel5.Size = New System.Drawing.Size(212, 19)
        Me.UltraLabel5.TabIndex = 360
        Me.UltraLabel5.Text = "Zobrazovat slevu :"
        '
        'cboViewSellInfo
        '
        Appearance104.BorderColor = System.Drawing.Color.Silver
        Me.cboViewSellInfo.Appearance = Appearance104
        Me.cboViewSellInfo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboViewSellInfo.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboViewSellInfo.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboViewSellInfo.Location = New System.Drawing.Point(240, 208)
        Me.cboViewSellInfo.Name = "cboViewSellInfo"
        Me.cboViewSellInfo.Size = New System.Drawing.Size(302, 19)
        Me.cboViewSellInfo.TabIndex = 368
        '
        'CboViewSleva
        '
        Appearance105.BorderColor = System.Drawing.Color.Silver
        Me.CboViewSleva.Appearance = Appearance105
        Me.CboViewSleva.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboViewSleva.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.CboViewSleva.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboViewSleva.Location = New System.Drawing.Point(240, 79)
        Me.CboViewSleva.Name = "CboViewSleva"
        Me.CboViewSleva.Size = New System.Drawing.Size(302, 19)
        Me.CboViewSleva.TabIndex = 361
        '
        'UltraLabel14
        '
        Appearance78.TextHAlignAsString = "Right"
        Appearance78.TextVAlignAsString = "Middle"
        Me.UltraLabel14.Appearance = Appearance78
        Me.UltraLabel14.AutoTranslate = True
        Me.UltraLabel14.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel14.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel14.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel14.Location = New System.Drawing.Point(22, 169)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel14.Size = New System.Drawing.Size(212, 19)
        Me.UltraLabel14.TabIndex = 365
        Me.UltraLabel14.Text = "Zobrazit přehled objednávek :"
        '
        'UltraLabel10
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance3
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel10.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel10.Location = New System.Drawing.Point(22, 58)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel10.Size = New System.Drawing.Size(212, 19)
        Me.UltraLabel10.TabIndex = 372
        Me.UltraLabel10.Text = "Zobrazit rozpis dodavatelů (mech.díly ) : "
        '
        'UltraLabel21
        '
        Appearance82.TextHAlignAsString = "Right"
        Appearance82.TextVAlignAsString = "Middle"
        Me.UltraLabel21.Appearance = Appearance82
        Me.UltraLabel21.AutoTranslate = True
        Me.UltraLabel21.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel21.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel21.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel21.Location = New System.Drawing.Point(22, 230)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel21.Size = New System.Drawing.Size(212, 19)
        Me.UltraLabel21.TabIndex = 374
        Me.UltraLabel21.Text = "Zobrazit bonusový program : "
        '
        'UltraLabel15
        '
        Appearance76.TextHAlignAsString = "Right"
        Appearance76.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = Appearance76
        Me.UltraLabel15.AutoTranslate = True
        Me.UltraLabel15.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel15.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel15.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel15.Location = New System.Drawing.Point(22, 187)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel15.Size = New System.Drawing.Size(212, 19)
        Me.UltraLabel15.TabIndex = 369
        Me.UltraLabel15.Text = "Zobrazit přehled vydaných faktur :"
        '
        'cboViewOrders
        '
        Appearance106.BorderColor = System.Drawing.Color.Silver
        Me.cboViewOrders.Appearance = Appearance106
        Me.cboViewOrders.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboViewOrders.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboViewOrders.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboViewOrders.Location = New System.Drawing.Point(240, 166)
        Me.cboViewOrders.Name = "cboViewOrders"
        Me.cboViewOrders.Size = New System.Drawing.Size(302, 19)
        Me.cboViewOrders.TabIndex = 366
        '
        'cboZpusobZobrazeniStavuSkladu
        '
        Appearance107.BorderColor = System.Drawing.Color.Silver
        Me.cboZpusobZobrazeniStavuSkladu.Appearance = Appearance107
        Me.cboZpusobZobrazeniStavuSkladu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboZpusobZobrazeniStavuSkladu.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboZpusobZobrazeniStavuSkladu.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboZpusobZobrazeniStavuSkladu.Location = New System.Drawing.Point(240, 37)
        Me.cboZpusobZobrazeniStavuSkladu.Name = "cboZpusobZobrazeniStavuSkladu"
        Me.cboZpusobZobrazeniStavuSkladu.Size = New System.Drawing.Size(302, 19)
        Me.cboZpusobZobrazeniStavuSkladu.TabIndex = 357
        '
        'UltraLabel22
        '
        Appearance73.TextHAlignAsString = "Right"
        Appearance73.TextVAlignAsString = "Middle"
        Me.UltraLabel22.Appearance = Appearance73
        Me.UltraLabel22.AutoTranslate = True
        Me.UltraLabel22.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel22.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel22.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel22.Location = New System.Drawing.Point(22, 230)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel22.Size = New System.Drawing.Size(212, 19)
        Me.UltraLabel22.TabIndex = 375
        Me.UltraLabel22.Text = "Zobrazit rozpis dodavatelů (mech.díly ) : "
        '
        'UltraLabel13
        '
        Appearance75.TextHAlignAsString = "Right"
        Appearance75.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance75
        Me.UltraLabel13.AutoTranslate = True
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel13.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel13.Location = New System.Drawing.Point(37, 79)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel13.Size = New System.Drawing.Size(197, 19)
        Me.UltraLabel13.TabIndex = 360
        Me.UltraLabel13.Text = "Zobrazovat slevu :"
        '
        'UltraLabel8
        '
        Appearance74.TextHAlignAsString = "Right"
        Appearance74.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance74
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel8.Location = New System.Drawing.Point(22, 187)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel8.Size = New System.Drawing.Size(212, 19)
        Me.UltraLabel8.TabIndex = 369
        Me.UltraLabel8.Text = "Zobrazit přehled vydaných faktur :"
        '
        'UltraLabel2
        '
        Appearance72.TextHAlignAsString = "Right"
        Appearance72.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance72
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel2.Location = New System.Drawing.Point(37, 37)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(197, 19)
        Me.UltraLabel2.TabIndex = 356
        Me.UltraLabel2.Text = "Způsob zobrazení stavu skladu :"
        '
        'cboViewBonusInfo
        '
        Appearance85.BorderColor = System.Drawing.Color.Silver
        Me.cboViewBonusInfo.Appearance = Appearance85
        Me.cboViewBonusInfo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboViewBonusInfo.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboViewBonusInfo.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboViewBonusInfo.Location = New System.Drawing.Point(240, 230)
        Me.cboViewBonusInfo.Name = "cboViewBonusInfo"
        Me.cboViewBonusInfo.Size = New System.Drawing.Size(302, 19)
        Me.cboViewBonusInfo.TabIndex = 373
        '
        'UltraLabel9
        '
        Appearance86.TextHAlignAsString = "Right"
        Appearance86.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance86
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel9.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel9.Location = New System.Drawing.Point(22, 208)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel9.Size = New System.Drawing.Size(212, 19)
        Me.UltraLabel9.TabIndex = 370
        Me.UltraLabel9.Text = "Zobrazit přehled obratů :"
        '
        'UltraLabel17
        '
        Appearance87.TextHAlignAsString = "Right"
        Appearance87.TextVAlignAsString = "Middle"
        Me.UltraLabel17.Appearance = Appearance87
        Me.UltraLabel17.AutoTranslate = True
        Me.UltraLabel17.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel17.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel17.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel17.Location = New System.Drawing.Point(22, 58)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel17.Size = New System.Drawing.Size(212, 19)
        Me.UltraLabel17.TabIndex = 372
        Me.UltraLabel17.Text = "Zobrazit rozpis dodavatelů (mech.díly ) : "
        '
        'UltraLabel7
        '
        Appearance88.TextHAlignAsString = "Right"
        Appearance88.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance88
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel7.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel7.Location = New System.Drawing.Point(22, 169)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel7.Size = New System.Drawing.Size(212, 19)
        Me.UltraLabel7.TabIndex = 365
        Me.UltraLabel7.Text = "Zobrazit přehled objednávek :"
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.chkAllowImportOrders)
        Me.UltraTabPageControl7.Controls.Add(Me.chkAllowExportDeliveryNotes)
        Me.UltraTabPageControl7.Controls.Add(Me.chkAllowExportInvoices)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(683, 488)
        '
        'chkAllowImportOrders
        '
        Me.chkAllowImportOrders.AutoTranslate = True
        Me.chkAllowImportOrders.Location = New System.Drawing.Point(22, 65)
        Me.chkAllowImportOrders.Name = "chkAllowImportOrders"
        Me.chkAllowImportOrders.Size = New System.Drawing.Size(400, 17)
        Me.chkAllowImportOrders.TabIndex = 238
        Me.chkAllowImportOrders.Tag = ""
        Me.chkAllowImportOrders.Text = "Umožnit příjem objednávek pomoci Ixleza WEB2 EDI"
        '
        'chkAllowExportDeliveryNotes
        '
        Me.chkAllowExportDeliveryNotes.AutoTranslate = True
        Me.chkAllowExportDeliveryNotes.Location = New System.Drawing.Point(22, 39)
        Me.chkAllowExportDeliveryNotes.Name = "chkAllowExportDeliveryNotes"
        Me.chkAllowExportDeliveryNotes.Size = New System.Drawing.Size(400, 17)
        Me.chkAllowExportDeliveryNotes.TabIndex = 237
        Me.chkAllowExportDeliveryNotes.Tag = ""
        Me.chkAllowExportDeliveryNotes.Text = "Umožnit stahování dodacích listů pomoci Ixleza WEB2 EDI"
        '
        'chkAllowExportInvoices
        '
        Me.chkAllowExportInvoices.AutoTranslate = True
        Me.chkAllowExportInvoices.Location = New System.Drawing.Point(22, 12)
        Me.chkAllowExportInvoices.Name = "chkAllowExportInvoices"
        Me.chkAllowExportInvoices.Size = New System.Drawing.Size(400, 17)
        Me.chkAllowExportInvoices.TabIndex = 236
        Me.chkAllowExportInvoices.Tag = ""
        Me.chkAllowExportInvoices.Text = "Umožnit stahování vydaných dokladů pomoci Ixleza WEB2 EDI"
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.chkViewGroupNumbers)
        Me.UltraTabPageControl6.Controls.Add(Me.pnAdminMode)
        Me.UltraTabPageControl6.Controls.Add(Me.chkIndividualniUzamykaniUctu)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel20)
        Me.UltraTabPageControl6.Controls.Add(Me.nmLimitDennihoPoctuHledani)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(683, 488)
        '
        'chkViewGroupNumbers
        '
        Appearance108.TextHAlignAsString = "Right"
        Me.chkViewGroupNumbers.Appearance = Appearance108
        Me.chkViewGroupNumbers.AutoTranslate = True
        Me.chkViewGroupNumbers.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkViewGroupNumbers.Location = New System.Drawing.Point(20, 51)
        Me.chkViewGroupNumbers.Name = "chkViewGroupNumbers"
        Me.chkViewGroupNumbers.Size = New System.Drawing.Size(333, 21)
        Me.chkViewGroupNumbers.TabIndex = 378
        Me.chkViewGroupNumbers.Text = "Zobrazit čísla skupin v katalogu 'Elektro'"
        '
        'pnAdminMode
        '
        Appearance110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance110.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pnAdminMode.Appearance = Appearance110
        Me.pnAdminMode.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        '
        'pnAdminMode.ClientArea
        '
        Me.pnAdminMode.ClientArea.Controls.Add(Me.ILabel1)
        Me.pnAdminMode.ClientArea.Controls.Add(Me.chkAdminMode)
        Me.pnAdminMode.Location = New System.Drawing.Point(20, 113)
        Me.pnAdminMode.Name = "pnAdminMode"
        Me.pnAdminMode.Size = New System.Drawing.Size(640, 81)
        Me.pnAdminMode.TabIndex = 410
        '
        'ILabel1
        '
        Appearance111.FontData.Name = "Calibri"
        Appearance111.FontData.SizeInPoints = 9.0!
        Appearance111.Image = My.Resources.Resources.Warning_32
        Appearance111.TextHAlignAsString = "Left"
        Me.ILabel1.Appearance = Appearance111
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel1.ForeColor = System.Drawing.Color.Black
        Me.ILabel1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ILabel1.Location = New System.Drawing.Point(15, 32)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel1.Size = New System.Drawing.Size(611, 40)
        Me.ILabel1.TabIndex = 410
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "POZOR: Uživateli s tímto přihlášením eshop umožní přepínat mezi kterýmkoliv zákaz" & _
            "níkem z eshopu. Toto nastavení může změnit pouze člen skupiny správců systému."
        '
        'chkAdminMode
        '
        Appearance109.FontData.BoldAsString = "True"
        Appearance109.FontData.Name = "Calibri"
        Appearance109.FontData.SizeInPoints = 8.0!
        Me.chkAdminMode.Appearance = Appearance109
        Me.chkAdminMode.AutoTranslate = True
        Me.chkAdminMode.Location = New System.Drawing.Point(15, 6)
        Me.chkAdminMode.Name = "chkAdminMode"
        Me.chkAdminMode.Size = New System.Drawing.Size(481, 20)
        Me.chkAdminMode.TabIndex = 409
        Me.chkAdminMode.Text = "Režim administrátora"
        '
        'chkIndividualniUzamykaniUctu
        '
        Appearance112.TextHAlignAsString = "Right"
        Me.chkIndividualniUzamykaniUctu.Appearance = Appearance112
        Me.chkIndividualniUzamykaniUctu.AutoTranslate = True
        Me.chkIndividualniUzamykaniUctu.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIndividualniUzamykaniUctu.Location = New System.Drawing.Point(20, 24)
        Me.chkIndividualniUzamykaniUctu.Name = "chkIndividualniUzamykaniUctu"
        Me.chkIndividualniUzamykaniUctu.Size = New System.Drawing.Size(333, 21)
        Me.chkIndividualniUzamykaniUctu.TabIndex = 405
        Me.chkIndividualniUzamykaniUctu.Text = "Individuální limit počtu hledání"
        '
        'UltraLabel20
        '
        Appearance113.TextVAlignAsString = "Middle"
        Me.UltraLabel20.Appearance = Appearance113
        Me.UltraLabel20.AutoTranslate = True
        Me.UltraLabel20.Location = New System.Drawing.Point(465, 24)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Size = New System.Drawing.Size(140, 21)
        Me.UltraLabel20.TabIndex = 407
        Me.UltraLabel20.Text = "(vyhledání na 1 den)"
        '
        'nmLimitDennihoPoctuHledani
        '
        Me.nmLimitDennihoPoctuHledani.Location = New System.Drawing.Point(359, 24)
        Me.nmLimitDennihoPoctuHledani.MinValue = 0
        Me.nmLimitDennihoPoctuHledani.Name = "nmLimitDennihoPoctuHledani"
        Me.nmLimitDennihoPoctuHledani.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmLimitDennihoPoctuHledani.Size = New System.Drawing.Size(100, 21)
        Me.nmLimitDennihoPoctuHledani.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmLimitDennihoPoctuHledani.TabIndex = 406
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.CtlShopVisits1)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(0, 35)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(683, 488)
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(890, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 229
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(812, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 228
        Me.BtnOK.Text = "Uložit"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(569, 219)
        '
        'lstBranch
        '
        Appearance114.BackColor = System.Drawing.Color.White
        Me.lstBranch.Appearance = Appearance114
        Me.lstBranch.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstBranch.Dock = System.Windows.Forms.DockStyle.Left
        UltraListViewItem1.Key = "1"
        UltraListViewItem2.Key = "2"
        Me.lstBranch.Items.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewItem() {UltraListViewItem1, UltraListViewItem2})
        Me.lstBranch.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstBranch.ItemSettings.DefaultImage = My.Resources.Resources.Business_Man_Blue
        Me.lstBranch.ItemSettings.HideSelection = False
        Me.lstBranch.ItemSettings.SelectionType = Infragistics.Win.UltraWinListView.SelectionType.[Single]
        Me.lstBranch.Location = New System.Drawing.Point(0, 65)
        Me.lstBranch.Name = "lstBranch"
        Me.lstBranch.Size = New System.Drawing.Size(283, 523)
        UltraListViewSubItemColumn1.Key = "Mesto"
        UltraListViewSubItemColumn1.VisibleInTilesView = Infragistics.Win.DefaultableBoolean.[True]
        UltraListViewSubItemColumn1.VisiblePositionInTilesView = 2
        UltraListViewSubItemColumn2.Key = "Ulice"
        UltraListViewSubItemColumn2.VisibleInTilesView = Infragistics.Win.DefaultableBoolean.[True]
        UltraListViewSubItemColumn2.VisiblePositionInTilesView = 1
        Me.lstBranch.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1, UltraListViewSubItemColumn2})
        Me.lstBranch.TabIndex = 31
        Me.lstBranch.Text = "UltraListView1"
        Me.lstBranch.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Tiles
        Me.lstBranch.ViewSettingsTiles.ImageSize = New System.Drawing.Size(32, 32)
        Me.lstBranch.ViewSettingsTiles.ItemSize = New System.Drawing.Size(350, 40)
        Me.lstBranch.ViewSettingsTiles.SubItemsVisibleByDefault = True
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.Controls.Add(Me.btnPrint)
        Me.Panel8.Controls.Add(Me.btnTecDoc)
        Me.Panel8.Controls.Add(Me.BtnStorno)
        Me.Panel8.Controls.Add(Me.BtnOK)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel8.Location = New System.Drawing.Point(0, 588)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(972, 44)
        Me.Panel8.TabIndex = 411
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.AutoTranslate = True
        Me.btnPrint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.btnPrint.ImageSize = New System.Drawing.Size(12, 12)
        Me.btnPrint.Location = New System.Drawing.Point(734, 9)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(72, 25)
        Me.btnPrint.TabIndex = 364
        Me.btnPrint.Tag = ""
        Me.btnPrint.Text = "Tisk"
        '
        'btnTecDoc
        '
        Me.btnTecDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTecDoc.AutoTranslate = True
        Me.btnTecDoc.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.btnTecDoc.ImageSize = New System.Drawing.Size(12, 12)
        Me.btnTecDoc.Location = New System.Drawing.Point(12, 9)
        Me.btnTecDoc.Name = "btnTecDoc"
        Me.btnTecDoc.Size = New System.Drawing.Size(134, 25)
        Me.btnTecDoc.TabIndex = 230
        Me.btnTecDoc.Tag = ""
        Me.btnTecDoc.Text = "Nastavení TecDoc"
        '
        'IFormSplitter1
        '
        Me.IFormSplitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.IFormSplitter1.Location = New System.Drawing.Point(283, 65)
        Me.IFormSplitter1.Name = "IFormSplitter1"
        Me.IFormSplitter1.RestoreExtent = 0
        Me.IFormSplitter1.Size = New System.Drawing.Size(6, 523)
        Me.IFormSplitter1.TabIndex = 418
        Me.IFormSplitter1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'ITab1
        '
        Appearance4.BorderColor = System.Drawing.Color.WhiteSmoke
        Appearance4.BorderColor2 = System.Drawing.Color.WhiteSmoke
        Appearance4.BorderColor3DBase = System.Drawing.Color.WhiteSmoke
        Me.ITab1.ActiveTabAppearance = Appearance4
        Appearance19.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance19.BorderColor = System.Drawing.Color.WhiteSmoke
        Appearance19.BorderColor2 = System.Drawing.Color.WhiteSmoke
        Appearance19.BorderColor3DBase = System.Drawing.Color.WhiteSmoke
        Appearance19.FontData.Name = "Calibri"
        Appearance19.FontData.SizeInPoints = 9.0!
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.ITab1.Appearance = Appearance19
        Me.ITab1.AutoTranslate = True
        Me.ITab1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.ITab1.Controls.Add(Me.UltraTabPageControl1)
        Me.ITab1.Controls.Add(Me.UltraTabPageControl2)
        Me.ITab1.Controls.Add(Me.UltraTabPageControl3)
        Me.ITab1.Controls.Add(Me.UltraTabPageControl5)
        Me.ITab1.Controls.Add(Me.UltraTabPageControl6)
        Me.ITab1.Controls.Add(Me.UltraTabPageControl7)
        Me.ITab1.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance5.BorderColor = System.Drawing.Color.Transparent
        Appearance5.BorderColor2 = System.Drawing.Color.Transparent
        Appearance5.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.ITab1.HotTrackAppearance = Appearance5
        Me.ITab1.ImageSize = New System.Drawing.Size(38, 16)
        Me.ITab1.InterTabSpacing = New Infragistics.Win.DefaultableInteger(0)
        Me.ITab1.Location = New System.Drawing.Point(289, 65)
        Me.ITab1.Name = "ITab1"
        Appearance20.BackColor = System.Drawing.Color.Gainsboro
        Appearance20.BorderColor = System.Drawing.Color.Transparent
        Appearance20.BorderColor2 = System.Drawing.Color.Transparent
        Appearance20.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance20.FontData.BoldAsString = "False"
        Me.ITab1.SelectedTabAppearance = Appearance20
        Me.ITab1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.ITab1.Size = New System.Drawing.Size(683, 523)
        Me.ITab1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.PropertyPage
        Me.ITab1.TabButtonStyle = Infragistics.Win.UIElementButtonStyle.PopupBorderless
        Appearance21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ITab1.TabHeaderAreaAppearance = Appearance21
        Me.ITab1.TabIndex = 419
        Me.ITab1.TabPadding = New System.Drawing.Size(10, 8)
        Me.ITab1.TabPageMargins.Bottom = 0
        Me.ITab1.TabPageMargins.Left = 0
        Me.ITab1.TabPageMargins.Right = 0
        Me.ITab1.TabPageMargins.Top = 1
        UltraTab2.Key = "BaseOptions"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "Přihlašování"
        UltraTab3.Key = "Services"
        UltraTab3.TabPage = Me.UltraTabPageControl2
        UltraTab3.Text = "Rozšířené služby"
        UltraTab5.Key = "ViewSetting"
        UltraTab5.TabPage = Me.UltraTabPageControl5
        UltraTab5.Text = "Zobrazení"
        UltraTab4.Key = "EDI"
        UltraTab4.TabPage = Me.UltraTabPageControl7
        UltraTab4.Text = "EDI"
        UltraTab6.Key = "Security"
        UltraTab6.TabPage = Me.UltraTabPageControl6
        UltraTab6.Text = "Zabezpečení"
        UltraTab7.Key = "Visits"
        UltraTab7.TabPage = Me.UltraTabPageControl3
        UltraTab7.Text = "Přehled návštěv"
        Me.ITab1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2, UltraTab3, UltraTab5, UltraTab4, UltraTab6, UltraTab7})
        Me.ITab1.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.ITab1.UseAppStyling = False
        Me.ITab1.UseOsThemes = False
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(683, 488)
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 2, 4, 11, 6, 30, 366)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 2, 4, 11, 6, 30, 366)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.SearchName
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Web_System
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(24, 24)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 30)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(972, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.SevenDays
        Me.ICaptionEditForm1.TabIndex = 414
        Me.ICaptionEditForm1.Text = "Přístup přes internet"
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
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(972, 30)
        Me.IxlezaInfoPanel1.TabIndex = 415
        Me.IxlezaInfoPanel1.Visible = False
        '
        'CtlShopVisits1
        '
        Me.CtlShopVisits1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlShopVisits1.Location = New System.Drawing.Point(0, 0)
        Me.CtlShopVisits1.Name = "CtlShopVisits1"
        Me.CtlShopVisits1.Size = New System.Drawing.Size(683, 488)
        Me.CtlShopVisits1.TabIndex = 0
        '
        'SetingEshop
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(972, 632)
        Me.Controls.Add(Me.ITab1)
        Me.Controls.Add(Me.IFormSplitter1)
        Me.Controls.Add(Me.lstBranch)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "SetingEshop"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nastavení elektronické komunikace"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.ITextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFakturyNaEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNaklListyNaEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLockDayDiscount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFakturyNaEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEshopUcetAktivni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNaklListyNaEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkOrderZbozi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkZasilatPotvrzeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEshopHeslo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEshopHeslo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEshop_Jmeno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.cboAdvanced_Mechanic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboAdvanced_TecRMI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboAdvanced_Laximo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboAdvanced_Subshop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkChildRegistration, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.cboZpetneListy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboViewInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboViewMechanicalItemsDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboViewSellInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboViewSleva, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboViewOrders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboZpusobZobrazeniStavuSkladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboViewBonusInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        CType(Me.chkAllowImportOrders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllowExportDeliveryNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllowExportInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl6.PerformLayout()
        CType(Me.chkViewGroupNumbers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnAdminMode.ClientArea.ResumeLayout(False)
        Me.pnAdminMode.ResumeLayout(False)
        CType(Me.chkAdminMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIndividualniUzamykaniUctu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmLimitDennihoPoctuHledani, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.lstBranch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        CType(Me.ITab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ITab1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
