Partial Class AddDokladWizard
    Inherits Ixleza.Controls.IForm

    'POZNAMKA: Nasledujici procedura je vyzadovana pro Navrhare formularu Windows
    'Zde muzete provadet zmeny pomoci Navrhare formularu Windows.  
    'Kod v Editoru kodu neprovadejte
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton4 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton5 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton6 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton7 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddDokladWizard))
        Dim Appearance116_1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ctlDodavatel = New Ixleza.Partneri.ctlPartner
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.DT_DPH = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.chkZavazekMimoIS = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.cboEDIType = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtEDIFile = New Ixleza.Controls.ITextEditor
        Me.chkUseEDI = New Ixleza.Controls.IStandardCheckBox
        Me.Label27 = New Ixleza.Controls.ILabel
        Me.UltraLabel11 = New Ixleza.Controls.ILabel
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.lblDPHKurzInfo = New Ixleza.Controls.ILabel
        Me.CboStredisko = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label29 = New Ixleza.Controls.ILabel
        Me.nm_KurzDPH = New Ixleza.Controls.INumericEditor
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.nm_Kurz = New Ixleza.Controls.INumericEditor
        Me.TxtCisloDokladu = New Ixleza.Controls.ITextEditor
        Me.ChkCiziMena = New Ixleza.Controls.IStandardCheckBox
        Me.CboMena1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lblSlevaProc = New Ixleza.Controls.ILabel
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.ChkBezDPH = New Ixleza.Controls.IStandardCheckBox
        Me.DT_Splatnost = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.DT_DUZP = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Cbo_Mesic = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.nm_Rok_Mesic = New Ixleza.Controls.INumericEditor
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.DT_Vystaveni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.CboDruhDokladu = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.OptFaktura = New Ixleza.Controls.IStandardOption
        Me.OptDodaciList = New Ixleza.Controls.IStandardOption
        Me.OptZaloha = New Ixleza.Controls.IStandardOption
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.OptPolozkyCarKod = New Ixleza.Controls.IStandardOption
        Me.OptPolozkyRucne = New Ixleza.Controls.IStandardOption
        Me.OptPolozkyObjednavky = New Ixleza.Controls.IStandardOption
        Me.OptPolozkySoubor = New Ixleza.Controls.IStandardOption
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ChkOtevrit = New Ixleza.Controls.IStandardCheckBox
        Me.tbWizard = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage7 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabSharedControlsPage8 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.BtnPrev = New Ixleza.Controls.IStandardButton
        Me.BtnNext = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.Get_DruhDokladu_Fill_Panel = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.IxlezaCaption1 = New Core.IxlezaCaption
        Me.tbPhones_Customer = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.CtlFakturuje = New Ixleza.Partneri.ctlPartner
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.DT_DPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkZavazekMimoIS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEDIType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEDIFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUseEDI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_KurzDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCisloDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkCiziMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMena1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkBezDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Splatnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_DUZP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cbo_Mesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Rok_Mesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Vystaveni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDruhDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.ChkOtevrit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbWizard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbWizard.SuspendLayout()
        Me.Get_DruhDokladu_Fill_Panel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPhones_Customer.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.tbPhones_Customer)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(639, 411)
        '
        'ctlDodavatel
        '
        Me.ctlDodavatel.BackColor = System.Drawing.Color.Transparent
        Me.ctlDodavatel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctlDodavatel.HledanyText = ""
        Me.ctlDodavatel.IDKontakt = -1
        Me.ctlDodavatel.Location = New System.Drawing.Point(0, 0)
        Me.ctlDodavatel.Name = "ctlDodavatel"
        Me.ctlDodavatel.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.ctlDodavatel.Popisek_NazevFirmy = "Název :"
        Me.ctlDodavatel.Size = New System.Drawing.Size(637, 376)
        Me.ctlDodavatel.TabIndex = 0
        Me.ctlDodavatel.ToolsVisible = True
        Me.ctlDodavatel.ViewAddButton = True
        Me.ctlDodavatel.ViewAdresa = True
        Me.ctlDodavatel.ViewBankUcty = False
        Me.ctlDodavatel.ViewClearButton = True
        Me.ctlDodavatel.ViewDopravy = False
        Me.ctlDodavatel.ViewFormyUhrady = False
        Me.ctlDodavatel.ViewHledani = True
        Me.ctlDodavatel.ViewIcoDic = True
        Me.ctlDodavatel.ViewLokace = True
        Me.ctlDodavatel.ViewMena = True
        Me.ctlDodavatel.ViewMesto = True
        Me.ctlDodavatel.ViewNazev = True
        Me.ctlDodavatel.ViewPrijemce = False
        Me.ctlDodavatel.ViewProvozovny = False
        Me.ctlDodavatel.ViewStat = True
        Me.ctlDodavatel.ViewVystrahy = False
        Me.ctlDodavatel.ViewZkratka = True
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.AutoScroll = True
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel7)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl6.Controls.Add(Me.DT_DPH)
        Me.UltraTabPageControl6.Controls.Add(Me.chkZavazekMimoIS)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl6.Controls.Add(Me.cboEDIType)
        Me.UltraTabPageControl6.Controls.Add(Me.txtEDIFile)
        Me.UltraTabPageControl6.Controls.Add(Me.chkUseEDI)
        Me.UltraTabPageControl6.Controls.Add(Me.Label27)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel11)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl6.Controls.Add(Me.lblDPHKurzInfo)
        Me.UltraTabPageControl6.Controls.Add(Me.CboStredisko)
        Me.UltraTabPageControl6.Controls.Add(Me.Label29)
        Me.UltraTabPageControl6.Controls.Add(Me.nm_KurzDPH)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl6.Controls.Add(Me.nm_Kurz)
        Me.UltraTabPageControl6.Controls.Add(Me.TxtCisloDokladu)
        Me.UltraTabPageControl6.Controls.Add(Me.ChkCiziMena)
        Me.UltraTabPageControl6.Controls.Add(Me.CboMena1)
        Me.UltraTabPageControl6.Controls.Add(Me.lblSlevaProc)
        Me.UltraTabPageControl6.Controls.Add(Me.Label5)
        Me.UltraTabPageControl6.Controls.Add(Me.ChkBezDPH)
        Me.UltraTabPageControl6.Controls.Add(Me.DT_Splatnost)
        Me.UltraTabPageControl6.Controls.Add(Me.Label1)
        Me.UltraTabPageControl6.Controls.Add(Me.DT_DUZP)
        Me.UltraTabPageControl6.Controls.Add(Me.Cbo_Mesic)
        Me.UltraTabPageControl6.Controls.Add(Me.nm_Rok_Mesic)
        Me.UltraTabPageControl6.Controls.Add(Me.Label3)
        Me.UltraTabPageControl6.Controls.Add(Me.DT_Vystaveni)
        Me.UltraTabPageControl6.Controls.Add(Me.Label2)
        Me.UltraTabPageControl6.Controls.Add(Me.CboDruhDokladu)
        Me.UltraTabPageControl6.Controls.Add(Me.OptFaktura)
        Me.UltraTabPageControl6.Controls.Add(Me.OptDodaciList)
        Me.UltraTabPageControl6.Controls.Add(Me.OptZaloha)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(639, 411)
        '
        'UltraLabel5
        '
        Appearance32.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance32.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel5.Appearance = Appearance32
        Me.UltraLabel5.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel5.Location = New System.Drawing.Point(20, 163)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(573, 1)
        Me.UltraLabel5.TabIndex = 364
        Me.UltraLabel5.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel7
        '
        Appearance33.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance33.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance33
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Location = New System.Drawing.Point(20, 84)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(573, 1)
        Me.UltraLabel7.TabIndex = 363
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance34.TextHAlignAsString = "Left"
        Me.UltraLabel4.Appearance = Appearance34
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel4.Location = New System.Drawing.Point(489, 223)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel4.Size = New System.Drawing.Size(92, 16)
        Me.UltraLabel4.TabIndex = 361
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "DPH"
        '
        'DT_DPH
        '
        Appearance36.BorderColor = System.Drawing.Color.Silver
        Me.DT_DPH.Appearance = Appearance36
        Me.DT_DPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_DPH.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.DT_DPH.DateButtons.Add(DateButton1)
        Me.DT_DPH.DateButtons.Add(DateButton2)
        Me.DT_DPH.Location = New System.Drawing.Point(489, 241)
        Me.DT_DPH.Name = "DT_DPH"
        Me.DT_DPH.NonAutoSizeHeight = 23
        Me.DT_DPH.Size = New System.Drawing.Size(92, 21)
        Me.DT_DPH.TabIndex = 12
        Me.DT_DPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_DPH.Value = resources.GetObject("DT_DPH.Value")
        '
        'chkZavazekMimoIS
        '
        Appearance105.TextHAlignAsString = "Left"
        Appearance105.TextVAlignAsString = "Middle"
        Me.chkZavazekMimoIS.Appearance = Appearance105
        Me.chkZavazekMimoIS.BackColor = System.Drawing.Color.Transparent
        Me.chkZavazekMimoIS.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkZavazekMimoIS.Location = New System.Drawing.Point(205, 91)
        Me.chkZavazekMimoIS.Name = "chkZavazekMimoIS"
        Me.chkZavazekMimoIS.Size = New System.Drawing.Size(387, 18)
        Me.chkZavazekMimoIS.TabIndex = 1
        Me.chkZavazekMimoIS.Tag = "<LS:1526#>"
        Me.chkZavazekMimoIS.Text = "Závazek z jiného informačního systému"
        '
        'UltraLabel3
        '
        Appearance109.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance109
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(3, 135)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(196, 18)
        Me.UltraLabel3.TabIndex = 358
        Me.UltraLabel3.Tag = "<LS:1050#>"
        Me.UltraLabel3.Text = "Soubor pro import pomocí EDI :"
        '
        'cboEDIType
        '
        Appearance108.BorderColor = System.Drawing.Color.Silver
        Me.cboEDIType.Appearance = Appearance108
        Me.cboEDIType.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboEDIType.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboEDIType.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.cboEDIType.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboEDIType.Location = New System.Drawing.Point(348, 114)
        Me.cboEDIType.Name = "cboEDIType"
        Me.cboEDIType.Size = New System.Drawing.Size(245, 19)
        Me.cboEDIType.TabIndex = 3
        '
        'txtEDIFile
        '
        Me.txtEDIFile.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance111.BorderColor = System.Drawing.Color.Silver
        Me.txtEDIFile.Appearance = Appearance111
        Me.txtEDIFile.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance99.TextHAlignAsString = "Center"
        Appearance99.TextVAlignAsString = "Middle"
        EditorButton1.Appearance = Appearance99
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        EditorButton1.Key = "Get"
        EditorButton1.Text = "Procházet..."
        EditorButton1.Width = 80
        Me.txtEDIFile.ButtonsRight.Add(EditorButton1)
        Me.txtEDIFile.Enabled = False
        Me.txtEDIFile.Location = New System.Drawing.Point(205, 135)
        Me.txtEDIFile.Name = "txtEDIFile"
        Me.txtEDIFile.Size = New System.Drawing.Size(388, 19)
        Me.txtEDIFile.TabIndex = 4
        Me.txtEDIFile.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkUseEDI
        '
        Appearance113.TextHAlignAsString = "Left"
        Appearance113.TextVAlignAsString = "Middle"
        Me.chkUseEDI.Appearance = Appearance113
        Me.chkUseEDI.BackColor = System.Drawing.Color.Transparent
        Me.chkUseEDI.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkUseEDI.Location = New System.Drawing.Point(205, 115)
        Me.chkUseEDI.Name = "chkUseEDI"
        Me.chkUseEDI.Size = New System.Drawing.Size(137, 18)
        Me.chkUseEDI.TabIndex = 2
        Me.chkUseEDI.Tag = "<LS:1049#>"
        Me.chkUseEDI.Text = "Použít EDI import"
        '
        'Label27
        '
        Appearance114.TextHAlignAsString = "Left"
        Me.Label27.Appearance = Appearance114
        Me.Label27.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(205, 223)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(92, 16)
        Me.Label27.TabIndex = 352
        Me.Label27.Tag = "<LS:1054#>"
        Me.Label27.Text = "Vystavení"
        '
        'UltraLabel11
        '
        Appearance115.TextHAlignAsString = "Left"
        Me.UltraLabel11.Appearance = Appearance115
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel11.Location = New System.Drawing.Point(395, 223)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel11.Size = New System.Drawing.Size(92, 16)
        Me.UltraLabel11.TabIndex = 354
        Me.UltraLabel11.Tag = "<LS:1056#>"
        Me.UltraLabel11.Text = "DUZP"
        '
        'UltraLabel6
        '
        Appearance116.TextHAlignAsString = "Left"
        Me.UltraLabel6.Appearance = Appearance116
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel6.Location = New System.Drawing.Point(300, 223)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel6.Size = New System.Drawing.Size(92, 16)
        Me.UltraLabel6.TabIndex = 353
        Me.UltraLabel6.Tag = "<LS:1055#>"
        Me.UltraLabel6.Text = "Splatnost"
        '
        'lblDPHKurzInfo
        '
        Appearance116_1.Image = My.Resources.Resources.Warning_16
        Appearance116_1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance116_1.TextVAlignAsString = "Middle"
        Me.lblDPHKurzInfo.Appearance = Appearance116_1
        Me.lblDPHKurzInfo.Location = New System.Drawing.Point(205, 350)
        Me.lblDPHKurzInfo.Name = "lblDPHKurzInfo"
        Me.lblDPHKurzInfo.Size = New System.Drawing.Size(382, 40)
        Me.lblDPHKurzInfo.TabIndex = 17
        Me.lblDPHKurzInfo.Tag = "<LS:1063#>"
        Me.lblDPHKurzInfo.Text = "Správný kurz pro DPH (denní) není k dispozici. Byl nastaven obchodní kurz."
        Me.lblDPHKurzInfo.Visible = False
        '
        'CboStredisko
        '
        Appearance118.BorderColor = System.Drawing.Color.Silver
        Me.CboStredisko.Appearance = Appearance118
        Me.CboStredisko.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboStredisko.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboStredisko.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.CboStredisko.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboStredisko.Location = New System.Drawing.Point(205, 173)
        Me.CboStredisko.Name = "CboStredisko"
        Me.CboStredisko.Size = New System.Drawing.Size(388, 19)
        Me.CboStredisko.TabIndex = 5
        '
        'Label29
        '
        Appearance132.TextHAlignAsString = "Right"
        Me.Label29.Appearance = Appearance132
        Me.Label29.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(85, 173)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(118, 18)
        Me.Label29.TabIndex = 349
        Me.Label29.Tag = "<LS:1051#>"
        Me.Label29.Text = "Středisko :"
        '
        'nm_KurzDPH
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.nm_KurzDPH.Appearance = Appearance1
        Me.nm_KurzDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_KurzDPH.FormatString = "##0.000000"
        Me.nm_KurzDPH.Location = New System.Drawing.Point(205, 327)
        Me.nm_KurzDPH.MaskInput = "nnnn.nnnnnn"
        Me.nm_KurzDPH.Name = "nm_KurzDPH"
        Me.nm_KurzDPH.PromptChar = ChrW(32)
        Me.nm_KurzDPH.Size = New System.Drawing.Size(86, 19)
        Me.nm_KurzDPH.TabIndex = 16
        Me.nm_KurzDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance2
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(75, 327)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(128, 18)
        Me.UltraLabel2.TabIndex = 318
        Me.UltraLabel2.Tag = "<LS:1061#>"
        Me.UltraLabel2.Text = "Kurz (pro DPH) :"
        '
        'nm_Kurz
        '
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.nm_Kurz.Appearance = Appearance3
        Me.nm_Kurz.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Kurz.FormatString = "##0.000000"
        Me.nm_Kurz.Location = New System.Drawing.Point(205, 306)
        Me.nm_Kurz.MaskInput = "nnnn.nnnnnn"
        Me.nm_Kurz.Name = "nm_Kurz"
        Me.nm_Kurz.PromptChar = ChrW(32)
        Me.nm_Kurz.Size = New System.Drawing.Size(86, 19)
        Me.nm_Kurz.TabIndex = 15
        Me.nm_Kurz.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtCisloDokladu
        '
        Me.TxtCisloDokladu.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Me.TxtCisloDokladu.Appearance = Appearance4
        Me.TxtCisloDokladu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtCisloDokladu.Location = New System.Drawing.Point(205, 264)
        Me.TxtCisloDokladu.Name = "TxtCisloDokladu"
        Me.TxtCisloDokladu.Size = New System.Drawing.Size(220, 19)
        Me.TxtCisloDokladu.TabIndex = 13
        Me.TxtCisloDokladu.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ChkCiziMena
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.ChkCiziMena.Appearance = Appearance5
        Me.ChkCiziMena.BackColor = System.Drawing.Color.Transparent
        Me.ChkCiziMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkCiziMena.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkCiziMena.Location = New System.Drawing.Point(52, 285)
        Me.ChkCiziMena.Name = "ChkCiziMena"
        Me.ChkCiziMena.Size = New System.Drawing.Size(151, 19)
        Me.ChkCiziMena.TabIndex = 300
        Me.ChkCiziMena.Tag = "<LS:1059#>"
        Me.ChkCiziMena.Text = "Doklad v cizí měně :"
        '
        'CboMena1
        '
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.CboMena1.Appearance = Appearance6
        Me.CboMena1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboMena1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboMena1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboMena1.Location = New System.Drawing.Point(205, 285)
        Me.CboMena1.Name = "CboMena1"
        Me.CboMena1.Size = New System.Drawing.Size(86, 19)
        Me.CboMena1.TabIndex = 14
        Me.CboMena1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblSlevaProc
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblSlevaProc.Appearance = Appearance7
        Me.lblSlevaProc.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaProc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaProc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSlevaProc.Location = New System.Drawing.Point(49, 306)
        Me.lblSlevaProc.Name = "lblSlevaProc"
        Me.lblSlevaProc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaProc.Size = New System.Drawing.Size(154, 18)
        Me.lblSlevaProc.TabIndex = 297
        Me.lblSlevaProc.Tag = "<LS:1060#>"
        Me.lblSlevaProc.Text = "Kurz (ČNB střed) :"
        '
        'Label5
        '
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.Label5.Appearance = Appearance8
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(85, 264)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(118, 19)
        Me.Label5.TabIndex = 315
        Me.Label5.Tag = "<LS:1058#>"
        Me.Label5.Text = "Číslo dokladu :"
        '
        'ChkBezDPH
        '
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextVAlignAsString = "Middle"
        Me.ChkBezDPH.Appearance = Appearance9
        Me.ChkBezDPH.BackColor = System.Drawing.Color.Transparent
        Me.ChkBezDPH.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkBezDPH.Location = New System.Drawing.Point(297, 327)
        Me.ChkBezDPH.Name = "ChkBezDPH"
        Me.ChkBezDPH.Size = New System.Drawing.Size(164, 18)
        Me.ChkBezDPH.TabIndex = 18
        Me.ChkBezDPH.Tag = "<LS:1062#>"
        Me.ChkBezDPH.Text = "Doklad bez DPH"
        '
        'DT_Splatnost
        '
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.DT_Splatnost.Appearance = Appearance10
        Me.DT_Splatnost.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Splatnost.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.DT_Splatnost.DateButtons.Add(DateButton3)
        Me.DT_Splatnost.DateButtons.Add(DateButton4)
        Me.DT_Splatnost.Location = New System.Drawing.Point(300, 241)
        Me.DT_Splatnost.Name = "DT_Splatnost"
        Me.DT_Splatnost.NonAutoSizeHeight = 23
        Me.DT_Splatnost.Size = New System.Drawing.Size(92, 21)
        Me.DT_Splatnost.TabIndex = 10
        Me.DT_Splatnost.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Splatnost.Value = resources.GetObject("DT_Splatnost.Value")
        '
        'Label1
        '
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance11
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(41, 241)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(158, 21)
        Me.Label1.TabIndex = 311
        Me.Label1.Tag = "<LS:1057#>"
        Me.Label1.Text = "Datum :"
        '
        'DT_DUZP
        '
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.DT_DUZP.Appearance = Appearance12
        Me.DT_DUZP.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_DUZP.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.DT_DUZP.DateButtons.Add(DateButton5)
        Me.DT_DUZP.DateButtons.Add(DateButton6)
        Me.DT_DUZP.Location = New System.Drawing.Point(395, 241)
        Me.DT_DUZP.Name = "DT_DUZP"
        Me.DT_DUZP.NonAutoSizeHeight = 23
        Me.DT_DUZP.Size = New System.Drawing.Size(92, 21)
        Me.DT_DUZP.TabIndex = 11
        Me.DT_DUZP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_DUZP.Value = resources.GetObject("DT_DUZP.Value")
        '
        'Cbo_Mesic
        '
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.Cbo_Mesic.Appearance = Appearance13
        Me.Cbo_Mesic.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Cbo_Mesic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.Cbo_Mesic.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.Cbo_Mesic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.Cbo_Mesic.Location = New System.Drawing.Point(205, 195)
        Me.Cbo_Mesic.Name = "Cbo_Mesic"
        Me.Cbo_Mesic.Size = New System.Drawing.Size(220, 19)
        Me.Cbo_Mesic.TabIndex = 6
        '
        'nm_Rok_Mesic
        '
        Appearance101.BorderColor = System.Drawing.Color.Silver
        Me.nm_Rok_Mesic.Appearance = Appearance101
        Me.nm_Rok_Mesic.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Rok_Mesic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nm_Rok_Mesic.FormatString = "####"
        Me.nm_Rok_Mesic.Location = New System.Drawing.Point(525, 195)
        Me.nm_Rok_Mesic.MaskInput = "nnnn"
        Me.nm_Rok_Mesic.MaxValue = New Decimal(New Integer() {2050, 0, 0, 0})
        Me.nm_Rok_Mesic.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nm_Rok_Mesic.Name = "nm_Rok_Mesic"
        Me.nm_Rok_Mesic.PromptChar = ChrW(32)
        Me.nm_Rok_Mesic.Size = New System.Drawing.Size(68, 19)
        Me.nm_Rok_Mesic.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_Rok_Mesic.TabIndex = 8
        Me.nm_Rok_Mesic.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.nm_Rok_Mesic.Value = New Decimal(New Integer() {1995, 0, 0, 0})
        '
        'Label3
        '
        Appearance134.TextHAlignAsString = "Right"
        Appearance134.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance134
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(45, 197)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(158, 18)
        Me.Label3.TabIndex = 309
        Me.Label3.Tag = "<LS:1052#>"
        Me.Label3.Text = "Účetní měsíc :"
        '
        'DT_Vystaveni
        '
        Appearance37.BorderColor = System.Drawing.Color.Silver
        Me.DT_Vystaveni.Appearance = Appearance37
        Me.DT_Vystaveni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Vystaveni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.DT_Vystaveni.DateButtons.Add(DateButton7)
        Me.DT_Vystaveni.Location = New System.Drawing.Point(205, 241)
        Me.DT_Vystaveni.Name = "DT_Vystaveni"
        Me.DT_Vystaveni.NonAutoSizeHeight = 23
        Me.DT_Vystaveni.Size = New System.Drawing.Size(92, 21)
        Me.DT_Vystaveni.TabIndex = 9
        Me.DT_Vystaveni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Vystaveni.Value = resources.GetObject("DT_Vystaveni.Value")
        '
        'Label2
        '
        Appearance135.TextHAlignAsString = "Right"
        Appearance135.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance135
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(433, 195)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(90, 20)
        Me.Label2.TabIndex = 7
        Me.Label2.Tag = "<LS:1053#>"
        Me.Label2.Text = "Účetní rok :"
        '
        'CboDruhDokladu
        '
        Appearance102.BorderColor = System.Drawing.Color.Silver
        Me.CboDruhDokladu.Appearance = Appearance102
        Me.CboDruhDokladu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDruhDokladu.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboDruhDokladu.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.CboDruhDokladu.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboDruhDokladu.Location = New System.Drawing.Point(205, 14)
        Me.CboDruhDokladu.Name = "CboDruhDokladu"
        Me.CboDruhDokladu.Size = New System.Drawing.Size(388, 19)
        Me.CboDruhDokladu.TabIndex = 0
        '
        'OptFaktura
        '
        Me.OptFaktura.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptFaktura.Checked = True
        Me.OptFaktura.Location = New System.Drawing.Point(31, 14)
        Me.OptFaktura.Name = "OptFaktura"
        Me.OptFaktura.Size = New System.Drawing.Size(172, 19)
        Me.OptFaktura.TabIndex = 302
        Me.OptFaktura.TabStop = True
        Me.OptFaktura.Tag = "<LS:1046#>"
        Me.OptFaktura.Text = "Přijatý doklad"
        Me.OptFaktura.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OptDodaciList
        '
        Me.OptDodaciList.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptDodaciList.Location = New System.Drawing.Point(31, 60)
        Me.OptDodaciList.Name = "OptDodaciList"
        Me.OptDodaciList.Size = New System.Drawing.Size(172, 20)
        Me.OptDodaciList.TabIndex = 304
        Me.OptDodaciList.Tag = "<LS:1048#>"
        Me.OptDodaciList.Text = "Přijatý dodací list"
        Me.OptDodaciList.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OptZaloha
        '
        Me.OptZaloha.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptZaloha.Location = New System.Drawing.Point(31, 38)
        Me.OptZaloha.Name = "OptZaloha"
        Me.OptZaloha.Size = New System.Drawing.Size(172, 20)
        Me.OptZaloha.TabIndex = 303
        Me.OptZaloha.Tag = "<LS:1047#>"
        Me.OptZaloha.Text = "Přijatá zálohová faktura"
        Me.OptZaloha.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.OptPolozkyCarKod)
        Me.UltraTabPageControl7.Controls.Add(Me.OptPolozkyRucne)
        Me.UltraTabPageControl7.Controls.Add(Me.OptPolozkyObjednavky)
        Me.UltraTabPageControl7.Controls.Add(Me.OptPolozkySoubor)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(639, 411)
        '
        'OptPolozkyCarKod
        '
        Me.OptPolozkyCarKod.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptPolozkyCarKod.Location = New System.Drawing.Point(178, 227)
        Me.OptPolozkyCarKod.Name = "OptPolozkyCarKod"
        Me.OptPolozkyCarKod.Size = New System.Drawing.Size(240, 20)
        Me.OptPolozkyCarKod.TabIndex = 308
        Me.OptPolozkyCarKod.Tag = "<LS:1067#>"
        Me.OptPolozkyCarKod.Text = "Zahájit příjem pomocí čárového kódu"
        Me.OptPolozkyCarKod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OptPolozkyRucne
        '
        Me.OptPolozkyRucne.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptPolozkyRucne.Checked = True
        Me.OptPolozkyRucne.Location = New System.Drawing.Point(178, 156)
        Me.OptPolozkyRucne.Name = "OptPolozkyRucne"
        Me.OptPolozkyRucne.Size = New System.Drawing.Size(240, 20)
        Me.OptPolozkyRucne.TabIndex = 305
        Me.OptPolozkyRucne.TabStop = True
        Me.OptPolozkyRucne.Tag = "<LS:1064#>"
        Me.OptPolozkyRucne.Text = "Položky vyplnit ručně"
        Me.OptPolozkyRucne.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OptPolozkyObjednavky
        '
        Me.OptPolozkyObjednavky.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptPolozkyObjednavky.Location = New System.Drawing.Point(178, 202)
        Me.OptPolozkyObjednavky.Name = "OptPolozkyObjednavky"
        Me.OptPolozkyObjednavky.Size = New System.Drawing.Size(240, 20)
        Me.OptPolozkyObjednavky.TabIndex = 307
        Me.OptPolozkyObjednavky.Tag = "<LS:1066#>"
        Me.OptPolozkyObjednavky.Text = "Položky importovat z objednávek"
        Me.OptPolozkyObjednavky.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OptPolozkySoubor
        '
        Me.OptPolozkySoubor.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptPolozkySoubor.Location = New System.Drawing.Point(178, 179)
        Me.OptPolozkySoubor.Name = "OptPolozkySoubor"
        Me.OptPolozkySoubor.Size = New System.Drawing.Size(240, 20)
        Me.OptPolozkySoubor.TabIndex = 306
        Me.OptPolozkySoubor.Tag = "<LS:1065#>"
        Me.OptPolozkySoubor.Text = "Položky importovat ze souboru"
        Me.OptPolozkySoubor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.ChkOtevrit)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(619, 391)
        '
        'ChkOtevrit
        '
        Me.ChkOtevrit.Checked = True
        Me.ChkOtevrit.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkOtevrit.Location = New System.Drawing.Point(144, 138)
        Me.ChkOtevrit.Name = "ChkOtevrit"
        Me.ChkOtevrit.Size = New System.Drawing.Size(293, 18)
        Me.ChkOtevrit.TabIndex = 281
        Me.ChkOtevrit.Tag = "<LS:1068#>"
        Me.ChkOtevrit.Text = "Po vytvoření otevřít nově zavedený doklad"
        '
        'tbWizard
        '
        Appearance106.BackColor = System.Drawing.Color.Transparent
        Me.tbWizard.Appearance = Appearance106
        Appearance107.BackColor = System.Drawing.Color.Transparent
        Me.tbWizard.ClientAreaAppearance = Appearance107
        Me.tbWizard.Controls.Add(Me.UltraTabSharedControlsPage7)
        Me.tbWizard.Controls.Add(Me.UltraTabSharedControlsPage8)
        Me.tbWizard.Controls.Add(Me.UltraTabPageControl3)
        Me.tbWizard.Controls.Add(Me.UltraTabPageControl6)
        Me.tbWizard.Controls.Add(Me.UltraTabPageControl7)
        Me.tbWizard.Controls.Add(Me.UltraTabPageControl8)
        Me.tbWizard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbWizard.Location = New System.Drawing.Point(5, 5)
        Me.tbWizard.Name = "tbWizard"
        Me.tbWizard.SharedControlsPage = Me.UltraTabSharedControlsPage7
        Me.tbWizard.Size = New System.Drawing.Size(639, 411)
        Me.tbWizard.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.tbWizard.TabIndex = 347
        UltraTab1.Key = "Dodavatel"
        UltraTab1.TabPage = Me.UltraTabPageControl3
        UltraTab1.Tag = "<LS:1126#>"
        UltraTab1.Text = "1. Volba dodavatele"
        UltraTab2.Key = "Informace"
        UltraTab2.TabPage = Me.UltraTabPageControl6
        UltraTab2.Tag = "<LS:1127#>"
        UltraTab2.Text = "2. Typ dokladu a datum zavedení"
        UltraTab3.Key = "Polozky"
        UltraTab3.TabPage = Me.UltraTabPageControl7
        UltraTab3.Tag = "<LS:1128#>"
        UltraTab3.Text = "3. Vyplnění položek dokladu"
        UltraTab4.Key = "Konec"
        UltraTab4.TabPage = Me.UltraTabPageControl8
        UltraTab4.Tag = "<LS:1129#>"
        UltraTab4.Text = "4. Dokončení"
        Me.tbWizard.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        Me.tbWizard.UseAppStyling = False
        Me.tbWizard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage7
        '
        Me.UltraTabSharedControlsPage7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage7.Name = "UltraTabSharedControlsPage7"
        Me.UltraTabSharedControlsPage7.Size = New System.Drawing.Size(639, 411)
        '
        'UltraTabSharedControlsPage8
        '
        Me.UltraTabSharedControlsPage8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage8.Name = "UltraTabSharedControlsPage8"
        Me.UltraTabSharedControlsPage8.Size = New System.Drawing.Size(505, 306)
        '
        'BtnPrev
        '
        Me.BtnPrev.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance128.Image = My.Resources.Resources.GoLeft_16
        Appearance128.TextTrimming = Infragistics.Win.TextTrimming.WordWithLineLimit
        Me.BtnPrev.Appearance = Appearance128
        Me.BtnPrev.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnPrev.ForeColor = System.Drawing.Color.Black
        Me.BtnPrev.Location = New System.Drawing.Point(331, 10)
        Me.BtnPrev.Name = "BtnPrev"
        Me.BtnPrev.ShowOutline = False
        Me.BtnPrev.Size = New System.Drawing.Size(72, 25)
        Me.BtnPrev.TabIndex = 0
        Me.BtnPrev.Tag = "<LS:702#>"
        Me.BtnPrev.Text = "Zpět"
        '
        'BtnNext
        '
        Me.BtnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance129.Image = My.Resources.Resources.GoRight_16
        Appearance129.TextTrimming = Infragistics.Win.TextTrimming.WordWithLineLimit
        Me.BtnNext.Appearance = Appearance129
        Me.BtnNext.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnNext.ForeColor = System.Drawing.Color.Black
        Me.BtnNext.Location = New System.Drawing.Point(409, 10)
        Me.BtnNext.Name = "BtnNext"
        Me.BtnNext.ShowOutline = False
        Me.BtnNext.Size = New System.Drawing.Size(72, 25)
        Me.BtnNext.TabIndex = 1
        Me.BtnNext.Tag = "<LS:703#>"
        Me.BtnNext.Text = "Další"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance130.TextTrimming = Infragistics.Win.TextTrimming.WordWithLineLimit
        Me.BtnStorno.Appearance = Appearance130
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(565, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 3
        Me.BtnStorno.Tag = "<LS:705#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance14.Image = My.Resources.Resources.GoRightEnd_16
        Appearance14.TextTrimming = Infragistics.Win.TextTrimming.WordWithLineLimit
        Me.BtnOK.Appearance = Appearance14
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(487, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 2
        Me.BtnOK.Tag = "<LS:704#>"
        Me.BtnOK.Text = "Dokončit dfhsdfgh fd"
        '
        'Get_DruhDokladu_Fill_Panel
        '
        Me.Get_DruhDokladu_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.Get_DruhDokladu_Fill_Panel.Controls.Add(Me.tbWizard)
        Me.Get_DruhDokladu_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Get_DruhDokladu_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Get_DruhDokladu_Fill_Panel.Location = New System.Drawing.Point(0, 48)
        Me.Get_DruhDokladu_Fill_Panel.Name = "Get_DruhDokladu_Fill_Panel"
        Me.Get_DruhDokladu_Fill_Panel.Padding = New System.Windows.Forms.Padding(5)
        Me.Get_DruhDokladu_Fill_Panel.Size = New System.Drawing.Size(649, 421)
        Me.Get_DruhDokladu_Fill_Panel.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Controls.Add(Me.BtnPrev)
        Me.Panel1.Controls.Add(Me.BtnNext)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 469)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(649, 44)
        Me.Panel1.TabIndex = 364
        '
        'UltraLabel1
        '
        Appearance131.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance131.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance131.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel1.Appearance = Appearance131
        Me.UltraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(649, 1)
        Me.UltraLabel1.TabIndex = 8
        Me.UltraLabel1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.Caption = "Nový přijatý doklad"
        Me.IxlezaCaption1.DateFrom = New Date(2012, 10, 9, 10, 22, 36, 870)
        Me.IxlezaCaption1.DateFromChecked = False
        Me.IxlezaCaption1.DateTo = New Date(2012, 10, 9, 10, 22, 36, 870)
        Me.IxlezaCaption1.DateToChecked = False
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.Phrase
        Me.IxlezaCaption1.Description = "Tento průvodce Vás provede zavedením nového přijatého dokladu."
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = My.Resources.Resources.Document_Add
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(649, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.LastMonth
        Me.IxlezaCaption1.TabIndex = 366
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum.Top5000
        Me.IxlezaCaption1.ViewBackButtonControl = False
        Me.IxlezaCaption1.ViewCaption = True
        Me.IxlezaCaption1.ViewDate = False
        Me.IxlezaCaption1.ViewDateCheck = False
        Me.IxlezaCaption1.ViewFormControlButtons = False
        Me.IxlezaCaption1.ViewGridLayout = False
        Me.IxlezaCaption1.ViewImage = True
        Me.IxlezaCaption1.ViewRefreshButton = False
        Me.IxlezaCaption1.ViewSearch = False
        Me.IxlezaCaption1.ViewSearchOptions = False
        Me.IxlezaCaption1.ViewTopSelect = False
        '
        'tbPhones_Customer
        '
        Me.tbPhones_Customer.AccessibleName = ""
        Appearance127.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance127.BackColor2 = System.Drawing.Color.White
        Appearance127.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalWithGlassTop50
        Appearance127.BorderColor = System.Drawing.Color.DarkGray
        Appearance127.FontData.BoldAsString = "True"
        Appearance127.FontData.Name = "Tahoma"
        Me.tbPhones_Customer.ActiveTabAppearance = Appearance127
        Appearance140.BackColor = System.Drawing.SystemColors.Control
        Appearance140.BorderColor = System.Drawing.Color.Silver
        Me.tbPhones_Customer.Appearance = Appearance140
        Appearance139.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance139.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance139.BorderColor = System.Drawing.Color.DarkGray
        Me.tbPhones_Customer.ClientAreaAppearance = Appearance139
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl1)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl4)
        Me.tbPhones_Customer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbPhones_Customer.Location = New System.Drawing.Point(0, 0)
        Me.tbPhones_Customer.Name = "tbPhones_Customer"
        Me.tbPhones_Customer.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbPhones_Customer.Size = New System.Drawing.Size(639, 411)
        Me.tbPhones_Customer.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Appearance138.BackColor = System.Drawing.SystemColors.Control
        Me.tbPhones_Customer.TabHeaderAreaAppearance = Appearance138
        Me.tbPhones_Customer.TabIndex = 343
        Me.tbPhones_Customer.TabPadding = New System.Drawing.Size(2, 8)
        UltraTab5.Key = "HomePage"
        UltraTab5.TabPage = Me.UltraTabPageControl1
        UltraTab5.Text = "Dodavatel"
        UltraTab6.Key = "Manager"
        UltraTab6.TabPage = Me.UltraTabPageControl4
        UltraTab6.Text = "Fakturuje"
        Me.tbPhones_Customer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab5, UltraTab6})
        Me.tbPhones_Customer.UseAppStyling = False
        Me.tbPhones_Customer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPhones_Customer.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(637, 376)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.ctlDodavatel)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(637, 376)
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.CtlFakturuje)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(637, 376)
        '
        'CtlFakturuje
        '
        Me.CtlFakturuje.BackColor = System.Drawing.Color.Transparent
        Me.CtlFakturuje.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlFakturuje.HledanyText = ""
        Me.CtlFakturuje.IDKontakt = -1
        Me.CtlFakturuje.Location = New System.Drawing.Point(0, 0)
        Me.CtlFakturuje.Name = "CtlFakturuje"
        Me.CtlFakturuje.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.CtlFakturuje.Popisek_NazevFirmy = "Název :"
        Me.CtlFakturuje.Size = New System.Drawing.Size(637, 376)
        Me.CtlFakturuje.TabIndex = 1
        Me.CtlFakturuje.ToolsVisible = True
        Me.CtlFakturuje.ViewAddButton = True
        Me.CtlFakturuje.ViewAdresa = True
        Me.CtlFakturuje.ViewBankUcty = False
        Me.CtlFakturuje.ViewClearButton = True
        Me.CtlFakturuje.ViewDopravy = False
        Me.CtlFakturuje.ViewFormyUhrady = False
        Me.CtlFakturuje.ViewHledani = True
        Me.CtlFakturuje.ViewIcoDic = True
        Me.CtlFakturuje.ViewLokace = True
        Me.CtlFakturuje.ViewMena = True
        Me.CtlFakturuje.ViewMesto = True
        Me.CtlFakturuje.ViewNazev = True
        Me.CtlFakturuje.ViewPrijemce = False
        Me.CtlFakturuje.ViewProvozovny = False
        Me.CtlFakturuje.ViewStat = True
        Me.CtlFakturuje.ViewVystrahy = False
        Me.CtlFakturuje.ViewZkratka = True
        '
        'AddDokladWizard
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(649, 513)
        Me.Controls.Add(Me.Get_DruhDokladu_Fill_Panel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "AddDokladWizard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:701#>"
        Me.Text = "Nový přijatý doklad"
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl6.PerformLayout()
        CType(Me.DT_DPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkZavazekMimoIS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEDIType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEDIFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUseEDI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_KurzDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCisloDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkCiziMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMena1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkBezDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Splatnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_DUZP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cbo_Mesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Rok_Mesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Vystaveni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDruhDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        CType(Me.ChkOtevrit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbWizard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbWizard.ResumeLayout(False)
        Me.Get_DruhDokladu_Fill_Panel.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPhones_Customer.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
