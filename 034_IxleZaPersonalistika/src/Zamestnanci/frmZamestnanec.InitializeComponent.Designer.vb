Namespace Zamestnanci
Partial Class frmZamestnanec
    Inherits Ixleza.Controls.IForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmZamestnanec))
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton4 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim DateButton5 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab13 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnKartaUzivatele = New Core.DescButtonVertical()
        Me.btnZamestnanec = New Core.DescButtonVertical()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraGroupBox9 = New Ixleza.Controls.IGroupBox()
        Me.AX_Kontakt1 = New AX_Kontakt()
        Me.UltraGroupBox8 = New Ixleza.Controls.IGroupBox()
        Me.ImageView1 = New Core.ImageView()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.tOPEvid = New Ixleza.Controls.ITextEditor()
        Me.btnRodneCislo = New Ixleza.Controls.IStandardButton()
        Me.Label27 = New Ixleza.Controls.ILabel()
        Me.Label11 = New Ixleza.Controls.ILabel()
        Me.Label28 = New Ixleza.Controls.ILabel()
        Me.Label10 = New Ixleza.Controls.ILabel()
        Me.tStatniPrislusnost = New Ixleza.Controls.ITextEditor()
        Me.tOPPoradCislo = New Ixleza.Controls.ITextEditor()
        Me.tTBKraj = New Ixleza.Controls.ITextEditor()
        Me.cboOPDatumVydani = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.cboNarozeniStat = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.Label34 = New Ixleza.Controls.ILabel()
        Me.tOPVydanKym = New Ixleza.Controls.ITextEditor()
        Me.Label15 = New Ixleza.Controls.ILabel()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.Label14 = New Ixleza.Controls.ILabel()
        Me.Label31 = New Ixleza.Controls.ILabel()
        Me.Label8 = New Ixleza.Controls.ILabel()
        Me.Label16 = New Ixleza.Controls.ILabel()
        Me.tNarozeniKraj = New Ixleza.Controls.ITextEditor()
        Me.tPBPSC = New Ixleza.Controls.ITextEditor()
        Me.cboNarozeniDatum = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.tNarozeniMisto = New Ixleza.Controls.ITextEditor()
        Me.cboTitulPred = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.Label32 = New Ixleza.Controls.ILabel()
        Me.Label26 = New Ixleza.Controls.ILabel()
        Me.btnTBPSC = New Ixleza.Controls.IStandardButton()
        Me.cboPBStat = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.Label33 = New Ixleza.Controls.ILabel()
        Me.tTBUlice = New Ixleza.Controls.ITextEditor()
        Me.btnPBPSC = New Ixleza.Controls.IStandardButton()
        Me.cboTBStat = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.tPBKraj = New Ixleza.Controls.ITextEditor()
        Me.cboTitulZa = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.tPBMisto = New Ixleza.Controls.ITextEditor()
        Me.Label17 = New Ixleza.Controls.ILabel()
        Me.tPBUlice = New Ixleza.Controls.ITextEditor()
        Me.tRodne = New Ixleza.Controls.ITextEditor()
        Me.tTBPSC = New Ixleza.Controls.ITextEditor()
        Me.tPrijmeni = New Ixleza.Controls.ITextEditor()
        Me.Label18 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.tTBMisto = New Ixleza.Controls.ITextEditor()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.Label19 = New Ixleza.Controls.ILabel()
        Me.tJmeno = New Ixleza.Controls.ITextEditor()
        Me.Label20 = New Ixleza.Controls.ILabel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl16 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlPracovniPomery1 = New ctlPracovniPomery()
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.AX_ZamestnaniJine1 = New AX_OccupCur()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.AX_ZamestnaniPredchozi1 = New AX_ZamestnaniPredchozi()
        Me.UltraLabel10 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl27 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.AX_Jazyky1 = New AX_Jazyky()
        Me.UltraLabel9 = New Ixleza.Controls.ILabel()
        Me.AX_Skoleni1 = New AX_Dependants()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.AX_Vzdelani1 = New AX_Vzdelani()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl29 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.tZdravStavPopis = New Ixleza.Controls.ITextEditor()
        Me.Label57 = New Ixleza.Controls.ILabel()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.btnCisZdrav = New Ixleza.Controls.IStandardButton()
        Me.cboZPNazev = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label12 = New Ixleza.Controls.ILabel()
        Me.tZPCisloUctu = New Ixleza.Controls.ITextEditor()
        Me.Label13 = New Ixleza.Controls.ILabel()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.chckPobiranyDuchod = New Ixleza.Controls.IStandardCheckBox()
        Me.btnCisDuchMena = New Ixleza.Controls.IStandardButton()
        Me.tDuchodVyse = New Ixleza.Controls.ITextEditor()
        Me.cboDuchodMena = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboDuchodDatumVymeru = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.Label56 = New Ixleza.Controls.ILabel()
        Me.Label55 = New Ixleza.Controls.ILabel()
        Me.tDuchodDruh = New Ixleza.Controls.ITextEditor()
        Me.Label54 = New Ixleza.Controls.ILabel()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.chckZPC = New Ixleza.Controls.IStandardCheckBox()
        Me.cboInvalidDatumVymeru = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.cboInvalidOd = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.Label52 = New Ixleza.Controls.ILabel()
        Me.Label53 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl30 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox6 = New Ixleza.Controls.IGroupBox()
        Me.btnCis_DopravaDoZamestnani = New Ixleza.Controls.IStandardButton()
        Me.Label58 = New Ixleza.Controls.ILabel()
        Me.cboDopravaDoZamestnani = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.tOdbZnalosti = New Ixleza.Controls.ITextEditor()
        Me.UltraGroupBox7 = New Ixleza.Controls.IGroupBox()
        Me.AX_RodinniPrislusnici1 = New AX_RodinniPrislusnici()
        Me.UltraGroupBox5 = New Ixleza.Controls.IGroupBox()
        Me.Label46 = New Ixleza.Controls.ILabel()
        Me.tPracSocUrad = New Ixleza.Controls.ITextEditor()
        Me.tSoudniRizeni = New Ixleza.Controls.ITextEditor()
        Me.tSnatekRozvod = New Ixleza.Controls.ITextEditor()
        Me.Label45 = New Ixleza.Controls.ILabel()
        Me.Label47 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl28 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlNapomenutiPochvaly1 = New ctlNapomenutiPochvaly()
        Me.UltraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.FilesView1 = New Core.FilesView()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Uzivatele_BankUcty1 = New Uzivatele_BankUcty()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.frm_Zamestnanec_Fill_Panel = New System.Windows.Forms.Panel()
        Me.tbPhones_Customer = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.Panel_Cancel = New System.Windows.Forms.Panel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.IxlezaCaptionForm1 = New Core.IxlezaCaptionForm()
        Me.UltraTabPageControl9.SuspendLayout()
        CType(Me.UltraGroupBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox9.SuspendLayout()
        CType(Me.UltraGroupBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox8.SuspendLayout()
        CType(Me.tOPEvid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tStatniPrislusnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tOPPoradCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tTBKraj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOPDatumVydani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNarozeniStat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tOPVydanKym, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tNarozeniKraj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tPBPSC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNarozeniDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tNarozeniMisto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTitulPred, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPBStat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tTBUlice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTBStat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tPBKraj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTitulZa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tPBMisto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tPBUlice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tRodne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tTBPSC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tPrijmeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tTBMisto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tJmeno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl16.SuspendLayout()
        Me.UltraTabPageControl10.SuspendLayout()
        Me.UltraTabPageControl27.SuspendLayout()
        Me.UltraTabPageControl29.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        CType(Me.tZdravStavPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        CType(Me.cboZPNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tZPCisloUctu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox16.SuspendLayout()
        CType(Me.chckPobiranyDuchod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tDuchodVyse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDuchodMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDuchodDatumVymeru, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tDuchodDruh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox15.SuspendLayout()
        CType(Me.chckZPC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboInvalidDatumVymeru, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboInvalidOd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl30.SuspendLayout()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox6.SuspendLayout()
        CType(Me.cboDopravaDoZamestnani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tOdbZnalosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox7.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.tPracSocUrad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tSoudniRizeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tSnatekRozvod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl28.SuspendLayout()
        Me.UltraTabPageControl12.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.frm_Zamestnanec_Fill_Panel.SuspendLayout()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPhones_Customer.SuspendLayout()
        Me.Panel_Cancel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl9.Controls.Add(Me.btnKartaUzivatele)
        Me.UltraTabPageControl9.Controls.Add(Me.btnZamestnanec)
        Me.UltraTabPageControl9.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl9.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl9.Controls.Add(Me.UltraGroupBox9)
        Me.UltraTabPageControl9.Controls.Add(Me.UltraGroupBox8)
        Me.UltraTabPageControl9.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl9.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl9.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl9.Controls.Add(Me.tOPEvid)
        Me.UltraTabPageControl9.Controls.Add(Me.btnRodneCislo)
        Me.UltraTabPageControl9.Controls.Add(Me.Label27)
        Me.UltraTabPageControl9.Controls.Add(Me.Label11)
        Me.UltraTabPageControl9.Controls.Add(Me.Label28)
        Me.UltraTabPageControl9.Controls.Add(Me.Label10)
        Me.UltraTabPageControl9.Controls.Add(Me.tStatniPrislusnost)
        Me.UltraTabPageControl9.Controls.Add(Me.tOPPoradCislo)
        Me.UltraTabPageControl9.Controls.Add(Me.tTBKraj)
        Me.UltraTabPageControl9.Controls.Add(Me.cboOPDatumVydani)
        Me.UltraTabPageControl9.Controls.Add(Me.cboNarozeniStat)
        Me.UltraTabPageControl9.Controls.Add(Me.Label9)
        Me.UltraTabPageControl9.Controls.Add(Me.Label34)
        Me.UltraTabPageControl9.Controls.Add(Me.tOPVydanKym)
        Me.UltraTabPageControl9.Controls.Add(Me.Label15)
        Me.UltraTabPageControl9.Controls.Add(Me.Label7)
        Me.UltraTabPageControl9.Controls.Add(Me.Label14)
        Me.UltraTabPageControl9.Controls.Add(Me.Label31)
        Me.UltraTabPageControl9.Controls.Add(Me.Label8)
        Me.UltraTabPageControl9.Controls.Add(Me.Label16)
        Me.UltraTabPageControl9.Controls.Add(Me.tNarozeniKraj)
        Me.UltraTabPageControl9.Controls.Add(Me.tPBPSC)
        Me.UltraTabPageControl9.Controls.Add(Me.cboNarozeniDatum)
        Me.UltraTabPageControl9.Controls.Add(Me.tNarozeniMisto)
        Me.UltraTabPageControl9.Controls.Add(Me.cboTitulPred)
        Me.UltraTabPageControl9.Controls.Add(Me.Label4)
        Me.UltraTabPageControl9.Controls.Add(Me.Label32)
        Me.UltraTabPageControl9.Controls.Add(Me.Label26)
        Me.UltraTabPageControl9.Controls.Add(Me.btnTBPSC)
        Me.UltraTabPageControl9.Controls.Add(Me.cboPBStat)
        Me.UltraTabPageControl9.Controls.Add(Me.Label1)
        Me.UltraTabPageControl9.Controls.Add(Me.Label33)
        Me.UltraTabPageControl9.Controls.Add(Me.tTBUlice)
        Me.UltraTabPageControl9.Controls.Add(Me.btnPBPSC)
        Me.UltraTabPageControl9.Controls.Add(Me.cboTBStat)
        Me.UltraTabPageControl9.Controls.Add(Me.tPBKraj)
        Me.UltraTabPageControl9.Controls.Add(Me.cboTitulZa)
        Me.UltraTabPageControl9.Controls.Add(Me.tPBMisto)
        Me.UltraTabPageControl9.Controls.Add(Me.Label17)
        Me.UltraTabPageControl9.Controls.Add(Me.tPBUlice)
        Me.UltraTabPageControl9.Controls.Add(Me.tRodne)
        Me.UltraTabPageControl9.Controls.Add(Me.tTBPSC)
        Me.UltraTabPageControl9.Controls.Add(Me.tPrijmeni)
        Me.UltraTabPageControl9.Controls.Add(Me.Label18)
        Me.UltraTabPageControl9.Controls.Add(Me.Label3)
        Me.UltraTabPageControl9.Controls.Add(Me.tTBMisto)
        Me.UltraTabPageControl9.Controls.Add(Me.Label6)
        Me.UltraTabPageControl9.Controls.Add(Me.Label19)
        Me.UltraTabPageControl9.Controls.Add(Me.tJmeno)
        Me.UltraTabPageControl9.Controls.Add(Me.Label20)
        Me.UltraTabPageControl9.Controls.Add(Me.Label2)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(976, 463)
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Location = New System.Drawing.Point(440, 359)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(528, 1)
        Me.Panel2.TabIndex = 341
        '
        'btnKartaUzivatele
        '
        Me.btnKartaUzivatele.ButtonHeight = 42
        Me.btnKartaUzivatele.ButtonText = "Vytvořit kartu uživatele"
        Me.btnKartaUzivatele.ColorScheme = Core.DescButtonVertical.ColorSchemes.White
        Me.btnKartaUzivatele.LabelText = "Vytvořit kartu uživatele"
        Me.btnKartaUzivatele.Location = New System.Drawing.Point(711, 367)
        Me.btnKartaUzivatele.Name = "btnKartaUzivatele"
        Me.btnKartaUzivatele.Size = New System.Drawing.Size(250, 87)
        Me.btnKartaUzivatele.TabIndex = 26
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnKartaUzivatele.TextLabelAppearance = Appearance1
        '
        'btnZamestnanec
        '
        Me.btnZamestnanec.ButtonHeight = 42
        Me.btnZamestnanec.ButtonText = "Archivovat zaměstnance"
        Me.btnZamestnanec.ColorScheme = Core.DescButtonVertical.ColorSchemes.White
        Me.btnZamestnanec.LabelText = "Zaměstnanec je aktivní"
        Me.btnZamestnanec.Location = New System.Drawing.Point(447, 367)
        Me.btnZamestnanec.Name = "btnZamestnanec"
        Me.btnZamestnanec.Size = New System.Drawing.Size(250, 87)
        Me.btnZamestnanec.TabIndex = 25
        Appearance7.Image = My.Resources.Resources.ChronoSync_16
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnZamestnanec.TextLabelAppearance = Appearance7
        '
        'UltraLabel6
        '
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance8
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Location = New System.Drawing.Point(625, 187)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(102, 18)
        Me.UltraLabel6.TabIndex = 336
        Me.UltraLabel6.Text = "Místo narození"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Location = New System.Drawing.Point(112, 182)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(856, 1)
        Me.Panel1.TabIndex = 335
        '
        'UltraGroupBox9
        '
        Me.UltraGroupBox9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox9.AutoTranslate = True
        Me.UltraGroupBox9.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Flat
        Appearance10.BorderColor = System.Drawing.Color.LightGray
        Me.UltraGroupBox9.ContentAreaAppearance = Appearance10
        Me.UltraGroupBox9.Controls.Add(Me.AX_Kontakt1)
        Appearance13.BackColor = System.Drawing.Color.White
        Appearance13.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50_NonAdjustable
        Appearance13.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.UltraGroupBox9.HeaderAppearance = Appearance13
        Me.UltraGroupBox9.Location = New System.Drawing.Point(625, 3)
        Me.UltraGroupBox9.Name = "UltraGroupBox9"
        Me.UltraGroupBox9.Size = New System.Drawing.Size(345, 168)
        Me.UltraGroupBox9.TabIndex = 334
        Me.UltraGroupBox9.Text = "Kontakty"
        Me.UltraGroupBox9.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'AX_Kontakt1
        '
        Me.AX_Kontakt1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Kontakt1.Location = New System.Drawing.Point(2, 18)
        Me.AX_Kontakt1.Name = "AX_Kontakt1"
        Me.AX_Kontakt1.Size = New System.Drawing.Size(341, 148)
        Me.AX_Kontakt1.TabIndex = 0
        '
        'UltraGroupBox8
        '
        Me.UltraGroupBox8.AutoTranslate = True
        Me.UltraGroupBox8.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Flat
        Appearance32.BorderColor = System.Drawing.Color.LightGray
        Me.UltraGroupBox8.ContentAreaAppearance = Appearance32
        Me.UltraGroupBox8.Controls.Add(Me.ImageView1)
        Appearance36.BackColor = System.Drawing.Color.White
        Appearance36.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50_NonAdjustable
        Appearance36.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.UltraGroupBox8.HeaderAppearance = Appearance36
        Me.UltraGroupBox8.Location = New System.Drawing.Point(426, 3)
        Me.UltraGroupBox8.Name = "UltraGroupBox8"
        Me.UltraGroupBox8.Size = New System.Drawing.Size(195, 168)
        Me.UltraGroupBox8.TabIndex = 333
        Me.UltraGroupBox8.Text = "Foto"
        Me.UltraGroupBox8.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'ImageView1
        '
        Me.ImageView1.Border = False
        Me.ImageView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ImageView1.Location = New System.Drawing.Point(2, 18)
        Me.ImageView1.Name = "ImageView1"
        Me.ImageView1.Size = New System.Drawing.Size(191, 148)
        Me.ImageView1.TabIndex = 0
        Me.ImageView1.ViewControlButtons = True
        '
        'UltraLabel5
        '
        Appearance41.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance41
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(625, 251)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(308, 16)
        Me.UltraLabel5.TabIndex = 332
        Me.UltraLabel5.Text = "Občanský průkaz"
        '
        'UltraLabel3
        '
        Appearance49.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance49
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(112, 334)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(308, 16)
        Me.UltraLabel3.TabIndex = 331
        Me.UltraLabel3.Text = "Přechodné bydliště"
        '
        'UltraLabel2
        '
        Appearance54.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance54
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Location = New System.Drawing.Point(112, 188)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(308, 16)
        Me.UltraLabel2.TabIndex = 330
        Me.UltraLabel2.Text = "Trvalé bydliště"
        '
        'tOPEvid
        '
        Me.tOPEvid.AutoTranslate = True
        Me.tOPEvid.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.tOPEvid.Location = New System.Drawing.Point(625, 270)
        Me.tOPEvid.Name = "tOPEvid"
        Me.tOPEvid.Size = New System.Drawing.Size(128, 19)
        Me.tOPEvid.TabIndex = 21
        Me.tOPEvid.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnRodneCislo
        '
        Me.btnRodneCislo.AutoTranslate = True
        Me.btnRodneCislo.ImageSize = New System.Drawing.Size(12, 12)
        Me.btnRodneCislo.Location = New System.Drawing.Point(236, 108)
        Me.btnRodneCislo.Name = "btnRodneCislo"
        Me.btnRodneCislo.ShowOutline = False
        Me.btnRodneCislo.Size = New System.Drawing.Size(92, 22)
        Me.btnRodneCislo.TabIndex = 6
        Me.btnRodneCislo.Text = "Rodné číslo "
        '
        'Label27
        '
        Appearance34.TextHAlignAsString = "Right"
        Appearance34.TextVAlignAsString = "Middle"
        Me.Label27.Appearance = Appearance34
        Me.Label27.AutoTranslate = True
        Me.Label27.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(521, 270)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(102, 18)
        Me.Label27.TabIndex = 305
        Me.Label27.Text = "Evid. číslo :"
        '
        'Label11
        '
        Appearance40.TextHAlignAsString = "Right"
        Appearance40.TextVAlignAsString = "Middle"
        Me.Label11.Appearance = Appearance40
        Me.Label11.AutoTranslate = True
        Me.Label11.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(521, 332)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(102, 18)
        Me.Label11.TabIndex = 311
        Me.Label11.Text = "Vydán kým :"
        '
        'Label28
        '
        Appearance33.TextHAlignAsString = "Right"
        Appearance33.TextVAlignAsString = "Middle"
        Me.Label28.Appearance = Appearance33
        Me.Label28.AutoTranslate = True
        Me.Label28.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(4, 366)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(106, 16)
        Me.Label28.TabIndex = 327
        Me.Label28.Text = "PSČ :"
        '
        'Label10
        '
        Appearance39.TextHAlignAsString = "Right"
        Appearance39.TextVAlignAsString = "Middle"
        Me.Label10.Appearance = Appearance39
        Me.Label10.AutoTranslate = True
        Me.Label10.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(521, 292)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(102, 18)
        Me.Label10.TabIndex = 310
        Me.Label10.Text = "Datum vydání :"
        '
        'tStatniPrislusnost
        '
        Me.tStatniPrislusnost.AutoTranslate = True
        Me.tStatniPrislusnost.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.tStatniPrislusnost.Location = New System.Drawing.Point(112, 131)
        Me.tStatniPrislusnost.Name = "tStatniPrislusnost"
        Me.tStatniPrislusnost.Size = New System.Drawing.Size(118, 19)
        Me.tStatniPrislusnost.TabIndex = 7
        Me.tStatniPrislusnost.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tOPPoradCislo
        '
        Me.tOPPoradCislo.AutoTranslate = True
        Me.tOPPoradCislo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.tOPPoradCislo.Location = New System.Drawing.Point(625, 312)
        Me.tOPPoradCislo.Name = "tOPPoradCislo"
        Me.tOPPoradCislo.Size = New System.Drawing.Size(128, 19)
        Me.tOPPoradCislo.TabIndex = 23
        Me.tOPPoradCislo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tTBKraj
        '
        Me.tTBKraj.AutoTranslate = True
        Me.tTBKraj.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.tTBKraj.Location = New System.Drawing.Point(112, 269)
        Me.tTBKraj.Name = "tTBKraj"
        Me.tTBKraj.Size = New System.Drawing.Size(308, 19)
        Me.tTBKraj.TabIndex = 12
        Me.tTBKraj.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboOPDatumVydani
        '
        Me.cboOPDatumVydani.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Me.cboOPDatumVydani.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboOPDatumVydani.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Automatic
        Me.cboOPDatumVydani.DateButtons.Add(DateButton1)
        Me.cboOPDatumVydani.Format = "dd.MM.yyyy"
        Me.cboOPDatumVydani.Location = New System.Drawing.Point(625, 290)
        Me.cboOPDatumVydani.Name = "cboOPDatumVydani"
        Me.cboOPDatumVydani.NonAutoSizeHeight = 23
        Me.cboOPDatumVydani.NullDateLabel = ""
        Me.cboOPDatumVydani.Size = New System.Drawing.Size(128, 21)
        Me.cboOPDatumVydani.TabIndex = 22
        Me.cboOPDatumVydani.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboOPDatumVydani.Value = CType(resources.GetObject("cboOPDatumVydani.Value"), Object)
        '
        'cboNarozeniStat
        '
        Me.cboNarozeniStat.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Me.cboNarozeniStat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboNarozeniStat.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboNarozeniStat.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Automatic
        Me.cboNarozeniStat.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboNarozeniStat.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboNarozeniStat.Location = New System.Drawing.Point(625, 228)
        Me.cboNarozeniStat.MaxDropDownItems = 15
        Me.cboNarozeniStat.Name = "cboNarozeniStat"
        Me.cboNarozeniStat.Size = New System.Drawing.Size(343, 19)
        Me.cboNarozeniStat.TabIndex = 20
        Me.cboNarozeniStat.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label9
        '
        Appearance42.TextHAlignAsString = "Right"
        Appearance42.TextVAlignAsString = "Middle"
        Me.Label9.Appearance = Appearance42
        Me.Label9.AutoTranslate = True
        Me.Label9.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(521, 312)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(102, 18)
        Me.Label9.TabIndex = 308
        Me.Label9.Text = "Pod poř. číslem :"
        '
        'Label34
        '
        Appearance43.TextHAlignAsString = "Right"
        Appearance43.TextVAlignAsString = "Middle"
        Me.Label34.Appearance = Appearance43
        Me.Label34.AutoTranslate = True
        Me.Label34.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label34.Location = New System.Drawing.Point(4, 345)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(106, 18)
        Me.Label34.TabIndex = 323
        Me.Label34.Text = "Ulice :"
        '
        'tOPVydanKym
        '
        Me.tOPVydanKym.AutoTranslate = True
        Me.tOPVydanKym.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.tOPVydanKym.Location = New System.Drawing.Point(625, 332)
        Me.tOPVydanKym.Name = "tOPVydanKym"
        Me.tOPVydanKym.Size = New System.Drawing.Size(200, 19)
        Me.tOPVydanKym.TabIndex = 24
        Me.tOPVydanKym.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label15
        '
        Appearance44.TextHAlignAsString = "Right"
        Appearance44.TextVAlignAsString = "Middle"
        Me.Label15.Appearance = Appearance44
        Me.Label15.AutoTranslate = True
        Me.Label15.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(521, 228)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(102, 18)
        Me.Label15.TabIndex = 319
        Me.Label15.Text = "Stát :"
        '
        'Label7
        '
        Appearance45.TextHAlignAsString = "Right"
        Appearance45.TextVAlignAsString = "Middle"
        Me.Label7.Appearance = Appearance45
        Me.Label7.AutoTranslate = True
        Me.Label7.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(8, 87)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(102, 18)
        Me.Label7.TabIndex = 298
        Me.Label7.Text = "Titul za :"
        '
        'Label14
        '
        Appearance46.TextHAlignAsString = "Right"
        Appearance46.TextVAlignAsString = "Middle"
        Me.Label14.Appearance = Appearance46
        Me.Label14.AutoTranslate = True
        Me.Label14.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(521, 207)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(102, 18)
        Me.Label14.TabIndex = 318
        Me.Label14.Text = "Kraj :"
        '
        'Label31
        '
        Appearance47.TextHAlignAsString = "Right"
        Appearance47.TextVAlignAsString = "Middle"
        Me.Label31.Appearance = Appearance47
        Me.Label31.AutoTranslate = True
        Me.Label31.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label31.Location = New System.Drawing.Point(4, 427)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(106, 18)
        Me.Label31.TabIndex = 326
        Me.Label31.Text = "Stát :"
        '
        'Label8
        '
        Appearance48.TextHAlignAsString = "Right"
        Appearance48.TextVAlignAsString = "Middle"
        Me.Label8.Appearance = Appearance48
        Me.Label8.AutoTranslate = True
        Me.Label8.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(8, 108)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(102, 20)
        Me.Label8.TabIndex = 306
        Me.Label8.Text = "Datum narození :"
        '
        'Label16
        '
        Appearance50.TextHAlignAsString = "Right"
        Appearance50.TextVAlignAsString = "Middle"
        Me.Label16.Appearance = Appearance50
        Me.Label16.AutoTranslate = True
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(4, 205)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(106, 18)
        Me.Label16.TabIndex = 323
        Me.Label16.Text = "Ulice :"
        '
        'tNarozeniKraj
        '
        Me.tNarozeniKraj.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tNarozeniKraj.AutoTranslate = True
        Me.tNarozeniKraj.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.tNarozeniKraj.Location = New System.Drawing.Point(625, 207)
        Me.tNarozeniKraj.Name = "tNarozeniKraj"
        Me.tNarozeniKraj.Size = New System.Drawing.Size(343, 19)
        Me.tNarozeniKraj.TabIndex = 19
        Me.tNarozeniKraj.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tPBPSC
        '
        Me.tPBPSC.AutoTranslate = True
        Me.tPBPSC.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.tPBPSC.Location = New System.Drawing.Point(112, 372)
        Me.tPBPSC.Name = "tPBPSC"
        Me.tPBPSC.Size = New System.Drawing.Size(78, 19)
        Me.tPBPSC.TabIndex = 15
        Me.tPBPSC.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboNarozeniDatum
        '
        Me.cboNarozeniDatum.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboNarozeniDatum.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Automatic
        Me.cboNarozeniDatum.DateButtons.Add(DateButton2)
        Me.cboNarozeniDatum.Format = "dd.MM.yyyy"
        Me.cboNarozeniDatum.Location = New System.Drawing.Point(112, 108)
        Me.cboNarozeniDatum.Name = "cboNarozeniDatum"
        Me.cboNarozeniDatum.NonAutoSizeHeight = 23
        Me.cboNarozeniDatum.NullDateLabel = ""
        Me.cboNarozeniDatum.Size = New System.Drawing.Size(118, 21)
        Me.cboNarozeniDatum.TabIndex = 5
        Me.cboNarozeniDatum.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboNarozeniDatum.Value = CType(resources.GetObject("cboNarozeniDatum.Value"), Object)
        '
        'tNarozeniMisto
        '
        Me.tNarozeniMisto.AutoTranslate = True
        Me.tNarozeniMisto.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.tNarozeniMisto.Location = New System.Drawing.Point(112, 152)
        Me.tNarozeniMisto.Name = "tNarozeniMisto"
        Me.tNarozeniMisto.Size = New System.Drawing.Size(308, 19)
        Me.tNarozeniMisto.TabIndex = 8
        Me.tNarozeniMisto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboTitulPred
        '
        Me.cboTitulPred.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Me.cboTitulPred.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboTitulPred.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Automatic
        Me.cboTitulPred.Location = New System.Drawing.Point(112, 3)
        Me.cboTitulPred.MaxDropDownItems = 15
        Me.cboTitulPred.Name = "cboTitulPred"
        Me.cboTitulPred.Size = New System.Drawing.Size(70, 19)
        Me.cboTitulPred.TabIndex = 0
        Me.cboTitulPred.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label4
        '
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = Appearance14
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(8, 152)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(102, 18)
        Me.Label4.TabIndex = 302
        Me.Label4.Text = "Místo narození :"
        '
        'Label32
        '
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.Label32.Appearance = Appearance15
        Me.Label32.AutoTranslate = True
        Me.Label32.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label32.Location = New System.Drawing.Point(4, 406)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(106, 18)
        Me.Label32.TabIndex = 325
        Me.Label32.Text = "Kraj :"
        '
        'Label26
        '
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.Label26.Appearance = Appearance16
        Me.Label26.AutoTranslate = True
        Me.Label26.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(8, 131)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(102, 19)
        Me.Label26.TabIndex = 322
        Me.Label26.Text = "Státní příslušnost :"
        '
        'btnTBPSC
        '
        Appearance17.Image = CType(resources.GetObject("Appearance26.Image"), Object)
        Me.btnTBPSC.Appearance = Appearance17
        Me.btnTBPSC.AutoTranslate = True
        Me.btnTBPSC.ForeColor = System.Drawing.Color.Black
        Me.btnTBPSC.Location = New System.Drawing.Point(192, 227)
        Me.btnTBPSC.Name = "btnTBPSC"
        Me.btnTBPSC.Size = New System.Drawing.Size(21, 19)
        Me.btnTBPSC.TabIndex = 328
        Me.btnTBPSC.TabStop = False
        '
        'cboPBStat
        '
        Me.cboPBStat.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Me.cboPBStat.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPBStat.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Automatic
        Me.cboPBStat.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboPBStat.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboPBStat.Location = New System.Drawing.Point(112, 435)
        Me.cboPBStat.MaxDropDownItems = 15
        Me.cboPBStat.Name = "cboPBStat"
        Me.cboPBStat.Size = New System.Drawing.Size(308, 19)
        Me.cboPBStat.TabIndex = 18
        Me.cboPBStat.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label1
        '
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance18
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(8, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 18)
        Me.Label1.TabIndex = 300
        Me.Label1.Text = "Rodné :"
        '
        'Label33
        '
        Appearance19.TextHAlignAsString = "Right"
        Appearance19.TextVAlignAsString = "Middle"
        Me.Label33.Appearance = Appearance19
        Me.Label33.AutoTranslate = True
        Me.Label33.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label33.Location = New System.Drawing.Point(4, 385)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(106, 18)
        Me.Label33.TabIndex = 324
        Me.Label33.Text = "Město :"
        '
        'tTBUlice
        '
        Me.tTBUlice.AutoTranslate = True
        Me.tTBUlice.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.tTBUlice.Location = New System.Drawing.Point(112, 206)
        Me.tTBUlice.Name = "tTBUlice"
        Me.tTBUlice.Size = New System.Drawing.Size(308, 19)
        Me.tTBUlice.TabIndex = 9
        Me.tTBUlice.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnPBPSC
        '
        Appearance20.Image = CType(resources.GetObject("Appearance29.Image"), Object)
        Me.btnPBPSC.Appearance = Appearance20
        Me.btnPBPSC.AutoTranslate = True
        Me.btnPBPSC.ForeColor = System.Drawing.Color.Black
        Me.btnPBPSC.Location = New System.Drawing.Point(192, 372)
        Me.btnPBPSC.Name = "btnPBPSC"
        Me.btnPBPSC.Size = New System.Drawing.Size(21, 19)
        Me.btnPBPSC.TabIndex = 328
        Me.btnPBPSC.TabStop = False
        '
        'cboTBStat
        '
        Me.cboTBStat.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Me.cboTBStat.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboTBStat.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Automatic
        Me.cboTBStat.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboTBStat.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboTBStat.Location = New System.Drawing.Point(112, 290)
        Me.cboTBStat.MaxDropDownItems = 15
        Me.cboTBStat.Name = "cboTBStat"
        Me.cboTBStat.Size = New System.Drawing.Size(308, 19)
        Me.cboTBStat.TabIndex = 13
        Me.cboTBStat.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tPBKraj
        '
        Me.tPBKraj.AutoTranslate = True
        Me.tPBKraj.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.tPBKraj.Location = New System.Drawing.Point(112, 414)
        Me.tPBKraj.Name = "tPBKraj"
        Me.tPBKraj.Size = New System.Drawing.Size(308, 19)
        Me.tPBKraj.TabIndex = 17
        Me.tPBKraj.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboTitulZa
        '
        Me.cboTitulZa.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Me.cboTitulZa.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboTitulZa.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Automatic
        Me.cboTitulZa.Location = New System.Drawing.Point(112, 87)
        Me.cboTitulZa.MaxDropDownItems = 15
        Me.cboTitulZa.Name = "cboTitulZa"
        Me.cboTitulZa.Size = New System.Drawing.Size(72, 19)
        Me.cboTitulZa.TabIndex = 4
        Me.cboTitulZa.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tPBMisto
        '
        Me.tPBMisto.AutoTranslate = True
        Me.tPBMisto.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.tPBMisto.Location = New System.Drawing.Point(112, 393)
        Me.tPBMisto.Name = "tPBMisto"
        Me.tPBMisto.Size = New System.Drawing.Size(308, 19)
        Me.tPBMisto.TabIndex = 16
        Me.tPBMisto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label17
        '
        Appearance23.TextHAlignAsString = "Right"
        Appearance23.TextVAlignAsString = "Middle"
        Me.Label17.Appearance = Appearance23
        Me.Label17.AutoTranslate = True
        Me.Label17.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(4, 248)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(106, 18)
        Me.Label17.TabIndex = 324
        Me.Label17.Text = "Město :"
        '
        'tPBUlice
        '
        Me.tPBUlice.AutoTranslate = True
        Me.tPBUlice.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.tPBUlice.Location = New System.Drawing.Point(112, 351)
        Me.tPBUlice.Name = "tPBUlice"
        Me.tPBUlice.Size = New System.Drawing.Size(308, 19)
        Me.tPBUlice.TabIndex = 14
        Me.tPBUlice.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tRodne
        '
        Me.tRodne.AutoTranslate = True
        Me.tRodne.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.tRodne.Location = New System.Drawing.Point(112, 66)
        Me.tRodne.Name = "tRodne"
        Me.tRodne.Size = New System.Drawing.Size(308, 19)
        Me.tRodne.TabIndex = 3
        Me.tRodne.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tTBPSC
        '
        Me.tTBPSC.AutoTranslate = True
        Me.tTBPSC.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.tTBPSC.Location = New System.Drawing.Point(112, 227)
        Me.tTBPSC.Name = "tTBPSC"
        Me.tTBPSC.Size = New System.Drawing.Size(78, 19)
        Me.tTBPSC.TabIndex = 10
        Me.tTBPSC.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tPrijmeni
        '
        Me.tPrijmeni.AutoTranslate = True
        Me.tPrijmeni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.tPrijmeni.Location = New System.Drawing.Point(112, 45)
        Me.tPrijmeni.Name = "tPrijmeni"
        Me.tPrijmeni.Size = New System.Drawing.Size(308, 19)
        Me.tPrijmeni.TabIndex = 2
        Me.tPrijmeni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label18
        '
        Appearance24.TextHAlignAsString = "Right"
        Appearance24.TextVAlignAsString = "Middle"
        Me.Label18.Appearance = Appearance24
        Me.Label18.AutoTranslate = True
        Me.Label18.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(4, 268)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(106, 18)
        Me.Label18.TabIndex = 325
        Me.Label18.Text = "Kraj :"
        '
        'Label3
        '
        Appearance25.TextHAlignAsString = "Right"
        Appearance25.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance25
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(8, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 18)
        Me.Label3.TabIndex = 294
        Me.Label3.Text = "Příjmení :"
        '
        'tTBMisto
        '
        Me.tTBMisto.AutoTranslate = True
        Me.tTBMisto.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.tTBMisto.Location = New System.Drawing.Point(112, 248)
        Me.tTBMisto.Name = "tTBMisto"
        Me.tTBMisto.Size = New System.Drawing.Size(308, 19)
        Me.tTBMisto.TabIndex = 11
        Me.tTBMisto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label6
        '
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextVAlignAsString = "Middle"
        Me.Label6.Appearance = Appearance26
        Me.Label6.AutoTranslate = True
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(8, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 18)
        Me.Label6.TabIndex = 297
        Me.Label6.Text = "Titul :"
        '
        'Label19
        '
        Appearance27.TextHAlignAsString = "Right"
        Appearance27.TextVAlignAsString = "Middle"
        Me.Label19.Appearance = Appearance27
        Me.Label19.AutoTranslate = True
        Me.Label19.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(4, 289)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(106, 18)
        Me.Label19.TabIndex = 326
        Me.Label19.Text = "Stát :"
        '
        'tJmeno
        '
        Me.tJmeno.AutoTranslate = True
        Me.tJmeno.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.tJmeno.Location = New System.Drawing.Point(112, 24)
        Me.tJmeno.Name = "tJmeno"
        Me.tJmeno.Size = New System.Drawing.Size(308, 19)
        Me.tJmeno.TabIndex = 1
        Me.tJmeno.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label20
        '
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.Label20.Appearance = Appearance22
        Me.Label20.AutoTranslate = True
        Me.Label20.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(4, 228)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(106, 16)
        Me.Label20.TabIndex = 327
        Me.Label20.Text = "PSČ :"
        '
        'Label2
        '
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance21
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(8, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 16)
        Me.Label2.TabIndex = 291
        Me.Label2.Text = "Jméno :"
        '
        'UltraTabPageControl16
        '
        Me.UltraTabPageControl16.Controls.Add(Me.CtlPracovniPomery1)
        Me.UltraTabPageControl16.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl16.Name = "UltraTabPageControl16"
        Me.UltraTabPageControl16.Size = New System.Drawing.Size(976, 463)
        '
        'CtlPracovniPomery1
        '
        Me.CtlPracovniPomery1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPracovniPomery1.Location = New System.Drawing.Point(0, 0)
        Me.CtlPracovniPomery1.Name = "CtlPracovniPomery1"
        Me.CtlPracovniPomery1.Size = New System.Drawing.Size(976, 463)
        Me.CtlPracovniPomery1.TabIndex = 0
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.Controls.Add(Me.AX_ZamestnaniJine1)
        Me.UltraTabPageControl10.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl10.Controls.Add(Me.AX_ZamestnaniPredchozi1)
        Me.UltraTabPageControl10.Controls.Add(Me.UltraLabel10)
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(976, 463)
        '
        'AX_ZamestnaniJine1
        '
        Me.AX_ZamestnaniJine1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_ZamestnaniJine1.Location = New System.Drawing.Point(0, 277)
        Me.AX_ZamestnaniJine1.Name = "AX_ZamestnaniJine1"
        Me.AX_ZamestnaniJine1.Size = New System.Drawing.Size(976, 186)
        Me.AX_ZamestnaniJine1.TabIndex = 0
        '
        'UltraLabel4
        '
        Appearance28.BackColor = System.Drawing.Color.White
        Appearance28.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50_NonAdjustable
        Appearance28.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance28
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel4.Location = New System.Drawing.Point(0, 259)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(976, 18)
        Me.UltraLabel4.TabIndex = 331
        Me.UltraLabel4.Text = "Jiné aktuální pracovní poměry (v jiných společnostech)"
        '
        'AX_ZamestnaniPredchozi1
        '
        Me.AX_ZamestnaniPredchozi1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AX_ZamestnaniPredchozi1.Location = New System.Drawing.Point(0, 18)
        Me.AX_ZamestnaniPredchozi1.Name = "AX_ZamestnaniPredchozi1"
        Me.AX_ZamestnaniPredchozi1.Size = New System.Drawing.Size(976, 241)
        Me.AX_ZamestnaniPredchozi1.TabIndex = 0
        '
        'UltraLabel10
        '
        Appearance31.BackColor = System.Drawing.Color.White
        Appearance31.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50_NonAdjustable
        Appearance31.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance31
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel10.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(976, 18)
        Me.UltraLabel10.TabIndex = 332
        Me.UltraLabel10.Text = "Předchozí pracovní poměry (v jiných společnostech)"
        '
        'UltraTabPageControl27
        '
        Me.UltraTabPageControl27.Controls.Add(Me.AX_Jazyky1)
        Me.UltraTabPageControl27.Controls.Add(Me.UltraLabel9)
        Me.UltraTabPageControl27.Controls.Add(Me.AX_Skoleni1)
        Me.UltraTabPageControl27.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl27.Controls.Add(Me.AX_Vzdelani1)
        Me.UltraTabPageControl27.Controls.Add(Me.UltraLabel7)
        Me.UltraTabPageControl27.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl27.Name = "UltraTabPageControl27"
        Me.UltraTabPageControl27.Size = New System.Drawing.Size(976, 463)
        '
        'AX_Jazyky1
        '
        Me.AX_Jazyky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Jazyky1.Location = New System.Drawing.Point(0, 338)
        Me.AX_Jazyky1.Name = "AX_Jazyky1"
        Me.AX_Jazyky1.Size = New System.Drawing.Size(976, 125)
        Me.AX_Jazyky1.TabIndex = 0
        '
        'UltraLabel9
        '
        Appearance29.BackColor = System.Drawing.Color.White
        Appearance29.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50_NonAdjustable
        Appearance29.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance29
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel9.Location = New System.Drawing.Point(0, 320)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(976, 18)
        Me.UltraLabel9.TabIndex = 334
        Me.UltraLabel9.Text = "Znalost cizích jazyků"
        '
        'AX_Skoleni1
        '
        Me.AX_Skoleni1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AX_Skoleni1.Location = New System.Drawing.Point(0, 178)
        Me.AX_Skoleni1.Name = "AX_Skoleni1"
        Me.AX_Skoleni1.Size = New System.Drawing.Size(976, 142)
        Me.AX_Skoleni1.TabIndex = 0
        '
        'UltraLabel8
        '
        Appearance30.BackColor = System.Drawing.Color.White
        Appearance30.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50_NonAdjustable
        Appearance30.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance30
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel8.Location = New System.Drawing.Point(0, 160)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(976, 18)
        Me.UltraLabel8.TabIndex = 333
        Me.UltraLabel8.Text = "Školení (absolvovaná)"
        '
        'AX_Vzdelani1
        '
        Me.AX_Vzdelani1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AX_Vzdelani1.Location = New System.Drawing.Point(0, 18)
        Me.AX_Vzdelani1.Name = "AX_Vzdelani1"
        Me.AX_Vzdelani1.Size = New System.Drawing.Size(976, 142)
        Me.AX_Vzdelani1.TabIndex = 0
        '
        'UltraLabel7
        '
        Appearance35.BackColor = System.Drawing.Color.White
        Appearance35.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50_NonAdjustable
        Appearance35.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance35
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(976, 18)
        Me.UltraLabel7.TabIndex = 332
        Me.UltraLabel7.Text = "Vzdělání"
        '
        'UltraTabPageControl29
        '
        Me.UltraTabPageControl29.Controls.Add(Me.GroupBox17)
        Me.UltraTabPageControl29.Controls.Add(Me.GroupBox7)
        Me.UltraTabPageControl29.Controls.Add(Me.GroupBox16)
        Me.UltraTabPageControl29.Controls.Add(Me.GroupBox15)
        Me.UltraTabPageControl29.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl29.Name = "UltraTabPageControl29"
        Me.UltraTabPageControl29.Size = New System.Drawing.Size(976, 463)
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.tZdravStavPopis)
        Me.GroupBox17.Controls.Add(Me.Label57)
        Me.GroupBox17.Location = New System.Drawing.Point(6, 301)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(636, 132)
        Me.GroupBox17.TabIndex = 394
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Zdravotní stav"
        '
        'tZdravStavPopis
        '
        Me.tZdravStavPopis.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tZdravStavPopis.AutoTranslate = True
        Me.tZdravStavPopis.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.tZdravStavPopis.Location = New System.Drawing.Point(128, 20)
        Me.tZdravStavPopis.Multiline = True
        Me.tZdravStavPopis.Name = "tZdravStavPopis"
        Me.tZdravStavPopis.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.tZdravStavPopis.Size = New System.Drawing.Size(500, 60)
        Me.tZdravStavPopis.TabIndex = 70
        '
        'Label57
        '
        Appearance12.TextHAlignAsString = "Right"
        Me.Label57.Appearance = Appearance12
        Me.Label57.AutoTranslate = True
        Me.Label57.Location = New System.Drawing.Point(50, 22)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(70, 18)
        Me.Label57.TabIndex = 393
        Me.Label57.Text = "Popis :"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.btnCisZdrav)
        Me.GroupBox7.Controls.Add(Me.cboZPNazev)
        Me.GroupBox7.Controls.Add(Me.Label12)
        Me.GroupBox7.Controls.Add(Me.tZPCisloUctu)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(636, 74)
        Me.GroupBox7.TabIndex = 330
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Zdravotní pojišťovna"
        '
        'btnCisZdrav
        '
        Me.btnCisZdrav.AutoTranslate = True
        Me.btnCisZdrav.ForeColor = System.Drawing.Color.Black
        Me.btnCisZdrav.Location = New System.Drawing.Point(572, 20)
        Me.btnCisZdrav.Name = "btnCisZdrav"
        Me.btnCisZdrav.Size = New System.Drawing.Size(21, 19)
        Me.btnCisZdrav.TabIndex = 316
        Me.btnCisZdrav.TabStop = False
        '
        'cboZPNazev
        '
        Me.cboZPNazev.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Me.cboZPNazev.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.cboZPNazev.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.cboZPNazev.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboZPNazev.Location = New System.Drawing.Point(128, 20)
        Me.cboZPNazev.MaxDropDownItems = 15
        Me.cboZPNazev.Name = "cboZPNazev"
        Me.cboZPNazev.Size = New System.Drawing.Size(442, 19)
        Me.cboZPNazev.TabIndex = 62
        '
        'Label12
        '
        Appearance11.TextHAlignAsString = "Right"
        Me.Label12.Appearance = Appearance11
        Me.Label12.AutoTranslate = True
        Me.Label12.Location = New System.Drawing.Point(6, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(114, 18)
        Me.Label12.TabIndex = 314
        Me.Label12.Text = "Název :"
        '
        'tZPCisloUctu
        '
        Me.tZPCisloUctu.AutoTranslate = True
        Me.tZPCisloUctu.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.tZPCisloUctu.Location = New System.Drawing.Point(128, 42)
        Me.tZPCisloUctu.Name = "tZPCisloUctu"
        Me.tZPCisloUctu.Size = New System.Drawing.Size(110, 19)
        Me.tZPCisloUctu.TabIndex = 63
        '
        'Label13
        '
        Appearance37.TextHAlignAsString = "Right"
        Me.Label13.Appearance = Appearance37
        Me.Label13.AutoTranslate = True
        Me.Label13.Location = New System.Drawing.Point(6, 40)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(114, 18)
        Me.Label13.TabIndex = 315
        Me.Label13.Text = "Číslo účtu :"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.chckPobiranyDuchod)
        Me.GroupBox16.Controls.Add(Me.btnCisDuchMena)
        Me.GroupBox16.Controls.Add(Me.tDuchodVyse)
        Me.GroupBox16.Controls.Add(Me.cboDuchodMena)
        Me.GroupBox16.Controls.Add(Me.cboDuchodDatumVymeru)
        Me.GroupBox16.Controls.Add(Me.Label56)
        Me.GroupBox16.Controls.Add(Me.Label55)
        Me.GroupBox16.Controls.Add(Me.tDuchodDruh)
        Me.GroupBox16.Controls.Add(Me.Label54)
        Me.GroupBox16.Location = New System.Drawing.Point(6, 83)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(636, 112)
        Me.GroupBox16.TabIndex = 393
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Pobíraný důchod"
        '
        'chckPobiranyDuchod
        '
        Me.chckPobiranyDuchod.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chckPobiranyDuchod.AutoTranslate = True
        Me.chckPobiranyDuchod.Location = New System.Drawing.Point(128, 18)
        Me.chckPobiranyDuchod.Name = "chckPobiranyDuchod"
        Me.chckPobiranyDuchod.Size = New System.Drawing.Size(48, 14)
        Me.chckPobiranyDuchod.TabIndex = 397
        Me.chckPobiranyDuchod.Text = "Ano"
        '
        'btnCisDuchMena
        '
        Me.btnCisDuchMena.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCisDuchMena.AutoTranslate = True
        Me.btnCisDuchMena.ForeColor = System.Drawing.Color.Black
        Me.btnCisDuchMena.Location = New System.Drawing.Point(322, 56)
        Me.btnCisDuchMena.Name = "btnCisDuchMena"
        Me.btnCisDuchMena.Size = New System.Drawing.Size(21, 19)
        Me.btnCisDuchMena.TabIndex = 396
        Me.btnCisDuchMena.TabStop = False
        '
        'tDuchodVyse
        '
        Me.tDuchodVyse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tDuchodVyse.AutoTranslate = True
        Me.tDuchodVyse.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.tDuchodVyse.Location = New System.Drawing.Point(128, 56)
        Me.tDuchodVyse.Name = "tDuchodVyse"
        Me.tDuchodVyse.Size = New System.Drawing.Size(100, 19)
        Me.tDuchodVyse.TabIndex = 65
        '
        'cboDuchodMena
        '
        Me.cboDuchodMena.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Me.cboDuchodMena.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDuchodMena.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.cboDuchodMena.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.cboDuchodMena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDuchodMena.Location = New System.Drawing.Point(230, 56)
        Me.cboDuchodMena.MaxDropDownItems = 15
        Me.cboDuchodMena.Name = "cboDuchodMena"
        Me.cboDuchodMena.Size = New System.Drawing.Size(90, 19)
        Me.cboDuchodMena.TabIndex = 66
        '
        'cboDuchodDatumVymeru
        '
        Me.cboDuchodDatumVymeru.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDuchodDatumVymeru.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.cboDuchodDatumVymeru.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.cboDuchodDatumVymeru.DateButtons.Add(DateButton3)
        Me.cboDuchodDatumVymeru.Format = "dd.MM.yyyy"
        Me.cboDuchodDatumVymeru.Location = New System.Drawing.Point(128, 78)
        Me.cboDuchodDatumVymeru.Name = "cboDuchodDatumVymeru"
        Me.cboDuchodDatumVymeru.NonAutoSizeHeight = 23
        Me.cboDuchodDatumVymeru.NullDateLabel = ""
        Me.cboDuchodDatumVymeru.Size = New System.Drawing.Size(138, 21)
        Me.cboDuchodDatumVymeru.TabIndex = 67
        Me.cboDuchodDatumVymeru.Value = Nothing
        '
        'Label56
        '
        Me.Label56.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance52.TextHAlignAsString = "Right"
        Me.Label56.Appearance = Appearance52
        Me.Label56.AutoTranslate = True
        Me.Label56.Location = New System.Drawing.Point(2, 78)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(118, 18)
        Me.Label56.TabIndex = 394
        Me.Label56.Text = "Datum výměru :"
        '
        'Label55
        '
        Me.Label55.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance53.TextHAlignAsString = "Right"
        Me.Label55.Appearance = Appearance53
        Me.Label55.AutoTranslate = True
        Me.Label55.Location = New System.Drawing.Point(2, 56)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(118, 18)
        Me.Label55.TabIndex = 393
        Me.Label55.Text = "Výše důchodu :"
        '
        'tDuchodDruh
        '
        Me.tDuchodDruh.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tDuchodDruh.AutoTranslate = True
        Me.tDuchodDruh.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.tDuchodDruh.Location = New System.Drawing.Point(128, 34)
        Me.tDuchodDruh.Name = "tDuchodDruh"
        Me.tDuchodDruh.Size = New System.Drawing.Size(496, 19)
        Me.tDuchodDruh.TabIndex = 64
        '
        'Label54
        '
        Me.Label54.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance51.TextHAlignAsString = "Right"
        Me.Label54.Appearance = Appearance51
        Me.Label54.AutoTranslate = True
        Me.Label54.Location = New System.Drawing.Point(2, 36)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(118, 18)
        Me.Label54.TabIndex = 391
        Me.Label54.Text = "Druh :"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.chckZPC)
        Me.GroupBox15.Controls.Add(Me.cboInvalidDatumVymeru)
        Me.GroupBox15.Controls.Add(Me.cboInvalidOd)
        Me.GroupBox15.Controls.Add(Me.Label52)
        Me.GroupBox15.Controls.Add(Me.Label53)
        Me.GroupBox15.Location = New System.Drawing.Point(6, 203)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(636, 94)
        Me.GroupBox15.TabIndex = 392
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Změna prac. chopnosti - invalidita"
        '
        'chckZPC
        '
        Me.chckZPC.AutoTranslate = True
        Me.chckZPC.Location = New System.Drawing.Point(128, 20)
        Me.chckZPC.Name = "chckZPC"
        Me.chckZPC.Size = New System.Drawing.Size(48, 14)
        Me.chckZPC.TabIndex = 374
        Me.chckZPC.Text = "Ano"
        '
        'cboInvalidDatumVymeru
        '
        Me.cboInvalidDatumVymeru.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboInvalidDatumVymeru.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.cboInvalidDatumVymeru.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.cboInvalidDatumVymeru.DateButtons.Add(DateButton4)
        Me.cboInvalidDatumVymeru.Format = "dd.MM.yyyy"
        Me.cboInvalidDatumVymeru.Location = New System.Drawing.Point(128, 60)
        Me.cboInvalidDatumVymeru.Name = "cboInvalidDatumVymeru"
        Me.cboInvalidDatumVymeru.NonAutoSizeHeight = 23
        Me.cboInvalidDatumVymeru.NullDateLabel = ""
        Me.cboInvalidDatumVymeru.Size = New System.Drawing.Size(138, 21)
        Me.cboInvalidDatumVymeru.TabIndex = 69
        Me.cboInvalidDatumVymeru.Value = Nothing
        '
        'cboInvalidOd
        '
        Me.cboInvalidOd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboInvalidOd.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.cboInvalidOd.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.cboInvalidOd.DateButtons.Add(DateButton5)
        Me.cboInvalidOd.Format = "dd.MM.yyyy"
        Me.cboInvalidOd.Location = New System.Drawing.Point(128, 36)
        Me.cboInvalidOd.Name = "cboInvalidOd"
        Me.cboInvalidOd.NonAutoSizeHeight = 23
        Me.cboInvalidOd.NullDateLabel = ""
        Me.cboInvalidOd.Size = New System.Drawing.Size(138, 21)
        Me.cboInvalidOd.TabIndex = 68
        Me.cboInvalidOd.Value = Nothing
        '
        'Label52
        '
        Me.Label52.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance55.TextHAlignAsString = "Right"
        Me.Label52.Appearance = Appearance55
        Me.Label52.AutoTranslate = True
        Me.Label52.Location = New System.Drawing.Point(4, 62)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(118, 18)
        Me.Label52.TabIndex = 373
        Me.Label52.Text = "Datum výměru :"
        '
        'Label53
        '
        Me.Label53.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance56.TextHAlignAsString = "Right"
        Me.Label53.Appearance = Appearance56
        Me.Label53.AutoTranslate = True
        Me.Label53.Location = New System.Drawing.Point(4, 40)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(118, 18)
        Me.Label53.TabIndex = 372
        Me.Label53.Text = "Od :"
        '
        'UltraTabPageControl30
        '
        Me.UltraTabPageControl30.Controls.Add(Me.UltraGroupBox6)
        Me.UltraTabPageControl30.Controls.Add(Me.UltraGroupBox7)
        Me.UltraTabPageControl30.Controls.Add(Me.UltraGroupBox5)
        Me.UltraTabPageControl30.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl30.Name = "UltraTabPageControl30"
        Me.UltraTabPageControl30.Size = New System.Drawing.Size(976, 463)
        '
        'UltraGroupBox6
        '
        Me.UltraGroupBox6.AutoTranslate = True
        Me.UltraGroupBox6.Controls.Add(Me.btnCis_DopravaDoZamestnani)
        Me.UltraGroupBox6.Controls.Add(Me.Label58)
        Me.UltraGroupBox6.Controls.Add(Me.cboDopravaDoZamestnani)
        Me.UltraGroupBox6.Controls.Add(Me.tOdbZnalosti)
        Me.UltraGroupBox6.Location = New System.Drawing.Point(408, 191)
        Me.UltraGroupBox6.Name = "UltraGroupBox6"
        Me.UltraGroupBox6.Size = New System.Drawing.Size(329, 229)
        Me.UltraGroupBox6.TabIndex = 394
        Me.UltraGroupBox6.Text = "Ostatní"
        '
        'btnCis_DopravaDoZamestnani
        '
        Me.btnCis_DopravaDoZamestnani.AutoTranslate = True
        Me.btnCis_DopravaDoZamestnani.Location = New System.Drawing.Point(302, 37)
        Me.btnCis_DopravaDoZamestnani.Name = "btnCis_DopravaDoZamestnani"
        Me.btnCis_DopravaDoZamestnani.Size = New System.Drawing.Size(21, 19)
        Me.btnCis_DopravaDoZamestnani.TabIndex = 391
        Me.btnCis_DopravaDoZamestnani.TabStop = False
        '
        'Label58
        '
        Appearance38.TextHAlignAsString = "Left"
        Me.Label58.Appearance = Appearance38
        Me.Label58.AutoTranslate = True
        Me.Label58.Location = New System.Drawing.Point(12, 19)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(284, 18)
        Me.Label58.TabIndex = 370
        Me.Label58.Text = "Způsob dopravy do zaměstnání :"
        '
        'cboDopravaDoZamestnani
        '
        Me.cboDopravaDoZamestnani.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Me.cboDopravaDoZamestnani.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.cboDopravaDoZamestnani.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.cboDopravaDoZamestnani.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDopravaDoZamestnani.Location = New System.Drawing.Point(12, 37)
        Me.cboDopravaDoZamestnani.MaxDropDownItems = 15
        Me.cboDopravaDoZamestnani.Name = "cboDopravaDoZamestnani"
        Me.cboDopravaDoZamestnani.Size = New System.Drawing.Size(284, 19)
        Me.cboDopravaDoZamestnani.TabIndex = 390
        '
        'tOdbZnalosti
        '
        Me.tOdbZnalosti.AutoTranslate = True
        Me.tOdbZnalosti.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.tOdbZnalosti.Location = New System.Drawing.Point(12, 62)
        Me.tOdbZnalosti.Multiline = True
        Me.tOdbZnalosti.Name = "tOdbZnalosti"
        Me.tOdbZnalosti.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.tOdbZnalosti.Size = New System.Drawing.Size(311, 161)
        Me.tOdbZnalosti.TabIndex = 57
        '
        'UltraGroupBox7
        '
        Me.UltraGroupBox7.AutoTranslate = True
        Me.UltraGroupBox7.Controls.Add(Me.AX_RodinniPrislusnici1)
        Me.UltraGroupBox7.Location = New System.Drawing.Point(4, 5)
        Me.UltraGroupBox7.Name = "UltraGroupBox7"
        Me.UltraGroupBox7.Size = New System.Drawing.Size(716, 167)
        Me.UltraGroupBox7.TabIndex = 395
        Me.UltraGroupBox7.Text = "Rodinní příslušníci"
        '
        'AX_RodinniPrislusnici1
        '
        Me.AX_RodinniPrislusnici1.Location = New System.Drawing.Point(6, 19)
        Me.AX_RodinniPrislusnici1.Name = "AX_RodinniPrislusnici1"
        Me.AX_RodinniPrislusnici1.Size = New System.Drawing.Size(704, 137)
        Me.AX_RodinniPrislusnici1.TabIndex = 0
        '
        'UltraGroupBox5
        '
        Me.UltraGroupBox5.AutoTranslate = True
        Me.UltraGroupBox5.Controls.Add(Me.Label46)
        Me.UltraGroupBox5.Controls.Add(Me.tPracSocUrad)
        Me.UltraGroupBox5.Controls.Add(Me.tSoudniRizeni)
        Me.UltraGroupBox5.Controls.Add(Me.tSnatekRozvod)
        Me.UltraGroupBox5.Controls.Add(Me.Label45)
        Me.UltraGroupBox5.Controls.Add(Me.Label47)
        Me.UltraGroupBox5.Location = New System.Drawing.Point(21, 191)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(381, 229)
        Me.UltraGroupBox5.TabIndex = 393
        Me.UltraGroupBox5.Text = "Ostatní"
        '
        'Label46
        '
        Appearance6.TextHAlignAsString = "Left"
        Me.Label46.Appearance = Appearance6
        Me.Label46.AutoTranslate = True
        Me.Label46.Location = New System.Drawing.Point(8, 85)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(367, 18)
        Me.Label46.TabIndex = 323
        Me.Label46.Text = "Soudní řízení :"
        '
        'tPracSocUrad
        '
        Me.tPracSocUrad.AutoTranslate = True
        Me.tPracSocUrad.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.tPracSocUrad.Location = New System.Drawing.Point(8, 37)
        Me.tPracSocUrad.MaxLength = 100
        Me.tPracSocUrad.Multiline = True
        Me.tPracSocUrad.Name = "tPracSocUrad"
        Me.tPracSocUrad.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.tPracSocUrad.Size = New System.Drawing.Size(367, 40)
        Me.tPracSocUrad.TabIndex = 72
        '
        'tSoudniRizeni
        '
        Me.tSoudniRizeni.AutoTranslate = True
        Me.tSoudniRizeni.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.tSoudniRizeni.Location = New System.Drawing.Point(8, 103)
        Me.tSoudniRizeni.MaxLength = 100
        Me.tSoudniRizeni.Multiline = True
        Me.tSoudniRizeni.Name = "tSoudniRizeni"
        Me.tSoudniRizeni.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.tSoudniRizeni.Size = New System.Drawing.Size(367, 40)
        Me.tSoudniRizeni.TabIndex = 73
        '
        'tSnatekRozvod
        '
        Me.tSnatekRozvod.AutoTranslate = True
        Me.tSnatekRozvod.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.tSnatekRozvod.Location = New System.Drawing.Point(8, 169)
        Me.tSnatekRozvod.MaxLength = 100
        Me.tSnatekRozvod.Multiline = True
        Me.tSnatekRozvod.Name = "tSnatekRozvod"
        Me.tSnatekRozvod.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.tSnatekRozvod.Size = New System.Drawing.Size(367, 54)
        Me.tSnatekRozvod.TabIndex = 74
        '
        'Label45
        '
        Appearance5.TextHAlignAsString = "Left"
        Me.Label45.Appearance = Appearance5
        Me.Label45.AutoTranslate = True
        Me.Label45.Location = New System.Drawing.Point(8, 19)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(367, 18)
        Me.Label45.TabIndex = 321
        Me.Label45.Text = "Pracovní nebo sociální úřad :"
        '
        'Label47
        '
        Appearance57.TextHAlignAsString = "Left"
        Me.Label47.Appearance = Appearance57
        Me.Label47.AutoTranslate = True
        Me.Label47.Location = New System.Drawing.Point(8, 151)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(367, 18)
        Me.Label47.TabIndex = 323
        Me.Label47.Text = "Datum sňatku, rozvodu, ovdovění :"
        '
        'UltraTabPageControl28
        '
        Me.UltraTabPageControl28.Controls.Add(Me.CtlNapomenutiPochvaly1)
        Me.UltraTabPageControl28.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl28.Name = "UltraTabPageControl28"
        Me.UltraTabPageControl28.Size = New System.Drawing.Size(976, 463)
        '
        'CtlNapomenutiPochvaly1
        '
        Me.CtlNapomenutiPochvaly1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlNapomenutiPochvaly1.Location = New System.Drawing.Point(0, 0)
        Me.CtlNapomenutiPochvaly1.Name = "CtlNapomenutiPochvaly1"
        Me.CtlNapomenutiPochvaly1.Size = New System.Drawing.Size(976, 463)
        Me.CtlNapomenutiPochvaly1.TabIndex = 1
        '
        'UltraTabPageControl12
        '
        Me.UltraTabPageControl12.Controls.Add(Me.FilesView1)
        Me.UltraTabPageControl12.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl12.Name = "UltraTabPageControl12"
        Me.UltraTabPageControl12.Size = New System.Drawing.Size(976, 463)
        '
        'FilesView1
        '
        Me.FilesView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FilesView1.IDDokument = -1
        Me.FilesView1.IDTypDokumentu = Core.IO.Files.Enums.AttachDocType.Zamestnanec
        Me.FilesView1.Location = New System.Drawing.Point(0, 0)
        Me.FilesView1.Name = "FilesView1"
        Me.FilesView1.Size = New System.Drawing.Size(976, 463)
        Me.FilesView1.TabIndex = 0
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Uzivatele_BankUcty1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(976, 463)
        '
        'Uzivatele_BankUcty1
        '
        Me.Uzivatele_BankUcty1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Uzivatele_BankUcty1.Location = New System.Drawing.Point(0, 0)
        Me.Uzivatele_BankUcty1.Name = "Uzivatele_BankUcty1"
        Me.Uzivatele_BankUcty1.Size = New System.Drawing.Size(976, 463)
        Me.Uzivatele_BankUcty1.TabIndex = 2
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(716, 387)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Panel4)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(724, 457)
        '
        'Panel4
        '
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(724, 457)
        Me.Panel4.TabIndex = 0
        '
        'frm_Zamestnanec_Fill_Panel
        '
        Me.frm_Zamestnanec_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.frm_Zamestnanec_Fill_Panel.Controls.Add(Me.tbPhones_Customer)
        Me.frm_Zamestnanec_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frm_Zamestnanec_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frm_Zamestnanec_Fill_Panel.Location = New System.Drawing.Point(0, 35)
        Me.frm_Zamestnanec_Fill_Panel.Name = "frm_Zamestnanec_Fill_Panel"
        Me.frm_Zamestnanec_Fill_Panel.Padding = New System.Windows.Forms.Padding(5)
        Me.frm_Zamestnanec_Fill_Panel.Size = New System.Drawing.Size(988, 508)
        Me.frm_Zamestnanec_Fill_Panel.TabIndex = 0
        '
        'tbPhones_Customer
        '
        Me.tbPhones_Customer.AccessibleName = ""
        Appearance4.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance4.BackColor2 = System.Drawing.Color.White
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance4.BorderColor = System.Drawing.Color.DarkGray
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.FontData.Name = "Tahoma"
        Me.tbPhones_Customer.ActiveTabAppearance = Appearance4
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.tbPhones_Customer.Appearance = Appearance9
        Me.tbPhones_Customer.AutoTranslate = True
        Appearance3.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Etched
        Appearance3.BorderColor = System.Drawing.Color.DarkGray
        Me.tbPhones_Customer.ClientAreaAppearance = Appearance3
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl9)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl10)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl16)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl27)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl28)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl29)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl30)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl12)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl1)
        Me.tbPhones_Customer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbPhones_Customer.Location = New System.Drawing.Point(5, 5)
        Me.tbPhones_Customer.Name = "tbPhones_Customer"
        Me.tbPhones_Customer.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tbPhones_Customer.Size = New System.Drawing.Size(978, 498)
        Me.tbPhones_Customer.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2010
        Appearance2.BackColor = System.Drawing.SystemColors.Control
        Me.tbPhones_Customer.TabHeaderAreaAppearance = Appearance2
        Me.tbPhones_Customer.TabIndex = 343
        Me.tbPhones_Customer.TabPadding = New System.Drawing.Size(2, 8)
        UltraTab1.TabPage = Me.UltraTabPageControl9
        UltraTab1.Text = "Obecné"
        UltraTab2.TabPage = Me.UltraTabPageControl16
        UltraTab2.Text = "Pracovní poměry"
        UltraTab3.TabPage = Me.UltraTabPageControl10
        UltraTab3.Text = "Předchozí zaměstnání"
        UltraTab4.TabPage = Me.UltraTabPageControl27
        UltraTab4.Text = "Vzdělání"
        UltraTab5.TabPage = Me.UltraTabPageControl29
        UltraTab5.Text = "Zdravotní stav"
        UltraTab6.TabPage = Me.UltraTabPageControl30
        UltraTab6.Text = "Ostatní"
        UltraTab13.Key = "Ostatni"
        UltraTab13.TabPage = Me.UltraTabPageControl28
        UltraTab13.Text = "Jiné záznamy"
        UltraTab7.TabPage = Me.UltraTabPageControl12
        UltraTab7.Text = "Přílohy"
        UltraTab8.TabPage = Me.UltraTabPageControl1
        UltraTab8.Text = "Bankovní spojení"
        Me.tbPhones_Customer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab13, UltraTab7, UltraTab8})
        Me.tbPhones_Customer.UseAppStyling = False
        Me.tbPhones_Customer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPhones_Customer.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(976, 463)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(907, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(829, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Text = "Uložit"
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        '
        'Panel_Cancel
        '
        Me.Panel_Cancel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Cancel.Controls.Add(Me.UltraLabel1)
        Me.Panel_Cancel.Controls.Add(Me.BtnStorno)
        Me.Panel_Cancel.Controls.Add(Me.BtnOK)
        Me.Panel_Cancel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_Cancel.Location = New System.Drawing.Point(0, 543)
        Me.Panel_Cancel.Name = "Panel_Cancel"
        Me.Panel_Cancel.Size = New System.Drawing.Size(988, 44)
        Me.Panel_Cancel.TabIndex = 1
        '
        'UltraLabel1
        '
        Appearance60.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance60.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraLabel1.Appearance = Appearance60
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(988, 1)
        Me.UltraLabel1.TabIndex = 10
        Me.UltraLabel1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'IxlezaCaptionForm1
        '
        Me.IxlezaCaptionForm1.AutoTranslate = True
        Me.IxlezaCaptionForm1.Caption = "ZAMĚSTNANEC"
        Me.IxlezaCaptionForm1.Description = "Popis aktualniho panelu"
        Me.IxlezaCaptionForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaptionForm1.Image = My.Resources.Resources.Zamestnanec_32
        Me.IxlezaCaptionForm1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaptionForm1.Name = "IxlezaCaptionForm1"
        Me.IxlezaCaptionForm1.OptionsToolbarManager = Nothing
        Me.IxlezaCaptionForm1.OptionsToolbarMenuKey = ""
        Me.IxlezaCaptionForm1.OptionsVisible = False
        Me.IxlezaCaptionForm1.Size = New System.Drawing.Size(988, 35)
        Me.IxlezaCaptionForm1.TabIndex = 0
        Me.IxlezaCaptionForm1.ViewBackButtonControl = False
        Me.IxlezaCaptionForm1.ViewCaption = True
        Me.IxlezaCaptionForm1.ViewImage = True
        '
        'frmZamestnanec
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(988, 587)
        Me.Controls.Add(Me.frm_Zamestnanec_Fill_Panel)
        Me.Controls.Add(Me.Panel_Cancel)
        Me.Controls.Add(Me.IxlezaCaptionForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmZamestnanec"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Karta zaměstnance"
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.UltraTabPageControl9.PerformLayout()
        CType(Me.UltraGroupBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox9.ResumeLayout(False)
        CType(Me.UltraGroupBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox8.ResumeLayout(False)
        CType(Me.tOPEvid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tStatniPrislusnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tOPPoradCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tTBKraj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOPDatumVydani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNarozeniStat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tOPVydanKym, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tNarozeniKraj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tPBPSC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNarozeniDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tNarozeniMisto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTitulPred, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPBStat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tTBUlice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTBStat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tPBKraj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTitulZa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tPBMisto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tPBUlice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tRodne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tTBPSC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tPrijmeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tTBMisto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tJmeno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl16.ResumeLayout(False)
        Me.UltraTabPageControl10.ResumeLayout(False)
        Me.UltraTabPageControl27.ResumeLayout(False)
        Me.UltraTabPageControl29.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        CType(Me.tZdravStavPopis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.cboZPNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tZPCisloUctu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        CType(Me.chckPobiranyDuchod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tDuchodVyse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDuchodMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDuchodDatumVymeru, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tDuchodDruh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        CType(Me.chckZPC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboInvalidDatumVymeru, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboInvalidOd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl30.ResumeLayout(False)
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox6.ResumeLayout(False)
        Me.UltraGroupBox6.PerformLayout()
        CType(Me.cboDopravaDoZamestnani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tOdbZnalosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox7.ResumeLayout(False)
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.UltraGroupBox5.PerformLayout()
        CType(Me.tPracSocUrad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tSoudniRizeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tSnatekRozvod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl28.ResumeLayout(False)
        Me.UltraTabPageControl12.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.frm_Zamestnanec_Fill_Panel.ResumeLayout(False)
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPhones_Customer.ResumeLayout(False)
        Me.Panel_Cancel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
