Partial Class ZavazekMimoIS
    Inherits Ixleza.Controls.IForm


    'POZNÁMKA: následující procedura je vyžadována Windows Form Designerem
    'Možno upravovat pouze v Návrháři Windows Form Designer.  
    'Neupravovat v editoru kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton5 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton18 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton38 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton18 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton20 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton27 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton32 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton38 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton39 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton40 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton33 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ZavazekMimoIS))
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.chkDokladCizi = New Ixleza.Controls.IStandardCheckBox
        Me.nm_Kurz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.cboMena = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label8 = New Ixleza.Controls.ILabel
        Me.LblMena_Cizi_4 = New Ixleza.Controls.ILabel
        Me.LblMena_Cizi_2 = New Ixleza.Controls.ILabel
        Me.LblMena_Cizi_1 = New Ixleza.Controls.ILabel
        Me.lblSlevaProc = New Ixleza.Controls.ILabel
        Me.TxtMena_Nase = New Ixleza.Controls.ILabel
        Me.Label22 = New Ixleza.Controls.ILabel
        Me.nm_sDPH = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.Label24 = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.nm_BezDPH_Cizi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblMena_Nase_6 = New Ixleza.Controls.ILabel
        Me.nm_DPH_Cizi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblMena_Nase_5 = New Ixleza.Controls.ILabel
        Me.nm_sDPH_Cizi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblMena_Nase_2 = New Ixleza.Controls.ILabel
        Me.nm_Celkem_Cizi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblMena_Cizi_7 = New Ixleza.Controls.ILabel
        Me.Label20 = New Ixleza.Controls.ILabel
        Me.LblMena_Nase_1 = New Ixleza.Controls.ILabel
        Me.nm_Celkem = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.nm_DPH = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.nm_BezDPH = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.CtlLevelLock1 = New Core.ctlLevelLock
        Me.UltraLabel25 = New Ixleza.Controls.ILabel
        Me.txtInterniCislo = New Ixleza.Controls.ITextEditor
        Me.cboStredisko = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.nm_Rok = New Ixleza.Controls.INumericEditor
        Me.lblDatumZavedeni = New Ixleza.Controls.ILabel
        Me.Label9 = New Ixleza.Controls.ILabel
        Me.UltraLabel36 = New Ixleza.Controls.ILabel
        Me.Label10 = New Ixleza.Controls.ILabel
        Me.Label21 = New Ixleza.Controls.ILabel
        Me.CboMesic = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.DT_Vystaveni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.lblZavedl = New Ixleza.Controls.ILabel
        Me.DT_ZdanitelnePlneni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label27 = New Ixleza.Controls.ILabel
        Me.UltraLabel15 = New Ixleza.Controls.ILabel
        Me.TxtCisloDokladu = New Ixleza.Controls.ITextEditor
        Me.UltraLabel16 = New Ixleza.Controls.ILabel
        Me.DT_Splatnost = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.UltraLabel11 = New Ixleza.Controls.ILabel
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.Label30 = New Ixleza.Controls.ILabel
        Me.CboFormaUhrady = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label50 = New Ixleza.Controls.ILabel
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.BtnUhrady = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.Doklad_Fill_Panel = New System.Windows.Forms.Panel
        Me.lblPredpisInfo = New Ixleza.Controls.ILabel
        Me.AX_Zakaznik1 = New Ixleza.Partneri.ctlPartner
        Me.UltraLabel38 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl18 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTextEditor1 = New Ixleza.Controls.ITextEditor
        Me.UltraTextEditor2 = New Ixleza.Controls.ITextEditor
        Me.UltraTextEditor3 = New Ixleza.Controls.ITextEditor
        Me.UltraTextEditor4 = New Ixleza.Controls.ITextEditor
        Me.UltraLabel17 = New Ixleza.Controls.ILabel
        Me.UltraLabel18 = New Ixleza.Controls.ILabel
        Me.UltraLabel19 = New Ixleza.Controls.ILabel
        Me.UltraLabel20 = New Ixleza.Controls.ILabel
        Me.UltraLabel21 = New Ixleza.Controls.ILabel
        Me.UltraLabel22 = New Ixleza.Controls.ILabel
        Me.UltraLabel23 = New Ixleza.Controls.ILabel
        Me.UltraTextEditor5 = New Ixleza.Controls.ITextEditor
        Me.UltraTextEditor6 = New Ixleza.Controls.ITextEditor
        Me.UltraTextEditor7 = New Ixleza.Controls.ITextEditor
        Me.RadioButton1 = New Ixleza.Controls.IStandardOption
        Me.UltraTextEditor8 = New Ixleza.Controls.ITextEditor
        Me.UltraLabel24 = New Ixleza.Controls.ILabel
        Me.RadioButton2 = New Ixleza.Controls.IStandardOption
        Me.UltraTabPageControl19 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl20 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.UltraTabPageControl21 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.UltraTabPageControl26 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTextEditor9 = New Ixleza.Controls.ITextEditor
        Me.UltraTextEditor10 = New Ixleza.Controls.ITextEditor
        Me.UltraTextEditor11 = New Ixleza.Controls.ITextEditor
        Me.UltraTextEditor12 = New Ixleza.Controls.ITextEditor
        Me.UltraLabel26 = New Ixleza.Controls.ILabel
        Me.UltraLabel27 = New Ixleza.Controls.ILabel
        Me.UltraLabel28 = New Ixleza.Controls.ILabel
        Me.UltraLabel29 = New Ixleza.Controls.ILabel
        Me.UltraLabel30 = New Ixleza.Controls.ILabel
        Me.UltraLabel31 = New Ixleza.Controls.ILabel
        Me.UltraLabel32 = New Ixleza.Controls.ILabel
        Me.UltraTextEditor13 = New Ixleza.Controls.ITextEditor
        Me.UltraTextEditor14 = New Ixleza.Controls.ITextEditor
        Me.UltraTextEditor15 = New Ixleza.Controls.ITextEditor
        Me.RadioButton3 = New Ixleza.Controls.IStandardOption
        Me.UltraTextEditor16 = New Ixleza.Controls.ITextEditor
        Me.UltraLabel33 = New Ixleza.Controls.ILabel
        Me.RadioButton4 = New Ixleza.Controls.IStandardOption
        Me.UltraTabPageControl28 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl29 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.UltraTabPageControl31 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel14 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnCisDokDod3 = New Ixleza.Controls.IStandardButton
        Me.UltraLabel47 = New Ixleza.Controls.ILabel
        Me.btnCisDokDod2 = New Ixleza.Controls.IStandardButton
        Me.CboDokladDodavatele_1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.btnCisDokDod1 = New Ixleza.Controls.IStandardButton
        Me.TxtDokladDodavatele_1 = New Ixleza.Controls.ITextEditor
        Me.TxtDokladDodavatele_3 = New Ixleza.Controls.ITextEditor
        Me.UltraLabel48 = New Ixleza.Controls.ILabel
        Me.CboDokladDodavatele_3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CboDokladDodavatele_2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label25 = New Ixleza.Controls.ILabel
        Me.TxtDokladDodavatele_2 = New Ixleza.Controls.ITextEditor
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel
        CType(Me.chkDokladCizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_sDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_BezDPH_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_DPH_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_sDPH_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Celkem_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Celkem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_DPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_BezDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInterniCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Rok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Vystaveni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_ZdanitelnePlneni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCisloDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Splatnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboFormaUhrady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Doklad_Fill_Panel.SuspendLayout()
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
        Me.SuspendLayout()
        '
        'chkDokladCizi
        '
        Me.chkDokladCizi.AutoTranslate = True
        Me.chkDokladCizi.Location = New System.Drawing.Point(745, 322)
        Me.chkDokladCizi.Name = "chkDokladCizi"
        Me.chkDokladCizi.Size = New System.Drawing.Size(153, 20)
        Me.chkDokladCizi.TabIndex = 365
        Me.chkDokladCizi.Text = "Doklad v cizí měně"
        '
        'nm_Kurz
        '
        Me.nm_Kurz.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance18.BackColor = System.Drawing.Color.White
        Appearance18.BackColor2 = System.Drawing.Color.Transparent
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.nm_Kurz.Appearance = Appearance18
        Me.nm_Kurz.BackColor = System.Drawing.Color.Transparent
        Me.nm_Kurz.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Kurz.FormatString = "# ### ##0.0000"
        Me.nm_Kurz.Location = New System.Drawing.Point(629, 320)
        Me.nm_Kurz.MaskInput = "nnnn.nnnn"
        Me.nm_Kurz.Name = "nm_Kurz"
        Me.nm_Kurz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Kurz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kurz.Size = New System.Drawing.Size(63, 19)
        Me.nm_Kurz.TabIndex = 335
        Me.nm_Kurz.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'cboMena
        '
        Appearance6.BackColor = System.Drawing.Color.White
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.cboMena.Appearance = Appearance6
        Me.cboMena.BackColor = System.Drawing.Color.White
        Me.cboMena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMena.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.cboMena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboMena.Location = New System.Drawing.Point(819, 297)
        Me.cboMena.Name = "cboMena"
        Me.cboMena.Size = New System.Drawing.Size(79, 19)
        Me.cboMena.TabIndex = 334
        Me.cboMena.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'Label8
        '
        Appearance12.FontData.ItalicAsString = "False"
        Appearance12.ForeColor = System.Drawing.Color.Black
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.Label8.Appearance = Appearance12
        Me.Label8.AutoTranslate = True
        Me.Label8.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(512, 297)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(116, 18)
        Me.Label8.TabIndex = 311
        Me.Label8.Tag = "<LS:1001#>"
        Me.Label8.Text = "Základní měna :"
        '
        'LblMena_Cizi_4
        '
        Appearance14.TextHAlignAsString = "Left"
        Me.LblMena_Cizi_4.Appearance = Appearance14
        Me.LblMena_Cizi_4.AutoTranslate = True
        Me.LblMena_Cizi_4.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi_4.Location = New System.Drawing.Point(902, 393)
        Me.LblMena_Cizi_4.Name = "LblMena_Cizi_4"
        Me.LblMena_Cizi_4.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Cizi_4.TabIndex = 289
        Me.LblMena_Cizi_4.Text = "---"
        '
        'LblMena_Cizi_2
        '
        Appearance98.TextHAlignAsString = "Left"
        Me.LblMena_Cizi_2.Appearance = Appearance98
        Me.LblMena_Cizi_2.AutoTranslate = True
        Me.LblMena_Cizi_2.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi_2.Location = New System.Drawing.Point(902, 373)
        Me.LblMena_Cizi_2.Name = "LblMena_Cizi_2"
        Me.LblMena_Cizi_2.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Cizi_2.TabIndex = 287
        Me.LblMena_Cizi_2.Text = "---"
        '
        'LblMena_Cizi_1
        '
        Appearance66.TextHAlignAsString = "Left"
        Me.LblMena_Cizi_1.Appearance = Appearance66
        Me.LblMena_Cizi_1.AutoTranslate = True
        Me.LblMena_Cizi_1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi_1.Location = New System.Drawing.Point(902, 353)
        Me.LblMena_Cizi_1.Name = "LblMena_Cizi_1"
        Me.LblMena_Cizi_1.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Cizi_1.TabIndex = 286
        Me.LblMena_Cizi_1.Text = "---"
        '
        'lblSlevaProc
        '
        Appearance67.FontData.ItalicAsString = "False"
        Appearance67.ForeColor = System.Drawing.Color.Black
        Appearance67.TextHAlignAsString = "Right"
        Appearance67.TextVAlignAsString = "Middle"
        Me.lblSlevaProc.Appearance = Appearance67
        Me.lblSlevaProc.AutoTranslate = True
        Me.lblSlevaProc.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaProc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaProc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSlevaProc.ForeColor = System.Drawing.Color.Gray
        Me.lblSlevaProc.Location = New System.Drawing.Point(512, 321)
        Me.lblSlevaProc.Name = "lblSlevaProc"
        Me.lblSlevaProc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaProc.Size = New System.Drawing.Size(116, 18)
        Me.lblSlevaProc.TabIndex = 53
        Me.lblSlevaProc.Tag = "<LS:1003#>"
        Me.lblSlevaProc.Text = "Kurz dokladu :"
        '
        'TxtMena_Nase
        '
        Me.TxtMena_Nase.AutoTranslate = True
        Me.TxtMena_Nase.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.TxtMena_Nase.Location = New System.Drawing.Point(629, 297)
        Me.TxtMena_Nase.Name = "TxtMena_Nase"
        Me.TxtMena_Nase.Size = New System.Drawing.Size(103, 18)
        Me.TxtMena_Nase.TabIndex = 313
        Me.TxtMena_Nase.Text = "---"
        Me.TxtMena_Nase.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'Label22
        '
        Appearance71.FontData.ItalicAsString = "False"
        Appearance71.ForeColor = System.Drawing.Color.Black
        Appearance71.TextHAlignAsString = "Right"
        Me.Label22.Appearance = Appearance71
        Me.Label22.AutoTranslate = True
        Me.Label22.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(512, 353)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(116, 20)
        Me.Label22.TabIndex = 279
        Me.Label22.Tag = "<LS:1005#>"
        Me.Label22.Text = "Bez DPH :"
        '
        'nm_sDPH
        '
        Me.nm_sDPH.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance13.BackColor = System.Drawing.Color.White
        Appearance13.BackColor2 = System.Drawing.Color.Transparent
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.nm_sDPH.Appearance = Appearance13
        Me.nm_sDPH.BackColor = System.Drawing.Color.Transparent
        Me.nm_sDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_sDPH.FormatString = "# ### ##0.00"
        Me.nm_sDPH.Location = New System.Drawing.Point(629, 392)
        Me.nm_sDPH.MaskInput = "-nnnnnn.nn"
        Me.nm_sDPH.Name = "nm_sDPH"
        Me.nm_sDPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_sDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_sDPH.Size = New System.Drawing.Size(121, 19)
        Me.nm_sDPH.TabIndex = 282
        Me.nm_sDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'Label3
        '
        Appearance3.FontData.ItalicAsString = "False"
        Appearance3.ForeColor = System.Drawing.Color.Black
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance3
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(702, 297)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(116, 18)
        Me.Label3.TabIndex = 309
        Me.Label3.Tag = "<LS:1002#>"
        Me.Label3.Text = "Měna dokladu :"
        '
        'Label24
        '
        Appearance2.FontData.ItalicAsString = "False"
        Appearance2.ForeColor = System.Drawing.Color.Black
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance2.TextHAlignAsString = "Right"
        Me.Label24.Appearance = Appearance2
        Me.Label24.AutoTranslate = True
        Me.Label24.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Gray
        Me.Label24.Location = New System.Drawing.Point(512, 393)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(116, 20)
        Me.Label24.TabIndex = 283
        Me.Label24.Tag = "<LS:1007#>"
        Me.Label24.Text = "Celkem s DPH :"
        '
        'UltraLabel2
        '
        Appearance1.BackColor = System.Drawing.Color.DarkGray
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Crimson
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Location = New System.Drawing.Point(510, 346)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(422, 1)
        Me.UltraLabel2.TabIndex = 307
        '
        'UltraLabel1
        '
        Appearance10.BackColor = System.Drawing.Color.DarkGray
        Me.UltraLabel1.Appearance = Appearance10
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Crimson
        Me.UltraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel1.Location = New System.Drawing.Point(510, 418)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(422, 1)
        Me.UltraLabel1.TabIndex = 304
        '
        'nm_BezDPH_Cizi
        '
        Me.nm_BezDPH_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance8.BackColor = System.Drawing.Color.White
        Appearance8.BackColor2 = System.Drawing.Color.Transparent
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Me.nm_BezDPH_Cizi.Appearance = Appearance8
        Me.nm_BezDPH_Cizi.BackColor = System.Drawing.Color.Transparent
        Me.nm_BezDPH_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_BezDPH_Cizi.FormatString = "# ### ##0.00"
        Me.nm_BezDPH_Cizi.Location = New System.Drawing.Point(788, 352)
        Me.nm_BezDPH_Cizi.MaskInput = "-nnnnnn.nn"
        Me.nm_BezDPH_Cizi.Name = "nm_BezDPH_Cizi"
        Me.nm_BezDPH_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_BezDPH_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_BezDPH_Cizi.Size = New System.Drawing.Size(110, 19)
        Me.nm_BezDPH_Cizi.TabIndex = 303
        Me.nm_BezDPH_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'LblMena_Nase_6
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.TextHAlignAsString = "Left"
        Me.LblMena_Nase_6.Appearance = Appearance7
        Me.LblMena_Nase_6.AutoTranslate = True
        Me.LblMena_Nase_6.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Nase_6.Location = New System.Drawing.Point(754, 353)
        Me.LblMena_Nase_6.Name = "LblMena_Nase_6"
        Me.LblMena_Nase_6.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Nase_6.TabIndex = 287
        Me.LblMena_Nase_6.Text = "---"
        '
        'nm_DPH_Cizi
        '
        Me.nm_DPH_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance9.BackColor = System.Drawing.Color.White
        Appearance9.BackColor2 = System.Drawing.Color.Transparent
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.nm_DPH_Cizi.Appearance = Appearance9
        Me.nm_DPH_Cizi.BackColor = System.Drawing.Color.Transparent
        Me.nm_DPH_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_DPH_Cizi.FormatString = "# ### ##0.00"
        Me.nm_DPH_Cizi.Location = New System.Drawing.Point(788, 372)
        Me.nm_DPH_Cizi.MaskInput = "-nnnnnn.nn"
        Me.nm_DPH_Cizi.Name = "nm_DPH_Cizi"
        Me.nm_DPH_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_DPH_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_DPH_Cizi.Size = New System.Drawing.Size(110, 19)
        Me.nm_DPH_Cizi.TabIndex = 302
        Me.nm_DPH_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'LblMena_Nase_5
        '
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Appearance11.TextHAlignAsString = "Left"
        Me.LblMena_Nase_5.Appearance = Appearance11
        Me.LblMena_Nase_5.AutoTranslate = True
        Me.LblMena_Nase_5.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Nase_5.Location = New System.Drawing.Point(754, 393)
        Me.LblMena_Nase_5.Name = "LblMena_Nase_5"
        Me.LblMena_Nase_5.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Nase_5.TabIndex = 288
        Me.LblMena_Nase_5.Text = "---"
        '
        'nm_sDPH_Cizi
        '
        Me.nm_sDPH_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance19.BackColor = System.Drawing.Color.White
        Appearance19.BackColor2 = System.Drawing.Color.Transparent
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Me.nm_sDPH_Cizi.Appearance = Appearance19
        Me.nm_sDPH_Cizi.BackColor = System.Drawing.Color.Transparent
        Me.nm_sDPH_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_sDPH_Cizi.FormatString = "# ### ##0.00"
        Me.nm_sDPH_Cizi.Location = New System.Drawing.Point(788, 392)
        Me.nm_sDPH_Cizi.Name = "nm_sDPH_Cizi"
        Me.nm_sDPH_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_sDPH_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_sDPH_Cizi.Size = New System.Drawing.Size(110, 19)
        Me.nm_sDPH_Cizi.TabIndex = 301
        Me.nm_sDPH_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'LblMena_Nase_2
        '
        Appearance20.TextHAlignAsString = "Left"
        Me.LblMena_Nase_2.Appearance = Appearance20
        Me.LblMena_Nase_2.AutoTranslate = True
        Me.LblMena_Nase_2.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Nase_2.Location = New System.Drawing.Point(754, 423)
        Me.LblMena_Nase_2.Name = "LblMena_Nase_2"
        Me.LblMena_Nase_2.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Nase_2.TabIndex = 291
        Me.LblMena_Nase_2.Text = "---"
        '
        'nm_Celkem_Cizi
        '
        Me.nm_Celkem_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Appearance21.BackColor2 = System.Drawing.Color.Transparent
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.FontData.Name = "Tahoma"
        Me.nm_Celkem_Cizi.Appearance = Appearance21
        Me.nm_Celkem_Cizi.BackColor = System.Drawing.Color.Transparent
        Me.nm_Celkem_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.nm_Celkem_Cizi.FormatString = "# ### ##0.00"
        Me.nm_Celkem_Cizi.Location = New System.Drawing.Point(788, 422)
        Me.nm_Celkem_Cizi.Name = "nm_Celkem_Cizi"
        Me.nm_Celkem_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Celkem_Cizi.ReadOnly = True
        Me.nm_Celkem_Cizi.Size = New System.Drawing.Size(110, 18)
        Me.nm_Celkem_Cizi.TabIndex = 296
        Me.nm_Celkem_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'LblMena_Cizi_7
        '
        Appearance16.TextHAlignAsString = "Left"
        Me.LblMena_Cizi_7.Appearance = Appearance16
        Me.LblMena_Cizi_7.AutoTranslate = True
        Me.LblMena_Cizi_7.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi_7.Location = New System.Drawing.Point(902, 423)
        Me.LblMena_Cizi_7.Name = "LblMena_Cizi_7"
        Me.LblMena_Cizi_7.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Cizi_7.TabIndex = 298
        Me.LblMena_Cizi_7.Text = "---"
        '
        'Label20
        '
        Appearance50.FontData.ItalicAsString = "False"
        Appearance50.ForeColor = System.Drawing.Color.Black
        Appearance50.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance50.TextHAlignAsString = "Right"
        Me.Label20.Appearance = Appearance50
        Me.Label20.AutoTranslate = True
        Me.Label20.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Gray
        Me.Label20.Location = New System.Drawing.Point(512, 423)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(116, 20)
        Me.Label20.TabIndex = 275
        Me.Label20.Tag = "<LS:1010#>"
        Me.Label20.Text = "Celkem k úhradě :"
        '
        'LblMena_Nase_1
        '
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Appearance17.TextHAlignAsString = "Left"
        Me.LblMena_Nase_1.Appearance = Appearance17
        Me.LblMena_Nase_1.AutoTranslate = True
        Me.LblMena_Nase_1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Nase_1.Location = New System.Drawing.Point(754, 373)
        Me.LblMena_Nase_1.Name = "LblMena_Nase_1"
        Me.LblMena_Nase_1.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Nase_1.TabIndex = 294
        Me.LblMena_Nase_1.Text = "---"
        '
        'nm_Celkem
        '
        Me.nm_Celkem.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance25.BackColor = System.Drawing.Color.Transparent
        Appearance25.BackColor2 = System.Drawing.Color.Transparent
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.FontData.Name = "Tahoma"
        Me.nm_Celkem.Appearance = Appearance25
        Me.nm_Celkem.BackColor = System.Drawing.Color.Transparent
        Me.nm_Celkem.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.nm_Celkem.FormatString = "# ### ##0.00"
        Me.nm_Celkem.Location = New System.Drawing.Point(629, 422)
        Me.nm_Celkem.Name = "nm_Celkem"
        Me.nm_Celkem.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Celkem.ReadOnly = True
        Me.nm_Celkem.Size = New System.Drawing.Size(121, 18)
        Me.nm_Celkem.TabIndex = 274
        Me.nm_Celkem.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'Label4
        '
        Appearance24.FontData.ItalicAsString = "False"
        Appearance24.ForeColor = System.Drawing.Color.Black
        Appearance24.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance24.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance24
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(512, 373)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(116, 20)
        Me.Label4.TabIndex = 293
        Me.Label4.Tag = "<LS:1006#>"
        Me.Label4.Text = "DPH :"
        '
        'nm_DPH
        '
        Me.nm_DPH.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance22.BackColor = System.Drawing.Color.White
        Appearance22.BackColor2 = System.Drawing.Color.Transparent
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Me.nm_DPH.Appearance = Appearance22
        Me.nm_DPH.BackColor = System.Drawing.Color.Transparent
        Me.nm_DPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_DPH.FormatString = "# ### ##0.00"
        Me.nm_DPH.Location = New System.Drawing.Point(629, 372)
        Me.nm_DPH.MaskInput = "-nnnnnn.nn"
        Me.nm_DPH.Name = "nm_DPH"
        Me.nm_DPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_DPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_DPH.Size = New System.Drawing.Size(121, 19)
        Me.nm_DPH.TabIndex = 292
        Me.nm_DPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'nm_BezDPH
        '
        Me.nm_BezDPH.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance23.BackColor = System.Drawing.Color.White
        Appearance23.BackColor2 = System.Drawing.Color.Transparent
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.nm_BezDPH.Appearance = Appearance23
        Me.nm_BezDPH.BackColor = System.Drawing.Color.Transparent
        Me.nm_BezDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_BezDPH.FormatString = "# ### ##0.00"
        Me.nm_BezDPH.Location = New System.Drawing.Point(629, 352)
        Me.nm_BezDPH.MaskInput = "-nnnnnn.nn"
        Me.nm_BezDPH.Name = "nm_BezDPH"
        Me.nm_BezDPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_BezDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_BezDPH.Size = New System.Drawing.Size(121, 19)
        Me.nm_BezDPH.TabIndex = 278
        Me.nm_BezDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'CtlLevelLock1
        '
        Me.CtlLevelLock1.BackColor = System.Drawing.Color.Transparent
        Me.CtlLevelLock1.Level1Text = "1. Obecné informace :"
        Me.CtlLevelLock1.Level2Text = "2. Navedení položek :"
        Me.CtlLevelLock1.Level3Text = "3. Přejímací protokol :"
        Me.CtlLevelLock1.Level4Text = "2. Formální správnost :"
        Me.CtlLevelLock1.Level5Text = "5. Příjem na sklad :"
        Me.CtlLevelLock1.Level6Text = "3. Schválení úhrady :"
        Me.CtlLevelLock1.Level7Text = "7. Schválení úhrady :"
        Me.CtlLevelLock1.Level8Text = "8. Schválení úhrady :"
        Me.CtlLevelLock1.Location = New System.Drawing.Point(18, 325)
        Me.CtlLevelLock1.Name = "CtlLevelLock1"
        Me.CtlLevelLock1.Size = New System.Drawing.Size(434, 97)
        Me.CtlLevelLock1.TabIndex = 413
        Me.CtlLevelLock1.ViewLevel1 = True
        Me.CtlLevelLock1.ViewLevel2 = False
        Me.CtlLevelLock1.ViewLevel3 = False
        Me.CtlLevelLock1.ViewLevel4 = True
        Me.CtlLevelLock1.ViewLevel5 = False
        Me.CtlLevelLock1.ViewLevel6 = True
        Me.CtlLevelLock1.ViewLevel7 = False
        Me.CtlLevelLock1.ViewLevel8 = False
        '
        'UltraLabel25
        '
        Appearance75.BackColor = System.Drawing.Color.Transparent
        Appearance75.FontData.BoldAsString = "True"
        Appearance75.FontData.Name = "Tahoma"
        Appearance75.TextHAlignAsString = "Left"
        Me.UltraLabel25.Appearance = Appearance75
        Me.UltraLabel25.AutoTranslate = True
        Me.UltraLabel25.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel25.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel25.Location = New System.Drawing.Point(18, 299)
        Me.UltraLabel25.Name = "UltraLabel25"
        Me.UltraLabel25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel25.Size = New System.Drawing.Size(450, 20)
        Me.UltraLabel25.TabIndex = 254
        Me.UltraLabel25.Tag = "<LS:1000#>"
        Me.UltraLabel25.Text = "Zpracování dokladu :"
        '
        'txtInterniCislo
        '
        Me.txtInterniCislo.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance77.BackColor = System.Drawing.Color.White
        Appearance77.BorderColor = System.Drawing.Color.Silver
        Me.txtInterniCislo.Appearance = Appearance77
        Me.txtInterniCislo.AutoTranslate = True
        Me.txtInterniCislo.BackColor = System.Drawing.Color.White
        Me.txtInterniCislo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtInterniCislo.Location = New System.Drawing.Point(629, 18)
        Me.txtInterniCislo.Name = "txtInterniCislo"
        Me.txtInterniCislo.Size = New System.Drawing.Size(118, 19)
        Me.txtInterniCislo.TabIndex = 335
        Me.txtInterniCislo.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'cboStredisko
        '
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Me.cboStredisko.Appearance = Appearance4
        Me.cboStredisko.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboStredisko.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.cboStredisko.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboStredisko.Location = New System.Drawing.Point(807, 18)
        Me.cboStredisko.Name = "cboStredisko"
        Me.cboStredisko.Size = New System.Drawing.Size(137, 19)
        Me.cboStredisko.TabIndex = 334
        Me.cboStredisko.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'nm_Rok
        '
        Appearance78.BorderColor = System.Drawing.Color.Silver
        Me.nm_Rok.Appearance = Appearance78
        Me.nm_Rok.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Rok.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.nm_Rok.FormatString = "####"
        Me.nm_Rok.Location = New System.Drawing.Point(876, 121)
        Me.nm_Rok.MaskInput = "nnnn"
        Me.nm_Rok.MaxValue = New Decimal(New Integer() {2050, 0, 0, 0})
        Me.nm_Rok.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nm_Rok.Name = "nm_Rok"
        Me.nm_Rok.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Rok.Size = New System.Drawing.Size(66, 19)
        Me.nm_Rok.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_Rok.TabIndex = 311
        Me.nm_Rok.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'lblDatumZavedeni
        '
        Me.lblDatumZavedeni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance79.FontData.Name = "Tahoma"
        Appearance79.FontData.SizeInPoints = 8.25!
        Appearance79.ForeColor = System.Drawing.Color.Black
        Appearance79.TextHAlignAsString = "Left"
        Me.lblDatumZavedeni.Appearance = Appearance79
        Me.lblDatumZavedeni.AutoTranslate = True
        Me.lblDatumZavedeni.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDatumZavedeni.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDatumZavedeni.ForeColor = System.Drawing.Color.Crimson
        Me.lblDatumZavedeni.Location = New System.Drawing.Point(633, 60)
        Me.lblDatumZavedeni.Name = "lblDatumZavedeni"
        Me.lblDatumZavedeni.Size = New System.Drawing.Size(289, 17)
        Me.lblDatumZavedeni.TabIndex = 333
        Me.lblDatumZavedeni.Text = "2003001001"
        Me.lblDatumZavedeni.WrapText = False
        '
        'Label9
        '
        Appearance34.TextHAlignAsString = "Right"
        Appearance34.TextVAlignAsString = "Middle"
        Me.Label9.Appearance = Appearance34
        Me.Label9.AutoTranslate = True
        Me.Label9.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(800, 121)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(73, 19)
        Me.Label9.TabIndex = 314
        Me.Label9.Tag = "<LS:992#>"
        Me.Label9.Text = "Účetní rok :"
        '
        'UltraLabel36
        '
        Appearance74.TextHAlignAsString = "Right"
        Appearance74.TextVAlignAsString = "Middle"
        Me.UltraLabel36.Appearance = Appearance74
        Me.UltraLabel36.AutoTranslate = True
        Me.UltraLabel36.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel36.Location = New System.Drawing.Point(518, 58)
        Me.UltraLabel36.Name = "UltraLabel36"
        Me.UltraLabel36.Size = New System.Drawing.Size(112, 20)
        Me.UltraLabel36.TabIndex = 332
        Me.UltraLabel36.Tag = "<LS:985#>"
        Me.UltraLabel36.Text = "Datum zavedení :"
        '
        'Label10
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.Label10.Appearance = Appearance5
        Me.Label10.AutoTranslate = True
        Me.Label10.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(535, 120)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(88, 20)
        Me.Label10.TabIndex = 313
        Me.Label10.Tag = "<LS:990#>"
        Me.Label10.Text = "Účetní měsíc :"
        '
        'Label21
        '
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.Label21.Appearance = Appearance15
        Me.Label21.AutoTranslate = True
        Me.Label21.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(518, 18)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(112, 17)
        Me.Label21.TabIndex = 327
        Me.Label21.Tag = "<LS:982#>"
        Me.Label21.Text = "Interní číslo :"
        '
        'CboMesic
        '
        Appearance76.BorderColor = System.Drawing.Color.Silver
        Me.CboMesic.Appearance = Appearance76
        Me.CboMesic.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboMesic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.CboMesic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboMesic.Location = New System.Drawing.Point(630, 121)
        Me.CboMesic.Name = "CboMesic"
        Me.CboMesic.Size = New System.Drawing.Size(167, 19)
        Me.CboMesic.TabIndex = 312
        Me.CboMesic.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'DT_Vystaveni
        '
        Appearance102.BackColor = System.Drawing.Color.White
        Appearance102.BorderColor = System.Drawing.Color.Silver
        Me.DT_Vystaveni.Appearance = Appearance102
        Me.DT_Vystaveni.BackColor = System.Drawing.Color.White
        Me.DT_Vystaveni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Vystaveni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.DT_Vystaveni.DateButtons.Add(DateButton5)
        Me.DT_Vystaveni.Location = New System.Drawing.Point(630, 98)
        Me.DT_Vystaveni.Name = "DT_Vystaveni"
        Me.DT_Vystaveni.NonAutoSizeHeight = 23
        Me.DT_Vystaveni.Size = New System.Drawing.Size(100, 21)
        Me.DT_Vystaveni.TabIndex = 285
        Me.DT_Vystaveni.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Me.DT_Vystaveni.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'lblZavedl
        '
        Me.lblZavedl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance104.FontData.Name = "Tahoma"
        Appearance104.FontData.SizeInPoints = 8.25!
        Appearance104.ForeColor = System.Drawing.Color.Black
        Appearance104.TextHAlignAsString = "Left"
        Me.lblZavedl.Appearance = Appearance104
        Me.lblZavedl.AutoTranslate = True
        Me.lblZavedl.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblZavedl.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblZavedl.ForeColor = System.Drawing.Color.Crimson
        Me.lblZavedl.Location = New System.Drawing.Point(634, 39)
        Me.lblZavedl.Name = "lblZavedl"
        Me.lblZavedl.Size = New System.Drawing.Size(289, 17)
        Me.lblZavedl.TabIndex = 331
        Me.lblZavedl.Text = "2003001001"
        Me.lblZavedl.WrapText = False
        '
        'DT_ZdanitelnePlneni
        '
        Appearance100.BackColor = System.Drawing.Color.White
        Appearance100.BorderColor = System.Drawing.Color.Silver
        Me.DT_ZdanitelnePlneni.Appearance = Appearance100
        Me.DT_ZdanitelnePlneni.BackColor = System.Drawing.Color.White
        Me.DT_ZdanitelnePlneni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_ZdanitelnePlneni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.DT_ZdanitelnePlneni.DateButtons.Add(DateButton18)
        Me.DT_ZdanitelnePlneni.Location = New System.Drawing.Point(842, 98)
        Me.DT_ZdanitelnePlneni.Name = "DT_ZdanitelnePlneni"
        Me.DT_ZdanitelnePlneni.NonAutoSizeHeight = 23
        Me.DT_ZdanitelnePlneni.Size = New System.Drawing.Size(100, 21)
        Me.DT_ZdanitelnePlneni.TabIndex = 286
        Me.DT_ZdanitelnePlneni.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Me.DT_ZdanitelnePlneni.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Label27
        '
        Appearance58.TextHAlignAsString = "Left"
        Me.Label27.Appearance = Appearance58
        Me.Label27.AutoTranslate = True
        Me.Label27.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(630, 80)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(100, 16)
        Me.Label27.TabIndex = 262
        Me.Label27.Tag = "<LS:986#>"
        Me.Label27.Text = "Vystavení"
        '
        'UltraLabel15
        '
        Appearance59.TextHAlignAsString = "Right"
        Appearance59.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = Appearance59
        Me.UltraLabel15.AutoTranslate = True
        Me.UltraLabel15.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel15.Location = New System.Drawing.Point(731, 18)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(72, 17)
        Me.UltraLabel15.TabIndex = 329
        Me.UltraLabel15.Tag = "<LS:983#>"
        Me.UltraLabel15.Text = "Středisko :"
        '
        'TxtCisloDokladu
        '
        Me.TxtCisloDokladu.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance60.BackColor = System.Drawing.Color.White
        Appearance60.BorderColor = System.Drawing.Color.Silver
        Me.TxtCisloDokladu.Appearance = Appearance60
        Me.TxtCisloDokladu.AutoTranslate = True
        Me.TxtCisloDokladu.BackColor = System.Drawing.Color.White
        Me.TxtCisloDokladu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtCisloDokladu.Location = New System.Drawing.Point(630, 163)
        Me.TxtCisloDokladu.Name = "TxtCisloDokladu"
        Me.TxtCisloDokladu.Size = New System.Drawing.Size(135, 19)
        Me.TxtCisloDokladu.TabIndex = 271
        Me.TxtCisloDokladu.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'UltraLabel16
        '
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextVAlignAsString = "Middle"
        Me.UltraLabel16.Appearance = Appearance26
        Me.UltraLabel16.AutoTranslate = True
        Me.UltraLabel16.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel16.Location = New System.Drawing.Point(519, 37)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(112, 20)
        Me.UltraLabel16.TabIndex = 328
        Me.UltraLabel16.Tag = "<LS:984#>"
        Me.UltraLabel16.Text = "Zavedl :"
        '
        'DT_Splatnost
        '
        Appearance108.BackColor = System.Drawing.Color.White
        Appearance108.BorderColor = System.Drawing.Color.Silver
        Me.DT_Splatnost.Appearance = Appearance108
        Me.DT_Splatnost.BackColor = System.Drawing.Color.White
        Me.DT_Splatnost.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Splatnost.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.DT_Splatnost.DateButtons.Add(DateButton38)
        Me.DT_Splatnost.Location = New System.Drawing.Point(736, 98)
        Me.DT_Splatnost.Name = "DT_Splatnost"
        Me.DT_Splatnost.NonAutoSizeHeight = 23
        Me.DT_Splatnost.Size = New System.Drawing.Size(100, 21)
        Me.DT_Splatnost.TabIndex = 287
        Me.DT_Splatnost.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Me.DT_Splatnost.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'UltraLabel11
        '
        Appearance105.TextHAlignAsString = "Left"
        Me.UltraLabel11.Appearance = Appearance105
        Me.UltraLabel11.AutoTranslate = True
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel11.Location = New System.Drawing.Point(842, 80)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel11.Size = New System.Drawing.Size(100, 16)
        Me.UltraLabel11.TabIndex = 309
        Me.UltraLabel11.Tag = "<LS:988#>"
        Me.UltraLabel11.Text = "DUZP"
        '
        'UltraLabel6
        '
        Appearance110.TextHAlignAsString = "Left"
        Me.UltraLabel6.Appearance = Appearance110
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel6.Location = New System.Drawing.Point(736, 80)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel6.Size = New System.Drawing.Size(92, 16)
        Me.UltraLabel6.TabIndex = 308
        Me.UltraLabel6.Tag = "<LS:987#>"
        Me.UltraLabel6.Text = "Splatnost"
        '
        'Label30
        '
        Appearance61.TextHAlignAsString = "Right"
        Appearance61.TextVAlignAsString = "Middle"
        Me.Label30.Appearance = Appearance61
        Me.Label30.AutoTranslate = True
        Me.Label30.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(509, 100)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(119, 18)
        Me.Label30.TabIndex = 256
        Me.Label30.Tag = "<LS:989#>"
        Me.Label30.Text = "Datum :"
        '
        'CboFormaUhrady
        '
        Appearance62.BackColor = System.Drawing.Color.White
        Appearance62.BorderColor = System.Drawing.Color.Silver
        Me.CboFormaUhrady.Appearance = Appearance62
        Me.CboFormaUhrady.BackColor = System.Drawing.Color.White
        Me.CboFormaUhrady.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboFormaUhrady.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.CboFormaUhrady.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboFormaUhrady.Location = New System.Drawing.Point(630, 142)
        Me.CboFormaUhrady.Name = "CboFormaUhrady"
        Me.CboFormaUhrady.Size = New System.Drawing.Size(312, 19)
        Me.CboFormaUhrady.TabIndex = 307
        Me.CboFormaUhrady.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'Label50
        '
        Appearance63.TextHAlignAsString = "Right"
        Appearance63.TextVAlignAsString = "Middle"
        Me.Label50.Appearance = Appearance63
        Me.Label50.AutoTranslate = True
        Me.Label50.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label50.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(509, 142)
        Me.Label50.Name = "Label50"
        Me.Label50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label50.Size = New System.Drawing.Size(119, 18)
        Me.Label50.TabIndex = 306
        Me.Label50.Tag = "<LS:991#>"
        Me.Label50.Text = "Forma úhrady :"
        '
        'Label2
        '
        Appearance64.TextHAlignAsString = "Right"
        Appearance64.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance64
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(509, 163)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 18)
        Me.Label2.TabIndex = 114
        Me.Label2.Tag = "<LS:993#>"
        Me.Label2.Text = "Číslo dokladu :"
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(630, 185)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(312, 58)
        Me.TxtPoznamka.TabIndex = 4
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(440, 222)
        '
        'BtnUhrady
        '
        Me.BtnUhrady.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance99.Image = My.Resources.Resources.Certificate_Information
        Appearance99.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.BtnUhrady.Appearance = Appearance99
        Me.BtnUhrady.AutoTranslate = True
        Me.BtnUhrady.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.BtnUhrady.Location = New System.Drawing.Point(730, 10)
        Me.BtnUhrady.Name = "BtnUhrady"
        Me.BtnUhrady.ShowOutline = False
        Me.BtnUhrady.Size = New System.Drawing.Size(72, 25)
        Me.BtnUhrady.TabIndex = 350
        Me.BtnUhrady.Tag = "<LS:1017#>"
        Me.BtnUhrady.Text = "Úhrady aaaaaaaaaaaaaaaa"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(886, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 5
        Me.BtnStorno.Tag = "<LS:1019#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance65.Image = My.Resources.Resources.Save1
        Appearance65.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance65
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(808, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 4
        Me.BtnOK.Tag = "<LS:1018#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Doklad_Fill_Panel
        '
        Me.Doklad_Fill_Panel.BackColor = System.Drawing.Color.Gainsboro
        Me.Doklad_Fill_Panel.Controls.Add(Me.lblPredpisInfo)
        Me.Doklad_Fill_Panel.Controls.Add(Me.AX_Zakaznik1)
        Me.Doklad_Fill_Panel.Controls.Add(Me.TxtPoznamka)
        Me.Doklad_Fill_Panel.Controls.Add(Me.UltraLabel38)
        Me.Doklad_Fill_Panel.Controls.Add(Me.txtInterniCislo)
        Me.Doklad_Fill_Panel.Controls.Add(Me.chkDokladCizi)
        Me.Doklad_Fill_Panel.Controls.Add(Me.cboStredisko)
        Me.Doklad_Fill_Panel.Controls.Add(Me.CtlLevelLock1)
        Me.Doklad_Fill_Panel.Controls.Add(Me.nm_Rok)
        Me.Doklad_Fill_Panel.Controls.Add(Me.nm_Kurz)
        Me.Doklad_Fill_Panel.Controls.Add(Me.lblDatumZavedeni)
        Me.Doklad_Fill_Panel.Controls.Add(Me.cboMena)
        Me.Doklad_Fill_Panel.Controls.Add(Me.Label9)
        Me.Doklad_Fill_Panel.Controls.Add(Me.UltraLabel25)
        Me.Doklad_Fill_Panel.Controls.Add(Me.UltraLabel36)
        Me.Doklad_Fill_Panel.Controls.Add(Me.Label10)
        Me.Doklad_Fill_Panel.Controls.Add(Me.Label8)
        Me.Doklad_Fill_Panel.Controls.Add(Me.Label21)
        Me.Doklad_Fill_Panel.Controls.Add(Me.CboMesic)
        Me.Doklad_Fill_Panel.Controls.Add(Me.LblMena_Cizi_4)
        Me.Doklad_Fill_Panel.Controls.Add(Me.DT_Vystaveni)
        Me.Doklad_Fill_Panel.Controls.Add(Me.nm_BezDPH)
        Me.Doklad_Fill_Panel.Controls.Add(Me.lblZavedl)
        Me.Doklad_Fill_Panel.Controls.Add(Me.LblMena_Cizi_2)
        Me.Doklad_Fill_Panel.Controls.Add(Me.DT_ZdanitelnePlneni)
        Me.Doklad_Fill_Panel.Controls.Add(Me.nm_DPH)
        Me.Doklad_Fill_Panel.Controls.Add(Me.Label27)
        Me.Doklad_Fill_Panel.Controls.Add(Me.LblMena_Cizi_1)
        Me.Doklad_Fill_Panel.Controls.Add(Me.UltraLabel15)
        Me.Doklad_Fill_Panel.Controls.Add(Me.Label4)
        Me.Doklad_Fill_Panel.Controls.Add(Me.TxtCisloDokladu)
        Me.Doklad_Fill_Panel.Controls.Add(Me.lblSlevaProc)
        Me.Doklad_Fill_Panel.Controls.Add(Me.UltraLabel16)
        Me.Doklad_Fill_Panel.Controls.Add(Me.nm_Celkem)
        Me.Doklad_Fill_Panel.Controls.Add(Me.DT_Splatnost)
        Me.Doklad_Fill_Panel.Controls.Add(Me.TxtMena_Nase)
        Me.Doklad_Fill_Panel.Controls.Add(Me.UltraLabel11)
        Me.Doklad_Fill_Panel.Controls.Add(Me.LblMena_Nase_1)
        Me.Doklad_Fill_Panel.Controls.Add(Me.UltraLabel6)
        Me.Doklad_Fill_Panel.Controls.Add(Me.Label22)
        Me.Doklad_Fill_Panel.Controls.Add(Me.Label30)
        Me.Doklad_Fill_Panel.Controls.Add(Me.Label20)
        Me.Doklad_Fill_Panel.Controls.Add(Me.CboFormaUhrady)
        Me.Doklad_Fill_Panel.Controls.Add(Me.nm_sDPH)
        Me.Doklad_Fill_Panel.Controls.Add(Me.Label50)
        Me.Doklad_Fill_Panel.Controls.Add(Me.LblMena_Cizi_7)
        Me.Doklad_Fill_Panel.Controls.Add(Me.Label2)
        Me.Doklad_Fill_Panel.Controls.Add(Me.Label3)
        Me.Doklad_Fill_Panel.Controls.Add(Me.nm_Celkem_Cizi)
        Me.Doklad_Fill_Panel.Controls.Add(Me.Label24)
        Me.Doklad_Fill_Panel.Controls.Add(Me.LblMena_Nase_2)
        Me.Doklad_Fill_Panel.Controls.Add(Me.UltraLabel2)
        Me.Doklad_Fill_Panel.Controls.Add(Me.nm_sDPH_Cizi)
        Me.Doklad_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.Doklad_Fill_Panel.Controls.Add(Me.LblMena_Nase_5)
        Me.Doklad_Fill_Panel.Controls.Add(Me.nm_BezDPH_Cizi)
        Me.Doklad_Fill_Panel.Controls.Add(Me.nm_DPH_Cizi)
        Me.Doklad_Fill_Panel.Controls.Add(Me.LblMena_Nase_6)
        Me.Doklad_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Doklad_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Doklad_Fill_Panel.Location = New System.Drawing.Point(0, 72)
        Me.Doklad_Fill_Panel.Name = "Doklad_Fill_Panel"
        Me.Doklad_Fill_Panel.Padding = New System.Windows.Forms.Padding(15)
        Me.Doklad_Fill_Panel.Size = New System.Drawing.Size(969, 482)
        Me.Doklad_Fill_Panel.TabIndex = 0
        '
        'lblPredpisInfo
        '
        Appearance73.FontData.ItalicAsString = "False"
        Appearance73.ForeColor = System.Drawing.Color.Black
        Appearance73.TextHAlignAsString = "Left"
        Appearance73.TextVAlignAsString = "Middle"
        Me.lblPredpisInfo.Appearance = Appearance73
        Me.lblPredpisInfo.AutoTranslate = True
        Me.lblPredpisInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPredpisInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPredpisInfo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPredpisInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblPredpisInfo.Location = New System.Drawing.Point(629, 449)
        Me.lblPredpisInfo.Name = "lblPredpisInfo"
        Me.lblPredpisInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPredpisInfo.Size = New System.Drawing.Size(269, 18)
        Me.lblPredpisInfo.TabIndex = 414
        Me.lblPredpisInfo.Tag = ""
        Me.lblPredpisInfo.Text = "Základní měna :"
        '
        'AX_Zakaznik1
        '
        Me.AX_Zakaznik1.BackColor = System.Drawing.Color.Transparent
        Me.AX_Zakaznik1.HledanyText = ""
        Me.AX_Zakaznik1.HoldSearchHistory = False
        Me.AX_Zakaznik1.IDKontakt = -1
        Me.AX_Zakaznik1.Location = New System.Drawing.Point(18, 37)
        Me.AX_Zakaznik1.Name = "AX_Zakaznik1"
        Me.AX_Zakaznik1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.AX_Zakaznik1.Popisek_NazevFirmy = "Název :"
        Me.AX_Zakaznik1.Size = New System.Drawing.Size(459, 218)
        Me.AX_Zakaznik1.TabIndex = 0
        Me.AX_Zakaznik1.ToolsVisible = True
        Me.AX_Zakaznik1.ViewAddButton = True
        Me.AX_Zakaznik1.ViewAdresa = True
        Me.AX_Zakaznik1.ViewBankUcty = False
        Me.AX_Zakaznik1.ViewClearButton = False
        Me.AX_Zakaznik1.ViewDopravy = False
        Me.AX_Zakaznik1.ViewFormyUhrady = False
        Me.AX_Zakaznik1.ViewHledani = True
        Me.AX_Zakaznik1.ViewIcoDic = True
        Me.AX_Zakaznik1.ViewLokace = True
        Me.AX_Zakaznik1.ViewMena = False
        Me.AX_Zakaznik1.ViewMesto = True
        Me.AX_Zakaznik1.ViewNazev = True
        Me.AX_Zakaznik1.ViewPrijemce = False
        Me.AX_Zakaznik1.ViewProvozovny = False
        Me.AX_Zakaznik1.ViewStat = True
        Me.AX_Zakaznik1.ViewVystrahy = False
        Me.AX_Zakaznik1.ViewZkratka = False
        '
        'UltraLabel38
        '
        Appearance106.BackColor = System.Drawing.Color.Transparent
        Appearance106.FontData.BoldAsString = "True"
        Appearance106.FontData.Name = "Tahoma"
        Appearance106.TextHAlignAsString = "Left"
        Me.UltraLabel38.Appearance = Appearance106
        Me.UltraLabel38.AutoTranslate = True
        Me.UltraLabel38.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel38.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel38.Location = New System.Drawing.Point(18, 17)
        Me.UltraLabel38.Name = "UltraLabel38"
        Me.UltraLabel38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel38.Size = New System.Drawing.Size(459, 20)
        Me.UltraLabel38.TabIndex = 254
        Me.UltraLabel38.Tag = "<LS:981#>"
        Me.UltraLabel38.Text = "Dodavatel :"
        '
        'UltraTabPageControl18
        '
        Me.UltraTabPageControl18.Controls.Add(Me.UltraTextEditor1)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraTextEditor2)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraTextEditor3)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraTextEditor4)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraLabel17)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraLabel18)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraLabel19)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraLabel20)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraLabel21)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraLabel22)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraLabel23)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraTextEditor5)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraTextEditor6)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraTextEditor7)
        Me.UltraTabPageControl18.Controls.Add(Me.RadioButton1)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraTextEditor8)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraLabel24)
        Me.UltraTabPageControl18.Controls.Add(Me.RadioButton2)
        Me.UltraTabPageControl18.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl18.Name = "UltraTabPageControl18"
        Me.UltraTabPageControl18.Size = New System.Drawing.Size(448, 190)
        '
        'UltraTextEditor1
        '
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor1.Appearance = Appearance30
        Me.UltraTextEditor1.AutoTranslate = True
        Me.UltraTextEditor1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance29.TextHAlignAsString = "Center"
        EditorButton1.Appearance = Appearance29
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        EditorButton1.Key = "Get"
        EditorButton1.Text = "..."
        EditorButton1.Width = 20
        Me.UltraTextEditor1.ButtonsRight.Add(EditorButton1)
        Me.UltraTextEditor1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.UltraTextEditor1.Location = New System.Drawing.Point(107, 74)
        Me.UltraTextEditor1.MaxLength = 30
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.Size = New System.Drawing.Size(448, 19)
        Me.UltraTextEditor1.TabIndex = 349
        Me.UltraTextEditor1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'UltraTextEditor2
        '
        Appearance31.BackColor = System.Drawing.Color.White
        Appearance31.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance31.BackColorDisabled = System.Drawing.Color.White
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance31.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor2.Appearance = Appearance31
        Me.UltraTextEditor2.AutoTranslate = True
        Me.UltraTextEditor2.BackColor = System.Drawing.Color.White
        Me.UltraTextEditor2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance32.TextHAlignAsString = "Center"
        EditorButton18.Appearance = Appearance32
        EditorButton18.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        EditorButton18.Key = "Get"
        EditorButton18.Text = "..."
        EditorButton18.Width = 20
        Me.UltraTextEditor2.ButtonsRight.Add(EditorButton18)
        Me.UltraTextEditor2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.UltraTextEditor2.Location = New System.Drawing.Point(107, 96)
        Me.UltraTextEditor2.MaxLength = 255
        Me.UltraTextEditor2.Name = "UltraTextEditor2"
        Me.UltraTextEditor2.ReadOnly = True
        Me.UltraTextEditor2.Size = New System.Drawing.Size(448, 19)
        Me.UltraTextEditor2.TabIndex = 348
        Me.UltraTextEditor2.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'UltraTextEditor3
        '
        Appearance33.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor3.Appearance = Appearance33
        Me.UltraTextEditor3.AutoTranslate = True
        Me.UltraTextEditor3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance38.TextHAlignAsString = "Center"
        EditorButton2.Appearance = Appearance38
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        EditorButton2.Key = "Get"
        EditorButton2.Text = "..."
        EditorButton2.Width = 20
        Me.UltraTextEditor3.ButtonsRight.Add(EditorButton2)
        Me.UltraTextEditor3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.UltraTextEditor3.Location = New System.Drawing.Point(107, 30)
        Me.UltraTextEditor3.MaxLength = 15
        Me.UltraTextEditor3.Name = "UltraTextEditor3"
        Me.UltraTextEditor3.Size = New System.Drawing.Size(80, 19)
        Me.UltraTextEditor3.TabIndex = 347
        Me.UltraTextEditor3.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'UltraTextEditor4
        '
        Appearance39.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor4.Appearance = Appearance39
        Me.UltraTextEditor4.AutoTranslate = True
        Me.UltraTextEditor4.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraTextEditor4.Location = New System.Drawing.Point(106, 167)
        Me.UltraTextEditor4.MaxLength = 50
        Me.UltraTextEditor4.Name = "UltraTextEditor4"
        Me.UltraTextEditor4.Size = New System.Drawing.Size(449, 19)
        Me.UltraTextEditor4.TabIndex = 346
        '
        'UltraLabel17
        '
        Appearance28.TextHAlignAsString = "Right"
        Me.UltraLabel17.Appearance = Appearance28
        Me.UltraLabel17.AutoTranslate = True
        Me.UltraLabel17.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel17.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel17.Location = New System.Drawing.Point(8, 167)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel17.Size = New System.Drawing.Size(96, 18)
        Me.UltraLabel17.TabIndex = 345
        Me.UltraLabel17.Text = "Spisová značka :"
        '
        'UltraLabel18
        '
        Appearance27.TextHAlignAsString = "Right"
        Me.UltraLabel18.Appearance = Appearance27
        Me.UltraLabel18.AutoTranslate = True
        Me.UltraLabel18.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel18.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel18.Location = New System.Drawing.Point(9, 11)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel18.Size = New System.Drawing.Size(96, 17)
        Me.UltraLabel18.TabIndex = 140
        Me.UltraLabel18.Text = "Ulice :"
        '
        'UltraLabel19
        '
        Appearance40.TextHAlignAsString = "Right"
        Me.UltraLabel19.Appearance = Appearance40
        Me.UltraLabel19.AutoTranslate = True
        Me.UltraLabel19.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel19.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel19.Location = New System.Drawing.Point(9, 52)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel19.Size = New System.Drawing.Size(96, 18)
        Me.UltraLabel19.TabIndex = 139
        Me.UltraLabel19.Text = "Město :"
        '
        'UltraLabel20
        '
        Appearance41.TextHAlignAsString = "Right"
        Me.UltraLabel20.Appearance = Appearance41
        Me.UltraLabel20.AutoTranslate = True
        Me.UltraLabel20.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel20.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel20.Location = New System.Drawing.Point(9, 30)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel20.Size = New System.Drawing.Size(96, 18)
        Me.UltraLabel20.TabIndex = 138
        Me.UltraLabel20.Text = "PSČ :"
        '
        'UltraLabel21
        '
        Appearance42.TextHAlignAsString = "Right"
        Me.UltraLabel21.Appearance = Appearance42
        Me.UltraLabel21.AutoTranslate = True
        Me.UltraLabel21.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel21.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel21.Location = New System.Drawing.Point(9, 73)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel21.Size = New System.Drawing.Size(96, 20)
        Me.UltraLabel21.TabIndex = 136
        Me.UltraLabel21.Text = "Kraj :"
        '
        'UltraLabel22
        '
        Appearance35.TextHAlignAsString = "Right"
        Me.UltraLabel22.Appearance = Appearance35
        Me.UltraLabel22.AutoTranslate = True
        Me.UltraLabel22.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel22.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel22.Location = New System.Drawing.Point(6, 146)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel22.Size = New System.Drawing.Size(94, 16)
        Me.UltraLabel22.TabIndex = 218
        Me.UltraLabel22.Text = "DIČ :"
        '
        'UltraLabel23
        '
        Appearance36.TextHAlignAsString = "Right"
        Me.UltraLabel23.Appearance = Appearance36
        Me.UltraLabel23.AutoTranslate = True
        Me.UltraLabel23.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel23.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel23.Location = New System.Drawing.Point(9, 96)
        Me.UltraLabel23.Name = "UltraLabel23"
        Me.UltraLabel23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel23.Size = New System.Drawing.Size(96, 18)
        Me.UltraLabel23.TabIndex = 137
        Me.UltraLabel23.Text = "Stát :"
        '
        'UltraTextEditor5
        '
        Me.UltraTextEditor5.AcceptsReturn = True
        Appearance37.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor5.Appearance = Appearance37
        Me.UltraTextEditor5.AutoTranslate = True
        Me.UltraTextEditor5.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraTextEditor5.Location = New System.Drawing.Point(107, 9)
        Me.UltraTextEditor5.MaxLength = 100
        Me.UltraTextEditor5.Name = "UltraTextEditor5"
        Me.UltraTextEditor5.Size = New System.Drawing.Size(448, 19)
        Me.UltraTextEditor5.TabIndex = 222
        '
        'UltraTextEditor6
        '
        Appearance51.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor6.Appearance = Appearance51
        Me.UltraTextEditor6.AutoTranslate = True
        Me.UltraTextEditor6.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance52.TextHAlignAsString = "Center"
        EditorButton20.Appearance = Appearance52
        EditorButton20.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        EditorButton20.Key = "Get"
        EditorButton20.Text = "..."
        EditorButton20.Width = 20
        Me.UltraTextEditor6.ButtonsRight.Add(EditorButton20)
        Me.UltraTextEditor6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.UltraTextEditor6.Location = New System.Drawing.Point(107, 52)
        Me.UltraTextEditor6.MaxLength = 80
        Me.UltraTextEditor6.Name = "UltraTextEditor6"
        Me.UltraTextEditor6.Size = New System.Drawing.Size(448, 19)
        Me.UltraTextEditor6.TabIndex = 212
        Me.UltraTextEditor6.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'UltraTextEditor7
        '
        Appearance72.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor7.Appearance = Appearance72
        Me.UltraTextEditor7.AutoTranslate = True
        Me.UltraTextEditor7.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraTextEditor7.Location = New System.Drawing.Point(106, 144)
        Me.UltraTextEditor7.MaxLength = 20
        Me.UltraTextEditor7.Name = "UltraTextEditor7"
        Me.UltraTextEditor7.Size = New System.Drawing.Size(177, 19)
        Me.UltraTextEditor7.TabIndex = 220
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoTranslate = True
        Me.RadioButton1.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RadioButton1.Location = New System.Drawing.Point(196, 118)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(97, 22)
        Me.RadioButton1.TabIndex = 248
        Me.RadioButton1.Text = "Neplátce DPH"
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'UltraTextEditor8
        '
        Appearance109.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor8.Appearance = Appearance109
        Me.UltraTextEditor8.AutoTranslate = True
        Me.UltraTextEditor8.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance114.TextHAlignAsString = "Center"
        Appearance114.TextVAlignAsString = "Middle"
        EditorButton27.Appearance = Appearance114
        EditorButton27.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        EditorButton27.Key = "Get"
        EditorButton27.Text = "z internetu"
        Me.UltraTextEditor8.ButtonsRight.Add(EditorButton27)
        Me.UltraTextEditor8.Location = New System.Drawing.Point(344, 143)
        Me.UltraTextEditor8.MaxLength = 20
        Me.UltraTextEditor8.Name = "UltraTextEditor8"
        Me.UltraTextEditor8.Size = New System.Drawing.Size(211, 19)
        Me.UltraTextEditor8.TabIndex = 219
        Me.UltraTextEditor8.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'UltraLabel24
        '
        Appearance55.TextHAlignAsString = "Right"
        Me.UltraLabel24.Appearance = Appearance55
        Me.UltraLabel24.AutoTranslate = True
        Me.UltraLabel24.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel24.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel24.Location = New System.Drawing.Point(289, 146)
        Me.UltraLabel24.Name = "UltraLabel24"
        Me.UltraLabel24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel24.Size = New System.Drawing.Size(49, 17)
        Me.UltraLabel24.TabIndex = 217
        Me.UltraLabel24.Text = "IČ :"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoTranslate = True
        Me.RadioButton2.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RadioButton2.Location = New System.Drawing.Point(107, 118)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(90, 22)
        Me.RadioButton2.TabIndex = 247
        Me.RadioButton2.Text = "Plátce DPH"
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'UltraTabPageControl19
        '
        Me.UltraTabPageControl19.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl19.Name = "UltraTabPageControl19"
        Me.UltraTabPageControl19.Size = New System.Drawing.Size(448, 190)
        '
        'UltraTabPageControl20
        '
        Me.UltraTabPageControl20.Controls.Add(Me.TextBox1)
        Me.UltraTabPageControl20.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl20.Name = "UltraTabPageControl20"
        Me.UltraTabPageControl20.Size = New System.Drawing.Size(448, 190)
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
        Me.TextBox1.Size = New System.Drawing.Size(448, 190)
        Me.TextBox1.TabIndex = 197
        '
        'UltraTabPageControl21
        '
        Me.UltraTabPageControl21.Controls.Add(Me.TextBox2)
        Me.UltraTabPageControl21.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl21.Name = "UltraTabPageControl21"
        Me.UltraTabPageControl21.Size = New System.Drawing.Size(448, 190)
        '
        'TextBox2
        '
        Me.TextBox2.AcceptsReturn = True
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox2.Location = New System.Drawing.Point(0, 0)
        Me.TextBox2.MaxLength = 500
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox2.Size = New System.Drawing.Size(448, 190)
        Me.TextBox2.TabIndex = 198
        '
        'UltraTabPageControl26
        '
        Me.UltraTabPageControl26.Controls.Add(Me.UltraTextEditor9)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraTextEditor10)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraTextEditor11)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraTextEditor12)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraLabel26)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraLabel27)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraLabel28)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraLabel29)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraLabel30)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraLabel31)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraLabel32)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraTextEditor13)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraTextEditor14)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraTextEditor15)
        Me.UltraTabPageControl26.Controls.Add(Me.RadioButton3)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraTextEditor16)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraLabel33)
        Me.UltraTabPageControl26.Controls.Add(Me.RadioButton4)
        Me.UltraTabPageControl26.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl26.Name = "UltraTabPageControl26"
        Me.UltraTabPageControl26.Size = New System.Drawing.Size(417, 190)
        '
        'UltraTextEditor9
        '
        Appearance87.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor9.Appearance = Appearance87
        Me.UltraTextEditor9.AutoTranslate = True
        Me.UltraTextEditor9.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance86.TextHAlignAsString = "Center"
        EditorButton32.Appearance = Appearance86
        EditorButton32.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        EditorButton32.Key = "Get"
        EditorButton32.Text = "..."
        EditorButton32.Width = 20
        Me.UltraTextEditor9.ButtonsRight.Add(EditorButton32)
        Me.UltraTextEditor9.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.UltraTextEditor9.Location = New System.Drawing.Point(107, 74)
        Me.UltraTextEditor9.MaxLength = 30
        Me.UltraTextEditor9.Name = "UltraTextEditor9"
        Me.UltraTextEditor9.Size = New System.Drawing.Size(448, 19)
        Me.UltraTextEditor9.TabIndex = 349
        Me.UltraTextEditor9.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'UltraTextEditor10
        '
        Appearance116.BackColor = System.Drawing.Color.White
        Appearance116.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance116.BackColorDisabled = System.Drawing.Color.White
        Appearance116.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance116.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor10.Appearance = Appearance116
        Me.UltraTextEditor10.AutoTranslate = True
        Me.UltraTextEditor10.BackColor = System.Drawing.Color.White
        Me.UltraTextEditor10.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance111.TextHAlignAsString = "Center"
        EditorButton38.Appearance = Appearance111
        EditorButton38.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        EditorButton38.Key = "Get"
        EditorButton38.Text = "..."
        EditorButton38.Width = 20
        Me.UltraTextEditor10.ButtonsRight.Add(EditorButton38)
        Me.UltraTextEditor10.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.UltraTextEditor10.Location = New System.Drawing.Point(107, 96)
        Me.UltraTextEditor10.MaxLength = 255
        Me.UltraTextEditor10.Name = "UltraTextEditor10"
        Me.UltraTextEditor10.ReadOnly = True
        Me.UltraTextEditor10.Size = New System.Drawing.Size(448, 19)
        Me.UltraTextEditor10.TabIndex = 348
        Me.UltraTextEditor10.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'UltraTextEditor11
        '
        Appearance112.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor11.Appearance = Appearance112
        Me.UltraTextEditor11.AutoTranslate = True
        Me.UltraTextEditor11.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance117.TextHAlignAsString = "Center"
        EditorButton39.Appearance = Appearance117
        EditorButton39.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        EditorButton39.Key = "Get"
        EditorButton39.Text = "..."
        EditorButton39.Width = 20
        Me.UltraTextEditor11.ButtonsRight.Add(EditorButton39)
        Me.UltraTextEditor11.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.UltraTextEditor11.Location = New System.Drawing.Point(107, 30)
        Me.UltraTextEditor11.MaxLength = 15
        Me.UltraTextEditor11.Name = "UltraTextEditor11"
        Me.UltraTextEditor11.Size = New System.Drawing.Size(80, 19)
        Me.UltraTextEditor11.TabIndex = 347
        Me.UltraTextEditor11.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'UltraTextEditor12
        '
        Appearance115.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor12.Appearance = Appearance115
        Me.UltraTextEditor12.AutoTranslate = True
        Me.UltraTextEditor12.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraTextEditor12.Location = New System.Drawing.Point(106, 167)
        Me.UltraTextEditor12.MaxLength = 50
        Me.UltraTextEditor12.Name = "UltraTextEditor12"
        Me.UltraTextEditor12.Size = New System.Drawing.Size(449, 19)
        Me.UltraTextEditor12.TabIndex = 346
        '
        'UltraLabel26
        '
        Appearance118.TextHAlignAsString = "Right"
        Me.UltraLabel26.Appearance = Appearance118
        Me.UltraLabel26.AutoTranslate = True
        Me.UltraLabel26.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel26.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel26.Location = New System.Drawing.Point(8, 167)
        Me.UltraLabel26.Name = "UltraLabel26"
        Me.UltraLabel26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel26.Size = New System.Drawing.Size(96, 18)
        Me.UltraLabel26.TabIndex = 345
        Me.UltraLabel26.Text = "Spisová značka :"
        '
        'UltraLabel27
        '
        Appearance119.TextHAlignAsString = "Right"
        Me.UltraLabel27.Appearance = Appearance119
        Me.UltraLabel27.AutoTranslate = True
        Me.UltraLabel27.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel27.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel27.Location = New System.Drawing.Point(9, 11)
        Me.UltraLabel27.Name = "UltraLabel27"
        Me.UltraLabel27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel27.Size = New System.Drawing.Size(96, 17)
        Me.UltraLabel27.TabIndex = 140
        Me.UltraLabel27.Text = "Ulice :"
        '
        'UltraLabel28
        '
        Appearance120.TextHAlignAsString = "Right"
        Me.UltraLabel28.Appearance = Appearance120
        Me.UltraLabel28.AutoTranslate = True
        Me.UltraLabel28.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel28.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel28.Location = New System.Drawing.Point(9, 52)
        Me.UltraLabel28.Name = "UltraLabel28"
        Me.UltraLabel28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel28.Size = New System.Drawing.Size(96, 18)
        Me.UltraLabel28.TabIndex = 139
        Me.UltraLabel28.Text = "Město :"
        '
        'UltraLabel29
        '
        Appearance101.TextHAlignAsString = "Right"
        Me.UltraLabel29.Appearance = Appearance101
        Me.UltraLabel29.AutoTranslate = True
        Me.UltraLabel29.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel29.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel29.Location = New System.Drawing.Point(9, 30)
        Me.UltraLabel29.Name = "UltraLabel29"
        Me.UltraLabel29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel29.Size = New System.Drawing.Size(96, 18)
        Me.UltraLabel29.TabIndex = 138
        Me.UltraLabel29.Text = "PSČ :"
        '
        'UltraLabel30
        '
        Appearance103.TextHAlignAsString = "Right"
        Me.UltraLabel30.Appearance = Appearance103
        Me.UltraLabel30.AutoTranslate = True
        Me.UltraLabel30.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel30.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel30.Location = New System.Drawing.Point(9, 73)
        Me.UltraLabel30.Name = "UltraLabel30"
        Me.UltraLabel30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel30.Size = New System.Drawing.Size(96, 20)
        Me.UltraLabel30.TabIndex = 136
        Me.UltraLabel30.Text = "Kraj :"
        '
        'UltraLabel31
        '
        Appearance121.TextHAlignAsString = "Right"
        Me.UltraLabel31.Appearance = Appearance121
        Me.UltraLabel31.AutoTranslate = True
        Me.UltraLabel31.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel31.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel31.Location = New System.Drawing.Point(6, 146)
        Me.UltraLabel31.Name = "UltraLabel31"
        Me.UltraLabel31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel31.Size = New System.Drawing.Size(94, 16)
        Me.UltraLabel31.TabIndex = 218
        Me.UltraLabel31.Text = "DIČ :"
        '
        'UltraLabel32
        '
        Appearance84.TextHAlignAsString = "Right"
        Me.UltraLabel32.Appearance = Appearance84
        Me.UltraLabel32.AutoTranslate = True
        Me.UltraLabel32.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel32.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel32.Location = New System.Drawing.Point(9, 96)
        Me.UltraLabel32.Name = "UltraLabel32"
        Me.UltraLabel32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel32.Size = New System.Drawing.Size(96, 18)
        Me.UltraLabel32.TabIndex = 137
        Me.UltraLabel32.Text = "Stát :"
        '
        'UltraTextEditor13
        '
        Me.UltraTextEditor13.AcceptsReturn = True
        Appearance83.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor13.Appearance = Appearance83
        Me.UltraTextEditor13.AutoTranslate = True
        Me.UltraTextEditor13.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraTextEditor13.Location = New System.Drawing.Point(107, 9)
        Me.UltraTextEditor13.MaxLength = 100
        Me.UltraTextEditor13.Name = "UltraTextEditor13"
        Me.UltraTextEditor13.Size = New System.Drawing.Size(448, 19)
        Me.UltraTextEditor13.TabIndex = 222
        '
        'UltraTextEditor14
        '
        Appearance85.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor14.Appearance = Appearance85
        Me.UltraTextEditor14.AutoTranslate = True
        Me.UltraTextEditor14.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance122.TextHAlignAsString = "Center"
        EditorButton40.Appearance = Appearance122
        EditorButton40.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        EditorButton40.Key = "Get"
        EditorButton40.Text = "..."
        EditorButton40.Width = 20
        Me.UltraTextEditor14.ButtonsRight.Add(EditorButton40)
        Me.UltraTextEditor14.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.UltraTextEditor14.Location = New System.Drawing.Point(107, 52)
        Me.UltraTextEditor14.MaxLength = 80
        Me.UltraTextEditor14.Name = "UltraTextEditor14"
        Me.UltraTextEditor14.Size = New System.Drawing.Size(448, 19)
        Me.UltraTextEditor14.TabIndex = 212
        Me.UltraTextEditor14.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'UltraTextEditor15
        '
        Appearance89.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor15.Appearance = Appearance89
        Me.UltraTextEditor15.AutoTranslate = True
        Me.UltraTextEditor15.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraTextEditor15.Location = New System.Drawing.Point(106, 144)
        Me.UltraTextEditor15.MaxLength = 20
        Me.UltraTextEditor15.Name = "UltraTextEditor15"
        Me.UltraTextEditor15.Size = New System.Drawing.Size(177, 19)
        Me.UltraTextEditor15.TabIndex = 220
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoTranslate = True
        Me.RadioButton3.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RadioButton3.Location = New System.Drawing.Point(196, 118)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(97, 22)
        Me.RadioButton3.TabIndex = 248
        Me.RadioButton3.Text = "Neplátce DPH"
        Me.RadioButton3.UseVisualStyleBackColor = False
        '
        'UltraTextEditor16
        '
        Appearance94.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor16.Appearance = Appearance94
        Me.UltraTextEditor16.AutoTranslate = True
        Me.UltraTextEditor16.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance95.TextHAlignAsString = "Center"
        Appearance95.TextVAlignAsString = "Middle"
        EditorButton33.Appearance = Appearance95
        EditorButton33.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        EditorButton33.Key = "Get"
        EditorButton33.Text = "z internetu"
        Me.UltraTextEditor16.ButtonsRight.Add(EditorButton33)
        Me.UltraTextEditor16.Location = New System.Drawing.Point(344, 143)
        Me.UltraTextEditor16.MaxLength = 20
        Me.UltraTextEditor16.Name = "UltraTextEditor16"
        Me.UltraTextEditor16.Size = New System.Drawing.Size(211, 19)
        Me.UltraTextEditor16.TabIndex = 219
        Me.UltraTextEditor16.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'UltraLabel33
        '
        Appearance91.TextHAlignAsString = "Right"
        Me.UltraLabel33.Appearance = Appearance91
        Me.UltraLabel33.AutoTranslate = True
        Me.UltraLabel33.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel33.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel33.Location = New System.Drawing.Point(289, 146)
        Me.UltraLabel33.Name = "UltraLabel33"
        Me.UltraLabel33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel33.Size = New System.Drawing.Size(49, 17)
        Me.UltraLabel33.TabIndex = 217
        Me.UltraLabel33.Text = "IČ :"
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoTranslate = True
        Me.RadioButton4.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RadioButton4.Location = New System.Drawing.Point(107, 118)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(90, 22)
        Me.RadioButton4.TabIndex = 247
        Me.RadioButton4.Text = "Plátce DPH"
        Me.RadioButton4.UseVisualStyleBackColor = False
        '
        'UltraTabPageControl28
        '
        Me.UltraTabPageControl28.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl28.Name = "UltraTabPageControl28"
        Me.UltraTabPageControl28.Size = New System.Drawing.Size(417, 190)
        '
        'UltraTabPageControl29
        '
        Me.UltraTabPageControl29.Controls.Add(Me.TextBox3)
        Me.UltraTabPageControl29.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl29.Name = "UltraTabPageControl29"
        Me.UltraTabPageControl29.Size = New System.Drawing.Size(417, 190)
        '
        'TextBox3
        '
        Me.TextBox3.AcceptsReturn = True
        Me.TextBox3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox3.Location = New System.Drawing.Point(0, 0)
        Me.TextBox3.MaxLength = 500
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox3.Size = New System.Drawing.Size(417, 190)
        Me.TextBox3.TabIndex = 197
        '
        'UltraTabPageControl31
        '
        Me.UltraTabPageControl31.Controls.Add(Me.TextBox4)
        Me.UltraTabPageControl31.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl31.Name = "UltraTabPageControl31"
        Me.UltraTabPageControl31.Size = New System.Drawing.Size(417, 190)
        '
        'TextBox4
        '
        Me.TextBox4.AcceptsReturn = True
        Me.TextBox4.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox4.Location = New System.Drawing.Point(0, 0)
        Me.TextBox4.MaxLength = 500
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox4.Size = New System.Drawing.Size(417, 190)
        Me.TextBox4.TabIndex = 198
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(419, 113)
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel14)
        Me.Panel6.Controls.Add(Me.BtnUhrady)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 554)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(969, 44)
        Me.Panel6.TabIndex = 429
        '
        'UltraLabel14
        '
        Appearance113.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance113.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance113.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBottomProportional
        Me.UltraLabel14.Appearance = Appearance113
        Me.UltraLabel14.AutoTranslate = True
        Me.UltraLabel14.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel14.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(969, 1)
        Me.UltraLabel14.TabIndex = 8
        Me.UltraLabel14.UseFlatMode = Infragistics.Win.DefaultableBoolean.False
        Me.UltraLabel14.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.btnCisDokDod3)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel47)
        Me.UltraTabPageControl4.Controls.Add(Me.btnCisDokDod2)
        Me.UltraTabPageControl4.Controls.Add(Me.CboDokladDodavatele_1)
        Me.UltraTabPageControl4.Controls.Add(Me.btnCisDokDod1)
        Me.UltraTabPageControl4.Controls.Add(Me.TxtDokladDodavatele_1)
        Me.UltraTabPageControl4.Controls.Add(Me.TxtDokladDodavatele_3)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel48)
        Me.UltraTabPageControl4.Controls.Add(Me.CboDokladDodavatele_3)
        Me.UltraTabPageControl4.Controls.Add(Me.CboDokladDodavatele_2)
        Me.UltraTabPageControl4.Controls.Add(Me.Label25)
        Me.UltraTabPageControl4.Controls.Add(Me.TxtDokladDodavatele_2)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(492, 217)
        '
        'btnCisDokDod3
        '
        Appearance123.Image = CType(resources.GetObject("Appearance99.Image"), Object)
        Me.btnCisDokDod3.Appearance = Appearance123
        Me.btnCisDokDod3.AutoTranslate = True
        Me.btnCisDokDod3.ForeColor = System.Drawing.Color.Black
        Me.btnCisDokDod3.Location = New System.Drawing.Point(431, 56)
        Me.btnCisDokDod3.Name = "btnCisDokDod3"
        Me.btnCisDokDod3.Size = New System.Drawing.Size(21, 19)
        Me.btnCisDokDod3.TabIndex = 287
        Me.btnCisDokDod3.TabStop = False
        '
        'UltraLabel47
        '
        Appearance124.TextHAlignAsString = "Right"
        Me.UltraLabel47.Appearance = Appearance124
        Me.UltraLabel47.AutoTranslate = True
        Me.UltraLabel47.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel47.Location = New System.Drawing.Point(3, 12)
        Me.UltraLabel47.Name = "UltraLabel47"
        Me.UltraLabel47.Size = New System.Drawing.Size(64, 20)
        Me.UltraLabel47.TabIndex = 252
        Me.UltraLabel47.Text = "Doklad 1 :"
        '
        'btnCisDokDod2
        '
        Appearance125.Image = CType(resources.GetObject("Appearance101.Image"), Object)
        Me.btnCisDokDod2.Appearance = Appearance125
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
        Appearance126.BorderColor = System.Drawing.Color.Silver
        Me.CboDokladDodavatele_1.Appearance = Appearance126
        Me.CboDokladDodavatele_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDokladDodavatele_1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.CboDokladDodavatele_1.Location = New System.Drawing.Point(69, 12)
        Me.CboDokladDodavatele_1.Name = "CboDokladDodavatele_1"
        Me.CboDokladDodavatele_1.Size = New System.Drawing.Size(150, 19)
        Me.CboDokladDodavatele_1.TabIndex = 251
        Me.CboDokladDodavatele_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'btnCisDokDod1
        '
        Appearance127.Image = CType(resources.GetObject("Appearance103.Image"), Object)
        Me.btnCisDokDod1.Appearance = Appearance127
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
        Appearance128.BorderColor = System.Drawing.Color.Silver
        Me.TxtDokladDodavatele_1.Appearance = Appearance128
        Me.TxtDokladDodavatele_1.AutoTranslate = True
        Me.TxtDokladDodavatele_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtDokladDodavatele_1.Location = New System.Drawing.Point(221, 12)
        Me.TxtDokladDodavatele_1.Name = "TxtDokladDodavatele_1"
        Me.TxtDokladDodavatele_1.Size = New System.Drawing.Size(204, 19)
        Me.TxtDokladDodavatele_1.TabIndex = 278
        Me.TxtDokladDodavatele_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'TxtDokladDodavatele_3
        '
        Appearance129.BorderColor = System.Drawing.Color.Silver
        Me.TxtDokladDodavatele_3.Appearance = Appearance129
        Me.TxtDokladDodavatele_3.AutoTranslate = True
        Me.TxtDokladDodavatele_3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtDokladDodavatele_3.Location = New System.Drawing.Point(221, 56)
        Me.TxtDokladDodavatele_3.Name = "TxtDokladDodavatele_3"
        Me.TxtDokladDodavatele_3.Size = New System.Drawing.Size(204, 19)
        Me.TxtDokladDodavatele_3.TabIndex = 284
        Me.TxtDokladDodavatele_3.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'UltraLabel48
        '
        Appearance130.TextHAlignAsString = "Right"
        Me.UltraLabel48.Appearance = Appearance130
        Me.UltraLabel48.AutoTranslate = True
        Me.UltraLabel48.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel48.Location = New System.Drawing.Point(3, 34)
        Me.UltraLabel48.Name = "UltraLabel48"
        Me.UltraLabel48.Size = New System.Drawing.Size(64, 20)
        Me.UltraLabel48.TabIndex = 280
        Me.UltraLabel48.Text = "Doklad 2 :"
        '
        'CboDokladDodavatele_3
        '
        Appearance131.BorderColor = System.Drawing.Color.Silver
        Me.CboDokladDodavatele_3.Appearance = Appearance131
        Me.CboDokladDodavatele_3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDokladDodavatele_3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.CboDokladDodavatele_3.Location = New System.Drawing.Point(69, 56)
        Me.CboDokladDodavatele_3.Name = "CboDokladDodavatele_3"
        Me.CboDokladDodavatele_3.Size = New System.Drawing.Size(150, 19)
        Me.CboDokladDodavatele_3.TabIndex = 282
        Me.CboDokladDodavatele_3.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'CboDokladDodavatele_2
        '
        Appearance132.BorderColor = System.Drawing.Color.Silver
        Me.CboDokladDodavatele_2.Appearance = Appearance132
        Me.CboDokladDodavatele_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDokladDodavatele_2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.CboDokladDodavatele_2.Location = New System.Drawing.Point(69, 34)
        Me.CboDokladDodavatele_2.Name = "CboDokladDodavatele_2"
        Me.CboDokladDodavatele_2.Size = New System.Drawing.Size(150, 19)
        Me.CboDokladDodavatele_2.TabIndex = 279
        Me.CboDokladDodavatele_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'Label25
        '
        Appearance133.TextHAlignAsString = "Right"
        Me.Label25.Appearance = Appearance133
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
        Appearance134.BorderColor = System.Drawing.Color.Silver
        Me.TxtDokladDodavatele_2.Appearance = Appearance134
        Me.TxtDokladDodavatele_2.AutoTranslate = True
        Me.TxtDokladDodavatele_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtDokladDodavatele_2.Location = New System.Drawing.Point(221, 34)
        Me.TxtDokladDodavatele_2.Name = "TxtDokladDodavatele_2"
        Me.TxtDokladDodavatele_2.Size = New System.Drawing.Size(204, 19)
        Me.TxtDokladDodavatele_2.TabIndex = 281
        Me.TxtDokladDodavatele_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Daňový doklad"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Document_Move_Down1
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(969, 42)
        Me.ICaptionEditForm1.TabIndex = 431
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 42)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(969, 30)
        Me.IxlezaInfoPanel1.TabIndex = 432
        Me.IxlezaInfoPanel1.Visible = False
        '
        'ZavazekMimoIS
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(969, 598)
        Me.Controls.Add(Me.Doklad_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "ZavazekMimoIS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:980#>"
        Me.Text = "Přijatý doklad"
        CType(Me.chkDokladCizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_sDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_BezDPH_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_DPH_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_sDPH_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Celkem_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Celkem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_DPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_BezDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInterniCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Rok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Vystaveni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_ZdanitelnePlneni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCisloDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Splatnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboFormaUhrady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Doklad_Fill_Panel.ResumeLayout(False)
        Me.Doklad_Fill_Panel.PerformLayout()
        Me.UltraTabPageControl18.ResumeLayout(False)
        Me.UltraTabPageControl18.PerformLayout()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl20.ResumeLayout(False)
        Me.UltraTabPageControl20.PerformLayout()
        Me.UltraTabPageControl21.ResumeLayout(False)
        Me.UltraTabPageControl21.PerformLayout()
        Me.UltraTabPageControl26.ResumeLayout(False)
        Me.UltraTabPageControl26.PerformLayout()
        CType(Me.UltraTextEditor9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl29.ResumeLayout(False)
        Me.UltraTabPageControl29.PerformLayout()
        Me.UltraTabPageControl31.ResumeLayout(False)
        Me.UltraTabPageControl31.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        CType(Me.CboDokladDodavatele_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDokladDodavatele_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDokladDodavatele_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDokladDodavatele_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDokladDodavatele_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDokladDodavatele_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
