Partial Class FrmMajetek
    Inherits Ixleza.Controls.NForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim DateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMajetek))
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab16 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab17 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab26 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab27 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab30 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab20 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab21 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab22 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab28 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab29 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.nm_CenaPorizovací = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.mn_CenaZustatek = New Ixleza.Controls.ITextEditor()
        Me.nm_CenaVstupni = New Ixleza.Controls.ITextEditor()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.ChkVyrazeno = New Ixleza.Controls.IStandardCheckBox()
        Me.DT_Vyrazeni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.DT_Porizeni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.DT_Pouziti = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.ChkPouzito = New Ixleza.Controls.IStandardCheckBox()
        Me.OdpisUcetni1 = New IxleZa.Majetek.OdpisUcetni()
        Me.OdpisyDanove1 = New IxleZa.Majetek.OdpisyDanove()
        Me.UltraTabPageControl16 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.AX_Dodavatel = New Ixleza.Partneri.ctlPartner()
        Me.UltraTabPageControl17 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.AX_Vyrobce = New Ixleza.Partneri.ctlPartner()
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Majetek_Pohyby1 = New IxleZa.Majetek.Majetek_Pohyby()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label14 = New Ixleza.Controls.ILabel()
        Me.txtJineCislo = New Ixleza.Controls.ITextEditor()
        Me.Label8 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.CboPovaha = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboKategorie = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.TxtPopis = New Ixleza.Controls.ITextEditor()
        Me.BtnCisKategorie = New Ixleza.Controls.IStandardButton()
        Me.Label12 = New Ixleza.Controls.ILabel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.btnCisNazvoslovi = New Ixleza.Controls.IStandardButton()
        Me.CboStredisko = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboTyp = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.TxtInventCislo = New Ixleza.Controls.ITextEditor()
        Me.cboNazvoslovi = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboUmisteni = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label15 = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.BtnCisUmisteni = New Ixleza.Controls.IStandardButton()
        Me.CboDruh = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.Label13 = New Ixleza.Controls.ILabel()
        Me.TxtVyrobniCislo = New Ixleza.Controls.ITextEditor()
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.NavrhnoutOdpisy = New Ixleza.Controls.IStandardButton()
        Me.Label16 = New Ixleza.Controls.ILabel()
        Me.BtnCisSkupina = New Ixleza.Controls.IStandardButton()
        Me.AX_Predkontace_Majetek = New Core.NETCore.Accounting.GUI.AX_Predkontace()
        Me.Label11 = New Ixleza.Controls.ILabel()
        Me.AX_Predkontace_Opravky = New Core.NETCore.Accounting.GUI.AX_Predkontace()
        Me.OptOdpisZrychleny = New Ixleza.Controls.IStandardOption()
        Me.AX_Predkontace_Odpis = New Core.NETCore.Accounting.GUI.AX_Predkontace()
        Me.cboOdpisovaSkupina = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.nm_MesicniOdpis = New Ixleza.Controls.INumericEditor()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.Label17 = New Ixleza.Controls.ILabel()
        Me.Label10 = New Ixleza.Controls.ILabel()
        Me.nm_PocetMesicu = New Ixleza.Controls.INumericEditor()
        Me.Label18 = New Ixleza.Controls.ILabel()
        Me.OptOdpisRovnomerny = New Ixleza.Controls.IStandardOption()
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Majetek_Prislusenstvi1 = New IxleZa.Majetek.Majetek_Prislusenstvi()
        Me.UltraTabPageControl24 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Majetek_Prideleni1 = New IxleZa.Majetek.Majetek_Prideleni()
        Me.UltraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Files_Attached1 = New Core.FilesView()
        Me.UltraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabControl5 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage6 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Majetek_HM_Fill_Panel = New System.Windows.Forms.Panel()
        Me.tbMain = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage7 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.ITabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage8 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_CenaPorizovací, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mn_CenaZustatek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_CenaVstupni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkVyrazeno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Vyrazeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Porizeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Pouziti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkPouzito, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl16.SuspendLayout()
        Me.UltraTabPageControl17.SuspendLayout()
        Me.UltraTabPageControl9.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.txtJineCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboPovaha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboKategorie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtInventCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNazvoslovi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboUmisteni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDruh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtVyrobniCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl11.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.cboOdpisovaSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_MesicniOdpis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_PocetMesicu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl10.SuspendLayout()
        Me.UltraTabPageControl24.SuspendLayout()
        Me.UltraTabPageControl13.SuspendLayout()
        Me.UltraTabPageControl12.SuspendLayout()
        CType(Me.UltraTabControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl5.SuspendLayout()
        Me.Majetek_HM_Fill_Panel.SuspendLayout()
        CType(Me.tbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbMain.SuspendLayout()
        CType(Me.ITabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ITabControl1.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(145, 199)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(439, 41)
        Me.TxtPoznamka.TabIndex = 114
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_CenaPorizovací
        '
        Me.nm_CenaPorizovací.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nm_CenaPorizovací.AutoTranslate = True
        Me.nm_CenaPorizovací.Location = New System.Drawing.Point(855, 91)
        Me.nm_CenaPorizovací.Name = "nm_CenaPorizovací"
        Me.nm_CenaPorizovací.ReadOnly = True
        Me.nm_CenaPorizovací.Size = New System.Drawing.Size(86, 21)
        Me.nm_CenaPorizovací.TabIndex = 133
        Me.nm_CenaPorizovací.Text = "00,00"
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance13
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Location = New System.Drawing.Point(721, 94)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(132, 18)
        Me.UltraLabel4.TabIndex = 132
        Me.UltraLabel4.Tag = "<LS:89#>"
        Me.UltraLabel4.Text = "Pořizovací cena :"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance26
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Location = New System.Drawing.Point(722, 140)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(132, 18)
        Me.UltraLabel1.TabIndex = 131
        Me.UltraLabel1.Tag = "<LS:91#>"
        Me.UltraLabel1.Text = "Zůstatková cena :"
        '
        'mn_CenaZustatek
        '
        Me.mn_CenaZustatek.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mn_CenaZustatek.AutoTranslate = True
        Me.mn_CenaZustatek.Location = New System.Drawing.Point(855, 139)
        Me.mn_CenaZustatek.Name = "mn_CenaZustatek"
        Me.mn_CenaZustatek.ReadOnly = True
        Me.mn_CenaZustatek.Size = New System.Drawing.Size(86, 21)
        Me.mn_CenaZustatek.TabIndex = 130
        Me.mn_CenaZustatek.Text = "00,00"
        '
        'nm_CenaVstupni
        '
        Me.nm_CenaVstupni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nm_CenaVstupni.AutoTranslate = True
        Me.nm_CenaVstupni.Location = New System.Drawing.Point(855, 115)
        Me.nm_CenaVstupni.Name = "nm_CenaVstupni"
        Me.nm_CenaVstupni.ReadOnly = True
        Me.nm_CenaVstupni.Size = New System.Drawing.Size(86, 21)
        Me.nm_CenaVstupni.TabIndex = 129
        Me.nm_CenaVstupni.Text = "00,00"
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance27.TextHAlignAsString = "Right"
        Appearance27.TextVAlignAsString = "Middle"
        Me.Label6.Appearance = Appearance27
        Me.Label6.AutoTranslate = True
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(721, 115)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(132, 18)
        Me.Label6.TabIndex = 5
        Me.Label6.Tag = "<LS:90#>"
        Me.Label6.Text = "Vstupní cena :"
        '
        'ChkVyrazeno
        '
        Me.ChkVyrazeno.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance28.TextHAlignAsString = "Right"
        Appearance28.TextVAlignAsString = "Middle"
        Me.ChkVyrazeno.Appearance = Appearance28
        Me.ChkVyrazeno.AutoTranslate = True
        Me.ChkVyrazeno.BackColor = System.Drawing.Color.Transparent
        Me.ChkVyrazeno.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkVyrazeno.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkVyrazeno.Location = New System.Drawing.Point(722, 208)
        Me.ChkVyrazeno.Name = "ChkVyrazeno"
        Me.ChkVyrazeno.Size = New System.Drawing.Size(132, 20)
        Me.ChkVyrazeno.TabIndex = 7
        Me.ChkVyrazeno.Tag = "<LS:94#>"
        Me.ChkVyrazeno.Text = "Datum vyřazení :"
        '
        'DT_Vyrazeni
        '
        Me.DT_Vyrazeni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DT_Vyrazeni.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.DT_Vyrazeni.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.DT_Vyrazeni.DateButtons.Add(DateButton1)
        Me.DT_Vyrazeni.Location = New System.Drawing.Point(856, 208)
        Me.DT_Vyrazeni.Name = "DT_Vyrazeni"
        Me.DT_Vyrazeni.NonAutoSizeHeight = 23
        Me.DT_Vyrazeni.Size = New System.Drawing.Size(86, 21)
        Me.DT_Vyrazeni.TabIndex = 112
        Me.DT_Vyrazeni.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance29.TextHAlignAsString = "Right"
        Appearance29.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = Appearance29
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(722, 164)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 20)
        Me.Label4.TabIndex = 3
        Me.Label4.Tag = "<LS:92#>"
        Me.Label4.Text = "Datum pořízení :"
        '
        'DT_Porizeni
        '
        Me.DT_Porizeni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DT_Porizeni.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.DT_Porizeni.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.DT_Porizeni.DateButtons.Add(DateButton2)
        Me.DT_Porizeni.Location = New System.Drawing.Point(856, 164)
        Me.DT_Porizeni.Name = "DT_Porizeni"
        Me.DT_Porizeni.NonAutoSizeHeight = 23
        Me.DT_Porizeni.Size = New System.Drawing.Size(86, 21)
        Me.DT_Porizeni.TabIndex = 110
        Me.DT_Porizeni.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'DT_Pouziti
        '
        Me.DT_Pouziti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DT_Pouziti.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.DT_Pouziti.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.DT_Pouziti.DateButtons.Add(DateButton3)
        Me.DT_Pouziti.Location = New System.Drawing.Point(856, 186)
        Me.DT_Pouziti.Name = "DT_Pouziti"
        Me.DT_Pouziti.NonAutoSizeHeight = 23
        Me.DT_Pouziti.Size = New System.Drawing.Size(86, 21)
        Me.DT_Pouziti.TabIndex = 111
        Me.DT_Pouziti.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'ChkPouzito
        '
        Me.ChkPouzito.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance92.TextHAlignAsString = "Right"
        Appearance92.TextVAlignAsString = "Middle"
        Me.ChkPouzito.Appearance = Appearance92
        Me.ChkPouzito.AutoTranslate = True
        Me.ChkPouzito.BackColor = System.Drawing.Color.Transparent
        Me.ChkPouzito.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkPouzito.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkPouzito.Location = New System.Drawing.Point(722, 186)
        Me.ChkPouzito.Name = "ChkPouzito"
        Me.ChkPouzito.Size = New System.Drawing.Size(132, 20)
        Me.ChkPouzito.TabIndex = 113
        Me.ChkPouzito.Tag = "<LS:93#>"
        Me.ChkPouzito.Text = "Používá se od :"
        '
        'OdpisUcetni1
        '
        Me.OdpisUcetni1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OdpisUcetni1.Location = New System.Drawing.Point(0, 0)
        Me.OdpisUcetni1.Name = "OdpisUcetni1"
        Me.OdpisUcetni1.Size = New System.Drawing.Size(982, 481)
        Me.OdpisUcetni1.TabIndex = 0
        '
        'OdpisyDanove1
        '
        Me.OdpisyDanove1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OdpisyDanove1.Location = New System.Drawing.Point(0, 0)
        Me.OdpisyDanove1.Name = "OdpisyDanove1"
        Me.OdpisyDanove1.Size = New System.Drawing.Size(982, 481)
        Me.OdpisyDanove1.TabIndex = 0
        '
        'UltraTabPageControl16
        '
        Me.UltraTabPageControl16.Controls.Add(Me.AX_Dodavatel)
        Me.UltraTabPageControl16.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl16.Name = "UltraTabPageControl16"
        Me.UltraTabPageControl16.Size = New System.Drawing.Size(400, 103)
        '
        'AX_Dodavatel
        '
        Me.AX_Dodavatel.BackColor = System.Drawing.SystemColors.Control
        Me.AX_Dodavatel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Dodavatel.HledanyText = ""
        Me.AX_Dodavatel.IDKontakt = -1
        Me.AX_Dodavatel.Location = New System.Drawing.Point(0, 0)
        Me.AX_Dodavatel.Name = "AX_Dodavatel"
        Me.AX_Dodavatel.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.AX_Dodavatel.Popisek_NazevFirmy = "Název :"
        Me.AX_Dodavatel.Size = New System.Drawing.Size(400, 103)
        Me.AX_Dodavatel.TabIndex = 1
        Me.AX_Dodavatel.ToolsVisible = True
        Me.AX_Dodavatel.ViewAddButton = True
        Me.AX_Dodavatel.ViewAdresa = True
        Me.AX_Dodavatel.ViewBankUcty = False
        Me.AX_Dodavatel.ViewClearButton = True
        Me.AX_Dodavatel.ViewDopravy = False
        Me.AX_Dodavatel.ViewFormyUhrady = False
        Me.AX_Dodavatel.ViewHledani = True
        Me.AX_Dodavatel.ViewIcoDic = True
        Me.AX_Dodavatel.ViewLokace = False
        Me.AX_Dodavatel.ViewMena = False
        Me.AX_Dodavatel.ViewMesto = True
        Me.AX_Dodavatel.ViewNazev = True
        Me.AX_Dodavatel.ViewPrijemce = False
        Me.AX_Dodavatel.ViewProvozovny = False
        Me.AX_Dodavatel.ViewStat = False
        Me.AX_Dodavatel.ViewVystrahy = False
        Me.AX_Dodavatel.ViewZkratka = False
        '
        'UltraTabPageControl17
        '
        Me.UltraTabPageControl17.Controls.Add(Me.AX_Vyrobce)
        Me.UltraTabPageControl17.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl17.Name = "UltraTabPageControl17"
        Me.UltraTabPageControl17.Size = New System.Drawing.Size(400, 103)
        '
        'AX_Vyrobce
        '
        Me.AX_Vyrobce.BackColor = System.Drawing.SystemColors.Control
        Me.AX_Vyrobce.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Vyrobce.HledanyText = ""
        Me.AX_Vyrobce.IDKontakt = -1
        Me.AX_Vyrobce.Location = New System.Drawing.Point(0, 0)
        Me.AX_Vyrobce.Name = "AX_Vyrobce"
        Me.AX_Vyrobce.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.AX_Vyrobce.Popisek_NazevFirmy = "Název :"
        Me.AX_Vyrobce.Size = New System.Drawing.Size(400, 103)
        Me.AX_Vyrobce.TabIndex = 1
        Me.AX_Vyrobce.ToolsVisible = True
        Me.AX_Vyrobce.ViewAddButton = True
        Me.AX_Vyrobce.ViewAdresa = True
        Me.AX_Vyrobce.ViewBankUcty = False
        Me.AX_Vyrobce.ViewClearButton = True
        Me.AX_Vyrobce.ViewDopravy = False
        Me.AX_Vyrobce.ViewFormyUhrady = False
        Me.AX_Vyrobce.ViewHledani = True
        Me.AX_Vyrobce.ViewIcoDic = True
        Me.AX_Vyrobce.ViewLokace = False
        Me.AX_Vyrobce.ViewMena = False
        Me.AX_Vyrobce.ViewMesto = True
        Me.AX_Vyrobce.ViewNazev = True
        Me.AX_Vyrobce.ViewPrijemce = False
        Me.AX_Vyrobce.ViewProvozovny = False
        Me.AX_Vyrobce.ViewStat = False
        Me.AX_Vyrobce.ViewVystrahy = False
        Me.AX_Vyrobce.ViewZkratka = False
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.Majetek_Pohyby1)
        Me.UltraTabPageControl9.Controls.Add(Me.Panel6)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(994, 641)
        '
        'Majetek_Pohyby1
        '
        Me.Majetek_Pohyby1.AutoSize = True
        Me.Majetek_Pohyby1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Majetek_Pohyby1.Location = New System.Drawing.Point(0, 259)
        Me.Majetek_Pohyby1.Name = "Majetek_Pohyby1"
        Me.Majetek_Pohyby1.Size = New System.Drawing.Size(994, 382)
        Me.Majetek_Pohyby1.TabIndex = 132
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.ILabel1)
        Me.Panel6.Controls.Add(Me.nm_CenaPorizovací)
        Me.Panel6.Controls.Add(Me.UltraLabel4)
        Me.Panel6.Controls.Add(Me.TxtPoznamka)
        Me.Panel6.Controls.Add(Me.UltraLabel1)
        Me.Panel6.Controls.Add(Me.Label14)
        Me.Panel6.Controls.Add(Me.mn_CenaZustatek)
        Me.Panel6.Controls.Add(Me.txtJineCislo)
        Me.Panel6.Controls.Add(Me.nm_CenaVstupni)
        Me.Panel6.Controls.Add(Me.Label8)
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Controls.Add(Me.Label3)
        Me.Panel6.Controls.Add(Me.ChkVyrazeno)
        Me.Panel6.Controls.Add(Me.DT_Vyrazeni)
        Me.Panel6.Controls.Add(Me.Label7)
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Controls.Add(Me.CboPovaha)
        Me.Panel6.Controls.Add(Me.DT_Porizeni)
        Me.Panel6.Controls.Add(Me.CboKategorie)
        Me.Panel6.Controls.Add(Me.DT_Pouziti)
        Me.Panel6.Controls.Add(Me.UltraLabel3)
        Me.Panel6.Controls.Add(Me.ChkPouzito)
        Me.Panel6.Controls.Add(Me.TxtPopis)
        Me.Panel6.Controls.Add(Me.BtnCisKategorie)
        Me.Panel6.Controls.Add(Me.Label12)
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Controls.Add(Me.btnCisNazvoslovi)
        Me.Panel6.Controls.Add(Me.CboStredisko)
        Me.Panel6.Controls.Add(Me.CboTyp)
        Me.Panel6.Controls.Add(Me.TxtInventCislo)
        Me.Panel6.Controls.Add(Me.cboNazvoslovi)
        Me.Panel6.Controls.Add(Me.CboUmisteni)
        Me.Panel6.Controls.Add(Me.Label15)
        Me.Panel6.Controls.Add(Me.UltraLabel2)
        Me.Panel6.Controls.Add(Me.BtnCisUmisteni)
        Me.Panel6.Controls.Add(Me.CboDruh)
        Me.Panel6.Controls.Add(Me.Label1)
        Me.Panel6.Controls.Add(Me.Label13)
        Me.Panel6.Controls.Add(Me.TxtVyrobniCislo)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(994, 259)
        Me.Panel6.TabIndex = 139
        '
        'Label14
        '
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextVAlignAsString = "Middle"
        Me.Label14.Appearance = Appearance8
        Me.Label14.AutoTranslate = True
        Me.Label14.Location = New System.Drawing.Point(414, 11)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(170, 16)
        Me.Label14.TabIndex = 123
        Me.Label14.Tag = "<LS:69#>"
        Me.Label14.Text = "Typ majetku :"
        '
        'txtJineCislo
        '
        Me.txtJineCislo.AutoTranslate = True
        Me.txtJineCislo.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.txtJineCislo.Location = New System.Drawing.Point(145, 72)
        Me.txtJineCislo.Name = "txtJineCislo"
        Me.txtJineCislo.Size = New System.Drawing.Size(263, 19)
        Me.txtJineCislo.TabIndex = 137
        '
        'Label8
        '
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.Label8.Appearance = Appearance9
        Me.Label8.AutoTranslate = True
        Me.Label8.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(27, 135)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(116, 20)
        Me.Label8.TabIndex = 8
        Me.Label8.Tag = "<LS:77#>"
        Me.Label8.Text = "Umístění :"
        '
        'Label3
        '
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance10
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(27, 156)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(116, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = "<LS:78#>"
        Me.Label3.Text = "Kategorie :"
        '
        'Label7
        '
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.Label7.Appearance = Appearance11
        Me.Label7.AutoTranslate = True
        Me.Label7.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(27, 114)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(116, 20)
        Me.Label7.TabIndex = 6
        Me.Label7.Tag = "<LS:76#>"
        Me.Label7.Text = "Středisko :"
        '
        'CboPovaha
        '
        Me.CboPovaha.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.CboPovaha.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboPovaha.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboPovaha.Location = New System.Drawing.Point(761, 29)
        Me.CboPovaha.Name = "CboPovaha"
        Me.CboPovaha.Size = New System.Drawing.Size(180, 19)
        Me.CboPovaha.TabIndex = 128
        '
        'CboKategorie
        '
        Me.CboKategorie.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.CboKategorie.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboKategorie.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboKategorie.Location = New System.Drawing.Point(145, 156)
        Me.CboKategorie.Name = "CboKategorie"
        Me.CboKategorie.Size = New System.Drawing.Size(240, 19)
        Me.CboKategorie.TabIndex = 3
        '
        'UltraLabel3
        '
        Appearance76.TextHAlignAsString = "Right"
        Appearance76.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance76
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Location = New System.Drawing.Point(27, 74)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(116, 18)
        Me.UltraLabel3.TabIndex = 138
        Me.UltraLabel3.Tag = "<LS:73#>"
        Me.UltraLabel3.Text = "Jiné číslo :"
        '
        'TxtPopis
        '
        Me.TxtPopis.AutoTranslate = True
        Me.TxtPopis.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtPopis.Location = New System.Drawing.Point(145, 51)
        Me.TxtPopis.Name = "TxtPopis"
        Me.TxtPopis.Size = New System.Drawing.Size(796, 19)
        Me.TxtPopis.TabIndex = 0
        '
        'BtnCisKategorie
        '
        Appearance1.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Me.BtnCisKategorie.Appearance = Appearance1
        Me.BtnCisKategorie.AutoTranslate = True
        Me.BtnCisKategorie.ForeColor = System.Drawing.Color.Black
        Me.BtnCisKategorie.Location = New System.Drawing.Point(387, 156)
        Me.BtnCisKategorie.Name = "BtnCisKategorie"
        Me.BtnCisKategorie.Size = New System.Drawing.Size(21, 19)
        Me.BtnCisKategorie.TabIndex = 108
        Me.BtnCisKategorie.TabStop = False
        '
        'Label12
        '
        Appearance41.TextHAlignAsString = "Left"
        Appearance41.TextVAlignAsString = "Middle"
        Me.Label12.Appearance = Appearance41
        Me.Label12.AutoTranslate = True
        Me.Label12.Location = New System.Drawing.Point(761, 11)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(180, 16)
        Me.Label12.TabIndex = 127
        Me.Label12.Tag = "<LS:71#>"
        Me.Label12.Text = "Povaha majetku :"
        '
        'Label2
        '
        Appearance77.TextHAlignAsString = "Right"
        Appearance77.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance77
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(27, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(116, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Tag = "<LS:74#>"
        Me.Label2.Text = "Název :"
        '
        'btnCisNazvoslovi
        '
        Appearance16.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        Me.btnCisNazvoslovi.Appearance = Appearance16
        Me.btnCisNazvoslovi.AutoTranslate = True
        Me.btnCisNazvoslovi.ForeColor = System.Drawing.Color.Black
        Me.btnCisNazvoslovi.Location = New System.Drawing.Point(387, 177)
        Me.btnCisNazvoslovi.Name = "btnCisNazvoslovi"
        Me.btnCisNazvoslovi.Size = New System.Drawing.Size(21, 19)
        Me.btnCisNazvoslovi.TabIndex = 136
        Me.btnCisNazvoslovi.TabStop = False
        '
        'CboStredisko
        '
        Me.CboStredisko.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.CboStredisko.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboStredisko.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboStredisko.Location = New System.Drawing.Point(145, 114)
        Me.CboStredisko.Name = "CboStredisko"
        Me.CboStredisko.Size = New System.Drawing.Size(264, 19)
        Me.CboStredisko.TabIndex = 1
        '
        'CboTyp
        '
        Me.CboTyp.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.CboTyp.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboTyp.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboTyp.Location = New System.Drawing.Point(414, 29)
        Me.CboTyp.Name = "CboTyp"
        Me.CboTyp.Size = New System.Drawing.Size(170, 19)
        Me.CboTyp.TabIndex = 124
        '
        'TxtInventCislo
        '
        Me.TxtInventCislo.AutoTranslate = True
        Me.TxtInventCislo.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtInventCislo.Location = New System.Drawing.Point(145, 29)
        Me.TxtInventCislo.Name = "TxtInventCislo"
        Me.TxtInventCislo.ReadOnly = True
        Me.TxtInventCislo.Size = New System.Drawing.Size(263, 19)
        Me.TxtInventCislo.TabIndex = 15
        '
        'cboNazvoslovi
        '
        Me.cboNazvoslovi.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.cboNazvoslovi.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.cboNazvoslovi.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboNazvoslovi.Location = New System.Drawing.Point(145, 177)
        Me.cboNazvoslovi.Name = "cboNazvoslovi"
        Me.cboNazvoslovi.Size = New System.Drawing.Size(240, 19)
        Me.cboNazvoslovi.TabIndex = 135
        '
        'CboUmisteni
        '
        Me.CboUmisteni.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.CboUmisteni.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboUmisteni.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboUmisteni.Location = New System.Drawing.Point(145, 135)
        Me.CboUmisteni.Name = "CboUmisteni"
        Me.CboUmisteni.Size = New System.Drawing.Size(240, 19)
        Me.CboUmisteni.TabIndex = 2
        '
        'Label15
        '
        Appearance31.TextHAlignAsString = "Left"
        Appearance31.TextVAlignAsString = "Middle"
        Me.Label15.Appearance = Appearance31
        Me.Label15.AutoTranslate = True
        Me.Label15.Location = New System.Drawing.Point(588, 11)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(170, 16)
        Me.Label15.TabIndex = 125
        Me.Label15.Tag = "<LS:70#>"
        Me.Label15.Text = "Druh majetku :"
        '
        'UltraLabel2
        '
        Appearance32.TextHAlignAsString = "Right"
        Appearance32.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance32
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Location = New System.Drawing.Point(27, 177)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(116, 20)
        Me.UltraLabel2.TabIndex = 134
        Me.UltraLabel2.Tag = "<LS:79#>"
        Me.UltraLabel2.Text = "Názvosloví :"
        '
        'BtnCisUmisteni
        '
        Appearance33.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        Me.BtnCisUmisteni.Appearance = Appearance33
        Me.BtnCisUmisteni.AutoTranslate = True
        Me.BtnCisUmisteni.ForeColor = System.Drawing.Color.Black
        Me.BtnCisUmisteni.Location = New System.Drawing.Point(387, 135)
        Me.BtnCisUmisteni.Name = "BtnCisUmisteni"
        Me.BtnCisUmisteni.Size = New System.Drawing.Size(21, 19)
        Me.BtnCisUmisteni.TabIndex = 119
        Me.BtnCisUmisteni.TabStop = False
        '
        'CboDruh
        '
        Me.CboDruh.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.CboDruh.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboDruh.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboDruh.Location = New System.Drawing.Point(588, 29)
        Me.CboDruh.Name = "CboDruh"
        Me.CboDruh.Size = New System.Drawing.Size(170, 19)
        Me.CboDruh.TabIndex = 126
        '
        'Label1
        '
        Appearance34.TextHAlignAsString = "Right"
        Appearance34.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance34
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(27, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<LS:72#>"
        Me.Label1.Text = "Inventární číslo :"
        '
        'Label13
        '
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.Label13.Appearance = Appearance12
        Me.Label13.AutoTranslate = True
        Me.Label13.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(27, 93)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(116, 18)
        Me.Label13.TabIndex = 125
        Me.Label13.Tag = "<LS:75#>"
        Me.Label13.Text = "Výrobní číslo :"
        '
        'TxtVyrobniCislo
        '
        Me.TxtVyrobniCislo.AutoTranslate = True
        Me.TxtVyrobniCislo.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtVyrobniCislo.Location = New System.Drawing.Point(145, 93)
        Me.TxtVyrobniCislo.Name = "TxtVyrobniCislo"
        Me.TxtVyrobniCislo.Size = New System.Drawing.Size(264, 19)
        Me.TxtVyrobniCislo.TabIndex = 4
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl11.Controls.Add(Me.MenuSplitterH1)
        Me.UltraTabPageControl11.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(994, 641)
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel3.Controls.Add(Me.ITabControl1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 115)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel3.Size = New System.Drawing.Size(994, 526)
        Me.Panel3.TabIndex = 1
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuSplitterH1.Location = New System.Drawing.Point(0, 113)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(994, 2)
        Me.MenuSplitterH1.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.NavrhnoutOdpisy)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.BtnCisSkupina)
        Me.Panel2.Controls.Add(Me.AX_Predkontace_Majetek)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.AX_Predkontace_Opravky)
        Me.Panel2.Controls.Add(Me.OptOdpisZrychleny)
        Me.Panel2.Controls.Add(Me.AX_Predkontace_Odpis)
        Me.Panel2.Controls.Add(Me.cboOdpisovaSkupina)
        Me.Panel2.Controls.Add(Me.nm_MesicniOdpis)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.nm_PocetMesicu)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.OptOdpisRovnomerny)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(994, 113)
        Me.Panel2.TabIndex = 0
        '
        'NavrhnoutOdpisy
        '
        Me.NavrhnoutOdpisy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.Image = My.Resources.Resources.Zastupce
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.NavrhnoutOdpisy.Appearance = Appearance2
        Me.NavrhnoutOdpisy.AutoTranslate = True
        Me.NavrhnoutOdpisy.Location = New System.Drawing.Point(797, 56)
        Me.NavrhnoutOdpisy.Name = "NavrhnoutOdpisy"
        Me.NavrhnoutOdpisy.ShowOutline = False
        Me.NavrhnoutOdpisy.Size = New System.Drawing.Size(165, 28)
        Me.NavrhnoutOdpisy.TabIndex = 140
        Me.NavrhnoutOdpisy.Tag = "<LS:88#>"
        Me.NavrhnoutOdpisy.Text = "Navrhnout daňové odpisy"
        '
        'Label16
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label16.Appearance = Appearance3
        Me.Label16.AutoTranslate = True
        Me.Label16.Location = New System.Drawing.Point(3, 12)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(126, 22)
        Me.Label16.TabIndex = 137
        Me.Label16.Tag = "<LS:80#>"
        Me.Label16.Text = "Účet majetku :"
        '
        'BtnCisSkupina
        '
        Appearance4.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        Me.BtnCisSkupina.Appearance = Appearance4
        Me.BtnCisSkupina.AutoTranslate = True
        Me.BtnCisSkupina.ForeColor = System.Drawing.Color.Black
        Me.BtnCisSkupina.Location = New System.Drawing.Point(716, 15)
        Me.BtnCisSkupina.Name = "BtnCisSkupina"
        Me.BtnCisSkupina.Size = New System.Drawing.Size(21, 19)
        Me.BtnCisSkupina.TabIndex = 106
        Me.BtnCisSkupina.TabStop = False
        '
        'AX_Predkontace_Majetek
        '
        Me.AX_Predkontace_Majetek.isReadOnly = False
        Me.AX_Predkontace_Majetek.Location = New System.Drawing.Point(131, 12)
        Me.AX_Predkontace_Majetek.Mode = Core.NETCore.Accounting.GUI.AX_Predkontace.ViewMode.Properties
        Me.AX_Predkontace_Majetek.Name = "AX_Predkontace_Majetek"
        Me.AX_Predkontace_Majetek.Size = New System.Drawing.Size(130, 22)
        Me.AX_Predkontace_Majetek.TabIndex = 134
        '
        'Label11
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label11.Appearance = Appearance5
        Me.Label11.AutoTranslate = True
        Me.Label11.Location = New System.Drawing.Point(492, 68)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(156, 16)
        Me.Label11.TabIndex = 113
        Me.Label11.Tag = "<LS:87#>"
        Me.Label11.Text = "Měsíční odpisy :"
        '
        'AX_Predkontace_Opravky
        '
        Me.AX_Predkontace_Opravky.isReadOnly = False
        Me.AX_Predkontace_Opravky.Location = New System.Drawing.Point(131, 36)
        Me.AX_Predkontace_Opravky.Mode = Core.NETCore.Accounting.GUI.AX_Predkontace.ViewMode.Properties
        Me.AX_Predkontace_Opravky.Name = "AX_Predkontace_Opravky"
        Me.AX_Predkontace_Opravky.Size = New System.Drawing.Size(130, 20)
        Me.AX_Predkontace_Opravky.TabIndex = 135
        '
        'OptOdpisZrychleny
        '
        Me.OptOdpisZrychleny.AutoTranslate = True
        Me.OptOdpisZrychleny.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OptOdpisZrychleny.Location = New System.Drawing.Point(338, 44)
        Me.OptOdpisZrychleny.Name = "OptOdpisZrychleny"
        Me.OptOdpisZrychleny.Size = New System.Drawing.Size(156, 18)
        Me.OptOdpisZrychleny.TabIndex = 11
        Me.OptOdpisZrychleny.Tag = "<LS:83#>"
        Me.OptOdpisZrychleny.Text = "Zrychlené odpisování"
        '
        'AX_Predkontace_Odpis
        '
        Me.AX_Predkontace_Odpis.isReadOnly = False
        Me.AX_Predkontace_Odpis.Location = New System.Drawing.Point(131, 58)
        Me.AX_Predkontace_Odpis.Mode = Core.NETCore.Accounting.GUI.AX_Predkontace.ViewMode.Properties
        Me.AX_Predkontace_Odpis.Name = "AX_Predkontace_Odpis"
        Me.AX_Predkontace_Odpis.Size = New System.Drawing.Size(130, 20)
        Me.AX_Predkontace_Odpis.TabIndex = 136
        '
        'cboOdpisovaSkupina
        '
        Me.cboOdpisovaSkupina.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.cboOdpisovaSkupina.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.cboOdpisovaSkupina.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboOdpisovaSkupina.Location = New System.Drawing.Point(542, 15)
        Me.cboOdpisovaSkupina.Name = "cboOdpisovaSkupina"
        Me.cboOdpisovaSkupina.Size = New System.Drawing.Size(168, 19)
        Me.cboOdpisovaSkupina.TabIndex = 105
        '
        'nm_MesicniOdpis
        '
        Me.nm_MesicniOdpis.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_MesicniOdpis.FormatString = "## ### ##0.00"
        Me.nm_MesicniOdpis.Location = New System.Drawing.Point(650, 66)
        Me.nm_MesicniOdpis.MaskInput = "nnnnnnnn.nn"
        Me.nm_MesicniOdpis.Name = "nm_MesicniOdpis"
        Me.nm_MesicniOdpis.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_MesicniOdpis.Size = New System.Drawing.Size(124, 19)
        Me.nm_MesicniOdpis.TabIndex = 111
        '
        'Label5
        '
        Appearance86.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance86
        Me.Label5.AutoTranslate = True
        Me.Label5.Location = New System.Drawing.Point(490, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(158, 16)
        Me.Label5.TabIndex = 112
        Me.Label5.Tag = "<LS:84#>"
        Me.Label5.Text = "Počet měsíců odepisování :"
        '
        'Label17
        '
        Appearance87.TextHAlignAsString = "Right"
        Me.Label17.Appearance = Appearance87
        Me.Label17.AutoTranslate = True
        Me.Label17.Location = New System.Drawing.Point(3, 36)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(126, 20)
        Me.Label17.TabIndex = 138
        Me.Label17.Tag = "<LS:82#>"
        Me.Label17.Text = "Účet oprávek :"
        '
        'Label10
        '
        Appearance88.TextHAlignAsString = "Right"
        Me.Label10.Appearance = Appearance88
        Me.Label10.AutoTranslate = True
        Me.Label10.Location = New System.Drawing.Point(422, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(114, 16)
        Me.Label10.TabIndex = 13
        Me.Label10.Tag = "<LS:81#>"
        Me.Label10.Text = "Odpisová skupina :"
        '
        'nm_PocetMesicu
        '
        Me.nm_PocetMesicu.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_PocetMesicu.FormatString = "##0"
        Me.nm_PocetMesicu.Location = New System.Drawing.Point(650, 42)
        Me.nm_PocetMesicu.MaskInput = "nnnnnnnn.nn"
        Me.nm_PocetMesicu.Name = "nm_PocetMesicu"
        Me.nm_PocetMesicu.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_PocetMesicu.Size = New System.Drawing.Size(123, 19)
        Me.nm_PocetMesicu.TabIndex = 110
        '
        'Label18
        '
        Appearance89.TextHAlignAsString = "Right"
        Me.Label18.Appearance = Appearance89
        Me.Label18.AutoTranslate = True
        Me.Label18.Location = New System.Drawing.Point(3, 58)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(126, 20)
        Me.Label18.TabIndex = 139
        Me.Label18.Tag = "<LS:85#>"
        Me.Label18.Text = "Účet odpisů :"
        '
        'OptOdpisRovnomerny
        '
        Me.OptOdpisRovnomerny.AutoTranslate = True
        Me.OptOdpisRovnomerny.Checked = True
        Me.OptOdpisRovnomerny.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OptOdpisRovnomerny.Location = New System.Drawing.Point(338, 64)
        Me.OptOdpisRovnomerny.Name = "OptOdpisRovnomerny"
        Me.OptOdpisRovnomerny.Size = New System.Drawing.Size(156, 20)
        Me.OptOdpisRovnomerny.TabIndex = 10
        Me.OptOdpisRovnomerny.TabStop = True
        Me.OptOdpisRovnomerny.Tag = "<LS:86#>"
        Me.OptOdpisRovnomerny.Text = "Rozvnoměrné odpisování"
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.Controls.Add(Me.Majetek_Prislusenstvi1)
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(994, 641)
        '
        'Majetek_Prislusenstvi1
        '
        Me.Majetek_Prislusenstvi1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Majetek_Prislusenstvi1.Location = New System.Drawing.Point(0, 0)
        Me.Majetek_Prislusenstvi1.Name = "Majetek_Prislusenstvi1"
        Me.Majetek_Prislusenstvi1.Size = New System.Drawing.Size(994, 641)
        Me.Majetek_Prislusenstvi1.TabIndex = 1
        '
        'UltraTabPageControl24
        '
        Me.UltraTabPageControl24.Controls.Add(Me.Majetek_Prideleni1)
        Me.UltraTabPageControl24.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl24.Name = "UltraTabPageControl24"
        Me.UltraTabPageControl24.Size = New System.Drawing.Size(994, 641)
        '
        'Majetek_Prideleni1
        '
        Me.Majetek_Prideleni1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Majetek_Prideleni1.Location = New System.Drawing.Point(0, 0)
        Me.Majetek_Prideleni1.Name = "Majetek_Prideleni1"
        Me.Majetek_Prideleni1.Size = New System.Drawing.Size(994, 641)
        Me.Majetek_Prideleni1.TabIndex = 1
        '
        'UltraTabPageControl13
        '
        Me.UltraTabPageControl13.Controls.Add(Me.Files_Attached1)
        Me.UltraTabPageControl13.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl13.Name = "UltraTabPageControl13"
        Me.UltraTabPageControl13.Size = New System.Drawing.Size(994, 641)
        '
        'Files_Attached1
        '
        Me.Files_Attached1.AllowDrop = True
        Me.Files_Attached1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Files_Attached1.IDDokument = -1
        Me.Files_Attached1.IDTypDokumentu = Core.IO.Files.Enums.AttachDocType.UNSPECIFIEDDOCTYPE
        Me.Files_Attached1.Location = New System.Drawing.Point(0, 0)
        Me.Files_Attached1.Name = "Files_Attached1"
        Me.Files_Attached1.Size = New System.Drawing.Size(994, 641)
        Me.Files_Attached1.TabIndex = 1
        '
        'UltraTabPageControl12
        '
        Me.UltraTabPageControl12.Controls.Add(Me.UltraTabControl5)
        Me.UltraTabPageControl12.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl12.Name = "UltraTabPageControl12"
        Me.UltraTabPageControl12.Size = New System.Drawing.Size(994, 641)
        '
        'UltraTabControl5
        '
        Me.UltraTabControl5.AutoTranslate = True
        Me.UltraTabControl5.Controls.Add(Me.UltraTabSharedControlsPage6)
        Me.UltraTabControl5.Controls.Add(Me.UltraTabPageControl16)
        Me.UltraTabControl5.Controls.Add(Me.UltraTabPageControl17)
        Me.UltraTabControl5.Location = New System.Drawing.Point(141, 34)
        Me.UltraTabControl5.Name = "UltraTabControl5"
        Me.UltraTabControl5.SharedControlsPage = Me.UltraTabSharedControlsPage6
        Me.UltraTabControl5.Size = New System.Drawing.Size(402, 124)
        Me.UltraTabControl5.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl5.TabIndex = 127
        UltraTab16.TabPage = Me.UltraTabPageControl16
        UltraTab16.Tag = "<LS:104#>"
        UltraTab16.Text = "Dodavatel"
        UltraTab17.TabPage = Me.UltraTabPageControl17
        UltraTab17.Tag = "<LS:105#>"
        UltraTab17.Text = "Výrobce"
        Me.UltraTabControl5.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab16, UltraTab17})
        Me.UltraTabControl5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl5.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage6
        '
        Me.UltraTabSharedControlsPage6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage6.Name = "UltraTabSharedControlsPage6"
        Me.UltraTabSharedControlsPage6.Size = New System.Drawing.Size(400, 103)
        '
        'Majetek_HM_Fill_Panel
        '
        Me.Majetek_HM_Fill_Panel.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Majetek_HM_Fill_Panel.Controls.Add(Me.tbMain)
        Me.Majetek_HM_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Majetek_HM_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Majetek_HM_Fill_Panel.Location = New System.Drawing.Point(0, 42)
        Me.Majetek_HM_Fill_Panel.Name = "Majetek_HM_Fill_Panel"
        Me.Majetek_HM_Fill_Panel.Padding = New System.Windows.Forms.Padding(5)
        Me.Majetek_HM_Fill_Panel.Size = New System.Drawing.Size(1006, 686)
        Me.Majetek_HM_Fill_Panel.TabIndex = 4
        '
        'tbMain
        '
        Me.tbMain.AccessibleName = ""
        Appearance22.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance22.BackColor2 = System.Drawing.Color.White
        Appearance22.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance22.BorderColor = System.Drawing.Color.DarkGray
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.FontData.Name = "Tahoma"
        Me.tbMain.ActiveTabAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.tbMain.Appearance = Appearance23
        Me.tbMain.AutoTranslate = True
        Appearance24.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance24.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance24.BorderColor = System.Drawing.Color.DarkGray
        Me.tbMain.ClientAreaAppearance = Appearance24
        Me.tbMain.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbMain.Controls.Add(Me.UltraTabSharedControlsPage7)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl9)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl10)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl11)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl24)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl13)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl12)
        Me.tbMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbMain.Location = New System.Drawing.Point(5, 5)
        Me.tbMain.Name = "tbMain"
        Me.tbMain.SharedControlsPage = Me.UltraTabSharedControlsPage4
        Me.tbMain.Size = New System.Drawing.Size(996, 676)
        Me.tbMain.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbMain.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbMain.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.tbMain.TabIndex = 343
        Me.tbMain.TabPadding = New System.Drawing.Size(6, 8)
        Appearance93.Image = My.Resources.Resources.Info_16__2_
        UltraTab26.Appearance = Appearance93
        UltraTab26.Key = "ZI"
        UltraTab26.TabPage = Me.UltraTabPageControl9
        UltraTab26.Text = "Obecné"
        Appearance94.Image = My.Resources.Resources.Book_Dictionary
        UltraTab27.Appearance = Appearance94
        UltraTab27.Key = "DO"
        UltraTab27.TabPage = Me.UltraTabPageControl11
        UltraTab27.Text = "Účetní a daňové odpisy"
        UltraTab30.Key = "PR"
        UltraTab30.TabPage = Me.UltraTabPageControl10
        UltraTab30.Text = "Příslušenství"
        UltraTab20.Key = "PU"
        UltraTab20.TabPage = Me.UltraTabPageControl24
        UltraTab20.Text = "Přidělní do užívání"
        UltraTab21.Key = "Attach"
        UltraTab21.TabPage = Me.UltraTabPageControl13
        UltraTab21.Text = "Dokumenty (přílohy)"
        UltraTab22.TabPage = Me.UltraTabPageControl12
        UltraTab22.Text = "tab1"
        Me.tbMain.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab26, UltraTab27, UltraTab30, UltraTab20, UltraTab21, UltraTab22})
        Me.tbMain.UseAppStyling = False
        Me.tbMain.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbMain.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(994, 641)
        '
        'UltraTabSharedControlsPage7
        '
        Me.UltraTabSharedControlsPage7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage7.Name = "UltraTabSharedControlsPage7"
        Me.UltraTabSharedControlsPage7.Size = New System.Drawing.Size(701, 285)
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ICaptionEditForm1.Text = "Majetek"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = "000000018"
        Me.ICaptionEditForm1.Image = Nothing
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(1006, 42)
        Me.ICaptionEditForm1.TabIndex = 5
        '
        'ITabControl1
        '
        Me.ITabControl1.AccessibleName = ""
        Appearance80.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance80.BackColor2 = System.Drawing.Color.White
        Appearance80.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance80.BorderColor = System.Drawing.Color.DarkGray
        Appearance80.FontData.BoldAsString = "True"
        Appearance80.FontData.Name = "Tahoma"
        Me.ITabControl1.ActiveTabAppearance = Appearance80
        Appearance81.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Appearance81.BorderColor = System.Drawing.Color.Silver
        Me.ITabControl1.Appearance = Appearance81
        Me.ITabControl1.AutoTranslate = True
        Appearance91.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance91.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance91.BorderColor = System.Drawing.Color.DarkGray
        Me.ITabControl1.ClientAreaAppearance = Appearance91
        Me.ITabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.ITabControl1.Controls.Add(Me.UltraTabSharedControlsPage8)
        Me.ITabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.ITabControl1.Controls.Add(Me.UltraTabPageControl8)
        Me.ITabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ITabControl1.Location = New System.Drawing.Point(5, 5)
        Me.ITabControl1.Name = "ITabControl1"
        Me.ITabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.ITabControl1.Size = New System.Drawing.Size(984, 516)
        Me.ITabControl1.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.ITabControl1.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.ITabControl1.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.ITabControl1.TabIndex = 344
        Me.ITabControl1.TabPadding = New System.Drawing.Size(2, 8)
        UltraTab28.Key = "UO"
        UltraTab28.TabPage = Me.UltraTabPageControl1
        UltraTab28.Text = "Účetní odpisy"
        UltraTab29.Key = "DO"
        UltraTab29.TabPage = Me.UltraTabPageControl8
        UltraTab29.Text = "Daňové odpisy"
        Me.ITabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab28, UltraTab29})
        Me.ITabControl1.UseAppStyling = False
        Me.ITabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.ITabControl1.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(982, 481)
        '
        'UltraTabSharedControlsPage8
        '
        Me.UltraTabSharedControlsPage8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage8.Name = "UltraTabSharedControlsPage8"
        Me.UltraTabSharedControlsPage8.Size = New System.Drawing.Size(701, 285)
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.OdpisUcetni1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(982, 481)
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.OdpisyDanove1)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(982, 481)
        '
        'ILabel1
        '
        Appearance90.TextHAlignAsString = "Right"
        Appearance90.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance90
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Location = New System.Drawing.Point(23, 199)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(120, 20)
        Me.ILabel1.TabIndex = 139
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Poznámka:"
        '
        'FrmMajetek
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1006, 772)
        Me.Controls.Add(Me.Majetek_HM_Fill_Panel)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "FrmMajetek"
        Me.PrintButtonVisible = True
        Me.Tag = ""
        Me.Text = "Hmotný majetek"
        Me.Controls.SetChildIndex(Me.ICaptionEditForm1, 0)
        Me.Controls.SetChildIndex(Me.Majetek_HM_Fill_Panel, 0)
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_CenaPorizovací, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mn_CenaZustatek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_CenaVstupni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkVyrazeno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Vyrazeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Porizeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Pouziti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkPouzito, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl16.ResumeLayout(False)
        Me.UltraTabPageControl17.ResumeLayout(False)
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.UltraTabPageControl9.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.txtJineCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboPovaha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboKategorie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtInventCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNazvoslovi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboUmisteni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDruh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtVyrobniCislo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl11.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.cboOdpisovaSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_MesicniOdpis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_PocetMesicu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl10.ResumeLayout(False)
        Me.UltraTabPageControl24.ResumeLayout(False)
        Me.UltraTabPageControl13.ResumeLayout(False)
        Me.UltraTabPageControl12.ResumeLayout(False)
        CType(Me.UltraTabControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl5.ResumeLayout(False)
        Me.Majetek_HM_Fill_Panel.ResumeLayout(False)
        CType(Me.tbMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbMain.ResumeLayout(False)
        CType(Me.ITabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ITabControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
