Partial Class Objednavka_Odberatel
    Inherits Ixleza.Controls.IForm

    'Poznámka: Následující procedura je vyžadována Windows Form Designerem
    'Může být upravována pomocí Windows Form Designeru.  
    'Neupravovat pomocí editoru kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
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
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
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
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Objednavka_Odberatel))
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlOdberatel1 = New IxleZa.Objednavky.ctlOdberatel()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlPrijemce1 = New IxleZa.Objednavky.ctlPrijemce()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.cboDopravaPoddoprava = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.LblInterniCislo = New Ixleza.Controls.ILabel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.cboDruhObjednavky = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblUzivatel = New Ixleza.Controls.ILabel()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.LblDatumZavedeni = New Ixleza.Controls.ILabel()
        Me.lblStredisko = New Ixleza.Controls.ILabel()
        Me.CboDoprava = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel9 = New Ixleza.Controls.ILabel()
        Me.Chk_Closed = New Ixleza.Controls.IStandardCheckBox()
        Me.DT_Termin = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel11 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.chkBlockExpedition = New Ixleza.Controls.IStandardCheckBox()
        Me.cboTypDokladu = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkWaitForNextOrder = New Ixleza.Controls.IStandardCheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Opt_ExpKompletni = New Ixleza.Controls.IStandardOption()
        Me.Opt_ExpIhned = New Ixleza.Controls.IStandardOption()
        Me.chkSamostatnyDoklad = New Ixleza.Controls.IStandardCheckBox()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TxtObjedOdberatel = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Files_Attached1 = New Core.FilesView()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.tbCustomer = New Ixleza.Controls.ITab()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblSkladZdroj = New Ixleza.Controls.ILabel()
        Me.UltraLabel10 = New Ixleza.Controls.ILabel()
        Me.lblStrediskoZdroj = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnPrint = New Ixleza.Controls.IStandardButton()
        Me.Objednavka_Odberatel_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Synaptic_Objednavky_Prijate_Polozky1 = New IxleZa.Objednavky.Synaptic_Objednavky_Prijate_Polozky()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblMarze = New Ixleza.Controls.ILabel()
        Me.lblCastka = New Ixleza.Controls.ILabel()
        Me.lblMena = New Ixleza.Controls.ILabel()
        Me.lblCastkaCizi = New Ixleza.Controls.ILabel()
        Me.lblMaCizi = New Ixleza.Controls.ILabel()
        Me.lblKurz = New Ixleza.Controls.ILabel()
        Me.UltraButton1 = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.tbDefault = New Ixleza.Controls.ITab()
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.IFormSplitter1 = New Ixleza.Controls.IFormSplitter()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.tbSupplier = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnOrder = New Ixleza.Controls.IStandardButton()
        Me.btnExpedice = New Ixleza.Controls.IStandardButton()
        Me.btnTiskProforma = New Ixleza.Controls.IStandardButton()
        Me.btnZmeny = New Ixleza.Controls.NButton(Me.components)
        Me.btnOrderInfo = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.cboDopravaPoddoprava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDruhObjednavky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDoprava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chk_Closed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Termin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl11.SuspendLayout()
        CType(Me.chkBlockExpedition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTypDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWaitForNextOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.chkSamostatnyDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl12.SuspendLayout()
        CType(Me.TxtObjedOdberatel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl9.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.tbCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbCustomer.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.Objednavka_Odberatel_Fill_Panel.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.tbDefault, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDefault.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.tbSupplier, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbSupplier.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.CtlOdberatel1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 35)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(545, 185)
        '
        'CtlOdberatel1
        '
        Me.CtlOdberatel1.BackColor = System.Drawing.Color.Transparent
        Me.CtlOdberatel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlOdberatel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CtlOdberatel1.Location = New System.Drawing.Point(0, 0)
        Me.CtlOdberatel1.Name = "CtlOdberatel1"
        Me.CtlOdberatel1.Size = New System.Drawing.Size(545, 185)
        Me.CtlOdberatel1.TabIndex = 287
        Me.CtlOdberatel1.Table = IxleZa.Objednavky.ctlOdberatel.TableEnum.DOKLADY
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.CtlPrijemce1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(545, 185)
        '
        'CtlPrijemce1
        '
        Me.CtlPrijemce1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPrijemce1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CtlPrijemce1.Location = New System.Drawing.Point(0, 0)
        Me.CtlPrijemce1.Name = "CtlPrijemce1"
        Me.CtlPrijemce1.Size = New System.Drawing.Size(545, 185)
        Me.CtlPrijemce1.TabIndex = 199
        Me.CtlPrijemce1.Table = IxleZa.Objednavky.ctlPrijemce.TableEnum.DOKLADY
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.cboDopravaPoddoprava)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl5.Controls.Add(Me.LblInterniCislo)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl5.Controls.Add(Me.ILabel1)
        Me.UltraTabPageControl5.Controls.Add(Me.cboDruhObjednavky)
        Me.UltraTabPageControl5.Controls.Add(Me.LblUzivatel)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl5.Controls.Add(Me.LblDatumZavedeni)
        Me.UltraTabPageControl5.Controls.Add(Me.lblStredisko)
        Me.UltraTabPageControl5.Controls.Add(Me.CboDoprava)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel9)
        Me.UltraTabPageControl5.Controls.Add(Me.Chk_Closed)
        Me.UltraTabPageControl5.Controls.Add(Me.DT_Termin)
        Me.UltraTabPageControl5.Controls.Add(Me.Label1)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel11)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(0, 35)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(545, 185)
        '
        'cboDopravaPoddoprava
        '
        Me.cboDopravaPoddoprava.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.cboDopravaPoddoprava.Appearance = Appearance1
        Me.cboDopravaPoddoprava.AutoSize = False
        Me.cboDopravaPoddoprava.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboDopravaPoddoprava.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cboDopravaPoddoprava.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDopravaPoddoprava.Location = New System.Drawing.Point(384, 122)
        Me.cboDopravaPoddoprava.Name = "cboDopravaPoddoprava"
        Me.cboDopravaPoddoprava.Size = New System.Drawing.Size(149, 21)
        Me.cboDopravaPoddoprava.TabIndex = 361
        '
        'UltraLabel6
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.FontData.Name = "Calibri"
        Appearance2.FontData.SizeInPoints = 10.0!
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance2
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Location = New System.Drawing.Point(0, 7)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(156, 21)
        Me.UltraLabel6.TabIndex = 13
        Me.UltraLabel6.Tag = ""
        Me.UltraLabel6.Text = "Interní číslo objednávky :"
        '
        'LblInterniCislo
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.FontData.Name = "Calibri"
        Appearance3.FontData.SizeInPoints = 10.0!
        Appearance3.ForeColor = System.Drawing.Color.Black
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance3.TextVAlignAsString = "Middle"
        Me.LblInterniCislo.Appearance = Appearance3
        Me.LblInterniCislo.AutoTranslate = True
        Me.LblInterniCislo.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblInterniCislo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblInterniCislo.ForeColor = System.Drawing.Color.Crimson
        Me.LblInterniCislo.Location = New System.Drawing.Point(162, 7)
        Me.LblInterniCislo.Name = "LblInterniCislo"
        Me.LblInterniCislo.Size = New System.Drawing.Size(132, 21)
        Me.LblInterniCislo.TabIndex = 12
        Me.LblInterniCislo.Text = "2003001001"
        Me.LblInterniCislo.WrapText = False
        '
        'UltraLabel4
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.FontData.Name = "Calibri"
        Appearance4.FontData.SizeInPoints = 10.0!
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance4
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Location = New System.Drawing.Point(0, 53)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(156, 21)
        Me.UltraLabel4.TabIndex = 326
        Me.UltraLabel4.Tag = "<LS:237#>"
        Me.UltraLabel4.Text = "Datum zavedení :"
        '
        'ILabel1
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.FontData.Name = "Calibri"
        Appearance5.FontData.SizeInPoints = 10.0!
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance5
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Location = New System.Drawing.Point(0, 76)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(156, 21)
        Me.ILabel1.TabIndex = 349
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Druh objednávky:"
        '
        'cboDruhObjednavky
        '
        Me.cboDruhObjednavky.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.cboDruhObjednavky.Appearance = Appearance6
        Me.cboDruhObjednavky.AutoSize = False
        Me.cboDruhObjednavky.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboDruhObjednavky.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cboDruhObjednavky.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDruhObjednavky.Location = New System.Drawing.Point(162, 76)
        Me.cboDruhObjednavky.Name = "cboDruhObjednavky"
        Me.cboDruhObjednavky.Size = New System.Drawing.Size(371, 21)
        Me.cboDruhObjednavky.TabIndex = 348
        '
        'LblUzivatel
        '
        Me.LblUzivatel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.FontData.Name = "Calibri"
        Appearance7.FontData.SizeInPoints = 10.0!
        Appearance7.ForeColor = System.Drawing.Color.Black
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance7.TextVAlignAsString = "Middle"
        Me.LblUzivatel.Appearance = Appearance7
        Me.LblUzivatel.AutoTranslate = True
        Me.LblUzivatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUzivatel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblUzivatel.ForeColor = System.Drawing.Color.Crimson
        Me.LblUzivatel.Location = New System.Drawing.Point(162, 30)
        Me.LblUzivatel.Name = "LblUzivatel"
        Me.LblUzivatel.Size = New System.Drawing.Size(371, 21)
        Me.LblUzivatel.TabIndex = 325
        Me.LblUzivatel.Text = "2003001001"
        Me.LblUzivatel.WrapText = False
        '
        'UltraLabel8
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.FontData.Name = "Calibri"
        Appearance8.FontData.SizeInPoints = 10.0!
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance8
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Location = New System.Drawing.Point(0, 30)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(156, 21)
        Me.UltraLabel8.TabIndex = 322
        Me.UltraLabel8.Tag = "<LS:236#>"
        Me.UltraLabel8.Text = "Objednávku zavedl :"
        '
        'LblDatumZavedeni
        '
        Me.LblDatumZavedeni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.FontData.Name = "Calibri"
        Appearance9.FontData.SizeInPoints = 10.0!
        Appearance9.ForeColor = System.Drawing.Color.Black
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance9.TextVAlignAsString = "Middle"
        Me.LblDatumZavedeni.Appearance = Appearance9
        Me.LblDatumZavedeni.AutoTranslate = True
        Me.LblDatumZavedeni.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatumZavedeni.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblDatumZavedeni.ForeColor = System.Drawing.Color.Crimson
        Me.LblDatumZavedeni.Location = New System.Drawing.Point(162, 53)
        Me.LblDatumZavedeni.Name = "LblDatumZavedeni"
        Me.LblDatumZavedeni.Size = New System.Drawing.Size(371, 21)
        Me.LblDatumZavedeni.TabIndex = 327
        Me.LblDatumZavedeni.Text = "2003001001"
        Me.LblDatumZavedeni.WrapText = False
        '
        'lblStredisko
        '
        Me.lblStredisko.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Appearance10.FontData.Name = "Calibri"
        Appearance10.FontData.SizeInPoints = 10.0!
        Appearance10.ForeColor = System.Drawing.Color.Black
        Appearance10.TextHAlignAsString = "Left"
        Appearance10.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblStredisko.Appearance = Appearance10
        Me.lblStredisko.AutoTranslate = True
        Me.lblStredisko.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblStredisko.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStredisko.ForeColor = System.Drawing.Color.Crimson
        Me.lblStredisko.Location = New System.Drawing.Point(378, 7)
        Me.lblStredisko.Name = "lblStredisko"
        Me.lblStredisko.Size = New System.Drawing.Size(155, 21)
        Me.lblStredisko.TabIndex = 324
        Me.lblStredisko.Text = "2003001001"
        Me.lblStredisko.WrapText = False
        '
        'CboDoprava
        '
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.CboDoprava.Appearance = Appearance11
        Me.CboDoprava.AutoSize = False
        Me.CboDoprava.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDoprava.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.CboDoprava.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDoprava.Location = New System.Drawing.Point(162, 122)
        Me.CboDoprava.Name = "CboDoprava"
        Me.CboDoprava.Size = New System.Drawing.Size(219, 21)
        Me.CboDoprava.TabIndex = 246
        '
        'UltraLabel9
        '
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Appearance12.FontData.Name = "Calibri"
        Appearance12.FontData.SizeInPoints = 10.0!
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance12
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Location = New System.Drawing.Point(300, 7)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(76, 21)
        Me.UltraLabel9.TabIndex = 323
        Me.UltraLabel9.Tag = "<LS:241#>"
        Me.UltraLabel9.Text = "Středisko :"
        '
        'Chk_Closed
        '
        Me.Chk_Closed.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Appearance13.TextHAlignAsString = "Left"
        Me.Chk_Closed.Appearance = Appearance13
        Me.Chk_Closed.AutoTranslate = True
        Me.Chk_Closed.BackColor = System.Drawing.Color.Transparent
        Me.Chk_Closed.BackColorInternal = System.Drawing.Color.Transparent
        Me.Chk_Closed.Location = New System.Drawing.Point(255, 99)
        Me.Chk_Closed.Name = "Chk_Closed"
        Me.Chk_Closed.Size = New System.Drawing.Size(278, 21)
        Me.Chk_Closed.TabIndex = 30
        Me.Chk_Closed.Tag = "<LS:242#>"
        Me.Chk_Closed.Text = "Vyřešená objednávka"
        '
        'DT_Termin
        '
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Me.DT_Termin.Appearance = Appearance14
        Me.DT_Termin.AutoSize = False
        Me.DT_Termin.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Termin.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.DT_Termin.DateButtons.Add(DateButton1)
        Me.DT_Termin.Format = "dd.MM.yyyy"
        Me.DT_Termin.Location = New System.Drawing.Point(162, 99)
        Me.DT_Termin.Name = "DT_Termin"
        Me.DT_Termin.NonAutoSizeHeight = 23
        Me.DT_Termin.Size = New System.Drawing.Size(87, 21)
        Me.DT_Termin.TabIndex = 33
        Me.DT_Termin.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Label1
        '
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Appearance15.FontData.Name = "Calibri"
        Appearance15.FontData.SizeInPoints = 10.0!
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance15
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(0, 122)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(156, 21)
        Me.Label1.TabIndex = 112
        Me.Label1.Tag = "<LS:239#>"
        Me.Label1.Text = "Doprava :"
        '
        'UltraLabel11
        '
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Appearance16.FontData.Name = "Calibri"
        Appearance16.FontData.SizeInPoints = 10.0!
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance16
        Me.UltraLabel11.AutoTranslate = True
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Location = New System.Drawing.Point(0, 99)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(156, 21)
        Me.UltraLabel11.TabIndex = 111
        Me.UltraLabel11.Tag = "<LS:238#>"
        Me.UltraLabel11.Text = "Termín vyřízení :"
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.Controls.Add(Me.chkBlockExpedition)
        Me.UltraTabPageControl11.Controls.Add(Me.cboTypDokladu)
        Me.UltraTabPageControl11.Controls.Add(Me.chkWaitForNextOrder)
        Me.UltraTabPageControl11.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl11.Controls.Add(Me.chkSamostatnyDoklad)
        Me.UltraTabPageControl11.Controls.Add(Me.ILabel2)
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(545, 185)
        '
        'chkBlockExpedition
        '
        Me.chkBlockExpedition.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.TextHAlignAsString = "Left"
        Me.chkBlockExpedition.Appearance = Appearance17
        Me.chkBlockExpedition.AutoTranslate = True
        Me.chkBlockExpedition.BackColor = System.Drawing.Color.Transparent
        Me.chkBlockExpedition.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkBlockExpedition.Location = New System.Drawing.Point(162, 119)
        Me.chkBlockExpedition.Name = "chkBlockExpedition"
        Me.chkBlockExpedition.Size = New System.Drawing.Size(371, 22)
        Me.chkBlockExpedition.TabIndex = 367
        Me.chkBlockExpedition.Tag = ""
        Me.chkBlockExpedition.Text = "Pozastavit expedici (uvolnit pouze manuálně)"
        '
        'cboTypDokladu
        '
        Me.cboTypDokladu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.cboTypDokladu.Appearance = Appearance18
        Me.cboTypDokladu.AutoSize = False
        Me.cboTypDokladu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboTypDokladu.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cboTypDokladu.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboTypDokladu.Location = New System.Drawing.Point(162, 90)
        Me.cboTypDokladu.Name = "cboTypDokladu"
        Me.cboTypDokladu.Size = New System.Drawing.Size(372, 21)
        Me.cboTypDokladu.TabIndex = 356
        '
        'chkWaitForNextOrder
        '
        Me.chkWaitForNextOrder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance19.TextHAlignAsString = "Left"
        Me.chkWaitForNextOrder.Appearance = Appearance19
        Me.chkWaitForNextOrder.AutoTranslate = True
        Me.chkWaitForNextOrder.Location = New System.Drawing.Point(162, 36)
        Me.chkWaitForNextOrder.Name = "chkWaitForNextOrder"
        Me.chkWaitForNextOrder.Size = New System.Drawing.Size(371, 22)
        Me.chkWaitForNextOrder.TabIndex = 366
        Me.chkWaitForNextOrder.Tag = "<LS:242#>"
        Me.chkWaitForNextOrder.Text = "Počkat na další objednávku"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.Opt_ExpKompletni)
        Me.Panel1.Controls.Add(Me.Opt_ExpIhned)
        Me.Panel1.Location = New System.Drawing.Point(162, 9)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(373, 22)
        Me.Panel1.TabIndex = 338
        '
        'Opt_ExpKompletni
        '
        Me.Opt_ExpKompletni.AutoSize = True
        Me.Opt_ExpKompletni.AutoTranslate = True
        Me.Opt_ExpKompletni.BackColor = System.Drawing.Color.Transparent
        Me.Opt_ExpKompletni.Checked = True
        Me.Opt_ExpKompletni.Dock = System.Windows.Forms.DockStyle.Left
        Me.Opt_ExpKompletni.Location = New System.Drawing.Point(150, 0)
        Me.Opt_ExpKompletni.Name = "Opt_ExpKompletni"
        Me.Opt_ExpKompletni.Size = New System.Drawing.Size(158, 22)
        Me.Opt_ExpKompletni.TabIndex = 113
        Me.Opt_ExpKompletni.TabStop = True
        Me.Opt_ExpKompletni.Text = "Expedovat pouze kompletní"
        Me.Opt_ExpKompletni.UseVisualStyleBackColor = False
        '
        'Opt_ExpIhned
        '
        Me.Opt_ExpIhned.AutoSize = True
        Me.Opt_ExpIhned.AutoTranslate = True
        Me.Opt_ExpIhned.BackColor = System.Drawing.Color.Transparent
        Me.Opt_ExpIhned.Dock = System.Windows.Forms.DockStyle.Left
        Me.Opt_ExpIhned.Location = New System.Drawing.Point(0, 0)
        Me.Opt_ExpIhned.Name = "Opt_ExpIhned"
        Me.Opt_ExpIhned.Size = New System.Drawing.Size(150, 22)
        Me.Opt_ExpIhned.TabIndex = 112
        Me.Opt_ExpIhned.Text = "Expedovat ihned po přijetí"
        Me.Opt_ExpIhned.UseVisualStyleBackColor = False
        '
        'chkSamostatnyDoklad
        '
        Me.chkSamostatnyDoklad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Me.chkSamostatnyDoklad.Appearance = Appearance20
        Me.chkSamostatnyDoklad.AutoTranslate = True
        Me.chkSamostatnyDoklad.BackColor = System.Drawing.Color.Transparent
        Me.chkSamostatnyDoklad.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkSamostatnyDoklad.Location = New System.Drawing.Point(162, 64)
        Me.chkSamostatnyDoklad.Name = "chkSamostatnyDoklad"
        Me.chkSamostatnyDoklad.Size = New System.Drawing.Size(371, 20)
        Me.chkSamostatnyDoklad.TabIndex = 354
        Me.chkSamostatnyDoklad.Text = "Zpracovat objednávku na samostatný doklad"
        '
        'ILabel2
        '
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance21
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel2.Location = New System.Drawing.Point(0, 90)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(156, 21)
        Me.ILabel2.TabIndex = 355
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Zpracovat na doklad:"
        '
        'UltraTabPageControl12
        '
        Me.UltraTabPageControl12.Controls.Add(Me.TxtObjedOdberatel)
        Me.UltraTabPageControl12.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl12.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl12.Name = "UltraTabPageControl12"
        Me.UltraTabPageControl12.Size = New System.Drawing.Size(545, 185)
        '
        'TxtObjedOdberatel
        '
        Me.TxtObjedOdberatel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Me.TxtObjedOdberatel.Appearance = Appearance22
        Me.TxtObjedOdberatel.AutoTranslate = True
        Me.TxtObjedOdberatel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtObjedOdberatel.Location = New System.Drawing.Point(162, 7)
        Me.TxtObjedOdberatel.Multiline = True
        Me.TxtObjedOdberatel.Name = "TxtObjedOdberatel"
        Me.TxtObjedOdberatel.Size = New System.Drawing.Size(371, 21)
        Me.TxtObjedOdberatel.TabIndex = 115
        '
        'UltraLabel2
        '
        Appearance23.BackColor = System.Drawing.Color.Transparent
        Appearance23.TextHAlignAsString = "Right"
        Appearance23.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance23
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 7)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(156, 21)
        Me.UltraLabel2.TabIndex = 116
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Objednávka odběratele:"
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.TxtPoznamka)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Padding = New System.Windows.Forms.Padding(5)
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(545, 185)
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.AlwaysInEditMode = True
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Appearance24.FontData.Name = "Calibri"
        Appearance24.FontData.SizeInPoints = 12.0!
        Me.TxtPoznamka.Appearance = Appearance24
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPoznamka.Location = New System.Drawing.Point(5, 5)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.NullText = "Poznámka k objednávce..."
        Appearance25.ForeColor = System.Drawing.Color.DarkGray
        Appearance25.TextHAlignAsString = "Center"
        Appearance25.TextVAlignAsString = "Middle"
        Me.TxtPoznamka.NullTextAppearance = Appearance25
        Me.TxtPoznamka.Size = New System.Drawing.Size(535, 175)
        Me.TxtPoznamka.TabIndex = 113
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.Files_Attached1)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(545, 185)
        '
        'Files_Attached1
        '
        Me.Files_Attached1.AllowDrop = True
        Me.Files_Attached1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Files_Attached1.IDDokument = -1
        Me.Files_Attached1.IDTypDokumentu = CType(-1, Core.IO.Files.Enums.AttachDocType)
        Me.Files_Attached1.Location = New System.Drawing.Point(0, 0)
        Me.Files_Attached1.Name = "Files_Attached1"
        Me.Files_Attached1.Size = New System.Drawing.Size(545, 185)
        Me.Files_Attached1.TabIndex = 1
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.tbCustomer)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(545, 220)
        '
        'tbCustomer
        '
        Appearance26.BorderColor = System.Drawing.Color.WhiteSmoke
        Appearance26.BorderColor2 = System.Drawing.Color.WhiteSmoke
        Appearance26.BorderColor3DBase = System.Drawing.Color.WhiteSmoke
        Me.tbCustomer.ActiveTabAppearance = Appearance26
        Appearance27.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance27.BorderColor = System.Drawing.Color.WhiteSmoke
        Appearance27.BorderColor2 = System.Drawing.Color.WhiteSmoke
        Appearance27.BorderColor3DBase = System.Drawing.Color.WhiteSmoke
        Appearance27.FontData.Name = "Calibri"
        Appearance27.FontData.SizeInPoints = 9.0!
        Appearance27.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.tbCustomer.Appearance = Appearance27
        Me.tbCustomer.AutoTranslate = True
        Me.tbCustomer.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbCustomer.Controls.Add(Me.UltraTabPageControl1)
        Me.tbCustomer.Controls.Add(Me.UltraTabPageControl2)
        Me.tbCustomer.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance28.BorderColor = System.Drawing.Color.Transparent
        Appearance28.BorderColor2 = System.Drawing.Color.Transparent
        Appearance28.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.tbCustomer.HotTrackAppearance = Appearance28
        Me.tbCustomer.ImageSize = New System.Drawing.Size(38, 16)
        Me.tbCustomer.InterTabSpacing = New Infragistics.Win.DefaultableInteger(0)
        Me.tbCustomer.Location = New System.Drawing.Point(0, 0)
        Me.tbCustomer.Name = "tbCustomer"
        Appearance29.BackColor = System.Drawing.Color.Gainsboro
        Appearance29.BorderColor = System.Drawing.Color.Transparent
        Appearance29.BorderColor2 = System.Drawing.Color.Transparent
        Appearance29.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance29.FontData.BoldAsString = "False"
        Me.tbCustomer.SelectedTabAppearance = Appearance29
        Me.tbCustomer.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tbCustomer.Size = New System.Drawing.Size(545, 220)
        Me.tbCustomer.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.tbCustomer.TabButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Appearance30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbCustomer.TabHeaderAreaAppearance = Appearance30
        Me.tbCustomer.TabIndex = 439
        Me.tbCustomer.TabPadding = New System.Drawing.Size(10, 8)
        Me.tbCustomer.TabPageMargins.Bottom = 0
        Me.tbCustomer.TabPageMargins.Left = 0
        Me.tbCustomer.TabPageMargins.Right = 0
        Me.tbCustomer.TabPageMargins.Top = 1
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Odběratel"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Příjemce"
        Me.tbCustomer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.tbCustomer.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.tbCustomer.UseAppStyling = False
        Me.tbCustomer.UseOsThemes = False
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(545, 185)
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.lblSkladZdroj)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel10)
        Me.UltraTabPageControl4.Controls.Add(Me.lblStrediskoZdroj)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(545, 220)
        '
        'lblSkladZdroj
        '
        Appearance31.FontData.Name = "Tahoma"
        Appearance31.FontData.SizeInPoints = 8.25!
        Appearance31.ForeColor = System.Drawing.Color.Black
        Appearance31.TextHAlignAsString = "Left"
        Appearance31.TextVAlignAsString = "Middle"
        Me.lblSkladZdroj.Appearance = Appearance31
        Me.lblSkladZdroj.AutoTranslate = True
        Me.lblSkladZdroj.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSkladZdroj.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSkladZdroj.ForeColor = System.Drawing.Color.Crimson
        Me.lblSkladZdroj.Location = New System.Drawing.Point(147, 37)
        Me.lblSkladZdroj.Name = "lblSkladZdroj"
        Me.lblSkladZdroj.Size = New System.Drawing.Size(234, 17)
        Me.lblSkladZdroj.TabIndex = 16
        Me.lblSkladZdroj.Text = "2003001001"
        Me.lblSkladZdroj.WrapText = False
        '
        'UltraLabel10
        '
        Appearance32.TextHAlignAsString = "Right"
        Appearance32.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance32
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Location = New System.Drawing.Point(3, 37)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(134, 17)
        Me.UltraLabel10.TabIndex = 17
        Me.UltraLabel10.Tag = ""
        Me.UltraLabel10.Text = "Objednávka ze skladu:"
        '
        'lblStrediskoZdroj
        '
        Appearance33.FontData.Name = "Tahoma"
        Appearance33.FontData.SizeInPoints = 8.25!
        Appearance33.ForeColor = System.Drawing.Color.Black
        Appearance33.TextHAlignAsString = "Left"
        Appearance33.TextVAlignAsString = "Middle"
        Me.lblStrediskoZdroj.Appearance = Appearance33
        Me.lblStrediskoZdroj.AutoTranslate = True
        Me.lblStrediskoZdroj.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblStrediskoZdroj.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStrediskoZdroj.ForeColor = System.Drawing.Color.Crimson
        Me.lblStrediskoZdroj.Location = New System.Drawing.Point(147, 14)
        Me.lblStrediskoZdroj.Name = "lblStrediskoZdroj"
        Me.lblStrediskoZdroj.Size = New System.Drawing.Size(234, 17)
        Me.lblStrediskoZdroj.TabIndex = 14
        Me.lblStrediskoZdroj.Text = "2003001001"
        Me.lblStrediskoZdroj.WrapText = False
        '
        'UltraLabel1
        '
        Appearance34.TextHAlignAsString = "Right"
        Appearance34.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance34
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Location = New System.Drawing.Point(4, 14)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(134, 17)
        Me.UltraLabel1.TabIndex = 15
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Objednávka ze střediska:"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(1014, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 29
        Me.BtnStorno.Tag = "<LS:248#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance35.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance35
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(936, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 28
        Me.BtnOK.Tag = "<LS:247#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnPrint
        '
        Me.BtnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance36.Image = My.Resources.Resources.PrinterBlue_16
        Appearance36.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnPrint.Appearance = Appearance36
        Me.BtnPrint.AutoTranslate = True
        Me.BtnPrint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.BtnPrint.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnPrint.Location = New System.Drawing.Point(858, 9)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.ShowOutline = False
        Me.BtnPrint.Size = New System.Drawing.Size(72, 25)
        Me.BtnPrint.TabIndex = 376
        Me.BtnPrint.Tag = "<LS:246#>"
        Me.BtnPrint.Text = "Tisk"
        '
        'Objednavka_Odberatel_Fill_Panel
        '
        Me.Objednavka_Odberatel_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.Objednavka_Odberatel_Fill_Panel.Controls.Add(Me.Synaptic_Objednavky_Prijate_Polozky1)
        Me.Objednavka_Odberatel_Fill_Panel.Controls.Add(Me.Panel3)
        Me.Objednavka_Odberatel_Fill_Panel.Controls.Add(Me.Panel2)
        Me.Objednavka_Odberatel_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Objednavka_Odberatel_Fill_Panel.Location = New System.Drawing.Point(0, 65)
        Me.Objednavka_Odberatel_Fill_Panel.Name = "Objednavka_Odberatel_Fill_Panel"
        Me.Objednavka_Odberatel_Fill_Panel.Size = New System.Drawing.Size(1096, 589)
        Me.Objednavka_Odberatel_Fill_Panel.TabIndex = 0
        '
        'Synaptic_Objednavky_Prijate_Polozky1
        '
        Me.Synaptic_Objednavky_Prijate_Polozky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Objednavky_Prijate_Polozky1.IDObjednavka = -1
        Me.Synaptic_Objednavky_Prijate_Polozky1.IDOdberatel = -1
        Me.Synaptic_Objednavky_Prijate_Polozky1.Location = New System.Drawing.Point(0, 220)
        Me.Synaptic_Objednavky_Prijate_Polozky1.Name = "Synaptic_Objednavky_Prijate_Polozky1"
        Me.Synaptic_Objednavky_Prijate_Polozky1.Size = New System.Drawing.Size(1096, 339)
        Me.Synaptic_Objednavky_Prijate_Polozky1.TabIndex = 115
        Me.Synaptic_Objednavky_Prijate_Polozky1.ZobrazenaMena = IxleZa.Objednavky.Synaptic_Objednavky_Prijate_Polozky.ItemCurrencyView._Default
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lblMarze)
        Me.Panel3.Controls.Add(Me.lblCastka)
        Me.Panel3.Controls.Add(Me.lblMena)
        Me.Panel3.Controls.Add(Me.lblCastkaCizi)
        Me.Panel3.Controls.Add(Me.lblMaCizi)
        Me.Panel3.Controls.Add(Me.lblKurz)
        Me.Panel3.Controls.Add(Me.UltraButton1)
        Me.Panel3.Controls.Add(Me.UltraLabel7)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 559)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1096, 30)
        Me.Panel3.TabIndex = 435
        '
        'lblMarze
        '
        Appearance37.FontData.BoldAsString = "True"
        Appearance37.FontData.SizeInPoints = 9.0!
        Appearance37.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance37.TextHAlignAsString = "Center"
        Appearance37.TextVAlignAsString = "Middle"
        Me.lblMarze.Appearance = Appearance37
        Me.lblMarze.AutoSize = True
        Me.lblMarze.AutoTranslate = True
        Me.lblMarze.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMarze.Location = New System.Drawing.Point(469, 1)
        Me.lblMarze.Name = "lblMarze"
        Me.lblMarze.Padding = New System.Drawing.Size(5, 0)
        Me.lblMarze.Size = New System.Drawing.Size(89, 29)
        Me.lblMarze.TabIndex = 356
        Me.lblMarze.Text = "0 000 000.00"
        '
        'lblCastka
        '
        Appearance38.FontData.SizeInPoints = 14.0!
        Appearance38.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance38.TextHAlignAsString = "Center"
        Appearance38.TextVAlignAsString = "Middle"
        Me.lblCastka.Appearance = Appearance38
        Me.lblCastka.AutoSize = True
        Me.lblCastka.AutoTranslate = True
        Me.lblCastka.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCastka.Location = New System.Drawing.Point(558, 1)
        Me.lblCastka.Name = "lblCastka"
        Me.lblCastka.Padding = New System.Drawing.Size(5, 0)
        Me.lblCastka.Size = New System.Drawing.Size(128, 29)
        Me.lblCastka.TabIndex = 3
        Me.lblCastka.Text = "0 000 000.00"
        '
        'lblMena
        '
        Appearance39.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance39.TextHAlignAsString = "Left"
        Appearance39.TextVAlignAsString = "Middle"
        Me.lblMena.Appearance = Appearance39
        Me.lblMena.AutoSize = True
        Me.lblMena.AutoTranslate = True
        Me.lblMena.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMena.Location = New System.Drawing.Point(686, 1)
        Me.lblMena.Name = "lblMena"
        Me.lblMena.Padding = New System.Drawing.Size(5, 0)
        Me.lblMena.Size = New System.Drawing.Size(36, 29)
        Me.lblMena.TabIndex = 1
        Me.lblMena.Text = "CZZ"
        '
        'lblCastkaCizi
        '
        Appearance40.FontData.SizeInPoints = 14.0!
        Appearance40.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance40.TextHAlignAsString = "Center"
        Appearance40.TextVAlignAsString = "Middle"
        Me.lblCastkaCizi.Appearance = Appearance40
        Me.lblCastkaCizi.AutoSize = True
        Me.lblCastkaCizi.AutoTranslate = True
        Me.lblCastkaCizi.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCastkaCizi.Location = New System.Drawing.Point(722, 1)
        Me.lblCastkaCizi.Name = "lblCastkaCizi"
        Me.lblCastkaCizi.Padding = New System.Drawing.Size(5, 0)
        Me.lblCastkaCizi.Size = New System.Drawing.Size(128, 29)
        Me.lblCastkaCizi.TabIndex = 2
        Me.lblCastkaCizi.Text = "0 000 000.00"
        '
        'lblMaCizi
        '
        Appearance41.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance41.TextHAlignAsString = "Left"
        Appearance41.TextVAlignAsString = "Middle"
        Me.lblMaCizi.Appearance = Appearance41
        Me.lblMaCizi.AutoSize = True
        Me.lblMaCizi.AutoTranslate = True
        Me.lblMaCizi.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMaCizi.Location = New System.Drawing.Point(850, 1)
        Me.lblMaCizi.Name = "lblMaCizi"
        Me.lblMaCizi.Padding = New System.Drawing.Size(5, 0)
        Me.lblMaCizi.Size = New System.Drawing.Size(36, 29)
        Me.lblMaCizi.TabIndex = 0
        Me.lblMaCizi.Text = "CZZ"
        '
        'lblKurz
        '
        Appearance42.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance42.TextVAlignAsString = "Middle"
        Me.lblKurz.Appearance = Appearance42
        Me.lblKurz.AutoSize = True
        Me.lblKurz.AutoTranslate = True
        Me.lblKurz.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblKurz.Location = New System.Drawing.Point(886, 1)
        Me.lblKurz.Name = "lblKurz"
        Me.lblKurz.Padding = New System.Drawing.Size(5, 0)
        Me.lblKurz.Size = New System.Drawing.Size(83, 29)
        Me.lblKurz.TabIndex = 4
        Me.lblKurz.Text = "(Kurz 1.5000)"
        '
        'UltraButton1
        '
        Me.UltraButton1.AutoTranslate = True
        Me.UltraButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.UltraButton1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraButton1.Location = New System.Drawing.Point(969, 1)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.ShowOutline = False
        Me.UltraButton1.Size = New System.Drawing.Size(127, 29)
        Me.UltraButton1.TabIndex = 354
        Me.UltraButton1.Tag = ""
        Me.UltraButton1.Text = "Změnit měnu/kurz"
        '
        'UltraLabel7
        '
        Appearance43.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance43.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraLabel7.Appearance = Appearance43
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(1096, 1)
        Me.UltraLabel7.TabIndex = 9
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.tbDefault)
        Me.Panel2.Controls.Add(Me.IFormSplitter1)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.MinimumSize = New System.Drawing.Size(0, 220)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1096, 220)
        Me.Panel2.TabIndex = 433
        '
        'tbDefault
        '
        Appearance44.BorderColor = System.Drawing.Color.WhiteSmoke
        Appearance44.BorderColor2 = System.Drawing.Color.WhiteSmoke
        Appearance44.BorderColor3DBase = System.Drawing.Color.WhiteSmoke
        Me.tbDefault.ActiveTabAppearance = Appearance44
        Appearance45.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance45.BorderColor = System.Drawing.Color.WhiteSmoke
        Appearance45.BorderColor2 = System.Drawing.Color.WhiteSmoke
        Appearance45.BorderColor3DBase = System.Drawing.Color.WhiteSmoke
        Appearance45.FontData.Name = "Calibri"
        Appearance45.FontData.SizeInPoints = 9.0!
        Appearance45.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.tbDefault.Appearance = Appearance45
        Me.tbDefault.AutoTranslate = True
        Me.tbDefault.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl5)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl6)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl9)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl11)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl12)
        Me.tbDefault.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance46.BorderColor = System.Drawing.Color.Transparent
        Appearance46.BorderColor2 = System.Drawing.Color.Transparent
        Appearance46.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.tbDefault.HotTrackAppearance = Appearance46
        Me.tbDefault.ImageSize = New System.Drawing.Size(38, 16)
        Me.tbDefault.InterTabSpacing = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDefault.Location = New System.Drawing.Point(551, 0)
        Me.tbDefault.Name = "tbDefault"
        Appearance47.BackColor = System.Drawing.Color.Gainsboro
        Appearance47.BorderColor = System.Drawing.Color.Transparent
        Appearance47.BorderColor2 = System.Drawing.Color.Transparent
        Appearance47.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance47.FontData.BoldAsString = "False"
        Me.tbDefault.SelectedTabAppearance = Appearance47
        Me.tbDefault.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.tbDefault.Size = New System.Drawing.Size(545, 220)
        Me.tbDefault.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.tbDefault.TabButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Appearance48.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbDefault.TabHeaderAreaAppearance = Appearance48
        Me.tbDefault.TabIndex = 440
        Me.tbDefault.TabPadding = New System.Drawing.Size(10, 8)
        Me.tbDefault.TabPageMargins.Bottom = 0
        Me.tbDefault.TabPageMargins.Left = 0
        Me.tbDefault.TabPageMargins.Right = 0
        Me.tbDefault.TabPageMargins.Top = 1
        UltraTab3.Key = "MAIN"
        UltraTab3.TabPage = Me.UltraTabPageControl5
        UltraTab3.Text = "Obecné"
        UltraTab4.Key = "WORK"
        UltraTab4.TabPage = Me.UltraTabPageControl11
        UltraTab4.Text = "Zpracování"
        UltraTab5.Key = "OTHER"
        UltraTab5.TabPage = Me.UltraTabPageControl12
        UltraTab5.Text = "Ostatní"
        UltraTab6.Key = "POZ"
        UltraTab6.TabPage = Me.UltraTabPageControl6
        UltraTab6.Text = "Poznámka"
        UltraTab7.Key = "ATTACH"
        UltraTab7.TabPage = Me.UltraTabPageControl9
        UltraTab7.Text = "Dokumenty"
        Me.tbDefault.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7})
        Me.tbDefault.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.tbDefault.UseAppStyling = False
        Me.tbDefault.UseOsThemes = False
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(545, 185)
        '
        'IFormSplitter1
        '
        Me.IFormSplitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.IFormSplitter1.Location = New System.Drawing.Point(545, 0)
        Me.IFormSplitter1.Name = "IFormSplitter1"
        Me.IFormSplitter1.RestoreExtent = 0
        Me.IFormSplitter1.Size = New System.Drawing.Size(6, 220)
        Me.IFormSplitter1.TabIndex = 439
        Me.IFormSplitter1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.tbSupplier)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(545, 220)
        Me.Panel5.TabIndex = 415
        '
        'tbSupplier
        '
        Me.tbSupplier.AutoTranslate = True
        Me.tbSupplier.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbSupplier.Controls.Add(Me.UltraTabPageControl3)
        Me.tbSupplier.Controls.Add(Me.UltraTabPageControl4)
        Me.tbSupplier.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbSupplier.Location = New System.Drawing.Point(0, 0)
        Me.tbSupplier.Name = "tbSupplier"
        Me.tbSupplier.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbSupplier.Size = New System.Drawing.Size(545, 220)
        Me.tbSupplier.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.tbSupplier.TabIndex = 417
        UltraTab8.TabPage = Me.UltraTabPageControl3
        UltraTab8.Text = "tab1"
        UltraTab9.TabPage = Me.UltraTabPageControl4
        UltraTab9.Text = "tab2"
        Me.tbSupplier.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab8, UltraTab9})
        Me.tbSupplier.UseAppStyling = False
        Me.tbSupplier.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(545, 220)
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.btnOrder)
        Me.Panel6.Controls.Add(Me.btnExpedice)
        Me.Panel6.Controls.Add(Me.btnTiskProforma)
        Me.Panel6.Controls.Add(Me.btnZmeny)
        Me.Panel6.Controls.Add(Me.btnOrderInfo)
        Me.Panel6.Controls.Add(Me.UltraLabel3)
        Me.Panel6.Controls.Add(Me.BtnPrint)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 654)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1096, 44)
        Me.Panel6.TabIndex = 432
        '
        'btnOrder
        '
        Me.btnOrder.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance49.Image = My.Resources.Resources.gray_up_arrow_16
        Appearance49.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnOrder.Appearance = Appearance49
        Me.btnOrder.AutoTranslate = True
        Me.btnOrder.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.btnOrder.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOrder.Location = New System.Drawing.Point(455, 11)
        Me.btnOrder.Name = "btnOrder"
        Me.btnOrder.ShowOutline = False
        Me.btnOrder.Size = New System.Drawing.Size(148, 25)
        Me.btnOrder.TabIndex = 382
        Me.btnOrder.Tag = ""
        Me.btnOrder.Text = "Objednat z pobočky"
        '
        'btnExpedice
        '
        Me.btnExpedice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance50.Image = My.Resources.Resources.gray_up_arrow_16
        Appearance50.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnExpedice.Appearance = Appearance50
        Me.btnExpedice.AutoTranslate = True
        Me.btnExpedice.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.btnExpedice.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnExpedice.Location = New System.Drawing.Point(609, 10)
        Me.btnExpedice.Name = "btnExpedice"
        Me.btnExpedice.ShowOutline = False
        Me.btnExpedice.Size = New System.Drawing.Size(90, 25)
        Me.btnExpedice.TabIndex = 381
        Me.btnExpedice.Tag = ""
        Me.btnExpedice.Text = "Expedice"
        '
        'btnTiskProforma
        '
        Me.btnTiskProforma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance51.Image = My.Resources.Resources.PrinterBlue_16
        Appearance51.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnTiskProforma.Appearance = Appearance51
        Me.btnTiskProforma.AutoTranslate = True
        Me.btnTiskProforma.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.btnTiskProforma.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnTiskProforma.Location = New System.Drawing.Point(705, 10)
        Me.btnTiskProforma.Name = "btnTiskProforma"
        Me.btnTiskProforma.ShowOutline = False
        Me.btnTiskProforma.Size = New System.Drawing.Size(145, 25)
        Me.btnTiskProforma.TabIndex = 380
        Me.btnTiskProforma.Tag = ""
        Me.btnTiskProforma.Text = "Tisk proforma DL"
        '
        'btnZmeny
        '
        Appearance52.BackColor = System.Drawing.Color.LightGray
        Appearance52.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance52.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassTop50
        Appearance52.BorderColor = System.Drawing.Color.DarkGray
        Appearance52.FontData.BoldAsString = "False"
        Appearance52.Image = My.Resources.Resources.Pen_16
        Appearance52.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance52.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance52.TextHAlignAsString = "Center"
        Appearance52.TextVAlignAsString = "Middle"
        Me.btnZmeny.Appearance = Appearance52
        Me.btnZmeny.AutoTranslate = False
        Me.btnZmeny.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnZmeny.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnZmeny.Checked = False
        Appearance53.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance53.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance53.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance53.ForeColor = System.Drawing.Color.White
        Me.btnZmeny.HotTrackAppearance = Appearance53
        Me.btnZmeny.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnZmeny.Location = New System.Drawing.Point(8, 8)
        Me.btnZmeny.Name = "btnZmeny"
        Me.btnZmeny.Size = New System.Drawing.Size(28, 29)
        Me.btnZmeny.TabIndex = 379
        Me.btnZmeny.Text = " "
        Me.btnZmeny.UseAppStyling = False
        Me.btnZmeny.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnZmeny.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnOrderInfo
        '
        Appearance54.Image = My.Resources.Resources.XML_16
        Appearance54.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnOrderInfo.Appearance = Appearance54
        Me.btnOrderInfo.AutoTranslate = True
        Me.btnOrderInfo.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.btnOrderInfo.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOrderInfo.Location = New System.Drawing.Point(51, 9)
        Me.btnOrderInfo.Name = "btnOrderInfo"
        Me.btnOrderInfo.ShowOutline = False
        Me.btnOrderInfo.Size = New System.Drawing.Size(195, 28)
        Me.btnOrderInfo.TabIndex = 378
        Me.btnOrderInfo.Tag = ""
        Me.btnOrderInfo.Text = "Export informací o objednávce"
        '
        'UltraLabel3
        '
        Appearance55.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance55.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraLabel3.Appearance = Appearance55
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel3.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(1096, 1)
        Me.UltraLabel3.TabIndex = 377
        Me.UltraLabel3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 35)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(1096, 30)
        Me.IxlezaInfoPanel1.TabIndex = 436
        Me.IxlezaInfoPanel1.Visible = False
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 6, 13, 21, 2, 59, 804)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 6, 13, 21, 2, 59, 804)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.Off
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Document_24
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(24, 24)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(1096, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Tento_rok
        Me.ICaptionEditForm1.TabIndex = 437
        Me.ICaptionEditForm1.Text = "Objednávka"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'Objednavka_Odberatel
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(1096, 698)
        Me.Controls.Add(Me.Objednavka_Odberatel_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "Objednavka_Odberatel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:234#>"
        Me.Text = "Objednávka odběratele"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.cboDopravaPoddoprava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDruhObjednavky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDoprava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chk_Closed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Termin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl11.ResumeLayout(False)
        CType(Me.chkBlockExpedition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTypDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWaitForNextOrder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.chkSamostatnyDoklad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl12.ResumeLayout(False)
        Me.UltraTabPageControl12.PerformLayout()
        CType(Me.TxtObjedOdberatel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl6.PerformLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.tbCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbCustomer.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.Objednavka_Odberatel_Fill_Panel.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.tbDefault, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDefault.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.tbSupplier, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbSupplier.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
