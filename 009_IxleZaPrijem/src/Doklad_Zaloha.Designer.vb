Partial Class Doklad_Zaloha
    Inherits Ixleza.Controls.IForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Doklad_Zaloha))
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.BtnZmenitKurz = New Ixleza.Controls.IStandardButton()
        Me.LblPredpisInfo = New Ixleza.Controls.ILabel()
        Me.TxtKurz = New Ixleza.Controls.ILabel()
        Me.TxtMena_Cizi = New Ixleza.Controls.ILabel()
        Me.TxtMena_Nase = New Ixleza.Controls.ILabel()
        Me.Label8 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.nm_BezDPH_Cizi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nm_DPH_Cizi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nm_sDPH_Cizi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nm_Zaokrouhleni_Cizi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nm_Celkem_Cizi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblMena_Cizi_7 = New Ixleza.Controls.ILabel()
        Me.LblMena_Nase_1 = New Ixleza.Controls.ILabel()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.nm_DPH = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nm_BezDPH = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nm_Celkem = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label20 = New Ixleza.Controls.ILabel()
        Me.LblMena_Nase_2 = New Ixleza.Controls.ILabel()
        Me.LblMena_Nase_4 = New Ixleza.Controls.ILabel()
        Me.LblMena_Nase_5 = New Ixleza.Controls.ILabel()
        Me.LblMena_Nase_6 = New Ixleza.Controls.ILabel()
        Me.Label23 = New Ixleza.Controls.ILabel()
        Me.nm_Zaokrouhleni = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label24 = New Ixleza.Controls.ILabel()
        Me.nm_sDPH = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label22 = New Ixleza.Controls.ILabel()
        Me.lblSlevaProc = New Ixleza.Controls.ILabel()
        Me.LblMena_Cizi_1 = New Ixleza.Controls.ILabel()
        Me.LblMena_Cizi_2 = New Ixleza.Controls.ILabel()
        Me.LblMena_Cizi_4 = New Ixleza.Controls.ILabel()
        Me.LblMena_Cizi_5 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.Label12 = New Ixleza.Controls.ILabel()
        Me.Dph2 = New IxleZa.Prijem.DPH()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.Label11 = New Ixleza.Controls.ILabel()
        Me.Dph1 = New IxleZa.Prijem.DPH()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Zaloha_DPHDoklady1 = New IxleZa.Prijem.Zaloha_DPHDoklady()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.AX_Zakaznik1 = New Ixleza.Partneri.ctlPartner()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CboTypZalohy = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblDatumZavedeni = New Ixleza.Controls.ILabel()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.LblUzivatel = New Ixleza.Controls.ILabel()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.Label28 = New Ixleza.Controls.ILabel()
        Me.nm_Rok = New Ixleza.Controls.INumericEditor()
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.Label10 = New Ixleza.Controls.ILabel()
        Me.CboMesic = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboFormaUhrady = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label50 = New Ixleza.Controls.ILabel()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.DT_Splatnost = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.Label27 = New Ixleza.Controls.ILabel()
        Me.DT_Vystaveni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.Label30 = New Ixleza.Controls.ILabel()
        Me.TxtCisloDokladu = New Ixleza.Controls.ITextEditor()
        Me.TxtVarSymbol = New Ixleza.Controls.ITextEditor()
        Me.Label36 = New Ixleza.Controls.ILabel()
        Me.Button1 = New Ixleza.Controls.IStandardButton()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.TxtSpecSymbol = New Ixleza.Controls.ITextEditor()
        Me.Label49 = New Ixleza.Controls.ILabel()
        Me.CboKonstSymbol = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboVyrizuje = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.LblInterniCislo = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.FilesView1 = New Core.FilesView()
        Me.UltraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox1 = New Ixleza.Controls.IGroupBox()
        Me.CtlLevelLock1 = New Core.ctlLevelLock()
        Me.UltraLabel25 = New Ixleza.Controls.ILabel()
        Me.GB_RozpisDPH = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.AX_Prijem_Polozky1 = New IxleZa.Prijem.AX_Prijem_Polozky()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.AX_CRM1 = New Ixleza.Partneri.ctlCRM()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.BtnUhrady = New Ixleza.Controls.IStandardButton()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.TbcDodavatel = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage6 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TbcMain = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage5 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.BtnDenikDokladu = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.Doklad_Zaloha_Fill_Panel = New System.Windows.Forms.Panel()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.InfoLabel1 = New Core.InfoLabel()
        Me.AxCaption1 = New Core.AXCaption()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.nm_BezDPH_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_DPH_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_sDPH_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Zaokrouhleni_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Celkem_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_DPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_BezDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Celkem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Zaokrouhleni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_sDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl10.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.CboTypZalohy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Rok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboFormaUhrady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Splatnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Vystaveni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCisloDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtVarSymbol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSpecSymbol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboKonstSymbol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboVyrizuje, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl9.SuspendLayout()
        Me.UltraTabPageControl12.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.GB_RozpisDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_RozpisDPH.SuspendLayout()
        Me.UltraTabPageControl13.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.TbcDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbcDodavatel.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.TbcMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbcMain.SuspendLayout()
        Me.Doklad_Zaloha_Fill_Panel.SuspendLayout()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'UltraTabPageControl7
        Me.UltraTabPageControl7.Controls.Add(Me.BtnZmenitKurz)
        Me.UltraTabPageControl7.Controls.Add(Me.LblPredpisInfo)
        Me.UltraTabPageControl7.Controls.Add(Me.TxtKurz)
        Me.UltraTabPageControl7.Controls.Add(Me.TxtMena_Cizi)
        Me.UltraTabPageControl7.Controls.Add(Me.TxtMena_Nase)
        Me.UltraTabPageControl7.Controls.Add(Me.Label8)
        Me.UltraTabPageControl7.Controls.Add(Me.Label3)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl7.Controls.Add(Me.nm_BezDPH_Cizi)
        Me.UltraTabPageControl7.Controls.Add(Me.nm_DPH_Cizi)
        Me.UltraTabPageControl7.Controls.Add(Me.nm_sDPH_Cizi)
        Me.UltraTabPageControl7.Controls.Add(Me.nm_Zaokrouhleni_Cizi)
        Me.UltraTabPageControl7.Controls.Add(Me.nm_Celkem_Cizi)
        Me.UltraTabPageControl7.Controls.Add(Me.LblMena_Cizi_7)
        Me.UltraTabPageControl7.Controls.Add(Me.LblMena_Nase_1)
        Me.UltraTabPageControl7.Controls.Add(Me.Label4)
        Me.UltraTabPageControl7.Controls.Add(Me.nm_DPH)
        Me.UltraTabPageControl7.Controls.Add(Me.nm_BezDPH)
        Me.UltraTabPageControl7.Controls.Add(Me.nm_Celkem)
        Me.UltraTabPageControl7.Controls.Add(Me.Label20)
        Me.UltraTabPageControl7.Controls.Add(Me.LblMena_Nase_2)
        Me.UltraTabPageControl7.Controls.Add(Me.LblMena_Nase_4)
        Me.UltraTabPageControl7.Controls.Add(Me.LblMena_Nase_5)
        Me.UltraTabPageControl7.Controls.Add(Me.LblMena_Nase_6)
        Me.UltraTabPageControl7.Controls.Add(Me.Label23)
        Me.UltraTabPageControl7.Controls.Add(Me.nm_Zaokrouhleni)
        Me.UltraTabPageControl7.Controls.Add(Me.Label24)
        Me.UltraTabPageControl7.Controls.Add(Me.nm_sDPH)
        Me.UltraTabPageControl7.Controls.Add(Me.Label22)
        Me.UltraTabPageControl7.Controls.Add(Me.lblSlevaProc)
        Me.UltraTabPageControl7.Controls.Add(Me.LblMena_Cizi_1)
        Me.UltraTabPageControl7.Controls.Add(Me.LblMena_Cizi_2)
        Me.UltraTabPageControl7.Controls.Add(Me.LblMena_Cizi_4)
        Me.UltraTabPageControl7.Controls.Add(Me.LblMena_Cizi_5)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(425, 216)
        'BtnZmenitKurz
        Me.BtnZmenitKurz.AutoTranslate = True
        Me.BtnZmenitKurz.BackColorInternal = System.Drawing.Color.Gainsboro
        Me.BtnZmenitKurz.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.BtnZmenitKurz.Location = New System.Drawing.Point(358, 61)
        Me.BtnZmenitKurz.Name = "BtnZmenitKurz"
        Me.BtnZmenitKurz.ShowFocusRect = False
        Me.BtnZmenitKurz.Size = New System.Drawing.Size(71, 20)
        Me.BtnZmenitKurz.TabIndex = 353
        Me.BtnZmenitKurz.Tag = "<LS:1465#>"
        Me.BtnZmenitKurz.Text = "Změnit"
        Me.BtnZmenitKurz.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'LblPredpisInfo
        Me.LblPredpisInfo.AutoTranslate = True
        Me.LblPredpisInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblPredpisInfo.Location = New System.Drawing.Point(0, 0)
        Me.LblPredpisInfo.Name = "LblPredpisInfo"
        Me.LblPredpisInfo.Padding = New System.Drawing.Size(5, 0)
        Me.LblPredpisInfo.Size = New System.Drawing.Size(425, 15)
        Me.LblPredpisInfo.TabIndex = 317
        Me.LblPredpisInfo.Text = "UltraLabel3"
        'TxtKurz
        Me.TxtKurz.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtKurz.AutoTranslate = True
        Me.TxtKurz.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.TxtKurz.Location = New System.Drawing.Point(127, 61)
        Me.TxtKurz.Name = "TxtKurz"
        Me.TxtKurz.Size = New System.Drawing.Size(63, 18)
        Me.TxtKurz.TabIndex = 315
        Me.TxtKurz.Text = "---"
        Me.TxtKurz.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'TxtMena_Cizi
        Me.TxtMena_Cizi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMena_Cizi.AutoTranslate = True
        Me.TxtMena_Cizi.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.TxtMena_Cizi.Location = New System.Drawing.Point(127, 41)
        Me.TxtMena_Cizi.Name = "TxtMena_Cizi"
        Me.TxtMena_Cizi.Size = New System.Drawing.Size(285, 18)
        Me.TxtMena_Cizi.TabIndex = 314
        Me.TxtMena_Cizi.Text = "---"
        Me.TxtMena_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'TxtMena_Nase
        Me.TxtMena_Nase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMena_Nase.AutoTranslate = True
        Me.TxtMena_Nase.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.TxtMena_Nase.Location = New System.Drawing.Point(127, 21)
        Me.TxtMena_Nase.Name = "TxtMena_Nase"
        Me.TxtMena_Nase.Size = New System.Drawing.Size(285, 18)
        Me.TxtMena_Nase.TabIndex = 313
        Me.TxtMena_Nase.Text = "---"
        Me.TxtMena_Nase.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'Label8
        Appearance16.TextHAlignAsString = "Center"
        Me.Label8.Appearance = Appearance16
        Me.Label8.AutoTranslate = True
        Me.Label8.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(7, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(116, 18)
        Me.Label8.TabIndex = 311
        Me.Label8.Tag = "<LS:1458#>"
        Me.Label8.Text = "Základní měna :"
        'Label3
        Appearance15.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance15
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(7, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(116, 18)
        Me.Label3.TabIndex = 309
        Me.Label3.Tag = "<LS:1459#>"
        Me.Label3.Text = "Měna dokladu :"
        'UltraLabel2
        Me.UltraLabel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Crimson
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.UltraLabel2.Location = New System.Drawing.Point(5, 83)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(409, 6)
        Me.UltraLabel2.TabIndex = 307
        'UltraLabel1
        Me.UltraLabel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Crimson
        Me.UltraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.UltraLabel1.Location = New System.Drawing.Point(5, 207)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(409, 6)
        Me.UltraLabel1.TabIndex = 304
        'nm_BezDPH_Cizi
        Me.nm_BezDPH_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.nm_BezDPH_Cizi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nm_BezDPH_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.nm_BezDPH_Cizi.Enabled = False
        Me.nm_BezDPH_Cizi.FormatString = "# ### ##0.00"
        Me.nm_BezDPH_Cizi.Location = New System.Drawing.Point(283, 92)
        Me.nm_BezDPH_Cizi.Name = "nm_BezDPH_Cizi"
        Me.nm_BezDPH_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_BezDPH_Cizi.ReadOnly = True
        Me.nm_BezDPH_Cizi.Size = New System.Drawing.Size(97, 17)
        Me.nm_BezDPH_Cizi.TabIndex = 303
        Me.nm_BezDPH_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'nm_DPH_Cizi
        Me.nm_DPH_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.nm_DPH_Cizi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nm_DPH_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.nm_DPH_Cizi.Enabled = False
        Me.nm_DPH_Cizi.FormatString = "# ### ##0.00"
        Me.nm_DPH_Cizi.Location = New System.Drawing.Point(283, 114)
        Me.nm_DPH_Cizi.Name = "nm_DPH_Cizi"
        Me.nm_DPH_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_DPH_Cizi.ReadOnly = True
        Me.nm_DPH_Cizi.Size = New System.Drawing.Size(97, 17)
        Me.nm_DPH_Cizi.TabIndex = 302
        Me.nm_DPH_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'nm_sDPH_Cizi
        Me.nm_sDPH_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.nm_sDPH_Cizi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nm_sDPH_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.nm_sDPH_Cizi.Enabled = False
        Me.nm_sDPH_Cizi.FormatString = "# ### ##0.00"
        Me.nm_sDPH_Cizi.Location = New System.Drawing.Point(283, 136)
        Me.nm_sDPH_Cizi.Name = "nm_sDPH_Cizi"
        Me.nm_sDPH_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_sDPH_Cizi.ReadOnly = True
        Me.nm_sDPH_Cizi.Size = New System.Drawing.Size(97, 17)
        Me.nm_sDPH_Cizi.TabIndex = 301
        Me.nm_sDPH_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'nm_Zaokrouhleni_Cizi
        Me.nm_Zaokrouhleni_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.nm_Zaokrouhleni_Cizi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nm_Zaokrouhleni_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.nm_Zaokrouhleni_Cizi.Enabled = False
        Me.nm_Zaokrouhleni_Cizi.FormatString = "# ### ##0.00"
        Me.nm_Zaokrouhleni_Cizi.Location = New System.Drawing.Point(283, 158)
        Me.nm_Zaokrouhleni_Cizi.MaskInput = "-n.nnn"
        Me.nm_Zaokrouhleni_Cizi.Name = "nm_Zaokrouhleni_Cizi"
        Me.nm_Zaokrouhleni_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Zaokrouhleni_Cizi.Size = New System.Drawing.Size(97, 17)
        Me.nm_Zaokrouhleni_Cizi.TabIndex = 300
        Me.nm_Zaokrouhleni_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'nm_Celkem_Cizi
        Me.nm_Celkem_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.nm_Celkem_Cizi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nm_Celkem_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.nm_Celkem_Cizi.Enabled = False
        Me.nm_Celkem_Cizi.FormatString = "# ### ##0.00"
        Me.nm_Celkem_Cizi.Location = New System.Drawing.Point(283, 216)
        Me.nm_Celkem_Cizi.Name = "nm_Celkem_Cizi"
        Me.nm_Celkem_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Celkem_Cizi.ReadOnly = True
        Me.nm_Celkem_Cizi.Size = New System.Drawing.Size(97, 17)
        Me.nm_Celkem_Cizi.TabIndex = 296
        Me.nm_Celkem_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'LblMena_Cizi_7
        Me.LblMena_Cizi_7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance41.TextHAlignAsString = "Center"
        Me.LblMena_Cizi_7.Appearance = Appearance41
        Me.LblMena_Cizi_7.AutoTranslate = True
        Me.LblMena_Cizi_7.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi_7.Location = New System.Drawing.Point(384, 217)
        Me.LblMena_Cizi_7.Name = "LblMena_Cizi_7"
        Me.LblMena_Cizi_7.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Cizi_7.TabIndex = 298
        Me.LblMena_Cizi_7.Text = "---"
        'LblMena_Nase_1
        Appearance46.TextHAlignAsString = "Center"
        Me.LblMena_Nase_1.Appearance = Appearance46
        Me.LblMena_Nase_1.AutoTranslate = True
        Me.LblMena_Nase_1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Nase_1.Location = New System.Drawing.Point(249, 115)
        Me.LblMena_Nase_1.Name = "LblMena_Nase_1"
        Me.LblMena_Nase_1.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Nase_1.TabIndex = 294
        Me.LblMena_Nase_1.Text = "---"
        'Label4
        Appearance32.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance32.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance32
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(7, 115)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(116, 20)
        Me.Label4.TabIndex = 293
        Me.Label4.Tag = "<LS:1462#>"
        Me.Label4.Text = "DPH :"
        'nm_DPH
        Me.nm_DPH.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.nm_DPH.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nm_DPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.nm_DPH.Enabled = False
        Me.nm_DPH.FormatString = "# ### ##0.00"
        Me.nm_DPH.Location = New System.Drawing.Point(124, 114)
        Me.nm_DPH.Name = "nm_DPH"
        Me.nm_DPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_DPH.ReadOnly = True
        Me.nm_DPH.Size = New System.Drawing.Size(108, 17)
        Me.nm_DPH.TabIndex = 292
        Me.nm_DPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'nm_BezDPH
        Me.nm_BezDPH.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.nm_BezDPH.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nm_BezDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.nm_BezDPH.Enabled = False
        Me.nm_BezDPH.FormatString = "# ### ##0.00"
        Me.nm_BezDPH.Location = New System.Drawing.Point(124, 92)
        Me.nm_BezDPH.Name = "nm_BezDPH"
        Me.nm_BezDPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_BezDPH.ReadOnly = True
        Me.nm_BezDPH.Size = New System.Drawing.Size(108, 17)
        Me.nm_BezDPH.TabIndex = 278
        Me.nm_BezDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'nm_Celkem
        Me.nm_Celkem.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.nm_Celkem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nm_Celkem.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.nm_Celkem.Enabled = False
        Me.nm_Celkem.FormatString = "# ### ##0.00"
        Me.nm_Celkem.Location = New System.Drawing.Point(124, 216)
        Me.nm_Celkem.Name = "nm_Celkem"
        Me.nm_Celkem.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Celkem.ReadOnly = True
        Me.nm_Celkem.Size = New System.Drawing.Size(108, 17)
        Me.nm_Celkem.TabIndex = 274
        Me.nm_Celkem.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'Label20
        Appearance33.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance33.TextHAlignAsString = "Right"
        Me.Label20.Appearance = Appearance33
        Me.Label20.AutoTranslate = True
        Me.Label20.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Gray
        Me.Label20.Location = New System.Drawing.Point(7, 217)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(116, 20)
        Me.Label20.TabIndex = 275
        Me.Label20.Text = "Celkem k úhradě :"
        'LblMena_Nase_2
        Appearance65.TextHAlignAsString = "Left"
        Me.LblMena_Nase_2.Appearance = Appearance65
        Me.LblMena_Nase_2.AutoTranslate = True
        Me.LblMena_Nase_2.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Nase_2.Location = New System.Drawing.Point(249, 217)
        Me.LblMena_Nase_2.Name = "LblMena_Nase_2"
        Me.LblMena_Nase_2.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Nase_2.TabIndex = 291
        Me.LblMena_Nase_2.Text = "---"
        'LblMena_Nase_4
        Appearance66.TextHAlignAsString = "Left"
        Me.LblMena_Nase_4.Appearance = Appearance66
        Me.LblMena_Nase_4.AutoTranslate = True
        Me.LblMena_Nase_4.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Nase_4.Location = New System.Drawing.Point(249, 159)
        Me.LblMena_Nase_4.Name = "LblMena_Nase_4"
        Me.LblMena_Nase_4.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Nase_4.TabIndex = 289
        Me.LblMena_Nase_4.Text = "---"
        'LblMena_Nase_5
        Appearance67.TextHAlignAsString = "Left"
        Me.LblMena_Nase_5.Appearance = Appearance67
        Me.LblMena_Nase_5.AutoTranslate = True
        Me.LblMena_Nase_5.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Nase_5.Location = New System.Drawing.Point(249, 137)
        Me.LblMena_Nase_5.Name = "LblMena_Nase_5"
        Me.LblMena_Nase_5.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Nase_5.TabIndex = 288
        Me.LblMena_Nase_5.Text = "---"
        'LblMena_Nase_6
        Appearance4.TextHAlignAsString = "Left"
        Me.LblMena_Nase_6.Appearance = Appearance4
        Me.LblMena_Nase_6.AutoTranslate = True
        Me.LblMena_Nase_6.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Nase_6.Location = New System.Drawing.Point(249, 93)
        Me.LblMena_Nase_6.Name = "LblMena_Nase_6"
        Me.LblMena_Nase_6.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Nase_6.TabIndex = 287
        Me.LblMena_Nase_6.Text = "---"
        'Label23
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance9.TextHAlignAsString = "Right"
        Me.Label23.Appearance = Appearance9
        Me.Label23.AutoTranslate = True
        Me.Label23.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Gray
        Me.Label23.Location = New System.Drawing.Point(7, 159)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(116, 20)
        Me.Label23.TabIndex = 285
        Me.Label23.Tag = "<LS:1464#>"
        Me.Label23.Text = "Zaokrouhlení :"
        'nm_Zaokrouhleni
        Me.nm_Zaokrouhleni.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.nm_Zaokrouhleni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nm_Zaokrouhleni.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.nm_Zaokrouhleni.Enabled = False
        Me.nm_Zaokrouhleni.FormatString = "# ### ##0.00"
        Me.nm_Zaokrouhleni.Location = New System.Drawing.Point(124, 158)
        Me.nm_Zaokrouhleni.MaskInput = "-n.nnn"
        Me.nm_Zaokrouhleni.Name = "nm_Zaokrouhleni"
        Me.nm_Zaokrouhleni.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Zaokrouhleni.ReadOnly = True
        Me.nm_Zaokrouhleni.Size = New System.Drawing.Size(108, 17)
        Me.nm_Zaokrouhleni.TabIndex = 284
        Me.nm_Zaokrouhleni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'Label24
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance10.TextHAlignAsString = "Right"
        Me.Label24.Appearance = Appearance10
        Me.Label24.AutoTranslate = True
        Me.Label24.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Gray
        Me.Label24.Location = New System.Drawing.Point(7, 137)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(116, 20)
        Me.Label24.TabIndex = 283
        Me.Label24.Tag = "<LS:1463#>"
        Me.Label24.Text = "Celkem s DPH :"
        'nm_sDPH
        Me.nm_sDPH.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.nm_sDPH.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nm_sDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.nm_sDPH.Enabled = False
        Me.nm_sDPH.FormatString = "# ### ##0.00"
        Me.nm_sDPH.Location = New System.Drawing.Point(124, 136)
        Me.nm_sDPH.Name = "nm_sDPH"
        Me.nm_sDPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_sDPH.ReadOnly = True
        Me.nm_sDPH.Size = New System.Drawing.Size(108, 17)
        Me.nm_sDPH.TabIndex = 282
        Me.nm_sDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'Label22
        Appearance3.TextHAlignAsString = "Right"
        Me.Label22.Appearance = Appearance3
        Me.Label22.AutoTranslate = True
        Me.Label22.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(7, 93)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(116, 20)
        Me.Label22.TabIndex = 279
        Me.Label22.Tag = "<LS:1461#>"
        Me.Label22.Text = "Bez DPH :"
        'lblSlevaProc
        Appearance2.TextHAlignAsString = "Right"
        Me.lblSlevaProc.Appearance = Appearance2
        Me.lblSlevaProc.AutoTranslate = True
        Me.lblSlevaProc.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaProc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaProc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSlevaProc.ForeColor = System.Drawing.Color.Gray
        Me.lblSlevaProc.Location = New System.Drawing.Point(7, 61)
        Me.lblSlevaProc.Name = "lblSlevaProc"
        Me.lblSlevaProc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaProc.Size = New System.Drawing.Size(116, 18)
        Me.lblSlevaProc.TabIndex = 53
        Me.lblSlevaProc.Tag = "<LS:1460#>"
        Me.lblSlevaProc.Text = "Kurz (ČNB) :"
        'LblMena_Cizi_1
        Me.LblMena_Cizi_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.TextHAlignAsString = "Left"
        Me.LblMena_Cizi_1.Appearance = Appearance11
        Me.LblMena_Cizi_1.AutoTranslate = True
        Me.LblMena_Cizi_1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi_1.Location = New System.Drawing.Point(384, 93)
        Me.LblMena_Cizi_1.Name = "LblMena_Cizi_1"
        Me.LblMena_Cizi_1.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Cizi_1.TabIndex = 286
        Me.LblMena_Cizi_1.Text = "---"
        'LblMena_Cizi_2
        Me.LblMena_Cizi_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance12.TextHAlignAsString = "Left"
        Me.LblMena_Cizi_2.Appearance = Appearance12
        Me.LblMena_Cizi_2.AutoTranslate = True
        Me.LblMena_Cizi_2.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi_2.Location = New System.Drawing.Point(384, 115)
        Me.LblMena_Cizi_2.Name = "LblMena_Cizi_2"
        Me.LblMena_Cizi_2.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Cizi_2.TabIndex = 287
        Me.LblMena_Cizi_2.Text = "---"
        'LblMena_Cizi_4
        Me.LblMena_Cizi_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance70.TextHAlignAsString = "Left"
        Me.LblMena_Cizi_4.Appearance = Appearance70
        Me.LblMena_Cizi_4.AutoTranslate = True
        Me.LblMena_Cizi_4.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi_4.Location = New System.Drawing.Point(384, 137)
        Me.LblMena_Cizi_4.Name = "LblMena_Cizi_4"
        Me.LblMena_Cizi_4.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Cizi_4.TabIndex = 289
        Me.LblMena_Cizi_4.Text = "---"
        'LblMena_Cizi_5
        Me.LblMena_Cizi_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance71.TextHAlignAsString = "Left"
        Me.LblMena_Cizi_5.Appearance = Appearance71
        Me.LblMena_Cizi_5.AutoTranslate = True
        Me.LblMena_Cizi_5.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi_5.Location = New System.Drawing.Point(384, 159)
        Me.LblMena_Cizi_5.Name = "LblMena_Cizi_5"
        Me.LblMena_Cizi_5.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Cizi_5.TabIndex = 290
        Me.LblMena_Cizi_5.Text = "---"
        'UltraTabPageControl10
        Me.UltraTabPageControl10.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl10.Controls.Add(Me.Label12)
        Me.UltraTabPageControl10.Controls.Add(Me.Dph2)
        Me.UltraTabPageControl10.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl10.Controls.Add(Me.Label11)
        Me.UltraTabPageControl10.Controls.Add(Me.Dph1)
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(425, 216)
        'UltraLabel5
        Me.UltraLabel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Crimson
        Me.UltraLabel5.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.UltraLabel5.Location = New System.Drawing.Point(11, 158)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(403, 6)
        Me.UltraLabel5.TabIndex = 312
        'Label12
        Appearance39.TextHAlignAsString = "Left"
        Me.Label12.Appearance = Appearance39
        Me.Label12.AutoTranslate = True
        Me.Label12.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(13, 136)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(145, 18)
        Me.Label12.TabIndex = 311
        Me.Label12.Tag = "<LS:1467#>"
        Me.Label12.Text = "Rozpis DPH v cizí měně :"
        'Dph2
        Me.Dph2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Dph2.Location = New System.Drawing.Point(13, 170)
        Me.Dph2.Name = "Dph2"
        Me.Dph2.Size = New System.Drawing.Size(401, 84)
        Me.Dph2.TabIndex = 310
        Me.Dph2.Typ = IxleZa.Prijem.DPH.TypZobrazeni.Zahranicni
        'UltraLabel4
        Me.UltraLabel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Crimson
        Me.UltraLabel4.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.UltraLabel4.Location = New System.Drawing.Point(10, 34)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(403, 6)
        Me.UltraLabel4.TabIndex = 309
        'Label11
        Appearance37.TextHAlignAsString = "Left"
        Me.Label11.Appearance = Appearance37
        Me.Label11.AutoTranslate = True
        Me.Label11.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(12, 12)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(146, 18)
        Me.Label11.TabIndex = 308
        Me.Label11.Tag = "<LS:1466#>"
        Me.Label11.Text = "Rozpis DPH :"
        'Dph1
        Me.Dph1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Dph1.Location = New System.Drawing.Point(12, 46)
        Me.Dph1.Name = "Dph1"
        Me.Dph1.Size = New System.Drawing.Size(401, 84)
        Me.Dph1.TabIndex = 278
        Me.Dph1.Typ = IxleZa.Prijem.DPH.TypZobrazeni.Tuzemske
        'UltraTabPageControl6
        Me.UltraTabPageControl6.Controls.Add(Me.Zaloha_DPHDoklady1)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(425, 216)
        'Zaloha_DPHDoklady1
        Me.Zaloha_DPHDoklady1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Zaloha_DPHDoklady1.Location = New System.Drawing.Point(0, 0)
        Me.Zaloha_DPHDoklady1.Name = "Zaloha_DPHDoklady1"
        Me.Zaloha_DPHDoklady1.Size = New System.Drawing.Size(425, 216)
        Me.Zaloha_DPHDoklady1.TabIndex = 1
        'UltraTabPageControl4
        Me.UltraTabPageControl4.Controls.Add(Me.AX_Zakaznik1)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(458, 202)
        'AX_Zakaznik1
        Me.AX_Zakaznik1.BackColor = System.Drawing.SystemColors.Control
        Me.AX_Zakaznik1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Zakaznik1.HledanyText = ""
        Me.AX_Zakaznik1.HoldSearchHistory = False
        Me.AX_Zakaznik1.IDKontakt = -1
        Me.AX_Zakaznik1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Zakaznik1.Name = "AX_Zakaznik1"
        Me.AX_Zakaznik1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.AX_Zakaznik1.Popisek_NazevFirmy = "Název :"
        Me.AX_Zakaznik1.Size = New System.Drawing.Size(458, 202)
        Me.AX_Zakaznik1.TabIndex = 0
        Me.AX_Zakaznik1.ToolsVisible = False
        Me.AX_Zakaznik1.ViewAddButton = True
        Me.AX_Zakaznik1.ViewAdresa = True
        Me.AX_Zakaznik1.ViewBankUcty = True
        Me.AX_Zakaznik1.ViewClearButton = False
        Me.AX_Zakaznik1.ViewDopravy = False
        Me.AX_Zakaznik1.ViewFormyUhrady = False
        Me.AX_Zakaznik1.ViewHledani = False
        Me.AX_Zakaznik1.ViewIcoDic = True
        Me.AX_Zakaznik1.ViewLokace = True
        Me.AX_Zakaznik1.ViewMena = True
        Me.AX_Zakaznik1.ViewMesto = True
        Me.AX_Zakaznik1.ViewNazev = True
        Me.AX_Zakaznik1.ViewPrijemce = False
        Me.AX_Zakaznik1.ViewProvozovny = False
        Me.AX_Zakaznik1.ViewStat = True
        Me.AX_Zakaznik1.ViewVystrahy = False
        Me.AX_Zakaznik1.ViewZkratka = True
        'UltraTabPageControl1
        Me.UltraTabPageControl1.Controls.Add(Me.CboTypZalohy)
        Me.UltraTabPageControl1.Controls.Add(Me.LblDatumZavedeni)
        Me.UltraTabPageControl1.Controls.Add(Me.Label5)
        Me.UltraTabPageControl1.Controls.Add(Me.LblUzivatel)
        Me.UltraTabPageControl1.Controls.Add(Me.Label7)
        Me.UltraTabPageControl1.Controls.Add(Me.Label28)
        Me.UltraTabPageControl1.Controls.Add(Me.nm_Rok)
        Me.UltraTabPageControl1.Controls.Add(Me.Label9)
        Me.UltraTabPageControl1.Controls.Add(Me.Label10)
        Me.UltraTabPageControl1.Controls.Add(Me.CboMesic)
        Me.UltraTabPageControl1.Controls.Add(Me.CboFormaUhrady)
        Me.UltraTabPageControl1.Controls.Add(Me.Label50)
        Me.UltraTabPageControl1.Controls.Add(Me.Label6)
        Me.UltraTabPageControl1.Controls.Add(Me.DT_Splatnost)
        Me.UltraTabPageControl1.Controls.Add(Me.Label27)
        Me.UltraTabPageControl1.Controls.Add(Me.DT_Vystaveni)
        Me.UltraTabPageControl1.Controls.Add(Me.Label30)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtCisloDokladu)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtVarSymbol)
        Me.UltraTabPageControl1.Controls.Add(Me.Label36)
        Me.UltraTabPageControl1.Controls.Add(Me.Button1)
        Me.UltraTabPageControl1.Controls.Add(Me.Label2)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtSpecSymbol)
        Me.UltraTabPageControl1.Controls.Add(Me.Label49)
        Me.UltraTabPageControl1.Controls.Add(Me.CboKonstSymbol)
        Me.UltraTabPageControl1.Controls.Add(Me.CboVyrizuje)
        Me.UltraTabPageControl1.Controls.Add(Me.Label1)
        Me.UltraTabPageControl1.Controls.Add(Me.LblInterniCislo)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(440, 204)
        'CboTypZalohy
        Me.CboTypZalohy.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboTypZalohy.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboTypZalohy.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTypZalohy.Location = New System.Drawing.Point(124, 79)
        Me.CboTypZalohy.Name = "CboTypZalohy"
        Me.CboTypZalohy.Size = New System.Drawing.Size(310, 19)
        Me.CboTypZalohy.TabIndex = 320
        'LblDatumZavedeni
        Me.LblDatumZavedeni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDatumZavedeni.AutoTranslate = True
        Me.LblDatumZavedeni.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatumZavedeni.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.LblDatumZavedeni.Location = New System.Drawing.Point(282, 181)
        Me.LblDatumZavedeni.Name = "LblDatumZavedeni"
        Me.LblDatumZavedeni.Size = New System.Drawing.Size(70, 20)
        Me.LblDatumZavedeni.TabIndex = 364
        Me.LblDatumZavedeni.Text = "---"
        Me.LblDatumZavedeni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'Label5
        Appearance5.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance5
        Me.Label5.AutoTranslate = True
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(4, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(118, 18)
        Me.Label5.TabIndex = 316
        Me.Label5.Tag = "<LS:1447#>"
        Me.Label5.Text = "Typ zálohy :"
        'LblUzivatel
        Me.LblUzivatel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUzivatel.AutoTranslate = True
        Me.LblUzivatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUzivatel.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.LblUzivatel.Location = New System.Drawing.Point(120, 181)
        Me.LblUzivatel.Name = "LblUzivatel"
        Me.LblUzivatel.Size = New System.Drawing.Size(160, 20)
        Me.LblUzivatel.TabIndex = 363
        Me.LblUzivatel.Text = "---"
        Me.LblUzivatel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'Label7
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.Label7.Appearance = Appearance6
        Me.Label7.AutoTranslate = True
        Me.Label7.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(4, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(118, 24)
        Me.Label7.TabIndex = 315
        Me.Label7.Tag = "<LS:1444#>"
        Me.Label7.Text = "Interní číslo :"
        'Label28
        Appearance38.TextHAlignAsString = "Right"
        Me.Label28.Appearance = Appearance38
        Me.Label28.AutoTranslate = True
        Me.Label28.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Gray
        Me.Label28.Location = New System.Drawing.Point(6, 181)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(112, 20)
        Me.Label28.TabIndex = 362
        Me.Label28.Tag = "<LS:1452#>"
        Me.Label28.Text = "Zavedení dokladu :"
        'nm_Rok
        Me.nm_Rok.AcceptNegative = False
        Me.nm_Rok.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Rok.FormatString = "####"
        Me.nm_Rok.IsCurrencyEditor = False
        Me.nm_Rok.Location = New System.Drawing.Point(310, 58)
        Me.nm_Rok.MaskInput = "nnnn"
        Me.nm_Rok.MaxValue = New Decimal(New Integer() {2050, 0, 0, 0})
        Me.nm_Rok.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nm_Rok.Name = "nm_Rok"
        Me.nm_Rok.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Rok.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Rok.Size = New System.Drawing.Size(66, 19)
        Me.nm_Rok.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_Rok.TabIndex = 311
        'Label9
        Appearance36.TextHAlignAsString = "Right"
        Me.Label9.Appearance = Appearance36
        Me.Label9.AutoTranslate = True
        Me.Label9.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(220, 58)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(88, 20)
        Me.Label9.TabIndex = 314
        Me.Label9.Tag = "<LS:1454#>"
        Me.Label9.Text = "Účetní rok :"
        'Label10
        Appearance7.TextHAlignAsString = "Right"
        Me.Label10.Appearance = Appearance7
        Me.Label10.AutoTranslate = True
        Me.Label10.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(220, 36)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(88, 20)
        Me.Label10.TabIndex = 313
        Me.Label10.Tag = "<LS:1453#>"
        Me.Label10.Text = "Účetní měsíc :"
        'CboMesic
        Me.CboMesic.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboMesic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboMesic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboMesic.Location = New System.Drawing.Point(310, 36)
        Me.CboMesic.Name = "CboMesic"
        Me.CboMesic.Size = New System.Drawing.Size(124, 19)
        Me.CboMesic.TabIndex = 312
        'CboFormaUhrady
        Me.CboFormaUhrady.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboFormaUhrady.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboFormaUhrady.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboFormaUhrady.Location = New System.Drawing.Point(124, 140)
        Me.CboFormaUhrady.Name = "CboFormaUhrady"
        Me.CboFormaUhrady.Size = New System.Drawing.Size(182, 19)
        Me.CboFormaUhrady.TabIndex = 307
        'Label50
        Appearance8.TextHAlignAsString = "Right"
        Me.Label50.Appearance = Appearance8
        Me.Label50.AutoTranslate = True
        Me.Label50.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label50.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(4, 140)
        Me.Label50.Name = "Label50"
        Me.Label50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label50.Size = New System.Drawing.Size(118, 18)
        Me.Label50.TabIndex = 306
        Me.Label50.Tag = "<LS:1450#>"
        Me.Label50.Text = "Forma úhrady :"
        'Label6
        Appearance44.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance44
        Me.Label6.AutoTranslate = True
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(4, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(118, 18)
        Me.Label6.TabIndex = 116
        Me.Label6.Tag = "<LS:1451#>"
        Me.Label6.Text = "Vyřizuje :"
        'DT_Splatnost
        Me.DT_Splatnost.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.DT_Splatnost.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.DT_Splatnost.DateButtons.Add(DateButton1)
        Me.DT_Splatnost.Location = New System.Drawing.Point(124, 56)
        Me.DT_Splatnost.Name = "DT_Splatnost"
        Me.DT_Splatnost.NonAutoSizeHeight = 23
        Me.DT_Splatnost.Size = New System.Drawing.Size(92, 21)
        Me.DT_Splatnost.TabIndex = 287
        Me.DT_Splatnost.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        'Label27
        Appearance43.TextHAlignAsString = "Right"
        Me.Label27.Appearance = Appearance43
        Me.Label27.AutoTranslate = True
        Me.Label27.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(4, 56)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(118, 22)
        Me.Label27.TabIndex = 262
        Me.Label27.Tag = "<LS:1446#>"
        Me.Label27.Text = "Datum splatnosti :"
        'DT_Vystaveni
        Me.DT_Vystaveni.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.DT_Vystaveni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.DT_Vystaveni.DateButtons.Add(DateButton2)
        Me.DT_Vystaveni.Location = New System.Drawing.Point(124, 34)
        Me.DT_Vystaveni.Name = "DT_Vystaveni"
        Me.DT_Vystaveni.NonAutoSizeHeight = 23
        Me.DT_Vystaveni.Size = New System.Drawing.Size(92, 21)
        Me.DT_Vystaveni.TabIndex = 285
        Me.DT_Vystaveni.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        'Label30
        Appearance49.TextHAlignAsString = "Right"
        Me.Label30.Appearance = Appearance49
        Me.Label30.AutoTranslate = True
        Me.Label30.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(4, 36)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(118, 18)
        Me.Label30.TabIndex = 256
        Me.Label30.Tag = "<LS:1445#>"
        Me.Label30.Text = "Datum vystavení :"
        'TxtCisloDokladu
        Me.TxtCisloDokladu.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.TxtCisloDokladu.AutoTranslate = True
        Me.TxtCisloDokladu.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtCisloDokladu.Location = New System.Drawing.Point(124, 100)
        Me.TxtCisloDokladu.Name = "TxtCisloDokladu"
        Me.TxtCisloDokladu.Size = New System.Drawing.Size(182, 19)
        Me.TxtCisloDokladu.TabIndex = 271
        'TxtVarSymbol
        Me.TxtVarSymbol.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.TxtVarSymbol.AutoTranslate = True
        Me.TxtVarSymbol.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtVarSymbol.Location = New System.Drawing.Point(362, 100)
        Me.TxtVarSymbol.Name = "TxtVarSymbol"
        Me.TxtVarSymbol.Size = New System.Drawing.Size(72, 19)
        Me.TxtVarSymbol.TabIndex = 289
        'Label36
        Appearance1.TextHAlignAsString = "Right"
        Me.Label36.Appearance = Appearance1
        Me.Label36.AutoTranslate = True
        Me.Label36.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(330, 100)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(28, 18)
        Me.Label36.TabIndex = 288
        Me.Label36.Tag = "<LS:1455#>"
        Me.Label36.Text = "VS :"
        'Button1
        Me.Button1.AutoTranslate = True
        Me.Button1.BackColorInternal = System.Drawing.SystemColors.Control
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button1.Location = New System.Drawing.Point(308, 100)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(20, 18)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = ">"
        'Label2
        Appearance35.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance35
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(4, 100)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(118, 18)
        Me.Label2.TabIndex = 114
        Me.Label2.Tag = "<LS:1448#>"
        Me.Label2.Text = "Číslo dokladu :"
        'TxtSpecSymbol
        Me.TxtSpecSymbol.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.TxtSpecSymbol.AutoTranslate = True
        Me.TxtSpecSymbol.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtSpecSymbol.Location = New System.Drawing.Point(262, 120)
        Me.TxtSpecSymbol.Name = "TxtSpecSymbol"
        Me.TxtSpecSymbol.Size = New System.Drawing.Size(44, 19)
        Me.TxtSpecSymbol.TabIndex = 304
        'Label49
        Appearance28.TextHAlignAsString = "Right"
        Me.Label49.Appearance = Appearance28
        Me.Label49.AutoTranslate = True
        Me.Label49.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label49.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(182, 120)
        Me.Label49.Name = "Label49"
        Me.Label49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label49.Size = New System.Drawing.Size(78, 18)
        Me.Label49.TabIndex = 303
        Me.Label49.Tag = "<LS:1456#>"
        Me.Label49.Text = "Spec. symbol :"
        'CboKonstSymbol
        Me.CboKonstSymbol.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboKonstSymbol.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoftExtended
        Me.CboKonstSymbol.Location = New System.Drawing.Point(124, 120)
        Me.CboKonstSymbol.Name = "CboKonstSymbol"
        Me.CboKonstSymbol.Size = New System.Drawing.Size(56, 19)
        Me.CboKonstSymbol.TabIndex = 302
        'CboVyrizuje
        Me.CboVyrizuje.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboVyrizuje.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboVyrizuje.Location = New System.Drawing.Point(124, 160)
        Me.CboVyrizuje.Name = "CboVyrizuje"
        Me.CboVyrizuje.Size = New System.Drawing.Size(310, 19)
        Me.CboVyrizuje.TabIndex = 292
        'Label1
        Appearance34.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance34
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(4, 120)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(118, 18)
        Me.Label1.TabIndex = 290
        Me.Label1.Tag = "<LS:1449#>"
        Me.Label1.Text = "Konstantní symbol :"
        'LblInterniCislo
        Appearance48.ForeColor = System.Drawing.Color.Black
        Appearance48.TextHAlignAsString = "Left"
        Me.LblInterniCislo.Appearance = Appearance48
        Me.LblInterniCislo.AutoTranslate = True
        Me.LblInterniCislo.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblInterniCislo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblInterniCislo.ForeColor = System.Drawing.Color.Crimson
        Me.LblInterniCislo.Location = New System.Drawing.Point(124, 6)
        Me.LblInterniCislo.Name = "LblInterniCislo"
        Me.LblInterniCislo.Size = New System.Drawing.Size(310, 24)
        Me.LblInterniCislo.TabIndex = 12
        Me.LblInterniCislo.Text = "---"
        'UltraTabPageControl5
        Me.UltraTabPageControl5.Controls.Add(Me.TxtPoznamka)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(440, 204)
        'TxtPoznamka
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.TxtPoznamka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPoznamka.Location = New System.Drawing.Point(0, 0)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(440, 204)
        Me.TxtPoznamka.TabIndex = 4
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'UltraTabPageControl9
        Me.UltraTabPageControl9.Controls.Add(Me.FilesView1)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(440, 204)
        'FilesView1
        Me.FilesView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FilesView1.IDDokument = -1
        Me.FilesView1.IDTypDokumentu = CType(-1, Core.IO.Files.Enums.AttachDocType)
        Me.FilesView1.Location = New System.Drawing.Point(0, 0)
        Me.FilesView1.Name = "FilesView1"
        Me.FilesView1.Size = New System.Drawing.Size(440, 204)
        Me.FilesView1.TabIndex = 1
        'UltraTabPageControl12
        Me.UltraTabPageControl12.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl12.Controls.Add(Me.GB_RozpisDPH)
        Me.UltraTabPageControl12.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl12.Name = "UltraTabPageControl12"
        Me.UltraTabPageControl12.Padding = New System.Windows.Forms.Padding(5)
        Me.UltraTabPageControl12.Size = New System.Drawing.Size(902, 256)
        'UltraGroupBox1
        Appearance87.BackColor = System.Drawing.Color.White
        Appearance87.BackColor2 = System.Drawing.Color.White
        Appearance87.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.UltraGroupBox1.Appearance = Appearance87
        Me.UltraGroupBox1.AutoTranslate = True
        Appearance88.BackColor = System.Drawing.Color.White
        Appearance88.BackColor2 = System.Drawing.Color.White
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance88
        Me.UltraGroupBox1.ContentPadding.Top = 3
        Me.UltraGroupBox1.Controls.Add(Me.CtlLevelLock1)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel25)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraGroupBox1.Location = New System.Drawing.Point(5, 5)
        Me.UltraGroupBox1.MaximumSize = New System.Drawing.Size(459, 180)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(459, 180)
        Me.UltraGroupBox1.TabIndex = 407
        'CtlLevelLock1
        Me.CtlLevelLock1.BackColor = System.Drawing.Color.White
        Me.CtlLevelLock1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlLevelLock1.Level1Text = "1. Obecné informace :"
        Me.CtlLevelLock1.Level2Text = "2. Navedení položek :"
        Me.CtlLevelLock1.Level3Text = "3. Přejímací protokol :"
        Me.CtlLevelLock1.Level4Text = "3. Formální správnost :"
        Me.CtlLevelLock1.Level5Text = "5. Příjem na sklad :"
        Me.CtlLevelLock1.Level6Text = "4. Schválení úhrady :"
        Me.CtlLevelLock1.Level7Text = "7. Schválení úhrady :"
        Me.CtlLevelLock1.Level8Text = "8. Schválení úhrady :"
        Me.CtlLevelLock1.Location = New System.Drawing.Point(3, 26)
        Me.CtlLevelLock1.Name = "CtlLevelLock1"
        Me.CtlLevelLock1.Size = New System.Drawing.Size(453, 151)
        Me.CtlLevelLock1.TabIndex = 413
        Me.CtlLevelLock1.ViewLevel1 = True
        Me.CtlLevelLock1.ViewLevel2 = True
        Me.CtlLevelLock1.ViewLevel3 = False
        Me.CtlLevelLock1.ViewLevel4 = True
        Me.CtlLevelLock1.ViewLevel5 = False
        Me.CtlLevelLock1.ViewLevel6 = True
        Me.CtlLevelLock1.ViewLevel7 = False
        Me.CtlLevelLock1.ViewLevel8 = False
        'UltraLabel25
        Appearance90.BackColor = System.Drawing.Color.Transparent
        Appearance90.FontData.BoldAsString = "True"
        Appearance90.FontData.Name = "Tahoma"
        Appearance90.TextHAlignAsString = "Left"
        Me.UltraLabel25.Appearance = Appearance90
        Me.UltraLabel25.AutoTranslate = True
        Me.UltraLabel25.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel25.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel25.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel25.Location = New System.Drawing.Point(3, 6)
        Me.UltraLabel25.Name = "UltraLabel25"
        Me.UltraLabel25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel25.Size = New System.Drawing.Size(453, 20)
        Me.UltraLabel25.TabIndex = 254
        Me.UltraLabel25.Tag = "<LS:1457#>"
        Me.UltraLabel25.Text = "Zpracování dokladu :"
        'GB_RozpisDPH
        Me.GB_RozpisDPH.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GB_RozpisDPH.AutoTranslate = True
        Me.GB_RozpisDPH.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.GB_RozpisDPH.Controls.Add(Me.UltraTabPageControl7)
        Me.GB_RozpisDPH.Controls.Add(Me.UltraTabPageControl10)
        Me.GB_RozpisDPH.Controls.Add(Me.UltraTabPageControl6)
        Me.GB_RozpisDPH.Location = New System.Drawing.Point(470, 11)
        Me.GB_RozpisDPH.Name = "GB_RozpisDPH"
        Me.GB_RozpisDPH.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.GB_RozpisDPH.Size = New System.Drawing.Size(427, 237)
        Me.GB_RozpisDPH.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio
        Me.GB_RozpisDPH.TabIndex = 279
        UltraTab5.Key = "PR_TZ"
        UltraTab5.TabPage = Me.UltraTabPageControl7
        UltraTab5.Tag = "<LS:1441#>"
        UltraTab5.Text = "Předpis"
        UltraTab4.TabPage = Me.UltraTabPageControl10
        UltraTab4.Tag = "<LS:1442#>"
        UltraTab4.Text = "Rozpis DPH"
        UltraTab3.TabPage = Me.UltraTabPageControl6
        UltraTab3.Tag = "<LS:1443#>"
        UltraTab3.Text = "Daňové doklady"
        Me.GB_RozpisDPH.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab5, UltraTab4, UltraTab3})
        Me.GB_RozpisDPH.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        'UltraTabSharedControlsPage2
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(425, 216)
        'UltraTabPageControl13
        Me.UltraTabPageControl13.Controls.Add(Me.AX_Prijem_Polozky1)
        Me.UltraTabPageControl13.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl13.Name = "UltraTabPageControl13"
        Me.UltraTabPageControl13.Size = New System.Drawing.Size(902, 256)
        'AX_Prijem_Polozky1
        Me.AX_Prijem_Polozky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Prijem_Polozky1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Prijem_Polozky1.Name = "AX_Prijem_Polozky1"
        Me.AX_Prijem_Polozky1.Size = New System.Drawing.Size(902, 256)
        Me.AX_Prijem_Polozky1.TabIndex = 0
        'UltraTabPageControl2
        Me.UltraTabPageControl2.Controls.Add(Me.AX_CRM1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(902, 256)
        'AX_CRM1
        Me.AX_CRM1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_CRM1.IDPartner = -1
        Me.AX_CRM1.Location = New System.Drawing.Point(0, 0)
        Me.AX_CRM1.Name = "AX_CRM1"
        Me.AX_CRM1.Size = New System.Drawing.Size(902, 256)
        Me.AX_CRM1.TabIndex = 0
        'UltraTabPageControl3
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(440, 193)
        'BtnUhrady
        Me.BtnUhrady.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnUhrady.AutoTranslate = True
        Me.BtnUhrady.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnUhrady.Location = New System.Drawing.Point(685, 548)
        Me.BtnUhrady.Name = "BtnUhrady"
        Me.BtnUhrady.ShowOutline = False
        Me.BtnUhrady.Size = New System.Drawing.Size(72, 25)
        Me.BtnUhrady.TabIndex = 350
        Me.BtnUhrady.Tag = "<LS:1469#>"
        Me.BtnUhrady.Text = "Úhrady"
        'BtnStorno
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(843, 548)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 5
        Me.BtnStorno.Tag = "<LS:1471#>"
        Me.BtnStorno.Text = "Storno"
        'TbcDodavatel
        Me.TbcDodavatel.AutoTranslate = True
        Me.TbcDodavatel.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TbcDodavatel.Controls.Add(Me.UltraTabPageControl4)
        Me.TbcDodavatel.Location = New System.Drawing.Point(6, 10)
        Me.TbcDodavatel.Name = "TbcDodavatel"
        Me.TbcDodavatel.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TbcDodavatel.Size = New System.Drawing.Size(460, 223)
        Me.TbcDodavatel.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.TbcDodavatel.TabIndex = 304
        UltraTab8.TabPage = Me.UltraTabPageControl4
        UltraTab8.Tag = "<LS:1434#>"
        UltraTab8.Text = "Dodavatel"
        Me.TbcDodavatel.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab8})
        Me.TbcDodavatel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.TbcDodavatel.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        'UltraTabSharedControlsPage1
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(458, 202)
        'UltraTabControl1
        Me.UltraTabControl1.AutoTranslate = True
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage6)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl9)
        Me.UltraTabControl1.Location = New System.Drawing.Point(468, 8)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage6
        Me.UltraTabControl1.Size = New System.Drawing.Size(442, 225)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.UltraTabControl1.TabIndex = 305
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Tag = "<LS:1435#>"
        UltraTab2.Text = "Zálohová faktura"
        UltraTab1.Key = "POZ"
        UltraTab1.TabPage = Me.UltraTabPageControl5
        UltraTab1.Tag = "<LS:1436#>"
        UltraTab1.Text = "Poznámka"
        UltraTab6.TabPage = Me.UltraTabPageControl9
        UltraTab6.Tag = "<LS:1437#>"
        UltraTab6.Text = "Dokumenty"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2, UltraTab1, UltraTab6})
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        'UltraTabSharedControlsPage6
        Me.UltraTabSharedControlsPage6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage6.Name = "UltraTabSharedControlsPage6"
        Me.UltraTabSharedControlsPage6.Size = New System.Drawing.Size(440, 204)
        'TbcMain
        Me.TbcMain.AutoTranslate = True
        Me.TbcMain.Controls.Add(Me.UltraTabSharedControlsPage5)
        Me.TbcMain.Controls.Add(Me.UltraTabPageControl12)
        Me.TbcMain.Controls.Add(Me.UltraTabPageControl13)
        Me.TbcMain.Controls.Add(Me.UltraTabPageControl2)
        Me.TbcMain.Location = New System.Drawing.Point(6, 239)
        Me.TbcMain.Name = "TbcMain"
        Me.TbcMain.SharedControlsPage = Me.UltraTabSharedControlsPage5
        Me.TbcMain.Size = New System.Drawing.Size(904, 277)
        Me.TbcMain.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.TbcMain.TabIndex = 303
        UltraTab7.TabPage = Me.UltraTabPageControl12
        UltraTab7.Tag = "<LS:1438#>"
        UltraTab7.Text = "Předpis"
        UltraTab9.TabPage = Me.UltraTabPageControl13
        UltraTab9.Tag = "<LS:1439#>"
        UltraTab9.Text = "Položky dokladu"
        UltraTab10.TabPage = Me.UltraTabPageControl2
        UltraTab10.Tag = "<LS:1440#>"
        UltraTab10.Text = "CRM"
        Me.TbcMain.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab7, UltraTab9, UltraTab10})
        Me.TbcMain.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.TbcMain.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        'UltraTabSharedControlsPage5
        Me.UltraTabSharedControlsPage5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage5.Name = "UltraTabSharedControlsPage5"
        Me.UltraTabSharedControlsPage5.Size = New System.Drawing.Size(902, 256)
        'BtnDenikDokladu
        Me.BtnDenikDokladu.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnDenikDokladu.AutoTranslate = True
        Me.BtnDenikDokladu.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnDenikDokladu.Location = New System.Drawing.Point(609, 548)
        Me.BtnDenikDokladu.Name = "BtnDenikDokladu"
        Me.BtnDenikDokladu.ShowOutline = False
        Me.BtnDenikDokladu.Size = New System.Drawing.Size(72, 25)
        Me.BtnDenikDokladu.TabIndex = 352
        Me.BtnDenikDokladu.Tag = "<LS:1468#>"
        Me.BtnDenikDokladu.Text = "Účtování"
        'BtnOK
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance91.Image = My.Resources.Resources.Save
        Appearance91.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance91
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(763, 548)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 4
        Me.BtnOK.Tag = "<LS:1470#>"
        Me.BtnOK.Text = "Uložit"
        'Doklad_Zaloha_Fill_Panel
        Me.Doklad_Zaloha_Fill_Panel.Controls.Add(Me.TbcDodavatel)
        Me.Doklad_Zaloha_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.Doklad_Zaloha_Fill_Panel.Controls.Add(Me.TbcMain)
        Me.Doklad_Zaloha_Fill_Panel.Controls.Add(Me.BtnDenikDokladu)
        Me.Doklad_Zaloha_Fill_Panel.Controls.Add(Me.BtnUhrady)
        Me.Doklad_Zaloha_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Doklad_Zaloha_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Doklad_Zaloha_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Doklad_Zaloha_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Doklad_Zaloha_Fill_Panel.Location = New System.Drawing.Point(0, 82)
        Me.Doklad_Zaloha_Fill_Panel.Name = "Doklad_Zaloha_Fill_Panel"
        Me.Doklad_Zaloha_Fill_Panel.Size = New System.Drawing.Size(927, 583)
        Me.InboxControlStyler1.SetStyleSettings(Me.Doklad_Zaloha_Fill_Panel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Doklad_Zaloha_Fill_Panel.TabIndex = 0
        'InfoLabel1
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.atInfo
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(927, 22)
        Me.InfoLabel1.TabIndex = 311
        Me.InfoLabel1.UnlockButton = False
        Me.InfoLabel1.Visible = False
        'AxCaption1
        Me.AxCaption1.BackColor = System.Drawing.Color.White
        Me.AxCaption1.Caption = "Přijatý doklad - ZÁLOHOVÁ FAKTURA"
        Me.AxCaption1.Description = "Přijatá zálohová faktura.  INFO : Podpisem kroku zároveň podepíšete všechny předc" & _
            "hozí nepodepsané kroky."
        Me.AxCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxCaption1.Image = My.Resources.Resources.FakturaPrijata_48
        Me.AxCaption1.Location = New System.Drawing.Point(0, 22)
        Me.AxCaption1.Name = "AxCaption1"
        Me.AxCaption1.Size = New System.Drawing.Size(927, 60)
        Me.AxCaption1.TabIndex = 354
        'Doklad_Zaloha
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoTranslate = False
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(927, 665)
        Me.Controls.Add(Me.Doklad_Zaloha_Fill_Panel)
        Me.Controls.Add(Me.AxCaption1)
        Me.Controls.Add(Me.InfoLabel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(935, 692)
        Me.Name = "Doklad_Zaloha"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Tag = "<LS:145#>"
        Me.Text = "Přijatá zálohová faktura"
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl7.PerformLayout()
        CType(Me.nm_BezDPH_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_DPH_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_sDPH_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Zaokrouhleni_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Celkem_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_DPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_BezDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Celkem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Zaokrouhleni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_sDPH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl10.ResumeLayout(False)
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.CboTypZalohy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Rok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboFormaUhrady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Splatnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Vystaveni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCisloDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtVarSymbol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSpecSymbol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboKonstSymbol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboVyrizuje, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.UltraTabPageControl12.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.GB_RozpisDPH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_RozpisDPH.ResumeLayout(False)
        Me.UltraTabPageControl13.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.TbcDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbcDodavatel.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.TbcMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbcMain.ResumeLayout(False)
        Me.Doklad_Zaloha_Fill_Panel.ResumeLayout(False)
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
