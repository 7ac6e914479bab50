Partial Public Class Factoring
    Inherits Ixleza.Controls.IForm

#Region "Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Factoring))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraComboEditor1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraNumericEditor1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.UltraNumericEditor2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.LblMena2 = New Ixleza.Controls.ILabel
        Me.Label12 = New Ixleza.Controls.ILabel
        Me.nm_Celkem = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblMena1 = New Ixleza.Controls.ILabel
        Me.LblPredpisInfo = New Ixleza.Controls.ILabel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.Label22 = New Ixleza.Controls.ILabel
        Me.nm_KUhrade = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.CboMena = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.nm_Poplatky = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Label11 = New Ixleza.Controls.ILabel
        Me.CboMenaCizi = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.nm_Castka_Cizi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Label9 = New Ixleza.Controls.ILabel
        Me.Label10 = New Ixleza.Controls.ILabel
        Me.nm_Kurz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Label6 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.BtnUnlock6 = New Ixleza.Controls.IStandardButton
        Me.BtnPodpis6 = New Ixleza.Controls.IStandardButton
        Me.LblDatum_Zauctovani = New Ixleza.Controls.ILabel
        Me.LblUzivatel_Zauctovani = New Ixleza.Controls.ILabel
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.BtnUnlock7 = New Ixleza.Controls.IStandardButton
        Me.BtnUnlock4 = New Ixleza.Controls.IStandardButton
        Me.BtnUnlock2 = New Ixleza.Controls.IStandardButton
        Me.BtnUnlock1 = New Ixleza.Controls.IStandardButton
        Me.LblDatumZavedeni = New Ixleza.Controls.ILabel
        Me.Label28 = New Ixleza.Controls.ILabel
        Me.BtnPodpis7 = New Ixleza.Controls.IStandardButton
        Me.LblDatum_SchvaleniUhrady = New Ixleza.Controls.ILabel
        Me.LblUzivatel_SchvaleniUhrady = New Ixleza.Controls.ILabel
        Me.Label14 = New Ixleza.Controls.ILabel
        Me.BtnPodpis4 = New Ixleza.Controls.IStandardButton
        Me.BtnPodpis2 = New Ixleza.Controls.IStandardButton
        Me.BtnPodpis1 = New Ixleza.Controls.IStandardButton
        Me.LblDatum_FormalniSpravnost = New Ixleza.Controls.ILabel
        Me.LblUzivatel_FormalniSpravnost = New Ixleza.Controls.ILabel
        Me.Label26 = New Ixleza.Controls.ILabel
        Me.LblDatum_NavedeniPolozek = New Ixleza.Controls.ILabel
        Me.LblUzivatel_NavedeniPolozek = New Ixleza.Controls.ILabel
        Me.Label17 = New Ixleza.Controls.ILabel
        Me.Label16 = New Ixleza.Controls.ILabel
        Me.Label15 = New Ixleza.Controls.ILabel
        Me.LblDatum_Zavedeni = New Ixleza.Controls.ILabel
        Me.LblUzivatel_Zavedeni = New Ixleza.Controls.ILabel
        Me.Label13 = New Ixleza.Controls.ILabel
        Me.LblUzivatel = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.BtnExtractVariabil = New Ixleza.Controls.IStandardButton
        Me.TxtVarSymbol = New Ixleza.Controls.ITextEditor
        Me.Label8 = New Ixleza.Controls.ILabel
        Me.TxtCislo = New Ixleza.Controls.ITextEditor
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.DT_Vystaveni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.CboFormaUhrady = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.DT_Splatnost = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label19 = New Ixleza.Controls.ILabel
        Me.LblCislo = New Ixleza.Controls.ILabel
        Me.Label21 = New Ixleza.Controls.ILabel
        Me.Label36 = New Ixleza.Controls.ILabel
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.LblStredisko = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Files_Attached1 = New Core.FilesView
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.AX_Zakaznik1 = New Ixleza.Partneri.ctlPartner
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GB_RozpisDPH = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.GB_RozpisDPH2 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Synaptic_Factoring_Doklady1 = New Synaptic_Factoring_Doklady
        Me.BtnUhrady = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.Button1 = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabControl2 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.BtnDenikDokladu = New Ixleza.Controls.IStandardButton
        Me.TbcDodavatel = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage5 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.Factoring_Fill_Panel = New System.Windows.Forms.Panel
        Me._Factoring_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Factoring_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Factoring_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Factoring_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.UltraComboEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraNumericEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Celkem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_KUhrade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Poplatky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMenaCizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Castka_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl11.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.TxtVarSymbol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Vystaveni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboFormaUhrady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Splatnost, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.GB_RozpisDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_RozpisDPH.SuspendLayout()
        CType(Me.GB_RozpisDPH2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_RozpisDPH2.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        CType(Me.TbcDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbcDodavatel.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Factoring_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.UltraComboEditor1)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraNumericEditor1)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraNumericEditor2)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl7.Controls.Add(Me.LblMena2)
        Me.UltraTabPageControl7.Controls.Add(Me.Label12)
        Me.UltraTabPageControl7.Controls.Add(Me.nm_Celkem)
        Me.UltraTabPageControl7.Controls.Add(Me.LblMena1)
        Me.UltraTabPageControl7.Controls.Add(Me.LblPredpisInfo)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl7.Controls.Add(Me.Label22)
        Me.UltraTabPageControl7.Controls.Add(Me.nm_KUhrade)
        Me.UltraTabPageControl7.Controls.Add(Me.CboMena)
        Me.UltraTabPageControl7.Controls.Add(Me.Label3)
        Me.UltraTabPageControl7.Controls.Add(Me.nm_Poplatky)
        Me.UltraTabPageControl7.Controls.Add(Me.Label11)
        Me.UltraTabPageControl7.Controls.Add(Me.CboMenaCizi)
        Me.UltraTabPageControl7.Controls.Add(Me.nm_Castka_Cizi)
        Me.UltraTabPageControl7.Controls.Add(Me.Label9)
        Me.UltraTabPageControl7.Controls.Add(Me.Label10)
        Me.UltraTabPageControl7.Controls.Add(Me.nm_Kurz)
        Me.UltraTabPageControl7.Controls.Add(Me.Label6)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(402, 267)
        '
        'UltraComboEditor1
        '
        Me.UltraComboEditor1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraComboEditor1.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.UltraComboEditor1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraComboEditor1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.UltraComboEditor1.Location = New System.Drawing.Point(329, 91)
        Me.UltraComboEditor1.Name = "UltraComboEditor1"
        Me.UltraComboEditor1.Size = New System.Drawing.Size(58, 19)
        Me.UltraComboEditor1.TabIndex = 343
        '
        'UltraNumericEditor1
        '
        Me.UltraNumericEditor1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraNumericEditor1.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.UltraNumericEditor1.FormatString = "# ### ##0.000"
        Me.UltraNumericEditor1.Location = New System.Drawing.Point(135, 91)
        Me.UltraNumericEditor1.MaskInput = "nnnnnnnnn.nnn"
        Me.UltraNumericEditor1.Name = "UltraNumericEditor1"
        Me.UltraNumericEditor1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.UltraNumericEditor1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor1.Size = New System.Drawing.Size(146, 19)
        Me.UltraNumericEditor1.TabIndex = 342
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance4
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel1.Location = New System.Drawing.Point(283, 91)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(44, 20)
        Me.UltraLabel1.TabIndex = 341
        Me.UltraLabel1.Tag = "<LS:84#>"
        Me.UltraLabel1.Text = "Měna :"
        '
        'UltraLabel2
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance5
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel2.Location = New System.Drawing.Point(7, 93)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(126, 18)
        Me.UltraLabel2.TabIndex = 340
        Me.UltraLabel2.Tag = "<LS:78#>"
        Me.UltraLabel2.Text = "Částka v cizí měně :"
        '
        'UltraNumericEditor2
        '
        Me.UltraNumericEditor2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraNumericEditor2.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.UltraNumericEditor2.FormatString = "#0.0000"
        Me.UltraNumericEditor2.Location = New System.Drawing.Point(135, 113)
        Me.UltraNumericEditor2.MaskInput = "nnnnn.nnnn"
        Me.UltraNumericEditor2.Name = "UltraNumericEditor2"
        Me.UltraNumericEditor2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.UltraNumericEditor2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor2.Size = New System.Drawing.Size(146, 19)
        Me.UltraNumericEditor2.TabIndex = 339
        '
        'UltraLabel5
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.UltraLabel5.Appearance = Appearance6
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel5.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel5.Location = New System.Drawing.Point(7, 113)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(126, 20)
        Me.UltraLabel5.TabIndex = 338
        Me.UltraLabel5.Tag = "<LS:79#>"
        Me.UltraLabel5.Text = "Kurz :"
        '
        'LblMena2
        '
        Appearance7.TextHAlignAsString = "Left"
        Me.LblMena2.Appearance = Appearance7
        Me.LblMena2.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena2.Location = New System.Drawing.Point(326, 236)
        Me.LblMena2.Name = "LblMena2"
        Me.LblMena2.Size = New System.Drawing.Size(60, 18)
        Me.LblMena2.TabIndex = 337
        Me.LblMena2.Text = "---"
        '
        'Label12
        '
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance8.TextHAlignAsString = "Right"
        Me.Label12.Appearance = Appearance8
        Me.Label12.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(6, 194)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(124, 18)
        Me.Label12.TabIndex = 335
        Me.Label12.Tag = "<LS:80#>"
        Me.Label12.Text = "Celkem  :"
        '
        'nm_Celkem
        '
        Me.nm_Celkem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nm_Celkem.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Celkem.FormatString = "# ### ##0.000"
        Me.nm_Celkem.Location = New System.Drawing.Point(132, 194)
        Me.nm_Celkem.MaskInput = "nnnnnnnnn.nnn"
        Me.nm_Celkem.Name = "nm_Celkem"
        Me.nm_Celkem.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Celkem.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Celkem.ReadOnly = True
        Me.nm_Celkem.Size = New System.Drawing.Size(148, 19)
        Me.nm_Celkem.TabIndex = 336
        '
        'LblMena1
        '
        Appearance9.TextHAlignAsString = "Left"
        Me.LblMena1.Appearance = Appearance9
        Me.LblMena1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena1.Location = New System.Drawing.Point(326, 216)
        Me.LblMena1.Name = "LblMena1"
        Me.LblMena1.Size = New System.Drawing.Size(60, 18)
        Me.LblMena1.TabIndex = 334
        Me.LblMena1.Text = "---"
        '
        'LblPredpisInfo
        '
        Me.LblPredpisInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblPredpisInfo.Location = New System.Drawing.Point(0, 0)
        Me.LblPredpisInfo.Name = "LblPredpisInfo"
        Me.LblPredpisInfo.Padding = New System.Drawing.Size(5, 0)
        Me.LblPredpisInfo.Size = New System.Drawing.Size(402, 26)
        Me.LblPredpisInfo.TabIndex = 317
        Me.LblPredpisInfo.Tag = "<LS:75#>"
        Me.LblPredpisInfo.Text = "Celková částka k úhradě"
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Crimson
        Me.UltraLabel4.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.UltraLabel4.Location = New System.Drawing.Point(8, 176)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(386, 6)
        Me.UltraLabel4.TabIndex = 304
        '
        'Label22
        '
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance13.TextHAlignAsString = "Right"
        Me.Label22.Appearance = Appearance13
        Me.Label22.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(6, 234)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(124, 20)
        Me.Label22.TabIndex = 275
        Me.Label22.Tag = "<LS:82#>"
        Me.Label22.Text = "Celkem k úhradě :"
        '
        'nm_KUhrade
        '
        Me.nm_KUhrade.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nm_KUhrade.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_KUhrade.FormatString = "# ### ##0.000"
        Me.nm_KUhrade.Location = New System.Drawing.Point(132, 234)
        Me.nm_KUhrade.MaskInput = "nnnnnnnnn.nnn"
        Me.nm_KUhrade.Name = "nm_KUhrade"
        Me.nm_KUhrade.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_KUhrade.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_KUhrade.Size = New System.Drawing.Size(148, 19)
        Me.nm_KUhrade.TabIndex = 319
        '
        'CboMena
        '
        Me.CboMena.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboMena.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboMena.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboMena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboMena.Location = New System.Drawing.Point(324, 194)
        Me.CboMena.Name = "CboMena"
        Me.CboMena.Size = New System.Drawing.Size(62, 19)
        Me.CboMena.TabIndex = 320
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance14.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance14
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(282, 194)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 20)
        Me.Label3.TabIndex = 318
        Me.Label3.Tag = "<LS:85#>"
        Me.Label3.Text = "Měna :"
        '
        'nm_Poplatky
        '
        Me.nm_Poplatky.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nm_Poplatky.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Poplatky.FormatString = "# ### ##0.000"
        Me.nm_Poplatky.Location = New System.Drawing.Point(132, 214)
        Me.nm_Poplatky.MaskInput = "nnnnnnnnn.nnn"
        Me.nm_Poplatky.Name = "nm_Poplatky"
        Me.nm_Poplatky.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Poplatky.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Poplatky.Size = New System.Drawing.Size(148, 19)
        Me.nm_Poplatky.TabIndex = 333
        '
        'Label11
        '
        Appearance15.TextHAlignAsString = "Right"
        Me.Label11.Appearance = Appearance15
        Me.Label11.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(6, 216)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(124, 16)
        Me.Label11.TabIndex = 332
        Me.Label11.Tag = "<LS:81#>"
        Me.Label11.Text = "Poplatky :"
        '
        'CboMenaCizi
        '
        Me.CboMenaCizi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboMenaCizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboMenaCizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboMenaCizi.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboMenaCizi.Location = New System.Drawing.Point(328, 34)
        Me.CboMenaCizi.Name = "CboMenaCizi"
        Me.CboMenaCizi.Size = New System.Drawing.Size(58, 19)
        Me.CboMenaCizi.TabIndex = 331
        '
        'nm_Castka_Cizi
        '
        Me.nm_Castka_Cizi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nm_Castka_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Castka_Cizi.FormatString = "# ### ##0.000"
        Me.nm_Castka_Cizi.Location = New System.Drawing.Point(134, 34)
        Me.nm_Castka_Cizi.MaskInput = "nnnnnnnnn.nnn"
        Me.nm_Castka_Cizi.Name = "nm_Castka_Cizi"
        Me.nm_Castka_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Castka_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Castka_Cizi.Size = New System.Drawing.Size(146, 19)
        Me.nm_Castka_Cizi.TabIndex = 330
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.TextHAlignAsString = "Right"
        Me.Label9.Appearance = Appearance10
        Me.Label9.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(282, 34)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 20)
        Me.Label9.TabIndex = 329
        Me.Label9.Tag = "<LS:83#>"
        Me.Label9.Text = "Měna :"
        '
        'Label10
        '
        Appearance11.TextHAlignAsString = "Right"
        Me.Label10.Appearance = Appearance11
        Me.Label10.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(6, 36)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(126, 18)
        Me.Label10.TabIndex = 328
        Me.Label10.Tag = "<LS:76#>"
        Me.Label10.Text = "Částka v cizí měně :"
        '
        'nm_Kurz
        '
        Me.nm_Kurz.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nm_Kurz.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Kurz.FormatString = "#0.0000"
        Me.nm_Kurz.Location = New System.Drawing.Point(134, 56)
        Me.nm_Kurz.MaskInput = "nnnnn.nnnn"
        Me.nm_Kurz.Name = "nm_Kurz"
        Me.nm_Kurz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Kurz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kurz.Size = New System.Drawing.Size(146, 19)
        Me.nm_Kurz.TabIndex = 324
        '
        'Label6
        '
        Appearance12.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance12
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(6, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(126, 20)
        Me.Label6.TabIndex = 323
        Me.Label6.Tag = "<LS:77#>"
        Me.Label6.Text = "Kurz :"
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.Controls.Add(Me.BtnUnlock6)
        Me.UltraTabPageControl11.Controls.Add(Me.BtnPodpis6)
        Me.UltraTabPageControl11.Controls.Add(Me.LblDatum_Zauctovani)
        Me.UltraTabPageControl11.Controls.Add(Me.LblUzivatel_Zauctovani)
        Me.UltraTabPageControl11.Controls.Add(Me.Label1)
        Me.UltraTabPageControl11.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl11.Controls.Add(Me.BtnUnlock7)
        Me.UltraTabPageControl11.Controls.Add(Me.BtnUnlock4)
        Me.UltraTabPageControl11.Controls.Add(Me.BtnUnlock2)
        Me.UltraTabPageControl11.Controls.Add(Me.BtnUnlock1)
        Me.UltraTabPageControl11.Controls.Add(Me.LblDatumZavedeni)
        Me.UltraTabPageControl11.Controls.Add(Me.Label28)
        Me.UltraTabPageControl11.Controls.Add(Me.BtnPodpis7)
        Me.UltraTabPageControl11.Controls.Add(Me.LblDatum_SchvaleniUhrady)
        Me.UltraTabPageControl11.Controls.Add(Me.LblUzivatel_SchvaleniUhrady)
        Me.UltraTabPageControl11.Controls.Add(Me.Label14)
        Me.UltraTabPageControl11.Controls.Add(Me.BtnPodpis4)
        Me.UltraTabPageControl11.Controls.Add(Me.BtnPodpis2)
        Me.UltraTabPageControl11.Controls.Add(Me.BtnPodpis1)
        Me.UltraTabPageControl11.Controls.Add(Me.LblDatum_FormalniSpravnost)
        Me.UltraTabPageControl11.Controls.Add(Me.LblUzivatel_FormalniSpravnost)
        Me.UltraTabPageControl11.Controls.Add(Me.Label26)
        Me.UltraTabPageControl11.Controls.Add(Me.LblDatum_NavedeniPolozek)
        Me.UltraTabPageControl11.Controls.Add(Me.LblUzivatel_NavedeniPolozek)
        Me.UltraTabPageControl11.Controls.Add(Me.Label17)
        Me.UltraTabPageControl11.Controls.Add(Me.Label16)
        Me.UltraTabPageControl11.Controls.Add(Me.Label15)
        Me.UltraTabPageControl11.Controls.Add(Me.LblDatum_Zavedeni)
        Me.UltraTabPageControl11.Controls.Add(Me.LblUzivatel_Zavedeni)
        Me.UltraTabPageControl11.Controls.Add(Me.Label13)
        Me.UltraTabPageControl11.Controls.Add(Me.LblUzivatel)
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(446, 301)
        '
        'BtnUnlock6
        '
        Me.BtnUnlock6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnUnlock6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnUnlock6.ImageSize = New System.Drawing.Size(14, 14)
        Me.BtnUnlock6.ImageTransparentColor = System.Drawing.Color.Empty
        Me.BtnUnlock6.Location = New System.Drawing.Point(420, 154)
        Me.BtnUnlock6.Name = "BtnUnlock6"
        Me.BtnUnlock6.ShowFocusRect = False
        Me.BtnUnlock6.ShowOutline = False
        Me.BtnUnlock6.Size = New System.Drawing.Size(22, 22)
        Me.BtnUnlock6.TabIndex = 377
        '
        'BtnPodpis6
        '
        Me.BtnPodpis6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPodpis6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnPodpis6.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnPodpis6.ImageTransparentColor = System.Drawing.Color.Empty
        Me.BtnPodpis6.Location = New System.Drawing.Point(344, 154)
        Me.BtnPodpis6.Name = "BtnPodpis6"
        Me.BtnPodpis6.ShowFocusRect = False
        Me.BtnPodpis6.ShowOutline = False
        Me.BtnPodpis6.Size = New System.Drawing.Size(76, 22)
        Me.BtnPodpis6.TabIndex = 376
        Me.BtnPodpis6.Tag = "<LS:72#>"
        Me.BtnPodpis6.Text = "Zaúčtovat"
        '
        'LblDatum_Zauctovani
        '
        Me.LblDatum_Zauctovani.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDatum_Zauctovani.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatum_Zauctovani.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.LblDatum_Zauctovani.Location = New System.Drawing.Point(272, 156)
        Me.LblDatum_Zauctovani.Name = "LblDatum_Zauctovani"
        Me.LblDatum_Zauctovani.Size = New System.Drawing.Size(70, 20)
        Me.LblDatum_Zauctovani.TabIndex = 375
        Me.LblDatum_Zauctovani.Text = "---"
        Me.LblDatum_Zauctovani.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblUzivatel_Zauctovani
        '
        Me.LblUzivatel_Zauctovani.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUzivatel_Zauctovani.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUzivatel_Zauctovani.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.LblUzivatel_Zauctovani.Location = New System.Drawing.Point(122, 156)
        Me.LblUzivatel_Zauctovani.Name = "LblUzivatel_Zauctovani"
        Me.LblUzivatel_Zauctovani.Size = New System.Drawing.Size(148, 20)
        Me.LblUzivatel_Zauctovani.TabIndex = 374
        Me.LblUzivatel_Zauctovani.Text = "---"
        Me.LblUzivatel_Zauctovani.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label1
        '
        Appearance16.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance16
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(8, 156)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(112, 20)
        Me.Label1.TabIndex = 373
        Me.Label1.Tag = "<LS:67#>"
        Me.Label1.Text = "Zaúčtování :"
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel3.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Padding = New System.Drawing.Size(5, 0)
        Me.UltraLabel3.Size = New System.Drawing.Size(446, 26)
        Me.UltraLabel3.TabIndex = 372
        Me.UltraLabel3.Tag = "<LS:60#>"
        Me.UltraLabel3.Text = "INFO : Podpisem kroku zároveň podepíšete všechny předchozí nepodepsané kroky."
        '
        'BtnUnlock7
        '
        Me.BtnUnlock7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnUnlock7.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnUnlock7.ImageSize = New System.Drawing.Size(14, 14)
        Me.BtnUnlock7.ImageTransparentColor = System.Drawing.Color.Empty
        Me.BtnUnlock7.Location = New System.Drawing.Point(420, 232)
        Me.BtnUnlock7.Name = "BtnUnlock7"
        Me.BtnUnlock7.ShowFocusRect = False
        Me.BtnUnlock7.ShowOutline = False
        Me.BtnUnlock7.Size = New System.Drawing.Size(22, 22)
        Me.BtnUnlock7.TabIndex = 371
        '
        'BtnUnlock4
        '
        Me.BtnUnlock4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnUnlock4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnUnlock4.ImageSize = New System.Drawing.Size(14, 14)
        Me.BtnUnlock4.ImageTransparentColor = System.Drawing.Color.Empty
        Me.BtnUnlock4.Location = New System.Drawing.Point(420, 132)
        Me.BtnUnlock4.Name = "BtnUnlock4"
        Me.BtnUnlock4.ShowFocusRect = False
        Me.BtnUnlock4.ShowOutline = False
        Me.BtnUnlock4.Size = New System.Drawing.Size(22, 22)
        Me.BtnUnlock4.TabIndex = 368
        '
        'BtnUnlock2
        '
        Me.BtnUnlock2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnUnlock2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnUnlock2.ImageSize = New System.Drawing.Size(14, 14)
        Me.BtnUnlock2.ImageTransparentColor = System.Drawing.Color.Empty
        Me.BtnUnlock2.Location = New System.Drawing.Point(420, 110)
        Me.BtnUnlock2.Name = "BtnUnlock2"
        Me.BtnUnlock2.ShowFocusRect = False
        Me.BtnUnlock2.ShowOutline = False
        Me.BtnUnlock2.Size = New System.Drawing.Size(22, 22)
        Me.BtnUnlock2.TabIndex = 366
        '
        'BtnUnlock1
        '
        Me.BtnUnlock1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnUnlock1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnUnlock1.ImageSize = New System.Drawing.Size(14, 14)
        Me.BtnUnlock1.ImageTransparentColor = System.Drawing.Color.Empty
        Me.BtnUnlock1.Location = New System.Drawing.Point(420, 88)
        Me.BtnUnlock1.Name = "BtnUnlock1"
        Me.BtnUnlock1.ShowFocusRect = False
        Me.BtnUnlock1.ShowOutline = False
        Me.BtnUnlock1.Size = New System.Drawing.Size(22, 22)
        Me.BtnUnlock1.TabIndex = 365
        '
        'LblDatumZavedeni
        '
        Me.LblDatumZavedeni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDatumZavedeni.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatumZavedeni.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.LblDatumZavedeni.Location = New System.Drawing.Point(272, 52)
        Me.LblDatumZavedeni.Name = "LblDatumZavedeni"
        Me.LblDatumZavedeni.Size = New System.Drawing.Size(70, 20)
        Me.LblDatumZavedeni.TabIndex = 364
        Me.LblDatumZavedeni.Text = "---"
        Me.LblDatumZavedeni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label28
        '
        Appearance17.TextHAlignAsString = "Right"
        Me.Label28.Appearance = Appearance17
        Me.Label28.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Gray
        Me.Label28.Location = New System.Drawing.Point(8, 52)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(112, 20)
        Me.Label28.TabIndex = 362
        Me.Label28.Tag = "<LS:63#>"
        Me.Label28.Text = "Zavedení dokladu :"
        '
        'BtnPodpis7
        '
        Me.BtnPodpis7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPodpis7.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnPodpis7.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnPodpis7.ImageTransparentColor = System.Drawing.Color.Empty
        Me.BtnPodpis7.Location = New System.Drawing.Point(344, 232)
        Me.BtnPodpis7.Name = "BtnPodpis7"
        Me.BtnPodpis7.ShowFocusRect = False
        Me.BtnPodpis7.ShowOutline = False
        Me.BtnPodpis7.Size = New System.Drawing.Size(76, 22)
        Me.BtnPodpis7.TabIndex = 361
        Me.BtnPodpis7.Tag = "<LS:73#>"
        Me.BtnPodpis7.Text = "Podepsat"
        '
        'LblDatum_SchvaleniUhrady
        '
        Me.LblDatum_SchvaleniUhrady.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDatum_SchvaleniUhrady.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatum_SchvaleniUhrady.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.LblDatum_SchvaleniUhrady.Location = New System.Drawing.Point(272, 234)
        Me.LblDatum_SchvaleniUhrady.Name = "LblDatum_SchvaleniUhrady"
        Me.LblDatum_SchvaleniUhrady.Size = New System.Drawing.Size(70, 20)
        Me.LblDatum_SchvaleniUhrady.TabIndex = 360
        Me.LblDatum_SchvaleniUhrady.Text = "---"
        Me.LblDatum_SchvaleniUhrady.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblUzivatel_SchvaleniUhrady
        '
        Me.LblUzivatel_SchvaleniUhrady.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUzivatel_SchvaleniUhrady.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUzivatel_SchvaleniUhrady.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.LblUzivatel_SchvaleniUhrady.Location = New System.Drawing.Point(122, 234)
        Me.LblUzivatel_SchvaleniUhrady.Name = "LblUzivatel_SchvaleniUhrady"
        Me.LblUzivatel_SchvaleniUhrady.Size = New System.Drawing.Size(148, 20)
        Me.LblUzivatel_SchvaleniUhrady.TabIndex = 359
        Me.LblUzivatel_SchvaleniUhrady.Text = "---"
        Me.LblUzivatel_SchvaleniUhrady.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label14
        '
        Appearance18.TextHAlignAsString = "Right"
        Me.Label14.Appearance = Appearance18
        Me.Label14.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Gray
        Me.Label14.Location = New System.Drawing.Point(8, 234)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(112, 20)
        Me.Label14.TabIndex = 358
        Me.Label14.Tag = "<LS:68#>"
        Me.Label14.Text = "Shchválení úhrady :"
        '
        'BtnPodpis4
        '
        Me.BtnPodpis4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPodpis4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnPodpis4.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnPodpis4.ImageTransparentColor = System.Drawing.Color.Empty
        Me.BtnPodpis4.Location = New System.Drawing.Point(344, 132)
        Me.BtnPodpis4.Name = "BtnPodpis4"
        Me.BtnPodpis4.ShowFocusRect = False
        Me.BtnPodpis4.ShowOutline = False
        Me.BtnPodpis4.Size = New System.Drawing.Size(76, 22)
        Me.BtnPodpis4.TabIndex = 355
        Me.BtnPodpis4.Tag = "<LS:71#>"
        Me.BtnPodpis4.Text = "Podepsat"
        '
        'BtnPodpis2
        '
        Me.BtnPodpis2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPodpis2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnPodpis2.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnPodpis2.ImageTransparentColor = System.Drawing.Color.Empty
        Me.BtnPodpis2.Location = New System.Drawing.Point(344, 110)
        Me.BtnPodpis2.Name = "BtnPodpis2"
        Me.BtnPodpis2.ShowFocusRect = False
        Me.BtnPodpis2.ShowOutline = False
        Me.BtnPodpis2.Size = New System.Drawing.Size(76, 22)
        Me.BtnPodpis2.TabIndex = 353
        Me.BtnPodpis2.Tag = "<LS:70#>"
        Me.BtnPodpis2.Text = "Podepsat"
        '
        'BtnPodpis1
        '
        Me.BtnPodpis1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPodpis1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnPodpis1.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnPodpis1.Location = New System.Drawing.Point(344, 88)
        Me.BtnPodpis1.Name = "BtnPodpis1"
        Me.BtnPodpis1.ShowFocusRect = False
        Me.BtnPodpis1.ShowOutline = False
        Me.BtnPodpis1.Size = New System.Drawing.Size(76, 22)
        Me.BtnPodpis1.TabIndex = 352
        Me.BtnPodpis1.Tag = "<LS:69#>"
        Me.BtnPodpis1.Text = "Podepsat"
        '
        'LblDatum_FormalniSpravnost
        '
        Me.LblDatum_FormalniSpravnost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDatum_FormalniSpravnost.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatum_FormalniSpravnost.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.LblDatum_FormalniSpravnost.Location = New System.Drawing.Point(272, 134)
        Me.LblDatum_FormalniSpravnost.Name = "LblDatum_FormalniSpravnost"
        Me.LblDatum_FormalniSpravnost.Size = New System.Drawing.Size(70, 20)
        Me.LblDatum_FormalniSpravnost.TabIndex = 333
        Me.LblDatum_FormalniSpravnost.Text = "---"
        Me.LblDatum_FormalniSpravnost.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblUzivatel_FormalniSpravnost
        '
        Me.LblUzivatel_FormalniSpravnost.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUzivatel_FormalniSpravnost.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUzivatel_FormalniSpravnost.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.LblUzivatel_FormalniSpravnost.Location = New System.Drawing.Point(122, 134)
        Me.LblUzivatel_FormalniSpravnost.Name = "LblUzivatel_FormalniSpravnost"
        Me.LblUzivatel_FormalniSpravnost.Size = New System.Drawing.Size(148, 20)
        Me.LblUzivatel_FormalniSpravnost.TabIndex = 332
        Me.LblUzivatel_FormalniSpravnost.Text = "---"
        Me.LblUzivatel_FormalniSpravnost.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label26
        '
        Appearance19.TextHAlignAsString = "Right"
        Me.Label26.Appearance = Appearance19
        Me.Label26.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Gray
        Me.Label26.Location = New System.Drawing.Point(8, 134)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(112, 20)
        Me.Label26.TabIndex = 331
        Me.Label26.Tag = "<LS:66#>"
        Me.Label26.Text = "Formální správnost :"
        '
        'LblDatum_NavedeniPolozek
        '
        Me.LblDatum_NavedeniPolozek.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDatum_NavedeniPolozek.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatum_NavedeniPolozek.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.LblDatum_NavedeniPolozek.Location = New System.Drawing.Point(272, 112)
        Me.LblDatum_NavedeniPolozek.Name = "LblDatum_NavedeniPolozek"
        Me.LblDatum_NavedeniPolozek.Size = New System.Drawing.Size(70, 20)
        Me.LblDatum_NavedeniPolozek.TabIndex = 321
        Me.LblDatum_NavedeniPolozek.Text = "---"
        Me.LblDatum_NavedeniPolozek.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblUzivatel_NavedeniPolozek
        '
        Me.LblUzivatel_NavedeniPolozek.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUzivatel_NavedeniPolozek.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUzivatel_NavedeniPolozek.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.LblUzivatel_NavedeniPolozek.Location = New System.Drawing.Point(122, 112)
        Me.LblUzivatel_NavedeniPolozek.Name = "LblUzivatel_NavedeniPolozek"
        Me.LblUzivatel_NavedeniPolozek.Size = New System.Drawing.Size(148, 20)
        Me.LblUzivatel_NavedeniPolozek.TabIndex = 320
        Me.LblUzivatel_NavedeniPolozek.Text = "---"
        Me.LblUzivatel_NavedeniPolozek.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label17
        '
        Appearance20.TextHAlignAsString = "Right"
        Me.Label17.Appearance = Appearance20
        Me.Label17.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Gray
        Me.Label17.Location = New System.Drawing.Point(8, 112)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(112, 20)
        Me.Label17.TabIndex = 319
        Me.Label17.Tag = "<LS:65#>"
        Me.Label17.Text = "Navedení položek :"
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance21.TextHAlignAsString = "Center"
        Me.Label16.Appearance = Appearance21
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(272, 32)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(70, 18)
        Me.Label16.TabIndex = 318
        Me.Label16.Tag = "<LS:62#>"
        Me.Label16.Text = "Datum :"
        '
        'Label15
        '
        Me.Label15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance22.TextHAlignAsString = "Left"
        Me.Label15.Appearance = Appearance22
        Me.Label15.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Gray
        Me.Label15.Location = New System.Drawing.Point(122, 32)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(148, 18)
        Me.Label15.TabIndex = 317
        Me.Label15.Tag = "<LS:61#>"
        Me.Label15.Text = "Provedl / ověřil :"
        '
        'LblDatum_Zavedeni
        '
        Me.LblDatum_Zavedeni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDatum_Zavedeni.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatum_Zavedeni.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.LblDatum_Zavedeni.Location = New System.Drawing.Point(272, 90)
        Me.LblDatum_Zavedeni.Name = "LblDatum_Zavedeni"
        Me.LblDatum_Zavedeni.Size = New System.Drawing.Size(70, 20)
        Me.LblDatum_Zavedeni.TabIndex = 316
        Me.LblDatum_Zavedeni.Text = "---"
        Me.LblDatum_Zavedeni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblUzivatel_Zavedeni
        '
        Me.LblUzivatel_Zavedeni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUzivatel_Zavedeni.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUzivatel_Zavedeni.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.LblUzivatel_Zavedeni.Location = New System.Drawing.Point(122, 90)
        Me.LblUzivatel_Zavedeni.Name = "LblUzivatel_Zavedeni"
        Me.LblUzivatel_Zavedeni.Size = New System.Drawing.Size(148, 20)
        Me.LblUzivatel_Zavedeni.TabIndex = 315
        Me.LblUzivatel_Zavedeni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label13
        '
        Appearance23.TextHAlignAsString = "Right"
        Me.Label13.Appearance = Appearance23
        Me.Label13.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Gray
        Me.Label13.Location = New System.Drawing.Point(8, 90)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(112, 20)
        Me.Label13.TabIndex = 314
        Me.Label13.Tag = "<LS:64#>"
        Me.Label13.Text = "Formální informace :"
        '
        'LblUzivatel
        '
        Me.LblUzivatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUzivatel.Location = New System.Drawing.Point(122, 52)
        Me.LblUzivatel.Name = "LblUzivatel"
        Me.LblUzivatel.Size = New System.Drawing.Size(148, 20)
        Me.LblUzivatel.TabIndex = 304
        Me.LblUzivatel.Text = "---"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.BtnExtractVariabil)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtVarSymbol)
        Me.UltraTabPageControl1.Controls.Add(Me.Label8)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtCislo)
        Me.UltraTabPageControl1.Controls.Add(Me.Label4)
        Me.UltraTabPageControl1.Controls.Add(Me.DT_Vystaveni)
        Me.UltraTabPageControl1.Controls.Add(Me.CboFormaUhrady)
        Me.UltraTabPageControl1.Controls.Add(Me.DT_Splatnost)
        Me.UltraTabPageControl1.Controls.Add(Me.Label19)
        Me.UltraTabPageControl1.Controls.Add(Me.LblCislo)
        Me.UltraTabPageControl1.Controls.Add(Me.Label21)
        Me.UltraTabPageControl1.Controls.Add(Me.Label36)
        Me.UltraTabPageControl1.Controls.Add(Me.Label5)
        Me.UltraTabPageControl1.Controls.Add(Me.Label2)
        Me.UltraTabPageControl1.Controls.Add(Me.LblStredisko)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(400, 191)
        '
        'BtnExtractVariabil
        '
        Me.BtnExtractVariabil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnExtractVariabil.BackColorInternal = System.Drawing.Color.Transparent
        Me.BtnExtractVariabil.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.BtnExtractVariabil.Location = New System.Drawing.Point(374, 50)
        Me.BtnExtractVariabil.Name = "BtnExtractVariabil"
        Me.BtnExtractVariabil.ShowFocusRect = False
        Me.BtnExtractVariabil.ShowOutline = False
        Me.BtnExtractVariabil.Size = New System.Drawing.Size(18, 18)
        Me.BtnExtractVariabil.TabIndex = 327
        Me.BtnExtractVariabil.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtVarSymbol
        '
        Me.TxtVarSymbol.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtVarSymbol.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtVarSymbol.Location = New System.Drawing.Point(134, 48)
        Me.TxtVarSymbol.Name = "TxtVarSymbol"
        Me.TxtVarSymbol.Size = New System.Drawing.Size(236, 19)
        Me.TxtVarSymbol.TabIndex = 326
        '
        'Label8
        '
        Appearance25.TextHAlignAsString = "Right"
        Me.Label8.Appearance = Appearance25
        Me.Label8.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(6, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(126, 20)
        Me.Label8.TabIndex = 325
        Me.Label8.Tag = "<LS:54#>"
        Me.Label8.Text = "Variabilní symbol :"
        '
        'TxtCislo
        '
        Me.TxtCislo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCislo.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtCislo.Location = New System.Drawing.Point(134, 26)
        Me.TxtCislo.Name = "TxtCislo"
        Me.TxtCislo.Size = New System.Drawing.Size(258, 19)
        Me.TxtCislo.TabIndex = 322
        '
        'Label4
        '
        Appearance24.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance24
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(6, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(126, 18)
        Me.Label4.TabIndex = 321
        Me.Label4.Tag = "<LS:53#>"
        Me.Label4.Text = "Číslo factoringu :"
        '
        'DT_Vystaveni
        '
        Me.DT_Vystaveni.BackColor = System.Drawing.SystemColors.Window
        Me.DT_Vystaveni.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.DT_Vystaveni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.DT_Vystaveni.DateButtons.Add(DateButton1)
        Me.DT_Vystaveni.Location = New System.Drawing.Point(134, 70)
        Me.DT_Vystaveni.Name = "DT_Vystaveni"
        Me.DT_Vystaveni.NonAutoSizeHeight = 23
        Me.DT_Vystaveni.Size = New System.Drawing.Size(92, 21)
        Me.DT_Vystaveni.TabIndex = 303
        Me.DT_Vystaveni.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'CboFormaUhrady
        '
        Me.CboFormaUhrady.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboFormaUhrady.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboFormaUhrady.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboFormaUhrady.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboFormaUhrady.Location = New System.Drawing.Point(134, 114)
        Me.CboFormaUhrady.Name = "CboFormaUhrady"
        Me.CboFormaUhrady.Size = New System.Drawing.Size(258, 19)
        Me.CboFormaUhrady.TabIndex = 313
        '
        'DT_Splatnost
        '
        Me.DT_Splatnost.BackColor = System.Drawing.SystemColors.Window
        Me.DT_Splatnost.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.DT_Splatnost.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.DT_Splatnost.DateButtons.Add(DateButton2)
        Me.DT_Splatnost.Location = New System.Drawing.Point(134, 92)
        Me.DT_Splatnost.Name = "DT_Splatnost"
        Me.DT_Splatnost.NonAutoSizeHeight = 23
        Me.DT_Splatnost.Size = New System.Drawing.Size(92, 21)
        Me.DT_Splatnost.TabIndex = 309
        Me.DT_Splatnost.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Label19
        '
        Appearance26.TextHAlignAsString = "Right"
        Me.Label19.Appearance = Appearance26
        Me.Label19.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(6, 92)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(126, 20)
        Me.Label19.TabIndex = 310
        Me.Label19.Tag = "<LS:56#>"
        Me.Label19.Text = "Datum splatnosti :"
        '
        'LblCislo
        '
        Me.LblCislo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance27.TextHAlignAsString = "Left"
        Me.LblCislo.Appearance = Appearance27
        Me.LblCislo.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCislo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblCislo.ForeColor = System.Drawing.Color.Crimson
        Me.LblCislo.Location = New System.Drawing.Point(134, 4)
        Me.LblCislo.Name = "LblCislo"
        Me.LblCislo.Size = New System.Drawing.Size(258, 20)
        Me.LblCislo.TabIndex = 306
        Me.LblCislo.Text = "2003001001"
        '
        'Label21
        '
        Appearance28.TextHAlignAsString = "Right"
        Me.Label21.Appearance = Appearance28
        Me.Label21.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(6, 4)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(126, 22)
        Me.Label21.TabIndex = 307
        Me.Label21.Tag = "<LS:52#>"
        Me.Label21.Text = "Interní číslo :"
        '
        'Label36
        '
        Appearance29.TextHAlignAsString = "Right"
        Me.Label36.Appearance = Appearance29
        Me.Label36.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(6, 114)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(126, 20)
        Me.Label36.TabIndex = 312
        Me.Label36.Tag = "<LS:57#>"
        Me.Label36.Text = "Forma úhrady :"
        '
        'Label5
        '
        Appearance30.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance30
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(6, 70)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(126, 20)
        Me.Label5.TabIndex = 308
        Me.Label5.Tag = "<LS:55#>"
        Me.Label5.Text = "Datum vystavení :"
        '
        'Label2
        '
        Appearance31.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance31
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(4, 136)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 20)
        Me.Label2.TabIndex = 316
        Me.Label2.Tag = "<LS:58#>"
        Me.Label2.Text = "Středisko :"
        '
        'LblStredisko
        '
        Me.LblStredisko.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblStredisko.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblStredisko.Location = New System.Drawing.Point(134, 136)
        Me.LblStredisko.Name = "LblStredisko"
        Me.LblStredisko.Size = New System.Drawing.Size(258, 20)
        Me.LblStredisko.TabIndex = 314
        Me.LblStredisko.Text = "---"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.TxtPoznamka)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(400, 191)
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtPoznamka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPoznamka.Location = New System.Drawing.Point(0, 0)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(400, 191)
        Me.TxtPoznamka.TabIndex = 311
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.Files_Attached1)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(400, 191)
        '
        'Files_Attached1
        '
        Me.Files_Attached1.AllowDrop = True
        Me.Files_Attached1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Files_Attached1.IDDokument = -1
        Me.Files_Attached1.IDTypDokumentu = CType(-1, Core.IO.Files.Enums.AttachDocType)
        Me.Files_Attached1.Location = New System.Drawing.Point(0, 0)
        Me.Files_Attached1.Name = "Files_Attached1"
        Me.Files_Attached1.Size = New System.Drawing.Size(400, 191)
        Me.Files_Attached1.TabIndex = 338
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.AX_Zakaznik1)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(446, 191)
        '
        'AX_Zakaznik1
        '
        Me.AX_Zakaznik1.BackColor = System.Drawing.Color.White
        Me.AX_Zakaznik1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Zakaznik1.HledanyText = ""
        Me.AX_Zakaznik1.IDKontakt = -1
        Me.AX_Zakaznik1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Zakaznik1.Name = "AX_Zakaznik1"
        Me.AX_Zakaznik1.Size = New System.Drawing.Size(446, 191)
        Me.AX_Zakaznik1.TabIndex = 324
        Me.AX_Zakaznik1.ToolsVisible = True
        Me.AX_Zakaznik1.ViewAddButton = True
        Me.AX_Zakaznik1.ViewAdresa = True
        Me.AX_Zakaznik1.ViewBankUcty = True
        Me.AX_Zakaznik1.ViewClearButton = True
        Me.AX_Zakaznik1.ViewDopravy = False
        Me.AX_Zakaznik1.ViewFormyUhrady = False
        Me.AX_Zakaznik1.ViewHledani = True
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
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.GB_RozpisDPH)
        Me.UltraTabPageControl5.Controls.Add(Me.GB_RozpisDPH2)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(852, 289)
        '
        'GB_RozpisDPH
        '
        Me.GB_RozpisDPH.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GB_RozpisDPH.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.GB_RozpisDPH.Controls.Add(Me.UltraTabPageControl7)
        Me.GB_RozpisDPH.Location = New System.Drawing.Point(450, 4)
        Me.GB_RozpisDPH.Name = "GB_RozpisDPH"
        Me.GB_RozpisDPH.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.GB_RozpisDPH.Size = New System.Drawing.Size(404, 288)
        Me.GB_RozpisDPH.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.GB_RozpisDPH.TabIndex = 355
        UltraTab9.Key = "PR_TZ"
        UltraTab9.TabPage = Me.UltraTabPageControl7
        UltraTab9.Text = "Předpis"
        Me.GB_RozpisDPH.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab9})
        Me.GB_RozpisDPH.Tag = "<LS:74#>"
        Me.GB_RozpisDPH.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(402, 267)
        '
        'GB_RozpisDPH2
        '
        Me.GB_RozpisDPH2.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.GB_RozpisDPH2.Controls.Add(Me.UltraTabPageControl11)
        Me.GB_RozpisDPH2.Location = New System.Drawing.Point(-1, 4)
        Me.GB_RozpisDPH2.Name = "GB_RozpisDPH2"
        Me.GB_RozpisDPH2.SharedControlsPage = Me.UltraTabSharedControlsPage4
        Me.GB_RozpisDPH2.Size = New System.Drawing.Size(448, 322)
        Me.GB_RozpisDPH2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.GB_RozpisDPH2.TabIndex = 354
        UltraTab10.TabPage = Me.UltraTabPageControl11
        UltraTab10.Text = "Zpracování dokladu"
        Me.GB_RozpisDPH2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab10})
        Me.GB_RozpisDPH2.Tag = "<LS:59#>"
        Me.GB_RozpisDPH2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(446, 301)
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.Synaptic_Factoring_Doklady1)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(852, 289)
        '
        'Synaptic_Factoring_Doklady1
        '
        Me.Synaptic_Factoring_Doklady1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Factoring_Doklady1.IsRedOnly = False
        Me.Synaptic_Factoring_Doklady1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Factoring_Doklady1.Name = "Synaptic_Factoring_Doklady1"
        Me.Synaptic_Factoring_Doklady1.Size = New System.Drawing.Size(852, 289)
        Me.Synaptic_Factoring_Doklady1.TabIndex = 0
        '
        'BtnUhrady
        '
        Me.BtnUhrady.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnUhrady.Appearance = Appearance1
        Me.BtnUhrady.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnUhrady.Location = New System.Drawing.Point(494, 549)
        Me.BtnUhrady.Name = "BtnUhrady"
        Me.BtnUhrady.ShowOutline = False
        Me.BtnUhrady.Size = New System.Drawing.Size(88, 28)
        Me.BtnUhrady.TabIndex = 329
        Me.BtnUhrady.Tag = "<LS:87#>"
        Me.BtnUhrady.Text = "Úhrady"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(774, 549)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 327
        Me.BtnStorno.Tag = "<LS:90#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.Button1.Appearance = Appearance2
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1.Location = New System.Drawing.Point(588, 549)
        Me.Button1.Name = "Button1"
        Me.Button1.ShowOutline = False
        Me.Button1.Size = New System.Drawing.Size(88, 28)
        Me.Button1.TabIndex = 328
        Me.Button1.Tag = "<LS:88#>"
        Me.Button1.Text = "Tisk"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance3
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(682, 549)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 326
        Me.BtnOK.Tag = "<LS:89#>"
        Me.BtnOK.Text = "Uložit"
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Location = New System.Drawing.Point(458, 6)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(402, 212)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.UltraTabControl1.TabIndex = 325
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Informace o factoringu"
        UltraTab2.Key = "POZ"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Poznámka"
        UltraTab3.TabPage = Me.UltraTabPageControl4
        UltraTab3.Text = "Dokumenty"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(400, 191)
        '
        'UltraTabControl2
        '
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl2.Location = New System.Drawing.Point(6, 6)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl2.Size = New System.Drawing.Size(448, 212)
        Me.UltraTabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.UltraTabControl2.TabIndex = 330
        UltraTab4.TabPage = Me.UltraTabPageControl3
        UltraTab4.Text = "Factoringová firma"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab4})
        Me.UltraTabControl2.Tag = "<LS:51#>"
        Me.UltraTabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(446, 191)
        '
        'BtnDenikDokladu
        '
        Me.BtnDenikDokladu.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnDenikDokladu.Location = New System.Drawing.Point(396, 549)
        Me.BtnDenikDokladu.Name = "BtnDenikDokladu"
        Me.BtnDenikDokladu.ShowOutline = False
        Me.BtnDenikDokladu.Size = New System.Drawing.Size(92, 28)
        Me.BtnDenikDokladu.TabIndex = 352
        Me.BtnDenikDokladu.Tag = "<LS:86#>"
        Me.BtnDenikDokladu.Text = "Zaúčtování"
        '
        'TbcDodavatel
        '
        Me.TbcDodavatel.Controls.Add(Me.UltraTabSharedControlsPage5)
        Me.TbcDodavatel.Controls.Add(Me.UltraTabPageControl5)
        Me.TbcDodavatel.Controls.Add(Me.UltraTabPageControl6)
        Me.TbcDodavatel.Location = New System.Drawing.Point(6, 226)
        Me.TbcDodavatel.Name = "TbcDodavatel"
        Me.TbcDodavatel.SharedControlsPage = Me.UltraTabSharedControlsPage5
        Me.TbcDodavatel.Size = New System.Drawing.Size(854, 310)
        Me.TbcDodavatel.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.TbcDodavatel.TabIndex = 355
        UltraTab5.TabPage = Me.UltraTabPageControl5
        UltraTab5.Text = "Factoring"
        UltraTab6.TabPage = Me.UltraTabPageControl6
        UltraTab6.Text = "Položky factoringu (doklady)"
        Me.TbcDodavatel.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab5, UltraTab6})
        Me.TbcDodavatel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.TbcDodavatel.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'UltraTabSharedControlsPage5
        '
        Me.UltraTabSharedControlsPage5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage5.Name = "UltraTabSharedControlsPage5"
        Me.UltraTabSharedControlsPage5.Size = New System.Drawing.Size(852, 289)
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardSoftware
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'Factoring_Fill_Panel
        '
        Me.Factoring_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.Factoring_Fill_Panel.Controls.Add(Me.TbcDodavatel)
        Me.Factoring_Fill_Panel.Controls.Add(Me.BtnDenikDokladu)
        Me.Factoring_Fill_Panel.Controls.Add(Me.UltraTabControl2)
        Me.Factoring_Fill_Panel.Controls.Add(Me.BtnUhrady)
        Me.Factoring_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Factoring_Fill_Panel.Controls.Add(Me.Button1)
        Me.Factoring_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Factoring_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Factoring_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Factoring_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.Factoring_Fill_Panel.Name = "Factoring_Fill_Panel"
        Me.Factoring_Fill_Panel.Size = New System.Drawing.Size(868, 583)
        Me.Factoring_Fill_Panel.TabIndex = 0
        '
        '_Factoring_Toolbars_Dock_Area_Left
        '
        Me._Factoring_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Factoring_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Factoring_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Factoring_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Factoring_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._Factoring_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._Factoring_Toolbars_Dock_Area_Left.Name = "_Factoring_Toolbars_Dock_Area_Left"
        Me._Factoring_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 583)
        Me._Factoring_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Factoring_Toolbars_Dock_Area_Right
        '
        Me._Factoring_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Factoring_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Factoring_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Factoring_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Factoring_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._Factoring_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(872, 24)
        Me._Factoring_Toolbars_Dock_Area_Right.Name = "_Factoring_Toolbars_Dock_Area_Right"
        Me._Factoring_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 583)
        Me._Factoring_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Factoring_Toolbars_Dock_Area_Top
        '
        Me._Factoring_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Factoring_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Factoring_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Factoring_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Factoring_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Factoring_Toolbars_Dock_Area_Top.Name = "_Factoring_Toolbars_Dock_Area_Top"
        Me._Factoring_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(876, 24)
        Me._Factoring_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Factoring_Toolbars_Dock_Area_Bottom
        '
        Me._Factoring_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Factoring_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Factoring_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Factoring_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Factoring_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._Factoring_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 607)
        Me._Factoring_Toolbars_Dock_Area_Bottom.Name = "_Factoring_Toolbars_Dock_Area_Bottom"
        Me._Factoring_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(876, 4)
        Me._Factoring_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Factoring
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(876, 611)
        Me.Controls.Add(Me.Factoring_Fill_Panel)
        Me.Controls.Add(Me._Factoring_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Factoring_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Factoring_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Factoring_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Factoring"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:50#>"
        Me.Text = "Factoring"
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl7.PerformLayout()
        CType(Me.UltraComboEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraNumericEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Celkem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_KUhrade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Poplatky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMenaCizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Castka_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl11.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.TxtVarSymbol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Vystaveni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboFormaUhrady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Splatnost, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.GB_RozpisDPH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_RozpisDPH.ResumeLayout(False)
        CType(Me.GB_RozpisDPH2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_RozpisDPH2.ResumeLayout(False)
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        CType(Me.TbcDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbcDodavatel.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Factoring_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
