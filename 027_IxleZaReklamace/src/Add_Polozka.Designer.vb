Partial Class Add_Polozka
    Inherits Ixleza.Controls.IForm

    'Poznámka: následující procedura je vyžadována Návrhářem formulářů
    'Musíte ji upravovat v Návrháři formulářů.  
    'Neupravujte ji v editoru kódu .
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_Polozka))
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim DateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton4 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton5 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton6 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton7 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton8 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ILabel3 = New Ixleza.Controls.ILabel()
        Me.LblDatumVydeje = New Ixleza.Controls.ILabel()
        Me.LblInfo = New Ixleza.Controls.ILabel()
        Me.btnDnes = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel10 = New Ixleza.Controls.ILabel()
        Me.DTDoruceno = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.UltraLabel9 = New Ixleza.Controls.ILabel()
        Me.ctlDoklad2 = New Core.AX_Doklad()
        Me.btnInfoNakup = New Ixleza.Controls.IStandardButton()
        Me.btnAutoSolution = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnOdkup = New Core.DescButtonHorizontal()
        Me.btnVratka = New Core.DescButtonHorizontal()
        Me.pnPosouzeni = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.OptVina_Zakaznik = New Ixleza.Controls.IStandardOption()
        Me.OptVina_Nase = New Ixleza.Controls.IStandardOption()
        Me.DT_Posouzeni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.Opt_Hod_Nerozhodnuto = New Ixleza.Controls.IStandardOption()
        Me.Opt_Hod_Uznana = New Ixleza.Controls.IStandardOption()
        Me.Label10 = New Ixleza.Controls.ILabel()
        Me.Opt_Hod_Neuznana = New Ixleza.Controls.IStandardOption()
        Me.Opt_Hod_Uznananakulanc = New Ixleza.Controls.IStandardOption()
        Me.BtnCisDuvodKulance = New Ixleza.Controls.IStandardButton()
        Me.nm_Spoluucast = New Ixleza.Controls.INumericEditor()
        Me.Label15 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.CboDuvodNeuznani = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.BtnCisDuvodNeuznani = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.CboDuvodKulanc = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.pnReseni = New System.Windows.Forms.Panel()
        Me.chkVratitDodavateli = New Ixleza.Controls.IStandardCheckBox()
        Me.opt_RES_Neni = New Ixleza.Controls.IStandardOption()
        Me.lblMena1 = New Ixleza.Controls.ILabel()
        Me.Opt_RES_Zaslzpet = New Ixleza.Controls.IStandardOption()
        Me.nmCenaOdkup = New Ixleza.Controls.INumericEditor()
        Me.opt_RES_Odkup = New Ixleza.Controls.IStandardOption()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.Opt_RES_Storno = New Ixleza.Controls.IStandardOption()
        Me.opt_RES_Dobropis = New Ixleza.Controls.IStandardOption()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.nm_Mnozstvi = New Ixleza.Controls.INumericEditor()
        Me.AX_Doklad1 = New Core.AX_Doklad()
        Me.CtlProductGroup1 = New Core.ctlProductGroup()
        Me.BtnVybrat = New Ixleza.Controls.IStandardButton()
        Me.BtnCisDuvodVraceni = New Ixleza.Controls.IStandardButton()
        Me.CboDuvodVraceni = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.ChkPosouzeno = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel14 = New Ixleza.Controls.ILabel()
        Me.btnDODZpusobOdeslani1 = New Ixleza.Controls.IStandardButton()
        Me.btnDODZpusobOdeslani2 = New Ixleza.Controls.IStandardButton()
        Me.chkDOD_Likvidace = New Ixleza.Controls.IStandardCheckBox()
        Me.dtVyresenoDodavatel = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.dtDOD_Likvidace = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.chkVyresenoDodavatel = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraLabel13 = New Ixleza.Controls.ILabel()
        Me.UltraLabel12 = New Ixleza.Controls.ILabel()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.AX_Doklad3 = New Core.AX_Doklad()
        Me.BtnCisDuvodNeuznaniDodavatel = New Ixleza.Controls.IStandardButton()
        Me.chkDOD_VraceniZbozi = New Ixleza.Controls.IStandardCheckBox()
        Me.dtDOD_VraceniZbozi = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.cboDOD_IDDuvodNeuznani = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.optDOD_Uznano = New Ixleza.Controls.IStandardOption()
        Me.optDOD_Neuznano = New Ixleza.Controls.IStandardOption()
        Me.cboDOD_IDOdeslaniZbozi = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboDOD_IDOdeslaniSoupis = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.chkDOD_OdeslaniSoupisu = New Ixleza.Controls.IStandardCheckBox()
        Me.dtDOD_OdeslaniSoupisu = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.chkDOD_Posouzeni = New Ixleza.Controls.IStandardCheckBox()
        Me.dtDOD_Posouzeni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.chkDOD_OdeslaniZbozi = New Ixleza.Controls.IStandardCheckBox()
        Me.dtDOD_OdeslaniZbozi = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.UltraTabPageControl17 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Notes1 = New Core.Notes()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOk = New Ixleza.Controls.IStandardButton()
        Me.Add_Polozka_Fill_Panel = New System.Windows.Forms.Panel()
        Me.tbDefault = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.DTDoruceno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.pnPosouzeni.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.DT_Posouzeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Spoluucast, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDuvodNeuznani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDuvodKulanc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnReseni.SuspendLayout()
        CType(Me.chkVratitDodavateli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCenaOdkup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Mnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDuvodVraceni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkPosouzeno, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UltraTabPageControl17.SuspendLayout()
        Me.Add_Polozka_Fill_Panel.SuspendLayout()
        CType(Me.tbDefault, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDefault.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.ILabel3)
        Me.UltraTabPageControl6.Controls.Add(Me.LblDatumVydeje)
        Me.UltraTabPageControl6.Controls.Add(Me.LblInfo)
        Me.UltraTabPageControl6.Controls.Add(Me.btnDnes)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel10)
        Me.UltraTabPageControl6.Controls.Add(Me.DTDoruceno)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel9)
        Me.UltraTabPageControl6.Controls.Add(Me.ctlDoklad2)
        Me.UltraTabPageControl6.Controls.Add(Me.btnInfoNakup)
        Me.UltraTabPageControl6.Controls.Add(Me.btnAutoSolution)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl6.Controls.Add(Me.TxtPoznamka)
        Me.UltraTabPageControl6.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl6.Controls.Add(Me.pnPosouzeni)
        Me.UltraTabPageControl6.Controls.Add(Me.pnReseni)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl6.Controls.Add(Me.nm_Mnozstvi)
        Me.UltraTabPageControl6.Controls.Add(Me.AX_Doklad1)
        Me.UltraTabPageControl6.Controls.Add(Me.CtlProductGroup1)
        Me.UltraTabPageControl6.Controls.Add(Me.BtnVybrat)
        Me.UltraTabPageControl6.Controls.Add(Me.BtnCisDuvodVraceni)
        Me.UltraTabPageControl6.Controls.Add(Me.CboDuvodVraceni)
        Me.UltraTabPageControl6.Controls.Add(Me.Label2)
        Me.UltraTabPageControl6.Controls.Add(Me.Label1)
        Me.UltraTabPageControl6.Controls.Add(Me.ChkPosouzeno)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(940, 518)
        '
        'ILabel3
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance1
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel3.Location = New System.Drawing.Point(87, 102)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel3.Size = New System.Drawing.Size(78, 20)
        Me.ILabel3.TabIndex = 461
        Me.ILabel3.Tag = ""
        Me.ILabel3.Text = "Datum výdeje:"
        '
        'LblDatumVydeje
        '
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.LblDatumVydeje.Appearance = Appearance2
        Me.LblDatumVydeje.AutoTranslate = True
        Me.LblDatumVydeje.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatumVydeje.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblDatumVydeje.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblDatumVydeje.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDatumVydeje.Location = New System.Drawing.Point(170, 102)
        Me.LblDatumVydeje.Name = "LblDatumVydeje"
        Me.LblDatumVydeje.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblDatumVydeje.Size = New System.Drawing.Size(146, 20)
        Me.LblDatumVydeje.TabIndex = 460
        Me.LblDatumVydeje.Tag = ""
        Me.LblDatumVydeje.Text = "..."
        '
        'LblInfo
        '
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.LblInfo.Appearance = Appearance3
        Me.LblInfo.AutoTranslate = True
        Me.LblInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblInfo.Location = New System.Drawing.Point(331, 102)
        Me.LblInfo.Name = "LblInfo"
        Me.LblInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblInfo.Size = New System.Drawing.Size(379, 20)
        Me.LblInfo.TabIndex = 459
        Me.LblInfo.Tag = ""
        Me.LblInfo.Text = "..."
        '
        'btnDnes
        '
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance4.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnDnes.Appearance = Appearance4
        Me.btnDnes.AutoTranslate = True
        Me.btnDnes.ForeColor = System.Drawing.Color.Black
        Me.btnDnes.Location = New System.Drawing.Point(266, 128)
        Me.btnDnes.Name = "btnDnes"
        Me.btnDnes.ShowFocusRect = False
        Me.btnDnes.ShowOutline = False
        Me.btnDnes.Size = New System.Drawing.Size(46, 21)
        Me.btnDnes.TabIndex = 457
        Me.btnDnes.TabStop = False
        Me.btnDnes.Text = "Dnes"
        '
        'UltraLabel10
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance5
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel10.Location = New System.Drawing.Point(11, 127)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel10.Size = New System.Drawing.Size(154, 20)
        Me.UltraLabel10.TabIndex = 456
        Me.UltraLabel10.Tag = ""
        Me.UltraLabel10.Text = "Zboží fyzicky doručeno:"
        '
        'DTDoruceno
        '
        Me.DTDoruceno.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.DTDoruceno.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.DTDoruceno.DateButtons.Add(DateButton1)
        Me.DTDoruceno.Format = "dd.MM.yyyy"
        Me.DTDoruceno.Location = New System.Drawing.Point(170, 128)
        Me.DTDoruceno.Name = "DTDoruceno"
        Me.DTDoruceno.NonAutoSizeHeight = 23
        Me.DTDoruceno.Size = New System.Drawing.Size(90, 21)
        Me.DTDoruceno.TabIndex = 455
        Me.DTDoruceno.Value = ""
        '
        'UltraLabel9
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance6
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel9.Location = New System.Drawing.Point(422, 479)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel9.Size = New System.Drawing.Size(127, 26)
        Me.UltraLabel9.TabIndex = 454
        Me.UltraLabel9.Tag = ""
        Me.UltraLabel9.Text = "Dobropis zákazníka:"
        '
        'ctlDoklad2
        '
        Me.ctlDoklad2.BackColor = System.Drawing.Color.Transparent
        Me.ctlDoklad2.BackColor_Label = System.Drawing.Color.White
        Me.ctlDoklad2.ForeColor_Label = System.Drawing.SystemColors.ControlText
        Me.ctlDoklad2.Format = Core.AX_Doklad.AXFormat.SmallSelf
        Me.ctlDoklad2.IDDoklad = -1
        Me.ctlDoklad2.IDKontakt = -1
        Me.ctlDoklad2.IsReadOnly = False
        Me.ctlDoklad2.Location = New System.Drawing.Point(555, 479)
        Me.ctlDoklad2.Name = "ctlDoklad2"
        Me.ctlDoklad2.Size = New System.Drawing.Size(379, 26)
        Me.ctlDoklad2.TabIndex = 453
        Me.ctlDoklad2.TabStop = False
        Me.ctlDoklad2.VeiwPrijateDoklady = True
        Me.ctlDoklad2.View_ClearButton = True
        Me.ctlDoklad2.View_EditButton = True
        Me.ctlDoklad2.View_GetButton = True
        Me.ctlDoklad2.View_StavUhrady = True
        Me.ctlDoklad2.ViewFactoring = False
        Me.ctlDoklad2.ViewInterniDoklady = False
        Me.ctlDoklad2.ViewPrijateDodaciListy = CType(-1, Core.GrmGetDoklady.ZobrazeniDodacichListu)
        Me.ctlDoklad2.ViewStavUhrady = CType(-1, Core.NETCore.Doklady.Vydane.Enums.StavUhrady)
        Me.ctlDoklad2.ViewVydaneDoklady = True
        Me.ctlDoklad2.ViewZapocty = False
        '
        'btnInfoNakup
        '
        Appearance7.Image = My.Resources.Resources.Info_16__2_
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnInfoNakup.Appearance = Appearance7
        Me.btnInfoNakup.AutoTranslate = True
        Me.btnInfoNakup.ForeColor = System.Drawing.Color.Black
        Me.btnInfoNakup.Location = New System.Drawing.Point(774, 67)
        Me.btnInfoNakup.Name = "btnInfoNakup"
        Me.btnInfoNakup.ShowFocusRect = False
        Me.btnInfoNakup.ShowOutline = False
        Me.btnInfoNakup.Size = New System.Drawing.Size(113, 25)
        Me.btnInfoNakup.TabIndex = 452
        Me.btnInfoNakup.TabStop = False
        Me.btnInfoNakup.Text = "Info o nákupu"
        '
        'btnAutoSolution
        '
        Me.btnAutoSolution.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.Image = My.Resources.Resources.Security_16
        Me.btnAutoSolution.Appearance = Appearance8
        Me.btnAutoSolution.AutoTranslate = True
        Me.btnAutoSolution.Location = New System.Drawing.Point(171, 473)
        Me.btnAutoSolution.Name = "btnAutoSolution"
        Me.btnAutoSolution.Padding = New System.Drawing.Size(5, 0)
        Me.btnAutoSolution.ShowOutline = False
        Me.btnAutoSolution.Size = New System.Drawing.Size(158, 40)
        Me.btnAutoSolution.TabIndex = 451
        Me.btnAutoSolution.Tag = ""
        Me.btnAutoSolution.Text = "Vyhodnotit automaticky"
        '
        'UltraLabel4
        '
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance9
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel4.Location = New System.Drawing.Point(12, 427)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel4.Size = New System.Drawing.Size(153, 20)
        Me.UltraLabel4.TabIndex = 450
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Poznámka:"
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(171, 427)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(763, 40)
        Me.TxtPoznamka.TabIndex = 312
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnOdkup)
        Me.Panel2.Controls.Add(Me.btnVratka)
        Me.Panel2.Location = New System.Drawing.Point(534, 309)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(400, 112)
        Me.Panel2.TabIndex = 449
        '
        'btnOdkup
        '
        Me.btnOdkup.ButtonText = "Vytvořit příjemku (odkup)"
        Me.btnOdkup.ButtonWidth = 130
        Me.btnOdkup.ColorScheme = Core.DescButtonHorizontal.ColorSchemes.Orange
        Me.btnOdkup.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnOdkup.LabelText = ""
        Me.btnOdkup.Location = New System.Drawing.Point(0, 60)
        Me.btnOdkup.Name = "btnOdkup"
        Me.btnOdkup.Size = New System.Drawing.Size(400, 60)
        Me.btnOdkup.TabIndex = 447
        Me.btnOdkup.TabStop = False
        Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Appearance10.TextHAlignAsString = "Center"
        Appearance10.TextVAlignAsString = "Middle"
        Me.btnOdkup.TextLabelAppearance = Appearance10
        '
        'btnVratka
        '
        Me.btnVratka.ButtonText = "Vytvořit mínusovou výdejku (vratka)"
        Me.btnVratka.ButtonWidth = 130
        Me.btnVratka.ColorScheme = Core.DescButtonHorizontal.ColorSchemes.Orange
        Me.btnVratka.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnVratka.LabelText = ""
        Me.btnVratka.Location = New System.Drawing.Point(0, 0)
        Me.btnVratka.Name = "btnVratka"
        Me.btnVratka.Size = New System.Drawing.Size(400, 60)
        Me.btnVratka.TabIndex = 446
        Me.btnVratka.TabStop = False
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance11.TextHAlignAsString = "Center"
        Appearance11.TextVAlignAsString = "Middle"
        Me.btnVratka.TextLabelAppearance = Appearance11
        '
        'pnPosouzeni
        '
        Me.pnPosouzeni.Controls.Add(Me.Panel1)
        Me.pnPosouzeni.Controls.Add(Me.Opt_Hod_Nerozhodnuto)
        Me.pnPosouzeni.Controls.Add(Me.Opt_Hod_Uznana)
        Me.pnPosouzeni.Controls.Add(Me.Label10)
        Me.pnPosouzeni.Controls.Add(Me.Opt_Hod_Neuznana)
        Me.pnPosouzeni.Controls.Add(Me.Opt_Hod_Uznananakulanc)
        Me.pnPosouzeni.Controls.Add(Me.BtnCisDuvodKulance)
        Me.pnPosouzeni.Controls.Add(Me.nm_Spoluucast)
        Me.pnPosouzeni.Controls.Add(Me.Label15)
        Me.pnPosouzeni.Controls.Add(Me.Label3)
        Me.pnPosouzeni.Controls.Add(Me.CboDuvodNeuznani)
        Me.pnPosouzeni.Controls.Add(Me.BtnCisDuvodNeuznani)
        Me.pnPosouzeni.Controls.Add(Me.UltraLabel1)
        Me.pnPosouzeni.Controls.Add(Me.CboDuvodKulanc)
        Me.pnPosouzeni.Location = New System.Drawing.Point(170, 154)
        Me.pnPosouzeni.Name = "pnPosouzeni"
        Me.pnPosouzeni.Size = New System.Drawing.Size(764, 149)
        Me.pnPosouzeni.TabIndex = 8
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.OptVina_Zakaznik)
        Me.Panel1.Controls.Add(Me.OptVina_Nase)
        Me.Panel1.Controls.Add(Me.DT_Posouzeni)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(764, 23)
        Me.Panel1.TabIndex = 436
        '
        'OptVina_Zakaznik
        '
        Me.OptVina_Zakaznik.AutoTranslate = True
        Me.OptVina_Zakaznik.BackColor = System.Drawing.Color.Transparent
        Me.OptVina_Zakaznik.Dock = System.Windows.Forms.DockStyle.Left
        Me.OptVina_Zakaznik.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OptVina_Zakaznik.Location = New System.Drawing.Point(238, 0)
        Me.OptVina_Zakaznik.Name = "OptVina_Zakaznik"
        Me.OptVina_Zakaznik.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.OptVina_Zakaznik.Size = New System.Drawing.Size(181, 23)
        Me.OptVina_Zakaznik.TabIndex = 7
        Me.OptVina_Zakaznik.Tag = ""
        Me.OptVina_Zakaznik.Text = "Chyba na straně zákazníka"
        Me.OptVina_Zakaznik.UseVisualStyleBackColor = False
        '
        'OptVina_Nase
        '
        Me.OptVina_Nase.AutoTranslate = True
        Me.OptVina_Nase.BackColor = System.Drawing.Color.Transparent
        Me.OptVina_Nase.Dock = System.Windows.Forms.DockStyle.Left
        Me.OptVina_Nase.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OptVina_Nase.Location = New System.Drawing.Point(90, 0)
        Me.OptVina_Nase.Name = "OptVina_Nase"
        Me.OptVina_Nase.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.OptVina_Nase.Size = New System.Drawing.Size(148, 23)
        Me.OptVina_Nase.TabIndex = 6
        Me.OptVina_Nase.Tag = ""
        Me.OptVina_Nase.Text = "Chyba na naší straně"
        Me.OptVina_Nase.UseVisualStyleBackColor = False
        '
        'DT_Posouzeni
        '
        Me.DT_Posouzeni.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.DT_Posouzeni.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.DT_Posouzeni.DateButtons.Add(DateButton2)
        Me.DT_Posouzeni.Dock = System.Windows.Forms.DockStyle.Left
        Me.DT_Posouzeni.Format = "dd.MM.yyyy"
        Me.DT_Posouzeni.Location = New System.Drawing.Point(0, 0)
        Me.DT_Posouzeni.Name = "DT_Posouzeni"
        Me.DT_Posouzeni.NonAutoSizeHeight = 23
        Me.DT_Posouzeni.Size = New System.Drawing.Size(90, 23)
        Me.DT_Posouzeni.TabIndex = 5
        Me.DT_Posouzeni.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Opt_Hod_Nerozhodnuto
        '
        Me.Opt_Hod_Nerozhodnuto.AutoTranslate = True
        Me.Opt_Hod_Nerozhodnuto.BackColor = System.Drawing.Color.Transparent
        Me.Opt_Hod_Nerozhodnuto.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Opt_Hod_Nerozhodnuto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Opt_Hod_Nerozhodnuto.Location = New System.Drawing.Point(1, 30)
        Me.Opt_Hod_Nerozhodnuto.Name = "Opt_Hod_Nerozhodnuto"
        Me.Opt_Hod_Nerozhodnuto.Size = New System.Drawing.Size(158, 18)
        Me.Opt_Hod_Nerozhodnuto.TabIndex = 3
        Me.Opt_Hod_Nerozhodnuto.Tag = "<LS:272#>"
        Me.Opt_Hod_Nerozhodnuto.Text = "Nerozhodnuto"
        Me.Opt_Hod_Nerozhodnuto.UseVisualStyleBackColor = False
        '
        'Opt_Hod_Uznana
        '
        Me.Opt_Hod_Uznana.AutoTranslate = True
        Me.Opt_Hod_Uznana.BackColor = System.Drawing.Color.Transparent
        Me.Opt_Hod_Uznana.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Opt_Hod_Uznana.Location = New System.Drawing.Point(1, 51)
        Me.Opt_Hod_Uznana.Name = "Opt_Hod_Uznana"
        Me.Opt_Hod_Uznana.Size = New System.Drawing.Size(158, 18)
        Me.Opt_Hod_Uznana.TabIndex = 4
        Me.Opt_Hod_Uznana.Tag = "<LS:273#>"
        Me.Opt_Hod_Uznana.Text = "Vrácení uznáno"
        Me.Opt_Hod_Uznana.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.Label10.Appearance = Appearance12
        Me.Label10.AutoTranslate = True
        Me.Label10.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(1, 116)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(204, 22)
        Me.Label10.TabIndex = 9
        Me.Label10.Tag = ""
        Me.Label10.Text = "Spoluúčast zákazníka:"
        '
        'Opt_Hod_Neuznana
        '
        Me.Opt_Hod_Neuznana.AutoTranslate = True
        Me.Opt_Hod_Neuznana.BackColor = System.Drawing.Color.Transparent
        Me.Opt_Hod_Neuznana.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Opt_Hod_Neuznana.Location = New System.Drawing.Point(1, 72)
        Me.Opt_Hod_Neuznana.Name = "Opt_Hod_Neuznana"
        Me.Opt_Hod_Neuznana.Size = New System.Drawing.Size(158, 18)
        Me.Opt_Hod_Neuznana.TabIndex = 5
        Me.Opt_Hod_Neuznana.Tag = "<LS:274#>"
        Me.Opt_Hod_Neuznana.Text = "Vrácení neuznáno"
        Me.Opt_Hod_Neuznana.UseVisualStyleBackColor = False
        '
        'Opt_Hod_Uznananakulanc
        '
        Me.Opt_Hod_Uznananakulanc.AutoTranslate = True
        Me.Opt_Hod_Uznananakulanc.BackColor = System.Drawing.Color.Transparent
        Me.Opt_Hod_Uznananakulanc.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Opt_Hod_Uznananakulanc.Location = New System.Drawing.Point(1, 93)
        Me.Opt_Hod_Uznananakulanc.Name = "Opt_Hod_Uznananakulanc"
        Me.Opt_Hod_Uznananakulanc.Size = New System.Drawing.Size(158, 18)
        Me.Opt_Hod_Uznananakulanc.TabIndex = 7
        Me.Opt_Hod_Uznananakulanc.Tag = "<LS:289#>"
        Me.Opt_Hod_Uznananakulanc.Text = "Vrácení uznáno na kulanc"
        Me.Opt_Hod_Uznananakulanc.UseVisualStyleBackColor = False
        '
        'BtnCisDuvodKulance
        '
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.BtnCisDuvodKulance.Appearance = Appearance13
        Me.BtnCisDuvodKulance.AutoTranslate = True
        Me.BtnCisDuvodKulance.ForeColor = System.Drawing.Color.Black
        Me.BtnCisDuvodKulance.Location = New System.Drawing.Point(604, 90)
        Me.BtnCisDuvodKulance.Name = "BtnCisDuvodKulance"
        Me.BtnCisDuvodKulance.ShowFocusRect = False
        Me.BtnCisDuvodKulance.ShowOutline = False
        Me.BtnCisDuvodKulance.Size = New System.Drawing.Size(113, 25)
        Me.BtnCisDuvodKulance.TabIndex = 325
        Me.BtnCisDuvodKulance.TabStop = False
        Me.BtnCisDuvodKulance.Text = "Nastavení"
        '
        'nm_Spoluucast
        '
        Me.nm_Spoluucast.AcceptNegative = False
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Me.nm_Spoluucast.Appearance = Appearance14
        Me.nm_Spoluucast.AutoRound = False
        Me.nm_Spoluucast.AutoSize = False
        Me.nm_Spoluucast.AutoTranslate = True
        Me.nm_Spoluucast.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Spoluucast.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.nm_Spoluucast.FormatString = "#0.00"
        Me.nm_Spoluucast.IsCurrencyEditor = False
        Me.nm_Spoluucast.Location = New System.Drawing.Point(207, 116)
        Me.nm_Spoluucast.MaskInput = "nn.nn"
        Me.nm_Spoluucast.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nm_Spoluucast.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nm_Spoluucast.Name = "nm_Spoluucast"
        Me.nm_Spoluucast.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Spoluucast.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Spoluucast.Size = New System.Drawing.Size(107, 22)
        Me.nm_Spoluucast.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.nm_Spoluucast.TabIndex = 10
        '
        'Label15
        '
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.Label15.Appearance = Appearance15
        Me.Label15.AutoTranslate = True
        Me.Label15.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(161, 93)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(44, 20)
        Me.Label15.TabIndex = 323
        Me.Label15.Tag = "<LS:277#>"
        Me.Label15.Text = "důvod:"
        '
        'Label3
        '
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance16
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(161, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(44, 20)
        Me.Label3.TabIndex = 333
        Me.Label3.Tag = "<LS:276#>"
        Me.Label3.Text = "důvod:"
        '
        'CboDuvodNeuznani
        '
        Me.CboDuvodNeuznani.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Me.CboDuvodNeuznani.AutoSize = False
        Me.CboDuvodNeuznani.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboDuvodNeuznani.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboDuvodNeuznani.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboDuvodNeuznani.Location = New System.Drawing.Point(207, 69)
        Me.CboDuvodNeuznani.Name = "CboDuvodNeuznani"
        Me.CboDuvodNeuznani.Size = New System.Drawing.Size(391, 19)
        Me.CboDuvodNeuznani.TabIndex = 6
        '
        'BtnCisDuvodNeuznani
        '
        Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Appearance17.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance17.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.BtnCisDuvodNeuznani.Appearance = Appearance17
        Me.BtnCisDuvodNeuznani.AutoTranslate = True
        Me.BtnCisDuvodNeuznani.ForeColor = System.Drawing.Color.Black
        Me.BtnCisDuvodNeuznani.Location = New System.Drawing.Point(604, 65)
        Me.BtnCisDuvodNeuznani.Name = "BtnCisDuvodNeuznani"
        Me.BtnCisDuvodNeuznani.ShowFocusRect = False
        Me.BtnCisDuvodNeuznani.ShowOutline = False
        Me.BtnCisDuvodNeuznani.Size = New System.Drawing.Size(113, 25)
        Me.BtnCisDuvodNeuznani.TabIndex = 322
        Me.BtnCisDuvodNeuznani.TabStop = False
        Me.BtnCisDuvodNeuznani.Text = "Nastavení"
        '
        'UltraLabel1
        '
        Appearance18.TextHAlignAsString = "Left"
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance18
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Location = New System.Drawing.Point(320, 116)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(41, 22)
        Me.UltraLabel1.TabIndex = 435
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "%"
        '
        'CboDuvodKulanc
        '
        Me.CboDuvodKulanc.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Me.CboDuvodKulanc.AutoSize = False
        Me.CboDuvodKulanc.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboDuvodKulanc.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboDuvodKulanc.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboDuvodKulanc.Location = New System.Drawing.Point(207, 93)
        Me.CboDuvodKulanc.Name = "CboDuvodKulanc"
        Me.CboDuvodKulanc.Size = New System.Drawing.Size(391, 19)
        Me.CboDuvodKulanc.TabIndex = 8
        '
        'pnReseni
        '
        Me.pnReseni.Controls.Add(Me.chkVratitDodavateli)
        Me.pnReseni.Controls.Add(Me.opt_RES_Neni)
        Me.pnReseni.Controls.Add(Me.lblMena1)
        Me.pnReseni.Controls.Add(Me.Opt_RES_Zaslzpet)
        Me.pnReseni.Controls.Add(Me.nmCenaOdkup)
        Me.pnReseni.Controls.Add(Me.opt_RES_Odkup)
        Me.pnReseni.Controls.Add(Me.UltraLabel3)
        Me.pnReseni.Controls.Add(Me.Opt_RES_Storno)
        Me.pnReseni.Controls.Add(Me.opt_RES_Dobropis)
        Me.pnReseni.Location = New System.Drawing.Point(170, 309)
        Me.pnReseni.Name = "pnReseni"
        Me.pnReseni.Size = New System.Drawing.Size(361, 112)
        Me.pnReseni.TabIndex = 9
        '
        'chkVratitDodavateli
        '
        Appearance19.TextHAlignAsString = "Left"
        Me.chkVratitDodavateli.Appearance = Appearance19
        Me.chkVratitDodavateli.AutoTranslate = True
        Me.chkVratitDodavateli.BackColor = System.Drawing.Color.Transparent
        Me.chkVratitDodavateli.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkVratitDodavateli.Location = New System.Drawing.Point(207, 19)
        Me.chkVratitDodavateli.Name = "chkVratitDodavateli"
        Me.chkVratitDodavateli.Size = New System.Drawing.Size(151, 21)
        Me.chkVratitDodavateli.TabIndex = 451
        Me.chkVratitDodavateli.Tag = ""
        Me.chkVratitDodavateli.Text = "Vrátit dodavateli"
        '
        'opt_RES_Neni
        '
        Me.opt_RES_Neni.AutoTranslate = True
        Me.opt_RES_Neni.BackColor = System.Drawing.Color.Transparent
        Me.opt_RES_Neni.Checked = True
        Me.opt_RES_Neni.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.opt_RES_Neni.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.opt_RES_Neni.Location = New System.Drawing.Point(1, 1)
        Me.opt_RES_Neni.Name = "opt_RES_Neni"
        Me.opt_RES_Neni.Size = New System.Drawing.Size(238, 20)
        Me.opt_RES_Neni.TabIndex = 1
        Me.opt_RES_Neni.TabStop = True
        Me.opt_RES_Neni.Tag = ""
        Me.opt_RES_Neni.Text = "Nerozhodnuto"
        Me.opt_RES_Neni.UseVisualStyleBackColor = False
        '
        'lblMena1
        '
        Appearance20.TextHAlignAsString = "Left"
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblMena1.Appearance = Appearance20
        Me.lblMena1.AutoTranslate = True
        Me.lblMena1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena1.Location = New System.Drawing.Point(320, 41)
        Me.lblMena1.Name = "lblMena1"
        Me.lblMena1.Size = New System.Drawing.Size(38, 22)
        Me.lblMena1.TabIndex = 443
        Me.lblMena1.Tag = ""
        Me.lblMena1.Text = "---"
        '
        'Opt_RES_Zaslzpet
        '
        Me.Opt_RES_Zaslzpet.AutoTranslate = True
        Me.Opt_RES_Zaslzpet.BackColor = System.Drawing.Color.Transparent
        Me.Opt_RES_Zaslzpet.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Opt_RES_Zaslzpet.Location = New System.Drawing.Point(1, 85)
        Me.Opt_RES_Zaslzpet.Name = "Opt_RES_Zaslzpet"
        Me.Opt_RES_Zaslzpet.Size = New System.Drawing.Size(238, 20)
        Me.Opt_RES_Zaslzpet.TabIndex = 5
        Me.Opt_RES_Zaslzpet.Tag = ""
        Me.Opt_RES_Zaslzpet.Text = "Vrácení zpět odběrateli"
        Me.Opt_RES_Zaslzpet.UseVisualStyleBackColor = False
        '
        'nmCenaOdkup
        '
        Me.nmCenaOdkup.AcceptNegative = False
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Me.nmCenaOdkup.Appearance = Appearance21
        Me.nmCenaOdkup.AutoRound = False
        Me.nmCenaOdkup.AutoSize = False
        Me.nmCenaOdkup.AutoTranslate = True
        Me.nmCenaOdkup.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmCenaOdkup.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.nmCenaOdkup.FormatString = "# ### ##0.00"
        Me.nmCenaOdkup.IsCurrencyEditor = False
        Me.nmCenaOdkup.Location = New System.Drawing.Point(207, 41)
        Me.nmCenaOdkup.MaskInput = "nnnnnnn.nn"
        Me.nmCenaOdkup.MaxValue = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.nmCenaOdkup.MinValue = New Decimal(New Integer() {1000000000, 0, 0, -2147483648})
        Me.nmCenaOdkup.Name = "nmCenaOdkup"
        Me.nmCenaOdkup.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCenaOdkup.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCenaOdkup.Size = New System.Drawing.Size(107, 22)
        Me.nmCenaOdkup.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.nmCenaOdkup.TabIndex = 441
        '
        'opt_RES_Odkup
        '
        Me.opt_RES_Odkup.AutoTranslate = True
        Me.opt_RES_Odkup.BackColor = System.Drawing.Color.Transparent
        Me.opt_RES_Odkup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.opt_RES_Odkup.Location = New System.Drawing.Point(1, 43)
        Me.opt_RES_Odkup.Name = "opt_RES_Odkup"
        Me.opt_RES_Odkup.Size = New System.Drawing.Size(159, 20)
        Me.opt_RES_Odkup.TabIndex = 3
        Me.opt_RES_Odkup.Tag = ""
        Me.opt_RES_Odkup.Text = "ODKUP (odprodej zboží)"
        Me.opt_RES_Odkup.UseVisualStyleBackColor = False
        '
        'UltraLabel3
        '
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance22
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(155, 41)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(50, 22)
        Me.UltraLabel3.TabIndex = 442
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Cena:"
        '
        'Opt_RES_Storno
        '
        Me.Opt_RES_Storno.AutoTranslate = True
        Me.Opt_RES_Storno.BackColor = System.Drawing.Color.Transparent
        Me.Opt_RES_Storno.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Opt_RES_Storno.Location = New System.Drawing.Point(1, 64)
        Me.Opt_RES_Storno.Name = "Opt_RES_Storno"
        Me.Opt_RES_Storno.Size = New System.Drawing.Size(159, 20)
        Me.Opt_RES_Storno.TabIndex = 4
        Me.Opt_RES_Storno.Tag = "<LS:283#>"
        Me.Opt_RES_Storno.Text = "STORNO Dokladu"
        Me.Opt_RES_Storno.UseVisualStyleBackColor = False
        '
        'opt_RES_Dobropis
        '
        Me.opt_RES_Dobropis.AutoTranslate = True
        Me.opt_RES_Dobropis.BackColor = System.Drawing.Color.Transparent
        Me.opt_RES_Dobropis.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.opt_RES_Dobropis.Location = New System.Drawing.Point(1, 22)
        Me.opt_RES_Dobropis.Name = "opt_RES_Dobropis"
        Me.opt_RES_Dobropis.Size = New System.Drawing.Size(200, 20)
        Me.opt_RES_Dobropis.TabIndex = 2
        Me.opt_RES_Dobropis.Tag = ""
        Me.opt_RES_Dobropis.Text = "VRATKA (dobropis)"
        Me.opt_RES_Dobropis.UseVisualStyleBackColor = False
        '
        'UltraLabel2
        '
        Appearance23.TextHAlignAsString = "Right"
        Appearance23.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance23
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(11, 309)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(153, 20)
        Me.UltraLabel2.TabIndex = 440
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Způsob řešení:"
        '
        'nm_Mnozstvi
        '
        Me.nm_Mnozstvi.AcceptNegative = False
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Me.nm_Mnozstvi.Appearance = Appearance24
        Me.nm_Mnozstvi.AutoRound = False
        Me.nm_Mnozstvi.AutoSize = False
        Me.nm_Mnozstvi.AutoTranslate = True
        Me.nm_Mnozstvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.nm_Mnozstvi.ButtonStyle = CType(8, Infragistics.Win.UIElementButtonStyle)
        Me.nm_Mnozstvi.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.nm_Mnozstvi.FormatString = "#0.0"
        Me.nm_Mnozstvi.IsCurrencyEditor = False
        Me.nm_Mnozstvi.Location = New System.Drawing.Point(774, 9)
        Me.nm_Mnozstvi.MaskInput = "nnnn.n"
        Me.nm_Mnozstvi.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nm_Mnozstvi.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nm_Mnozstvi.Name = "nm_Mnozstvi"
        Me.nm_Mnozstvi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Mnozstvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Mnozstvi.Size = New System.Drawing.Size(113, 55)
        Me.nm_Mnozstvi.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.nm_Mnozstvi.TabIndex = 439
        Me.nm_Mnozstvi.UseAppStyling = False
        Me.nm_Mnozstvi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'AX_Doklad1
        '
        Me.AX_Doklad1.BackColor = System.Drawing.Color.Transparent
        Me.AX_Doklad1.BackColor_Label = System.Drawing.Color.White
        Me.AX_Doklad1.ForeColor_Label = System.Drawing.SystemColors.ControlText
        Me.AX_Doklad1.Format = Core.AX_Doklad.AXFormat.Med
        Me.AX_Doklad1.IDDoklad = -1
        Me.AX_Doklad1.IDKontakt = -1
        Me.AX_Doklad1.IsReadOnly = False
        Me.AX_Doklad1.Location = New System.Drawing.Point(170, 67)
        Me.AX_Doklad1.Name = "AX_Doklad1"
        Me.AX_Doklad1.Size = New System.Drawing.Size(598, 26)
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
        Me.CtlProductGroup1.Location = New System.Drawing.Point(170, 9)
        Me.CtlProductGroup1.MinimumSize = New System.Drawing.Size(0, 55)
        Me.CtlProductGroup1.Name = "CtlProductGroup1"
        Me.CtlProductGroup1.Size = New System.Drawing.Size(598, 55)
        Me.CtlProductGroup1.TabIndex = 1
        Me.CtlProductGroup1.ViewAddButton = True
        Me.CtlProductGroup1.ViewEditButton = True
        Me.CtlProductGroup1.ViewFindButton = True
        '
        'BtnVybrat
        '
        Appearance25.Image = My.Resources.Resources.Search32
        Appearance25.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance25.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.BtnVybrat.Appearance = Appearance25
        Me.BtnVybrat.AutoTranslate = True
        Me.BtnVybrat.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnVybrat.ImageSize = New System.Drawing.Size(32, 32)
        Me.BtnVybrat.Location = New System.Drawing.Point(7, 9)
        Me.BtnVybrat.Name = "BtnVybrat"
        Me.BtnVybrat.Size = New System.Drawing.Size(157, 84)
        Me.BtnVybrat.TabIndex = 0
        Me.BtnVybrat.TabStop = False
        Me.BtnVybrat.Tag = ""
        Me.BtnVybrat.Text = "Vybrat položku z dokladu tohoto odběratele"
        '
        'BtnCisDuvodVraceni
        '
        Appearance26.Image = My.Resources.Resources.Options_16
        Appearance26.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance26.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.BtnCisDuvodVraceni.Appearance = Appearance26
        Me.BtnCisDuvodVraceni.AutoTranslate = True
        Me.BtnCisDuvodVraceni.ForeColor = System.Drawing.Color.Black
        Me.BtnCisDuvodVraceni.Location = New System.Drawing.Point(774, 125)
        Me.BtnCisDuvodVraceni.Name = "BtnCisDuvodVraceni"
        Me.BtnCisDuvodVraceni.ShowFocusRect = False
        Me.BtnCisDuvodVraceni.ShowOutline = False
        Me.BtnCisDuvodVraceni.Size = New System.Drawing.Size(113, 25)
        Me.BtnCisDuvodVraceni.TabIndex = 325
        Me.BtnCisDuvodVraceni.TabStop = False
        Me.BtnCisDuvodVraceni.Text = "Nastavení"
        '
        'CboDuvodVraceni
        '
        Me.CboDuvodVraceni.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Me.CboDuvodVraceni.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboDuvodVraceni.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboDuvodVraceni.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboDuvodVraceni.Location = New System.Drawing.Point(422, 128)
        Me.CboDuvodVraceni.Name = "CboDuvodVraceni"
        Me.CboDuvodVraceni.Size = New System.Drawing.Size(346, 19)
        Me.CboDuvodVraceni.TabIndex = 3
        '
        'Label2
        '
        Appearance27.TextHAlignAsString = "Right"
        Appearance27.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance27
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(287, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(122, 20)
        Me.Label2.TabIndex = 323
        Me.Label2.Tag = ""
        Me.Label2.Text = "Důvod vrácení:"
        '
        'Label1
        '
        Appearance28.TextHAlignAsString = "Center"
        Appearance28.TextVAlignAsString = "Bottom"
        Me.Label1.Appearance = Appearance28
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(889, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 55)
        Me.Label1.TabIndex = 331
        Me.Label1.Tag = ""
        Me.Label1.Text = "Ks"
        '
        'ChkPosouzeno
        '
        Appearance29.TextHAlignAsString = "Right"
        Me.ChkPosouzeno.Appearance = Appearance29
        Me.ChkPosouzeno.AutoTranslate = True
        Me.ChkPosouzeno.BackColor = System.Drawing.Color.Transparent
        Me.ChkPosouzeno.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkPosouzeno.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkPosouzeno.Location = New System.Drawing.Point(7, 154)
        Me.ChkPosouzeno.Name = "ChkPosouzeno"
        Me.ChkPosouzeno.Size = New System.Drawing.Size(157, 21)
        Me.ChkPosouzeno.TabIndex = 4
        Me.ChkPosouzeno.Tag = "<LS:271#>"
        Me.ChkPosouzeno.Text = "Posouzeno :"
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
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl1.Controls.Add(Me.chkDOD_OdeslaniSoupisu)
        Me.UltraTabPageControl1.Controls.Add(Me.dtDOD_OdeslaniSoupisu)
        Me.UltraTabPageControl1.Controls.Add(Me.chkDOD_Posouzeni)
        Me.UltraTabPageControl1.Controls.Add(Me.dtDOD_Posouzeni)
        Me.UltraTabPageControl1.Controls.Add(Me.chkDOD_OdeslaniZbozi)
        Me.UltraTabPageControl1.Controls.Add(Me.dtDOD_OdeslaniZbozi)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(940, 518)
        '
        'UltraLabel14
        '
        Appearance30.TextHAlignAsString = "Right"
        Appearance30.TextVAlignAsString = "Middle"
        Me.UltraLabel14.Appearance = Appearance30
        Me.UltraLabel14.AutoTranslate = True
        Me.UltraLabel14.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel14.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel14.Location = New System.Drawing.Point(4, 267)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel14.Size = New System.Drawing.Size(193, 26)
        Me.UltraLabel14.TabIndex = 488
        Me.UltraLabel14.Tag = ""
        Me.UltraLabel14.Text = "Dobropis dodavatele:"
        '
        'btnDODZpusobOdeslani1
        '
        Appearance31.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        Me.btnDODZpusobOdeslani1.Appearance = Appearance31
        Me.btnDODZpusobOdeslani1.AutoTranslate = True
        Me.btnDODZpusobOdeslani1.ForeColor = System.Drawing.Color.Black
        Me.btnDODZpusobOdeslani1.Location = New System.Drawing.Point(856, 43)
        Me.btnDODZpusobOdeslani1.Name = "btnDODZpusobOdeslani1"
        Me.btnDODZpusobOdeslani1.ShowFocusRect = False
        Me.btnDODZpusobOdeslani1.ShowOutline = False
        Me.btnDODZpusobOdeslani1.Size = New System.Drawing.Size(80, 25)
        Me.btnDODZpusobOdeslani1.TabIndex = 498
        Me.btnDODZpusobOdeslani1.TabStop = False
        Me.btnDODZpusobOdeslani1.Text = "Nastavení"
        '
        'btnDODZpusobOdeslani2
        '
        Appearance32.Image = CType(resources.GetObject("Appearance32.Image"), Object)
        Me.btnDODZpusobOdeslani2.Appearance = Appearance32
        Me.btnDODZpusobOdeslani2.AutoTranslate = True
        Me.btnDODZpusobOdeslani2.ForeColor = System.Drawing.Color.Black
        Me.btnDODZpusobOdeslani2.Location = New System.Drawing.Point(856, 70)
        Me.btnDODZpusobOdeslani2.Name = "btnDODZpusobOdeslani2"
        Me.btnDODZpusobOdeslani2.ShowFocusRect = False
        Me.btnDODZpusobOdeslani2.ShowOutline = False
        Me.btnDODZpusobOdeslani2.Size = New System.Drawing.Size(80, 25)
        Me.btnDODZpusobOdeslani2.TabIndex = 499
        Me.btnDODZpusobOdeslani2.TabStop = False
        Me.btnDODZpusobOdeslani2.Text = "Nastavení"
        '
        'chkDOD_Likvidace
        '
        Appearance33.TextHAlignAsString = "Right"
        Me.chkDOD_Likvidace.Appearance = Appearance33
        Me.chkDOD_Likvidace.AutoTranslate = True
        Me.chkDOD_Likvidace.BackColor = System.Drawing.Color.Transparent
        Me.chkDOD_Likvidace.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkDOD_Likvidace.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDOD_Likvidace.Location = New System.Drawing.Point(11, 198)
        Me.chkDOD_Likvidace.Name = "chkDOD_Likvidace"
        Me.chkDOD_Likvidace.Size = New System.Drawing.Size(186, 18)
        Me.chkDOD_Likvidace.TabIndex = 486
        Me.chkDOD_Likvidace.Tag = ""
        Me.chkDOD_Likvidace.Text = "Likvidace/oprodej zboží"
        '
        'dtVyresenoDodavatel
        '
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Appearance34.FontData.BoldAsString = "True"
        Appearance34.FontData.SizeInPoints = 14.0!
        Appearance34.Image = My.Resources.Resources.Security_Check
        Appearance34.TextHAlignAsString = "Center"
        Appearance34.TextVAlignAsString = "Middle"
        Me.dtVyresenoDodavatel.Appearance = Appearance34
        Me.dtVyresenoDodavatel.AutoSize = False
        Me.dtVyresenoDodavatel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.dtVyresenoDodavatel.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.dtVyresenoDodavatel.DateButtons.Add(DateButton3)
        Me.dtVyresenoDodavatel.Format = "dd.MM.yyyy"
        Me.dtVyresenoDodavatel.Location = New System.Drawing.Point(326, 439)
        Me.dtVyresenoDodavatel.Name = "dtVyresenoDodavatel"
        Me.dtVyresenoDodavatel.NonAutoSizeHeight = 23
        Me.dtVyresenoDodavatel.NullDateLabel = "(není)"
        Me.dtVyresenoDodavatel.Size = New System.Drawing.Size(176, 40)
        Me.dtVyresenoDodavatel.TabIndex = 491
        Me.dtVyresenoDodavatel.UseAppStyling = False
        Me.dtVyresenoDodavatel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.dtVyresenoDodavatel.Value = ""
        '
        'dtDOD_Likvidace
        '
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Me.dtDOD_Likvidace.Appearance = Appearance35
        Me.dtDOD_Likvidace.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dtDOD_Likvidace.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.dtDOD_Likvidace.DateButtons.Add(DateButton4)
        Me.dtDOD_Likvidace.Format = "dd.MM.yyyy"
        Me.dtDOD_Likvidace.Location = New System.Drawing.Point(203, 197)
        Me.dtDOD_Likvidace.Name = "dtDOD_Likvidace"
        Me.dtDOD_Likvidace.NonAutoSizeHeight = 23
        Me.dtDOD_Likvidace.NullDateLabel = "(není)"
        Me.dtDOD_Likvidace.Size = New System.Drawing.Size(109, 21)
        Me.dtDOD_Likvidace.TabIndex = 487
        Me.dtDOD_Likvidace.Value = ""
        '
        'chkVyresenoDodavatel
        '
        Appearance36.FontData.BoldAsString = "True"
        Appearance36.TextHAlignAsString = "Right"
        Me.chkVyresenoDodavatel.Appearance = Appearance36
        Me.chkVyresenoDodavatel.AutoTranslate = True
        Me.chkVyresenoDodavatel.BackColor = System.Drawing.Color.Transparent
        Me.chkVyresenoDodavatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkVyresenoDodavatel.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVyresenoDodavatel.Location = New System.Drawing.Point(11, 439)
        Me.chkVyresenoDodavatel.Name = "chkVyresenoDodavatel"
        Me.chkVyresenoDodavatel.Size = New System.Drawing.Size(309, 40)
        Me.chkVyresenoDodavatel.TabIndex = 490
        Me.chkVyresenoDodavatel.Tag = ""
        Me.chkVyresenoDodavatel.Text = "Reklamace vyřešena (ve vztahu k dodavateli)"
        '
        'UltraLabel13
        '
        Appearance37.TextHAlignAsString = "Left"
        Appearance37.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance37
        Me.UltraLabel13.AutoTranslate = True
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel13.Location = New System.Drawing.Point(318, 5)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel13.Size = New System.Drawing.Size(51, 21)
        Me.UltraLabel13.TabIndex = 497
        Me.UltraLabel13.Tag = ""
        Me.UltraLabel13.Text = "CZ"
        '
        'UltraLabel12
        '
        Appearance38.TextHAlignAsString = "Right"
        Appearance38.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance38
        Me.UltraLabel12.AutoTranslate = True
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel12.Location = New System.Drawing.Point(203, 5)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel12.Size = New System.Drawing.Size(109, 21)
        Me.UltraLabel12.TabIndex = 496
        Me.UltraLabel12.Tag = ""
        Me.UltraLabel12.Text = "0.00"
        '
        'UltraLabel5
        '
        Appearance39.TextHAlignAsString = "Right"
        Appearance39.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance39
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel5.Location = New System.Drawing.Point(4, 5)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel5.Size = New System.Drawing.Size(193, 21)
        Me.UltraLabel5.TabIndex = 495
        Me.UltraLabel5.Tag = ""
        Me.UltraLabel5.Text = "Nákupní (skladová) cena:"
        '
        'AX_Doklad3
        '
        Me.AX_Doklad3.BackColor = System.Drawing.Color.Transparent
        Me.AX_Doklad3.BackColor_Label = System.Drawing.Color.White
        Me.AX_Doklad3.ForeColor_Label = System.Drawing.SystemColors.ControlText
        Me.AX_Doklad3.Format = Core.AX_Doklad.AXFormat.None
        Me.AX_Doklad3.IDDoklad = -1
        Me.AX_Doklad3.IDKontakt = -1
        Me.AX_Doklad3.IsReadOnly = False
        Me.AX_Doklad3.Location = New System.Drawing.Point(203, 267)
        Me.AX_Doklad3.Name = "AX_Doklad3"
        Me.AX_Doklad3.Size = New System.Drawing.Size(732, 26)
        Me.AX_Doklad3.TabIndex = 489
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
        Appearance40.Image = CType(resources.GetObject("Appearance40.Image"), Object)
        Me.BtnCisDuvodNeuznaniDodavatel.Appearance = Appearance40
        Me.BtnCisDuvodNeuznaniDodavatel.AutoTranslate = True
        Me.BtnCisDuvodNeuznaniDodavatel.ForeColor = System.Drawing.Color.Black
        Me.BtnCisDuvodNeuznaniDodavatel.Location = New System.Drawing.Point(856, 149)
        Me.BtnCisDuvodNeuznaniDodavatel.Name = "BtnCisDuvodNeuznaniDodavatel"
        Me.BtnCisDuvodNeuznaniDodavatel.ShowFocusRect = False
        Me.BtnCisDuvodNeuznaniDodavatel.ShowOutline = False
        Me.BtnCisDuvodNeuznaniDodavatel.Size = New System.Drawing.Size(80, 22)
        Me.BtnCisDuvodNeuznaniDodavatel.TabIndex = 494
        Me.BtnCisDuvodNeuznaniDodavatel.TabStop = False
        Me.BtnCisDuvodNeuznaniDodavatel.Text = "Nastavení"
        '
        'chkDOD_VraceniZbozi
        '
        Appearance41.TextHAlignAsString = "Right"
        Me.chkDOD_VraceniZbozi.Appearance = Appearance41
        Me.chkDOD_VraceniZbozi.AutoTranslate = True
        Me.chkDOD_VraceniZbozi.BackColor = System.Drawing.Color.Transparent
        Me.chkDOD_VraceniZbozi.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkDOD_VraceniZbozi.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDOD_VraceniZbozi.Location = New System.Drawing.Point(4, 175)
        Me.chkDOD_VraceniZbozi.Name = "chkDOD_VraceniZbozi"
        Me.chkDOD_VraceniZbozi.Size = New System.Drawing.Size(193, 18)
        Me.chkDOD_VraceniZbozi.TabIndex = 484
        Me.chkDOD_VraceniZbozi.Tag = ""
        Me.chkDOD_VraceniZbozi.Text = "Vrácení zboží dodavatelem:"
        '
        'dtDOD_VraceniZbozi
        '
        Appearance42.BorderColor = System.Drawing.Color.Silver
        Me.dtDOD_VraceniZbozi.Appearance = Appearance42
        Me.dtDOD_VraceniZbozi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dtDOD_VraceniZbozi.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.dtDOD_VraceniZbozi.DateButtons.Add(DateButton5)
        Me.dtDOD_VraceniZbozi.Format = "dd.MM.yyyy"
        Me.dtDOD_VraceniZbozi.Location = New System.Drawing.Point(203, 173)
        Me.dtDOD_VraceniZbozi.Name = "dtDOD_VraceniZbozi"
        Me.dtDOD_VraceniZbozi.NonAutoSizeHeight = 23
        Me.dtDOD_VraceniZbozi.NullDateLabel = "(není)"
        Me.dtDOD_VraceniZbozi.Size = New System.Drawing.Size(109, 21)
        Me.dtDOD_VraceniZbozi.TabIndex = 485
        Me.dtDOD_VraceniZbozi.Value = ""
        '
        'cboDOD_IDDuvodNeuznani
        '
        Me.cboDOD_IDDuvodNeuznani.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Appearance43.BorderColor = System.Drawing.Color.Silver
        Me.cboDOD_IDDuvodNeuznani.Appearance = Appearance43
        Me.cboDOD_IDDuvodNeuznani.AutoSize = False
        Me.cboDOD_IDDuvodNeuznani.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboDOD_IDDuvodNeuznani.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboDOD_IDDuvodNeuznani.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboDOD_IDDuvodNeuznani.Location = New System.Drawing.Point(203, 149)
        Me.cboDOD_IDDuvodNeuznani.Name = "cboDOD_IDDuvodNeuznani"
        Me.cboDOD_IDDuvodNeuznani.Size = New System.Drawing.Size(647, 21)
        Me.cboDOD_IDDuvodNeuznani.TabIndex = 483
        '
        'optDOD_Uznano
        '
        Me.optDOD_Uznano.AutoTranslate = True
        Me.optDOD_Uznano.BackColor = System.Drawing.Color.Transparent
        Me.optDOD_Uznano.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optDOD_Uznano.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.optDOD_Uznano.Location = New System.Drawing.Point(73, 120)
        Me.optDOD_Uznano.Name = "optDOD_Uznano"
        Me.optDOD_Uznano.Size = New System.Drawing.Size(124, 21)
        Me.optDOD_Uznano.TabIndex = 481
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
        Me.optDOD_Neuznano.Location = New System.Drawing.Point(73, 149)
        Me.optDOD_Neuznano.Name = "optDOD_Neuznano"
        Me.optDOD_Neuznano.Size = New System.Drawing.Size(124, 21)
        Me.optDOD_Neuznano.TabIndex = 482
        Me.optDOD_Neuznano.Tag = ""
        Me.optDOD_Neuznano.Text = "Neuznáno (důvod)"
        Me.optDOD_Neuznano.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optDOD_Neuznano.UseVisualStyleBackColor = False
        '
        'cboDOD_IDOdeslaniZbozi
        '
        Me.cboDOD_IDOdeslaniZbozi.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Appearance44.TextVAlignAsString = "Middle"
        Me.cboDOD_IDOdeslaniZbozi.Appearance = Appearance44
        Me.cboDOD_IDOdeslaniZbozi.AutoSize = False
        Me.cboDOD_IDOdeslaniZbozi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboDOD_IDOdeslaniZbozi.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboDOD_IDOdeslaniZbozi.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboDOD_IDOdeslaniZbozi.Location = New System.Drawing.Point(422, 70)
        Me.cboDOD_IDOdeslaniZbozi.Name = "cboDOD_IDOdeslaniZbozi"
        Me.cboDOD_IDOdeslaniZbozi.Size = New System.Drawing.Size(428, 21)
        Me.cboDOD_IDOdeslaniZbozi.TabIndex = 478
        '
        'cboDOD_IDOdeslaniSoupis
        '
        Me.cboDOD_IDOdeslaniSoupis.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Appearance45.BorderColor = System.Drawing.Color.Silver
        Appearance45.TextVAlignAsString = "Middle"
        Me.cboDOD_IDOdeslaniSoupis.Appearance = Appearance45
        Me.cboDOD_IDOdeslaniSoupis.AutoSize = False
        Me.cboDOD_IDOdeslaniSoupis.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboDOD_IDOdeslaniSoupis.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboDOD_IDOdeslaniSoupis.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboDOD_IDOdeslaniSoupis.Location = New System.Drawing.Point(422, 46)
        Me.cboDOD_IDOdeslaniSoupis.Name = "cboDOD_IDOdeslaniSoupis"
        Me.cboDOD_IDOdeslaniSoupis.Size = New System.Drawing.Size(428, 21)
        Me.cboDOD_IDOdeslaniSoupis.TabIndex = 475
        '
        'UltraLabel6
        '
        Appearance46.TextHAlignAsString = "Right"
        Appearance46.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance46
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel6.Location = New System.Drawing.Point(318, 70)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel6.Size = New System.Drawing.Size(104, 21)
        Me.UltraLabel6.TabIndex = 493
        Me.UltraLabel6.Tag = ""
        Me.UltraLabel6.Text = "Způsob odeslání:"
        '
        'UltraLabel8
        '
        Appearance47.TextHAlignAsString = "Right"
        Appearance47.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance47
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel8.Location = New System.Drawing.Point(318, 46)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel8.Size = New System.Drawing.Size(104, 21)
        Me.UltraLabel8.TabIndex = 492
        Me.UltraLabel8.Tag = ""
        Me.UltraLabel8.Text = "Způsob odeslání:"
        '
        'chkDOD_OdeslaniSoupisu
        '
        Appearance48.TextHAlignAsString = "Right"
        Me.chkDOD_OdeslaniSoupisu.Appearance = Appearance48
        Me.chkDOD_OdeslaniSoupisu.AutoTranslate = True
        Me.chkDOD_OdeslaniSoupisu.BackColor = System.Drawing.Color.Transparent
        Me.chkDOD_OdeslaniSoupisu.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkDOD_OdeslaniSoupisu.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDOD_OdeslaniSoupisu.Location = New System.Drawing.Point(4, 48)
        Me.chkDOD_OdeslaniSoupisu.Name = "chkDOD_OdeslaniSoupisu"
        Me.chkDOD_OdeslaniSoupisu.Size = New System.Drawing.Size(193, 18)
        Me.chkDOD_OdeslaniSoupisu.TabIndex = 473
        Me.chkDOD_OdeslaniSoupisu.Tag = ""
        Me.chkDOD_OdeslaniSoupisu.Text = "Odeslání soupisu dodavateli:"
        '
        'dtDOD_OdeslaniSoupisu
        '
        Appearance49.BorderColor = System.Drawing.Color.Silver
        Appearance49.TextVAlignAsString = "Middle"
        Me.dtDOD_OdeslaniSoupisu.Appearance = Appearance49
        Me.dtDOD_OdeslaniSoupisu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dtDOD_OdeslaniSoupisu.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.dtDOD_OdeslaniSoupisu.DateButtons.Add(DateButton6)
        Me.dtDOD_OdeslaniSoupisu.Format = "dd.MM.yyyy"
        Me.dtDOD_OdeslaniSoupisu.Location = New System.Drawing.Point(203, 46)
        Me.dtDOD_OdeslaniSoupisu.Name = "dtDOD_OdeslaniSoupisu"
        Me.dtDOD_OdeslaniSoupisu.NonAutoSizeHeight = 23
        Me.dtDOD_OdeslaniSoupisu.NullDateLabel = "(není)"
        Me.dtDOD_OdeslaniSoupisu.Size = New System.Drawing.Size(109, 21)
        Me.dtDOD_OdeslaniSoupisu.TabIndex = 474
        Me.dtDOD_OdeslaniSoupisu.Value = ""
        '
        'chkDOD_Posouzeni
        '
        Appearance50.TextHAlignAsString = "Right"
        Me.chkDOD_Posouzeni.Appearance = Appearance50
        Me.chkDOD_Posouzeni.AutoTranslate = True
        Me.chkDOD_Posouzeni.BackColor = System.Drawing.Color.Transparent
        Me.chkDOD_Posouzeni.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkDOD_Posouzeni.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDOD_Posouzeni.Location = New System.Drawing.Point(4, 96)
        Me.chkDOD_Posouzeni.Name = "chkDOD_Posouzeni"
        Me.chkDOD_Posouzeni.Size = New System.Drawing.Size(193, 18)
        Me.chkDOD_Posouzeni.TabIndex = 479
        Me.chkDOD_Posouzeni.Tag = ""
        Me.chkDOD_Posouzeni.Text = "Vyjádření (posouzení) dodavatele:"
        '
        'dtDOD_Posouzeni
        '
        Appearance51.BorderColor = System.Drawing.Color.Silver
        Appearance51.TextVAlignAsString = "Middle"
        Me.dtDOD_Posouzeni.Appearance = Appearance51
        Me.dtDOD_Posouzeni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dtDOD_Posouzeni.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.dtDOD_Posouzeni.DateButtons.Add(DateButton7)
        Me.dtDOD_Posouzeni.Format = "dd.MM.yyyy"
        Me.dtDOD_Posouzeni.Location = New System.Drawing.Point(203, 94)
        Me.dtDOD_Posouzeni.Name = "dtDOD_Posouzeni"
        Me.dtDOD_Posouzeni.NonAutoSizeHeight = 23
        Me.dtDOD_Posouzeni.NullDateLabel = "(není)"
        Me.dtDOD_Posouzeni.Size = New System.Drawing.Size(109, 21)
        Me.dtDOD_Posouzeni.TabIndex = 480
        Me.dtDOD_Posouzeni.Value = ""
        '
        'chkDOD_OdeslaniZbozi
        '
        Appearance52.TextHAlignAsString = "Right"
        Me.chkDOD_OdeslaniZbozi.Appearance = Appearance52
        Me.chkDOD_OdeslaniZbozi.AutoTranslate = True
        Me.chkDOD_OdeslaniZbozi.BackColor = System.Drawing.Color.Transparent
        Me.chkDOD_OdeslaniZbozi.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkDOD_OdeslaniZbozi.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDOD_OdeslaniZbozi.Location = New System.Drawing.Point(4, 72)
        Me.chkDOD_OdeslaniZbozi.Name = "chkDOD_OdeslaniZbozi"
        Me.chkDOD_OdeslaniZbozi.Size = New System.Drawing.Size(193, 18)
        Me.chkDOD_OdeslaniZbozi.TabIndex = 476
        Me.chkDOD_OdeslaniZbozi.Tag = ""
        Me.chkDOD_OdeslaniZbozi.Text = "Odeslání zboží dodavateli:"
        '
        'dtDOD_OdeslaniZbozi
        '
        Appearance53.BorderColor = System.Drawing.Color.Silver
        Appearance53.TextVAlignAsString = "Middle"
        Me.dtDOD_OdeslaniZbozi.Appearance = Appearance53
        Me.dtDOD_OdeslaniZbozi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dtDOD_OdeslaniZbozi.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.dtDOD_OdeslaniZbozi.DateButtons.Add(DateButton8)
        Me.dtDOD_OdeslaniZbozi.Format = "dd.MM.yyyy"
        Me.dtDOD_OdeslaniZbozi.Location = New System.Drawing.Point(203, 70)
        Me.dtDOD_OdeslaniZbozi.Name = "dtDOD_OdeslaniZbozi"
        Me.dtDOD_OdeslaniZbozi.NonAutoSizeHeight = 23
        Me.dtDOD_OdeslaniZbozi.NullDateLabel = "(není)"
        Me.dtDOD_OdeslaniZbozi.Size = New System.Drawing.Size(109, 21)
        Me.dtDOD_OdeslaniZbozi.TabIndex = 477
        Me.dtDOD_OdeslaniZbozi.Value = ""
        '
        'UltraTabPageControl17
        '
        Me.UltraTabPageControl17.Controls.Add(Me.Notes1)
        Me.UltraTabPageControl17.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl17.Name = "UltraTabPageControl17"
        Me.UltraTabPageControl17.Size = New System.Drawing.Size(940, 518)
        '
        'Notes1
        '
        Me.Notes1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Notes1.Location = New System.Drawing.Point(0, 0)
        Me.Notes1.Name = "Notes1"
        Me.Notes1.Size = New System.Drawing.Size(940, 518)
        Me.Notes1.TabIndex = 1
        Me.Notes1.Typ = Core.IO.Files.Enums.AttachDocType.Unknown
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(870, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:288#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.AutoTranslate = True
        Me.BtnOk.Location = New System.Drawing.Point(793, 10)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.ShowOutline = False
        Me.BtnOk.Size = New System.Drawing.Size(72, 25)
        Me.BtnOk.TabIndex = 0
        Me.BtnOk.Tag = "<LS:287#>"
        Me.BtnOk.Text = "Uložit"
        '
        'Add_Polozka_Fill_Panel
        '
        Me.Add_Polozka_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.Add_Polozka_Fill_Panel.Controls.Add(Me.tbDefault)
        Me.Add_Polozka_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Polozka_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_Polozka_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Add_Polozka_Fill_Panel.Name = "Add_Polozka_Fill_Panel"
        Me.Add_Polozka_Fill_Panel.Padding = New System.Windows.Forms.Padding(5)
        Me.Add_Polozka_Fill_Panel.Size = New System.Drawing.Size(952, 563)
        Me.Add_Polozka_Fill_Panel.TabIndex = 0
        '
        'tbDefault
        '
        Me.tbDefault.AccessibleName = ""
        Appearance54.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance54.BackColor2 = System.Drawing.Color.White
        Appearance54.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance54.BorderColor = System.Drawing.Color.DarkGray
        Appearance54.FontData.BoldAsString = "True"
        Appearance54.FontData.Name = "Tahoma"
        Me.tbDefault.ActiveTabAppearance = Appearance54
        Appearance55.BackColor = System.Drawing.SystemColors.Control
        Appearance55.BorderColor = System.Drawing.Color.Silver
        Me.tbDefault.Appearance = Appearance55
        Me.tbDefault.AutoTranslate = True
        Appearance56.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance56.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance56.BorderColor = System.Drawing.Color.DarkGray
        Me.tbDefault.ClientAreaAppearance = Appearance56
        Me.tbDefault.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbDefault.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl6)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl17)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl1)
        Me.tbDefault.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbDefault.ImageSize = New System.Drawing.Size(24, 24)
        Me.tbDefault.Location = New System.Drawing.Point(5, 5)
        Me.tbDefault.Name = "tbDefault"
        Me.tbDefault.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbDefault.Size = New System.Drawing.Size(942, 553)
        Me.tbDefault.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDefault.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDefault.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance57.BackColor = System.Drawing.SystemColors.Control
        Me.tbDefault.TabHeaderAreaAppearance = Appearance57
        Me.tbDefault.TabIndex = 433
        Me.tbDefault.TabPadding = New System.Drawing.Size(5, 4)
        Appearance58.Image = My.Resources.Resources.Supplier_24
        UltraTab1.Appearance = Appearance58
        UltraTab1.Key = "HomePage"
        UltraTab1.TabPage = Me.UltraTabPageControl6
        UltraTab1.Text = "Vrácení od zákazníka"
        Appearance59.Image = My.Resources.Resources.Customer_24
        UltraTab2.Appearance = Appearance59
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "Vrácení k dodavateli"
        Appearance60.Image = My.Resources.Resources.note_24
        UltraTab3.Appearance = Appearance60
        UltraTab3.Key = "Poznamky"
        UltraTab3.TabPage = Me.UltraTabPageControl17
        UltraTab3.Text = "Poznámky (komentáře)"
        Me.tbDefault.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.tbDefault.UseAppStyling = False
        Me.tbDefault.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbDefault.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(940, 518)
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(701, 285)
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnOk)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 563)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(952, 44)
        Me.Panel6.TabIndex = 0
        '
        'UltraLabel7
        '
        Appearance61.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance61.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance61.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel7.Appearance = Appearance61
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(952, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Add_Polozka
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(952, 607)
        Me.Controls.Add(Me.Add_Polozka_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Add_Polozka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Položka zpětného listu"
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl6.PerformLayout()
        CType(Me.DTDoruceno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.pnPosouzeni.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DT_Posouzeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Spoluucast, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDuvodNeuznani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDuvodKulanc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnReseni.ResumeLayout(False)
        CType(Me.chkVratitDodavateli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCenaOdkup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Mnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDuvodVraceni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkPosouzeno, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.UltraTabPageControl17.ResumeLayout(False)
        Me.Add_Polozka_Fill_Panel.ResumeLayout(False)
        CType(Me.tbDefault, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDefault.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
