Partial Class Doklad
    Inherits Ixleza.Controls.IForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Copy")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ctlDodava = New Ixleza.Partneri.ctlPartner()
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ctlFakturuje = New Ixleza.Partneri.ctlPartner()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox3 = New Ixleza.Controls.IGroupBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TxtCisloDokladuPuvodni = New Ixleza.Controls.ITextEditor()
        Me.LblCisloDokladuPuvodni = New Ixleza.Controls.ILabel()
        Me.btnZmenitStredisko = New Ixleza.Controls.NButton(Me.components)
        Me.DT_DPH = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.Label21 = New Ixleza.Controls.ILabel()
        Me.nm_Rok = New Ixleza.Controls.INumericEditor()
        Me.UltraLabel16 = New Ixleza.Controls.ILabel()
        Me.TxtCisloDokladu = New Ixleza.Controls.ITextEditor()
        Me.TxtVarSymbol = New Ixleza.Controls.ITextEditor()
        Me.lblDatumZavedeni = New Ixleza.Controls.ILabel()
        Me.UltraLabel15 = New Ixleza.Controls.ILabel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.DT_Splatnost = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.Label27 = New Ixleza.Controls.ILabel()
        Me.Label50 = New Ixleza.Controls.ILabel()
        Me.UltraLabel11 = New Ixleza.Controls.ILabel()
        Me.UltraLabel36 = New Ixleza.Controls.ILabel()
        Me.lblStredisko = New Ixleza.Controls.ILabel()
        Me.CboFormaUhrady = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label36 = New Ixleza.Controls.ILabel()
        Me.Label10 = New Ixleza.Controls.ILabel()
        Me.DT_ZdanitelnePlneni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.ChkDoruceno = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.CboVyrizuje = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblZavedl = New Ixleza.Controls.ILabel()
        Me.CboMesic = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.DT_Dodano = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.DT_Vystaveni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.LblIntCislo = New Ixleza.Controls.ILabel()
        Me.Label30 = New Ixleza.Controls.ILabel()
        Me.CtlLevelLock21 = New Core.ctlLevelLock2()
        Me.tbPhones_Customer = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.AX_Prijem_Polozky1 = New IxleZa.Prijem.AX_Prijem_Polozky()
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Prijem_Prejimka1 = New Prijem_Prejimka()
        Me.UltraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Prijem_Chyby1 = New Prijem_Chyby()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.btnVyhodnoceni = New Ixleza.Controls.IStandardButton()
        Me.btnPrevodChyb = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.btnPriceDetail = New Ixleza.Controls.IStandardButton()
        Me.btnFaktura = New Ixleza.Controls.IStandardButton()
        Me.btnVydejka = New Ixleza.Controls.IStandardButton()
        Me.lblDodaciListy = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.btnDodaciListy = New Ixleza.Controls.IStandardButton()
        Me.nm_BezDPH = New Ixleza.Controls.ILabel()
        Me.nm_DPH = New Ixleza.Controls.ILabel()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.nm_Celkem = New Ixleza.Controls.ILabel()
        Me.LblMena_Cizi_4 = New Ixleza.Controls.ILabel()
        Me.LblMena_Nase_1 = New Ixleza.Controls.ILabel()
        Me.Label20 = New Ixleza.Controls.ILabel()
        Me.LblMena_Cizi_2 = New Ixleza.Controls.ILabel()
        Me.LblMena_Cizi_7 = New Ixleza.Controls.ILabel()
        Me.LblMena_Cizi_1 = New Ixleza.Controls.ILabel()
        Me.nm_Zalohy = New Ixleza.Controls.ILabel()
        Me.nm_Celkem_Cizi = New Ixleza.Controls.ILabel()
        Me.LblMena_Cizi_6 = New Ixleza.Controls.ILabel()
        Me.LblMena_Nase_2 = New Ixleza.Controls.ILabel()
        Me.nm_Zalohy_Cizi = New Ixleza.Controls.ILabel()
        Me.LblMena_Nase_3 = New Ixleza.Controls.ILabel()
        Me.Label22 = New Ixleza.Controls.ILabel()
        Me.nm_sDPH = New Ixleza.Controls.ILabel()
        Me.nm_sDPH_Cizi = New Ixleza.Controls.ILabel()
        Me.LblMena_Nase_5 = New Ixleza.Controls.ILabel()
        Me.Label24 = New Ixleza.Controls.ILabel()
        Me.nm_DPH_Cizi = New Ixleza.Controls.ILabel()
        Me.LblMena_Nase_6 = New Ixleza.Controls.ILabel()
        Me.nm_BezDPH_Cizi = New Ixleza.Controls.ILabel()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.BtnDenikDokladu = New Ixleza.Controls.IStandardButton()
        Me.BtnUhrady = New Ixleza.Controls.IStandardButton()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.btnProvereni = New Ixleza.Controls.IStandardButton()
        Me.UltraTabPageControl18 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTextEditor1 = New Ixleza.Controls.ITextEditor()
        Me.UltraTextEditor2 = New Ixleza.Controls.ITextEditor()
        Me.UltraTextEditor3 = New Ixleza.Controls.ITextEditor()
        Me.UltraTextEditor4 = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel17 = New Ixleza.Controls.ILabel()
        Me.UltraLabel18 = New Ixleza.Controls.ILabel()
        Me.UltraLabel19 = New Ixleza.Controls.ILabel()
        Me.UltraLabel20 = New Ixleza.Controls.ILabel()
        Me.UltraLabel21 = New Ixleza.Controls.ILabel()
        Me.UltraLabel22 = New Ixleza.Controls.ILabel()
        Me.UltraLabel23 = New Ixleza.Controls.ILabel()
        Me.UltraTextEditor5 = New Ixleza.Controls.ITextEditor()
        Me.UltraTextEditor6 = New Ixleza.Controls.ITextEditor()
        Me.UltraTextEditor7 = New Ixleza.Controls.ITextEditor()
        Me.RadioButton1 = New Ixleza.Controls.IStandardOption()
        Me.UltraTextEditor8 = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel24 = New Ixleza.Controls.ILabel()
        Me.RadioButton2 = New Ixleza.Controls.IStandardOption()
        Me.UltraTabPageControl19 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl20 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.UltraTabPageControl21 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.UltraTabPageControl26 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTextEditor9 = New Ixleza.Controls.ITextEditor()
        Me.UltraTextEditor10 = New Ixleza.Controls.ITextEditor()
        Me.UltraTextEditor11 = New Ixleza.Controls.ITextEditor()
        Me.UltraTextEditor12 = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel26 = New Ixleza.Controls.ILabel()
        Me.UltraLabel27 = New Ixleza.Controls.ILabel()
        Me.UltraLabel28 = New Ixleza.Controls.ILabel()
        Me.UltraLabel29 = New Ixleza.Controls.ILabel()
        Me.UltraLabel30 = New Ixleza.Controls.ILabel()
        Me.UltraLabel31 = New Ixleza.Controls.ILabel()
        Me.UltraLabel32 = New Ixleza.Controls.ILabel()
        Me.UltraTextEditor13 = New Ixleza.Controls.ITextEditor()
        Me.UltraTextEditor14 = New Ixleza.Controls.ITextEditor()
        Me.UltraTextEditor15 = New Ixleza.Controls.ITextEditor()
        Me.RadioButton3 = New Ixleza.Controls.IStandardOption()
        Me.UltraTextEditor16 = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel33 = New Ixleza.Controls.ILabel()
        Me.RadioButton4 = New Ixleza.Controls.IStandardOption()
        Me.UltraTabPageControl28 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl29 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.UltraTabPageControl31 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnPozice = New Ixleza.Controls.IStandardButton()
        Me.btnTiskPrijemky = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel14 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.btnCisDokDod3 = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel47 = New Ixleza.Controls.ILabel()
        Me.btnCisDokDod2 = New Ixleza.Controls.IStandardButton()
        Me.CboDokladDodavatele_1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.btnCisDokDod1 = New Ixleza.Controls.IStandardButton()
        Me.TxtDokladDodavatele_1 = New Ixleza.Controls.ITextEditor()
        Me.TxtDokladDodavatele_3 = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel48 = New Ixleza.Controls.ILabel()
        Me.CboDokladDodavatele_3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboDokladDodavatele_2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label25 = New Ixleza.Controls.ILabel()
        Me.TxtDokladDodavatele_2 = New Ixleza.Controls.ITextEditor()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnsCRM = New Ixleza.Controls.IStandardButton()
        Me.btnsPrilohy = New Ixleza.Controls.IStandardButton()
        Me.tbMain = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage5 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraCalendarCombo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.InfoLabel1 = New Core.InfoLabel()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.UltraTabPageControl11.SuspendLayout()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.TxtCisloDokladuPuvodni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_DPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Rok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCisloDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtVarSymbol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Splatnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboFormaUhrady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_ZdanitelnePlneni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkDoruceno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboVyrizuje, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Dodano, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Vystaveni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPhones_Customer.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.UltraTabPageControl9.SuspendLayout()
        Me.UltraTabPageControl12.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.UltraTabPageControl18.SuspendLayout()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl20.SuspendLayout()
        Me.UltraTabPageControl21.SuspendLayout()
        Me.UltraTabPageControl26.SuspendLayout()
        CType(Me.UltraTextEditor9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl29.SuspendLayout()
        Me.UltraTabPageControl31.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.CboDokladDodavatele_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDokladDodavatele_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDokladDodavatele_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDokladDodavatele_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDokladDodavatele_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDokladDodavatele_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.tbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbMain.SuspendLayout()
        CType(Me.UltraCalendarCombo1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.ctlDodava)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(374, 126)
        '
        'ctlDodava
        '
        Me.ctlDodava.BackColor = System.Drawing.Color.Transparent
        Me.ctlDodava.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctlDodava.HledanyText = ""
        Me.ctlDodava.HoldSearchHistory = False
        Me.ctlDodava.IDKontakt = -1
        Me.ctlDodava.Location = New System.Drawing.Point(0, 0)
        Me.ctlDodava.Name = "ctlDodava"
        Me.ctlDodava.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.ctlDodava.Popisek_NazevFirmy = "Název :"
        Me.ctlDodava.Size = New System.Drawing.Size(374, 126)
        Me.ctlDodava.TabIndex = 0
        Me.ctlDodava.ToolsVisible = False
        Me.ctlDodava.ViewAddButton = True
        Me.ctlDodava.ViewAdresa = False
        Me.ctlDodava.ViewBankUcty = False
        Me.ctlDodava.ViewClearButton = False
        Me.ctlDodava.ViewDopravy = False
        Me.ctlDodava.ViewFormyUhrady = False
        Me.ctlDodava.ViewHledani = False
        Me.ctlDodava.ViewIcoDic = False
        Me.ctlDodava.ViewLokace = True
        Me.ctlDodava.ViewMena = False
        Me.ctlDodava.ViewMesto = True
        Me.ctlDodava.ViewNazev = True
        Me.ctlDodava.ViewPrijemce = False
        Me.ctlDodava.ViewProvozovny = False
        Me.ctlDodava.ViewStat = True
        Me.ctlDodava.ViewVystrahy = False
        Me.ctlDodava.ViewZkratka = False
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.Controls.Add(Me.ctlFakturuje)
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(374, 126)
        '
        'ctlFakturuje
        '
        Me.ctlFakturuje.BackColor = System.Drawing.Color.Transparent
        Me.ctlFakturuje.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctlFakturuje.HledanyText = ""
        Me.ctlFakturuje.HoldSearchHistory = False
        Me.ctlFakturuje.IDKontakt = -1
        Me.ctlFakturuje.Location = New System.Drawing.Point(0, 0)
        Me.ctlFakturuje.Name = "ctlFakturuje"
        Me.ctlFakturuje.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.ctlFakturuje.Popisek_NazevFirmy = "Název :"
        Me.ctlFakturuje.Size = New System.Drawing.Size(374, 126)
        Me.ctlFakturuje.TabIndex = 1
        Me.ctlFakturuje.ToolsVisible = False
        Me.ctlFakturuje.ViewAddButton = True
        Me.ctlFakturuje.ViewAdresa = False
        Me.ctlFakturuje.ViewBankUcty = False
        Me.ctlFakturuje.ViewClearButton = False
        Me.ctlFakturuje.ViewDopravy = False
        Me.ctlFakturuje.ViewFormyUhrady = False
        Me.ctlFakturuje.ViewHledani = False
        Me.ctlFakturuje.ViewIcoDic = False
        Me.ctlFakturuje.ViewLokace = True
        Me.ctlFakturuje.ViewMena = False
        Me.ctlFakturuje.ViewMesto = True
        Me.ctlFakturuje.ViewNazev = True
        Me.ctlFakturuje.ViewPrijemce = False
        Me.ctlFakturuje.ViewProvozovny = False
        Me.ctlFakturuje.ViewStat = True
        Me.ctlFakturuje.ViewVystrahy = False
        Me.ctlFakturuje.ViewZkratka = False
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.UltraGroupBox3)
        Me.UltraTabPageControl7.Controls.Add(Me.CtlLevelLock21)
        Me.UltraTabPageControl7.Controls.Add(Me.tbPhones_Customer)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(1038, 401)
        '
        'UltraGroupBox3
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.BackColor2 = System.Drawing.Color.Transparent
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.UltraGroupBox3.Appearance = Appearance1
        Me.UltraGroupBox3.AutoTranslate = True
        Me.UltraGroupBox3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox3.ContentAreaAppearance = Appearance2
        Me.UltraGroupBox3.ContentPadding.Top = 3
        Me.UltraGroupBox3.Controls.Add(Me.Panel4)
        Appearance3.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance3.FontData.BoldAsString = "True"
        Me.UltraGroupBox3.HeaderAppearance = Appearance3
        Me.UltraGroupBox3.Location = New System.Drawing.Point(399, 12)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(511, 330)
        Me.UltraGroupBox3.TabIndex = 424
        Me.UltraGroupBox3.Text = "Obecné"
        Me.UltraGroupBox3.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.TxtCisloDokladuPuvodni)
        Me.Panel4.Controls.Add(Me.LblCisloDokladuPuvodni)
        Me.Panel4.Controls.Add(Me.btnZmenitStredisko)
        Me.Panel4.Controls.Add(Me.DT_DPH)
        Me.Panel4.Controls.Add(Me.UltraLabel4)
        Me.Panel4.Controls.Add(Me.UltraLabel2)
        Me.Panel4.Controls.Add(Me.TxtPoznamka)
        Me.Panel4.Controls.Add(Me.Label21)
        Me.Panel4.Controls.Add(Me.nm_Rok)
        Me.Panel4.Controls.Add(Me.UltraLabel16)
        Me.Panel4.Controls.Add(Me.TxtCisloDokladu)
        Me.Panel4.Controls.Add(Me.TxtVarSymbol)
        Me.Panel4.Controls.Add(Me.lblDatumZavedeni)
        Me.Panel4.Controls.Add(Me.UltraLabel15)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.DT_Splatnost)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.Label27)
        Me.Panel4.Controls.Add(Me.Label50)
        Me.Panel4.Controls.Add(Me.UltraLabel11)
        Me.Panel4.Controls.Add(Me.UltraLabel36)
        Me.Panel4.Controls.Add(Me.lblStredisko)
        Me.Panel4.Controls.Add(Me.CboFormaUhrady)
        Me.Panel4.Controls.Add(Me.Label36)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.DT_ZdanitelnePlneni)
        Me.Panel4.Controls.Add(Me.ChkDoruceno)
        Me.Panel4.Controls.Add(Me.UltraLabel6)
        Me.Panel4.Controls.Add(Me.CboVyrizuje)
        Me.Panel4.Controls.Add(Me.lblZavedl)
        Me.Panel4.Controls.Add(Me.CboMesic)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.DT_Dodano)
        Me.Panel4.Controls.Add(Me.DT_Vystaveni)
        Me.Panel4.Controls.Add(Me.LblIntCislo)
        Me.Panel4.Controls.Add(Me.Label30)
        Me.Panel4.Location = New System.Drawing.Point(4, 19)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(496, 311)
        Me.Panel4.TabIndex = 0
        '
        'TxtCisloDokladuPuvodni
        '
        Me.TxtCisloDokladuPuvodni.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Me.TxtCisloDokladuPuvodni.AutoTranslate = True
        Me.TxtCisloDokladuPuvodni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtCisloDokladuPuvodni.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtCisloDokladuPuvodni.Location = New System.Drawing.Point(152, 278)
        Me.TxtCisloDokladuPuvodni.MaxLength = 20
        Me.TxtCisloDokladuPuvodni.Name = "TxtCisloDokladuPuvodni"
        Me.TxtCisloDokladuPuvodni.Size = New System.Drawing.Size(312, 19)
        Me.TxtCisloDokladuPuvodni.TabIndex = 440
        '
        'LblCisloDokladuPuvodni
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblCisloDokladuPuvodni.Appearance = Appearance4
        Me.LblCisloDokladuPuvodni.AutoTranslate = True
        Me.LblCisloDokladuPuvodni.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCisloDokladuPuvodni.Location = New System.Drawing.Point(8, 278)
        Me.LblCisloDokladuPuvodni.Name = "LblCisloDokladuPuvodni"
        Me.LblCisloDokladuPuvodni.Size = New System.Drawing.Size(142, 18)
        Me.LblCisloDokladuPuvodni.TabIndex = 439
        Me.LblCisloDokladuPuvodni.Tag = ""
        Me.LblCisloDokladuPuvodni.Text = "Čísla původních dokladů :"
        '
        'btnZmenitStredisko
        '
        Me.btnZmenitStredisko.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BackColor = System.Drawing.Color.LightGray
        Appearance5.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance5.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop20Bright
        Appearance5.BorderColor = System.Drawing.Color.DarkGray
        Appearance5.FontData.BoldAsString = "False"
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextVAlignAsString = "Middle"
        Me.btnZmenitStredisko.Appearance = Appearance5
        Me.btnZmenitStredisko.AutoTranslate = True
        Me.btnZmenitStredisko.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnZmenitStredisko.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnZmenitStredisko.Checked = False
        Appearance6.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance6.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance6.ForeColor = System.Drawing.Color.White
        Me.btnZmenitStredisko.HotTrackAppearance = Appearance6
        Me.btnZmenitStredisko.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnZmenitStredisko.Location = New System.Drawing.Point(452, 5)
        Me.btnZmenitStredisko.Name = "btnZmenitStredisko"
        Me.btnZmenitStredisko.Size = New System.Drawing.Size(35, 17)
        Me.btnZmenitStredisko.TabIndex = 438
        Me.btnZmenitStredisko.Text = "..."
        Me.btnZmenitStredisko.UseAppStyling = False
        Me.btnZmenitStredisko.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnZmenitStredisko.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'DT_DPH
        '
        Me.DT_DPH.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.DT_DPH.DateButtons.Add(DateButton1)
        Me.DT_DPH.Location = New System.Drawing.Point(152, 107)
        Me.DT_DPH.Name = "DT_DPH"
        Me.DT_DPH.NonAutoSizeHeight = 23
        Me.DT_DPH.Size = New System.Drawing.Size(100, 21)
        Me.DT_DPH.TabIndex = 357
        Me.DT_DPH.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'UltraLabel4
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance7
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel4.Location = New System.Drawing.Point(25, 108)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel4.Size = New System.Drawing.Size(125, 18)
        Me.UltraLabel4.TabIndex = 356
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Datum přijetí (DPH) :"
        '
        'UltraLabel2
        '
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance8
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Location = New System.Drawing.Point(32, 238)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(118, 18)
        Me.UltraLabel2.TabIndex = 334
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Poznámka:"
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtPoznamka.Location = New System.Drawing.Point(152, 238)
        Me.TxtPoznamka.MaxLength = 500
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(312, 38)
        Me.TxtPoznamka.TabIndex = 4
        '
        'Label21
        '
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.Label21.Appearance = Appearance9
        Me.Label21.AutoTranslate = True
        Me.Label21.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(40, 3)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(112, 17)
        Me.Label21.TabIndex = 327
        Me.Label21.Tag = ""
        Me.Label21.Text = "Interní číslo :"
        '
        'nm_Rok
        '
        Me.nm_Rok.AcceptNegative = False
        Me.nm_Rok.AutoRound = False
        Me.nm_Rok.AutoTranslate = True
        Me.nm_Rok.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Rok.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.nm_Rok.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.nm_Rok.FormatString = "####"
        Me.nm_Rok.IsCurrencyEditor = False
        Me.nm_Rok.Location = New System.Drawing.Point(398, 130)
        Me.nm_Rok.MaskInput = "nnnn"
        Me.nm_Rok.MaxValue = New Decimal(New Integer() {2050, 0, 0, 0})
        Me.nm_Rok.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nm_Rok.Name = "nm_Rok"
        Me.nm_Rok.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Rok.PromptChar = " "c
        Me.nm_Rok.Size = New System.Drawing.Size(66, 19)
        Me.nm_Rok.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_Rok.TabIndex = 311
        '
        'UltraLabel16
        '
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel16.Appearance = Appearance10
        Me.UltraLabel16.AutoTranslate = True
        Me.UltraLabel16.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel16.Location = New System.Drawing.Point(41, 22)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(112, 20)
        Me.UltraLabel16.TabIndex = 328
        Me.UltraLabel16.Tag = ""
        Me.UltraLabel16.Text = "Zavedl :"
        '
        'TxtCisloDokladu
        '
        Me.TxtCisloDokladu.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Me.TxtCisloDokladu.AutoTranslate = True
        Me.TxtCisloDokladu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtCisloDokladu.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtCisloDokladu.Location = New System.Drawing.Point(152, 172)
        Me.TxtCisloDokladu.MaxLength = 40
        Me.TxtCisloDokladu.Name = "TxtCisloDokladu"
        Me.TxtCisloDokladu.Size = New System.Drawing.Size(135, 19)
        Me.TxtCisloDokladu.TabIndex = 271
        '
        'TxtVarSymbol
        '
        Me.TxtVarSymbol.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Me.TxtVarSymbol.AutoTranslate = True
        Me.TxtVarSymbol.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        EditorButton1.Key = "Copy"
        EditorButton1.Text = ">"
        Me.TxtVarSymbol.ButtonsLeft.Add(EditorButton1)
        Me.TxtVarSymbol.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtVarSymbol.Location = New System.Drawing.Point(348, 172)
        Me.TxtVarSymbol.Name = "TxtVarSymbol"
        Me.TxtVarSymbol.Size = New System.Drawing.Size(116, 19)
        Me.TxtVarSymbol.TabIndex = 289
        '
        'lblDatumZavedeni
        '
        Me.lblDatumZavedeni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.FontData.Name = "Tahoma"
        Appearance11.FontData.SizeInPoints = 8.25!
        Appearance11.ForeColor = System.Drawing.Color.Black
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblDatumZavedeni.Appearance = Appearance11
        Me.lblDatumZavedeni.AutoTranslate = True
        Me.lblDatumZavedeni.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDatumZavedeni.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDatumZavedeni.ForeColor = System.Drawing.Color.Crimson
        Me.lblDatumZavedeni.Location = New System.Drawing.Point(155, 45)
        Me.lblDatumZavedeni.Name = "lblDatumZavedeni"
        Me.lblDatumZavedeni.Size = New System.Drawing.Size(332, 17)
        Me.lblDatumZavedeni.TabIndex = 333
        Me.lblDatumZavedeni.Text = "2003001001"
        Me.lblDatumZavedeni.WrapText = False
        '
        'UltraLabel15
        '
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = Appearance12
        Me.UltraLabel15.AutoTranslate = True
        Me.UltraLabel15.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel15.Location = New System.Drawing.Point(253, 3)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(72, 17)
        Me.UltraLabel15.TabIndex = 329
        Me.UltraLabel15.Tag = "<LS:983#>"
        Me.UltraLabel15.Text = "Středisko :"
        '
        'Label2
        '
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance13
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(31, 172)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 18)
        Me.Label2.TabIndex = 114
        Me.Label2.Tag = ""
        Me.Label2.Text = "Číslo dokladu :"
        '
        'DT_Splatnost
        '
        Me.DT_Splatnost.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.DT_Splatnost.DateButtons.Add(DateButton2)
        Me.DT_Splatnost.Location = New System.Drawing.Point(258, 83)
        Me.DT_Splatnost.Name = "DT_Splatnost"
        Me.DT_Splatnost.NonAutoSizeHeight = 23
        Me.DT_Splatnost.Size = New System.Drawing.Size(100, 21)
        Me.DT_Splatnost.TabIndex = 287
        Me.DT_Splatnost.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Label9
        '
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.Label9.Appearance = Appearance14
        Me.Label9.AutoTranslate = True
        Me.Label9.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(322, 130)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(73, 19)
        Me.Label9.TabIndex = 314
        Me.Label9.Tag = "<LS:992#>"
        Me.Label9.Text = "Účetní rok :"
        '
        'Label27
        '
        Appearance15.TextHAlignAsString = "Left"
        Me.Label27.Appearance = Appearance15
        Me.Label27.AutoTranslate = True
        Me.Label27.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(152, 65)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(100, 16)
        Me.Label27.TabIndex = 262
        Me.Label27.Tag = "<LS:986#>"
        Me.Label27.Text = "Vystavení"
        '
        'Label50
        '
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.Label50.Appearance = Appearance16
        Me.Label50.AutoTranslate = True
        Me.Label50.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label50.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(31, 151)
        Me.Label50.Name = "Label50"
        Me.Label50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label50.Size = New System.Drawing.Size(119, 18)
        Me.Label50.TabIndex = 306
        Me.Label50.Tag = ""
        Me.Label50.Text = "Forma úhrady :"
        '
        'UltraLabel11
        '
        Appearance17.TextHAlignAsString = "Left"
        Me.UltraLabel11.Appearance = Appearance17
        Me.UltraLabel11.AutoTranslate = True
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel11.Location = New System.Drawing.Point(364, 65)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel11.Size = New System.Drawing.Size(100, 16)
        Me.UltraLabel11.TabIndex = 309
        Me.UltraLabel11.Tag = "<LS:988#>"
        Me.UltraLabel11.Text = "DUZP"
        '
        'UltraLabel36
        '
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel36.Appearance = Appearance18
        Me.UltraLabel36.AutoTranslate = True
        Me.UltraLabel36.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel36.Location = New System.Drawing.Point(40, 43)
        Me.UltraLabel36.Name = "UltraLabel36"
        Me.UltraLabel36.Size = New System.Drawing.Size(112, 20)
        Me.UltraLabel36.TabIndex = 332
        Me.UltraLabel36.Tag = ""
        Me.UltraLabel36.Text = "Datum zavedení :"
        '
        'lblStredisko
        '
        Me.lblStredisko.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance19.FontData.Name = "Tahoma"
        Appearance19.FontData.SizeInPoints = 8.25!
        Appearance19.ForeColor = System.Drawing.Color.Black
        Appearance19.TextHAlignAsString = "Left"
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblStredisko.Appearance = Appearance19
        Me.lblStredisko.AutoTranslate = True
        Me.lblStredisko.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblStredisko.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStredisko.ForeColor = System.Drawing.Color.Crimson
        Me.lblStredisko.Location = New System.Drawing.Point(330, 5)
        Me.lblStredisko.Name = "lblStredisko"
        Me.lblStredisko.Size = New System.Drawing.Size(116, 17)
        Me.lblStredisko.TabIndex = 330
        Me.lblStredisko.Text = "2003001001"
        Me.lblStredisko.WrapText = False
        '
        'CboFormaUhrady
        '
        Me.CboFormaUhrady.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboFormaUhrady.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.CboFormaUhrady.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.CboFormaUhrady.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboFormaUhrady.Location = New System.Drawing.Point(152, 151)
        Me.CboFormaUhrady.Name = "CboFormaUhrady"
        Me.CboFormaUhrady.Size = New System.Drawing.Size(312, 19)
        Me.CboFormaUhrady.TabIndex = 307
        '
        'Label36
        '
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextVAlignAsString = "Middle"
        Me.Label36.Appearance = Appearance20
        Me.Label36.AutoTranslate = True
        Me.Label36.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ctlDodava As Ixleza.Partneri.ctlPartner
    Friend WithEvents UltraTabPageControl11 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ctlFakturuje As Ixleza.Partneri.ctlPartner
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents btnZmenitStredisko As Ixleza.Controls.NButton
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents nm_Rok As Ixleza.Controls.INumericEditor
    Friend WithEvents CboFormaUhrady As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ChkDoruceno As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents CboVyrizuje As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents tbPhones_Customer As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents AX_Prijem_Polozky1 As IxleZa.Prijem.AX_Prijem_Polozky
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl12 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Prijem_Chyby1 As Prijem_Chyby
    Friend WithEvents btnVyhodnoceni As Ixleza.Controls.IStandardButton
    Friend WithEvents btnPrevodChyb As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Cizi_7 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Cizi_1 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Zalohy As Ixleza.Controls.ILabel
    Friend WithEvents nm_Celkem_Cizi As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Cizi_6 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Nase_2 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Zalohy_Cizi As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Nase_3 As Ixleza.Controls.ILabel
    Friend WithEvents nm_sDPH As Ixleza.Controls.ILabel
    Friend WithEvents nm_sDPH_Cizi As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Nase_5 As Ixleza.Controls.ILabel
    Friend WithEvents nm_DPH_Cizi As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Nase_6 As Ixleza.Controls.ILabel
    Friend WithEvents nm_BezDPH_Cizi As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents BtnDenikDokladu As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnUhrady As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraTabPageControl18 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel22 As Ixleza.Controls.ILabel
    Friend WithEvents btnPozice As Ixleza.Controls.IStandardButton
    Friend WithEvents btnsCRM As Ixleza.Controls.IStandardButton
    Friend WithEvents btnsPrilohy As Ixleza.Controls.IStandardButton
    Friend WithEvents tbMain As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage5 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar

End Class
