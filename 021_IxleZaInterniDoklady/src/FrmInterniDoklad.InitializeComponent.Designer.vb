Partial Class FrmInterniDoklad
    Inherits Ixleza.Controls.IForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton11 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Editor")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.AX_Zakaznik1 = New Ixleza.Partneri.ctlPartner
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.CtlUzivatel1 = New Core.NETCore.Users.GUI.ctlUzivatel
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label799 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.LblMenaCizi = New Ixleza.Controls.ILabel
        Me.LblMena = New Ixleza.Controls.ILabel
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.nm_Castka_Cizi = New Ixleza.Controls.INumericEditor
        Me.Label9 = New Ixleza.Controls.ILabel
        Me.Label10 = New Ixleza.Controls.ILabel
        Me.OptZavazek = New Ixleza.Controls.IStandardOption
        Me.CboFormaUhrady = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.OptVazbaAdrKarta = New Ixleza.Controls.IStandardOption
        Me.OptVazbaZadna = New Ixleza.Controls.IStandardOption
        Me.OptVazbaZamKarta = New Ixleza.Controls.IStandardOption
        Me.Label36 = New Ixleza.Controls.ILabel
        Me.Label13 = New Ixleza.Controls.ILabel
        Me.OptPohledavka = New Ixleza.Controls.IStandardOption
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.BtnUnlock4 = New Ixleza.Controls.IStandardButton
        Me.TxtKonstSymbol = New Ixleza.Controls.ITextEditor
        Me.OptNeutralni = New Ixleza.Controls.IStandardOption
        Me.TxtSpecSymbol = New Ixleza.Controls.ITextEditor
        Me.LblUzivatel_SchvaleniUhrady = New Ixleza.Controls.ILabel
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.TxtVarSymbol = New Ixleza.Controls.ITextEditor
        Me.Label14 = New Ixleza.Controls.ILabel
        Me.nm_Castka = New Ixleza.Controls.INumericEditor
        Me.DT_Vystaveni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.lblCenaMJ = New Ixleza.Controls.ILabel
        Me.BtnPodpis4 = New Ixleza.Controls.IStandardButton
        Me.CboMena = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label15 = New Ixleza.Controls.ILabel
        Me.ChkCiziMena = New Ixleza.Controls.IStandardCheckBox
        Me.LblDatum_SchvaleniUhrady = New Ixleza.Controls.ILabel
        Me.Label12 = New Ixleza.Controls.ILabel
        Me.DT_Splatnost = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.nm_Kurz = New Ixleza.Controls.INumericEditor
        Me.UltraTabControl10 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage10 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.BtnPodpis6 = New Ixleza.Controls.IStandardButton
        Me.LblDatum_FormalniSpravnost = New Ixleza.Controls.ILabel
        Me.BtnPodpis7 = New Ixleza.Controls.IStandardButton
        Me.LblUzivatel_FormalniSpravnost = New Ixleza.Controls.ILabel
        Me.LblDatum_Zauctovani = New Ixleza.Controls.ILabel
        Me.Label28 = New Ixleza.Controls.ILabel
        Me.Label26 = New Ixleza.Controls.ILabel
        Me.LblUzivatel_Zauctovani = New Ixleza.Controls.ILabel
        Me.LblUzivatel = New Ixleza.Controls.ILabel
        Me.BtnUnlock7 = New Ixleza.Controls.IStandardButton
        Me.Label21 = New Ixleza.Controls.ILabel
        Me.Label6 = New Ixleza.Controls.ILabel
        Me.LblDatumZavedeni = New Ixleza.Controls.ILabel
        Me.BtnUnlock6 = New Ixleza.Controls.IStandardButton
        Me.Label16 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Ucto_Denik_Likvidace1 = New Core.NETCore.Accounting.GUI.Ucto_Denik_Likvidace
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Files_Attached1 = New Core.FilesView
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Cbo_Zarazeni = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnUhrady = New Ixleza.Controls.IStandardButton
        Me.BtnDenikDokladu = New Ixleza.Controls.IStandardButton
        Me.BtnPrint = New Ixleza.Controls.IStandardButton
        Me.FrmInterniDoklad_Fill_Panel = New System.Windows.Forms.Panel
        Me.tbDefault = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel14 = New Ixleza.Controls.ILabel
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.UltraTabPageControl9.SuspendLayout()
        Me.UltraTabPageControl11.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Castka_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboFormaUhrady, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.TxtKonstSymbol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSpecSymbol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtVarSymbol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Castka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Vystaveni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkCiziMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Splatnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl10.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.Cbo_Zarazeni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmInterniDoklad_Fill_Panel.SuspendLayout()
        CType(Me.tbDefault, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDefault.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.AX_Zakaznik1)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(452, 168)
        '
        'AX_Zakaznik1
        '
        Me.AX_Zakaznik1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.AX_Zakaznik1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Zakaznik1.HledanyText = ""
        Me.AX_Zakaznik1.HoldSearchHistory = False
        Me.AX_Zakaznik1.IDKontakt = -1
        Me.AX_Zakaznik1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Zakaznik1.Name = "AX_Zakaznik1"
        Me.AX_Zakaznik1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.AX_Zakaznik1.Popisek_NazevFirmy = "Název :"
        Me.AX_Zakaznik1.Size = New System.Drawing.Size(452, 168)
        Me.AX_Zakaznik1.TabIndex = 0
        Me.AX_Zakaznik1.ToolsVisible = True
        Me.AX_Zakaznik1.ViewAddButton = True
        Me.AX_Zakaznik1.ViewAdresa = False
        Me.AX_Zakaznik1.ViewBankUcty = True
        Me.AX_Zakaznik1.ViewClearButton = True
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
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.Controls.Add(Me.Panel5)
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(452, 168)
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.CtlUzivatel1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(452, 168)
        Me.Panel5.TabIndex = 143
        '
        'CtlUzivatel1
        '
        Me.CtlUzivatel1.BackColor = System.Drawing.Color.Transparent
        Me.CtlUzivatel1.Caption = "Osoba:"
        Me.CtlUzivatel1.IDOsoba = -1
        Me.CtlUzivatel1.isReadOnly = False
        Me.CtlUzivatel1.Location = New System.Drawing.Point(7, 4)
        Me.CtlUzivatel1.Name = "CtlUzivatel1"
        Me.CtlUzivatel1.Size = New System.Drawing.Size(441, 22)
        Me.CtlUzivatel1.TabIndex = 142
        Me.CtlUzivatel1.ViewArchived = False
        Me.CtlUzivatel1.ViewClearButton = True
        Me.CtlUzivatel1.ViewEditButton = False
        Me.CtlUzivatel1.ViewGetButton = True
        Me.CtlUzivatel1.ViewJensPokladnou = False
        Me.CtlUzivatel1.ViewType = Core.NETCore.Users.Enums.UserTypes.Osoba
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Panel7)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(452, 168)
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label799)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(452, 168)
        Me.Panel7.TabIndex = 144
        '
        'Label799
        '
        Appearance1.FontData.SizeInPoints = 11.0!
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.Label799.Appearance = Appearance1
        Me.Label799.AutoTranslate = True
        Me.Label799.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label799.Location = New System.Drawing.Point(0, 0)
        Me.Label799.Name = "Label799"
        Me.Label799.Size = New System.Drawing.Size(452, 168)
        Me.Label799.TabIndex = 0
        Me.Label799.Text = "Doklad bez vazby na konkrétního partnera nebo zaměstnance"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(1, 39)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(898, 414)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.ILabel1)
        Me.Panel2.Controls.Add(Me.LblMenaCizi)
        Me.Panel2.Controls.Add(Me.LblMena)
        Me.Panel2.Controls.Add(Me.TxtPoznamka)
        Me.Panel2.Controls.Add(Me.nm_Castka_Cizi)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.OptZavazek)
        Me.Panel2.Controls.Add(Me.CboFormaUhrady)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.Label36)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.OptPohledavka)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.BtnUnlock4)
        Me.Panel2.Controls.Add(Me.TxtKonstSymbol)
        Me.Panel2.Controls.Add(Me.OptNeutralni)
        Me.Panel2.Controls.Add(Me.TxtSpecSymbol)
        Me.Panel2.Controls.Add(Me.LblUzivatel_SchvaleniUhrady)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.TxtVarSymbol)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.nm_Castka)
        Me.Panel2.Controls.Add(Me.DT_Vystaveni)
        Me.Panel2.Controls.Add(Me.lblCenaMJ)
        Me.Panel2.Controls.Add(Me.BtnPodpis4)
        Me.Panel2.Controls.Add(Me.CboMena)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.ChkCiziMena)
        Me.Panel2.Controls.Add(Me.LblDatum_SchvaleniUhrady)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.DT_Splatnost)
        Me.Panel2.Controls.Add(Me.nm_Kurz)
        Me.Panel2.Controls.Add(Me.UltraTabControl10)
        Me.Panel2.Controls.Add(Me.BtnPodpis6)
        Me.Panel2.Controls.Add(Me.LblDatum_FormalniSpravnost)
        Me.Panel2.Controls.Add(Me.BtnPodpis7)
        Me.Panel2.Controls.Add(Me.LblUzivatel_FormalniSpravnost)
        Me.Panel2.Controls.Add(Me.LblDatum_Zauctovani)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Controls.Add(Me.LblUzivatel_Zauctovani)
        Me.Panel2.Controls.Add(Me.LblUzivatel)
        Me.Panel2.Controls.Add(Me.BtnUnlock7)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.LblDatumZavedeni)
        Me.Panel2.Controls.Add(Me.BtnUnlock6)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(898, 414)
        Me.Panel2.TabIndex = 454
        '
        'ILabel1
        '
        Appearance11.TextHAlignAsString = "Right"
        Me.ILabel1.Appearance = Appearance11
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Location = New System.Drawing.Point(502, 131)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(126, 20)
        Me.ILabel1.TabIndex = 418
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Poznámka:"
        '
        'LblMenaCizi
        '
        Appearance37.TextHAlignAsString = "Left"
        Me.LblMenaCizi.Appearance = Appearance37
        Me.LblMenaCizi.AutoTranslate = True
        Me.LblMenaCizi.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMenaCizi.Location = New System.Drawing.Point(856, 373)
        Me.LblMenaCizi.Name = "LblMenaCizi"
        Me.LblMenaCizi.Size = New System.Drawing.Size(38, 20)
        Me.LblMenaCizi.TabIndex = 301
        Me.LblMenaCizi.Text = "---"
        '
        'LblMena
        '
        Appearance38.TextHAlignAsString = "Left"
        Me.LblMena.Appearance = Appearance38
        Me.LblMena.AutoTranslate = True
        Me.LblMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena.Location = New System.Drawing.Point(856, 309)
        Me.LblMena.Name = "LblMena"
        Me.LblMena.Size = New System.Drawing.Size(38, 18)
        Me.LblMena.TabIndex = 296
        Me.LblMena.Text = "---"
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.TxtPoznamka.Location = New System.Drawing.Point(630, 131)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(220, 56)
        Me.TxtPoznamka.TabIndex = 1
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Castka_Cizi
        '
        Me.nm_Castka_Cizi.AcceptNegative = False
        Me.nm_Castka_Cizi.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Castka_Cizi.FormatString = "## ### ##0.00"
        Me.nm_Castka_Cizi.IsCurrencyEditor = False
        Me.nm_Castka_Cizi.Location = New System.Drawing.Point(716, 373)
        Me.nm_Castka_Cizi.MaskInput = "nnnnnnnn.nn"
        Me.nm_Castka_Cizi.Name = "nm_Castka_Cizi"
        Me.nm_Castka_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_Castka_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Castka_Cizi.ReadOnly = True
        Me.nm_Castka_Cizi.Size = New System.Drawing.Size(134, 19)
        Me.nm_Castka_Cizi.TabIndex = 292
        '
        'Label9
        '
        Appearance28.FontData.BoldAsString = "True"
        Appearance28.TextHAlignAsString = "Right"
        Appearance28.TextVAlignAsString = "Middle"
        Me.Label9.Appearance = Appearance28
        Me.Label9.AutoTranslate = True
        Me.Label9.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(502, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(128, 22)
        Me.Label9.TabIndex = 325
        Me.Label9.Tag = "<LS:19#>"
        Me.Label9.Text = "Typ dokladu :"
        '
        'Label10
        '
        Appearance29.TextHAlignAsString = "Right"
        Me.Label10.Appearance = Appearance29
        Me.Label10.AutoTranslate = True
        Me.Label10.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(522, 373)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(192, 20)
        Me.Label10.TabIndex = 293
        Me.Label10.Tag = "<LS:33#>"
        Me.Label10.Text = "Částka k úhradě v cizí měně :"
        '
        'OptZavazek
        '
        Me.OptZavazek.AutoTranslate = True
        Me.OptZavazek.BackColor = System.Drawing.Color.Transparent
        Me.OptZavazek.ForeColor = System.Drawing.Color.Crimson
        Me.OptZavazek.Location = New System.Drawing.Point(632, 34)
        Me.OptZavazek.Name = "OptZavazek"
        Me.OptZavazek.Size = New System.Drawing.Size(262, 22)
        Me.OptZavazek.TabIndex = 319
        Me.OptZavazek.Tag = "<LS:21#>"
        Me.OptZavazek.Text = "Náš závazek"
        Me.OptZavazek.UseVisualStyleBackColor = False
        '
        'CboFormaUhrady
        '
        Me.CboFormaUhrady.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.CboFormaUhrady.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboFormaUhrady.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboFormaUhrady.Location = New System.Drawing.Point(630, 211)
        Me.CboFormaUhrady.Name = "CboFormaUhrady"
        Me.CboFormaUhrady.Size = New System.Drawing.Size(220, 19)
        Me.CboFormaUhrady.TabIndex = 291
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.OptVazbaAdrKarta)
        Me.Panel4.Controls.Add(Me.OptVazbaZadna)
        Me.Panel4.Controls.Add(Me.OptVazbaZamKarta)
        Me.Panel4.Location = New System.Drawing.Point(29, 8)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(452, 24)
        Me.Panel4.TabIndex = 1
        '
        'OptVazbaAdrKarta
        '
        Me.OptVazbaAdrKarta.AutoTranslate = True
        Me.OptVazbaAdrKarta.BackColor = System.Drawing.Color.Transparent
        Me.OptVazbaAdrKarta.ForeColor = System.Drawing.Color.Black
        Me.OptVazbaAdrKarta.Location = New System.Drawing.Point(6, 4)
        Me.OptVazbaAdrKarta.Name = "OptVazbaAdrKarta"
        Me.OptVazbaAdrKarta.Size = New System.Drawing.Size(140, 18)
        Me.OptVazbaAdrKarta.TabIndex = 321
        Me.OptVazbaAdrKarta.Tag = "<LS:3#>"
        Me.OptVazbaAdrKarta.Text = "Vazba na adresní kartu"
        Me.OptVazbaAdrKarta.UseVisualStyleBackColor = False
        '
        'OptVazbaZadna
        '
        Me.OptVazbaZadna.AutoTranslate = True
        Me.OptVazbaZadna.BackColor = System.Drawing.Color.Transparent
        Me.OptVazbaZadna.ForeColor = System.Drawing.Color.DimGray
        Me.OptVazbaZadna.Location = New System.Drawing.Point(322, 4)
        Me.OptVazbaZadna.Name = "OptVazbaZadna"
        Me.OptVazbaZadna.Size = New System.Drawing.Size(136, 18)
        Me.OptVazbaZadna.TabIndex = 323
        Me.OptVazbaZadna.Tag = "<LS:5#>"
        Me.OptVazbaZadna.Text = "Bez vazby"
        Me.OptVazbaZadna.UseVisualStyleBackColor = False
        '
        'OptVazbaZamKarta
        '
        Me.OptVazbaZamKarta.AutoTranslate = True
        Me.OptVazbaZamKarta.BackColor = System.Drawing.Color.Transparent
        Me.OptVazbaZamKarta.ForeColor = System.Drawing.Color.Black
        Me.OptVazbaZamKarta.Location = New System.Drawing.Point(148, 4)
        Me.OptVazbaZamKarta.Name = "OptVazbaZamKarta"
        Me.OptVazbaZamKarta.Size = New System.Drawing.Size(172, 18)
        Me.OptVazbaZamKarta.TabIndex = 322
        Me.OptVazbaZamKarta.Tag = "<LS:4#>"
        Me.OptVazbaZamKarta.Text = "Vazba na kartu zaměstnance"
        Me.OptVazbaZamKarta.UseVisualStyleBackColor = False
        '
        'Label36
        '
        Appearance30.TextHAlignAsString = "Right"
        Me.Label36.Appearance = Appearance30
        Me.Label36.AutoTranslate = True
        Me.Label36.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(518, 211)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(110, 20)
        Me.Label36.TabIndex = 290
        Me.Label36.Tag = "<LS:26#>"
        Me.Label36.Text = "Forma úhrady :"
        '
        'Label13
        '
        Appearance34.TextHAlignAsString = "Right"
        Me.Label13.Appearance = Appearance34
        Me.Label13.AutoTranslate = True
        Me.Label13.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(518, 253)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(110, 18)
        Me.Label13.TabIndex = 124
        Me.Label13.Tag = "<LS:28#>"
        Me.Label13.Text = "Variabilní symbol :"
        '
        'OptPohledavka
        '
        Me.OptPohledavka.AutoTranslate = True
        Me.OptPohledavka.BackColor = System.Drawing.Color.Transparent
        Me.OptPohledavka.ForeColor = System.Drawing.Color.SeaGreen
        Me.OptPohledavka.Location = New System.Drawing.Point(632, 58)
        Me.OptPohledavka.Name = "OptPohledavka"
        Me.OptPohledavka.Size = New System.Drawing.Size(262, 22)
        Me.OptPohledavka.TabIndex = 320
        Me.OptPohledavka.Tag = "<LS:22#>"
        Me.OptPohledavka.Text = "Naše pohledávka"
        Me.OptPohledavka.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Appearance36.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance36
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(518, 233)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 18)
        Me.Label3.TabIndex = 136
        Me.Label3.Tag = "<LS:27#>"
        Me.Label3.Text = "Konstantní symbol :"
        '
        'BtnUnlock4
        '
        Me.BtnUnlock4.AutoTranslate = True
        Me.BtnUnlock4.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.BtnUnlock4.ImageSize = New System.Drawing.Size(14, 14)
        Me.BtnUnlock4.ImageTransparentColor = System.Drawing.Color.Empty
        Me.BtnUnlock4.Location = New System.Drawing.Point(454, 254)
        Me.BtnUnlock4.Name = "BtnUnlock4"
        Me.BtnUnlock4.ShowFocusRect = False
        Me.BtnUnlock4.ShowOutline = False
        Me.BtnUnlock4.Size = New System.Drawing.Size(22, 22)
        Me.BtnUnlock4.TabIndex = 417
        '
        'TxtKonstSymbol
        '
        Me.TxtKonstSymbol.AutoTranslate = True
        Me.TxtKonstSymbol.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtKonstSymbol.Location = New System.Drawing.Point(630, 231)
        Me.TxtKonstSymbol.Name = "TxtKonstSymbol"
        Me.TxtKonstSymbol.Size = New System.Drawing.Size(90, 19)
        Me.TxtKonstSymbol.TabIndex = 137
        '
        'OptNeutralni
        '
        Me.OptNeutralni.AutoTranslate = True
        Me.OptNeutralni.BackColor = System.Drawing.Color.Transparent
        Me.OptNeutralni.ForeColor = System.Drawing.Color.DimGray
        Me.OptNeutralni.Location = New System.Drawing.Point(632, 10)
        Me.OptNeutralni.Name = "OptNeutralni"
        Me.OptNeutralni.Size = New System.Drawing.Size(262, 22)
        Me.OptNeutralni.TabIndex = 324
        Me.OptNeutralni.Tag = "<LS:20#>"
        Me.OptNeutralni.Text = "Neutrální doklad"
        Me.OptNeutralni.UseVisualStyleBackColor = False
        '
        'TxtSpecSymbol
        '
        Me.TxtSpecSymbol.AutoTranslate = True
        Me.TxtSpecSymbol.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtSpecSymbol.Location = New System.Drawing.Point(630, 271)
        Me.TxtSpecSymbol.Name = "TxtSpecSymbol"
        Me.TxtSpecSymbol.Size = New System.Drawing.Size(220, 19)
        Me.TxtSpecSymbol.TabIndex = 139
        '
        'LblUzivatel_SchvaleniUhrady
        '
        Me.LblUzivatel_SchvaleniUhrady.AutoTranslate = True
        Me.LblUzivatel_SchvaleniUhrady.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUzivatel_SchvaleniUhrady.BorderStyleOuter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.LblUzivatel_SchvaleniUhrady.Location = New System.Drawing.Point(126, 298)
        Me.LblUzivatel_SchvaleniUhrady.Name = "LblUzivatel_SchvaleniUhrady"
        Me.LblUzivatel_SchvaleniUhrady.Size = New System.Drawing.Size(172, 20)
        Me.LblUzivatel_SchvaleniUhrady.TabIndex = 399
        Me.LblUzivatel_SchvaleniUhrady.Text = "---"
        Me.LblUzivatel_SchvaleniUhrady.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label4
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance3
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(518, 273)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 18)
        Me.Label4.TabIndex = 138
        Me.Label4.Tag = "<LS:29#>"
        Me.Label4.Text = "Specifický symbol :"
        '
        'Label1
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance2
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(502, 84)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(126, 20)
        Me.Label1.TabIndex = 127
        Me.Label1.Tag = "<LS:23#>"
        Me.Label1.Text = "Datum vystavení :"
        '
        'TxtVarSymbol
        '
        Me.TxtVarSymbol.AutoTranslate = True
        Me.TxtVarSymbol.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtVarSymbol.Location = New System.Drawing.Point(630, 251)
        Me.TxtVarSymbol.Name = "TxtVarSymbol"
        Me.TxtVarSymbol.Size = New System.Drawing.Size(220, 19)
        Me.TxtVarSymbol.TabIndex = 125
        '
        'Label14
        '
        Appearance24.TextHAlignAsString = "Right"
        Me.Label14.Appearance = Appearance24
        Me.Label14.AutoTranslate = True
        Me.Label14.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Gray
        Me.Label14.Location = New System.Drawing.Point(12, 298)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(112, 20)
        Me.Label14.TabIndex = 398
        Me.Label14.Tag = "<LS:13#>"
        Me.Label14.Text = "Shchválení úhrady :"
        '
        'nm_Castka
        '
        Me.nm_Castka.AcceptNegative = False
        Me.nm_Castka.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Castka.FormatString = "## ### ##0.00"
        Me.nm_Castka.IsCurrencyEditor = False
        Me.nm_Castka.Location = New System.Drawing.Point(716, 307)
        Me.nm_Castka.MaskInput = "nnnnnnnn.nn"
        Me.nm_Castka.Name = "nm_Castka"
        Me.nm_Castka.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_Castka.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Castka.Size = New System.Drawing.Size(134, 19)
        Me.nm_Castka.TabIndex = 130
        '
        'DT_Vystaveni
        '
        Me.DT_Vystaveni.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.DT_Vystaveni.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.DT_Vystaveni.DateButtons.Add(DateButton11)
        Me.DT_Vystaveni.Location = New System.Drawing.Point(630, 82)
        Me.DT_Vystaveni.Name = "DT_Vystaveni"
        Me.DT_Vystaveni.NonAutoSizeHeight = 23
        Me.DT_Vystaveni.NullDateLabel = "(není)"
        Me.DT_Vystaveni.Size = New System.Drawing.Size(122, 21)
        Me.DT_Vystaveni.TabIndex = 126
        Me.DT_Vystaveni.Value = ""
        '
        'lblCenaMJ
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.lblCenaMJ.Appearance = Appearance7
        Me.lblCenaMJ.AutoTranslate = True
        Me.lblCenaMJ.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaMJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaMJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaMJ.Location = New System.Drawing.Point(522, 309)
        Me.lblCenaMJ.Name = "lblCenaMJ"
        Me.lblCenaMJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaMJ.Size = New System.Drawing.Size(192, 18)
        Me.lblCenaMJ.TabIndex = 131
        Me.lblCenaMJ.Tag = "<LS:30#>"
        Me.lblCenaMJ.Text = "Částka k úhradě :"
        '
        'BtnPodpis4
        '
        Me.BtnPodpis4.AutoTranslate = True
        Me.BtnPodpis4.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.BtnPodpis4.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnPodpis4.ImageTransparentColor = System.Drawing.Color.Empty
        Me.BtnPodpis4.Location = New System.Drawing.Point(378, 254)
        Me.BtnPodpis4.Name = "BtnPodpis4"
        Me.BtnPodpis4.ShowFocusRect = False
        Me.BtnPodpis4.ShowOutline = False
        Me.BtnPodpis4.Size = New System.Drawing.Size(76, 22)
        Me.BtnPodpis4.TabIndex = 416
        Me.BtnPodpis4.Tag = "<LS:14#>"
        Me.BtnPodpis4.Text = "Podepsat"
        '
        'CboMena
        '
        Me.CboMena.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.CboMena.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboMena.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboMena.Location = New System.Drawing.Point(716, 329)
        Me.CboMena.Name = "CboMena"
        Me.CboMena.Size = New System.Drawing.Size(134, 19)
        Me.CboMena.TabIndex = 132
        '
        'Label15
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label15.Appearance = Appearance4
        Me.Label15.AutoTranslate = True
        Me.Label15.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(502, 106)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(126, 20)
        Me.Label15.TabIndex = 123
        Me.Label15.Tag = "<LS:24#>"
        Me.Label15.Text = "Datum splatnosti :"
        '
        'ChkCiziMena
        '
        Appearance16.TextHAlignAsString = "Right"
        Me.ChkCiziMena.Appearance = Appearance16
        Me.ChkCiziMena.AutoTranslate = True
        Me.ChkCiziMena.BackColor = System.Drawing.Color.Transparent
        Me.ChkCiziMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkCiziMena.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkCiziMena.Location = New System.Drawing.Point(522, 329)
        Me.ChkCiziMena.Name = "ChkCiziMena"
        Me.ChkCiziMena.Size = New System.Drawing.Size(192, 20)
        Me.ChkCiziMena.TabIndex = 299
        Me.ChkCiziMena.Tag = "<LS:31#>"
        Me.ChkCiziMena.Text = "Cizí měna :"
        '
        'LblDatum_SchvaleniUhrady
        '
        Me.LblDatum_SchvaleniUhrady.AutoTranslate = True
        Me.LblDatum_SchvaleniUhrady.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatum_SchvaleniUhrady.BorderStyleOuter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.LblDatum_SchvaleniUhrady.Location = New System.Drawing.Point(300, 298)
        Me.LblDatum_SchvaleniUhrady.Name = "LblDatum_SchvaleniUhrady"
        Me.LblDatum_SchvaleniUhrady.Size = New System.Drawing.Size(74, 20)
        Me.LblDatum_SchvaleniUhrady.TabIndex = 400
        Me.LblDatum_SchvaleniUhrady.Text = "---"
        Me.LblDatum_SchvaleniUhrady.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label12
        '
        Appearance25.TextHAlignAsString = "Right"
        Me.Label12.Appearance = Appearance25
        Me.Label12.AutoTranslate = True
        Me.Label12.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(522, 351)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(192, 20)
        Me.Label12.TabIndex = 298
        Me.Label12.Tag = "<LS:32#>"
        Me.Label12.Text = "Kurz :"
        '
        'DT_Splatnost
        '
        Me.DT_Splatnost.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.DT_Splatnost.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.DT_Splatnost.DateButtons.Add(DateButton1)
        Me.DT_Splatnost.Location = New System.Drawing.Point(630, 104)
        Me.DT_Splatnost.Name = "DT_Splatnost"
        Me.DT_Splatnost.NonAutoSizeHeight = 23
        Me.DT_Splatnost.NullDateLabel = "(není)"
        Me.DT_Splatnost.Size = New System.Drawing.Size(122, 21)
        Me.DT_Splatnost.TabIndex = 122
        Me.DT_Splatnost.Value = ""
        '
        'nm_Kurz
        '
        Me.nm_Kurz.AcceptNegative = False
        Me.nm_Kurz.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Kurz.FormatString = "#0.0000"
        Me.nm_Kurz.IsCurrencyEditor = False
        Me.nm_Kurz.Location = New System.Drawing.Point(716, 351)
        Me.nm_Kurz.MaskInput = "nnnnn.nnnn"
        Me.nm_Kurz.Name = "nm_Kurz"
        Me.nm_Kurz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_Kurz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kurz.Size = New System.Drawing.Size(134, 19)
        Me.nm_Kurz.TabIndex = 297
        '
        'UltraTabControl10
        '
        Appearance21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraTabControl10.Appearance = Appearance21
        Me.UltraTabControl10.AutoTranslate = True
        Me.UltraTabControl10.Controls.Add(Me.UltraTabSharedControlsPage10)
        Me.UltraTabControl10.Controls.Add(Me.UltraTabPageControl9)
        Me.UltraTabControl10.Controls.Add(Me.UltraTabPageControl11)
        Me.UltraTabControl10.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl10.Location = New System.Drawing.Point(29, 36)
        Me.UltraTabControl10.Name = "UltraTabControl10"
        Me.UltraTabControl10.SharedControlsPage = Me.UltraTabSharedControlsPage10
        Me.UltraTabControl10.Size = New System.Drawing.Size(452, 168)
        Me.UltraTabControl10.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl10.TabIndex = 327
        UltraTab5.TabPage = Me.UltraTabPageControl9
        UltraTab5.Text = "tab1"
        UltraTab6.TabPage = Me.UltraTabPageControl11
        UltraTab6.Text = "tab2"
        UltraTab9.TabPage = Me.UltraTabPageControl1
        UltraTab9.Text = "tab3"
        Me.UltraTabControl10.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab5, UltraTab6, UltraTab9})
        Me.UltraTabControl10.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage10
        '
        Me.UltraTabSharedControlsPage10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage10.Name = "UltraTabSharedControlsPage10"
        Me.UltraTabSharedControlsPage10.Size = New System.Drawing.Size(452, 168)
        '
        'BtnPodpis6
        '
        Me.BtnPodpis6.AutoTranslate = True
        Me.BtnPodpis6.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.BtnPodpis6.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnPodpis6.ImageTransparentColor = System.Drawing.Color.Empty
        Me.BtnPodpis6.Location = New System.Drawing.Point(378, 276)
        Me.BtnPodpis6.Name = "BtnPodpis6"
        Me.BtnPodpis6.ShowFocusRect = False
        Me.BtnPodpis6.ShowOutline = False
        Me.BtnPodpis6.Size = New System.Drawing.Size(76, 22)
        Me.BtnPodpis6.TabIndex = 397
        Me.BtnPodpis6.Tag = "<LS:15#>"
        Me.BtnPodpis6.Text = "Zaúčtovat"
        '
        'LblDatum_FormalniSpravnost
        '
        Me.LblDatum_FormalniSpravnost.AutoTranslate = True
        Me.LblDatum_FormalniSpravnost.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatum_FormalniSpravnost.BorderStyleOuter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.LblDatum_FormalniSpravnost.Location = New System.Drawing.Point(300, 256)
        Me.LblDatum_FormalniSpravnost.Name = "LblDatum_FormalniSpravnost"
        Me.LblDatum_FormalniSpravnost.Size = New System.Drawing.Size(74, 20)
        Me.LblDatum_FormalniSpravnost.TabIndex = 415
        Me.LblDatum_FormalniSpravnost.Text = "---"
        Me.LblDatum_FormalniSpravnost.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnPodpis7
        '
        Me.BtnPodpis7.AutoTranslate = True
        Me.BtnPodpis7.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.BtnPodpis7.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnPodpis7.ImageTransparentColor = System.Drawing.Color.Empty
        Me.BtnPodpis7.Location = New System.Drawing.Point(378, 298)
        Me.BtnPodpis7.Name = "BtnPodpis7"
        Me.BtnPodpis7.ShowFocusRect = False
        Me.BtnPodpis7.ShowOutline = False
        Me.BtnPodpis7.Size = New System.Drawing.Size(76, 22)
        Me.BtnPodpis7.TabIndex = 401
        Me.BtnPodpis7.Tag = "<LS:16#>"
        Me.BtnPodpis7.Text = "Podepsat"
        '
        'LblUzivatel_FormalniSpravnost
        '
        Me.LblUzivatel_FormalniSpravnost.AutoTranslate = True
        Me.LblUzivatel_FormalniSpravnost.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUzivatel_FormalniSpravnost.BorderStyleOuter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.LblUzivatel_FormalniSpravnost.Location = New System.Drawing.Point(126, 256)
        Me.LblUzivatel_FormalniSpravnost.Name = "LblUzivatel_FormalniSpravnost"
        Me.LblUzivatel_FormalniSpravnost.Size = New System.Drawing.Size(172, 20)
        Me.LblUzivatel_FormalniSpravnost.TabIndex = 414
        Me.LblUzivatel_FormalniSpravnost.Text = "---"
        Me.LblUzivatel_FormalniSpravnost.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblDatum_Zauctovani
        '
        Me.LblDatum_Zauctovani.AutoTranslate = True
        Me.LblDatum_Zauctovani.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatum_Zauctovani.BorderStyleOuter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.LblDatum_Zauctovani.Location = New System.Drawing.Point(300, 278)
        Me.LblDatum_Zauctovani.Name = "LblDatum_Zauctovani"
        Me.LblDatum_Zauctovani.Size = New System.Drawing.Size(74, 20)
        Me.LblDatum_Zauctovani.TabIndex = 388
        Me.LblDatum_Zauctovani.Text = "---"
        Me.LblDatum_Zauctovani.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label28
        '
        Appearance31.TextHAlignAsString = "Right"
        Me.Label28.Appearance = Appearance31
        Me.Label28.AutoTranslate = True
        Me.Label28.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Gray
        Me.Label28.Location = New System.Drawing.Point(12, 234)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(112, 20)
        Me.Label28.TabIndex = 402
        Me.Label28.Tag = "<LS:10#>"
        Me.Label28.Text = "Zavedení dokladu :"
        '
        'Label26
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label26.Appearance = Appearance5
        Me.Label26.AutoTranslate = True
        Me.Label26.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Gray
        Me.Label26.Location = New System.Drawing.Point(12, 256)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(112, 20)
        Me.Label26.TabIndex = 413
        Me.Label26.Tag = "<LS:11#>"
        Me.Label26.Text = "Formální správnost :"
        '
        'LblUzivatel_Zauctovani
        '
        Me.LblUzivatel_Zauctovani.AutoTranslate = True
        Me.LblUzivatel_Zauctovani.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUzivatel_Zauctovani.BorderStyleOuter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.LblUzivatel_Zauctovani.Location = New System.Drawing.Point(126, 278)
        Me.LblUzivatel_Zauctovani.Name = "LblUzivatel_Zauctovani"
        Me.LblUzivatel_Zauctovani.Size = New System.Drawing.Size(172, 20)
        Me.LblUzivatel_Zauctovani.TabIndex = 387
        Me.LblUzivatel_Zauctovani.Text = "---"
        Me.LblUzivatel_Zauctovani.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblUzivatel
        '
        Me.LblUzivatel.AutoTranslate = True
        Me.LblUzivatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUzivatel.BorderStyleOuter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.LblUzivatel.Location = New System.Drawing.Point(126, 234)
        Me.LblUzivatel.Name = "LblUzivatel"
        Me.LblUzivatel.Size = New System.Drawing.Size(172, 20)
        Me.LblUzivatel.TabIndex = 403
        Me.LblUzivatel.Text = "---"
        Me.LblUzivatel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnUnlock7
        '
        Me.BtnUnlock7.AutoTranslate = True
        Me.BtnUnlock7.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.BtnUnlock7.ImageSize = New System.Drawing.Size(14, 14)
        Me.BtnUnlock7.ImageTransparentColor = System.Drawing.Color.Empty
        Me.BtnUnlock7.Location = New System.Drawing.Point(454, 298)
        Me.BtnUnlock7.Name = "BtnUnlock7"
        Me.BtnUnlock7.ShowFocusRect = False
        Me.BtnUnlock7.ShowOutline = False
        Me.BtnUnlock7.Size = New System.Drawing.Size(22, 22)
        Me.BtnUnlock7.TabIndex = 411
        '
        'Label21
        '
        Appearance32.TextHAlignAsString = "Right"
        Me.Label21.Appearance = Appearance32
        Me.Label21.AutoTranslate = True
        Me.Label21.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Gray
        Me.Label21.Location = New System.Drawing.Point(12, 278)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(112, 20)
        Me.Label21.TabIndex = 386
        Me.Label21.Tag = "<LS:12#>"
        Me.Label21.Text = "Zaúčtování :"
        '
        'Label6
        '
        Appearance6.TextHAlignAsString = "Left"
        Me.Label6.Appearance = Appearance6
        Me.Label6.AutoTranslate = True
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(128, 214)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(170, 18)
        Me.Label6.TabIndex = 375
        Me.Label6.Tag = "<LS:8#>"
        Me.Label6.Text = "Provedl / ověřil :"
        '
        'LblDatumZavedeni
        '
        Me.LblDatumZavedeni.AutoTranslate = True
        Me.LblDatumZavedeni.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatumZavedeni.BorderStyleOuter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.LblDatumZavedeni.Location = New System.Drawing.Point(300, 234)
        Me.LblDatumZavedeni.Name = "LblDatumZavedeni"
        Me.LblDatumZavedeni.Size = New System.Drawing.Size(74, 20)
        Me.LblDatumZavedeni.TabIndex = 404
        Me.LblDatumZavedeni.Text = "---"
        Me.LblDatumZavedeni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnUnlock6
        '
        Me.BtnUnlock6.AutoTranslate = True
        Me.BtnUnlock6.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.BtnUnlock6.ImageSize = New System.Drawing.Size(14, 14)
        Me.BtnUnlock6.ImageTransparentColor = System.Drawing.Color.Empty
        Me.BtnUnlock6.Location = New System.Drawing.Point(454, 276)
        Me.BtnUnlock6.Name = "BtnUnlock6"
        Me.BtnUnlock6.ShowFocusRect = False
        Me.BtnUnlock6.ShowOutline = False
        Me.BtnUnlock6.Size = New System.Drawing.Size(22, 22)
        Me.BtnUnlock6.TabIndex = 410
        '
        'Label16
        '
        Appearance33.TextHAlignAsString = "Center"
        Me.Label16.Appearance = Appearance33
        Me.Label16.AutoTranslate = True
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(300, 214)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(74, 18)
        Me.Label16.TabIndex = 376
        Me.Label16.Tag = "<LS:9#>"
        Me.Label16.Text = "Datum :"
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(898, 414)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.Ucto_Denik_Likvidace1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(898, 414)
        Me.Panel1.TabIndex = 453
        '
        'Ucto_Denik_Likvidace1
        '
        Me.Ucto_Denik_Likvidace1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ucto_Denik_Likvidace1.Location = New System.Drawing.Point(0, 0)
        Me.Ucto_Denik_Likvidace1.Name = "Ucto_Denik_Likvidace1"
        Me.Ucto_Denik_Likvidace1.Size = New System.Drawing.Size(898, 414)
        Me.Ucto_Denik_Likvidace1.TabIndex = 0
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(898, 414)
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.Files_Attached1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(898, 414)
        Me.Panel3.TabIndex = 454
        '
        'Files_Attached1
        '
        Me.Files_Attached1.AllowDrop = True
        Me.Files_Attached1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Files_Attached1.IDDokument = -1
        Me.Files_Attached1.IDTypDokumentu = CType(-1, Core.IO.Files.Enums.AttachDocType)
        Me.Files_Attached1.Location = New System.Drawing.Point(0, 0)
        Me.Files_Attached1.Name = "Files_Attached1"
        Me.Files_Attached1.Size = New System.Drawing.Size(898, 414)
        Me.Files_Attached1.TabIndex = 1
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(898, 414)
        '
        'Cbo_Zarazeni
        '
        Me.Cbo_Zarazeni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Me.Cbo_Zarazeni.Appearance = Appearance17
        Me.Cbo_Zarazeni.AutoSize = False
        Me.Cbo_Zarazeni.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Appearance18.Image = My.Resources.Resources.view_list_16
        Appearance18.TextHAlignAsString = "Center"
        Appearance18.TextVAlignAsString = "Middle"
        EditorButton1.Appearance = Appearance18
        EditorButton1.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        EditorButton1.Key = "Editor"
        EditorButton1.Text = "Editor"
        EditorButton1.Width = 60
        Me.Cbo_Zarazeni.ButtonsRight.Add(EditorButton1)
        Me.Cbo_Zarazeni.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.Cbo_Zarazeni.DropDownButtonAlignment = CType(1, Infragistics.Win.ButtonAlignment)
        Me.Cbo_Zarazeni.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.Cbo_Zarazeni.Location = New System.Drawing.Point(528, 10)
        Me.Cbo_Zarazeni.MaxDropDownItems = 30
        Me.Cbo_Zarazeni.Name = "Cbo_Zarazeni"
        Me.Cbo_Zarazeni.Size = New System.Drawing.Size(370, 22)
        Me.Cbo_Zarazeni.TabIndex = 321
        Me.Cbo_Zarazeni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(828, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 347
        Me.BtnStorno.Tag = "<LS:38#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(750, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 346
        Me.BtnOK.Tag = "<LS:37#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnUhrady
        '
        Me.BtnUhrady.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnUhrady.AutoTranslate = True
        Me.BtnUhrady.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnUhrady.Location = New System.Drawing.Point(594, 8)
        Me.BtnUhrady.Name = "BtnUhrady"
        Me.BtnUhrady.ShowOutline = False
        Me.BtnUhrady.Size = New System.Drawing.Size(72, 25)
        Me.BtnUhrady.TabIndex = 349
        Me.BtnUhrady.Tag = "<LS:35#>"
        Me.BtnUhrady.Text = "Úhrady"
        '
        'BtnDenikDokladu
        '
        Me.BtnDenikDokladu.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnDenikDokladu.AutoTranslate = True
        Me.BtnDenikDokladu.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnDenikDokladu.Location = New System.Drawing.Point(516, 8)
        Me.BtnDenikDokladu.Name = "BtnDenikDokladu"
        Me.BtnDenikDokladu.ShowOutline = False
        Me.BtnDenikDokladu.Size = New System.Drawing.Size(72, 25)
        Me.BtnDenikDokladu.TabIndex = 352
        Me.BtnDenikDokladu.Tag = "<LS:34#>"
        Me.BtnDenikDokladu.Text = "Likvidace"
        '
        'BtnPrint
        '
        Me.BtnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPrint.AutoTranslate = True
        Me.BtnPrint.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnPrint.Location = New System.Drawing.Point(672, 9)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.ShowOutline = False
        Me.BtnPrint.Size = New System.Drawing.Size(72, 25)
        Me.BtnPrint.TabIndex = 353
        Me.BtnPrint.Tag = "<LS:36#>"
        Me.BtnPrint.Text = "Tisk"
        '
        'FrmInterniDoklad_Fill_Panel
        '
        Me.FrmInterniDoklad_Fill_Panel.Controls.Add(Me.tbDefault)
        Me.FrmInterniDoklad_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmInterniDoklad_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmInterniDoklad_Fill_Panel.Location = New System.Drawing.Point(0, 72)
        Me.FrmInterniDoklad_Fill_Panel.Name = "FrmInterniDoklad_Fill_Panel"
        Me.FrmInterniDoklad_Fill_Panel.Padding = New System.Windows.Forms.Padding(5)
        Me.FrmInterniDoklad_Fill_Panel.Size = New System.Drawing.Size(910, 464)
        Me.FrmInterniDoklad_Fill_Panel.TabIndex = 0
        '
        'tbDefault
        '
        Me.tbDefault.AccessibleName = ""
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance19.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance19.BackGradientAlignment = CType(1, Infragistics.Win.GradientAlignment)
        Appearance19.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance19.BorderColor = System.Drawing.Color.Transparent
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.FontData.Name = "Tahoma"
        Me.tbDefault.ActiveTabAppearance = Appearance19
        Appearance20.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance20.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.tbDefault.Appearance = Appearance20
        Me.tbDefault.AutoTranslate = True
        Appearance22.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance22.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.tbDefault.ClientAreaAppearance = Appearance22
        Me.tbDefault.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbDefault.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl3)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl8)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl5)
        Me.tbDefault.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbDefault.Location = New System.Drawing.Point(5, 5)
        Me.tbDefault.Name = "tbDefault"
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance9.ForeColor = System.Drawing.Color.White
        Me.tbDefault.SelectedTabAppearance = Appearance9
        Me.tbDefault.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tbDefault.Size = New System.Drawing.Size(900, 454)
        Me.tbDefault.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDefault.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDefault.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbDefault.TabHeaderAreaAppearance = Appearance10
        Me.tbDefault.TabIndex = 454
        Me.tbDefault.TabPadding = New System.Drawing.Size(2, 8)
        Me.tbDefault.TabPageMargins.Bottom = 0
        Me.tbDefault.TabPageMargins.Left = 0
        Me.tbDefault.TabPageMargins.Right = 0
        Me.tbDefault.TabPageMargins.Top = 5
        UltraTab1.Key = "BaseInfo"
        UltraTab1.TabPage = Me.UltraTabPageControl3
        UltraTab1.Text = "Obecné"
        UltraTab2.Key = "Uctovani"
        UltraTab2.TabPage = Me.UltraTabPageControl8
        UltraTab2.Text = "Zaúčtování"
        UltraTab3.TabPage = Me.UltraTabPageControl5
        UltraTab3.Text = "Dokumenty (přílohy)"
        UltraTab10.TabPage = Me.UltraTabSharedControlsPage3
        UltraTab10.Visible = False
        Me.tbDefault.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab10})
        Me.tbDefault.UseAppStyling = False
        Me.tbDefault.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbDefault.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(898, 414)
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel14)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.BtnPrint)
        Me.Panel6.Controls.Add(Me.BtnUhrady)
        Me.Panel6.Controls.Add(Me.BtnDenikDokladu)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 536)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(910, 44)
        Me.Panel6.TabIndex = 432
        '
        'UltraLabel14
        '
        Appearance15.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance15.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance15.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel14.Appearance = Appearance15
        Me.UltraLabel14.AutoTranslate = True
        Me.UltraLabel14.BorderStyleOuter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.UltraLabel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel14.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(910, 1)
        Me.UltraLabel14.TabIndex = 8
        Me.UltraLabel14.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel14.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 42)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(910, 30)
        Me.IxlezaInfoPanel1.TabIndex = 435
        Me.IxlezaInfoPanel1.Visible = False
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Interní doklad"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Document1
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(910, 42)
        Me.ICaptionEditForm1.TabIndex = 434
        '
        'FrmInterniDoklad
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(910, 580)
        Me.Controls.Add(Me.Cbo_Zarazeni)
        Me.Controls.Add(Me.FrmInterniDoklad_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmInterniDoklad"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:1#>"
        Me.Text = "Interní doklad"
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.UltraTabPageControl11.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Castka_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboFormaUhrady, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.TxtKonstSymbol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSpecSymbol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtVarSymbol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Castka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Vystaveni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkCiziMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Splatnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl10.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.Cbo_Zarazeni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmInterniDoklad_Fill_Panel.ResumeLayout(False)
        CType(Me.tbDefault, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDefault.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
