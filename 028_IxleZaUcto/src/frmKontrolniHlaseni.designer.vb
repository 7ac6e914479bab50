Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinProgressBar

Partial Class frmKontrolniHlaseni
    Inherits Ixleza.Controls.IForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim resources As System.ComponentModel.ComponentResourceManager
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab14 As Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab13 As Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab12 As Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        UltraTab14 = New Infragistics.Win.UltraWinTabControl.UltraTab
        UltraTab13 = New Infragistics.Win.UltraWinTabControl.UltraTab
        UltraTab12 = New Infragistics.Win.UltraWinTabControl.UltraTab
        UltraTab1 = New Infragistics.Win.UltraWinTabControl.UltraTab
        UltraTab5 = New Infragistics.Win.UltraWinTabControl.UltraTab
        UltraTab6 = New Infragistics.Win.UltraWinTabControl.UltraTab
        Appearance4 = New Infragistics.Win.Appearance
        resources = New System.ComponentModel.ComponentResourceManager(GetType(frmKontrolniHlaseni))
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.pnProgress = New System.Windows.Forms.Panel
        Me.lblTotatlStepsText = New Ixleza.Controls.ILabel
        Me.UPGTotal = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.CtlHlavni = New IxleZa.Ucto.ctlHlavni
        Me.UltraTabPageControl15 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel
        Me.chkVychozi = New Ixleza.Controls.IStandardCheckBox
        Me.IStandardButton1 = New Ixleza.Controls.IStandardButton
        Me.IGroupBox9 = New Ixleza.Controls.IGroupBox
        Me.Tel_Sest_Osoby30 = New Ixleza.Controls.ITextEditor
        Me.ILabel41 = New Ixleza.Controls.ILabel
        Me.ILabel42 = New Ixleza.Controls.ILabel
        Me.Prijmeni_Sest_Osoby29 = New Ixleza.Controls.ITextEditor
        Me.ILabel43 = New Ixleza.Controls.ILabel
        Me.Jmeno_Sest_Osoby28 = New Ixleza.Controls.ITextEditor
        Me.IGroupBox7 = New Ixleza.Controls.IGroupBox
        Me.Vztah_Prav_Osobe24 = New Ixleza.Controls.ITextEditor
        Me.ILabel38 = New Ixleza.Controls.ILabel
        Me.ILabel37 = New Ixleza.Controls.ILabel
        Me.Prijmeni_Oprav_Osoby25 = New Ixleza.Controls.ITextEditor
        Me.ILabel28 = New Ixleza.Controls.ILabel
        Me.Jmeno_Oprav_Osoby23 = New Ixleza.Controls.ITextEditor
        Me.IGroupBox6 = New Ixleza.Controls.IGroupBox
        Me.ILabel39 = New Ixleza.Controls.ILabel
        Me.ILabel36 = New Ixleza.Controls.ILabel
        Me.Typ_Pod_Osoby42 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Cislo_Evid_Poradce36 = New Ixleza.Controls.ITextEditor
        Me.Jmeno_Prav_Osoby40 = New Ixleza.Controls.ITextEditor
        Me.ILabel35 = New Ixleza.Controls.ILabel
        Me.ILabel34 = New Ixleza.Controls.ILabel
        Me.Prijmeni_Pod_Osoby41 = New Ixleza.Controls.ITextEditor
        Me.ILabel33 = New Ixleza.Controls.ILabel
        Me.Datum_Narozeni35 = New Ixleza.Controls.IDateTimeEditor
        Me.ILabel24 = New Ixleza.Controls.ILabel
        Me.Kod_Pod_Osoby39 = New Ixleza.Controls.ITextEditor
        Me.ILabel25 = New Ixleza.Controls.ILabel
        Me.ICO37 = New Ixleza.Controls.ITextEditor
        Me.ILabel26 = New Ixleza.Controls.ILabel
        Me.Jmeno_Pod_Osoby38 = New Ixleza.Controls.ITextEditor
        Me.IGroupBox5 = New Ixleza.Controls.IGroupBox
        Me.ILabel30 = New Ixleza.Controls.ILabel
        Me.Cislo_Orientacni13 = New Ixleza.Controls.ITextEditor
        Me.ILabel22 = New Ixleza.Controls.ILabel
        Me.Email19 = New Ixleza.Controls.ITextEditor
        Me.ILabel23 = New Ixleza.Controls.ILabel
        Me.ID_Dat_Schranky20 = New Ixleza.Controls.ITextEditor
        Me.ILabel20 = New Ixleza.Controls.ILabel
        Me.Telefon16 = New Ixleza.Controls.ITextEditor
        Me.ILabel21 = New Ixleza.Controls.ILabel
        Me.Cislo_Popisne14 = New Ixleza.Controls.ITextEditor
        Me.ILabel19 = New Ixleza.Controls.ILabel
        Me.Stat31 = New Ixleza.Controls.ITextEditor
        Me.ILabel18 = New Ixleza.Controls.ILabel
        Me.Ulice34 = New Ixleza.Controls.ITextEditor
        Me.ILabel17 = New Ixleza.Controls.ILabel
        Me.PSC27 = New Ixleza.Controls.ITextEditor
        Me.ILabel16 = New Ixleza.Controls.ILabel
        Me.Mesto22 = New Ixleza.Controls.ITextEditor
        Me.IGroupBox4 = New Ixleza.Controls.IGroupBox
        Me.Prijmeni_Fyz_Osoby26 = New Ixleza.Controls.ITextEditor
        Me.ILabel15 = New Ixleza.Controls.ILabel
        Me.Titul32 = New Ixleza.Controls.ITextEditor
        Me.ILabel14 = New Ixleza.Controls.ILabel
        Me.ILabel13 = New Ixleza.Controls.ILabel
        Me.Jmeno_Fyz_Osoby21 = New Ixleza.Controls.ITextEditor
        Me.IGroupBox2 = New Ixleza.Controls.IGroupBox
        Me.ILabel12 = New Ixleza.Controls.ILabel
        Me.Jmeno_Prav_Osoby_Obchodni43 = New Ixleza.Controls.ITextEditor
        Me.IGroupBox3 = New Ixleza.Controls.IGroupBox
        Me.ILabel40 = New Ixleza.Controls.ILabel
        Me.Datum_Vyhotoveni3 = New Ixleza.Controls.IDateTimeEditor
        Me.IDateTimeEditor3 = New Ixleza.Controls.IDateTimeEditor
        Me.IDateTimeEditor2 = New Ixleza.Controls.IDateTimeEditor
        Me.ILabel11 = New Ixleza.Controls.ILabel
        Me.ILabel10 = New Ixleza.Controls.ILabel
        Me.Rok9 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ILabel9 = New Ixleza.Controls.ILabel
        Me.Ctvrtleti2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ILabel8 = New Ixleza.Controls.ILabel
        Me.Mesic8 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ILabel7 = New Ixleza.Controls.ILabel
        Me.IGroupBox1 = New Ixleza.Controls.IGroupBox
        Me.ILabel32 = New Ixleza.Controls.ILabel
        Me.Typ_Dan_Subj33 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Odpoved_Na_Vyzvu10 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ILabel31 = New Ixleza.Controls.ILabel
        Me.Druh_Kont_Hlaseni7 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Cislo_Fin_Uradu17 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Uzemni_Pracoviste15 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ILabel6 = New Ixleza.Controls.ILabel
        Me.Cislo_Jed_Vyzvy1 = New Ixleza.Controls.ITextEditor
        Me.ILabel5 = New Ixleza.Controls.ILabel
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.ILabel4 = New Ixleza.Controls.ILabel
        Me.Datum_Nasledneho4 = New Ixleza.Controls.IDateTimeEditor
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.DIC18 = New Ixleza.Controls.ITextEditor
        Me.ILabel3 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CtlA1 = New IxleZa.Ucto.ctlA1
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.CtlA2 = New IxleZa.Ucto.ctlA2
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.CtlA3 = New IxleZa.Ucto.ctlA3
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.CtlA4 = New IxleZa.Ucto.ctlA4
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.IPanel2 = New Ixleza.Controls.IPanel
        Me.CtlA5Prehled1 = New IxleZa.Ucto.ctlA5Prehled
        Me.CtlA5 = New IxleZa.Ucto.ctlA5
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.CtlB1 = New IxleZa.Ucto.ctlB1
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.CtlB2 = New IxleZa.Ucto.ctlB2
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.IPanel3 = New Ixleza.Controls.IPanel
        Me.CtlB3Prehled = New IxleZa.Ucto.ctlB3Prehled
        Me.CtlB3 = New IxleZa.Ucto.ctlB3
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.IStandardButton3 = New Ixleza.Controls.IStandardButton
        Me.IStandardButton2 = New Ixleza.Controls.IStandardButton
        Me.ILabel59 = New Ixleza.Controls.ILabel
        Me.ILabel58 = New Ixleza.Controls.ILabel
        Me.nmZaklady_Dane_B2_B3_SSRucni = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.nmZaklady_Dane_B2_B3_ZSRucni = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.nmZaklady_Dane_A4_A5_SSRucni = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.nmZaklady_Dane_A4_A5_ZSRucni = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.nmZaklady_Dane_B1_ZS = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.nmZaklady_Dane_B1_SS = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.nmZaklady_Dane_A4_A5_ZS = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.nmZaklady_Dane_A4_A5_SS = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.nmZaklady_Dane_B2_B3_ZS = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.nmZaklady_Dane_B2_B3_SS = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.nmZaklady_Dane_A1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.nmZaklady_Dane_A2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.ILabel57 = New Ixleza.Controls.ILabel
        Me.ILabel56 = New Ixleza.Controls.ILabel
        Me.ILabel55 = New Ixleza.Controls.ILabel
        Me.ILabel54 = New Ixleza.Controls.ILabel
        Me.ILabel53 = New Ixleza.Controls.ILabel
        Me.ILabel52 = New Ixleza.Controls.ILabel
        Me.ILabel51 = New Ixleza.Controls.ILabel
        Me.ILabel50 = New Ixleza.Controls.ILabel
        Me.ILabel49 = New Ixleza.Controls.ILabel
        Me.ILabel48 = New Ixleza.Controls.ILabel
        Me.ILabel47 = New Ixleza.Controls.ILabel
        Me.ILabel46 = New Ixleza.Controls.ILabel
        Me.ILabel44 = New Ixleza.Controls.ILabel
        Me.ILabel45 = New Ixleza.Controls.ILabel
        Me.ILabel29 = New Ixleza.Controls.ILabel
        Me.ILabel27 = New Ixleza.Controls.ILabel
        Me.IPanel1 = New Ixleza.Controls.IPanel
        Me.tbMain = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.IStandardButton4 = New Ixleza.Controls.IStandardButton
        Me.UltraTabPageControl10.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnProgress.SuspendLayout()
        Me.UltraTabPageControl15.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        CType(Me.chkVychozi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IGroupBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox9.SuspendLayout()
        CType(Me.Tel_Sest_Osoby30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Prijmeni_Sest_Osoby29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Jmeno_Sest_Osoby28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IGroupBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox7.SuspendLayout()
        CType(Me.Vztah_Prav_Osobe24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Prijmeni_Oprav_Osoby25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Jmeno_Oprav_Osoby23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox6.SuspendLayout()
        CType(Me.Typ_Pod_Osoby42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cislo_Evid_Poradce36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Jmeno_Prav_Osoby40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Prijmeni_Pod_Osoby41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Datum_Narozeni35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kod_Pod_Osoby39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ICO37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Jmeno_Pod_Osoby38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox5.SuspendLayout()
        CType(Me.Cislo_Orientacni13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Email19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ID_Dat_Schranky20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Telefon16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cislo_Popisne14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stat31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ulice34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PSC27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mesto22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox4.SuspendLayout()
        CType(Me.Prijmeni_Fyz_Osoby26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Titul32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Jmeno_Fyz_Osoby21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox2.SuspendLayout()
        CType(Me.Jmeno_Prav_Osoby_Obchodni43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox3.SuspendLayout()
        CType(Me.Datum_Vyhotoveni3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IDateTimeEditor3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IDateTimeEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Rok9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ctvrtleti2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mesic8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox1.SuspendLayout()
        CType(Me.Typ_Dan_Subj33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Odpoved_Na_Vyzvu10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Druh_Kont_Hlaseni7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cislo_Fin_Uradu17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Uzemni_Pracoviste15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cislo_Jed_Vyzvy1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Datum_Nasledneho4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DIC18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.IPanel2.ClientArea.SuspendLayout()
        Me.IPanel2.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.IPanel3.ClientArea.SuspendLayout()
        Me.IPanel3.SuspendLayout()
        Me.UltraTabPageControl9.SuspendLayout()
        Me.Panel11.SuspendLayout()
        CType(Me.nmZaklady_Dane_B2_B3_SSRucni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmZaklady_Dane_B2_B3_ZSRucni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmZaklady_Dane_A4_A5_SSRucni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmZaklady_Dane_A4_A5_ZSRucni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmZaklady_Dane_B1_ZS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmZaklady_Dane_B1_SS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmZaklady_Dane_A4_A5_ZS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmZaklady_Dane_A4_A5_SS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmZaklady_Dane_B2_B3_ZS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmZaklady_Dane_B2_B3_SS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmZaklady_Dane_A1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmZaklady_Dane_A2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IPanel1.ClientArea.SuspendLayout()
        Me.IPanel1.SuspendLayout()
        CType(Me.tbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(1131, 719)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.pnProgress)
        Me.Panel2.Controls.Add(Me.CtlHlavni)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1131, 719)
        Me.Panel2.TabIndex = 1
        '
        'pnProgress
        '
        Me.pnProgress.Controls.Add(Me.lblTotatlStepsText)
        Me.pnProgress.Controls.Add(Me.UPGTotal)
        Me.pnProgress.Location = New System.Drawing.Point(410, 328)
        Me.pnProgress.Name = "pnProgress"
        Me.pnProgress.Size = New System.Drawing.Size(311, 62)
        Me.pnProgress.TabIndex = 416
        '
        'lblTotatlStepsText
        '
        Me.lblTotatlStepsText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblTotatlStepsText.Appearance = Appearance1
        Me.lblTotatlStepsText.AutoTranslate = True
        Me.lblTotatlStepsText.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTotatlStepsText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblTotatlStepsText.ForeColor = System.Drawing.Color.Gray
        Me.lblTotatlStepsText.Location = New System.Drawing.Point(3, 9)
        Me.lblTotatlStepsText.Name = "lblTotatlStepsText"
        Me.lblTotatlStepsText.Size = New System.Drawing.Size(305, 23)
        Me.lblTotatlStepsText.TabIndex = 396
        Me.lblTotatlStepsText.Tag = ""
        Me.lblTotatlStepsText.Text = "Průběh..."
        '
        'UPGTotal
        '
        Me.UPGTotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.UPGTotal.Appearance = Appearance2
        Me.UPGTotal.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance3.BackColor = System.Drawing.Color.Gold
        Appearance3.BackColor2 = System.Drawing.Color.Orange
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UPGTotal.FillAppearance = Appearance3
        Me.UPGTotal.Location = New System.Drawing.Point(3, 38)
        Me.UPGTotal.Name = "UPGTotal"
        Me.UPGTotal.Size = New System.Drawing.Size(305, 21)
        Me.UPGTotal.TabIndex = 395
        Me.UPGTotal.Text = "[Formatted]"
        Me.UPGTotal.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UPGTotal.Value = 70
        '
        'CtlHlavni
        '
        Me.CtlHlavni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlHlavni.Location = New System.Drawing.Point(0, 0)
        Me.CtlHlavni.Name = "CtlHlavni"
        Me.CtlHlavni.Size = New System.Drawing.Size(1131, 719)
        Me.CtlHlavni.TabIndex = 0
        '
        'UltraTabPageControl15
        '
        Me.UltraTabPageControl15.Controls.Add(Me.Panel5)
        Me.UltraTabPageControl15.Location = New System.Drawing.Point(0, 31)
        Me.UltraTabPageControl15.Name = "UltraTabPageControl15"
        Me.UltraTabPageControl15.Size = New System.Drawing.Size(1131, 719)
        '
        'Panel5
        '
        Me.Panel5.AutoScroll = True
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.Controls.Add(Me.UltraPanel1)
        Me.Panel5.Controls.Add(Me.IGroupBox9)
        Me.Panel5.Controls.Add(Me.IGroupBox7)
        Me.Panel5.Controls.Add(Me.IGroupBox6)
        Me.Panel5.Controls.Add(Me.IGroupBox5)
        Me.Panel5.Controls.Add(Me.IGroupBox4)
        Me.Panel5.Controls.Add(Me.IGroupBox2)
        Me.Panel5.Controls.Add(Me.IGroupBox3)
        Me.Panel5.Controls.Add(Me.IGroupBox1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1131, 719)
        Me.Panel5.TabIndex = 0
        '
        'UltraPanel1
        '
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.IStandardButton4)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.chkVychozi)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.IStandardButton1)
        Me.UltraPanel1.Location = New System.Drawing.Point(12, 683)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(909, 70)
        Me.UltraPanel1.TabIndex = 387
        '
        'chkVychozi
        '
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.chkVychozi.Appearance = Appearance5
        Me.chkVychozi.AutoTranslate = True
        Me.chkVychozi.BackColor = System.Drawing.Color.Transparent
        Me.chkVychozi.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkVychozi.Location = New System.Drawing.Point(135, 3)
        Me.chkVychozi.Name = "chkVychozi"
        Me.chkVychozi.Size = New System.Drawing.Size(162, 22)
        Me.chkVychozi.TabIndex = 448
        Me.chkVychozi.Tag = ""
        Me.chkVychozi.Text = "Uložit jako výchozí hlavičku"
        '
        'IStandardButton1
        '
        Me.IStandardButton1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.FontData.BoldAsString = "False"
        Appearance6.FontData.Name = "Tahoma"
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Me.IStandardButton1.Appearance = Appearance6
        Me.IStandardButton1.AutoTranslate = True
        Me.IStandardButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.IStandardButton1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.IStandardButton1.ImageTransparentColor = System.Drawing.Color.Empty
        Me.IStandardButton1.Location = New System.Drawing.Point(303, 3)
        Me.IStandardButton1.Name = "IStandardButton1"
        Me.IStandardButton1.Size = New System.Drawing.Size(184, 51)
        Me.IStandardButton1.TabIndex = 368
        Me.IStandardButton1.Tag = "<LS:477#>"
        Me.IStandardButton1.Text = "Uložit data"
        '
        'IGroupBox9
        '
        Me.IGroupBox9.AutoTranslate = True
        Me.IGroupBox9.Controls.Add(Me.Tel_Sest_Osoby30)
        Me.IGroupBox9.Controls.Add(Me.ILabel41)
        Me.IGroupBox9.Controls.Add(Me.ILabel42)
        Me.IGroupBox9.Controls.Add(Me.Prijmeni_Sest_Osoby29)
        Me.IGroupBox9.Controls.Add(Me.ILabel43)
        Me.IGroupBox9.Controls.Add(Me.Jmeno_Sest_Osoby28)
        Me.IGroupBox9.Location = New System.Drawing.Point(473, 558)
        Me.IGroupBox9.Name = "IGroupBox9"
        Me.IGroupBox9.Size = New System.Drawing.Size(448, 118)
        Me.IGroupBox9.TabIndex = 386
        Me.IGroupBox9.Text = "Kontaktní osoba: "
        '
        'Tel_Sest_Osoby30
        '
        Me.Tel_Sest_Osoby30.AutoTranslate = True
        Me.Tel_Sest_Osoby30.Location = New System.Drawing.Point(200, 80)
        Me.Tel_Sest_Osoby30.Name = "Tel_Sest_Osoby30"
        Me.Tel_Sest_Osoby30.Size = New System.Drawing.Size(230, 21)
        Me.Tel_Sest_Osoby30.TabIndex = 378
        '
        'ILabel41
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.ILabel41.Appearance = Appearance7
        Me.ILabel41.AutoTranslate = True
        Me.ILabel41.Location = New System.Drawing.Point(32, 57)
        Me.ILabel41.Name = "ILabel41"
        Me.ILabel41.Size = New System.Drawing.Size(162, 17)
        Me.ILabel41.TabIndex = 377
        Me.ILabel41.Text = "Příjmení :"
        '
        'ILabel42
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.ILabel42.Appearance = Appearance8
        Me.ILabel42.AutoTranslate = True
        Me.ILabel42.Location = New System.Drawing.Point(38, 84)
        Me.ILabel42.Name = "ILabel42"
        Me.ILabel42.Size = New System.Drawing.Size(156, 17)
        Me.ILabel42.TabIndex = 376
        Me.ILabel42.Text = "Telefon :"
        '
        'Prijmeni_Sest_Osoby29
        '
        Me.Prijmeni_Sest_Osoby29.AutoTranslate = True
        Me.Prijmeni_Sest_Osoby29.Location = New System.Drawing.Point(200, 53)
        Me.Prijmeni_Sest_Osoby29.Name = "Prijmeni_Sest_Osoby29"
        Me.Prijmeni_Sest_Osoby29.Size = New System.Drawing.Size(230, 21)
        Me.Prijmeni_Sest_Osoby29.TabIndex = 374
        '
        'ILabel43
        '
        Appearance9.TextHAlignAsString = "Right"
        Me.ILabel43.Appearance = Appearance9
        Me.ILabel43.AutoTranslate = True
        Me.ILabel43.Location = New System.Drawing.Point(32, 30)
        Me.ILabel43.Name = "ILabel43"
        Me.ILabel43.Size = New System.Drawing.Size(162, 17)
        Me.ILabel43.TabIndex = 373
        Me.ILabel43.Text = "Jméno :"
        '
        'Jmeno_Sest_Osoby28
        '
        Me.Jmeno_Sest_Osoby28.AutoTranslate = True
        Me.Jmeno_Sest_Osoby28.Location = New System.Drawing.Point(200, 26)
        Me.Jmeno_Sest_Osoby28.Name = "Jmeno_Sest_Osoby28"
        Me.Jmeno_Sest_Osoby28.Size = New System.Drawing.Size(230, 21)
        Me.Jmeno_Sest_Osoby28.TabIndex = 372
        '
        'IGroupBox7
        '
        Me.IGroupBox7.AutoTranslate = True
        Me.IGroupBox7.Controls.Add(Me.Vztah_Prav_Osobe24)
        Me.IGroupBox7.Controls.Add(Me.ILabel38)
        Me.IGroupBox7.Controls.Add(Me.ILabel37)
        Me.IGroupBox7.Controls.Add(Me.Prijmeni_Oprav_Osoby25)
        Me.IGroupBox7.Controls.Add(Me.ILabel28)
        Me.IGroupBox7.Controls.Add(Me.Jmeno_Oprav_Osoby23)
        Me.IGroupBox7.Location = New System.Drawing.Point(473, 437)
        Me.IGroupBox7.Name = "IGroupBox7"
        Me.IGroupBox7.Size = New System.Drawing.Size(448, 115)
        Me.IGroupBox7.TabIndex = 385
        Me.IGroupBox7.Text = "Fyzická osoba oprávněná k podpisu s uvedením vztahu k právnické osobě : "
        '
        'Vztah_Prav_Osobe24
        '
        Me.Vztah_Prav_Osobe24.AutoTranslate = True
        Me.Vztah_Prav_Osobe24.Location = New System.Drawing.Point(200, 80)
        Me.Vztah_Prav_Osobe24.Name = "Vztah_Prav_Osobe24"
        Me.Vztah_Prav_Osobe24.Size = New System.Drawing.Size(230, 21)
        Me.Vztah_Prav_Osobe24.TabIndex = 378
        '
        'ILabel38
        '
        Appearance10.TextHAlignAsString = "Right"
        Me.ILabel38.Appearance = Appearance10
        Me.ILabel38.AutoTranslate = True
        Me.ILabel38.Location = New System.Drawing.Point(32, 57)
        Me.ILabel38.Name = "ILabel38"
        Me.ILabel38.Size = New System.Drawing.Size(162, 17)
        Me.ILabel38.TabIndex = 377
        Me.ILabel38.Text = "Příjmení :"
        '
        'ILabel37
        '
        Appearance11.TextHAlignAsString = "Right"
        Me.ILabel37.Appearance = Appearance11
        Me.ILabel37.AutoTranslate = True
        Me.ILabel37.Location = New System.Drawing.Point(38, 84)
        Me.ILabel37.Name = "ILabel37"
        Me.ILabel37.Size = New System.Drawing.Size(156, 17)
        Me.ILabel37.TabIndex = 376
        Me.ILabel37.Text = "Vztah k právnické osobě :"
        '
        'Prijmeni_Oprav_Osoby25
        '
        Me.Prijmeni_Oprav_Osoby25.AutoTranslate = True
        Me.Prijmeni_Oprav_Osoby25.Location = New System.Drawing.Point(200, 53)
        Me.Prijmeni_Oprav_Osoby25.Name = "Prijmeni_Oprav_Osoby25"
        Me.Prijmeni_Oprav_Osoby25.Size = New System.Drawing.Size(230, 21)
        Me.Prijmeni_Oprav_Osoby25.TabIndex = 374
        '
        'ILabel28
        '
        Appearance12.TextHAlignAsString = "Right"
        Me.ILabel28.Appearance = Appearance12
        Me.ILabel28.AutoTranslate = True
        Me.ILabel28.Location = New System.Drawing.Point(32, 30)
        Me.ILabel28.Name = "ILabel28"
        Me.ILabel28.Size = New System.Drawing.Size(162, 17)
        Me.ILabel28.TabIndex = 373
        Me.ILabel28.Text = "Jméno :"
        '
        'Jmeno_Oprav_Osoby23
        '
        Me.Jmeno_Oprav_Osoby23.AutoTranslate = True
        Me.Jmeno_Oprav_Osoby23.Location = New System.Drawing.Point(200, 26)
        Me.Jmeno_Oprav_Osoby23.Name = "Jmeno_Oprav_Osoby23"
        Me.Jmeno_Oprav_Osoby23.Size = New System.Drawing.Size(230, 21)
        Me.Jmeno_Oprav_Osoby23.TabIndex = 372
        '
        'IGroupBox6
        '
        Me.IGroupBox6.AutoTranslate = True
        Me.IGroupBox6.Controls.Add(Me.ILabel39)
        Me.IGroupBox6.Controls.Add(Me.ILabel36)
        Me.IGroupBox6.Controls.Add(Me.Typ_Pod_Osoby42)
        Me.IGroupBox6.Controls.Add(Me.Cislo_Evid_Poradce36)
        Me.IGroupBox6.Controls.Add(Me.Jmeno_Prav_Osoby40)
        Me.IGroupBox6.Controls.Add(Me.ILabel35)
        Me.IGroupBox6.Controls.Add(Me.ILabel34)
        Me.IGroupBox6.Controls.Add(Me.Prijmeni_Pod_Osoby41)
        Me.IGroupBox6.Controls.Add(Me.ILabel33)
        Me.IGroupBox6.Controls.Add(Me.Datum_Narozeni35)
        Me.IGroupBox6.Controls.Add(Me.ILabel24)
        Me.IGroupBox6.Controls.Add(Me.Kod_Pod_Osoby39)
        Me.IGroupBox6.Controls.Add(Me.ILabel25)
        Me.IGroupBox6.Controls.Add(Me.ICO37)
        Me.IGroupBox6.Controls.Add(Me.ILabel26)
        Me.IGroupBox6.Controls.Add(Me.Jmeno_Pod_Osoby38)
        Me.IGroupBox6.Location = New System.Drawing.Point(12, 428)
        Me.IGroupBox6.Name = "IGroupBox6"
        Me.IGroupBox6.Size = New System.Drawing.Size(455, 248)
        Me.IGroupBox6.TabIndex = 384
        Me.IGroupBox6.Text = "Údaje o podepisující osobě : "
        '
        'ILabel39
        '
        Appearance13.TextHAlignAsString = "Right"
        Me.ILabel39.Appearance = Appearance13
        Me.ILabel39.AutoTranslate = True
        Me.ILabel39.Location = New System.Drawing.Point(91, 52)
        Me.ILabel39.Name = "ILabel39"
        Me.ILabel39.Size = New System.Drawing.Size(151, 15)
        Me.ILabel39.TabIndex = 392
        Me.ILabel39.Text = "Typ podepisující osoby :"
        '
        'ILabel36
        '
        Appearance14.TextHAlignAsString = "Right"
        Me.ILabel36.Appearance = Appearance14
        Me.ILabel36.AutoTranslate = True
        Me.ILabel36.Location = New System.Drawing.Point(38, 188)
        Me.ILabel36.Name = "ILabel36"
        Me.ILabel36.Size = New System.Drawing.Size(204, 17)
        Me.ILabel36.TabIndex = 385
        Me.ILabel36.Text = "Eviden. č. daňového poradce  :  "
        '
        'Typ_Pod_Osoby42
        '
        Me.Typ_Pod_Osoby42.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.Typ_Pod_Osoby42.Location = New System.Drawing.Point(248, 48)
        Me.Typ_Pod_Osoby42.Name = "Typ_Pod_Osoby42"
        Me.Typ_Pod_Osoby42.Size = New System.Drawing.Size(188, 21)
        Me.Typ_Pod_Osoby42.TabIndex = 391
        '
        'Cislo_Evid_Poradce36
        '
        Me.Cislo_Evid_Poradce36.AutoTranslate = True
        Me.Cislo_Evid_Poradce36.Location = New System.Drawing.Point(248, 184)
        Me.Cislo_Evid_Poradce36.Name = "Cislo_Evid_Poradce36"
        Me.Cislo_Evid_Poradce36.Size = New System.Drawing.Size(188, 21)
        Me.Cislo_Evid_Poradce36.TabIndex = 384
        '
        'Jmeno_Prav_Osoby40
        '
        Me.Jmeno_Prav_Osoby40.AutoTranslate = True
        Me.Jmeno_Prav_Osoby40.Location = New System.Drawing.Point(248, 130)
        Me.Jmeno_Prav_Osoby40.Name = "Jmeno_Prav_Osoby40"
        Me.Jmeno_Prav_Osoby40.Size = New System.Drawing.Size(188, 21)
        Me.Jmeno_Prav_Osoby40.TabIndex = 383
        '
        'ILabel35
        '
        Appearance15.TextHAlignAsString = "Right"
        Me.ILabel35.Appearance = Appearance15
        Me.ILabel35.AutoTranslate = True
        Me.ILabel35.Location = New System.Drawing.Point(17, 134)
        Me.ILabel35.Name = "ILabel35"
        Me.ILabel35.Size = New System.Drawing.Size(225, 15)
        Me.ILabel35.TabIndex = 382
        Me.ILabel35.Text = "Název právnické osoby : "
        '
        'ILabel34
        '
        Appearance16.TextHAlignAsString = "Right"
        Me.ILabel34.Appearance = Appearance16
        Me.ILabel34.AutoTranslate = True
        Me.ILabel34.Location = New System.Drawing.Point(17, 107)
        Me.ILabel34.Name = "ILabel34"
        Me.ILabel34.Size = New System.Drawing.Size(225, 15)
        Me.ILabel34.TabIndex = 381
        Me.ILabel34.Text = "Příjmení : "
        '
        'Prijmeni_Pod_Osoby41
        '
        Me.Prijmeni_Pod_Osoby41.AutoTranslate = True
        Me.Prijmeni_Pod_Osoby41.Location = New System.Drawing.Point(248, 103)
        Me.Prijmeni_Pod_Osoby41.Name = "Prijmeni_Pod_Osoby41"
        Me.Prijmeni_Pod_Osoby41.Size = New System.Drawing.Size(188, 21)
        Me.Prijmeni_Pod_Osoby41.TabIndex = 380
        '
        'ILabel33
        '
        Appearance17.TextHAlignAsString = "Right"
        Me.ILabel33.Appearance = Appearance17
        Me.ILabel33.AutoTranslate = True
        Me.ILabel33.Location = New System.Drawing.Point(149, 161)
        Me.ILabel33.Name = "ILabel33"
        Me.ILabel33.Size = New System.Drawing.Size(93, 17)
        Me.ILabel33.TabIndex = 379
        Me.ILabel33.Text = "Datum narození  :  "
        '
        'Datum_Narozeni35
        '
        Me.Datum_Narozeni35.AutoTranslate = True
        Me.Datum_Narozeni35.DateTime = New Date(2016, 1, 26, 0, 0, 0, 0)
        Me.Datum_Narozeni35.Location = New System.Drawing.Point(248, 157)
        Me.Datum_Narozeni35.Name = "Datum_Narozeni35"
        Me.Datum_Narozeni35.Size = New System.Drawing.Size(95, 21)
        Me.Datum_Narozeni35.TabIndex = 378
        Me.Datum_Narozeni35.Value = New Date(2016, 1, 26, 0, 0, 0, 0)
        '
        'ILabel24
        '
        Appearance18.TextHAlignAsString = "Right"
        Me.ILabel24.Appearance = Appearance18
        Me.ILabel24.AutoTranslate = True
        Me.ILabel24.Location = New System.Drawing.Point(110, 25)
        Me.ILabel24.Name = "ILabel24"
        Me.ILabel24.Size = New System.Drawing.Size(132, 15)
        Me.ILabel24.TabIndex = 375
        Me.ILabel24.Text = "Kód podepisující osoby :  "
        '
        'Kod_Pod_Osoby39
        '
        Me.Kod_Pod_Osoby39.AutoTranslate = True
        Me.Kod_Pod_Osoby39.Location = New System.Drawing.Point(248, 21)
        Me.Kod_Pod_Osoby39.Name = "Kod_Pod_Osoby39"
        Me.Kod_Pod_Osoby39.Size = New System.Drawing.Size(35, 21)
        Me.Kod_Pod_Osoby39.TabIndex = 374
        '
        'ILabel25
        '
        Appearance19.TextHAlignAsString = "Right"
        Me.ILabel25.Appearance = Appearance19
        Me.ILabel25.AutoTranslate = True
        Me.ILabel25.Location = New System.Drawing.Point(85, 218)
        Me.ILabel25.Name = "ILabel25"
        Me.ILabel25.Size = New System.Drawing.Size(157, 17)
        Me.ILabel25.TabIndex = 373
        Me.ILabel25.Text = "IČ právnické osoby  :  "
        '
        'ICO37
        '
        Me.ICO37.AutoTranslate = True
        Me.ICO37.Location = New System.Drawing.Point(248, 214)
        Me.ICO37.Name = "ICO37"
        Me.ICO37.Size = New System.Drawing.Size(188, 21)
        Me.ICO37.TabIndex = 372
        '
        'ILabel26
        '
        Appearance20.TextHAlignAsString = "Right"
        Me.ILabel26.Appearance = Appearance20
        Me.ILabel26.AutoTranslate = True
        Me.ILabel26.Location = New System.Drawing.Point(17, 80)
        Me.ILabel26.Name = "ILabel26"
        Me.ILabel26.Size = New System.Drawing.Size(225, 15)
        Me.ILabel26.TabIndex = 371
        Me.ILabel26.Text = "Jméno :"
        '
        'Jmeno_Pod_Osoby38
        '
        Me.Jmeno_Pod_Osoby38.AutoTranslate = True
        Me.Jmeno_Pod_Osoby38.Location = New System.Drawing.Point(248, 76)
        Me.Jmeno_Pod_Osoby38.Name = "Jmeno_Pod_Osoby38"
        Me.Jmeno_Pod_Osoby38.Size = New System.Drawing.Size(188, 21)
        Me.Jmeno_Pod_Osoby38.TabIndex = 370
        '
        'IGroupBox5
        '
        Me.IGroupBox5.AutoTranslate = True
        Me.IGroupBox5.Controls.Add(Me.ILabel30)
        Me.IGroupBox5.Controls.Add(Me.Cislo_Orientacni13)
        Me.IGroupBox5.Controls.Add(Me.ILabel22)
        Me.IGroupBox5.Controls.Add(Me.Email19)
        Me.IGroupBox5.Controls.Add(Me.ILabel23)
        Me.IGroupBox5.Controls.Add(Me.ID_Dat_Schranky20)
        Me.IGroupBox5.Controls.Add(Me.ILabel20)
        Me.IGroupBox5.Controls.Add(Me.Telefon16)
        Me.IGroupBox5.Controls.Add(Me.ILabel21)
        Me.IGroupBox5.Controls.Add(Me.Cislo_Popisne14)
        Me.IGroupBox5.Controls.Add(Me.ILabel19)
        Me.IGroupBox5.Controls.Add(Me.Stat31)
        Me.IGroupBox5.Controls.Add(Me.ILabel18)
        Me.IGroupBox5.Controls.Add(Me.Ulice34)
        Me.IGroupBox5.Controls.Add(Me.ILabel17)
        Me.IGroupBox5.Controls.Add(Me.PSC27)
        Me.IGroupBox5.Controls.Add(Me.ILabel16)
        Me.IGroupBox5.Controls.Add(Me.Mesto22)
        Me.IGroupBox5.Location = New System.Drawing.Point(364, 248)
        Me.IGroupBox5.Name = "IGroupBox5"
        Me.IGroupBox5.Size = New System.Drawing.Size(557, 174)
        Me.IGroupBox5.TabIndex = 383
        Me.IGroupBox5.Text = "Sídlo právnické osoby / adresa místa pobytu fyzické osoby podle § 13 odst. 1 daňo" & _
            "vého řádu :  "
        '
        'ILabel30
        '
        Appearance21.TextHAlignAsString = "Right"
        Me.ILabel30.Appearance = Appearance21
        Me.ILabel30.AutoTranslate = True
        Me.ILabel30.Location = New System.Drawing.Point(377, 82)
        Me.ILabel30.Name = "ILabel30"
        Me.ILabel30.Size = New System.Drawing.Size(41, 15)
        Me.ILabel30.TabIndex = 387
        Me.ILabel30.Text = "č.o. :  "
        '
        'Cislo_Orientacni13
        '
        Me.Cislo_Orientacni13.AutoTranslate = True
        Me.Cislo_Orientacni13.Location = New System.Drawing.Point(424, 78)
        Me.Cislo_Orientacni13.Name = "Cislo_Orientacni13"
        Me.Cislo_Orientacni13.Size = New System.Drawing.Size(115, 21)
        Me.Cislo_Orientacni13.TabIndex = 386
        '
        'ILabel22
        '
        Appearance22.TextHAlignAsString = "Right"
        Me.ILabel22.Appearance = Appearance22
        Me.ILabel22.AutoTranslate = True
        Me.ILabel22.Location = New System.Drawing.Point(53, 139)
        Me.ILabel22.Name = "ILabel22"
        Me.ILabel22.Size = New System.Drawing.Size(62, 15)
        Me.ILabel22.TabIndex = 385
        Me.ILabel22.Text = "E - mail :"
        '
        'Email19
        '
        Me.Email19.AutoTranslate = True
        Me.Email19.Location = New System.Drawing.Point(121, 135)
        Me.Email19.Name = "Email19"
        Me.Email19.Size = New System.Drawing.Size(222, 21)
        Me.Email19.TabIndex = 384
        '
        'ILabel23
        '
        Appearance23.TextHAlignAsString = "Right"
        Me.ILabel23.Appearance = Appearance23
        Me.ILabel23.AutoTranslate = True
        Me.ILabel23.Location = New System.Drawing.Point(6, 110)
        Me.ILabel23.Name = "ILabel23"
        Me.ILabel23.Size = New System.Drawing.Size(109, 15)
        Me.ILabel23.TabIndex = 383
        Me.ILabel23.Text = "ID datové schránky :"
        '
        'ID_Dat_Schranky20
        '
        Me.ID_Dat_Schranky20.AutoTranslate = True
        Me.ID_Dat_Schranky20.Location = New System.Drawing.Point(121, 105)
        Me.ID_Dat_Schranky20.Name = "ID_Dat_Schranky20"
        Me.ID_Dat_Schranky20.Size = New System.Drawing.Size(222, 21)
        Me.ID_Dat_Schranky20.TabIndex = 382
        '
        'ILabel20
        '
        Appearance24.TextHAlignAsString = "Right"
        Me.ILabel20.Appearance = Appearance24
        Me.ILabel20.AutoTranslate = True
        Me.ILabel20.Location = New System.Drawing.Point(355, 138)
        Me.ILabel20.Name = "ILabel20"
        Me.ILabel20.Size = New System.Drawing.Size(62, 15)
        Me.ILabel20.TabIndex = 379
        Me.ILabel20.Text = "Telefon :"
        '
        'Telefon16
        '
        Me.Telefon16.AutoTranslate = True
        Me.Telefon16.Location = New System.Drawing.Point(423, 133)
        Me.Telefon16.Name = "Telefon16"
        Me.Telefon16.Size = New System.Drawing.Size(116, 21)
        Me.Telefon16.TabIndex = 378
        '
        'ILabel21
        '
        Appearance25.TextHAlignAsString = "Right"
        Me.ILabel21.Appearance = Appearance25
        Me.ILabel21.AutoTranslate = True
        Me.ILabel21.Location = New System.Drawing.Point(377, 55)
        Me.ILabel21.Name = "ILabel21"
        Me.ILabel21.Size = New System.Drawing.Size(41, 15)
        Me.ILabel21.TabIndex = 381
        Me.ILabel21.Text = "č.p. :  "
        '
        'Cislo_Popisne14
        '
        Me.Cislo_Popisne14.AutoTranslate = True
        Me.Cislo_Popisne14.Location = New System.Drawing.Point(424, 51)
        Me.Cislo_Popisne14.Name = "Cislo_Popisne14"
        Me.Cislo_Popisne14.Size = New System.Drawing.Size(115, 21)
        Me.Cislo_Popisne14.TabIndex = 380
        '
        'ILabel19
        '
        Appearance26.TextHAlignAsString = "Right"
        Me.ILabel19.Appearance = Appearance26
        Me.ILabel19.AutoTranslate = True
        Me.ILabel19.Location = New System.Drawing.Point(18, 82)
        Me.ILabel19.Name = "ILabel19"
        Me.ILabel19.Size = New System.Drawing.Size(97, 15)
        Me.ILabel19.TabIndex = 377
        Me.ILabel19.Text = "Stát :"
        '
        'Stat31
        '
        Me.Stat31.AutoTranslate = True
        Me.Stat31.Location = New System.Drawing.Point(121, 78)
        Me.Stat31.Name = "Stat31"
        Me.Stat31.Size = New System.Drawing.Size(222, 21)
        Me.Stat31.TabIndex = 376
        '
        'ILabel18
        '
        Appearance27.TextHAlignAsString = "Right"
        Me.ILabel18.Appearance = Appearance27
        Me.ILabel18.AutoTranslate = True
        Me.ILabel18.Location = New System.Drawing.Point(18, 55)
        Me.ILabel18.Name = "ILabel18"
        Me.ILabel18.Size = New System.Drawing.Size(97, 15)
        Me.ILabel18.TabIndex = 375
        Me.ILabel18.Text = "Ulice (část obce) :"
        '
        'Ulice34
        '
        Me.Ulice34.AutoTranslate = True
        Me.Ulice34.Location = New System.Drawing.Point(121, 51)
        Me.Ulice34.Name = "Ulice34"
        Me.Ulice34.Size = New System.Drawing.Size(222, 21)
        Me.Ulice34.TabIndex = 374
        '
        'ILabel17
        '
        Appearance28.TextHAlignAsString = "Right"
        Me.ILabel17.Appearance = Appearance28
        Me.ILabel17.AutoTranslate = True
        Me.ILabel17.Location = New System.Drawing.Point(377, 28)
        Me.ILabel17.Name = "ILabel17"
        Me.ILabel17.Size = New System.Drawing.Size(41, 15)
        Me.ILabel17.TabIndex = 373
        Me.ILabel17.Text = "PSČ :  "
        '
        'PSC27
        '
        Me.PSC27.AutoTranslate = True
        Me.PSC27.Location = New System.Drawing.Point(424, 24)
        Me.PSC27.Name = "PSC27"
        Me.PSC27.Size = New System.Drawing.Size(115, 21)
        Me.PSC27.TabIndex = 372
        '
        'ILabel16
        '
        Appearance29.TextHAlignAsString = "Right"
        Me.ILabel16.Appearance = Appearance29
        Me.ILabel16.AutoTranslate = True
        Me.ILabel16.Location = New System.Drawing.Point(70, 28)
        Me.ILabel16.Name = "ILabel16"
        Me.ILabel16.Size = New System.Drawing.Size(45, 15)
        Me.ILabel16.TabIndex = 371
        Me.ILabel16.Text = "Obec :  "
        '
        'Mesto22
        '
        Me.Mesto22.AutoTranslate = True
        Me.Mesto22.Location = New System.Drawing.Point(121, 24)
        Me.Mesto22.Name = "Mesto22"
        Me.Mesto22.Size = New System.Drawing.Size(222, 21)
        Me.Mesto22.TabIndex = 370
        '
        'IGroupBox4
        '
        Me.IGroupBox4.AutoTranslate = True
        Me.IGroupBox4.Controls.Add(Me.Prijmeni_Fyz_Osoby26)
        Me.IGroupBox4.Controls.Add(Me.ILabel15)
        Me.IGroupBox4.Controls.Add(Me.Titul32)
        Me.IGroupBox4.Controls.Add(Me.ILabel14)
        Me.IGroupBox4.Controls.Add(Me.ILabel13)
        Me.IGroupBox4.Controls.Add(Me.Jmeno_Fyz_Osoby21)
        Me.IGroupBox4.Location = New System.Drawing.Point(18, 307)
        Me.IGroupBox4.Name = "IGroupBox4"
        Me.IGroupBox4.Size = New System.Drawing.Size(346, 115)
        Me.IGroupBox4.TabIndex = 383
        Me.IGroupBox4.Text = "Fyzická osoba :  "
        '
        'Prijmeni_Fyz_Osoby26
        '
        Me.Prijmeni_Fyz_Osoby26.AutoTranslate = True
        Me.Prijmeni_Fyz_Osoby26.Location = New System.Drawing.Point(137, 24)
        Me.Prijmeni_Fyz_Osoby26.Name = "Prijmeni_Fyz_Osoby26"
        Me.Prijmeni_Fyz_Osoby26.Size = New System.Drawing.Size(188, 21)
        Me.Prijmeni_Fyz_Osoby26.TabIndex = 376
        '
        'ILabel15
        '
        Appearance30.TextHAlignAsString = "Right"
        Me.ILabel15.Appearance = Appearance30
        Me.ILabel15.AutoTranslate = True
        Me.ILabel15.Location = New System.Drawing.Point(72, 82)
        Me.ILabel15.Name = "ILabel15"
        Me.ILabel15.Size = New System.Drawing.Size(58, 15)
        Me.ILabel15.TabIndex = 375
        Me.ILabel15.Text = "Titul :  "
        '
        'Titul32
        '
        Me.Titul32.AutoTranslate = True
        Me.Titul32.Location = New System.Drawing.Point(136, 78)
        Me.Titul32.Name = "Titul32"
        Me.Titul32.Size = New System.Drawing.Size(58, 21)
        Me.Titul32.TabIndex = 374
        '
        'ILabel14
        '
        Appearance31.TextHAlignAsString = "Right"
        Me.ILabel14.Appearance = Appearance31
        Me.ILabel14.AutoTranslate = True
        Me.ILabel14.Location = New System.Drawing.Point(75, 57)
        Me.ILabel14.Name = "ILabel14"
        Me.ILabel14.Size = New System.Drawing.Size(55, 15)
        Me.ILabel14.TabIndex = 373
        Me.ILabel14.Text = "Jméno :  "
        '
        'ILabel13
        '
        Appearance32.TextHAlignAsString = "Right"
        Me.ILabel13.Appearance = Appearance32
        Me.ILabel13.AutoTranslate = True
        Me.ILabel13.Location = New System.Drawing.Point(76, 28)
        Me.ILabel13.Name = "ILabel13"
        Me.ILabel13.Size = New System.Drawing.Size(55, 15)
        Me.ILabel13.TabIndex = 371
        Me.ILabel13.Text = "Příjmení :  "
        '
        'Jmeno_Fyz_Osoby21
        '
        Me.Jmeno_Fyz_Osoby21.AutoTranslate = True
        Me.Jmeno_Fyz_Osoby21.Location = New System.Drawing.Point(137, 51)
        Me.Jmeno_Fyz_Osoby21.Name = "Jmeno_Fyz_Osoby21"
        Me.Jmeno_Fyz_Osoby21.Size = New System.Drawing.Size(188, 21)
        Me.Jmeno_Fyz_Osoby21.TabIndex = 370
        '
        'IGroupBox2
        '
        Me.IGroupBox2.AutoTranslate = True
        Me.IGroupBox2.Controls.Add(Me.ILabel12)
        Me.IGroupBox2.Controls.Add(Me.Jmeno_Prav_Osoby_Obchodni43)
        Me.IGroupBox2.Location = New System.Drawing.Point(12, 248)
        Me.IGroupBox2.Name = "IGroupBox2"
        Me.IGroupBox2.Size = New System.Drawing.Size(346, 53)
        Me.IGroupBox2.TabIndex = 382
        Me.IGroupBox2.Text = "Právnická osoba :  "
        '
        'ILabel12
        '
        Appearance33.TextHAlignAsString = "Right"
        Me.ILabel12.Appearance = Appearance33
        Me.ILabel12.AutoTranslate = True
        Me.ILabel12.Location = New System.Drawing.Point(6, 24)
        Me.ILabel12.Name = "ILabel12"
        Me.ILabel12.Size = New System.Drawing.Size(131, 15)
        Me.ILabel12.TabIndex = 371
        Me.ILabel12.Text = "Název právnické osoby :  "
        '
        'Jmeno_Prav_Osoby_Obchodni43
        '
        Me.Jmeno_Prav_Osoby_Obchodni43.AutoTranslate = True
        Me.Jmeno_Prav_Osoby_Obchodni43.Location = New System.Drawing.Point(143, 20)
        Me.Jmeno_Prav_Osoby_Obchodni43.Name = "Jmeno_Prav_Osoby_Obchodni43"
        Me.Jmeno_Prav_Osoby_Obchodni43.Size = New System.Drawing.Size(188, 21)
        Me.Jmeno_Prav_Osoby_Obchodni43.TabIndex = 370
        '
        'IGroupBox3
        '
        Me.IGroupBox3.AutoTranslate = True
        Me.IGroupBox3.Controls.Add(Me.ILabel40)
        Me.IGroupBox3.Controls.Add(Me.Datum_Vyhotoveni3)
        Me.IGroupBox3.Controls.Add(Me.IDateTimeEditor3)
        Me.IGroupBox3.Controls.Add(Me.IDateTimeEditor2)
        Me.IGroupBox3.Controls.Add(Me.ILabel11)
        Me.IGroupBox3.Controls.Add(Me.ILabel10)
        Me.IGroupBox3.Controls.Add(Me.Rok9)
        Me.IGroupBox3.Controls.Add(Me.ILabel9)
        Me.IGroupBox3.Controls.Add(Me.Ctvrtleti2)
        Me.IGroupBox3.Controls.Add(Me.ILabel8)
        Me.IGroupBox3.Controls.Add(Me.Mesic8)
        Me.IGroupBox3.Controls.Add(Me.ILabel7)
        Me.IGroupBox3.Location = New System.Drawing.Point(691, 12)
        Me.IGroupBox3.Name = "IGroupBox3"
        Me.IGroupBox3.Size = New System.Drawing.Size(230, 230)
        Me.IGroupBox3.TabIndex = 381
        '
        'ILabel40
        '
        Appearance34.TextHAlignAsString = "Right"
        Me.ILabel40.Appearance = Appearance34
        Me.ILabel40.AutoTranslate = True
        Me.ILabel40.Location = New System.Drawing.Point(6, 17)
        Me.ILabel40.Name = "ILabel40"
        Me.ILabel40.Size = New System.Drawing.Size(105, 15)
        Me.ILabel40.TabIndex = 393
        Me.ILabel40.Text = "Datum vyhotovení : "
        '
        'Datum_Vyhotoveni3
        '
        Me.Datum_Vyhotoveni3.AutoTranslate = True
        Me.Datum_Vyhotoveni3.DateTime = New Date(2016, 1, 26, 0, 0, 0, 0)
        Me.Datum_Vyhotoveni3.Location = New System.Drawing.Point(117, 13)
        Me.Datum_Vyhotoveni3.Name = "Datum_Vyhotoveni3"
        Me.Datum_Vyhotoveni3.Size = New System.Drawing.Size(95, 21)
        Me.Datum_Vyhotoveni3.TabIndex = 392
        Me.Datum_Vyhotoveni3.Value = New Date(2016, 1, 26, 0, 0, 0, 0)
        '
        'IDateTimeEditor3
        '
        Me.IDateTimeEditor3.AutoTranslate = True
        Me.IDateTimeEditor3.DateTime = New Date(2016, 1, 26, 0, 0, 0, 0)
        Me.IDateTimeEditor3.Location = New System.Drawing.Point(117, 145)
        Me.IDateTimeEditor3.Name = "IDateTimeEditor3"
        Me.IDateTimeEditor3.Size = New System.Drawing.Size(95, 21)
        Me.IDateTimeEditor3.TabIndex = 382
        Me.IDateTimeEditor3.Value = New Date(2016, 1, 26, 0, 0, 0, 0)
        '
        'IDateTimeEditor2
        '
        Me.IDateTimeEditor2.AutoTranslate = True
        Me.IDateTimeEditor2.DateTime = New Date(2016, 1, 26, 0, 0, 0, 0)
        Me.IDateTimeEditor2.Location = New System.Drawing.Point(117, 118)
        Me.IDateTimeEditor2.Name = "IDateTimeEditor2"
        Me.IDateTimeEditor2.Size = New System.Drawing.Size(95, 21)
        Me.IDateTimeEditor2.TabIndex = 383
        Me.IDateTimeEditor2.Value = New Date(2016, 1, 26, 0, 0, 0, 0)
        '
        'ILabel11
        '
        Appearance35.TextHAlignAsString = "Right"
        Me.ILabel11.Appearance = Appearance35
        Me.ILabel11.AutoTranslate = True
        Me.ILabel11.Location = New System.Drawing.Point(70, 122)
        Me.ILabel11.Name = "ILabel11"
        Me.ILabel11.Size = New System.Drawing.Size(40, 15)
        Me.ILabel11.TabIndex = 391
        Me.ILabel11.Text = "Od : "
        '
        'ILabel10
        '
        Appearance36.TextHAlignAsString = "Right"
        Me.ILabel10.Appearance = Appearance36
        Me.ILabel10.AutoTranslate = True
        Me.ILabel10.Location = New System.Drawing.Point(70, 149)
        Me.ILabel10.Name = "ILabel10"
        Me.ILabel10.Size = New System.Drawing.Size(40, 15)
        Me.ILabel10.TabIndex = 389
        Me.ILabel10.Text = "Do : "
        '
        'Rok9
        '
        Me.Rok9.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.Rok9.Location = New System.Drawing.Point(117, 91)
        Me.Rok9.Name = "Rok9"
        Me.Rok9.Size = New System.Drawing.Size(95, 21)
        Me.Rok9.TabIndex = 386
        '
        'ILabel9
        '
        Appearance37.TextHAlignAsString = "Right"
        Me.ILabel9.Appearance = Appearance37
        Me.ILabel9.AutoTranslate = True
        Me.ILabel9.Location = New System.Drawing.Point(58, 95)
        Me.ILabel9.Name = "ILabel9"
        Me.ILabel9.Size = New System.Drawing.Size(52, 15)
        Me.ILabel9.TabIndex = 387
        Me.ILabel9.Text = "Rok : "
        '
        'Ctvrtleti2
        '
        Me.Ctvrtleti2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.Ctvrtleti2.Location = New System.Drawing.Point(117, 64)
        Me.Ctvrtleti2.Name = "Ctvrtleti2"
        Me.Ctvrtleti2.Size = New System.Drawing.Size(95, 21)
        Me.Ctvrtleti2.TabIndex = 384
        '
        'ILabel8
        '
        Appearance38.TextHAlignAsString = "Right"
        Me.ILabel8.Appearance = Appearance38
        Me.ILabel8.AutoTranslate = True
        Me.ILabel8.Location = New System.Drawing.Point(58, 68)
        Me.ILabel8.Name = "ILabel8"
        Me.ILabel8.Size = New System.Drawing.Size(52, 15)
        Me.ILabel8.TabIndex = 385
        Me.ILabel8.Text = "Čtvrtletí : "
        '
        'Mesic8
        '
        Me.Mesic8.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.Mesic8.Location = New System.Drawing.Point(117, 39)
        Me.Mesic8.Name = "Mesic8"
        Me.Mesic8.Size = New System.Drawing.Size(95, 21)
        Me.Mesic8.TabIndex = 382
        '
        'ILabel7
        '
        Appearance39.TextHAlignAsString = "Right"
        Me.ILabel7.Appearance = Appearance39
        Me.ILabel7.AutoTranslate = True
        Me.ILabel7.Location = New System.Drawing.Point(70, 43)
        Me.ILabel7.Name = "ILabel7"
        Me.ILabel7.Size = New System.Drawing.Size(40, 15)
        Me.ILabel7.TabIndex = 383
        Me.ILabel7.Text = "Měsíc : "
        '
        'IGroupBox1
        '
        Me.IGroupBox1.AutoTranslate = True
        Me.IGroupBox1.Controls.Add(Me.ILabel32)
        Me.IGroupBox1.Controls.Add(Me.Typ_Dan_Subj33)
        Me.IGroupBox1.Controls.Add(Me.Odpoved_Na_Vyzvu10)
        Me.IGroupBox1.Controls.Add(Me.ILabel31)
        Me.IGroupBox1.Controls.Add(Me.Druh_Kont_Hlaseni7)
        Me.IGroupBox1.Controls.Add(Me.Cislo_Fin_Uradu17)
        Me.IGroupBox1.Controls.Add(Me.Uzemni_Pracoviste15)
        Me.IGroupBox1.Controls.Add(Me.ILabel6)
        Me.IGroupBox1.Controls.Add(Me.Cislo_Jed_Vyzvy1)
        Me.IGroupBox1.Controls.Add(Me.ILabel5)
        Me.IGroupBox1.Controls.Add(Me.ILabel1)
        Me.IGroupBox1.Controls.Add(Me.ILabel4)
        Me.IGroupBox1.Controls.Add(Me.Datum_Nasledneho4)
        Me.IGroupBox1.Controls.Add(Me.ILabel2)
        Me.IGroupBox1.Controls.Add(Me.DIC18)
        Me.IGroupBox1.Controls.Add(Me.ILabel3)
        Me.IGroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.IGroupBox1.Name = "IGroupBox1"
        Me.IGroupBox1.Size = New System.Drawing.Size(673, 230)
        Me.IGroupBox1.TabIndex = 379
        '
        'ILabel32
        '
        Appearance40.TextHAlignAsString = "Right"
        Me.ILabel32.Appearance = Appearance40
        Me.ILabel32.AutoTranslate = True
        Me.ILabel32.Location = New System.Drawing.Point(195, 205)
        Me.ILabel32.Name = "ILabel32"
        Me.ILabel32.Size = New System.Drawing.Size(151, 15)
        Me.ILabel32.TabIndex = 390
        Me.ILabel32.Text = "Typ daňového subjektu :"
        '
        'Typ_Dan_Subj33
        '
        Me.Typ_Dan_Subj33.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.Typ_Dan_Subj33.Location = New System.Drawing.Point(352, 201)
        Me.Typ_Dan_Subj33.Name = "Typ_Dan_Subj33"
        Me.Typ_Dan_Subj33.Size = New System.Drawing.Size(151, 21)
        Me.Typ_Dan_Subj33.TabIndex = 389
        '
        'Odpoved_Na_Vyzvu10
        '
        Me.Odpoved_Na_Vyzvu10.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.Odpoved_Na_Vyzvu10.Location = New System.Drawing.Point(352, 147)
        Me.Odpoved_Na_Vyzvu10.Name = "Odpoved_Na_Vyzvu10"
        Me.Odpoved_Na_Vyzvu10.Size = New System.Drawing.Size(151, 21)
        Me.Odpoved_Na_Vyzvu10.TabIndex = 388
        '
        'ILabel31
        '
        Appearance41.TextHAlignAsString = "Right"
        Me.ILabel31.Appearance = Appearance41
        Me.ILabel31.AutoTranslate = True
        Me.ILabel31.Location = New System.Drawing.Point(195, 178)
        Me.ILabel31.Name = "ILabel31"
        Me.ILabel31.Size = New System.Drawing.Size(151, 15)
        Me.ILabel31.TabIndex = 387
        Me.ILabel31.Text = "Druh kontrolního hlášení :"
        '
        'Druh_Kont_Hlaseni7
        '
        Me.Druh_Kont_Hlaseni7.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.Druh_Kont_Hlaseni7.Location = New System.Drawing.Point(352, 174)
        Me.Druh_Kont_Hlaseni7.Name = "Druh_Kont_Hlaseni7"
        Me.Druh_Kont_Hlaseni7.Size = New System.Drawing.Size(151, 21)
        Me.Druh_Kont_Hlaseni7.TabIndex = 386
        '
        'Cislo_Fin_Uradu17
        '
        Me.Cislo_Fin_Uradu17.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.Cislo_Fin_Uradu17.Location = New System.Drawing.Point(352, 12)
        Me.Cislo_Fin_Uradu17.Name = "Cislo_Fin_Uradu17"
        Me.Cislo_Fin_Uradu17.Size = New System.Drawing.Size(308, 21)
        Me.Cislo_Fin_Uradu17.TabIndex = 385
        '
        'Uzemni_Pracoviste15
        '
        Me.Uzemni_Pracoviste15.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.Uzemni_Pracoviste15.Location = New System.Drawing.Point(352, 66)
        Me.Uzemni_Pracoviste15.Name = "Uzemni_Pracoviste15"
        Me.Uzemni_Pracoviste15.Size = New System.Drawing.Size(308, 21)
        Me.Uzemni_Pracoviste15.TabIndex = 384
        '
        'ILabel6
        '
        Appearance42.TextHAlignAsString = "Right"
        Me.ILabel6.Appearance = Appearance42
        Me.ILabel6.AutoTranslate = True
        Me.ILabel6.Location = New System.Drawing.Point(195, 151)
        Me.ILabel6.Name = "ILabel6"
        Me.ILabel6.Size = New System.Drawing.Size(151, 15)
        Me.ILabel6.TabIndex = 382
        Me.ILabel6.Text = "Rychlá odpověď na výzvu :"
        '
        'Cislo_Jed_Vyzvy1
        '
        Me.Cislo_Jed_Vyzvy1.AutoTranslate = True
        Me.Cislo_Jed_Vyzvy1.Location = New System.Drawing.Point(352, 120)
        Me.Cislo_Jed_Vyzvy1.Name = "Cislo_Jed_Vyzvy1"
        Me.Cislo_Jed_Vyzvy1.Size = New System.Drawing.Size(151, 21)
        Me.Cislo_Jed_Vyzvy1.TabIndex = 379
        '
        'ILabel5
        '
        Appearance43.TextHAlignAsString = "Right"
        Me.ILabel5.Appearance = Appearance43
        Me.ILabel5.AutoTranslate = True
        Me.ILabel5.Location = New System.Drawing.Point(38, 124)
        Me.ILabel5.Name = "ILabel5"
        Me.ILabel5.Size = New System.Drawing.Size(308, 15)
        Me.ILabel5.TabIndex = 380
        Me.ILabel5.Text = "Číslo jednací výzvy :"
        '
        'ILabel1
        '
        Appearance44.TextHAlignAsString = "Right"
        Me.ILabel1.Appearance = Appearance44
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(37, 16)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(309, 15)
        Me.ILabel1.TabIndex = 369
        Me.ILabel1.Text = "Finančnímu úřadu pro/ Specializovanému finančnímu úřadu :"
        '
        'ILabel4
        '
        Appearance45.TextHAlignAsString = "Right"
        Me.ILabel4.Appearance = Appearance45
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.Location = New System.Drawing.Point(19, 43)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Size = New System.Drawing.Size(327, 15)
        Me.ILabel4.TabIndex = 378
        Me.ILabel4.Text = "Důvody pro podání následného kontrolního hlášení zjištěny dne :"
        '
        'Datum_Nasledneho4
        '
        Me.Datum_Nasledneho4.AutoTranslate = True
        Me.Datum_Nasledneho4.DateTime = New Date(2016, 1, 26, 0, 0, 0, 0)
        Me.Datum_Nasledneho4.Location = New System.Drawing.Point(352, 39)
        Me.Datum_Nasledneho4.Name = "Datum_Nasledneho4"
        Me.Datum_Nasledneho4.Size = New System.Drawing.Size(95, 21)
        Me.Datum_Nasledneho4.TabIndex = 377
        Me.Datum_Nasledneho4.Value = New Date(2016, 1, 26, 0, 0, 0, 0)
        '
        'ILabel2
        '
        Appearance46.TextHAlignAsString = "Right"
        Me.ILabel2.Appearance = Appearance46
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(195, 70)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(151, 15)
        Me.ILabel2.TabIndex = 371
        Me.ILabel2.Text = "Územní praciviště v, ve, pro :"
        '
        'DIC18
        '
        Me.DIC18.AutoTranslate = True
        Me.DIC18.Location = New System.Drawing.Point(352, 93)
        Me.DIC18.Name = "DIC18"
        Me.DIC18.Size = New System.Drawing.Size(151, 21)
        Me.DIC18.TabIndex = 372
        '
        'ILabel3
        '
        Appearance47.TextHAlignAsString = "Right"
        Me.ILabel3.Appearance = Appearance47
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.Location = New System.Drawing.Point(91, 97)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(255, 15)
        Me.ILabel3.TabIndex = 373
        Me.ILabel3.Text = "Daňové identifikační číslo :"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(1131, 719)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.CtlA1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1131, 719)
        Me.Panel1.TabIndex = 1
        '
        'CtlA1
        '
        Me.CtlA1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlA1.IDKh = 0
        Me.CtlA1.Location = New System.Drawing.Point(0, 0)
        Me.CtlA1.Name = "CtlA1"
        Me.CtlA1.Size = New System.Drawing.Size(1131, 719)
        Me.CtlA1.TabIndex = 0
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(1131, 719)
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.CtlA2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1131, 719)
        Me.Panel3.TabIndex = 2
        '
        'CtlA2
        '
        Me.CtlA2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlA2.IDKh = 0
        Me.CtlA2.Location = New System.Drawing.Point(0, 0)
        Me.CtlA2.Name = "CtlA2"
        Me.CtlA2.Size = New System.Drawing.Size(1131, 719)
        Me.CtlA2.TabIndex = 0
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Panel4)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(1131, 719)
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.Controls.Add(Me.CtlA3)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1131, 719)
        Me.Panel4.TabIndex = 2
        '
        'CtlA3
        '
        Me.CtlA3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlA3.Location = New System.Drawing.Point(0, 0)
        Me.CtlA3.Name = "CtlA3"
        Me.CtlA3.Size = New System.Drawing.Size(1131, 719)
        Me.CtlA3.TabIndex = 0
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.Panel6)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(1131, 719)
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.CtlA4)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1131, 719)
        Me.Panel6.TabIndex = 2
        '
        'CtlA4
        '
        Me.CtlA4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlA4.IDKh = 0
        Me.CtlA4.Location = New System.Drawing.Point(0, 0)
        Me.CtlA4.Name = "CtlA4"
        Me.CtlA4.Size = New System.Drawing.Size(1131, 719)
        Me.CtlA4.TabIndex = 0
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.Panel7)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(1131, 719)
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel7.Controls.Add(Me.IPanel2)
        Me.Panel7.Controls.Add(Me.CtlA5)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1131, 719)
        Me.Panel7.TabIndex = 2
        '
        'IPanel2
        '
        '
        'IPanel2.ClientArea
        '
        Me.IPanel2.ClientArea.Controls.Add(Me.CtlA5Prehled1)
        Me.IPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IPanel2.Location = New System.Drawing.Point(0, 168)
        Me.IPanel2.Name = "IPanel2"
        Me.IPanel2.Size = New System.Drawing.Size(1131, 551)
        Me.IPanel2.TabIndex = 3
        '
        'CtlA5Prehled1
        '
        Me.CtlA5Prehled1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlA5Prehled1.IDKh = 0
        Me.CtlA5Prehled1.Location = New System.Drawing.Point(0, 0)
        Me.CtlA5Prehled1.Name = "CtlA5Prehled1"
        Me.CtlA5Prehled1.Size = New System.Drawing.Size(1131, 551)
        Me.CtlA5Prehled1.TabIndex = 2
        '
        'CtlA5
        '
        Me.CtlA5.Dock = System.Windows.Forms.DockStyle.Top
        Me.CtlA5.IDKh = 0
        Me.CtlA5.Location = New System.Drawing.Point(0, 0)
        Me.CtlA5.Name = "CtlA5"
        Me.CtlA5.Size = New System.Drawing.Size(1131, 168)
        Me.CtlA5.TabIndex = 2
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.Panel8)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(1131, 719)
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.Controls.Add(Me.CtlB1)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1131, 719)
        Me.Panel8.TabIndex = 2
        '
        'CtlB1
        '
        Me.CtlB1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlB1.IDKh = 0
        Me.CtlB1.Location = New System.Drawing.Point(0, 0)
        Me.CtlB1.Name = "CtlB1"
        Me.CtlB1.Size = New System.Drawing.Size(1131, 719)
        Me.CtlB1.TabIndex = 0
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.Panel9)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(1131, 719)
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel9.Controls.Add(Me.CtlB2)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1131, 719)
        Me.Panel9.TabIndex = 2
        '
        'CtlB2
        '
        Me.CtlB2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlB2.IDKh = 0
        Me.CtlB2.Location = New System.Drawing.Point(0, 0)
        Me.CtlB2.Name = "CtlB2"
        Me.CtlB2.Size = New System.Drawing.Size(1131, 719)
        Me.CtlB2.TabIndex = 0
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.Panel10)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(1131, 719)
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel10.Controls.Add(Me.IPanel3)
        Me.Panel10.Controls.Add(Me.CtlB3)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(0, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(1131, 719)
        Me.Panel10.TabIndex = 2
        '
        'IPanel3
        '
        '
        'IPanel3.ClientArea
        '
        Me.IPanel3.ClientArea.Controls.Add(Me.CtlB3Prehled)
        Me.IPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IPanel3.Location = New System.Drawing.Point(0, 168)
        Me.IPanel3.Name = "IPanel3"
        Me.IPanel3.Size = New System.Drawing.Size(1131, 551)
        Me.IPanel3.TabIndex = 2
        '
        'CtlB3Prehled
        '
        Me.CtlB3Prehled.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlB3Prehled.IDKh = 0
        Me.CtlB3Prehled.Location = New System.Drawing.Point(0, 0)
        Me.CtlB3Prehled.Name = "CtlB3Prehled"
        Me.CtlB3Prehled.Size = New System.Drawing.Size(1131, 551)
        Me.CtlB3Prehled.TabIndex = 0
        '
        'CtlB3
        '
        Me.CtlB3.Dock = System.Windows.Forms.DockStyle.Top
        Me.CtlB3.IDKh = 0
        Me.CtlB3.Location = New System.Drawing.Point(0, 0)
        Me.CtlB3.Name = "CtlB3"
        Me.CtlB3.Size = New System.Drawing.Size(1131, 168)
        Me.CtlB3.TabIndex = 1
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.Panel11)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(1131, 719)
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel11.Controls.Add(Me.IStandardButton3)
        Me.Panel11.Controls.Add(Me.IStandardButton2)
        Me.Panel11.Controls.Add(Me.ILabel59)
        Me.Panel11.Controls.Add(Me.ILabel58)
        Me.Panel11.Controls.Add(Me.nmZaklady_Dane_B2_B3_SSRucni)
        Me.Panel11.Controls.Add(Me.nmZaklady_Dane_B2_B3_ZSRucni)
        Me.Panel11.Controls.Add(Me.nmZaklady_Dane_A4_A5_SSRucni)
        Me.Panel11.Controls.Add(Me.nmZaklady_Dane_A4_A5_ZSRucni)
        Me.Panel11.Controls.Add(Me.nmZaklady_Dane_B1_ZS)
        Me.Panel11.Controls.Add(Me.nmZaklady_Dane_B1_SS)
        Me.Panel11.Controls.Add(Me.nmZaklady_Dane_A4_A5_ZS)
        Me.Panel11.Controls.Add(Me.nmZaklady_Dane_A4_A5_SS)
        Me.Panel11.Controls.Add(Me.nmZaklady_Dane_B2_B3_ZS)
        Me.Panel11.Controls.Add(Me.nmZaklady_Dane_B2_B3_SS)
        Me.Panel11.Controls.Add(Me.nmZaklady_Dane_A1)
        Me.Panel11.Controls.Add(Me.nmZaklady_Dane_A2)
        Me.Panel11.Controls.Add(Me.ILabel57)
        Me.Panel11.Controls.Add(Me.ILabel56)
        Me.Panel11.Controls.Add(Me.ILabel55)
        Me.Panel11.Controls.Add(Me.ILabel54)
        Me.Panel11.Controls.Add(Me.ILabel53)
        Me.Panel11.Controls.Add(Me.ILabel52)
        Me.Panel11.Controls.Add(Me.ILabel51)
        Me.Panel11.Controls.Add(Me.ILabel50)
        Me.Panel11.Controls.Add(Me.ILabel49)
        Me.Panel11.Controls.Add(Me.ILabel48)
        Me.Panel11.Controls.Add(Me.ILabel47)
        Me.Panel11.Controls.Add(Me.ILabel46)
        Me.Panel11.Controls.Add(Me.ILabel44)
        Me.Panel11.Controls.Add(Me.ILabel45)
        Me.Panel11.Controls.Add(Me.ILabel29)
        Me.Panel11.Controls.Add(Me.ILabel27)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(0, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(1131, 719)
        Me.Panel11.TabIndex = 1
        '
        'IStandardButton3
        '
        Me.IStandardButton3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance48.FontData.BoldAsString = "False"
        Appearance48.FontData.Name = "Tahoma"
        Appearance48.Image = CType(resources.GetObject("Appearance48.Image"), Object)
        Me.IStandardButton3.Appearance = Appearance48
        Me.IStandardButton3.AutoTranslate = True
        Me.IStandardButton3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.IStandardButton3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.IStandardButton3.ImageTransparentColor = System.Drawing.Color.Empty
        Me.IStandardButton3.Location = New System.Drawing.Point(460, 387)
        Me.IStandardButton3.Name = "IStandardButton3"
        Me.IStandardButton3.Size = New System.Drawing.Size(184, 51)
        Me.IStandardButton3.TabIndex = 414
        Me.IStandardButton3.Tag = "<LS:477#>"
        Me.IStandardButton3.Text = "Aktualizovat"
        '
        'IStandardButton2
        '
        Me.IStandardButton2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance49.FontData.BoldAsString = "False"
        Appearance49.FontData.Name = "Tahoma"
        Appearance49.Image = CType(resources.GetObject("Appearance49.Image"), Object)
        Me.IStandardButton2.Appearance = Appearance49
        Me.IStandardButton2.AutoTranslate = True
        Me.IStandardButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.IStandardButton2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.IStandardButton2.ImageTransparentColor = System.Drawing.Color.Empty
        Me.IStandardButton2.Location = New System.Drawing.Point(460, 330)
        Me.IStandardButton2.Name = "IStandardButton2"
        Me.IStandardButton2.Size = New System.Drawing.Size(184, 51)
        Me.IStandardButton2.TabIndex = 413
        Me.IStandardButton2.Tag = "<LS:477#>"
        Me.IStandardButton2.Text = "Uložit ručně nastavené"
        '
        'ILabel59
        '
        Appearance50.TextHAlignAsString = "Right"
        Me.ILabel59.Appearance = Appearance50
        Me.ILabel59.AutoTranslate = True
        Me.ILabel59.Location = New System.Drawing.Point(754, 38)
        Me.ILabel59.Name = "ILabel59"
        Me.ILabel59.Size = New System.Drawing.Size(46, 15)
        Me.ILabel59.TabIndex = 412
        Me.ILabel59.Text = "Ruční"
        '
        'ILabel58
        '
        Appearance51.TextHAlignAsString = "Right"
        Me.ILabel58.Appearance = Appearance51
        Me.ILabel58.AutoTranslate = True
        Me.ILabel58.Location = New System.Drawing.Point(515, 38)
        Me.ILabel58.Name = "ILabel58"
        Me.ILabel58.Size = New System.Drawing.Size(74, 15)
        Me.ILabel58.TabIndex = 411
        Me.ILabel58.Text = "Generované"
        '
        'nmZaklady_Dane_B2_B3_SSRucni
        '
        Me.nmZaklady_Dane_B2_B3_SSRucni.AccessibleName = "Editors"
        Appearance52.BorderColor = System.Drawing.Color.Silver
        Me.nmZaklady_Dane_B2_B3_SSRucni.Appearance = Appearance52
        Me.nmZaklady_Dane_B2_B3_SSRucni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmZaklady_Dane_B2_B3_SSRucni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.nmZaklady_Dane_B2_B3_SSRucni.FormatString = "# ### ##0.00"
        Me.nmZaklady_Dane_B2_B3_SSRucni.Location = New System.Drawing.Point(670, 167)
        Me.nmZaklady_Dane_B2_B3_SSRucni.MaskInput = "nnnnnnnnnn.nn"
        Me.nmZaklady_Dane_B2_B3_SSRucni.MinValue = 0.0R
        Me.nmZaklady_Dane_B2_B3_SSRucni.Name = "nmZaklady_Dane_B2_B3_SSRucni"
        Me.nmZaklady_Dane_B2_B3_SSRucni.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmZaklady_Dane_B2_B3_SSRucni.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmZaklady_Dane_B2_B3_SSRucni.Size = New System.Drawing.Size(217, 19)
        Me.nmZaklady_Dane_B2_B3_SSRucni.TabIndex = 410
        Me.nmZaklady_Dane_B2_B3_SSRucni.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmZaklady_Dane_B2_B3_SSRucni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmZaklady_Dane_B2_B3_ZSRucni
        '
        Me.nmZaklady_Dane_B2_B3_ZSRucni.AccessibleName = "Editors"
        Appearance53.BorderColor = System.Drawing.Color.Silver
        Me.nmZaklady_Dane_B2_B3_ZSRucni.Appearance = Appearance53
        Me.nmZaklady_Dane_B2_B3_ZSRucni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmZaklady_Dane_B2_B3_ZSRucni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.nmZaklady_Dane_B2_B3_ZSRucni.FormatString = "# ### ##0.00"
        Me.nmZaklady_Dane_B2_B3_ZSRucni.Location = New System.Drawing.Point(670, 140)
        Me.nmZaklady_Dane_B2_B3_ZSRucni.MaskInput = "nnnnnnnnnn.nn"
        Me.nmZaklady_Dane_B2_B3_ZSRucni.MinValue = 0.0R
        Me.nmZaklady_Dane_B2_B3_ZSRucni.Name = "nmZaklady_Dane_B2_B3_ZSRucni"
        Me.nmZaklady_Dane_B2_B3_ZSRucni.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmZaklady_Dane_B2_B3_ZSRucni.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmZaklady_Dane_B2_B3_ZSRucni.Size = New System.Drawing.Size(217, 19)
        Me.nmZaklady_Dane_B2_B3_ZSRucni.TabIndex = 409
        Me.nmZaklady_Dane_B2_B3_ZSRucni.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmZaklady_Dane_B2_B3_ZSRucni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmZaklady_Dane_A4_A5_SSRucni
        '
        Me.nmZaklady_Dane_A4_A5_SSRucni.AccessibleName = "Editors"
        Appearance54.BorderColor = System.Drawing.Color.Silver
        Me.nmZaklady_Dane_A4_A5_SSRucni.Appearance = Appearance54
        Me.nmZaklady_Dane_A4_A5_SSRucni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmZaklady_Dane_A4_A5_SSRucni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.nmZaklady_Dane_A4_A5_SSRucni.FormatString = "# ### ##0.00"
        Me.nmZaklady_Dane_A4_A5_SSRucni.Location = New System.Drawing.Point(670, 113)
        Me.nmZaklady_Dane_A4_A5_SSRucni.MaskInput = "nnnnnnnnnn.nn"
        Me.nmZaklady_Dane_A4_A5_SSRucni.MinValue = 0.0R
        Me.nmZaklady_Dane_A4_A5_SSRucni.Name = "nmZaklady_Dane_A4_A5_SSRucni"
        Me.nmZaklady_Dane_A4_A5_SSRucni.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmZaklady_Dane_A4_A5_SSRucni.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmZaklady_Dane_A4_A5_SSRucni.Size = New System.Drawing.Size(217, 19)
        Me.nmZaklady_Dane_A4_A5_SSRucni.TabIndex = 408
        Me.nmZaklady_Dane_A4_A5_SSRucni.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmZaklady_Dane_A4_A5_SSRucni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmZaklady_Dane_A4_A5_ZSRucni
        '
        Me.nmZaklady_Dane_A4_A5_ZSRucni.AccessibleName = "Editors"
        Appearance55.BorderColor = System.Drawing.Color.Silver
        Me.nmZaklady_Dane_A4_A5_ZSRucni.Appearance = Appearance55
        Me.nmZaklady_Dane_A4_A5_ZSRucni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmZaklady_Dane_A4_A5_ZSRucni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.nmZaklady_Dane_A4_A5_ZSRucni.FormatString = "# ### ##0.00"
        Me.nmZaklady_Dane_A4_A5_ZSRucni.Location = New System.Drawing.Point(670, 86)
        Me.nmZaklady_Dane_A4_A5_ZSRucni.MaskInput = "nnnnnnnnnn.nn"
        Me.nmZaklady_Dane_A4_A5_ZSRucni.MinValue = 0.0R
        Me.nmZaklady_Dane_A4_A5_ZSRucni.Name = "nmZaklady_Dane_A4_A5_ZSRucni"
        Me.nmZaklady_Dane_A4_A5_ZSRucni.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmZaklady_Dane_A4_A5_ZSRucni.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmZaklady_Dane_A4_A5_ZSRucni.Size = New System.Drawing.Size(217, 19)
        Me.nmZaklady_Dane_A4_A5_ZSRucni.TabIndex = 407
        Me.nmZaklady_Dane_A4_A5_ZSRucni.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmZaklady_Dane_A4_A5_ZSRucni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmZaklady_Dane_B1_ZS
        '
        Me.nmZaklady_Dane_B1_ZS.AccessibleName = "Editors"
        Appearance56.BorderColor = System.Drawing.Color.Silver
        Me.nmZaklady_Dane_B1_ZS.Appearance = Appearance56
        Me.nmZaklady_Dane_B1_ZS.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmZaklady_Dane_B1_ZS.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.nmZaklady_Dane_B1_ZS.FormatString = "# ### ##0.00"
        Me.nmZaklady_Dane_B1_ZS.Location = New System.Drawing.Point(447, 221)
        Me.nmZaklady_Dane_B1_ZS.MaskInput = "nnnnnnnnnn.nn"
        Me.nmZaklady_Dane_B1_ZS.MinValue = 0.0R
        Me.nmZaklady_Dane_B1_ZS.Name = "nmZaklady_Dane_B1_ZS"
        Me.nmZaklady_Dane_B1_ZS.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmZaklady_Dane_B1_ZS.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmZaklady_Dane_B1_ZS.Size = New System.Drawing.Size(217, 19)
        Me.nmZaklady_Dane_B1_ZS.TabIndex = 406
        Me.nmZaklady_Dane_B1_ZS.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmZaklady_Dane_B1_ZS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmZaklady_Dane_B1_SS
        '
        Me.nmZaklady_Dane_B1_SS.AccessibleName = "Editors"
        Appearance57.BorderColor = System.Drawing.Color.Silver
        Me.nmZaklady_Dane_B1_SS.Appearance = Appearance57
        Me.nmZaklady_Dane_B1_SS.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmZaklady_Dane_B1_SS.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.nmZaklady_Dane_B1_SS.FormatString = "# ### ##0.00"
        Me.nmZaklady_Dane_B1_SS.Location = New System.Drawing.Point(447, 248)
        Me.nmZaklady_Dane_B1_SS.MaskInput = "nnnnnnnnnn.nn"
        Me.nmZaklady_Dane_B1_SS.MinValue = 0.0R
        Me.nmZaklady_Dane_B1_SS.Name = "nmZaklady_Dane_B1_SS"
        Me.nmZaklady_Dane_B1_SS.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmZaklady_Dane_B1_SS.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmZaklady_Dane_B1_SS.Size = New System.Drawing.Size(217, 19)
        Me.nmZaklady_Dane_B1_SS.TabIndex = 405
        Me.nmZaklady_Dane_B1_SS.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmZaklady_Dane_B1_SS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmZaklady_Dane_A4_A5_ZS
        '
        Me.nmZaklady_Dane_A4_A5_ZS.AccessibleName = "Editors"
        Appearance58.BorderColor = System.Drawing.Color.Silver
        Me.nmZaklady_Dane_A4_A5_ZS.Appearance = Appearance58
        Me.nmZaklady_Dane_A4_A5_ZS.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmZaklady_Dane_A4_A5_ZS.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.nmZaklady_Dane_A4_A5_ZS.FormatString = "# ### ##0.00"
        Me.nmZaklady_Dane_A4_A5_ZS.Location = New System.Drawing.Point(447, 86)
        Me.nmZaklady_Dane_A4_A5_ZS.MaskInput = "nnnnnnnnnn.nn"
        Me.nmZaklady_Dane_A4_A5_ZS.MinValue = 0.0R
        Me.nmZaklady_Dane_A4_A5_ZS.Name = "nmZaklady_Dane_A4_A5_ZS"
        Me.nmZaklady_Dane_A4_A5_ZS.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmZaklady_Dane_A4_A5_ZS.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmZaklady_Dane_A4_A5_ZS.Size = New System.Drawing.Size(217, 19)
        Me.nmZaklady_Dane_A4_A5_ZS.TabIndex = 404
        Me.nmZaklady_Dane_A4_A5_ZS.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmZaklady_Dane_A4_A5_ZS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmZaklady_Dane_A4_A5_SS
        '
        Me.nmZaklady_Dane_A4_A5_SS.AccessibleName = "Editors"
        Appearance59.BorderColor = System.Drawing.Color.Silver
        Me.nmZaklady_Dane_A4_A5_SS.Appearance = Appearance59
        Me.nmZaklady_Dane_A4_A5_SS.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmZaklady_Dane_A4_A5_SS.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.nmZaklady_Dane_A4_A5_SS.FormatString = "# ### ##0.00"
        Me.nmZaklady_Dane_A4_A5_SS.Location = New System.Drawing.Point(447, 113)
        Me.nmZaklady_Dane_A4_A5_SS.MaskInput = "nnnnnnnnnn.nn"
        Me.nmZaklady_Dane_A4_A5_SS.MinValue = 0.0R
        Me.nmZaklady_Dane_A4_A5_SS.Name = "nmZaklady_Dane_A4_A5_SS"
        Me.nmZaklady_Dane_A4_A5_SS.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmZaklady_Dane_A4_A5_SS.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmZaklady_Dane_A4_A5_SS.Size = New System.Drawing.Size(217, 19)
        Me.nmZaklady_Dane_A4_A5_SS.TabIndex = 403
        Me.nmZaklady_Dane_A4_A5_SS.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmZaklady_Dane_A4_A5_SS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmZaklady_Dane_B2_B3_ZS
        '
        Me.nmZaklady_Dane_B2_B3_ZS.AccessibleName = "Editors"
        Appearance60.BorderColor = System.Drawing.Color.Silver
        Me.nmZaklady_Dane_B2_B3_ZS.Appearance = Appearance60
        Me.nmZaklady_Dane_B2_B3_ZS.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmZaklady_Dane_B2_B3_ZS.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.nmZaklady_Dane_B2_B3_ZS.FormatString = "# ### ##0.00"
        Me.nmZaklady_Dane_B2_B3_ZS.Location = New System.Drawing.Point(447, 140)
        Me.nmZaklady_Dane_B2_B3_ZS.MaskInput = "nnnnnnnnnn.nn"
        Me.nmZaklady_Dane_B2_B3_ZS.MinValue = 0.0R
        Me.nmZaklady_Dane_B2_B3_ZS.Name = "nmZaklady_Dane_B2_B3_ZS"
        Me.nmZaklady_Dane_B2_B3_ZS.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmZaklady_Dane_B2_B3_ZS.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmZaklady_Dane_B2_B3_ZS.Size = New System.Drawing.Size(217, 19)
        Me.nmZaklady_Dane_B2_B3_ZS.TabIndex = 402
        Me.nmZaklady_Dane_B2_B3_ZS.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmZaklady_Dane_B2_B3_ZS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmZaklady_Dane_B2_B3_SS
        '
        Me.nmZaklady_Dane_B2_B3_SS.AccessibleName = "Editors"
        Appearance61.BorderColor = System.Drawing.Color.Silver
        Me.nmZaklady_Dane_B2_B3_SS.Appearance = Appearance61
        Me.nmZaklady_Dane_B2_B3_SS.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmZaklady_Dane_B2_B3_SS.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.nmZaklady_Dane_B2_B3_SS.FormatString = "# ### ##0.00"
        Me.nmZaklady_Dane_B2_B3_SS.Location = New System.Drawing.Point(447, 167)
        Me.nmZaklady_Dane_B2_B3_SS.MaskInput = "nnnnnnnnnn.nn"
        Me.nmZaklady_Dane_B2_B3_SS.MinValue = 0.0R
        Me.nmZaklady_Dane_B2_B3_SS.Name = "nmZaklady_Dane_B2_B3_SS"
        Me.nmZaklady_Dane_B2_B3_SS.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmZaklady_Dane_B2_B3_SS.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmZaklady_Dane_B2_B3_SS.Size = New System.Drawing.Size(217, 19)
        Me.nmZaklady_Dane_B2_B3_SS.TabIndex = 401
        Me.nmZaklady_Dane_B2_B3_SS.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmZaklady_Dane_B2_B3_SS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmZaklady_Dane_A1
        '
        Me.nmZaklady_Dane_A1.AccessibleName = "Editors"
        Appearance62.BorderColor = System.Drawing.Color.Silver
        Me.nmZaklady_Dane_A1.Appearance = Appearance62
        Me.nmZaklady_Dane_A1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmZaklady_Dane_A1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.nmZaklady_Dane_A1.FormatString = "# ### ##0.00"
        Me.nmZaklady_Dane_A1.Location = New System.Drawing.Point(447, 194)
        Me.nmZaklady_Dane_A1.MaskInput = "nnnnnnnnnn.nn"
        Me.nmZaklady_Dane_A1.MinValue = 0.0R
        Me.nmZaklady_Dane_A1.Name = "nmZaklady_Dane_A1"
        Me.nmZaklady_Dane_A1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmZaklady_Dane_A1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmZaklady_Dane_A1.Size = New System.Drawing.Size(217, 19)
        Me.nmZaklady_Dane_A1.TabIndex = 400
        Me.nmZaklady_Dane_A1.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmZaklady_Dane_A1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmZaklady_Dane_A2
        '
        Me.nmZaklady_Dane_A2.AccessibleName = "Editors"
        Appearance63.BorderColor = System.Drawing.Color.Silver
        Me.nmZaklady_Dane_A2.Appearance = Appearance63
        Me.nmZaklady_Dane_A2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmZaklady_Dane_A2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.nmZaklady_Dane_A2.FormatString = "# ### ##0.00"
        Me.nmZaklady_Dane_A2.Location = New System.Drawing.Point(447, 59)
        Me.nmZaklady_Dane_A2.MaskInput = "nnnnnnnnnn.nn"
        Me.nmZaklady_Dane_A2.MinValue = 0.0R
        Me.nmZaklady_Dane_A2.Name = "nmZaklady_Dane_A2"
        Me.nmZaklady_Dane_A2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmZaklady_Dane_A2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmZaklady_Dane_A2.Size = New System.Drawing.Size(217, 19)
        Me.nmZaklady_Dane_A2.TabIndex = 399
        Me.nmZaklady_Dane_A2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmZaklady_Dane_A2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel57
        '
        Appearance64.TextHAlignAsString = "Left"
        Me.ILabel57.Appearance = Appearance64
        Me.ILabel57.AutoTranslate = True
        Me.ILabel57.Location = New System.Drawing.Point(893, 197)
        Me.ILabel57.Name = "ILabel57"
        Me.ILabel57.Size = New System.Drawing.Size(74, 15)
        Me.ILabel57.TabIndex = 397
        Me.ILabel57.Text = "+/- 1000 Kč"
        '
        'ILabel56
        '
        Appearance65.TextHAlignAsString = "Left"
        Me.ILabel56.Appearance = Appearance65
        Me.ILabel56.AutoTranslate = True
        Me.ILabel56.Location = New System.Drawing.Point(893, 224)
        Me.ILabel56.Name = "ILabel56"
        Me.ILabel56.Size = New System.Drawing.Size(74, 15)
        Me.ILabel56.TabIndex = 396
        Me.ILabel56.Text = "+/- 1000 Kč"
        '
        'ILabel55
        '
        Appearance66.TextHAlignAsString = "Left"
        Me.ILabel55.Appearance = Appearance66
        Me.ILabel55.AutoTranslate = True
        Me.ILabel55.Location = New System.Drawing.Point(893, 251)
        Me.ILabel55.Name = "ILabel55"
        Me.ILabel55.Size = New System.Drawing.Size(74, 15)
        Me.ILabel55.TabIndex = 395
        Me.ILabel55.Text = "+/- 1000 Kč"
        '
        'ILabel54
        '
        Appearance67.TextHAlignAsString = "Left"
        Me.ILabel54.Appearance = Appearance67
        Me.ILabel54.AutoTranslate = True
        Me.ILabel54.Location = New System.Drawing.Point(893, 116)
        Me.ILabel54.Name = "ILabel54"
        Me.ILabel54.Size = New System.Drawing.Size(74, 15)
        Me.ILabel54.TabIndex = 394
        Me.ILabel54.Text = "+/- 1000 Kč"
        '
        'ILabel53
        '
        Appearance68.TextHAlignAsString = "Left"
        Me.ILabel53.Appearance = Appearance68
        Me.ILabel53.AutoTranslate = True
        Me.ILabel53.Location = New System.Drawing.Point(893, 143)
        Me.ILabel53.Name = "ILabel53"
        Me.ILabel53.Size = New System.Drawing.Size(74, 15)
        Me.ILabel53.TabIndex = 393
        Me.ILabel53.Text = "+/- 1000 Kč"
        '
        'ILabel52
        '
        Appearance69.TextHAlignAsString = "Left"
        Me.ILabel52.Appearance = Appearance69
        Me.ILabel52.AutoTranslate = True
        Me.ILabel52.Location = New System.Drawing.Point(893, 170)
        Me.ILabel52.Name = "ILabel52"
        Me.ILabel52.Size = New System.Drawing.Size(74, 15)
        Me.ILabel52.TabIndex = 392
        Me.ILabel52.Text = "+/- 1000 Kč"
        '
        'ILabel51
        '
        Appearance70.TextHAlignAsString = "Right"
        Me.ILabel51.Appearance = Appearance70
        Me.ILabel51.AutoTranslate = True
        Me.ILabel51.Location = New System.Drawing.Point(29, 252)
        Me.ILabel51.Name = "ILabel51"
        Me.ILabel51.Size = New System.Drawing.Size(412, 15)
        Me.ILabel51.TabIndex = 384
        Me.ILabel51.Text = "B.1 celkem základy daně u první snížené a druhé snížené sazby DPH :"
        '
        'ILabel50
        '
        Appearance71.TextHAlignAsString = "Right"
        Me.ILabel50.Appearance = Appearance71
        Me.ILabel50.AutoTranslate = True
        Me.ILabel50.Location = New System.Drawing.Point(117, 225)
        Me.ILabel50.Name = "ILabel50"
        Me.ILabel50.Size = New System.Drawing.Size(324, 15)
        Me.ILabel50.TabIndex = 383
        Me.ILabel50.Text = "B.1 celkem základy daně u základní sazby DPH :"
        '
        'ILabel49
        '
        Appearance72.TextHAlignAsString = "Right"
        Me.ILabel49.Appearance = Appearance72
        Me.ILabel49.AutoTranslate = True
        Me.ILabel49.Location = New System.Drawing.Point(29, 117)
        Me.ILabel49.Name = "ILabel49"
        Me.ILabel49.Size = New System.Drawing.Size(412, 15)
        Me.ILabel49.TabIndex = 382
        Me.ILabel49.Text = "A.4. + A.5. celkem základy daně u první snížené a druhé snížené sazby DPH :"
        '
        'ILabel48
        '
        Appearance73.TextHAlignAsString = "Right"
        Me.ILabel48.Appearance = Appearance73
        Me.ILabel48.AutoTranslate = True
        Me.ILabel48.Location = New System.Drawing.Point(117, 144)
        Me.ILabel48.Name = "ILabel48"
        Me.ILabel48.Size = New System.Drawing.Size(324, 15)
        Me.ILabel48.TabIndex = 381
        Me.ILabel48.Text = "B.2. + B.3. celkem základy daně u základní sazby DPH :"
        '
        'ILabel47
        '
        Appearance74.TextHAlignAsString = "Right"
        Me.ILabel47.Appearance = Appearance74
        Me.ILabel47.AutoTranslate = True
        Me.ILabel47.Location = New System.Drawing.Point(29, 171)
        Me.ILabel47.Name = "ILabel47"
        Me.ILabel47.Size = New System.Drawing.Size(412, 15)
        Me.ILabel47.TabIndex = 380
        Me.ILabel47.Text = Global.Microsoft.VisualBasic.ChrW(9) & "B.2. + B.3. celkem základy daně u první snížené a druhé snížené sazby DPH :"
        '
        'ILabel46
        '
        Appearance75.TextHAlignAsString = "Right"
        Me.ILabel46.Appearance = Appearance75
        Me.ILabel46.AutoTranslate = True
        Me.ILabel46.Location = New System.Drawing.Point(117, 198)
        Me.ILabel46.Name = "ILabel46"
        Me.ILabel46.Size = New System.Drawing.Size(324, 15)
        Me.ILabel46.TabIndex = 379
        Me.ILabel46.Text = "A.1 celkem základy daně :"
        '
        'ILabel44
        '
        Appearance76.TextHAlignAsString = "Left"
        Me.ILabel44.Appearance = Appearance76
        Me.ILabel44.AutoTranslate = True
        Me.ILabel44.Location = New System.Drawing.Point(893, 89)
        Me.ILabel44.Name = "ILabel44"
        Me.ILabel44.Size = New System.Drawing.Size(74, 15)
        Me.ILabel44.TabIndex = 377
        Me.ILabel44.Text = "+/- 1000 Kč"
        '
        'ILabel45
        '
        Appearance77.TextHAlignAsString = "Right"
        Me.ILabel45.Appearance = Appearance77
        Me.ILabel45.AutoTranslate = True
        Me.ILabel45.Location = New System.Drawing.Point(117, 90)
        Me.ILabel45.Name = "ILabel45"
        Me.ILabel45.Size = New System.Drawing.Size(324, 15)
        Me.ILabel45.TabIndex = 375
        Me.ILabel45.Text = "A.4. + A.5. celkem základy daně u základní sazby DPH :"
        '
        'ILabel29
        '
        Appearance78.TextHAlignAsString = "Left"
        Me.ILabel29.Appearance = Appearance78
        Me.ILabel29.AutoTranslate = True
        Me.ILabel29.Location = New System.Drawing.Point(893, 62)
        Me.ILabel29.Name = "ILabel29"
        Me.ILabel29.Size = New System.Drawing.Size(74, 15)
        Me.ILabel29.TabIndex = 374
        Me.ILabel29.Text = "+/- 1000 Kč"
        '
        'ILabel27
        '
        Appearance79.TextHAlignAsString = "Right"
        Me.ILabel27.Appearance = Appearance79
        Me.ILabel27.AutoTranslate = True
        Me.ILabel27.Location = New System.Drawing.Point(290, 63)
        Me.ILabel27.Name = "ILabel27"
        Me.ILabel27.Size = New System.Drawing.Size(151, 15)
        Me.ILabel27.TabIndex = 372
        Me.ILabel27.Text = "A.2 celkem základy daně :"
        '
        'IPanel1
        '
        '
        'IPanel1.ClientArea
        '
        Me.IPanel1.ClientArea.Controls.Add(Me.tbMain)
        Me.IPanel1.ClientArea.Controls.Add(Me.ICaptionEditForm1)
        Me.IPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IPanel1.Location = New System.Drawing.Point(0, 0)
        Me.IPanel1.Name = "IPanel1"
        Me.IPanel1.Size = New System.Drawing.Size(1131, 785)
        Me.IPanel1.TabIndex = 0
        '
        'tbMain
        '
        Me.tbMain.AccessibleName = ""
        Appearance80.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance80.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance80.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance80.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance80.BorderColor = System.Drawing.Color.Transparent
        Appearance80.FontData.BoldAsString = "False"
        Me.tbMain.ActiveTabAppearance = Appearance80
        Me.tbMain.AllowTabMoving = True
        Appearance81.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance81.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance81.BorderColor = System.Drawing.Color.Transparent
        Appearance81.BorderColor2 = System.Drawing.Color.Transparent
        Appearance81.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance81.FontData.SizeInPoints = 10.0!
        Appearance81.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.tbMain.Appearance = Appearance81
        Me.tbMain.AutoTranslate = True
        Appearance82.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance82.BorderColor = System.Drawing.Color.Transparent
        Appearance82.BorderColor2 = System.Drawing.Color.Transparent
        Me.tbMain.ClientAreaAppearance = Appearance82
        Me.tbMain.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbMain.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl15)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl1)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl2)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl3)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl4)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl5)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl6)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl7)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl8)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl9)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl10)
        Me.tbMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbMain.Location = New System.Drawing.Point(0, 35)
        Me.tbMain.Name = "tbMain"
        Appearance83.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance83.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance83.ForeColor = System.Drawing.Color.White
        Me.tbMain.SelectedTabAppearance = Appearance83
        Me.tbMain.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbMain.Size = New System.Drawing.Size(1131, 750)
        Me.tbMain.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(5)
        Me.tbMain.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(10)
        Me.tbMain.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Appearance84.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance84.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.tbMain.TabHeaderAreaAppearance = Appearance84
        Me.tbMain.TabIndex = 465
        Me.tbMain.TabPadding = New System.Drawing.Size(-4, 2)
        Me.tbMain.TabPageMargins.Bottom = 0
        Me.tbMain.TabPageMargins.Left = 0
        Me.tbMain.TabPageMargins.Right = 0
        Me.tbMain.TabPageMargins.Top = 5
        Appearance85.Image = CType(resources.GetObject("Appearance85.Image"), Object)
        Appearance85.ImageHAlign = Infragistics.Win.HAlign.Center
        UltraTab10.Appearance = Appearance85
        UltraTab10.TabPage = Me.UltraTabPageControl10
        UltraTab10.Text = ""
        Appearance86.ImageHAlign = Infragistics.Win.HAlign.Center
        UltraTab11.Appearance = Appearance86
        UltraTab11.Key = "Hlavicka"
        UltraTab11.TabPage = Me.UltraTabPageControl15
        UltraTab11.Text = "Hlavička"
        UltraTab3.TabPage = Me.UltraTabPageControl1
        UltraTab3.Text = "A. 1."
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "A. 2."
        UltraTab4.TabPage = Me.UltraTabPageControl3
        UltraTab4.Text = "A. 3."
        UltraTab14.TabPage = Me.UltraTabPageControl4
        UltraTab14.Text = "A. 4."
        UltraTab13.TabPage = Me.UltraTabPageControl5
        UltraTab13.Text = "A. 5."
        UltraTab12.TabPage = Me.UltraTabPageControl6
        UltraTab12.Text = "B. 1."
        UltraTab1.TabPage = Me.UltraTabPageControl7
        UltraTab1.Text = "B. 2."
        UltraTab5.TabPage = Me.UltraTabPageControl8
        UltraTab5.Text = "B. 3.  "
        UltraTab6.TabPage = Me.UltraTabPageControl9
        UltraTab6.Text = "C."
        Me.tbMain.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab10, UltraTab11, UltraTab3, UltraTab2, UltraTab4, UltraTab14, UltraTab13, UltraTab12, UltraTab1, UltraTab5, UltraTab6})
        Me.tbMain.UseAppStyling = False
        Me.tbMain.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbMain.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(1131, 719)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(1028, 601)
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 6, 21, 14, 5, 12, 367)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 6, 21, 14, 5, 12, 367)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.Standard
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Book_Dictionary_Search
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(1131, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Month
        Me.ICaptionEditForm1.TabIndex = 461
        Me.ICaptionEditForm1.Text = "Kontrolní hlášení"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'IStandardButton4
        '
        Me.IStandardButton4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.FontData.BoldAsString = "False"
        Appearance4.FontData.Name = "Tahoma"
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Me.IStandardButton4.Appearance = Appearance4
        Me.IStandardButton4.AutoTranslate = True
        Me.IStandardButton4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.IStandardButton4.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.IStandardButton4.ImageTransparentColor = System.Drawing.Color.Empty
        Me.IStandardButton4.Location = New System.Drawing.Point(493, 3)
        Me.IStandardButton4.Name = "IStandardButton4"
        Me.IStandardButton4.Size = New System.Drawing.Size(184, 51)
        Me.IStandardButton4.TabIndex = 449
        Me.IStandardButton4.Tag = "<LS:477#>"
        Me.IStandardButton4.Text = "Načíst výchozí hlavičku"
        '
        'frmKontrolniHlaseni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1131, 785)
        Me.Controls.Add(Me.IPanel1)
        Me.Name = "frmKontrolniHlaseni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kontrolní hlášení"
        Me.UltraTabPageControl10.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.pnProgress.ResumeLayout(False)
        Me.UltraTabPageControl15.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        CType(Me.chkVychozi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IGroupBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox9.ResumeLayout(False)
        Me.IGroupBox9.PerformLayout()
        CType(Me.Tel_Sest_Osoby30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Prijmeni_Sest_Osoby29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Jmeno_Sest_Osoby28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IGroupBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox7.ResumeLayout(False)
        Me.IGroupBox7.PerformLayout()
        CType(Me.Vztah_Prav_Osobe24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Prijmeni_Oprav_Osoby25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Jmeno_Oprav_Osoby23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox6.ResumeLayout(False)
        Me.IGroupBox6.PerformLayout()
        CType(Me.Typ_Pod_Osoby42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cislo_Evid_Poradce36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Jmeno_Prav_Osoby40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Prijmeni_Pod_Osoby41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Datum_Narozeni35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kod_Pod_Osoby39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ICO37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Jmeno_Pod_Osoby38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox5.ResumeLayout(False)
        Me.IGroupBox5.PerformLayout()
        CType(Me.Cislo_Orientacni13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Email19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ID_Dat_Schranky20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Telefon16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cislo_Popisne14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stat31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ulice34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PSC27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mesto22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox4.ResumeLayout(False)
        Me.IGroupBox4.PerformLayout()
        CType(Me.Prijmeni_Fyz_Osoby26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Titul32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Jmeno_Fyz_Osoby21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox2.ResumeLayout(False)
        Me.IGroupBox2.PerformLayout()
        CType(Me.Jmeno_Prav_Osoby_Obchodni43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox3.ResumeLayout(False)
        Me.IGroupBox3.PerformLayout()
        CType(Me.Datum_Vyhotoveni3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IDateTimeEditor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IDateTimeEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Rok9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ctvrtleti2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mesic8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox1.ResumeLayout(False)
        Me.IGroupBox1.PerformLayout()
        CType(Me.Typ_Dan_Subj33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Odpoved_Na_Vyzvu10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Druh_Kont_Hlaseni7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cislo_Fin_Uradu17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Uzemni_Pracoviste15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cislo_Jed_Vyzvy1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Datum_Nasledneho4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DIC18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.IPanel2.ClientArea.ResumeLayout(False)
        Me.IPanel2.ResumeLayout(False)
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.IPanel3.ClientArea.ResumeLayout(False)
        Me.IPanel3.ResumeLayout(False)
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.nmZaklady_Dane_B2_B3_SSRucni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmZaklady_Dane_B2_B3_ZSRucni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmZaklady_Dane_A4_A5_SSRucni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmZaklady_Dane_A4_A5_ZSRucni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmZaklady_Dane_B1_ZS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmZaklady_Dane_B1_SS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmZaklady_Dane_A4_A5_ZS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmZaklady_Dane_A4_A5_SS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmZaklady_Dane_B2_B3_ZS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmZaklady_Dane_B2_B3_SS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmZaklady_Dane_A1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmZaklady_Dane_A2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IPanel1.ClientArea.ResumeLayout(False)
        Me.IPanel1.ResumeLayout(False)
        CType(Me.tbMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
