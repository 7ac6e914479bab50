Partial Class Add_Reklamace
    Inherits Ixleza.Controls.IForm


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_Reklamace))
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
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton4 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton5 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton6 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton7 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton8 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab36 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab37 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab38 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab35 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.nm_Mnozstvi = New Ixleza.Controls.INumericEditor
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.btnSaveToStock = New Ixleza.Controls.IStandardButton
        Me.lblStockSaveInfo = New Ixleza.Controls.ILabel
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.lblPosouzeniDodavatele = New Ixleza.Controls.ILabel
        Me.Opt_Hod_PockatNaDodavatele = New Ixleza.Controls.IStandardOption
        Me.dtVyresenoZakaznik = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.chkVyresenoZakaznik = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel11 = New Ixleza.Controls.ILabel
        Me.UltraGroupBox2 = New Ixleza.Controls.IGroupBox
        Me.ctlDobropisZakaznik = New Core.AX_Doklad
        Me.Opt_Res_Neni = New Ixleza.Controls.IStandardOption
        Me.Btn_Res_Vymena_Prevod = New Ixleza.Controls.IStandardButton
        Me.Opt_Res_Oprava = New Ixleza.Controls.IStandardOption
        Me.Opt_Res_Dobropis = New Ixleza.Controls.IStandardOption
        Me.Opt_Res_Zaslzpet = New Ixleza.Controls.IStandardOption
        Me.Btn_Res_Zaslzpet = New Ixleza.Controls.IStandardButton
        Me.Btn_Res_Oprava = New Ixleza.Controls.IStandardButton
        Me.Btn_Res_Vymena = New Ixleza.Controls.IStandardButton
        Me.Opt_Res_Vymena = New Ixleza.Controls.IStandardOption
        Me.Opt_Res_Storno = New Ixleza.Controls.IStandardOption
        Me.AX_Doklad1 = New Core.AX_Doklad
        Me.CtlProductGroup1 = New Core.ctlProductGroup
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.lblPosoudil = New Ixleza.Controls.ILabel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.BtnCisPopisZavady = New Ixleza.Controls.IStandardButton
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.BtnCisDuvodNeuznani = New Ixleza.Controls.IStandardButton
        Me.BtnCisDuvodKulance = New Ixleza.Controls.IStandardButton
        Me.TxtPopisZavady = New Ixleza.Controls.ITextEditor
        Me.Label12 = New Ixleza.Controls.ILabel
        Me.ChkPosouzeno = New Ixleza.Controls.IStandardCheckBox
        Me.CboPopisZavady = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.BtnVybrat = New Ixleza.Controls.IStandardButton
        Me.CboDuvodNeuznani = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.Opt_Hod_Uznana = New Ixleza.Controls.IStandardOption
        Me.Label14 = New Ixleza.Controls.ILabel
        Me.CboDuvodKulanc = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label8 = New Ixleza.Controls.ILabel
        Me.Opt_Hod_Uznananakulanc = New Ixleza.Controls.IStandardOption
        Me.Opt_Hod_Neuznana = New Ixleza.Controls.IStandardOption
        Me.Label10 = New Ixleza.Controls.ILabel
        Me.Txt_CisloPrepravni = New Ixleza.Controls.ITextEditor
        Me.DT_Posouzeni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Txt_CisloOem = New Ixleza.Controls.ITextEditor
        Me.nm_Spoluucast = New Ixleza.Controls.INumericEditor
        Me.Tyt_CisloVyrobni = New Ixleza.Controls.ITextEditor
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraLabel14 = New Ixleza.Controls.ILabel
        Me.btnDODZpusobOdeslani1 = New Ixleza.Controls.IStandardButton
        Me.btnDODZpusobOdeslani2 = New Ixleza.Controls.IStandardButton
        Me.chkDOD_Likvidace = New Ixleza.Controls.IStandardCheckBox
        Me.dtVyresenoDodavatel = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.dtDOD_Likvidace = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.chkVyresenoDodavatel = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel13 = New Ixleza.Controls.ILabel
        Me.UltraLabel12 = New Ixleza.Controls.ILabel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.AX_Doklad3 = New Core.AX_Doklad
        Me.BtnCisDuvodNeuznaniDodavatel = New Ixleza.Controls.IStandardButton
        Me.chkDOD_VraceniZbozi = New Ixleza.Controls.IStandardCheckBox
        Me.dtDOD_VraceniZbozi = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.cboDOD_IDDuvodNeuznani = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.optDOD_Uznano = New Ixleza.Controls.IStandardOption
        Me.optDOD_Neuznano = New Ixleza.Controls.IStandardOption
        Me.cboDOD_IDOdeslaniZbozi = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboDOD_IDOdeslaniSoupis = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.chkDOD_OdeslaniSoupisu = New Ixleza.Controls.IStandardCheckBox
        Me.dtDOD_OdeslaniSoupisu = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.chkDOD_Posouzeni = New Ixleza.Controls.IStandardCheckBox
        Me.dtDOD_Posouzeni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.chkDOD_OdeslaniZbozi = New Ixleza.Controls.IStandardCheckBox
        Me.dtDOD_OdeslaniZbozi = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.UltraTabPageControl16 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.FilesView1 = New Core.FilesView
        Me.UltraTabPageControl17 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Notes1 = New Core.Notes
        Me.DT_Prijeti = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.LblCislo = New Ixleza.Controls.ILabel
        Me.LblUzivatel = New Ixleza.Controls.ILabel
        Me.LblStredisko = New Ixleza.Controls.ILabel
        Me.UltraLabel9 = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.UltraTabPageControl23 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.BtnArchivace = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnPrint = New Ixleza.Controls.IStandardButton
        Me.Add_Reklamace_Fill_Panel = New System.Windows.Forms.Panel
        Me.tbDefault = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.AX_Zakaznik1 = New Ixleza.Partneri.ctlPartner
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl21 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnCisDokDod3 = New Ixleza.Controls.IStandardButton
        Me.Label20 = New Ixleza.Controls.ILabel
        Me.btnCisDokDod2 = New Ixleza.Controls.IStandardButton
        Me.CboDokladDodavatele_1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.btnCisDokDod1 = New Ixleza.Controls.IStandardButton
        Me.TxtDokladDodavatele_1 = New Ixleza.Controls.ITextEditor
        Me.TxtDokladDodavatele_3 = New Ixleza.Controls.ITextEditor
        Me.Label24 = New Ixleza.Controls.ILabel
        Me.CboDokladDodavatele_3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CboDokladDodavatele_2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label25 = New Ixleza.Controls.ILabel
        Me.TxtDokladDodavatele_2 = New Ixleza.Controls.ITextEditor
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.BtnCisPopisZavadyDodavatel = New Ixleza.Controls.IStandardButton
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel
        Me.IxlezaCaptionForm1 = New Core.IxlezaCaptionForm
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.nm_Mnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtVyresenoZakaznik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVyresenoZakaznik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPopisZavady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkPosouzeno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboPopisZavady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDuvodNeuznani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDuvodKulanc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt_CisloPrepravni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Posouzeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt_CisloOem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Spoluucast, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tyt_CisloVyrobni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.chkDOD_Likvidace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtVyresenoDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDOD_Likvidace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVyresenoDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDOD_VraceniZbozi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDOD_VraceniZbozi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDOD_IDDuvodNeuznani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDOD_IDOdeslaniZbozi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDOD_IDOdeslaniSoupis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDOD_OdeslaniSoupisu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDOD_OdeslaniSoupisu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDOD_Posouzeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDOD_Posouzeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDOD_OdeslaniZbozi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDOD_OdeslaniZbozi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl16.SuspendLayout()
        Me.UltraTabPageControl17.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.Add_Reklamace_Fill_Panel.SuspendLayout()
        CType(Me.tbDefault, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDefault.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.UltraTabPageControl21.SuspendLayout()
        CType(Me.CboDokladDodavatele_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDokladDodavatele_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDokladDodavatele_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDokladDodavatele_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDokladDodavatele_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDokladDodavatele_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.nm_Mnozstvi)
        Me.UltraTabPageControl6.Controls.Add(Me.ILabel1)
        Me.UltraTabPageControl6.Controls.Add(Me.btnSaveToStock)
        Me.UltraTabPageControl6.Controls.Add(Me.lblStockSaveInfo)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel10)
        Me.UltraTabPageControl6.Controls.Add(Me.lblPosouzeniDodavatele)
        Me.UltraTabPageControl6.Controls.Add(Me.Opt_Hod_PockatNaDodavatele)
        Me.UltraTabPageControl6.Controls.Add(Me.dtVyresenoZakaznik)
        Me.UltraTabPageControl6.Controls.Add(Me.chkVyresenoZakaznik)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel11)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl6.Controls.Add(Me.AX_Doklad1)
        Me.UltraTabPageControl6.Controls.Add(Me.CtlProductGroup1)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl6.Controls.Add(Me.lblPosoudil)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl6.Controls.Add(Me.BtnCisPopisZavady)
        Me.UltraTabPageControl6.Controls.Add(Me.TxtPoznamka)
        Me.UltraTabPageControl6.Controls.Add(Me.BtnCisDuvodNeuznani)
        Me.UltraTabPageControl6.Controls.Add(Me.BtnCisDuvodKulance)
        Me.UltraTabPageControl6.Controls.Add(Me.TxtPopisZavady)
        Me.UltraTabPageControl6.Controls.Add(Me.Label12)
        Me.UltraTabPageControl6.Controls.Add(Me.ChkPosouzeno)
        Me.UltraTabPageControl6.Controls.Add(Me.CboPopisZavady)
        Me.UltraTabPageControl6.Controls.Add(Me.BtnVybrat)
        Me.UltraTabPageControl6.Controls.Add(Me.CboDuvodNeuznani)
        Me.UltraTabPageControl6.Controls.Add(Me.Label1)
        Me.UltraTabPageControl6.Controls.Add(Me.Opt_Hod_Uznana)
        Me.UltraTabPageControl6.Controls.Add(Me.Label14)
        Me.UltraTabPageControl6.Controls.Add(Me.CboDuvodKulanc)
        Me.UltraTabPageControl6.Controls.Add(Me.Label8)
        Me.UltraTabPageControl6.Controls.Add(Me.Opt_Hod_Uznananakulanc)
        Me.UltraTabPageControl6.Controls.Add(Me.Opt_Hod_Neuznana)
        Me.UltraTabPageControl6.Controls.Add(Me.Label10)
        Me.UltraTabPageControl6.Controls.Add(Me.Txt_CisloPrepravni)
        Me.UltraTabPageControl6.Controls.Add(Me.DT_Posouzeni)
        Me.UltraTabPageControl6.Controls.Add(Me.Txt_CisloOem)
        Me.UltraTabPageControl6.Controls.Add(Me.nm_Spoluucast)
        Me.UltraTabPageControl6.Controls.Add(Me.Tyt_CisloVyrobni)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(968, 502)
        '
        'nm_Mnozstvi
        '
        Me.nm_Mnozstvi.AcceptNegative = False
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.nm_Mnozstvi.Appearance = Appearance1
        Me.nm_Mnozstvi.AutoRound = False
        Me.nm_Mnozstvi.AutoSize = False
        Me.nm_Mnozstvi.BorderStyle = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Mnozstvi.ButtonStyle = CType(8, Infragistics.Win.UIElementButtonStyle)
        Me.nm_Mnozstvi.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.nm_Mnozstvi.FormatString = "#0.0"
        Me.nm_Mnozstvi.IsCurrencyEditor = False
        Me.nm_Mnozstvi.Location = New System.Drawing.Point(784, 12)
        Me.nm_Mnozstvi.MaskInput = "nn.n"
        Me.nm_Mnozstvi.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nm_Mnozstvi.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nm_Mnozstvi.Name = "nm_Mnozstvi"
        Me.nm_Mnozstvi.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
        Me.nm_Mnozstvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Mnozstvi.Size = New System.Drawing.Size(113, 55)
        Me.nm_Mnozstvi.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.nm_Mnozstvi.TabIndex = 461
        Me.nm_Mnozstvi.UseAppStyling = False
        Me.nm_Mnozstvi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel1
        '
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Bottom"
        Me.ILabel1.Appearance = Appearance2
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel1.Location = New System.Drawing.Point(899, 12)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(45, 55)
        Me.ILabel1.TabIndex = 460
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Ks"
        '
        'btnSaveToStock
        '
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.btnSaveToStock.Appearance = Appearance3
        Me.btnSaveToStock.AutoTranslate = True
        Me.btnSaveToStock.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnSaveToStock.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnSaveToStock.Location = New System.Drawing.Point(482, 102)
        Me.btnSaveToStock.Name = "btnSaveToStock"
        Me.btnSaveToStock.Size = New System.Drawing.Size(106, 54)
        Me.btnSaveToStock.TabIndex = 459
        Me.btnSaveToStock.TabStop = False
        Me.btnSaveToStock.Tag = ""
        Me.btnSaveToStock.Text = "Přijmout na sklad reklamací"
        '
        'lblStockSaveInfo
        '
        Appearance4.BackColor = System.Drawing.Color.Honeydew
        Appearance4.BorderColor = System.Drawing.Color.LimeGreen
        Appearance4.Image = My.Resources.Resources.Document_Move_Down
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblStockSaveInfo.Appearance = Appearance4
        Me.lblStockSaveInfo.AutoTranslate = True
        Me.lblStockSaveInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblStockSaveInfo.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.lblStockSaveInfo.ImageSize = New System.Drawing.Size(32, 32)
        Me.lblStockSaveInfo.Location = New System.Drawing.Point(170, 99)
        Me.lblStockSaveInfo.Name = "lblStockSaveInfo"
        Me.lblStockSaveInfo.Padding = New System.Drawing.Size(10, 0)
        Me.lblStockSaveInfo.Size = New System.Drawing.Size(421, 60)
        Me.lblStockSaveInfo.TabIndex = 458
        Me.lblStockSaveInfo.Tag = ""
        Me.lblStockSaveInfo.Text = "Zatím nepřijmuto"
        '
        'UltraLabel10
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance5
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Location = New System.Drawing.Point(6, 114)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(158, 30)
        Me.UltraLabel10.TabIndex = 457
        Me.UltraLabel10.Tag = ""
        Me.UltraLabel10.Text = "Příjem na sklad reklamací:"
        '
        'lblPosouzeniDodavatele
        '
        Appearance6.BackColor = System.Drawing.Color.Cornsilk
        Appearance6.BorderColor = System.Drawing.Color.Gold
        Appearance6.Image = My.Resources.Resources.Info_16
        Appearance6.TextHAlignAsString = "Center"
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblPosouzeniDodavatele.Appearance = Appearance6
        Me.lblPosouzeniDodavatele.AutoTranslate = True
        Me.lblPosouzeniDodavatele.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPosouzeniDodavatele.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.lblPosouzeniDodavatele.Location = New System.Drawing.Point(170, 311)
        Me.lblPosouzeniDodavatele.Name = "lblPosouzeniDodavatele"
        Me.lblPosouzeniDodavatele.Size = New System.Drawing.Size(325, 22)
        Me.lblPosouzeniDodavatele.TabIndex = 456
        Me.lblPosouzeniDodavatele.Tag = ""
        Me.lblPosouzeniDodavatele.Text = "---"
        '
        'Opt_Hod_PockatNaDodavatele
        '
        Me.Opt_Hod_PockatNaDodavatele.AutoTranslate = True
        Me.Opt_Hod_PockatNaDodavatele.BackColor = System.Drawing.Color.Transparent
        Me.Opt_Hod_PockatNaDodavatele.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Opt_Hod_PockatNaDodavatele.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Opt_Hod_PockatNaDodavatele.Location = New System.Drawing.Point(6, 311)
        Me.Opt_Hod_PockatNaDodavatele.Name = "Opt_Hod_PockatNaDodavatele"
        Me.Opt_Hod_PockatNaDodavatele.Size = New System.Drawing.Size(158, 22)
        Me.InboxControlStyler1.SetStyleSettings(Me.Opt_Hod_PockatNaDodavatele, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Opt_Hod_PockatNaDodavatele.TabIndex = 11
        Me.Opt_Hod_PockatNaDodavatele.Tag = ""
        Me.Opt_Hod_PockatNaDodavatele.Text = "Posoudí dodavatel"
        Me.Opt_Hod_PockatNaDodavatele.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Opt_Hod_PockatNaDodavatele.UseVisualStyleBackColor = False
        '
        'dtVyresenoZakaznik
        '
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.FontData.SizeInPoints = 14.0!
        Appearance7.Image = My.Resources.Resources.Security_Check
        Appearance7.TextHAlignAsString = "Center"
        Appearance7.TextVAlignAsString = "Middle"
        Me.dtVyresenoZakaznik.Appearance = Appearance7
        Me.dtVyresenoZakaznik.AutoSize = False
        Me.dtVyresenoZakaznik.BorderStyle = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.dtVyresenoZakaznik.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.dtVyresenoZakaznik.DateButtons.Add(DateButton1)
        Me.dtVyresenoZakaznik.Format = "dd.MM.yyyy"
        Me.dtVyresenoZakaznik.Location = New System.Drawing.Point(328, 452)
        Me.dtVyresenoZakaznik.Name = "dtVyresenoZakaznik"
        Me.dtVyresenoZakaznik.NonAutoSizeHeight = 23
        Me.dtVyresenoZakaznik.NullDateLabel = ""
        Me.dtVyresenoZakaznik.Size = New System.Drawing.Size(176, 40)
        Me.dtVyresenoZakaznik.TabIndex = 21
        Me.dtVyresenoZakaznik.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.dtVyresenoZakaznik.Value = ""
        '
        'chkVyresenoZakaznik
        '
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.TextHAlignAsString = "Right"
        Me.chkVyresenoZakaznik.Appearance = Appearance8
        Me.chkVyresenoZakaznik.AutoTranslate = True
        Me.chkVyresenoZakaznik.BackColor = System.Drawing.Color.Transparent
        Me.chkVyresenoZakaznik.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkVyresenoZakaznik.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVyresenoZakaznik.Location = New System.Drawing.Point(6, 452)
        Me.chkVyresenoZakaznik.Name = "chkVyresenoZakaznik"
        Me.chkVyresenoZakaznik.Size = New System.Drawing.Size(316, 40)
        Me.chkVyresenoZakaznik.TabIndex = 20
        Me.chkVyresenoZakaznik.Tag = ""
        Me.chkVyresenoZakaznik.Text = "Reklamace vyřešena (ve vztahu k zákazníkovi)"
        '
        'UltraLabel11
        '
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance9
        Me.UltraLabel11.AutoTranslate = True
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel11.Location = New System.Drawing.Point(6, 188)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel11.Size = New System.Drawing.Size(158, 22)
        Me.UltraLabel11.TabIndex = 440
        Me.UltraLabel11.Tag = ""
        Me.UltraLabel11.Text = "Popis závady (podrobně):"
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.AutoTranslate = True
        Me.UltraGroupBox2.Controls.Add(Me.ctlDobropisZakaznik)
        Me.UltraGroupBox2.Controls.Add(Me.Opt_Res_Neni)
        Me.UltraGroupBox2.Controls.Add(Me.Btn_Res_Vymena_Prevod)
        Me.UltraGroupBox2.Controls.Add(Me.Opt_Res_Oprava)
        Me.UltraGroupBox2.Controls.Add(Me.Opt_Res_Dobropis)
        Me.UltraGroupBox2.Controls.Add(Me.Opt_Res_Zaslzpet)
        Me.UltraGroupBox2.Controls.Add(Me.Btn_Res_Zaslzpet)
        Me.UltraGroupBox2.Controls.Add(Me.Btn_Res_Oprava)
        Me.UltraGroupBox2.Controls.Add(Me.Btn_Res_Vymena)
        Me.UltraGroupBox2.Controls.Add(Me.Opt_Res_Vymena)
        Me.UltraGroupBox2.Controls.Add(Me.Opt_Res_Storno)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(511, 284)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(435, 209)
        Me.UltraGroupBox2.TabIndex = 19
        Me.UltraGroupBox2.Text = "Vyřešení reklamace se zákazníkem"
        '
        'ctlDobropisZakaznik
        '
        Me.ctlDobropisZakaznik.BackColor = System.Drawing.Color.Transparent
        Me.ctlDobropisZakaznik.BackColor_Label = System.Drawing.Color.White
        Me.ctlDobropisZakaznik.ForeColor_Label = System.Drawing.SystemColors.ControlText
        Me.ctlDobropisZakaznik.Format = Core.AX_Doklad.AXFormat.Doklad
        Me.ctlDobropisZakaznik.IDDoklad = -1
        Me.ctlDobropisZakaznik.IDKontakt = -1
        Me.ctlDobropisZakaznik.IsReadOnly = False
        Me.ctlDobropisZakaznik.Location = New System.Drawing.Point(136, 53)
        Me.ctlDobropisZakaznik.Name = "ctlDobropisZakaznik"
        Me.ctlDobropisZakaznik.Size = New System.Drawing.Size(283, 26)
        Me.ctlDobropisZakaznik.TabIndex = 2
        Me.ctlDobropisZakaznik.TabStop = False
        Me.ctlDobropisZakaznik.VeiwPrijateDoklady = False
        Me.ctlDobropisZakaznik.View_ClearButton = True
        Me.ctlDobropisZakaznik.View_EditButton = True
        Me.ctlDobropisZakaznik.View_GetButton = True
        Me.ctlDobropisZakaznik.View_StavUhrady = False
        Me.ctlDobropisZakaznik.ViewFactoring = False
        Me.ctlDobropisZakaznik.ViewInterniDoklady = False
        Me.ctlDobropisZakaznik.ViewPrijateDodaciListy = CType(-1, Core.GrmGetDoklady.ZobrazeniDodacichListu)
        Me.ctlDobropisZakaznik.ViewStavUhrady = CType(-1, Core.NETCore.Doklady.Vydane.Enums.StavUhrady)
        Me.ctlDobropisZakaznik.ViewVydaneDoklady = True
        Me.ctlDobropisZakaznik.ViewZapocty = False
        '
        'Opt_Res_Neni
        '
        Me.Opt_Res_Neni.AutoTranslate = True
        Me.Opt_Res_Neni.BackColor = System.Drawing.Color.Transparent
        Me.Opt_Res_Neni.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Opt_Res_Neni.Checked = True
        Me.Opt_Res_Neni.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Opt_Res_Neni.Location = New System.Drawing.Point(7, 25)
        Me.Opt_Res_Neni.Name = "Opt_Res_Neni"
        Me.Opt_Res_Neni.Size = New System.Drawing.Size(124, 25)
        Me.InboxControlStyler1.SetStyleSettings(Me.Opt_Res_Neni, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Opt_Res_Neni.TabIndex = 0
        Me.Opt_Res_Neni.TabStop = True
        Me.Opt_Res_Neni.Tag = ""
        Me.Opt_Res_Neni.Text = "Není určeno"
        Me.Opt_Res_Neni.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Opt_Res_Neni.UseVisualStyleBackColor = False
        '
        'Btn_Res_Vymena_Prevod
        '
        Me.Btn_Res_Vymena_Prevod.AutoTranslate = True
        Me.Btn_Res_Vymena_Prevod.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.Btn_Res_Vymena_Prevod.Location = New System.Drawing.Point(218, 112)
        Me.Btn_Res_Vymena_Prevod.Name = "Btn_Res_Vymena_Prevod"
        Me.Btn_Res_Vymena_Prevod.ShowOutline = False
        Me.Btn_Res_Vymena_Prevod.Size = New System.Drawing.Size(72, 25)
        Me.Btn_Res_Vymena_Prevod.TabIndex = 7
        Me.Btn_Res_Vymena_Prevod.Tag = "<LS:453#>"
        Me.Btn_Res_Vymena_Prevod.Text = "Převod"
        '
        'Opt_Res_Oprava
        '
        Me.Opt_Res_Oprava.AutoTranslate = True
        Me.Opt_Res_Oprava.BackColor = System.Drawing.Color.Transparent
        Me.Opt_Res_Oprava.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Opt_Res_Oprava.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Opt_Res_Oprava.Location = New System.Drawing.Point(7, 83)
        Me.Opt_Res_Oprava.Name = "Opt_Res_Oprava"
        Me.Opt_Res_Oprava.Size = New System.Drawing.Size(124, 25)
        Me.InboxControlStyler1.SetStyleSettings(Me.Opt_Res_Oprava, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Opt_Res_Oprava.TabIndex = 3
        Me.Opt_Res_Oprava.Tag = ""
        Me.Opt_Res_Oprava.Text = "Oprava"
        Me.Opt_Res_Oprava.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Opt_Res_Oprava.UseVisualStyleBackColor = False
        '
        'Opt_Res_Dobropis
        '
        Me.Opt_Res_Dobropis.AutoTranslate = True
        Me.Opt_Res_Dobropis.BackColor = System.Drawing.Color.Transparent
        Me.Opt_Res_Dobropis.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Opt_Res_Dobropis.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Opt_Res_Dobropis.Location = New System.Drawing.Point(7, 54)
        Me.Opt_Res_Dobropis.Name = "Opt_Res_Dobropis"
        Me.Opt_Res_Dobropis.Size = New System.Drawing.Size(124, 25)
        Me.InboxControlStyler1.SetStyleSettings(Me.Opt_Res_Dobropis, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Opt_Res_Dobropis.TabIndex = 1
        Me.Opt_Res_Dobropis.Tag = ""
        Me.Opt_Res_Dobropis.Text = "Dobropis"
        Me.Opt_Res_Dobropis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Opt_Res_Dobropis.UseVisualStyleBackColor = False
        '
        'Opt_Res_Zaslzpet
        '
        Me.Opt_Res_Zaslzpet.AutoTranslate = True
        Me.Opt_Res_Zaslzpet.BackColor = System.Drawing.Color.Transparent
        Me.Opt_Res_Zaslzpet.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Opt_Res_Zaslzpet.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Opt_Res_Zaslzpet.Location = New System.Drawing.Point(7, 141)
        Me.Opt_Res_Zaslzpet.Name = "Opt_Res_Zaslzpet"
        Me.Opt_Res_Zaslzpet.Size = New System.Drawing.Size(124, 25)
        Me.InboxControlStyler1.SetStyleSettings(Me.Opt_Res_Zaslzpet, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Opt_Res_Zaslzpet.TabIndex = 8
        Me.Opt_Res_Zaslzpet.Tag = ""
        Me.Opt_Res_Zaslzpet.Text = "Vrácení zpět"
        Me.Opt_Res_Zaslzpet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Opt_Res_Zaslzpet.UseVisualStyleBackColor = False
        '
        'Btn_Res_Zaslzpet
        '
        Me.Btn_Res_Zaslzpet.AutoTranslate = True
        Me.Btn_Res_Zaslzpet.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.Btn_Res_Zaslzpet.Location = New System.Drawing.Point(135, 140)
        Me.Btn_Res_Zaslzpet.Name = "Btn_Res_Zaslzpet"
        Me.Btn_Res_Zaslzpet.ShowOutline = False
        Me.Btn_Res_Zaslzpet.Size = New System.Drawing.Size(77, 25)
        Me.Btn_Res_Zaslzpet.TabIndex = 9
        Me.Btn_Res_Zaslzpet.Tag = "<LS:35#>"
        Me.Btn_Res_Zaslzpet.Text = "Řešení"
        '
        'Btn_Res_Oprava
        '
        Me.Btn_Res_Oprava.AutoTranslate = True
        Me.Btn_Res_Oprava.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.Btn_Res_Oprava.Location = New System.Drawing.Point(135, 84)
        Me.Btn_Res_Oprava.Name = "Btn_Res_Oprava"
        Me.Btn_Res_Oprava.ShowOutline = False
        Me.Btn_Res_Oprava.Size = New System.Drawing.Size(77, 25)
        Me.Btn_Res_Oprava.TabIndex = 4
        Me.Btn_Res_Oprava.Tag = "<LS:33#>"
        Me.Btn_Res_Oprava.Text = "Řešení"
        '
        'Btn_Res_Vymena
        '
        Me.Btn_Res_Vymena.AutoTranslate = True
        Me.Btn_Res_Vymena.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.Btn_Res_Vymena.Location = New System.Drawing.Point(135, 112)
        Me.Btn_Res_Vymena.Name = "Btn_Res_Vymena"
        Me.Btn_Res_Vymena.ShowOutline = False
        Me.Btn_Res_Vymena.Size = New System.Drawing.Size(77, 25)
        Me.Btn_Res_Vymena.TabIndex = 6
        Me.Btn_Res_Vymena.Tag = "<LS:34#>"
        Me.Btn_Res_Vymena.Text = "Řešení"
        '
        'Opt_Res_Vymena
        '
        Me.Opt_Res_Vymena.AutoTranslate = True
        Me.Opt_Res_Vymena.BackColor = System.Drawing.Color.Transparent
        Me.Opt_Res_Vymena.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Opt_Res_Vymena.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Opt_Res_Vymena.Location = New System.Drawing.Point(7, 112)
        Me.Opt_Res_Vymena.Name = "Opt_Res_Vymena"
        Me.Opt_Res_Vymena.Size = New System.Drawing.Size(124, 25)
        Me.InboxControlStyler1.SetStyleSettings(Me.Opt_Res_Vymena, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Opt_Res_Vymena.TabIndex = 5
        Me.Opt_Res_Vymena.Tag = ""
        Me.Opt_Res_Vymena.Text = "Výměna"
        Me.Opt_Res_Vymena.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Opt_Res_Vymena.UseVisualStyleBackColor = False
        '
        'Opt_Res_Storno
        '
        Me.Opt_Res_Storno.AutoTranslate = True
        Me.Opt_Res_Storno.BackColor = System.Drawing.Color.Transparent
        Me.Opt_Res_Storno.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Opt_Res_Storno.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Opt_Res_Storno.Location = New System.Drawing.Point(7, 170)
        Me.Opt_Res_Storno.Name = "Opt_Res_Storno"
        Me.Opt_Res_Storno.Size = New System.Drawing.Size(124, 30)
        Me.InboxControlStyler1.SetStyleSettings(Me.Opt_Res_Storno, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Opt_Res_Storno.TabIndex = 10
        Me.Opt_Res_Storno.Tag = ""
        Me.Opt_Res_Storno.Text = "STORNO Dokladu"
        Me.Opt_Res_Storno.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Opt_Res_Storno.UseVisualStyleBackColor = False
        '
        'AX_Doklad1
        '
        Me.AX_Doklad1.BackColor = System.Drawing.Color.Transparent
        Me.AX_Doklad1.BackColor_Label = System.Drawing.Color.White
        Me.AX_Doklad1.ForeColor_Label = System.Drawing.SystemColors.ControlText
        Me.AX_Doklad1.Format = Core.AX_Doklad.AXFormat.Rekodilac
        Me.AX_Doklad1.IDDoklad = -1
        Me.AX_Doklad1.IDKontakt = -1
        Me.AX_Doklad1.IsReadOnly = False
        Me.AX_Doklad1.Location = New System.Drawing.Point(169, 70)
        Me.AX_Doklad1.Name = "AX_Doklad1"
        Me.AX_Doklad1.Size = New System.Drawing.Size(777, 26)
        Me.AX_Doklad1.TabIndex = 2
        Me.AX_Doklad1.TabStop = False
        Me.AX_Doklad1.VeiwPrijateDoklady = False
        Me.AX_Doklad1.View_ClearButton = True
        Me.AX_Doklad1.View_EditButton = True
        Me.AX_Doklad1.View_GetButton = True
        Me.AX_Doklad1.View_StavUhrady = True
        Me.AX_Doklad1.ViewFactoring = False
        Me.AX_Doklad1.ViewInterniDoklady = False
        Me.AX_Doklad1.ViewPrijateDodaciListy = CType(-1, Core.GrmGetDoklady.ZobrazeniDodacichListu)
        Me.AX_Doklad1.ViewStavUhrady = CType(-1, Core.NETCore.Doklady.Vydane.Enums.StavUhrady)
        Me.AX_Doklad1.ViewVydaneDoklady = True
        Me.AX_Doklad1.ViewZapocty = False
        '
        'CtlProductGroup1
        '
        Me.CtlProductGroup1.BackColor = System.Drawing.Color.Transparent
        Me.CtlProductGroup1.GetPodprodukt = True
        Me.CtlProductGroup1.GroupCode = "ABC123456"
        Me.CtlProductGroup1.IDDodavatel = -1
        Me.CtlProductGroup1.IDPodprodukt = -1
        Me.CtlProductGroup1.IDSklad = -1
        Me.CtlProductGroup1.IDSkupina = -1
        Me.CtlProductGroup1.isReadOnly = False
        Me.CtlProductGroup1.Location = New System.Drawing.Point(169, 12)
        Me.CtlProductGroup1.MinimumSize = New System.Drawing.Size(0, 55)
        Me.CtlProductGroup1.Name = "CtlProductGroup1"
        Me.CtlProductGroup1.Size = New System.Drawing.Size(609, 55)
        Me.CtlProductGroup1.TabIndex = 1
        Me.CtlProductGroup1.ViewAddButton = True
        Me.CtlProductGroup1.ViewEditButton = True
        Me.CtlProductGroup1.ViewFindButton = True
        '
        'UltraLabel6
        '
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance10
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Location = New System.Drawing.Point(615, 190)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(85, 18)
        Me.UltraLabel6.TabIndex = 437
        Me.UltraLabel6.Tag = ""
        Me.UltraLabel6.Text = "Poznámka :"
        '
        'lblPosoudil
        '
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblPosoudil.Appearance = Appearance11
        Me.lblPosoudil.AutoTranslate = True
        Me.lblPosoudil.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPosoudil.Location = New System.Drawing.Point(284, 280)
        Me.lblPosoudil.Name = "lblPosoudil"
        Me.lblPosoudil.Size = New System.Drawing.Size(221, 21)
        Me.lblPosoudil.TabIndex = 436
        Me.lblPosoudil.Tag = ""
        Me.lblPosoudil.Text = "Osoba posoudil"
        '
        'UltraLabel4
        '
        Appearance12.TextHAlignAsString = "Left"
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance12
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Location = New System.Drawing.Point(255, 408)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(156, 22)
        Me.UltraLabel4.TabIndex = 435
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "%"
        '
        'BtnCisPopisZavady
        '
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Me.BtnCisPopisZavady.Appearance = Appearance13
        Me.BtnCisPopisZavady.AutoTranslate = True
        Me.BtnCisPopisZavady.ForeColor = System.Drawing.Color.Black
        Me.BtnCisPopisZavady.Location = New System.Drawing.Point(866, 163)
        Me.BtnCisPopisZavady.Name = "BtnCisPopisZavady"
        Me.BtnCisPopisZavady.ShowFocusRect = False
        Me.BtnCisPopisZavady.ShowOutline = False
        Me.BtnCisPopisZavady.Size = New System.Drawing.Size(80, 25)
        Me.BtnCisPopisZavady.TabIndex = 315
        Me.BtnCisPopisZavady.TabStop = False
        Me.BtnCisPopisZavady.Text = "Nastavení"
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.TxtPoznamka.Location = New System.Drawing.Point(705, 190)
        Me.TxtPoznamka.MaxLength = 500
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(241, 87)
        Me.TxtPoznamka.TabIndex = 3
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnCisDuvodNeuznani
        '
        Appearance14.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        Me.BtnCisDuvodNeuznani.Appearance = Appearance14
        Me.BtnCisDuvodNeuznani.AutoTranslate = True
        Me.BtnCisDuvodNeuznani.ForeColor = System.Drawing.Color.Black
        Me.BtnCisDuvodNeuznani.Location = New System.Drawing.Point(415, 355)
        Me.BtnCisDuvodNeuznani.Name = "BtnCisDuvodNeuznani"
        Me.BtnCisDuvodNeuznani.ShowFocusRect = False
        Me.BtnCisDuvodNeuznani.ShowOutline = False
        Me.BtnCisDuvodNeuznani.Size = New System.Drawing.Size(80, 25)
        Me.BtnCisDuvodNeuznani.TabIndex = 322
        Me.BtnCisDuvodNeuznani.TabStop = False
        Me.BtnCisDuvodNeuznani.Text = "Nastavení"
        '
        'BtnCisDuvodKulance
        '
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Me.BtnCisDuvodKulance.Appearance = Appearance15
        Me.BtnCisDuvodKulance.AutoTranslate = True
        Me.BtnCisDuvodKulance.ForeColor = System.Drawing.Color.Black
        Me.BtnCisDuvodKulance.Location = New System.Drawing.Point(415, 381)
        Me.BtnCisDuvodKulance.Name = "BtnCisDuvodKulance"
        Me.BtnCisDuvodKulance.ShowFocusRect = False
        Me.BtnCisDuvodKulance.ShowOutline = False
        Me.BtnCisDuvodKulance.Size = New System.Drawing.Size(80, 25)
        Me.BtnCisDuvodKulance.TabIndex = 325
        Me.BtnCisDuvodKulance.TabStop = False
        Me.BtnCisDuvodKulance.Text = "Nastavení"
        '
        'TxtPopisZavady
        '
        Me.TxtPopisZavady.AutoTranslate = True
        Me.TxtPopisZavady.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.TxtPopisZavady.Location = New System.Drawing.Point(169, 190)
        Me.TxtPopisZavady.MaxLength = 750
        Me.TxtPopisZavady.Multiline = True
        Me.TxtPopisZavady.Name = "TxtPopisZavady"
        Me.TxtPopisZavady.Size = New System.Drawing.Size(422, 87)
        Me.TxtPopisZavady.TabIndex = 8
        Me.TxtPopisZavady.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label12
        '
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.Label12.Appearance = Appearance16
        Me.Label12.AutoTranslate = True
        Me.Label12.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(597, 141)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(103, 18)
        Me.Label12.TabIndex = 4
        Me.Label12.Tag = "<LS:23#>"
        Me.Label12.Text = "Výrobní číslo :"
        '
        'ChkPosouzeno
        '
        Appearance17.TextHAlignAsString = "Right"
        Me.ChkPosouzeno.Appearance = Appearance17
        Me.ChkPosouzeno.AutoTranslate = True
        Me.ChkPosouzeno.BackColor = System.Drawing.Color.Transparent
        Me.ChkPosouzeno.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkPosouzeno.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkPosouzeno.Location = New System.Drawing.Point(25, 282)
        Me.ChkPosouzeno.Name = "ChkPosouzeno"
        Me.ChkPosouzeno.Size = New System.Drawing.Size(138, 18)
        Me.ChkPosouzeno.TabIndex = 9
        Me.ChkPosouzeno.Tag = ""
        Me.ChkPosouzeno.Text = "Posouzení:"
        '
        'CboPopisZavady
        '
        Me.CboPopisZavady.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.CboPopisZavady.Appearance = Appearance18
        Me.CboPopisZavady.AutoSize = False
        Me.CboPopisZavady.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.CboPopisZavady.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.CboPopisZavady.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboPopisZavady.Location = New System.Drawing.Point(169, 164)
        Me.CboPopisZavady.Name = "CboPopisZavady"
        Me.CboPopisZavady.Size = New System.Drawing.Size(691, 22)
        Me.CboPopisZavady.TabIndex = 7
        '
        'BtnVybrat
        '
        Appearance19.Image = My.Resources.Resources.Search32
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.BtnVybrat.Appearance = Appearance19
        Me.BtnVybrat.AutoTranslate = True
        Me.BtnVybrat.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnVybrat.ImageSize = New System.Drawing.Size(32, 32)
        Me.BtnVybrat.Location = New System.Drawing.Point(6, 12)
        Me.BtnVybrat.Name = "BtnVybrat"
        Me.BtnVybrat.Size = New System.Drawing.Size(157, 84)
        Me.BtnVybrat.TabIndex = 0
        Me.BtnVybrat.TabStop = False
        Me.BtnVybrat.Tag = ""
        Me.BtnVybrat.Text = "Vybrat položku z dokladu tohoto odběratele"
        '
        'CboDuvodNeuznani
        '
        Me.CboDuvodNeuznani.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Me.CboDuvodNeuznani.Appearance = Appearance20
        Me.CboDuvodNeuznani.AutoSize = False
        Me.CboDuvodNeuznani.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.CboDuvodNeuznani.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.CboDuvodNeuznani.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboDuvodNeuznani.Location = New System.Drawing.Point(170, 356)
        Me.CboDuvodNeuznani.Name = "CboDuvodNeuznani"
        Me.CboDuvodNeuznani.Size = New System.Drawing.Size(241, 22)
        Me.CboDuvodNeuznani.TabIndex = 15
        '
        'Label1
        '
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance21
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(597, 120)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 18)
        Me.Label1.TabIndex = 3
        Me.Label1.Tag = "<LS:22#>"
        Me.Label1.Text = "OEM číslo :"
        '
        'Opt_Hod_Uznana
        '
        Me.Opt_Hod_Uznana.AutoTranslate = True
        Me.Opt_Hod_Uznana.BackColor = System.Drawing.Color.Transparent
        Me.Opt_Hod_Uznana.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Opt_Hod_Uznana.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Opt_Hod_Uznana.Location = New System.Drawing.Point(6, 334)
        Me.Opt_Hod_Uznana.Name = "Opt_Hod_Uznana"
        Me.Opt_Hod_Uznana.Size = New System.Drawing.Size(158, 22)
        Me.InboxControlStyler1.SetStyleSettings(Me.Opt_Hod_Uznana, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Opt_Hod_Uznana.TabIndex = 12
        Me.Opt_Hod_Uznana.Tag = ""
        Me.Opt_Hod_Uznana.Text = "Uznáno"
        Me.Opt_Hod_Uznana.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Opt_Hod_Uznana.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.Label14.Appearance = Appearance22
        Me.Label14.AutoTranslate = True
        Me.Label14.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(597, 99)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(103, 18)
        Me.Label14.TabIndex = 5
        Me.Label14.Tag = "<LS:21#>"
        Me.Label14.Text = "Šarže :"
        '
        'CboDuvodKulanc
        '
        Me.CboDuvodKulanc.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.CboDuvodKulanc.Appearance = Appearance23
        Me.CboDuvodKulanc.AutoSize = False
        Me.CboDuvodKulanc.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.CboDuvodKulanc.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.CboDuvodKulanc.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboDuvodKulanc.Location = New System.Drawing.Point(170, 382)
        Me.CboDuvodKulanc.Name = "CboDuvodKulanc"
        Me.CboDuvodKulanc.Size = New System.Drawing.Size(241, 22)
        Me.CboDuvodKulanc.TabIndex = 16
        '
        'Label8
        '
        Appearance24.TextHAlignAsString = "Right"
        Appearance24.TextVAlignAsString = "Middle"
        Me.Label8.Appearance = Appearance24
        Me.Label8.AutoTranslate = True
        Me.Label8.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(25, 164)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(138, 22)
        Me.Label8.TabIndex = 313
        Me.Label8.Tag = "<LS:12#>"
        Me.Label8.Text = "Popis závady :"
        '
        'Opt_Hod_Uznananakulanc
        '
        Me.Opt_Hod_Uznananakulanc.AutoTranslate = True
        Me.Opt_Hod_Uznananakulanc.BackColor = System.Drawing.Color.Transparent
        Me.Opt_Hod_Uznananakulanc.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Opt_Hod_Uznananakulanc.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Opt_Hod_Uznananakulanc.Location = New System.Drawing.Point(6, 380)
        Me.Opt_Hod_Uznananakulanc.Name = "Opt_Hod_Uznananakulanc"
        Me.Opt_Hod_Uznananakulanc.Size = New System.Drawing.Size(158, 22)
        Me.InboxControlStyler1.SetStyleSettings(Me.Opt_Hod_Uznananakulanc, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Opt_Hod_Uznananakulanc.TabIndex = 14
        Me.Opt_Hod_Uznananakulanc.Tag = "<LS:15#>"
        Me.Opt_Hod_Uznananakulanc.Text = "Kulanc (důvod)"
        Me.Opt_Hod_Uznananakulanc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Opt_Hod_Uznananakulanc.UseVisualStyleBackColor = False
        '
        'Opt_Hod_Neuznana
        '
        Me.Opt_Hod_Neuznana.AutoTranslate = True
        Me.Opt_Hod_Neuznana.BackColor = System.Drawing.Color.Transparent
        Me.Opt_Hod_Neuznana.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Opt_Hod_Neuznana.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Opt_Hod_Neuznana.Location = New System.Drawing.Point(6, 357)
        Me.Opt_Hod_Neuznana.Name = "Opt_Hod_Neuznana"
        Me.Opt_Hod_Neuznana.Size = New System.Drawing.Size(158, 22)
        Me.InboxControlStyler1.SetStyleSettings(Me.Opt_Hod_Neuznana, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Opt_Hod_Neuznana.TabIndex = 13
        Me.Opt_Hod_Neuznana.Tag = ""
        Me.Opt_Hod_Neuznana.Text = "Neuznáno (důvod)"
        Me.Opt_Hod_Neuznana.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Opt_Hod_Neuznana.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Appearance25.TextHAlignAsString = "Right"
        Appearance25.TextVAlignAsString = "Middle"
        Me.Label10.Appearance = Appearance25
        Me.Label10.AutoTranslate = True
        Me.Label10.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(29, 408)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(135, 22)
        Me.Label10.TabIndex = 17
        Me.Label10.Tag = "<LS:16#>"
        Me.Label10.Text = "Spoluúčast zákazníka :"
        '
        'Txt_CisloPrepravni
        '
        Appearance26.BorderColor = System.Drawing.Color.Gray
        Me.Txt_CisloPrepravni.Appearance = Appearance26
        Me.Txt_CisloPrepravni.AutoTranslate = True
        Me.Txt_CisloPrepravni.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.Txt_CisloPrepravni.Location = New System.Drawing.Point(705, 99)
        Me.Txt_CisloPrepravni.Name = "Txt_CisloPrepravni"
        Me.Txt_CisloPrepravni.Size = New System.Drawing.Size(241, 19)
        Me.Txt_CisloPrepravni.TabIndex = 4
        '
        'DT_Posouzeni
        '
        Appearance27.BorderColor = System.Drawing.Color.Silver
        Me.DT_Posouzeni.Appearance = Appearance27
        Me.DT_Posouzeni.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.DT_Posouzeni.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.DT_Posouzeni.DateButtons.Add(DateButton2)
        Me.DT_Posouzeni.Format = "dd.MM.yyyy"
        Me.DT_Posouzeni.Location = New System.Drawing.Point(169, 280)
        Me.DT_Posouzeni.Name = "DT_Posouzeni"
        Me.DT_Posouzeni.NonAutoSizeHeight = 23
        Me.DT_Posouzeni.NullDateLabel = "(není)"
        Me.DT_Posouzeni.Size = New System.Drawing.Size(109, 21)
        Me.DT_Posouzeni.TabIndex = 10
        Me.DT_Posouzeni.Value = ""
        '
        'Txt_CisloOem
        '
        Appearance28.BorderColor = System.Drawing.Color.Gray
        Me.Txt_CisloOem.Appearance = Appearance28
        Me.Txt_CisloOem.AutoTranslate = True
        Me.Txt_CisloOem.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.Txt_CisloOem.Location = New System.Drawing.Point(705, 120)
        Me.Txt_CisloOem.Name = "Txt_CisloOem"
        Me.Txt_CisloOem.Size = New System.Drawing.Size(241, 19)
        Me.Txt_CisloOem.TabIndex = 5
        '
        'nm_Spoluucast
        '
        Me.nm_Spoluucast.AcceptNegative = False
        Appearance29.BorderColor = System.Drawing.Color.Silver
        Me.nm_Spoluucast.Appearance = Appearance29
        Me.nm_Spoluucast.AutoRound = False
        Me.nm_Spoluucast.AutoSize = False
        Me.nm_Spoluucast.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Spoluucast.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.nm_Spoluucast.FormatString = "#0.00"
        Me.nm_Spoluucast.IsCurrencyEditor = False
        Me.nm_Spoluucast.Location = New System.Drawing.Point(170, 408)
        Me.nm_Spoluucast.MaskInput = "nn.nn"
        Me.nm_Spoluucast.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nm_Spoluucast.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nm_Spoluucast.Name = "nm_Spoluucast"
        Me.nm_Spoluucast.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
        Me.nm_Spoluucast.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Spoluucast.Size = New System.Drawing.Size(80, 22)
        Me.nm_Spoluucast.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.nm_Spoluucast.TabIndex = 18
        '
        'Tyt_CisloVyrobni
        '
        Appearance30.BorderColor = System.Drawing.Color.Gray
        Me.Tyt_CisloVyrobni.Appearance = Appearance30
        Me.Tyt_CisloVyrobni.AutoTranslate = True
        Me.Tyt_CisloVyrobni.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.Tyt_CisloVyrobni.Location = New System.Drawing.Point(705, 141)
        Me.Tyt_CisloVyrobni.Name = "Tyt_CisloVyrobni"
        Me.Tyt_CisloVyrobni.Size = New System.Drawing.Size(241, 19)
        Me.Tyt_CisloVyrobni.TabIndex = 6
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel14)
        Me.UltraTabPageControl1.Controls.Add(Me.btnDODZpusobOdeslani1)
        Me.UltraTabPageControl1.Controls.Add(Me.btnDODZpusobOdeslani2)
        Me.UltraTabPageControl1.Controls.Add(Me.chkDOD_Likvidace)
        Me.UltraTabPageControl1.Controls.Add(Me.dtVyresenoDodavatel)
        Me.UltraTabPageControl1.Controls.Add(Me.dtDOD_Likvidace)
        Me.UltraTabPageControl1.Controls.Add(Me.chkVyresenoDodavatel)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel13)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel12)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl1.Controls.Add(Me.AX_Doklad3)
        Me.UltraTabPageControl1.Controls.Add(Me.BtnCisDuvodNeuznaniDodavatel)
        Me.UltraTabPageControl1.Controls.Add(Me.chkDOD_VraceniZbozi)
        Me.UltraTabPageControl1.Controls.Add(Me.dtDOD_VraceniZbozi)
        Me.UltraTabPageControl1.Controls.Add(Me.cboDOD_IDDuvodNeuznani)
        Me.UltraTabPageControl1.Controls.Add(Me.optDOD_Uznano)
        Me.UltraTabPageControl1.Controls.Add(Me.optDOD_Neuznano)
        Me.UltraTabPageControl1.Controls.Add(Me.cboDOD_IDOdeslaniZbozi)
        Me.UltraTabPageControl1.Controls.Add(Me.cboDOD_IDOdeslaniSoupis)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl1.Controls.Add(Me.chkDOD_OdeslaniSoupisu)
        Me.UltraTabPageControl1.Controls.Add(Me.dtDOD_OdeslaniSoupisu)
        Me.UltraTabPageControl1.Controls.Add(Me.chkDOD_Posouzeni)
        Me.UltraTabPageControl1.Controls.Add(Me.dtDOD_Posouzeni)
        Me.UltraTabPageControl1.Controls.Add(Me.chkDOD_OdeslaniZbozi)
        Me.UltraTabPageControl1.Controls.Add(Me.dtDOD_OdeslaniZbozi)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(968, 502)
        '
        'UltraLabel14
        '
        Appearance31.TextHAlignAsString = "Right"
        Appearance31.TextVAlignAsString = "Middle"
        Me.UltraLabel14.Appearance = Appearance31
        Me.UltraLabel14.AutoTranslate = True
        Me.UltraLabel14.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel14.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel14.Location = New System.Drawing.Point(6, 280)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel14.Size = New System.Drawing.Size(193, 26)
        Me.UltraLabel14.TabIndex = 15
        Me.UltraLabel14.Tag = ""
        Me.UltraLabel14.Text = "Dobropis dodavatele:"
        '
        'btnDODZpusobOdeslani1
        '
        Appearance32.Image = CType(resources.GetObject("Appearance32.Image"), Object)
        Me.btnDODZpusobOdeslani1.Appearance = Appearance32
        Me.btnDODZpusobOdeslani1.AutoTranslate = True
        Me.btnDODZpusobOdeslani1.ForeColor = System.Drawing.Color.Black
        Me.btnDODZpusobOdeslani1.Location = New System.Drawing.Point(858, 56)
        Me.btnDODZpusobOdeslani1.Name = "btnDODZpusobOdeslani1"
        Me.btnDODZpusobOdeslani1.ShowFocusRect = False
        Me.btnDODZpusobOdeslani1.ShowOutline = False
        Me.btnDODZpusobOdeslani1.Size = New System.Drawing.Size(80, 25)
        Me.btnDODZpusobOdeslani1.TabIndex = 471
        Me.btnDODZpusobOdeslani1.TabStop = False
        Me.btnDODZpusobOdeslani1.Text = "Nastavení"
        '
        'btnDODZpusobOdeslani2
        '
        Appearance33.Image = CType(resources.GetObject("Appearance33.Image"), Object)
        Me.btnDODZpusobOdeslani2.Appearance = Appearance33
        Me.btnDODZpusobOdeslani2.AutoTranslate = True
        Me.btnDODZpusobOdeslani2.ForeColor = System.Drawing.Color.Black
        Me.btnDODZpusobOdeslani2.Location = New System.Drawing.Point(858, 83)
        Me.btnDODZpusobOdeslani2.Name = "btnDODZpusobOdeslani2"
        Me.btnDODZpusobOdeslani2.ShowFocusRect = False
        Me.btnDODZpusobOdeslani2.ShowOutline = False
        Me.btnDODZpusobOdeslani2.Size = New System.Drawing.Size(80, 25)
        Me.btnDODZpusobOdeslani2.TabIndex = 472
        Me.btnDODZpusobOdeslani2.TabStop = False
        Me.btnDODZpusobOdeslani2.Text = "Nastavení"
        '
        'chkDOD_Likvidace
        '
        Appearance34.TextHAlignAsString = "Right"
        Me.chkDOD_Likvidace.Appearance = Appearance34
        Me.chkDOD_Likvidace.AutoTranslate = True
        Me.chkDOD_Likvidace.BackColor = System.Drawing.Color.Transparent
        Me.chkDOD_Likvidace.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkDOD_Likvidace.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDOD_Likvidace.Location = New System.Drawing.Point(13, 211)
        Me.chkDOD_Likvidace.Name = "chkDOD_Likvidace"
        Me.chkDOD_Likvidace.Size = New System.Drawing.Size(186, 18)
        Me.chkDOD_Likvidace.TabIndex = 13
        Me.chkDOD_Likvidace.Tag = ""
        Me.chkDOD_Likvidace.Text = "Likvidace/oprodej zboží"
        '
        'dtVyresenoDodavatel
        '
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Appearance35.FontData.BoldAsString = "True"
        Appearance35.FontData.SizeInPoints = 14.0!
        Appearance35.Image = My.Resources.Resources.Security_Check
        Appearance35.TextHAlignAsString = "Center"
        Appearance35.TextVAlignAsString = "Middle"
        Me.dtVyresenoDodavatel.Appearance = Appearance35
        Me.dtVyresenoDodavatel.AutoSize = False
        Me.dtVyresenoDodavatel.BorderStyle = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.dtVyresenoDodavatel.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.dtVyresenoDodavatel.DateButtons.Add(DateButton3)
        Me.dtVyresenoDodavatel.Format = "dd.MM.yyyy"
        Me.dtVyresenoDodavatel.Location = New System.Drawing.Point(328, 452)
        Me.dtVyresenoDodavatel.Name = "dtVyresenoDodavatel"
        Me.dtVyresenoDodavatel.NonAutoSizeHeight = 23
        Me.dtVyresenoDodavatel.NullDateLabel = "(není)"
        Me.dtVyresenoDodavatel.Size = New System.Drawing.Size(176, 40)
        Me.dtVyresenoDodavatel.TabIndex = 18
        Me.dtVyresenoDodavatel.UseAppStyling = False
        Me.dtVyresenoDodavatel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.dtVyresenoDodavatel.Value = ""
        '
        'dtDOD_Likvidace
        '
        Appearance36.BorderColor = System.Drawing.Color.Silver
        Me.dtDOD_Likvidace.Appearance = Appearance36
        Me.dtDOD_Likvidace.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.dtDOD_Likvidace.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.dtDOD_Likvidace.DateButtons.Add(DateButton4)
        Me.dtDOD_Likvidace.Format = "dd.MM.yyyy"
        Me.dtDOD_Likvidace.Location = New System.Drawing.Point(205, 210)
        Me.dtDOD_Likvidace.Name = "dtDOD_Likvidace"
        Me.dtDOD_Likvidace.NonAutoSizeHeight = 23
        Me.dtDOD_Likvidace.NullDateLabel = "(není)"
        Me.dtDOD_Likvidace.Size = New System.Drawing.Size(109, 21)
        Me.dtDOD_Likvidace.TabIndex = 14
        Me.dtDOD_Likvidace.Value = ""
        '
        'chkVyresenoDodavatel
        '
        Appearance37.FontData.BoldAsString = "True"
        Appearance37.TextHAlignAsString = "Right"
        Me.chkVyresenoDodavatel.Appearance = Appearance37
        Me.chkVyresenoDodavatel.AutoTranslate = True
        Me.chkVyresenoDodavatel.BackColor = System.Drawing.Color.Transparent
        Me.chkVyresenoDodavatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkVyresenoDodavatel.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVyresenoDodavatel.Location = New System.Drawing.Point(13, 452)
        Me.chkVyresenoDodavatel.Name = "chkVyresenoDodavatel"
        Me.chkVyresenoDodavatel.Size = New System.Drawing.Size(309, 40)
        Me.chkVyresenoDodavatel.TabIndex = 17
        Me.chkVyresenoDodavatel.Tag = ""
        Me.chkVyresenoDodavatel.Text = "Reklamace vyřešena (ve vztahu k dodavateli)"
        '
        'UltraLabel13
        '
        Appearance38.TextHAlignAsString = "Left"
        Appearance38.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance38
        Me.UltraLabel13.AutoTranslate = True
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel13.Location = New System.Drawing.Point(320, 18)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel13.Size = New System.Drawing.Size(51, 21)
        Me.UltraLabel13.TabIndex = 468
        Me.UltraLabel13.Tag = ""
        Me.UltraLabel13.Text = "CZ"
        '
        'UltraLabel12
        '
        Appearance39.TextHAlignAsString = "Right"
        Appearance39.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance39
        Me.UltraLabel12.AutoTranslate = True
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel12.Location = New System.Drawing.Point(205, 18)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel12.Size = New System.Drawing.Size(109, 21)
        Me.UltraLabel12.TabIndex = 467
        Me.UltraLabel12.Tag = ""
        Me.UltraLabel12.Text = "0.00"
        '
        'UltraLabel5
        '
        Appearance40.TextHAlignAsString = "Right"
        Appearance40.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance40
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel5.Location = New System.Drawing.Point(6, 18)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel5.Size = New System.Drawing.Size(193, 21)
        Me.UltraLabel5.TabIndex = 466
        Me.UltraLabel5.Tag = ""
        Me.UltraLabel5.Text = "Nákupní (skladová) cena:"
        '
        'AX_Doklad3
        '
        Me.AX_Doklad3.BackColor = System.Drawing.Color.Transparent
        Me.AX_Doklad3.BackColor_Label = System.Drawing.Color.White
        Me.AX_Doklad3.ForeColor_Label = System.Drawing.SystemColors.ControlText
        Me.AX_Doklad3.Format = Core.AX_Doklad.AXFormat.Dodavatel
        Me.AX_Doklad3.IDDoklad = -1
        Me.AX_Doklad3.IDKontakt = -1
        Me.AX_Doklad3.IsReadOnly = False
        Me.AX_Doklad3.Location = New System.Drawing.Point(205, 280)
        Me.AX_Doklad3.Name = "AX_Doklad3"
        Me.AX_Doklad3.Size = New System.Drawing.Size(732, 26)
        Me.AX_Doklad3.TabIndex = 16
        Me.AX_Doklad3.VeiwPrijateDoklady = True
        Me.AX_Doklad3.View_ClearButton = True
        Me.AX_Doklad3.View_EditButton = True
        Me.AX_Doklad3.View_GetButton = True
        Me.AX_Doklad3.View_StavUhrady = True
        Me.AX_Doklad3.ViewFactoring = True
        Me.AX_Doklad3.ViewInterniDoklady = True
        Me.AX_Doklad3.ViewPrijateDodaciListy = CType(-1, Core.GrmGetDoklady.ZobrazeniDodacichListu)
        Me.AX_Doklad3.ViewStavUhrady = CType(-1, Core.NETCore.Doklady.Vydane.Enums.StavUhrady)
        Me.AX_Doklad3.ViewVydaneDoklady = True
        Me.AX_Doklad3.ViewZapocty = True
        '
        'BtnCisDuvodNeuznaniDodavatel
        '
        Appearance41.Image = CType(resources.GetObject("Appearance41.Image"), Object)
        Me.BtnCisDuvodNeuznaniDodavatel.Appearance = Appearance41
        Me.BtnCisDuvodNeuznaniDodavatel.AutoTranslate = True
        Me.BtnCisDuvodNeuznaniDodavatel.ForeColor = System.Drawing.Color.Black
        Me.BtnCisDuvodNeuznaniDodavatel.Location = New System.Drawing.Point(858, 162)
        Me.BtnCisDuvodNeuznaniDodavatel.Name = "BtnCisDuvodNeuznaniDodavatel"
        Me.BtnCisDuvodNeuznaniDodavatel.ShowFocusRect = False
        Me.BtnCisDuvodNeuznaniDodavatel.ShowOutline = False
        Me.BtnCisDuvodNeuznaniDodavatel.Size = New System.Drawing.Size(80, 22)
        Me.BtnCisDuvodNeuznaniDodavatel.TabIndex = 460
        Me.BtnCisDuvodNeuznaniDodavatel.TabStop = False
        Me.BtnCisDuvodNeuznaniDodavatel.Text = "Nastavení"
        '
        'chkDOD_VraceniZbozi
        '
        Appearance42.TextHAlignAsString = "Right"
        Me.chkDOD_VraceniZbozi.Appearance = Appearance42
        Me.chkDOD_VraceniZbozi.AutoTranslate = True
        Me.chkDOD_VraceniZbozi.BackColor = System.Drawing.Color.Transparent
        Me.chkDOD_VraceniZbozi.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkDOD_VraceniZbozi.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDOD_VraceniZbozi.Location = New System.Drawing.Point(6, 188)
        Me.chkDOD_VraceniZbozi.Name = "chkDOD_VraceniZbozi"
        Me.chkDOD_VraceniZbozi.Size = New System.Drawing.Size(193, 18)
        Me.chkDOD_VraceniZbozi.TabIndex = 11
        Me.chkDOD_VraceniZbozi.Tag = ""
        Me.chkDOD_VraceniZbozi.Text = "Vrácení zboží dodavatelem:"
        '
        'dtDOD_VraceniZbozi
        '
        Appearance43.BorderColor = System.Drawing.Color.Silver
        Me.dtDOD_VraceniZbozi.Appearance = Appearance43
        Me.dtDOD_VraceniZbozi.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.dtDOD_VraceniZbozi.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.dtDOD_VraceniZbozi.DateButtons.Add(DateButton5)
        Me.dtDOD_VraceniZbozi.Format = "dd.MM.yyyy"
        Me.dtDOD_VraceniZbozi.Location = New System.Drawing.Point(205, 186)
        Me.dtDOD_VraceniZbozi.Name = "dtDOD_VraceniZbozi"
        Me.dtDOD_VraceniZbozi.NonAutoSizeHeight = 23
        Me.dtDOD_VraceniZbozi.NullDateLabel = "(není)"
        Me.dtDOD_VraceniZbozi.Size = New System.Drawing.Size(109, 21)
        Me.dtDOD_VraceniZbozi.TabIndex = 12
        Me.dtDOD_VraceniZbozi.Value = ""
        '
        'cboDOD_IDDuvodNeuznani
        '
        Me.cboDOD_IDDuvodNeuznani.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Me.cboDOD_IDDuvodNeuznani.Appearance = Appearance44
        Me.cboDOD_IDDuvodNeuznani.AutoSize = False
        Me.cboDOD_IDDuvodNeuznani.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.cboDOD_IDDuvodNeuznani.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboDOD_IDDuvodNeuznani.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboDOD_IDDuvodNeuznani.Location = New System.Drawing.Point(205, 162)
        Me.cboDOD_IDDuvodNeuznani.Name = "cboDOD_IDDuvodNeuznani"
        Me.cboDOD_IDDuvodNeuznani.Size = New System.Drawing.Size(647, 21)
        Me.cboDOD_IDDuvodNeuznani.TabIndex = 10
        '
        'optDOD_Uznano
        '
        Me.optDOD_Uznano.AutoTranslate = True
        Me.optDOD_Uznano.BackColor = System.Drawing.Color.Transparent
        Me.optDOD_Uznano.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optDOD_Uznano.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.optDOD_Uznano.Location = New System.Drawing.Point(75, 133)
        Me.optDOD_Uznano.Name = "optDOD_Uznano"
        Me.optDOD_Uznano.Size = New System.Drawing.Size(124, 21)
        Me.InboxControlStyler1.SetStyleSettings(Me.optDOD_Uznano, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.optDOD_Uznano.TabIndex = 8
        Me.optDOD_Uznano.Tag = ""
        Me.optDOD_Uznano.Text = "Uznáno"
        Me.optDOD_Uznano.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optDOD_Uznano.UseVisualStyleBackColor = False
        '
        'optDOD_Neuznano
        '
        Me.optDOD_Neuznano.AutoTranslate = True
        Me.optDOD_Neuznano.BackColor = System.Drawing.Color.Transparent
        Me.optDOD_Neuznano.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optDOD_Neuznano.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.optDOD_Neuznano.Location = New System.Drawing.Point(75, 162)
        Me.optDOD_Neuznano.Name = "optDOD_Neuznano"
        Me.optDOD_Neuznano.Size = New System.Drawing.Size(124, 21)
        Me.InboxControlStyler1.SetStyleSettings(Me.optDOD_Neuznano, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.optDOD_Neuznano.TabIndex = 9
        Me.optDOD_Neuznano.Tag = ""
        Me.optDOD_Neuznano.Text = "Neuznáno (důvod)"
        Me.optDOD_Neuznano.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optDOD_Neuznano.UseVisualStyleBackColor = False
        '
        'cboDOD_IDOdeslaniZbozi
        '
        Me.cboDOD_IDOdeslaniZbozi.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Appearance45.BorderColor = System.Drawing.Color.Silver
        Appearance45.TextVAlignAsString = "Middle"
        Me.cboDOD_IDOdeslaniZbozi.Appearance = Appearance45
        Me.cboDOD_IDOdeslaniZbozi.AutoSize = False
        Me.cboDOD_IDOdeslaniZbozi.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.cboDOD_IDOdeslaniZbozi.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboDOD_IDOdeslaniZbozi.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboDOD_IDOdeslaniZbozi.Location = New System.Drawing.Point(424, 83)
        Me.cboDOD_IDOdeslaniZbozi.Name = "cboDOD_IDOdeslaniZbozi"
        Me.cboDOD_IDOdeslaniZbozi.Size = New System.Drawing.Size(428, 21)
        Me.cboDOD_IDOdeslaniZbozi.TabIndex = 5
        '
        'cboDOD_IDOdeslaniSoupis
        '
        Me.cboDOD_IDOdeslaniSoupis.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Appearance46.BorderColor = System.Drawing.Color.Silver
        Appearance46.TextVAlignAsString = "Middle"
        Me.cboDOD_IDOdeslaniSoupis.Appearance = Appearance46
        Me.cboDOD_IDOdeslaniSoupis.AutoSize = False
        Me.cboDOD_IDOdeslaniSoupis.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.cboDOD_IDOdeslaniSoupis.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboDOD_IDOdeslaniSoupis.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboDOD_IDOdeslaniSoupis.Location = New System.Drawing.Point(424, 59)
        Me.cboDOD_IDOdeslaniSoupis.Name = "cboDOD_IDOdeslaniSoupis"
        Me.cboDOD_IDOdeslaniSoupis.Size = New System.Drawing.Size(428, 21)
        Me.cboDOD_IDOdeslaniSoupis.TabIndex = 2
        '
        'UltraLabel2
        '
        Appearance47.TextHAlignAsString = "Right"
        Appearance47.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance47
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(320, 83)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(104, 21)
        Me.UltraLabel2.TabIndex = 448
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Způsob odeslání:"
        '
        'UltraLabel1
        '
        Appearance48.TextHAlignAsString = "Right"
        Appearance48.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance48
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(320, 59)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(104, 21)
        Me.UltraLabel1.TabIndex = 447
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Způsob odeslání:"
        '
        'chkDOD_OdeslaniSoupisu
        '
        Appearance49.TextHAlignAsString = "Right"
        Me.chkDOD_OdeslaniSoupisu.Appearance = Appearance49
        Me.chkDOD_OdeslaniSoupisu.AutoTranslate = True
        Me.chkDOD_OdeslaniSoupisu.BackColor = System.Drawing.Color.Transparent
        Me.chkDOD_OdeslaniSoupisu.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkDOD_OdeslaniSoupisu.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDOD_OdeslaniSoupisu.Location = New System.Drawing.Point(6, 61)
        Me.chkDOD_OdeslaniSoupisu.Name = "chkDOD_OdeslaniSoupisu"
        Me.chkDOD_OdeslaniSoupisu.Size = New System.Drawing.Size(193, 18)
        Me.chkDOD_OdeslaniSoupisu.TabIndex = 0
        Me.chkDOD_OdeslaniSoupisu.Tag = ""
        Me.chkDOD_OdeslaniSoupisu.Text = "Odeslání soupisu dodavateli:"
        '
        'dtDOD_OdeslaniSoupisu
        '
        Appearance50.BorderColor = System.Drawing.Color.Silver
        Appearance50.TextVAlignAsString = "Middle"
        Me.dtDOD_OdeslaniSoupisu.Appearance = Appearance50
        Me.dtDOD_OdeslaniSoupisu.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.dtDOD_OdeslaniSoupisu.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.dtDOD_OdeslaniSoupisu.DateButtons.Add(DateButton6)
        Me.dtDOD_OdeslaniSoupisu.Format = "dd.MM.yyyy"
        Me.dtDOD_OdeslaniSoupisu.Location = New System.Drawing.Point(205, 59)
        Me.dtDOD_OdeslaniSoupisu.Name = "dtDOD_OdeslaniSoupisu"
        Me.dtDOD_OdeslaniSoupisu.NonAutoSizeHeight = 23
        Me.dtDOD_OdeslaniSoupisu.NullDateLabel = "(není)"
        Me.dtDOD_OdeslaniSoupisu.Size = New System.Drawing.Size(109, 21)
        Me.dtDOD_OdeslaniSoupisu.TabIndex = 1
        Me.dtDOD_OdeslaniSoupisu.Value = ""
        '
        'chkDOD_Posouzeni
        '
        Appearance51.TextHAlignAsString = "Right"
        Me.chkDOD_Posouzeni.Appearance = Appearance51
        Me.chkDOD_Posouzeni.AutoTranslate = True
        Me.chkDOD_Posouzeni.BackColor = System.Drawing.Color.Transparent
        Me.chkDOD_Posouzeni.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkDOD_Posouzeni.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDOD_Posouzeni.Location = New System.Drawing.Point(6, 109)
        Me.chkDOD_Posouzeni.Name = "chkDOD_Posouzeni"
        Me.chkDOD_Posouzeni.Size = New System.Drawing.Size(193, 18)
        Me.chkDOD_Posouzeni.TabIndex = 6
        Me.chkDOD_Posouzeni.Tag = ""
        Me.chkDOD_Posouzeni.Text = "Vyjádření (posouzení) dodavatele:"
        '
        'dtDOD_Posouzeni
        '
        Appearance52.BorderColor = System.Drawing.Color.Silver
        Appearance52.TextVAlignAsString = "Middle"
        Me.dtDOD_Posouzeni.Appearance = Appearance52
        Me.dtDOD_Posouzeni.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.dtDOD_Posouzeni.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.dtDOD_Posouzeni.DateButtons.Add(DateButton7)
        Me.dtDOD_Posouzeni.Format = "dd.MM.yyyy"
        Me.dtDOD_Posouzeni.Location = New System.Drawing.Point(205, 107)
        Me.dtDOD_Posouzeni.Name = "dtDOD_Posouzeni"
        Me.dtDOD_Posouzeni.NonAutoSizeHeight = 23
        Me.dtDOD_Posouzeni.NullDateLabel = "(není)"
        Me.dtDOD_Posouzeni.Size = New System.Drawing.Size(109, 21)
        Me.dtDOD_Posouzeni.TabIndex = 7
        Me.dtDOD_Posouzeni.Value = ""
        '
        'chkDOD_OdeslaniZbozi
        '
        Appearance53.TextHAlignAsString = "Right"
        Me.chkDOD_OdeslaniZbozi.Appearance = Appearance53
        Me.chkDOD_OdeslaniZbozi.AutoTranslate = True
        Me.chkDOD_OdeslaniZbozi.BackColor = System.Drawing.Color.Transparent
        Me.chkDOD_OdeslaniZbozi.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkDOD_OdeslaniZbozi.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDOD_OdeslaniZbozi.Location = New System.Drawing.Point(6, 85)
        Me.chkDOD_OdeslaniZbozi.Name = "chkDOD_OdeslaniZbozi"
        Me.chkDOD_OdeslaniZbozi.Size = New System.Drawing.Size(193, 18)
        Me.chkDOD_OdeslaniZbozi.TabIndex = 3
        Me.chkDOD_OdeslaniZbozi.Tag = ""
        Me.chkDOD_OdeslaniZbozi.Text = "Odeslání zboží dodavateli:"
        '
        'dtDOD_OdeslaniZbozi
        '
        Appearance54.BorderColor = System.Drawing.Color.Silver
        Appearance54.TextVAlignAsString = "Middle"
        Me.dtDOD_OdeslaniZbozi.Appearance = Appearance54
        Me.dtDOD_OdeslaniZbozi.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.dtDOD_OdeslaniZbozi.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.dtDOD_OdeslaniZbozi.DateButtons.Add(DateButton8)
        Me.dtDOD_OdeslaniZbozi.Format = "dd.MM.yyyy"
        Me.dtDOD_OdeslaniZbozi.Location = New System.Drawing.Point(205, 83)
        Me.dtDOD_OdeslaniZbozi.Name = "dtDOD_OdeslaniZbozi"
        Me.dtDOD_OdeslaniZbozi.NonAutoSizeHeight = 23
        Me.dtDOD_OdeslaniZbozi.NullDateLabel = "(není)"
        Me.dtDOD_OdeslaniZbozi.Size = New System.Drawing.Size(109, 21)
        Me.dtDOD_OdeslaniZbozi.TabIndex = 4
        Me.dtDOD_OdeslaniZbozi.Value = ""
        '
        'UltraTabPageControl16
        '
        Me.UltraTabPageControl16.Controls.Add(Me.FilesView1)
        Me.UltraTabPageControl16.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl16.Name = "UltraTabPageControl16"
        Me.UltraTabPageControl16.Size = New System.Drawing.Size(968, 502)
        '
        'FilesView1
        '
        Me.FilesView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FilesView1.IDDokument = -1
        Me.FilesView1.IDTypDokumentu = CType(-1, Core.IO.Files.Enums.AttachDocType)
        Me.FilesView1.Location = New System.Drawing.Point(0, 0)
        Me.FilesView1.Name = "FilesView1"
        Me.FilesView1.Size = New System.Drawing.Size(968, 502)
        Me.FilesView1.TabIndex = 1
        '
        'UltraTabPageControl17
        '
        Me.UltraTabPageControl17.Controls.Add(Me.Notes1)
        Me.UltraTabPageControl17.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl17.Name = "UltraTabPageControl17"
        Me.UltraTabPageControl17.Size = New System.Drawing.Size(968, 502)
        '
        'Notes1
        '
        Me.Notes1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Notes1.Location = New System.Drawing.Point(0, 0)
        Me.Notes1.Name = "Notes1"
        Me.Notes1.Size = New System.Drawing.Size(968, 502)
        Me.Notes1.TabIndex = 1
        Me.Notes1.Typ = CType(-1, Core.IO.Files.Enums.AttachDocType)
        '
        'DT_Prijeti
        '
        Appearance55.FontData.Name = "Tahoma"
        Appearance55.FontData.SizeInPoints = 8.25!
        Appearance55.ForeColor = System.Drawing.Color.Black
        Appearance55.TextHAlignAsString = "Left"
        Appearance55.TextVAlignAsString = "Middle"
        Me.DT_Prijeti.Appearance = Appearance55
        Me.DT_Prijeti.AutoSize = True
        Me.DT_Prijeti.AutoTranslate = True
        Me.DT_Prijeti.BackColorInternal = System.Drawing.Color.Transparent
        Me.DT_Prijeti.Dock = System.Windows.Forms.DockStyle.Left
        Me.DT_Prijeti.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DT_Prijeti.ForeColor = System.Drawing.Color.Crimson
        Me.DT_Prijeti.Location = New System.Drawing.Point(526, 5)
        Me.DT_Prijeti.Name = "DT_Prijeti"
        Me.DT_Prijeti.Padding = New System.Drawing.Size(2, 6)
        Me.DT_Prijeti.Size = New System.Drawing.Size(80, 28)
        Me.DT_Prijeti.TabIndex = 327
        Me.DT_Prijeti.Text = "2003001001"
        '
        'UltraLabel3
        '
        Appearance56.TextHAlignAsString = "Right"
        Appearance56.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance56
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel3.Location = New System.Drawing.Point(451, 5)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Padding = New System.Drawing.Size(2, 6)
        Me.UltraLabel3.Size = New System.Drawing.Size(75, 28)
        Me.UltraLabel3.TabIndex = 326
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Datum přijetí:"
        '
        'LblCislo
        '
        Appearance57.FontData.BoldAsString = "True"
        Appearance57.FontData.Name = "Tahoma"
        Appearance57.FontData.SizeInPoints = 12.0!
        Appearance57.ForeColor = System.Drawing.Color.Black
        Appearance57.TextHAlignAsString = "Left"
        Appearance57.TextVAlignAsString = "Middle"
        Me.LblCislo.Appearance = Appearance57
        Me.LblCislo.AutoSize = True
        Me.LblCislo.AutoTranslate = True
        Me.LblCislo.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCislo.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblCislo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblCislo.ForeColor = System.Drawing.Color.Crimson
        Me.LblCislo.Location = New System.Drawing.Point(0, 5)
        Me.LblCislo.Name = "LblCislo"
        Me.LblCislo.Padding = New System.Drawing.Size(2, 6)
        Me.LblCislo.Size = New System.Drawing.Size(115, 28)
        Me.LblCislo.TabIndex = 12
        Me.LblCislo.Text = "2003001001"
        '
        'LblUzivatel
        '
        Appearance58.FontData.Name = "Tahoma"
        Appearance58.FontData.SizeInPoints = 8.25!
        Appearance58.ForeColor = System.Drawing.Color.Black
        Appearance58.TextHAlignAsString = "Left"
        Appearance58.TextVAlignAsString = "Middle"
        Me.LblUzivatel.Appearance = Appearance58
        Me.LblUzivatel.AutoSize = True
        Me.LblUzivatel.AutoTranslate = True
        Me.LblUzivatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUzivatel.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblUzivatel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblUzivatel.ForeColor = System.Drawing.Color.Crimson
        Me.LblUzivatel.Location = New System.Drawing.Point(643, 5)
        Me.LblUzivatel.Name = "LblUzivatel"
        Me.LblUzivatel.Padding = New System.Drawing.Size(2, 6)
        Me.LblUzivatel.Size = New System.Drawing.Size(80, 28)
        Me.LblUzivatel.TabIndex = 325
        Me.LblUzivatel.Text = "2003001001"
        '
        'LblStredisko
        '
        Appearance59.FontData.Name = "Tahoma"
        Appearance59.FontData.SizeInPoints = 8.25!
        Appearance59.ForeColor = System.Drawing.Color.Black
        Appearance59.TextHAlignAsString = "Left"
        Appearance59.TextVAlignAsString = "Middle"
        Me.LblStredisko.Appearance = Appearance59
        Me.LblStredisko.AutoSize = True
        Me.LblStredisko.AutoTranslate = True
        Me.LblStredisko.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblStredisko.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblStredisko.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblStredisko.ForeColor = System.Drawing.Color.Crimson
        Me.LblStredisko.Location = New System.Drawing.Point(782, 5)
        Me.LblStredisko.Name = "LblStredisko"
        Me.LblStredisko.Padding = New System.Drawing.Size(2, 6)
        Me.LblStredisko.Size = New System.Drawing.Size(80, 28)
        Me.LblStredisko.TabIndex = 324
        Me.LblStredisko.Text = "2003001001"
        '
        'UltraLabel9
        '
        Appearance60.TextHAlignAsString = "Right"
        Appearance60.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance60
        Me.UltraLabel9.AutoSize = True
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel9.Location = New System.Drawing.Point(723, 5)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Padding = New System.Drawing.Size(2, 6)
        Me.UltraLabel9.Size = New System.Drawing.Size(59, 28)
        Me.UltraLabel9.TabIndex = 323
        Me.UltraLabel9.Tag = ""
        Me.UltraLabel9.Text = "Středisko:"
        '
        'UltraLabel8
        '
        Appearance61.TextHAlignAsString = "Right"
        Appearance61.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance61
        Me.UltraLabel8.AutoSize = True
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel8.Location = New System.Drawing.Point(606, 5)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Padding = New System.Drawing.Size(2, 6)
        Me.UltraLabel8.Size = New System.Drawing.Size(37, 28)
        Me.UltraLabel8.TabIndex = 322
        Me.UltraLabel8.Tag = ""
        Me.UltraLabel8.Text = "Přijal:"
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.TextBox1)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(721, 355)
        '
        'TextBox1
        '
        Me.TextBox1.AcceptsReturn = True
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox1.Location = New System.Drawing.Point(0, 0)
        Me.TextBox1.MaxLength = 500
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox1.Size = New System.Drawing.Size(721, 355)
        Me.InboxControlStyler1.SetStyleSettings(Me.TextBox1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.TextBox1.TabIndex = 198
        '
        'UltraTabPageControl23
        '
        Me.UltraTabPageControl23.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl23.Name = "UltraTabPageControl23"
        Me.UltraTabPageControl23.Size = New System.Drawing.Size(404, 81)
        '
        'UltraTabPageControl13
        '
        Me.UltraTabPageControl13.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl13.Name = "UltraTabPageControl13"
        Me.UltraTabPageControl13.Size = New System.Drawing.Size(404, 108)
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(404, 108)
        '
        'UltraTabPageControl12
        '
        Me.UltraTabPageControl12.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl12.Name = "UltraTabPageControl12"
        Me.UltraTabPageControl12.Size = New System.Drawing.Size(429, 408)
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(396, 177)
        '
        'BtnArchivace
        '
        Me.BtnArchivace.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance62.Image = My.Resources.Resources.ChronoSync_16
        Me.BtnArchivace.Appearance = Appearance62
        Me.BtnArchivace.AutoTranslate = True
        Me.BtnArchivace.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnArchivace.Location = New System.Drawing.Point(649, 10)
        Me.BtnArchivace.Name = "BtnArchivace"
        Me.BtnArchivace.ShowOutline = False
        Me.BtnArchivace.Size = New System.Drawing.Size(87, 25)
        Me.BtnArchivace.TabIndex = 343
        Me.BtnArchivace.Tag = "<LS:37#>"
        Me.BtnArchivace.Text = "Archivace"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(898, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 2
        Me.BtnStorno.Tag = "<LS:40#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(820, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 1
        Me.BtnOK.Tag = "<LS:39#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnPrint
        '
        Me.BtnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPrint.AutoTranslate = True
        Me.BtnPrint.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnPrint.Location = New System.Drawing.Point(742, 10)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.ShowOutline = False
        Me.BtnPrint.Size = New System.Drawing.Size(72, 25)
        Me.BtnPrint.TabIndex = 0
        Me.BtnPrint.Tag = "<LS:38#>"
        Me.BtnPrint.Text = "Tisk"
        '
        'Add_Reklamace_Fill_Panel
        '
        Me.Add_Reklamace_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.Add_Reklamace_Fill_Panel.Controls.Add(Me.tbDefault)
        Me.Add_Reklamace_Fill_Panel.Controls.Add(Me.Panel2)
        Me.Add_Reklamace_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Reklamace_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_Reklamace_Fill_Panel.Location = New System.Drawing.Point(0, 65)
        Me.Add_Reklamace_Fill_Panel.Name = "Add_Reklamace_Fill_Panel"
        Me.Add_Reklamace_Fill_Panel.Padding = New System.Windows.Forms.Padding(5)
        Me.Add_Reklamace_Fill_Panel.Size = New System.Drawing.Size(980, 585)
        Me.InboxControlStyler1.SetStyleSettings(Me.Add_Reklamace_Fill_Panel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Add_Reklamace_Fill_Panel.TabIndex = 0
        '
        'tbDefault
        '
        Me.tbDefault.AccessibleName = ""
        Appearance63.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance63.BackColor2 = System.Drawing.Color.White
        Appearance63.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance63.BorderColor = System.Drawing.Color.DarkGray
        Appearance63.FontData.BoldAsString = "True"
        Appearance63.FontData.Name = "Tahoma"
        Me.tbDefault.ActiveTabAppearance = Appearance63
        Appearance64.BackColor = System.Drawing.SystemColors.Control
        Appearance64.BorderColor = System.Drawing.Color.Silver
        Me.tbDefault.Appearance = Appearance64
        Me.tbDefault.AutoTranslate = True
        Appearance65.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance65.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance65.BorderColor = System.Drawing.Color.DarkGray
        Me.tbDefault.ClientAreaAppearance = Appearance65
        Me.tbDefault.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbDefault.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl6)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl16)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl17)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl1)
        Me.tbDefault.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbDefault.ImageSize = New System.Drawing.Size(24, 24)
        Me.tbDefault.Location = New System.Drawing.Point(5, 43)
        Me.tbDefault.Name = "tbDefault"
        Me.tbDefault.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbDefault.Size = New System.Drawing.Size(970, 537)
        Me.tbDefault.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDefault.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDefault.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance66.BackColor = System.Drawing.SystemColors.Control
        Me.tbDefault.TabHeaderAreaAppearance = Appearance66
        Me.tbDefault.TabIndex = 0
        Me.tbDefault.TabPadding = New System.Drawing.Size(5, 4)
        Appearance67.Image = My.Resources.Resources.Supplier_24
        UltraTab36.Appearance = Appearance67
        UltraTab36.Key = "HomePage"
        UltraTab36.TabPage = Me.UltraTabPageControl6
        UltraTab36.Text = "Reklamace zákazníka"
        Appearance68.Image = My.Resources.Resources.Customer_24
        UltraTab37.Appearance = Appearance68
        UltraTab37.TabPage = Me.UltraTabPageControl1
        UltraTab37.Text = "Reklamace u dodavatele"
        Appearance69.Image = My.Resources.Resources.attachment_24
        UltraTab38.Appearance = Appearance69
        UltraTab38.Key = "Dokumenty"
        UltraTab38.TabPage = Me.UltraTabPageControl16
        UltraTab38.Text = "Dokumenty (přílohy)"
        Appearance70.Image = My.Resources.Resources.note_24
        UltraTab35.Appearance = Appearance70
        UltraTab35.Key = "Poznamky"
        UltraTab35.TabPage = Me.UltraTabPageControl17
        UltraTab35.Text = "Poznámky (komentáře)"
        Me.tbDefault.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab36, UltraTab37, UltraTab38, UltraTab35})
        Me.tbDefault.UseAppStyling = False
        Me.tbDefault.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbDefault.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(968, 502)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LblStredisko)
        Me.Panel2.Controls.Add(Me.UltraLabel9)
        Me.Panel2.Controls.Add(Me.LblUzivatel)
        Me.Panel2.Controls.Add(Me.UltraLabel8)
        Me.Panel2.Controls.Add(Me.DT_Prijeti)
        Me.Panel2.Controls.Add(Me.UltraLabel3)
        Me.Panel2.Controls.Add(Me.AX_Zakaznik1)
        Me.Panel2.Controls.Add(Me.LblCislo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(5, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Panel2.Size = New System.Drawing.Size(970, 38)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel2, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel2.TabIndex = 417
        '
        'AX_Zakaznik1
        '
        Me.AX_Zakaznik1.BackColor = System.Drawing.Color.Transparent
        Me.AX_Zakaznik1.Dock = System.Windows.Forms.DockStyle.Left
        Me.AX_Zakaznik1.HledanyText = ""
        Me.AX_Zakaznik1.HoldSearchHistory = False
        Me.AX_Zakaznik1.IDKontakt = -1
        Me.AX_Zakaznik1.Location = New System.Drawing.Point(115, 5)
        Me.AX_Zakaznik1.Name = "AX_Zakaznik1"
        Me.AX_Zakaznik1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.AX_Zakaznik1.Popisek_NazevFirmy = "Odběratel:"
        Me.AX_Zakaznik1.Size = New System.Drawing.Size(336, 28)
        Me.AX_Zakaznik1.TabIndex = 313
        Me.AX_Zakaznik1.ToolsVisible = False
        Me.AX_Zakaznik1.ViewAddButton = True
        Me.AX_Zakaznik1.ViewAdresa = False
        Me.AX_Zakaznik1.ViewBankUcty = False
        Me.AX_Zakaznik1.ViewClearButton = True
        Me.AX_Zakaznik1.ViewDopravy = False
        Me.AX_Zakaznik1.ViewFormyUhrady = False
        Me.AX_Zakaznik1.ViewHledani = False
        Me.AX_Zakaznik1.ViewIcoDic = False
        Me.AX_Zakaznik1.ViewLokace = False
        Me.AX_Zakaznik1.ViewMena = False
        Me.AX_Zakaznik1.ViewMesto = False
        Me.AX_Zakaznik1.ViewNazev = True
        Me.AX_Zakaznik1.ViewPrijemce = False
        Me.AX_Zakaznik1.ViewProvozovny = False
        Me.AX_Zakaznik1.ViewStat = False
        Me.AX_Zakaznik1.ViewVystrahy = False
        Me.AX_Zakaznik1.ViewZkratka = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnPrint)
        Me.Panel6.Controls.Add(Me.BtnArchivace)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 650)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(980, 44)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel6, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel6.TabIndex = 0
        '
        'UltraLabel7
        '
        Appearance71.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance71.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance71.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel7.Appearance = Appearance71
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(980, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl21
        '
        Me.UltraTabPageControl21.Controls.Add(Me.btnCisDokDod3)
        Me.UltraTabPageControl21.Controls.Add(Me.Label20)
        Me.UltraTabPageControl21.Controls.Add(Me.btnCisDokDod2)
        Me.UltraTabPageControl21.Controls.Add(Me.CboDokladDodavatele_1)
        Me.UltraTabPageControl21.Controls.Add(Me.btnCisDokDod1)
        Me.UltraTabPageControl21.Controls.Add(Me.TxtDokladDodavatele_1)
        Me.UltraTabPageControl21.Controls.Add(Me.TxtDokladDodavatele_3)
        Me.UltraTabPageControl21.Controls.Add(Me.Label24)
        Me.UltraTabPageControl21.Controls.Add(Me.CboDokladDodavatele_3)
        Me.UltraTabPageControl21.Controls.Add(Me.CboDokladDodavatele_2)
        Me.UltraTabPageControl21.Controls.Add(Me.Label25)
        Me.UltraTabPageControl21.Controls.Add(Me.TxtDokladDodavatele_2)
        Me.UltraTabPageControl21.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl21.Name = "UltraTabPageControl21"
        Me.UltraTabPageControl21.Size = New System.Drawing.Size(492, 158)
        '
        'btnCisDokDod3
        '
        Appearance72.Image = CType(resources.GetObject("Appearance72.Image"), Object)
        Me.btnCisDokDod3.Appearance = Appearance72
        Me.btnCisDokDod3.AutoTranslate = True
        Me.btnCisDokDod3.ForeColor = System.Drawing.Color.Black
        Me.btnCisDokDod3.Location = New System.Drawing.Point(431, 56)
        Me.btnCisDokDod3.Name = "btnCisDokDod3"
        Me.btnCisDokDod3.Size = New System.Drawing.Size(21, 19)
        Me.btnCisDokDod3.TabIndex = 287
        Me.btnCisDokDod3.TabStop = False
        '
        'Label20
        '
        Appearance73.TextHAlignAsString = "Right"
        Me.Label20.Appearance = Appearance73
        Me.Label20.AutoTranslate = True
        Me.Label20.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(3, 12)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(64, 20)
        Me.Label20.TabIndex = 252
        Me.Label20.Text = "Doklad 1 :"
        '
        'btnCisDokDod2
        '
        Appearance74.Image = CType(resources.GetObject("Appearance74.Image"), Object)
        Me.btnCisDokDod2.Appearance = Appearance74
        Me.btnCisDokDod2.AutoTranslate = True
        Me.btnCisDokDod2.ForeColor = System.Drawing.Color.Black
        Me.btnCisDokDod2.Location = New System.Drawing.Point(431, 34)
        Me.btnCisDokDod2.Name = "btnCisDokDod2"
        Me.btnCisDokDod2.Size = New System.Drawing.Size(21, 19)
        Me.btnCisDokDod2.TabIndex = 286
        Me.btnCisDokDod2.TabStop = False
        '
        'CboDokladDodavatele_1
        '
        Appearance75.BorderColor = System.Drawing.Color.Silver
        Me.CboDokladDodavatele_1.Appearance = Appearance75
        Me.CboDokladDodavatele_1.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.CboDokladDodavatele_1.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.CboDokladDodavatele_1.Location = New System.Drawing.Point(69, 12)
        Me.CboDokladDodavatele_1.Name = "CboDokladDodavatele_1"
        Me.CboDokladDodavatele_1.Size = New System.Drawing.Size(150, 19)
        Me.CboDokladDodavatele_1.TabIndex = 251
        Me.CboDokladDodavatele_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnCisDokDod1
        '
        Appearance76.Image = CType(resources.GetObject("Appearance76.Image"), Object)
        Me.btnCisDokDod1.Appearance = Appearance76
        Me.btnCisDokDod1.AutoTranslate = True
        Me.btnCisDokDod1.ForeColor = System.Drawing.Color.Black
        Me.btnCisDokDod1.Location = New System.Drawing.Point(431, 12)
        Me.btnCisDokDod1.Name = "btnCisDokDod1"
        Me.btnCisDokDod1.Size = New System.Drawing.Size(21, 19)
        Me.btnCisDokDod1.TabIndex = 285
        Me.btnCisDokDod1.TabStop = False
        '
        'TxtDokladDodavatele_1
        '
        Appearance77.BorderColor = System.Drawing.Color.Silver
        Me.TxtDokladDodavatele_1.Appearance = Appearance77
        Me.TxtDokladDodavatele_1.AutoTranslate = True
        Me.TxtDokladDodavatele_1.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.TxtDokladDodavatele_1.Location = New System.Drawing.Point(221, 12)
        Me.TxtDokladDodavatele_1.Name = "TxtDokladDodavatele_1"
        Me.TxtDokladDodavatele_1.Size = New System.Drawing.Size(204, 19)
        Me.TxtDokladDodavatele_1.TabIndex = 278
        Me.TxtDokladDodavatele_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtDokladDodavatele_3
        '
        Appearance78.BorderColor = System.Drawing.Color.Silver
        Me.TxtDokladDodavatele_3.Appearance = Appearance78
        Me.TxtDokladDodavatele_3.AutoTranslate = True
        Me.TxtDokladDodavatele_3.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.TxtDokladDodavatele_3.Location = New System.Drawing.Point(221, 56)
        Me.TxtDokladDodavatele_3.Name = "TxtDokladDodavatele_3"
        Me.TxtDokladDodavatele_3.Size = New System.Drawing.Size(204, 19)
        Me.TxtDokladDodavatele_3.TabIndex = 284
        Me.TxtDokladDodavatele_3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label24
        '
        Appearance79.TextHAlignAsString = "Right"
        Me.Label24.Appearance = Appearance79
        Me.Label24.AutoTranslate = True
        Me.Label24.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(3, 34)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(64, 20)
        Me.Label24.TabIndex = 280
        Me.Label24.Text = "Doklad 2 :"
        '
        'CboDokladDodavatele_3
        '
        Appearance80.BorderColor = System.Drawing.Color.Silver
        Me.CboDokladDodavatele_3.Appearance = Appearance80
        Me.CboDokladDodavatele_3.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.CboDokladDodavatele_3.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.CboDokladDodavatele_3.Location = New System.Drawing.Point(69, 56)
        Me.CboDokladDodavatele_3.Name = "CboDokladDodavatele_3"
        Me.CboDokladDodavatele_3.Size = New System.Drawing.Size(150, 19)
        Me.CboDokladDodavatele_3.TabIndex = 282
        Me.CboDokladDodavatele_3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboDokladDodavatele_2
        '
        Appearance81.BorderColor = System.Drawing.Color.Silver
        Me.CboDokladDodavatele_2.Appearance = Appearance81
        Me.CboDokladDodavatele_2.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.CboDokladDodavatele_2.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.CboDokladDodavatele_2.Location = New System.Drawing.Point(69, 34)
        Me.CboDokladDodavatele_2.Name = "CboDokladDodavatele_2"
        Me.CboDokladDodavatele_2.Size = New System.Drawing.Size(150, 19)
        Me.CboDokladDodavatele_2.TabIndex = 279
        Me.CboDokladDodavatele_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label25
        '
        Appearance82.TextHAlignAsString = "Right"
        Me.Label25.Appearance = Appearance82
        Me.Label25.AutoTranslate = True
        Me.Label25.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(3, 56)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(64, 20)
        Me.Label25.TabIndex = 283
        Me.Label25.Text = "Doklad 3 :"
        '
        'TxtDokladDodavatele_2
        '
        Appearance83.BorderColor = System.Drawing.Color.Silver
        Me.TxtDokladDodavatele_2.Appearance = Appearance83
        Me.TxtDokladDodavatele_2.AutoTranslate = True
        Me.TxtDokladDodavatele_2.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.TxtDokladDodavatele_2.Location = New System.Drawing.Point(221, 34)
        Me.TxtDokladDodavatele_2.Name = "TxtDokladDodavatele_2"
        Me.TxtDokladDodavatele_2.Size = New System.Drawing.Size(204, 19)
        Me.TxtDokladDodavatele_2.TabIndex = 281
        Me.TxtDokladDodavatele_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'InboxControlStyler1
        '
        Me.InboxControlStyler1.ApplyAppStyling = CType(0, Infragistics.Win.AppStyling.Runtime.ApplyAppStyling)
        '
        'BtnCisPopisZavadyDodavatel
        '
        Appearance84.Image = CType(resources.GetObject("Appearance84.Image"), Object)
        Me.BtnCisPopisZavadyDodavatel.Appearance = Appearance84
        Me.BtnCisPopisZavadyDodavatel.AutoTranslate = True
        Me.BtnCisPopisZavadyDodavatel.ForeColor = System.Drawing.Color.Black
        Me.BtnCisPopisZavadyDodavatel.Location = New System.Drawing.Point(858, 162)
        Me.BtnCisPopisZavadyDodavatel.Name = "BtnCisPopisZavadyDodavatel"
        Me.BtnCisPopisZavadyDodavatel.ShowFocusRect = False
        Me.BtnCisPopisZavadyDodavatel.ShowOutline = False
        Me.BtnCisPopisZavadyDodavatel.Size = New System.Drawing.Size(80, 22)
        Me.BtnCisPopisZavadyDodavatel.TabIndex = 460
        Me.BtnCisPopisZavadyDodavatel.TabStop = False
        Me.BtnCisPopisZavadyDodavatel.Text = "Nastavení"
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 35)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(980, 30)
        Me.IxlezaInfoPanel1.TabIndex = 429
        Me.IxlezaInfoPanel1.Visible = False
        '
        'IxlezaCaptionForm1
        '
        Me.IxlezaCaptionForm1.AutoTranslate = True
        Me.IxlezaCaptionForm1.Caption = "REKLAMACE"
        Me.IxlezaCaptionForm1.Description = "Reklamace odběratele"
        Me.IxlezaCaptionForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaptionForm1.Image = Nothing
        Me.IxlezaCaptionForm1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaptionForm1.Name = "IxlezaCaptionForm1"
        Me.IxlezaCaptionForm1.OptionsToolbarManager = Nothing
        Me.IxlezaCaptionForm1.OptionsToolbarMenuKey = ""
        Me.IxlezaCaptionForm1.OptionsVisible = False
        Me.IxlezaCaptionForm1.Size = New System.Drawing.Size(980, 35)
        Me.IxlezaCaptionForm1.TabIndex = 430
        Me.IxlezaCaptionForm1.ViewBackButtonControl = False
        Me.IxlezaCaptionForm1.ViewCaption = True
        Me.IxlezaCaptionForm1.ViewImage = False
        '
        'Add_Reklamace
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(980, 694)
        Me.Controls.Add(Me.Add_Reklamace_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.Controls.Add(Me.IxlezaCaptionForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(0, 550)
        Me.Name = "Add_Reklamace"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Tag = "<LS:1#>"
        Me.Text = "Reklamace"
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl6.PerformLayout()
        CType(Me.nm_Mnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtVyresenoZakaznik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVyresenoZakaznik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPopisZavady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkPosouzeno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboPopisZavady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDuvodNeuznani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDuvodKulanc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt_CisloPrepravni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Posouzeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt_CisloOem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Spoluucast, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tyt_CisloVyrobni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.chkDOD_Likvidace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtVyresenoDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDOD_Likvidace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVyresenoDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDOD_VraceniZbozi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDOD_VraceniZbozi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDOD_IDDuvodNeuznani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDOD_IDOdeslaniZbozi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDOD_IDOdeslaniSoupis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDOD_OdeslaniSoupisu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDOD_OdeslaniSoupisu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDOD_Posouzeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDOD_Posouzeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDOD_OdeslaniZbozi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDOD_OdeslaniZbozi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl16.ResumeLayout(False)
        Me.UltraTabPageControl17.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl8.PerformLayout()
        Me.Add_Reklamace_Fill_Panel.ResumeLayout(False)
        CType(Me.tbDefault, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDefault.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.UltraTabPageControl21.ResumeLayout(False)
        Me.UltraTabPageControl21.PerformLayout()
        CType(Me.CboDokladDodavatele_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDokladDodavatele_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDokladDodavatele_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDokladDodavatele_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDokladDodavatele_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDokladDodavatele_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
