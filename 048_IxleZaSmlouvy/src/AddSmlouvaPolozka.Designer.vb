Partial Class AddSmlouvaPolozka
    Inherits Ixleza.Controls.IForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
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
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.BtnUnlock7 = New Ixleza.Controls.IStandardButton()
        Me.BtnUnlock6 = New Ixleza.Controls.IStandardButton()
        Me.BtnUnlock4 = New Ixleza.Controls.IStandardButton()
        Me.LblDatumZavedeni = New Ixleza.Controls.ILabel()
        Me.LblUzivatel = New Ixleza.Controls.ILabel()
        Me.Label28 = New Ixleza.Controls.ILabel()
        Me.BtnPodpis7 = New Ixleza.Controls.IStandardButton()
        Me.LblDatum_SchvaleniUhrady = New Ixleza.Controls.ILabel()
        Me.LblUzivatel_SchvaleniUhrady = New Ixleza.Controls.ILabel()
        Me.Label14 = New Ixleza.Controls.ILabel()
        Me.BtnPodpis6 = New Ixleza.Controls.IStandardButton()
        Me.BtnPodpis4 = New Ixleza.Controls.IStandardButton()
        Me.LblDatum_FormalniSpravnost = New Ixleza.Controls.ILabel()
        Me.LblUzivatel_FormalniSpravnost = New Ixleza.Controls.ILabel()
        Me.Label26 = New Ixleza.Controls.ILabel()
        Me.LblDatum_Zauctovani = New Ixleza.Controls.ILabel()
        Me.LblUzivatel_Zauctovani = New Ixleza.Controls.ILabel()
        Me.Label21 = New Ixleza.Controls.ILabel()
        Me.Label16 = New Ixleza.Controls.ILabel()
        Me.Label8 = New Ixleza.Controls.ILabel()
        Me.Label13 = New Ixleza.Controls.ILabel()
        Me.DT_Splatnost = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.DT_Uhrada = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.TxtVarSymbol = New Ixleza.Controls.ITextEditor()
        Me.Label15 = New Ixleza.Controls.ILabel()
        Me.CboFormaUhrady = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label36 = New Ixleza.Controls.ILabel()
        Me.nmKurzDPH = New Ixleza.Controls.INumericEditor()
        Me.ExchangeRateLabel = New Ixleza.Controls.ILabel()
        Me.nmKurz = New Ixleza.Controls.INumericEditor()
        Me.CboMenaCizi = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.TotalLabel = New Ixleza.Controls.ILabel()
        Me.nmCelkem = New Ixleza.Controls.INumericEditor()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.OptZavazek = New Ixleza.Controls.IStandardOption()
        Me.OptPohledavka = New Ixleza.Controls.IStandardOption()
        Me.BtnUhrady = New Ixleza.Controls.IStandardButton()
        Me.AddSmlouvaPolozka_Fill_Panel = New System.Windows.Forms.Panel()
        Me.UltraGroupBox2 = New Ixleza.Controls.IGroupBox()
        Me.UltraLabel14 = New Ixleza.Controls.ILabel()
        Me.DT_ZdanPlneni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.UltraGroupBox1 = New Ixleza.Controls.IGroupBox()
        Me.lblMenaCizi3 = New Ixleza.Controls.ILabel()
        Me.lblMenaCizi2 = New Ixleza.Controls.ILabel()
        Me.lblMenaCizi1 = New Ixleza.Controls.ILabel()
        Me.lblMena3 = New Ixleza.Controls.ILabel()
        Me.lblMena2 = New Ixleza.Controls.ILabel()
        Me.lblMena1 = New Ixleza.Controls.ILabel()
        Me.chkCiziMena = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraLabel13 = New Ixleza.Controls.ILabel()
        Me.nmCelkem_Cizi = New Ixleza.Controls.INumericEditor()
        Me.ForeignTotalLabel = New Ixleza.Controls.ILabel()
        Me.ForeignColumnLabel = New Ixleza.Controls.ILabel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.nmZaklad_Zakladni_Cizi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.nmCelkem_Zakladni_Cizi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nmDPH_Snizena_Cizi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nmDPH_Zakladni_Cizi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.UltraLabel9 = New Ixleza.Controls.ILabel()
        Me.nmZaklad_Snizena_Cizi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nmCelkem_Snizena_Cizi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel10 = New Ixleza.Controls.ILabel()
        Me.nmZaklad_Osvobozena_Cizi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.cboTypCeny = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.ReducedRateLabel = New Ixleza.Controls.ILabel()
        Me.nmZaklad_Zakladni = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.DomesticColumnLabel = New Ixleza.Controls.ILabel()
        Me.nmCelkem_Zakladni = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nmDPH_Snizena = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nmDPH_Zakladni = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ReducedTotalLabel = New Ixleza.Controls.ILabel()
        Me.DomesticBaseLabel = New Ixleza.Controls.ILabel()
        Me.ReducedVatLabel = New Ixleza.Controls.ILabel()
        Me.nmZaklad_Snizena = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nmCelkem_Snizena = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.DomesticVatLabel = New Ixleza.Controls.ILabel()
        Me.nmZaklad_Osvobozena = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.btnCleneniDPH = New Ixleza.Controls.IStandardButton()
        Me.btnUctovani = New Ixleza.Controls.IStandardButton()
        Me.BtnPredkontace = New Ixleza.Controls.IStandardButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        CType(Me.DT_Splatnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Uhrada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtVarSymbol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboFormaUhrady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmKurzDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmKurz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMenaCizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCelkem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AddSmlouvaPolozka_Fill_Panel.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.DT_ZdanPlneni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.chkCiziMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCelkem_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmZaklad_Zakladni_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCelkem_Zakladni_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmDPH_Snizena_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmDPH_Zakladni_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmZaklad_Snizena_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCelkem_Snizena_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmZaklad_Osvobozena_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTypCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmZaklad_Zakladni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCelkem_Zakladni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmDPH_Snizena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmDPH_Zakladni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmZaklad_Snizena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCelkem_Snizena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmZaklad_Osvobozena, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        'UltraLabel3
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(20, 226)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Padding = New System.Drawing.Size(5, 0)
        Me.UltraLabel3.Size = New System.Drawing.Size(458, 26)
        Me.UltraLabel3.TabIndex = 372
        Me.UltraLabel3.Tag = "<LS:46#>"
        Me.UltraLabel3.Text = "INFO : Podpisem kroku zároveň podepíšete všechny předchozí nepodepsané kroky."
        'BtnUnlock7
        Me.BtnUnlock7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnUnlock7.AutoTranslate = True
        Me.BtnUnlock7.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.BtnUnlock7.ImageSize = New System.Drawing.Size(14, 14)
        Me.BtnUnlock7.ImageTransparentColor = System.Drawing.Color.Empty
        Me.BtnUnlock7.Location = New System.Drawing.Point(452, 342)
        Me.BtnUnlock7.Name = "BtnUnlock7"
        Me.BtnUnlock7.ShowFocusRect = False
        Me.BtnUnlock7.ShowOutline = False
        Me.BtnUnlock7.Size = New System.Drawing.Size(22, 22)
        Me.BtnUnlock7.TabIndex = 371
        'BtnUnlock6
        Me.BtnUnlock6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnUnlock6.AutoTranslate = True
        Me.BtnUnlock6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.BtnUnlock6.ImageSize = New System.Drawing.Size(14, 14)
        Me.BtnUnlock6.ImageTransparentColor = System.Drawing.Color.Empty
        Me.BtnUnlock6.Location = New System.Drawing.Point(452, 320)
        Me.BtnUnlock6.Name = "BtnUnlock6"
        Me.BtnUnlock6.ShowFocusRect = False
        Me.BtnUnlock6.ShowOutline = False
        Me.BtnUnlock6.Size = New System.Drawing.Size(22, 22)
        Me.BtnUnlock6.TabIndex = 370
        'BtnUnlock4
        Me.BtnUnlock4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnUnlock4.AutoTranslate = True
        Me.BtnUnlock4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.BtnUnlock4.ImageSize = New System.Drawing.Size(14, 14)
        Me.BtnUnlock4.ImageTransparentColor = System.Drawing.Color.Empty
        Me.BtnUnlock4.Location = New System.Drawing.Point(452, 298)
        Me.BtnUnlock4.Name = "BtnUnlock4"
        Me.BtnUnlock4.ShowFocusRect = False
        Me.BtnUnlock4.ShowOutline = False
        Me.BtnUnlock4.Size = New System.Drawing.Size(22, 22)
        Me.BtnUnlock4.TabIndex = 368
        'LblDatumZavedeni
        Me.LblDatumZavedeni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDatumZavedeni.AutoTranslate = False
        Me.LblDatumZavedeni.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatumZavedeni.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.LblDatumZavedeni.Location = New System.Drawing.Point(304, 278)
        Me.LblDatumZavedeni.Name = "LblDatumZavedeni"
        Me.LblDatumZavedeni.Size = New System.Drawing.Size(70, 20)
        Me.LblDatumZavedeni.TabIndex = 364
        Me.LblDatumZavedeni.Text = "---"
        Me.LblDatumZavedeni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'LblUzivatel
        Me.LblUzivatel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUzivatel.AutoTranslate = False
        Me.LblUzivatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUzivatel.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.LblUzivatel.Location = New System.Drawing.Point(142, 278)
        Me.LblUzivatel.Name = "LblUzivatel"
        Me.LblUzivatel.Size = New System.Drawing.Size(160, 20)
        Me.LblUzivatel.TabIndex = 363
        Me.LblUzivatel.Text = "---"
        Me.LblUzivatel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'Label28
        Appearance1.TextHAlignAsString = "Right"
        Me.Label28.Appearance = Appearance1
        Me.Label28.AutoTranslate = True
        Me.Label28.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Gray
        Me.Label28.Location = New System.Drawing.Point(28, 278)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(112, 20)
        Me.Label28.TabIndex = 362
        Me.Label28.Tag = "<LS:48#>"
        Me.Label28.Text = "Zavedení dokladu :"
        'BtnPodpis7
        Me.BtnPodpis7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPodpis7.AutoTranslate = True
        Me.BtnPodpis7.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.BtnPodpis7.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnPodpis7.ImageTransparentColor = System.Drawing.Color.Empty
        Me.BtnPodpis7.Location = New System.Drawing.Point(376, 342)
        Me.BtnPodpis7.Name = "BtnPodpis7"
        Me.BtnPodpis7.ShowFocusRect = False
        Me.BtnPodpis7.ShowOutline = False
        Me.BtnPodpis7.Size = New System.Drawing.Size(76, 22)
        Me.BtnPodpis7.TabIndex = 361
        Me.BtnPodpis7.Tag = "<LS:55#>"
        Me.BtnPodpis7.Text = "Podepsat"
        'LblDatum_SchvaleniUhrady
        Me.LblDatum_SchvaleniUhrady.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDatum_SchvaleniUhrady.AutoTranslate = False
        Me.LblDatum_SchvaleniUhrady.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatum_SchvaleniUhrady.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.LblDatum_SchvaleniUhrady.Location = New System.Drawing.Point(304, 344)
        Me.LblDatum_SchvaleniUhrady.Name = "LblDatum_SchvaleniUhrady"
        Me.LblDatum_SchvaleniUhrady.Size = New System.Drawing.Size(70, 20)
        Me.LblDatum_SchvaleniUhrady.TabIndex = 360
        Me.LblDatum_SchvaleniUhrady.Text = "---"
        Me.LblDatum_SchvaleniUhrady.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'LblUzivatel_SchvaleniUhrady
        Me.LblUzivatel_SchvaleniUhrady.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUzivatel_SchvaleniUhrady.AutoTranslate = False
        Me.LblUzivatel_SchvaleniUhrady.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUzivatel_SchvaleniUhrady.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.LblUzivatel_SchvaleniUhrady.Location = New System.Drawing.Point(142, 344)
        Me.LblUzivatel_SchvaleniUhrady.Name = "LblUzivatel_SchvaleniUhrady"
        Me.LblUzivatel_SchvaleniUhrady.Size = New System.Drawing.Size(160, 20)
        Me.LblUzivatel_SchvaleniUhrady.TabIndex = 359
        Me.LblUzivatel_SchvaleniUhrady.Text = "---"
        Me.LblUzivatel_SchvaleniUhrady.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'Label14
        Appearance2.TextHAlignAsString = "Right"
        Me.Label14.Appearance = Appearance2
        Me.Label14.AutoTranslate = True
        Me.Label14.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Gray
        Me.Label14.Location = New System.Drawing.Point(28, 344)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(112, 20)
        Me.Label14.TabIndex = 358
        Me.Label14.Tag = "<LS:51#>"
        Me.Label14.Text = "Shchválení úhrady :"
        'BtnPodpis6
        Me.BtnPodpis6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPodpis6.AutoTranslate = True
        Me.BtnPodpis6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.BtnPodpis6.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnPodpis6.ImageTransparentColor = System.Drawing.Color.Empty
        Me.BtnPodpis6.Location = New System.Drawing.Point(376, 320)
        Me.BtnPodpis6.Name = "BtnPodpis6"
        Me.BtnPodpis6.ShowFocusRect = False
        Me.BtnPodpis6.ShowOutline = False
        Me.BtnPodpis6.Size = New System.Drawing.Size(76, 22)
        Me.BtnPodpis6.TabIndex = 357
        Me.BtnPodpis6.Tag = "<LS:54#>"
        Me.BtnPodpis6.Text = "Zaúčtovat"
        'BtnPodpis4
        Me.BtnPodpis4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPodpis4.AutoTranslate = True
        Me.BtnPodpis4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.BtnPodpis4.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnPodpis4.ImageTransparentColor = System.Drawing.Color.Empty
        Me.BtnPodpis4.Location = New System.Drawing.Point(376, 298)
        Me.BtnPodpis4.Name = "BtnPodpis4"
        Me.BtnPodpis4.ShowFocusRect = False
        Me.BtnPodpis4.ShowOutline = False
        Me.BtnPodpis4.Size = New System.Drawing.Size(76, 22)
        Me.BtnPodpis4.TabIndex = 355
        Me.BtnPodpis4.Tag = "<LS:53#>"
        Me.BtnPodpis4.Text = "Podepsat"
        'LblDatum_FormalniSpravnost
        Me.LblDatum_FormalniSpravnost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDatum_FormalniSpravnost.AutoTranslate = False
        Me.LblDatum_FormalniSpravnost.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatum_FormalniSpravnost.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.LblDatum_FormalniSpravnost.Location = New System.Drawing.Point(304, 300)
        Me.LblDatum_FormalniSpravnost.Name = "LblDatum_FormalniSpravnost"
        Me.LblDatum_FormalniSpravnost.Size = New System.Drawing.Size(70, 20)
        Me.LblDatum_FormalniSpravnost.TabIndex = 333
        Me.LblDatum_FormalniSpravnost.Text = "---"
        Me.LblDatum_FormalniSpravnost.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'LblUzivatel_FormalniSpravnost
        Me.LblUzivatel_FormalniSpravnost.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUzivatel_FormalniSpravnost.AutoTranslate = False
        Me.LblUzivatel_FormalniSpravnost.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUzivatel_FormalniSpravnost.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.LblUzivatel_FormalniSpravnost.Location = New System.Drawing.Point(142, 300)
        Me.LblUzivatel_FormalniSpravnost.Name = "LblUzivatel_FormalniSpravnost"
        Me.LblUzivatel_FormalniSpravnost.Size = New System.Drawing.Size(160, 20)
        Me.LblUzivatel_FormalniSpravnost.TabIndex = 332
        Me.LblUzivatel_FormalniSpravnost.Text = "---"
        Me.LblUzivatel_FormalniSpravnost.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'Label26
        Appearance3.TextHAlignAsString = "Right"
        Me.Label26.Appearance = Appearance3
        Me.Label26.AutoTranslate = True
        Me.Label26.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Gray
        Me.Label26.Location = New System.Drawing.Point(28, 300)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(112, 20)
        Me.Label26.TabIndex = 331
        Me.Label26.Tag = "<LS:49#>"
        Me.Label26.Text = "Formální správnost :"
        'LblDatum_Zauctovani
        Me.LblDatum_Zauctovani.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDatum_Zauctovani.AutoTranslate = False
        Me.LblDatum_Zauctovani.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatum_Zauctovani.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.LblDatum_Zauctovani.Location = New System.Drawing.Point(304, 322)
        Me.LblDatum_Zauctovani.Name = "LblDatum_Zauctovani"
        Me.LblDatum_Zauctovani.Size = New System.Drawing.Size(70, 20)
        Me.LblDatum_Zauctovani.TabIndex = 330
        Me.LblDatum_Zauctovani.Text = "---"
        Me.LblDatum_Zauctovani.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'LblUzivatel_Zauctovani
        Me.LblUzivatel_Zauctovani.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUzivatel_Zauctovani.AutoTranslate = False
        Me.LblUzivatel_Zauctovani.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUzivatel_Zauctovani.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.LblUzivatel_Zauctovani.Location = New System.Drawing.Point(142, 322)
        Me.LblUzivatel_Zauctovani.Name = "LblUzivatel_Zauctovani"
        Me.LblUzivatel_Zauctovani.Size = New System.Drawing.Size(160, 20)
        Me.LblUzivatel_Zauctovani.TabIndex = 329
        Me.LblUzivatel_Zauctovani.Text = "---"
        Me.LblUzivatel_Zauctovani.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'Label21
        Appearance4.TextHAlignAsString = "Right"
        Me.Label21.Appearance = Appearance4
        Me.Label21.AutoTranslate = True
        Me.Label21.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Gray
        Me.Label21.Location = New System.Drawing.Point(28, 322)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(112, 20)
        Me.Label21.TabIndex = 328
        Me.Label21.Tag = "<LS:50#>"
        Me.Label21.Text = "Zaúčtování :"
        'Label16
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.TextHAlignAsString = "Center"
        Me.Label16.Appearance = Appearance5
        Me.Label16.AutoTranslate = True
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(304, 258)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(70, 18)
        Me.Label16.TabIndex = 318
        Me.Label16.Tag = "<LS:52#>"
        Me.Label16.Text = "Datum :"
        'Label8
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.TextHAlignAsString = "Left"
        Me.Label8.Appearance = Appearance6
        Me.Label8.AutoTranslate = True
        Me.Label8.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(142, 258)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(160, 18)
        Me.Label8.TabIndex = 317
        Me.Label8.Tag = "<LS:47#>"
        Me.Label8.Text = "Provedl / ověřil :"
        'Label13
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.Label13.Appearance = Appearance7
        Me.Label13.AutoTranslate = True
        Me.Label13.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(5, 65)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(156, 20)
        Me.Label13.TabIndex = 124
        Me.Label13.Tag = "<LS:42#>"
        Me.Label13.Text = "Variabilní symbol :"
        'DT_Splatnost
        Me.DT_Splatnost.AllowNull = False
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Me.DT_Splatnost.Appearance = Appearance8
        Me.DT_Splatnost.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Splatnost.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.DT_Splatnost.DateButtons.Add(DateButton1)
        Me.DT_Splatnost.Location = New System.Drawing.Point(163, 42)
        Me.DT_Splatnost.Name = "DT_Splatnost"
        Me.DT_Splatnost.NonAutoSizeHeight = 23
        Me.DT_Splatnost.Size = New System.Drawing.Size(90, 21)
        Me.DT_Splatnost.TabIndex = 126
        Me.DT_Splatnost.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Splatnost.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        'Label1
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance9
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(5, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(156, 20)
        Me.Label1.TabIndex = 127
        Me.Label1.Tag = "<LS:41#>"
        Me.Label1.Text = "Datum splatnosti :"
        'DT_Uhrada
        Me.DT_Uhrada.AllowNull = False
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.DT_Uhrada.Appearance = Appearance10
        Me.DT_Uhrada.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Uhrada.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.DT_Uhrada.DateButtons.Add(DateButton2)
        Me.DT_Uhrada.Location = New System.Drawing.Point(163, 19)
        Me.DT_Uhrada.Name = "DT_Uhrada"
        Me.DT_Uhrada.NonAutoSizeHeight = 23
        Me.DT_Uhrada.Size = New System.Drawing.Size(90, 21)
        Me.DT_Uhrada.TabIndex = 122
        Me.DT_Uhrada.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Uhrada.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        'TxtVarSymbol
        Me.TxtVarSymbol.AutoTranslate = True
        Me.TxtVarSymbol.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtVarSymbol.Location = New System.Drawing.Point(163, 65)
        Me.TxtVarSymbol.Name = "TxtVarSymbol"
        Me.TxtVarSymbol.Size = New System.Drawing.Size(284, 19)
        Me.TxtVarSymbol.TabIndex = 125
        'Label15
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.Label15.Appearance = Appearance11
        Me.Label15.AutoTranslate = True
        Me.Label15.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(5, 19)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(156, 20)
        Me.Label15.TabIndex = 123
        Me.Label15.Tag = "<LS:40#>"
        Me.Label15.Text = "Uhradit dne :"
        'CboFormaUhrady
        Me.CboFormaUhrady.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboFormaUhrady.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.CboFormaUhrady.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboFormaUhrady.Location = New System.Drawing.Point(163, 86)
        Me.CboFormaUhrady.Name = "CboFormaUhrady"
        Me.CboFormaUhrady.Size = New System.Drawing.Size(284, 19)
        Me.CboFormaUhrady.TabIndex = 317
        'Label36
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.Label36.Appearance = Appearance12
        Me.Label36.AutoTranslate = True
        Me.Label36.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(5, 86)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(156, 20)
        Me.Label36.TabIndex = 316
        Me.Label36.Tag = "<LS:43#>"
        Me.Label36.Text = "Forma úhrady :"
        'nmKurzDPH
        Me.nmKurzDPH.AcceptNegative = False
        Me.nmKurzDPH.AutoSize = False
        Me.nmKurzDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmKurzDPH.FormatString = "#0.0000"
        Me.nmKurzDPH.IsCurrencyEditor = False
        Me.nmKurzDPH.Location = New System.Drawing.Point(321, 52)
        Me.nmKurzDPH.MaskInput = "nn.nnnn"
        Me.nmKurzDPH.Name = "nmKurzDPH"
        Me.nmKurzDPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmKurzDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmKurzDPH.Size = New System.Drawing.Size(90, 20)
        Me.nmKurzDPH.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.nmKurzDPH.TabIndex = 336
        'ExchangeRateLabel
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.TextVAlignAsString = "Middle"
        Me.ExchangeRateLabel.Appearance = Appearance13
        Me.ExchangeRateLabel.AutoTranslate = True
        Me.ExchangeRateLabel.BackColorInternal = System.Drawing.Color.Transparent
        Me.ExchangeRateLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExchangeRateLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExchangeRateLabel.Location = New System.Drawing.Point(319, 31)
        Me.ExchangeRateLabel.Name = "ExchangeRateLabel"
        Me.ExchangeRateLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ExchangeRateLabel.Size = New System.Drawing.Size(90, 20)
        Me.ExchangeRateLabel.TabIndex = 335
        Me.ExchangeRateLabel.Tag = "<LS:60#>"
        Me.ExchangeRateLabel.Text = "Kurz pro DPH :"
        'nmKurz
        Me.nmKurz.AcceptNegative = False
        Me.nmKurz.AutoSize = False
        Me.nmKurz.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmKurz.FormatString = "#0.0000"
        Me.nmKurz.IsCurrencyEditor = False
        Me.nmKurz.Location = New System.Drawing.Point(229, 52)
        Me.nmKurz.MaskInput = "nn.nnnn"
        Me.nmKurz.Name = "nmKurz"
        Me.nmKurz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmKurz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmKurz.Size = New System.Drawing.Size(90, 20)
        Me.nmKurz.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.nmKurz.TabIndex = 334
        'CboMenaCizi
        Me.CboMenaCizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboMenaCizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.CboMenaCizi.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboMenaCizi.Location = New System.Drawing.Point(137, 53)
        Me.CboMenaCizi.Name = "CboMenaCizi"
        Me.CboMenaCizi.Size = New System.Drawing.Size(88, 19)
        Me.CboMenaCizi.TabIndex = 132
        'TotalLabel
        Appearance14.TextHAlignAsString = "Left"
        Appearance14.TextVAlignAsString = "Middle"
        Me.TotalLabel.Appearance = Appearance14
        Me.TotalLabel.AutoTranslate = True
        Me.TotalLabel.BackColorInternal = System.Drawing.Color.Transparent
        Me.TotalLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.TotalLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TotalLabel.Location = New System.Drawing.Point(229, 31)
        Me.TotalLabel.Name = "TotalLabel"
        Me.TotalLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TotalLabel.Size = New System.Drawing.Size(90, 20)
        Me.TotalLabel.TabIndex = 323
        Me.TotalLabel.Tag = "<LS:59#>"
        Me.TotalLabel.Text = "Kurz :"
        'nmCelkem
        Me.nmCelkem.AcceptNegative = False
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Me.nmCelkem.Appearance = Appearance15
        Me.nmCelkem.AutoSize = False
        Me.nmCelkem.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmCelkem.FormatString = "## ### ##0.00"
        Me.nmCelkem.IsCurrencyEditor = False
        Me.nmCelkem.Location = New System.Drawing.Point(321, 308)
        Me.nmCelkem.MaskInput = "nnnnnnnn.nn"
        Me.nmCelkem.Name = "nmCelkem"
        Me.nmCelkem.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCelkem.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCelkem.ReadOnly = True
        Me.nmCelkem.Size = New System.Drawing.Size(90, 20)
        Me.nmCelkem.TabIndex = 320
        'BtnStorno
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(875, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 7
        Me.BtnStorno.Tag = "<LS:81#>"
        Me.BtnStorno.Text = "Storno"
        'BtnOK
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance16.Image = My.Resources.Resources.Save_16
        Appearance16.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.BtnOK.Appearance = Appearance16
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(797, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 6
        Me.BtnOK.Tag = "<LS:80#>"
        Me.BtnOK.Text = "Uložit"
        'OptZavazek
        Me.OptZavazek.AutoTranslate = True
        Me.OptZavazek.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.OptZavazek.ForeColor = System.Drawing.Color.Crimson
        Me.OptZavazek.Location = New System.Drawing.Point(25, 7)
        Me.OptZavazek.Name = "OptZavazek"
        Me.OptZavazek.Size = New System.Drawing.Size(281, 34)
        Me.OptZavazek.TabIndex = 133
        Me.OptZavazek.Tag = "<LS:37#>"
        Me.OptZavazek.Text = "Náš závazek"
        'OptPohledavka
        Me.OptPohledavka.AutoTranslate = True
        Me.OptPohledavka.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.OptPohledavka.ForeColor = System.Drawing.Color.Black
        Me.OptPohledavka.Location = New System.Drawing.Point(25, 37)
        Me.OptPohledavka.Name = "OptPohledavka"
        Me.OptPohledavka.Size = New System.Drawing.Size(281, 28)
        Me.OptPohledavka.TabIndex = 134
        Me.OptPohledavka.Tag = "<LS:38#>"
        Me.OptPohledavka.Text = "Náše pohledávka"
        'BtnUhrady
        Me.BtnUhrady.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.Image = My.Resources.Resources.Certificate_Information
        Appearance17.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.BtnUhrady.Appearance = Appearance17
        Me.BtnUhrady.AutoTranslate = True
        Me.BtnUhrady.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnUhrady.Location = New System.Drawing.Point(719, 10)
        Me.BtnUhrady.Name = "BtnUhrady"
        Me.BtnUhrady.ShowOutline = False
        Me.BtnUhrady.Size = New System.Drawing.Size(72, 25)
        Me.BtnUhrady.TabIndex = 315
        Me.BtnUhrady.Tag = "<LS:79#>"
        Me.BtnUhrady.Text = "Úhrady"
        'AddSmlouvaPolozka_Fill_Panel
        Me.AddSmlouvaPolozka_Fill_Panel.Controls.Add(Me.UltraLabel3)
        Me.AddSmlouvaPolozka_Fill_Panel.Controls.Add(Me.BtnUnlock7)
        Me.AddSmlouvaPolozka_Fill_Panel.Controls.Add(Me.UltraGroupBox2)
        Me.AddSmlouvaPolozka_Fill_Panel.Controls.Add(Me.BtnUnlock6)
        Me.AddSmlouvaPolozka_Fill_Panel.Controls.Add(Me.UltraGroupBox1)
        Me.AddSmlouvaPolozka_Fill_Panel.Controls.Add(Me.BtnUnlock4)
        Me.AddSmlouvaPolozka_Fill_Panel.Controls.Add(Me.LblDatumZavedeni)
        Me.AddSmlouvaPolozka_Fill_Panel.Controls.Add(Me.OptPohledavka)
        Me.AddSmlouvaPolozka_Fill_Panel.Controls.Add(Me.LblUzivatel)
        Me.AddSmlouvaPolozka_Fill_Panel.Controls.Add(Me.OptZavazek)
        Me.AddSmlouvaPolozka_Fill_Panel.Controls.Add(Me.Label28)
        Me.AddSmlouvaPolozka_Fill_Panel.Controls.Add(Me.Label8)
        Me.AddSmlouvaPolozka_Fill_Panel.Controls.Add(Me.BtnPodpis7)
        Me.AddSmlouvaPolozka_Fill_Panel.Controls.Add(Me.Label16)
        Me.AddSmlouvaPolozka_Fill_Panel.Controls.Add(Me.LblDatum_SchvaleniUhrady)
        Me.AddSmlouvaPolozka_Fill_Panel.Controls.Add(Me.Label21)
        Me.AddSmlouvaPolozka_Fill_Panel.Controls.Add(Me.LblUzivatel_SchvaleniUhrady)
        Me.AddSmlouvaPolozka_Fill_Panel.Controls.Add(Me.LblUzivatel_Zauctovani)
        Me.AddSmlouvaPolozka_Fill_Panel.Controls.Add(Me.Label14)
        Me.AddSmlouvaPolozka_Fill_Panel.Controls.Add(Me.LblDatum_Zauctovani)
        Me.AddSmlouvaPolozka_Fill_Panel.Controls.Add(Me.BtnPodpis6)
        Me.AddSmlouvaPolozka_Fill_Panel.Controls.Add(Me.Label26)
        Me.AddSmlouvaPolozka_Fill_Panel.Controls.Add(Me.BtnPodpis4)
        Me.AddSmlouvaPolozka_Fill_Panel.Controls.Add(Me.LblUzivatel_FormalniSpravnost)
        Me.AddSmlouvaPolozka_Fill_Panel.Controls.Add(Me.LblDatum_FormalniSpravnost)
        Me.AddSmlouvaPolozka_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddSmlouvaPolozka_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddSmlouvaPolozka_Fill_Panel.Location = New System.Drawing.Point(0, 42)
        Me.AddSmlouvaPolozka_Fill_Panel.Name = "AddSmlouvaPolozka_Fill_Panel"
        Me.AddSmlouvaPolozka_Fill_Panel.Size = New System.Drawing.Size(957, 393)
        Me.AddSmlouvaPolozka_Fill_Panel.TabIndex = 0
        'UltraGroupBox2
        Me.UltraGroupBox2.AutoTranslate = True
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel14)
        Me.UltraGroupBox2.Controls.Add(Me.DT_ZdanPlneni)
        Me.UltraGroupBox2.Controls.Add(Me.Label1)
        Me.UltraGroupBox2.Controls.Add(Me.Label36)
        Me.UltraGroupBox2.Controls.Add(Me.Label13)
        Me.UltraGroupBox2.Controls.Add(Me.CboFormaUhrady)
        Me.UltraGroupBox2.Controls.Add(Me.DT_Splatnost)
        Me.UltraGroupBox2.Controls.Add(Me.DT_Uhrada)
        Me.UltraGroupBox2.Controls.Add(Me.Label15)
        Me.UltraGroupBox2.Controls.Add(Me.TxtVarSymbol)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(20, 76)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(463, 127)
        Me.UltraGroupBox2.TabIndex = 355
        Me.UltraGroupBox2.Tag = "<LS:39#>"
        Me.UltraGroupBox2.Text = "Snluvní závazek/pohledávka"
        'UltraLabel14
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel14.Appearance = Appearance18
        Me.UltraLabel14.AutoTranslate = True
        Me.UltraLabel14.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel14.Location = New System.Drawing.Point(278, 41)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(77, 20)
        Me.UltraLabel14.TabIndex = 319
        Me.UltraLabel14.Tag = "<LS:44#>"
        Me.UltraLabel14.Text = "DUZP :"
        'DT_ZdanPlneni
        Me.DT_ZdanPlneni.AllowNull = False
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Me.DT_ZdanPlneni.Appearance = Appearance19
        Me.DT_ZdanPlneni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_ZdanPlneni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.DT_ZdanPlneni.DateButtons.Add(DateButton3)
        Me.DT_ZdanPlneni.Location = New System.Drawing.Point(357, 41)
        Me.DT_ZdanPlneni.Name = "DT_ZdanPlneni"
        Me.DT_ZdanPlneni.NonAutoSizeHeight = 23
        Me.DT_ZdanPlneni.Size = New System.Drawing.Size(90, 21)
        Me.DT_ZdanPlneni.TabIndex = 318
        Me.DT_ZdanPlneni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_ZdanPlneni.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        'UltraGroupBox1
        Me.UltraGroupBox1.AutoTranslate = True
        Me.UltraGroupBox1.Controls.Add(Me.lblMenaCizi3)
        Me.UltraGroupBox1.Controls.Add(Me.lblMenaCizi2)
        Me.UltraGroupBox1.Controls.Add(Me.lblMenaCizi1)
        Me.UltraGroupBox1.Controls.Add(Me.lblMena3)
        Me.UltraGroupBox1.Controls.Add(Me.lblMena2)
        Me.UltraGroupBox1.Controls.Add(Me.lblMena1)
        Me.UltraGroupBox1.Controls.Add(Me.chkCiziMena)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel13)
        Me.UltraGroupBox1.Controls.Add(Me.nmCelkem_Cizi)
        Me.UltraGroupBox1.Controls.Add(Me.ForeignTotalLabel)
        Me.UltraGroupBox1.Controls.Add(Me.ForeignColumnLabel)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox1.Controls.Add(Me.nmZaklad_Zakladni_Cizi)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox1.Controls.Add(Me.nmCelkem_Zakladni_Cizi)
        Me.UltraGroupBox1.Controls.Add(Me.nmDPH_Snizena_Cizi)
        Me.UltraGroupBox1.Controls.Add(Me.nmDPH_Zakladni_Cizi)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel7)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel8)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel9)
        Me.UltraGroupBox1.Controls.Add(Me.nmZaklad_Snizena_Cizi)
        Me.UltraGroupBox1.Controls.Add(Me.nmCelkem_Snizena_Cizi)
        Me.UltraGroupBox1.Controls.Add(Me.CboMenaCizi)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel10)
        Me.UltraGroupBox1.Controls.Add(Me.TotalLabel)
        Me.UltraGroupBox1.Controls.Add(Me.nmZaklad_Osvobozena_Cizi)
        Me.UltraGroupBox1.Controls.Add(Me.nmKurz)
        Me.UltraGroupBox1.Controls.Add(Me.ExchangeRateLabel)
        Me.UltraGroupBox1.Controls.Add(Me.cboTypCeny)
        Me.UltraGroupBox1.Controls.Add(Me.nmKurzDPH)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox1.Controls.Add(Me.ReducedRateLabel)
        Me.UltraGroupBox1.Controls.Add(Me.nmCelkem)
        Me.UltraGroupBox1.Controls.Add(Me.nmZaklad_Zakladni)
        Me.UltraGroupBox1.Controls.Add(Me.DomesticColumnLabel)
        Me.UltraGroupBox1.Controls.Add(Me.nmCelkem_Zakladni)
        Me.UltraGroupBox1.Controls.Add(Me.nmDPH_Snizena)
        Me.UltraGroupBox1.Controls.Add(Me.nmDPH_Zakladni)
        Me.UltraGroupBox1.Controls.Add(Me.ReducedTotalLabel)
        Me.UltraGroupBox1.Controls.Add(Me.DomesticBaseLabel)
        Me.UltraGroupBox1.Controls.Add(Me.ReducedVatLabel)
        Me.UltraGroupBox1.Controls.Add(Me.nmZaklad_Snizena)
        Me.UltraGroupBox1.Controls.Add(Me.nmCelkem_Snizena)
        Me.UltraGroupBox1.Controls.Add(Me.DomesticVatLabel)
        Me.UltraGroupBox1.Controls.Add(Me.nmZaklad_Osvobozena)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(488, 9)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(448, 355)
        Me.UltraGroupBox1.TabIndex = 354
        Me.UltraGroupBox1.Tag = "<LS:56#>"
        Me.UltraGroupBox1.Text = "Výše smluvního závazku/pohledávky"
        'lblMenaCizi3
        Appearance20.TextHAlignAsString = "Left"
        Me.lblMenaCizi3.Appearance = Appearance20
        Me.lblMenaCizi3.AutoTranslate = False
        Me.lblMenaCizi3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMenaCizi3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMenaCizi3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMenaCizi3.Location = New System.Drawing.Point(413, 175)
        Me.lblMenaCizi3.Name = "lblMenaCizi3"
        Me.lblMenaCizi3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMenaCizi3.Size = New System.Drawing.Size(29, 19)
        Me.lblMenaCizi3.TabIndex = 382
        Me.lblMenaCizi3.Text = "---"
        'lblMenaCizi2
        Appearance21.TextHAlignAsString = "Left"
        Me.lblMenaCizi2.Appearance = Appearance21
        Me.lblMenaCizi2.AutoTranslate = False
        Me.lblMenaCizi2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMenaCizi2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMenaCizi2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMenaCizi2.Location = New System.Drawing.Point(413, 154)
        Me.lblMenaCizi2.Name = "lblMenaCizi2"
        Me.lblMenaCizi2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMenaCizi2.Size = New System.Drawing.Size(29, 19)
        Me.lblMenaCizi2.TabIndex = 381
        Me.lblMenaCizi2.Text = "---"
        'lblMenaCizi1
        Appearance22.TextHAlignAsString = "Left"
        Me.lblMenaCizi1.Appearance = Appearance22
        Me.lblMenaCizi1.AutoTranslate = False
        Me.lblMenaCizi1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMenaCizi1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMenaCizi1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMenaCizi1.Location = New System.Drawing.Point(413, 133)
        Me.lblMenaCizi1.Name = "lblMenaCizi1"
        Me.lblMenaCizi1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMenaCizi1.Size = New System.Drawing.Size(29, 19)
        Me.lblMenaCizi1.TabIndex = 380
        Me.lblMenaCizi1.Text = "---"
        'lblMena3
        Appearance23.TextHAlignAsString = "Left"
        Me.lblMena3.Appearance = Appearance23
        Me.lblMena3.AutoTranslate = False
        Me.lblMena3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena3.Location = New System.Drawing.Point(413, 308)
        Me.lblMena3.Name = "lblMena3"
        Me.lblMena3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena3.Size = New System.Drawing.Size(29, 19)
        Me.lblMena3.TabIndex = 379
        Me.lblMena3.Text = "---"
        'lblMena2
        Appearance24.TextHAlignAsString = "Left"
        Me.lblMena2.Appearance = Appearance24
        Me.lblMena2.AutoTranslate = False
        Me.lblMena2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena2.Location = New System.Drawing.Point(413, 287)
        Me.lblMena2.Name = "lblMena2"
        Me.lblMena2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena2.Size = New System.Drawing.Size(29, 19)
        Me.lblMena2.TabIndex = 378
        Me.lblMena2.Text = "---"
        'lblMena1
        Appearance25.TextHAlignAsString = "Left"
        Me.lblMena1.Appearance = Appearance25
        Me.lblMena1.AutoTranslate = False
        Me.lblMena1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena1.Location = New System.Drawing.Point(413, 266)
        Me.lblMena1.Name = "lblMena1"
        Me.lblMena1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena1.Size = New System.Drawing.Size(29, 19)
        Me.lblMena1.TabIndex = 377
        Me.lblMena1.Text = "---"
        'chkCiziMena
        Appearance26.TextHAlignAsString = "Right"
        Me.chkCiziMena.Appearance = Appearance26
        Me.chkCiziMena.AutoTranslate = True
        Me.chkCiziMena.BackColor = System.Drawing.Color.Transparent
        Me.chkCiziMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkCiziMena.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCiziMena.Location = New System.Drawing.Point(6, 53)
        Me.chkCiziMena.Name = "chkCiziMena"
        Me.chkCiziMena.Size = New System.Drawing.Size(129, 19)
        Me.chkCiziMena.TabIndex = 376
        Me.chkCiziMena.Tag = "<LS:57#>"
        Me.chkCiziMena.Text = "Doklad v cizí měně"
        'UltraLabel13
        Appearance27.TextHAlignAsString = "Right"
        Appearance27.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance27
        Me.UltraLabel13.AutoTranslate = True
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel13.Location = New System.Drawing.Point(234, 175)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel13.Size = New System.Drawing.Size(81, 20)
        Me.UltraLabel13.TabIndex = 375
        Me.UltraLabel13.Tag = "<LS:68#>"
        Me.UltraLabel13.Text = "Celkem :"
        'nmCelkem_Cizi
        Me.nmCelkem_Cizi.AcceptNegative = False
        Appearance28.BorderColor = System.Drawing.Color.Silver
        Me.nmCelkem_Cizi.Appearance = Appearance28
        Me.nmCelkem_Cizi.AutoSize = False
        Me.nmCelkem_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmCelkem_Cizi.FormatString = "## ### ##0.00"
        Me.nmCelkem_Cizi.IsCurrencyEditor = False
        Me.nmCelkem_Cizi.Location = New System.Drawing.Point(321, 175)
        Me.nmCelkem_Cizi.MaskInput = "nnnnnnnn.nn"
        Me.nmCelkem_Cizi.Name = "nmCelkem_Cizi"
        Me.nmCelkem_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCelkem_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCelkem_Cizi.ReadOnly = True
        Me.nmCelkem_Cizi.Size = New System.Drawing.Size(90, 20)
        Me.nmCelkem_Cizi.TabIndex = 374
        'ForeignTotalLabel
        Appearance29.TextHAlignAsString = "Right"
        Appearance29.TextVAlignAsString = "Middle"
        Me.ForeignTotalLabel.Appearance = Appearance29
        Me.ForeignTotalLabel.AutoTranslate = True
        Me.ForeignTotalLabel.BackColorInternal = System.Drawing.Color.Transparent
        Me.ForeignTotalLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeignTotalLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ForeignTotalLabel.Location = New System.Drawing.Point(234, 308)
        Me.ForeignTotalLabel.Name = "ForeignTotalLabel"
        Me.ForeignTotalLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ForeignTotalLabel.Size = New System.Drawing.Size(81, 20)
        Me.ForeignTotalLabel.TabIndex = 373
        Me.ForeignTotalLabel.Tag = "<LS:75#>"
        Me.ForeignTotalLabel.Text = "Celkem :"
        'ForeignColumnLabel
        Appearance30.TextHAlignAsString = "Left"
        Appearance30.TextVAlignAsString = "Middle"
        Me.ForeignColumnLabel.Appearance = Appearance30
        Me.ForeignColumnLabel.AutoTranslate = True
        Me.ForeignColumnLabel.BackColorInternal = System.Drawing.Color.Transparent
        Me.ForeignColumnLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeignColumnLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ForeignColumnLabel.Location = New System.Drawing.Point(137, 31)
        Me.ForeignColumnLabel.Name = "ForeignColumnLabel"
        Me.ForeignColumnLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ForeignColumnLabel.Size = New System.Drawing.Size(88, 20)
        Me.ForeignColumnLabel.TabIndex = 371
        Me.ForeignColumnLabel.Tag = "<LS:58#>"
        Me.ForeignColumnLabel.Text = "Měna :"
        'UltraLabel4
        Appearance31.TextHAlignAsString = "Left"
        Me.UltraLabel4.Appearance = Appearance31
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel4.Location = New System.Drawing.Point(156, 93)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel4.Size = New System.Drawing.Size(88, 16)
        Me.UltraLabel4.TabIndex = 364
        Me.UltraLabel4.Tag = "<LS:65#>"
        Me.UltraLabel4.Text = "Základ daně :"
        'nmZaklad_Zakladni_Cizi
        Me.nmZaklad_Zakladni_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Me.nmZaklad_Zakladni_Cizi.Appearance = Appearance32
        Me.nmZaklad_Zakladni_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmZaklad_Zakladni_Cizi.FormatString = "# ### ##0.00"
        Me.nmZaklad_Zakladni_Cizi.Location = New System.Drawing.Point(137, 154)
        Me.nmZaklad_Zakladni_Cizi.Name = "nmZaklad_Zakladni_Cizi"
        Me.nmZaklad_Zakladni_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmZaklad_Zakladni_Cizi.Size = New System.Drawing.Size(90, 19)
        Me.nmZaklad_Zakladni_Cizi.TabIndex = 368
        Me.nmZaklad_Zakladni_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'UltraLabel6
        Appearance33.TextHAlignAsString = "Right"
        Appearance33.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance33
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel6.Location = New System.Drawing.Point(6, 112)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel6.Size = New System.Drawing.Size(129, 20)
        Me.UltraLabel6.TabIndex = 358
        Me.UltraLabel6.Tag = "<LS:61#>"
        Me.UltraLabel6.Text = "Osvobozeno od DPH  :"
        'nmCelkem_Zakladni_Cizi
        Me.nmCelkem_Zakladni_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Me.nmCelkem_Zakladni_Cizi.Appearance = Appearance34
        Me.nmCelkem_Zakladni_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmCelkem_Zakladni_Cizi.FormatString = "# ### ##0.00"
        Me.nmCelkem_Zakladni_Cizi.Location = New System.Drawing.Point(321, 154)
        Me.nmCelkem_Zakladni_Cizi.Name = "nmCelkem_Zakladni_Cizi"
        Me.nmCelkem_Zakladni_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCelkem_Zakladni_Cizi.Size = New System.Drawing.Size(90, 19)
        Me.nmCelkem_Zakladni_Cizi.TabIndex = 370
        Me.nmCelkem_Zakladni_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'nmDPH_Snizena_Cizi
        Me.nmDPH_Snizena_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Me.nmDPH_Snizena_Cizi.Appearance = Appearance35
        Me.nmDPH_Snizena_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmDPH_Snizena_Cizi.FormatString = "# ### ##0.00"
        Me.nmDPH_Snizena_Cizi.Location = New System.Drawing.Point(229, 133)
        Me.nmDPH_Snizena_Cizi.Name = "nmDPH_Snizena_Cizi"
        Me.nmDPH_Snizena_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmDPH_Snizena_Cizi.Size = New System.Drawing.Size(90, 19)
        Me.nmDPH_Snizena_Cizi.TabIndex = 362
        Me.nmDPH_Snizena_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'nmDPH_Zakladni_Cizi
        Me.nmDPH_Zakladni_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance36.BorderColor = System.Drawing.Color.Silver
        Me.nmDPH_Zakladni_Cizi.Appearance = Appearance36
        Me.nmDPH_Zakladni_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmDPH_Zakladni_Cizi.FormatString = "# ### ##0.00"
        Me.nmDPH_Zakladni_Cizi.Location = New System.Drawing.Point(229, 154)
        Me.nmDPH_Zakladni_Cizi.Name = "nmDPH_Zakladni_Cizi"
        Me.nmDPH_Zakladni_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmDPH_Zakladni_Cizi.Size = New System.Drawing.Size(90, 19)
        Me.nmDPH_Zakladni_Cizi.TabIndex = 369
        Me.nmDPH_Zakladni_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'UltraLabel7
        Appearance37.TextHAlignAsString = "Left"
        Me.UltraLabel7.Appearance = Appearance37
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel7.Location = New System.Drawing.Point(342, 93)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel7.Size = New System.Drawing.Size(86, 16)
        Me.UltraLabel7.TabIndex = 360
        Me.UltraLabel7.Tag = "<LS:67#>"
        Me.UltraLabel7.Text = "Celkem s DPH :"
        'UltraLabel8
        Appearance38.TextHAlignAsString = "Right"
        Appearance38.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance38
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel8.Location = New System.Drawing.Point(6, 154)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel8.Size = New System.Drawing.Size(129, 20)
        Me.UltraLabel8.TabIndex = 367
        Me.UltraLabel8.Tag = "<LS:63#>"
        Me.UltraLabel8.Text = "Základní sazba DPH :"
        'UltraLabel9
        Appearance39.TextHAlignAsString = "Left"
        Me.UltraLabel9.Appearance = Appearance39
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel9.Location = New System.Drawing.Point(248, 93)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel9.Size = New System.Drawing.Size(90, 16)
        Me.UltraLabel9.TabIndex = 359
        Me.UltraLabel9.Tag = "<LS:66#>"
        Me.UltraLabel9.Text = "DPH :"
        'nmZaklad_Snizena_Cizi
        Me.nmZaklad_Snizena_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance40.BorderColor = System.Drawing.Color.Silver
        Me.nmZaklad_Snizena_Cizi.Appearance = Appearance40
        Me.nmZaklad_Snizena_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmZaklad_Snizena_Cizi.FormatString = "# ### ##0.00"
        Me.nmZaklad_Snizena_Cizi.Location = New System.Drawing.Point(137, 133)
        Me.nmZaklad_Snizena_Cizi.Name = "nmZaklad_Snizena_Cizi"
        Me.nmZaklad_Snizena_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmZaklad_Snizena_Cizi.Size = New System.Drawing.Size(90, 19)
        Me.nmZaklad_Snizena_Cizi.TabIndex = 366
        Me.nmZaklad_Snizena_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'nmCelkem_Snizena_Cizi
        Me.nmCelkem_Snizena_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance41.BorderColor = System.Drawing.Color.Silver
        Me.nmCelkem_Snizena_Cizi.Appearance = Appearance41
        Me.nmCelkem_Snizena_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmCelkem_Snizena_Cizi.FormatString = "# ### ##0.00"
        Me.nmCelkem_Snizena_Cizi.Location = New System.Drawing.Point(321, 133)
        Me.nmCelkem_Snizena_Cizi.Name = "nmCelkem_Snizena_Cizi"
        Me.nmCelkem_Snizena_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCelkem_Snizena_Cizi.Size = New System.Drawing.Size(90, 19)
        Me.nmCelkem_Snizena_Cizi.TabIndex = 363
        Me.nmCelkem_Snizena_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'UltraLabel10
        Appearance42.TextHAlignAsString = "Right"
        Appearance42.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance42
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel10.Location = New System.Drawing.Point(6, 133)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel10.Size = New System.Drawing.Size(129, 22)
        Me.UltraLabel10.TabIndex = 365
        Me.UltraLabel10.Tag = "<LS:62#>"
        Me.UltraLabel10.Text = "Snížená sazba DPH :"
        'nmZaklad_Osvobozena_Cizi
        Me.nmZaklad_Osvobozena_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance43.BorderColor = System.Drawing.Color.Silver
        Me.nmZaklad_Osvobozena_Cizi.Appearance = Appearance43
        Me.nmZaklad_Osvobozena_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmZaklad_Osvobozena_Cizi.FormatString = "# ### ##0.00"
        Me.nmZaklad_Osvobozena_Cizi.Location = New System.Drawing.Point(137, 112)
        Me.nmZaklad_Osvobozena_Cizi.Name = "nmZaklad_Osvobozena_Cizi"
        Me.nmZaklad_Osvobozena_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmZaklad_Osvobozena_Cizi.Size = New System.Drawing.Size(90, 19)
        Me.nmZaklad_Osvobozena_Cizi.TabIndex = 361
        Me.nmZaklad_Osvobozena_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'cboTypCeny
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Me.cboTypCeny.Appearance = Appearance44
        Me.cboTypCeny.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboTypCeny.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cboTypCeny.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboTypCeny.Location = New System.Drawing.Point(137, 175)
        Me.cboTypCeny.Name = "cboTypCeny"
        Me.cboTypCeny.Size = New System.Drawing.Size(91, 19)
        Me.cboTypCeny.TabIndex = 357
        'UltraLabel5
        Appearance45.TextHAlignAsString = "Right"
        Appearance45.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance45
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel5.Location = New System.Drawing.Point(6, 174)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel5.Size = New System.Drawing.Size(129, 20)
        Me.UltraLabel5.TabIndex = 356
        Me.UltraLabel5.Tag = "<LS:64#>"
        Me.UltraLabel5.Text = "Typ ceny :"
        'ReducedRateLabel
        Appearance46.TextHAlignAsString = "Left"
        Me.ReducedRateLabel.Appearance = Appearance46
        Me.ReducedRateLabel.AutoTranslate = True
        Me.ReducedRateLabel.BackColorInternal = System.Drawing.Color.Transparent
        Me.ReducedRateLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReducedRateLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ReducedRateLabel.Location = New System.Drawing.Point(137, 227)
        Me.ReducedRateLabel.Name = "ReducedRateLabel"
        Me.ReducedRateLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReducedRateLabel.Size = New System.Drawing.Size(88, 16)
        Me.ReducedRateLabel.TabIndex = 347
        Me.ReducedRateLabel.Tag = "<LS:72#>"
        Me.ReducedRateLabel.Text = "Základ daně :"
        'nmZaklad_Zakladni
        Me.nmZaklad_Zakladni.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Me.nmZaklad_Zakladni.Appearance = Appearance47
        Me.nmZaklad_Zakladni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmZaklad_Zakladni.FormatString = "# ### ##0.00"
        Me.nmZaklad_Zakladni.Location = New System.Drawing.Point(137, 287)
        Me.nmZaklad_Zakladni.Name = "nmZaklad_Zakladni"
        Me.nmZaklad_Zakladni.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmZaklad_Zakladni.ReadOnly = True
        Me.nmZaklad_Zakladni.Size = New System.Drawing.Size(90, 19)
        Me.nmZaklad_Zakladni.TabIndex = 351
        Me.nmZaklad_Zakladni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'DomesticColumnLabel
        Appearance48.TextHAlignAsString = "Right"
        Appearance48.TextVAlignAsString = "Middle"
        Me.DomesticColumnLabel.Appearance = Appearance48
        Me.DomesticColumnLabel.AutoTranslate = True
        Me.DomesticColumnLabel.BackColorInternal = System.Drawing.Color.Transparent
        Me.DomesticColumnLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.DomesticColumnLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DomesticColumnLabel.Location = New System.Drawing.Point(6, 244)
        Me.DomesticColumnLabel.Name = "DomesticColumnLabel"
        Me.DomesticColumnLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DomesticColumnLabel.Size = New System.Drawing.Size(129, 20)
        Me.DomesticColumnLabel.TabIndex = 341
        Me.DomesticColumnLabel.Tag = "<LS:69#>"
        Me.DomesticColumnLabel.Text = "Osvobozeno od DPH  :"
        'nmCelkem_Zakladni
        Me.nmCelkem_Zakladni.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance49.BorderColor = System.Drawing.Color.Silver
        Me.nmCelkem_Zakladni.Appearance = Appearance49
        Me.nmCelkem_Zakladni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmCelkem_Zakladni.FormatString = "# ### ##0.00"
        Me.nmCelkem_Zakladni.Location = New System.Drawing.Point(321, 287)
        Me.nmCelkem_Zakladni.Name = "nmCelkem_Zakladni"
        Me.nmCelkem_Zakladni.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCelkem_Zakladni.ReadOnly = True
        Me.nmCelkem_Zakladni.Size = New System.Drawing.Size(90, 19)
        Me.nmCelkem_Zakladni.TabIndex = 353
        Me.nmCelkem_Zakladni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'nmDPH_Snizena
        Me.nmDPH_Snizena.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance50.BorderColor = System.Drawing.Color.Silver
        Me.nmDPH_Snizena.Appearance = Appearance50
        Me.nmDPH_Snizena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmDPH_Snizena.FormatString = "# ### ##0.00"
        Me.nmDPH_Snizena.Location = New System.Drawing.Point(229, 266)
        Me.nmDPH_Snizena.Name = "nmDPH_Snizena"
        Me.nmDPH_Snizena.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmDPH_Snizena.ReadOnly = True
        Me.nmDPH_Snizena.Size = New System.Drawing.Size(90, 19)
        Me.nmDPH_Snizena.TabIndex = 345
        Me.nmDPH_Snizena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'nmDPH_Zakladni
        Me.nmDPH_Zakladni.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance51.BorderColor = System.Drawing.Color.Silver
        Me.nmDPH_Zakladni.Appearance = Appearance51
        Me.nmDPH_Zakladni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmDPH_Zakladni.FormatString = "# ### ##0.00"
        Me.nmDPH_Zakladni.Location = New System.Drawing.Point(229, 287)
        Me.nmDPH_Zakladni.Name = "nmDPH_Zakladni"
        Me.nmDPH_Zakladni.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmDPH_Zakladni.ReadOnly = True
        Me.nmDPH_Zakladni.Size = New System.Drawing.Size(90, 19)
        Me.nmDPH_Zakladni.TabIndex = 352
        Me.nmDPH_Zakladni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'ReducedTotalLabel
        Appearance52.TextHAlignAsString = "Left"
        Me.ReducedTotalLabel.Appearance = Appearance52
        Me.ReducedTotalLabel.AutoTranslate = True
        Me.ReducedTotalLabel.BackColorInternal = System.Drawing.Color.Transparent
        Me.ReducedTotalLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReducedTotalLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ReducedTotalLabel.Location = New System.Drawing.Point(323, 227)
        Me.ReducedTotalLabel.Name = "ReducedTotalLabel"
        Me.ReducedTotalLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReducedTotalLabel.Size = New System.Drawing.Size(86, 16)
        Me.ReducedTotalLabel.TabIndex = 343
        Me.ReducedTotalLabel.Tag = "<LS:74#>"
        Me.ReducedTotalLabel.Text = "Celkem s DPH :"
        'DomesticBaseLabel
        Appearance53.TextHAlignAsString = "Right"
        Appearance53.TextVAlignAsString = "Middle"
        Me.DomesticBaseLabel.Appearance = Appearance53
        Me.DomesticBaseLabel.AutoTranslate = True
        Me.DomesticBaseLabel.BackColorInternal = System.Drawing.Color.Transparent
        Me.DomesticBaseLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.DomesticBaseLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DomesticBaseLabel.Location = New System.Drawing.Point(6, 286)
        Me.DomesticBaseLabel.Name = "DomesticBaseLabel"
        Me.DomesticBaseLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DomesticBaseLabel.Size = New System.Drawing.Size(129, 20)
        Me.DomesticBaseLabel.TabIndex = 350
        Me.DomesticBaseLabel.Tag = "<LS:71#>"
        Me.DomesticBaseLabel.Text = "Základní sazba DPH :"
        'ReducedVatLabel
        Appearance54.TextHAlignAsString = "Left"
        Me.ReducedVatLabel.Appearance = Appearance54
        Me.ReducedVatLabel.AutoTranslate = True
        Me.ReducedVatLabel.BackColorInternal = System.Drawing.Color.Transparent
        Me.ReducedVatLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReducedVatLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ReducedVatLabel.Location = New System.Drawing.Point(229, 227)
        Me.ReducedVatLabel.Name = "ReducedVatLabel"
        Me.ReducedVatLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReducedVatLabel.Size = New System.Drawing.Size(90, 16)
        Me.ReducedVatLabel.TabIndex = 342
        Me.ReducedVatLabel.Tag = "<LS:73#>"
        Me.ReducedVatLabel.Text = "DPH :"
        'nmZaklad_Snizena
        Me.nmZaklad_Snizena.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance55.BorderColor = System.Drawing.Color.Silver
        Me.nmZaklad_Snizena.Appearance = Appearance55
        Me.nmZaklad_Snizena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmZaklad_Snizena.FormatString = "# ### ##0.00"
        Me.nmZaklad_Snizena.Location = New System.Drawing.Point(137, 266)
        Me.nmZaklad_Snizena.Name = "nmZaklad_Snizena"
        Me.nmZaklad_Snizena.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmZaklad_Snizena.ReadOnly = True
        Me.nmZaklad_Snizena.Size = New System.Drawing.Size(90, 19)
        Me.nmZaklad_Snizena.TabIndex = 349
        Me.nmZaklad_Snizena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'nmCelkem_Snizena
        Me.nmCelkem_Snizena.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance56.BorderColor = System.Drawing.Color.Silver
        Me.nmCelkem_Snizena.Appearance = Appearance56
        Me.nmCelkem_Snizena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmCelkem_Snizena.FormatString = "# ### ##0.00"
        Me.nmCelkem_Snizena.Location = New System.Drawing.Point(321, 266)
        Me.nmCelkem_Snizena.Name = "nmCelkem_Snizena"
        Me.nmCelkem_Snizena.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCelkem_Snizena.ReadOnly = True
        Me.nmCelkem_Snizena.Size = New System.Drawing.Size(90, 19)
        Me.nmCelkem_Snizena.TabIndex = 346
        Me.nmCelkem_Snizena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'DomesticVatLabel
        Appearance57.TextHAlignAsString = "Right"
        Appearance57.TextVAlignAsString = "Middle"
        Me.DomesticVatLabel.Appearance = Appearance57
        Me.DomesticVatLabel.AutoTranslate = True
        Me.DomesticVatLabel.BackColorInternal = System.Drawing.Color.Transparent
        Me.DomesticVatLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.DomesticVatLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DomesticVatLabel.Location = New System.Drawing.Point(6, 265)
        Me.DomesticVatLabel.Name = "DomesticVatLabel"
        Me.DomesticVatLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DomesticVatLabel.Size = New System.Drawing.Size(129, 20)
        Me.DomesticVatLabel.TabIndex = 348
        Me.DomesticVatLabel.Tag = "<LS:70#>"
        Me.DomesticVatLabel.Text = "Snížená sazba DPH :"
        'nmZaklad_Osvobozena
        Me.nmZaklad_Osvobozena.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance58.BorderColor = System.Drawing.Color.Silver
        Me.nmZaklad_Osvobozena.Appearance = Appearance58
        Me.nmZaklad_Osvobozena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmZaklad_Osvobozena.FormatString = "# ### ##0.00"
        Me.nmZaklad_Osvobozena.Location = New System.Drawing.Point(137, 245)
        Me.nmZaklad_Osvobozena.Name = "nmZaklad_Osvobozena"
        Me.nmZaklad_Osvobozena.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmZaklad_Osvobozena.ReadOnly = True
        Me.nmZaklad_Osvobozena.Size = New System.Drawing.Size(90, 19)
        Me.nmZaklad_Osvobozena.TabIndex = 344
        Me.nmZaklad_Osvobozena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'btnCleneniDPH
        Me.btnCleneniDPH.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance59.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.btnCleneniDPH.Appearance = Appearance59
        Me.btnCleneniDPH.AutoTranslate = True
        Me.btnCleneniDPH.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnCleneniDPH.Location = New System.Drawing.Point(97, 10)
        Me.btnCleneniDPH.Name = "btnCleneniDPH"
        Me.btnCleneniDPH.ShowOutline = False
        Me.btnCleneniDPH.Size = New System.Drawing.Size(80, 25)
        Me.btnCleneniDPH.TabIndex = 340
        Me.btnCleneniDPH.Tag = "<LS:77#>"
        Me.btnCleneniDPH.Text = "Členění DPH"
        'btnUctovani
        Me.btnUctovani.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance60.Image = My.Resources.Resources.Book_Dictionary
        Appearance60.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.btnUctovani.Appearance = Appearance60
        Me.btnUctovani.AutoTranslate = True
        Me.btnUctovani.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnUctovani.Location = New System.Drawing.Point(624, 10)
        Me.btnUctovani.Name = "btnUctovani"
        Me.btnUctovani.ShowOutline = False
        Me.btnUctovani.Size = New System.Drawing.Size(89, 25)
        Me.btnUctovani.TabIndex = 339
        Me.btnUctovani.Tag = "<LS:78#>"
        Me.btnUctovani.Text = "Zaúčtování"
        'BtnPredkontace
        Me.BtnPredkontace.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance61.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.BtnPredkontace.Appearance = Appearance61
        Me.BtnPredkontace.AutoTranslate = True
        Me.BtnPredkontace.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnPredkontace.Location = New System.Drawing.Point(11, 10)
        Me.BtnPredkontace.Name = "BtnPredkontace"
        Me.BtnPredkontace.ShowOutline = False
        Me.BtnPredkontace.Size = New System.Drawing.Size(80, 25)
        Me.BtnPredkontace.TabIndex = 338
        Me.BtnPredkontace.Tag = "<LS:76#>"
        Me.BtnPredkontace.Text = "Předkontace"
        'Panel1
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.btnCleneniDPH)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Controls.Add(Me.btnUctovani)
        Me.Panel1.Controls.Add(Me.BtnUhrady)
        Me.Panel1.Controls.Add(Me.BtnPredkontace)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 435)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(957, 44)
        Me.Panel1.TabIndex = 378
        'UltraLabel2
        Appearance62.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance62.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraLabel2.Appearance = Appearance62
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(957, 1)
        Me.UltraLabel2.TabIndex = 10
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'ICaptionEditForm1
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Položka smlouvy"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Document_Suggestions2
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(957, 42)
        Me.ICaptionEditForm1.TabIndex = 381
        'AddSmlouvaPolozka
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(957, 479)
        Me.Controls.Add(Me.AddSmlouvaPolozka_Fill_Panel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.MaximizeBox = False
        Me.Name = "AddSmlouvaPolozka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:36#>"
        Me.Text = "Položka smlouvy"
        CType(Me.DT_Splatnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Uhrada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtVarSymbol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboFormaUhrady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmKurzDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmKurz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMenaCizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCelkem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddSmlouvaPolozka_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.DT_ZdanPlneni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.chkCiziMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCelkem_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmZaklad_Zakladni_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCelkem_Zakladni_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmDPH_Snizena_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmDPH_Zakladni_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmZaklad_Snizena_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCelkem_Snizena_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmZaklad_Osvobozena_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTypCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmZaklad_Zakladni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCelkem_Zakladni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmDPH_Snizena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmDPH_Zakladni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmZaklad_Snizena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCelkem_Snizena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmZaklad_Osvobozena, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
