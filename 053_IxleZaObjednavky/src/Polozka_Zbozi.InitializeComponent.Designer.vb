Partial Class Polozka_Zbozi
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
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnPirceInfo = New System.Windows.Forms.Panel()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.lblMena_Cizi4 = New Ixleza.Controls.ILabel()
        Me.IGroupBox1 = New Ixleza.Controls.IGroupBox()
        Me.lblStav = New Ixleza.Controls.ILabel()
        Me.ILabel5 = New Ixleza.Controls.ILabel()
        Me.ILabel3 = New Ixleza.Controls.ILabel()
        Me.DT_Termin = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.UltraLabel11455 = New Ixleza.Controls.ILabel()
        Me.nmDodano = New Ixleza.Controls.INumericEditor()
        Me.nmZruseno = New Ixleza.Controls.INumericEditor()
        Me.lblMena_Cizi5 = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.nm_Cena_Celkem_Cizi = New Ixleza.Controls.INumericEditor()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.nmOdecet = New Ixleza.Controls.INumericEditor()
        Me.lblSlevaCastka = New Ixleza.Controls.ILabel()
        Me.nmeMnozstvi = New Ixleza.Controls.INumericEditor()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.cboMJednotky = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.nm_Sleva_Procenta = New Ixleza.Controls.INumericEditor()
        Me.lblMena_Cizi1 = New Ixleza.Controls.ILabel()
        Me.nm_Cena_PoSleve_Cizi = New Ixleza.Controls.INumericEditor()
        Me.lblMena_Cizi2 = New Ixleza.Controls.ILabel()
        Me.nm_Cena_MJ_PoSleve_Cizi = New Ixleza.Controls.INumericEditor()
        Me.lblCenaPoSleve = New Ixleza.Controls.ILabel()
        Me.lblCenaMJ = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.lblSlevaProc = New Ixleza.Controls.ILabel()
        Me.nm_Cena_MJ_Cizi = New Ixleza.Controls.INumericEditor()
        Me.lblMena_Cizi3 = New Ixleza.Controls.ILabel()
        Me.nmeMnozstviZak = New Ixleza.Controls.INumericEditor()
        Me.nm_Sleva_Castka_Cizi = New Ixleza.Controls.INumericEditor()
        Me.lblCenaCelkem = New Ixleza.Controls.ILabel()
        Me.nmeCelkem = New Ixleza.Controls.INumericEditor()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Vazby_Objednavky_Odberatele1 = New IxleZa.Objednavky.Vazby_Objednavky_Odberatele()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlBuyInfo1 = New IxleZa.Objednavky.ctlBuyInfo()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblEDIQtyOther = New Ixleza.Controls.ILabel()
        Me.ILabel4 = New Ixleza.Controls.ILabel()
        Me.lblEDIQtyPrimary = New Ixleza.Controls.ILabel()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnRetry = New Ixleza.Controls.IStandardButton()
        Me.Polozka_Zbozi_Fill_Panel = New System.Windows.Forms.Panel()
        Me.tbVydejky = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.CtlProductGroup1 = New Core.ctlProductGroup()
        Me.Polozka_Minicross1 = New Core.ctlMinicrossItem()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TxtPoznamky1 = New System.Windows.Forms.TextBox()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TxtPoznamky2 = New System.Windows.Forms.TextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.pnPirceInfo.SuspendLayout()
        CType(Me.IGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox1.SuspendLayout()
        CType(Me.DT_Termin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmDodano, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmZruseno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_Celkem_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmOdecet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeMnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMJednotky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Sleva_Procenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_PoSleve_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_MJ_PoSleve_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_MJ_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeMnozstviZak, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Sleva_Castka_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeCelkem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.Polozka_Zbozi_Fill_Panel.SuspendLayout()
        CType(Me.tbVydejky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbVydejky.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.pnPirceInfo)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(696, 315)
        '
        'pnPirceInfo
        '
        Me.pnPirceInfo.Controls.Add(Me.ILabel1)
        Me.pnPirceInfo.Controls.Add(Me.lblMena_Cizi4)
        Me.pnPirceInfo.Controls.Add(Me.IGroupBox1)
        Me.pnPirceInfo.Controls.Add(Me.lblMena_Cizi5)
        Me.pnPirceInfo.Controls.Add(Me.UltraLabel3)
        Me.pnPirceInfo.Controls.Add(Me.nm_Cena_Celkem_Cizi)
        Me.pnPirceInfo.Controls.Add(Me.UltraLabel2)
        Me.pnPirceInfo.Controls.Add(Me.Label5)
        Me.pnPirceInfo.Controls.Add(Me.nmOdecet)
        Me.pnPirceInfo.Controls.Add(Me.lblSlevaCastka)
        Me.pnPirceInfo.Controls.Add(Me.nmeMnozstvi)
        Me.pnPirceInfo.Controls.Add(Me.TxtPoznamka)
        Me.pnPirceInfo.Controls.Add(Me.cboMJednotky)
        Me.pnPirceInfo.Controls.Add(Me.Label9)
        Me.pnPirceInfo.Controls.Add(Me.nm_Sleva_Procenta)
        Me.pnPirceInfo.Controls.Add(Me.lblMena_Cizi1)
        Me.pnPirceInfo.Controls.Add(Me.nm_Cena_PoSleve_Cizi)
        Me.pnPirceInfo.Controls.Add(Me.lblMena_Cizi2)
        Me.pnPirceInfo.Controls.Add(Me.nm_Cena_MJ_PoSleve_Cizi)
        Me.pnPirceInfo.Controls.Add(Me.lblCenaPoSleve)
        Me.pnPirceInfo.Controls.Add(Me.lblCenaMJ)
        Me.pnPirceInfo.Controls.Add(Me.Label3)
        Me.pnPirceInfo.Controls.Add(Me.Label1)
        Me.pnPirceInfo.Controls.Add(Me.lblSlevaProc)
        Me.pnPirceInfo.Controls.Add(Me.nm_Cena_MJ_Cizi)
        Me.pnPirceInfo.Controls.Add(Me.lblMena_Cizi3)
        Me.pnPirceInfo.Controls.Add(Me.nmeMnozstviZak)
        Me.pnPirceInfo.Controls.Add(Me.nm_Sleva_Castka_Cizi)
        Me.pnPirceInfo.Controls.Add(Me.lblCenaCelkem)
        Me.pnPirceInfo.Controls.Add(Me.nmeCelkem)
        Me.pnPirceInfo.Controls.Add(Me.Label2)
        Me.pnPirceInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnPirceInfo.Location = New System.Drawing.Point(0, 0)
        Me.pnPirceInfo.Name = "pnPirceInfo"
        Me.pnPirceInfo.Padding = New System.Windows.Forms.Padding(15)
        Me.pnPirceInfo.Size = New System.Drawing.Size(696, 315)
        Me.pnPirceInfo.TabIndex = 0
        '
        'ILabel1
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance1
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel1.Location = New System.Drawing.Point(9, 254)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel1.Size = New System.Drawing.Size(156, 20)
        Me.ILabel1.TabIndex = 427
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Poznámka"
        '
        'lblMena_Cizi4
        '
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi4.Appearance = Appearance2
        Me.lblMena_Cizi4.AutoTranslate = True
        Me.lblMena_Cizi4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi4.Location = New System.Drawing.Point(276, 166)
        Me.lblMena_Cizi4.Name = "lblMena_Cizi4"
        Me.lblMena_Cizi4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi4.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi4.TabIndex = 359
        Me.lblMena_Cizi4.Text = "---"
        '
        'IGroupBox1
        '
        Appearance3.BackColor = System.Drawing.Color.SteelBlue
        Appearance3.BorderColor = System.Drawing.Color.SteelBlue
        Me.IGroupBox1.Appearance = Appearance3
        Me.IGroupBox1.AutoTranslate = True
        Me.IGroupBox1.BorderStyle = CType(12, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance4.BackColor = System.Drawing.Color.Azure
        Appearance4.BorderColor = System.Drawing.Color.Transparent
        Appearance4.BorderColor2 = System.Drawing.Color.Transparent
        Appearance4.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.IGroupBox1.ContentAreaAppearance = Appearance4
        Me.IGroupBox1.Controls.Add(Me.lblStav)
        Me.IGroupBox1.Controls.Add(Me.ILabel5)
        Me.IGroupBox1.Controls.Add(Me.ILabel3)
        Me.IGroupBox1.Controls.Add(Me.DT_Termin)
        Me.IGroupBox1.Controls.Add(Me.UltraLabel11455)
        Me.IGroupBox1.Controls.Add(Me.nmDodano)
        Me.IGroupBox1.Controls.Add(Me.nmZruseno)
        Appearance5.BackColor = System.Drawing.Color.SteelBlue
        Appearance5.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance5.BorderColor = System.Drawing.Color.Transparent
        Appearance5.BorderColor2 = System.Drawing.Color.Transparent
        Appearance5.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance5.ForeColor = System.Drawing.Color.White
        Me.IGroupBox1.HeaderAppearance = Appearance5
        Me.IGroupBox1.Location = New System.Drawing.Point(370, 85)
        Me.IGroupBox1.Name = "IGroupBox1"
        Me.IGroupBox1.Size = New System.Drawing.Size(283, 155)
        Me.IGroupBox1.TabIndex = 426
        Me.IGroupBox1.Text = "Stav dodávky"
        Me.IGroupBox1.UseAppStyling = False
        Me.IGroupBox1.ViewStyle = CType(5, Infragistics.Win.Misc.GroupBoxViewStyle)
        '
        'lblStav
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.FontData.SizeInPoints = 9.0!
        Appearance6.ForeColor = System.Drawing.Color.DimGray
        Appearance6.Image = My.Resources.Resources.TrendDown16
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance6.TextHAlignAsString = "Center"
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblStav.Appearance = Appearance6
        Me.lblStav.AutoTranslate = True
        Me.lblStav.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblStav.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.lblStav.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStav.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStav.Location = New System.Drawing.Point(24, 113)
        Me.lblStav.Name = "lblStav"
        Me.lblStav.Padding = New System.Drawing.Size(5, 0)
        Me.lblStav.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStav.Size = New System.Drawing.Size(235, 31)
        Me.lblStav.TabIndex = 425
        Me.lblStav.Tag = ""
        Me.lblStav.Text = "Dodáno"
        '
        'ILabel5
        '
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextVAlignAsString = "Middle"
        Me.ILabel5.Appearance = Appearance7
        Me.ILabel5.AutoTranslate = True
        Me.ILabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel5.Location = New System.Drawing.Point(148, 55)
        Me.ILabel5.Name = "ILabel5"
        Me.ILabel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel5.Size = New System.Drawing.Size(111, 18)
        Me.ILabel5.TabIndex = 424
        Me.ILabel5.Tag = ""
        Me.ILabel5.Text = "Zrušeno"
        '
        'ILabel3
        '
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance8
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel3.Location = New System.Drawing.Point(26, 55)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel3.Size = New System.Drawing.Size(116, 18)
        Me.ILabel3.TabIndex = 423
        Me.ILabel3.Tag = ""
        Me.ILabel3.Text = "Dodáno"
        '
        'DT_Termin
        '
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.DT_Termin.Appearance = Appearance9
        Me.DT_Termin.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Termin.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.DT_Termin.DateButtons.Add(DateButton1)
        Me.DT_Termin.Location = New System.Drawing.Point(165, 25)
        Me.DT_Termin.Name = "DT_Termin"
        Me.DT_Termin.NonAutoSizeHeight = 23
        Me.DT_Termin.NullDateLabel = ""
        Me.DT_Termin.Size = New System.Drawing.Size(96, 21)
        Me.DT_Termin.TabIndex = 417
        Me.DT_Termin.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Termin.Value = ""
        '
        'UltraLabel11455
        '
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel11455.Appearance = Appearance10
        Me.UltraLabel11455.AutoTranslate = True
        Me.UltraLabel11455.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11455.Location = New System.Drawing.Point(7, 25)
        Me.UltraLabel11455.Name = "UltraLabel11455"
        Me.UltraLabel11455.Size = New System.Drawing.Size(152, 21)
        Me.UltraLabel11455.TabIndex = 418
        Me.UltraLabel11455.Tag = ""
        Me.UltraLabel11455.Text = "Předběžný termín dodání"
        '
        'nmDodano
        '
        Appearance11.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Appearance11.FontData.SizeInPoints = 14.0!
        Appearance11.ForeColor = System.Drawing.Color.Green
        Me.nmDodano.Appearance = Appearance11
        Me.nmDodano.AutoSize = False
        Me.nmDodano.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nmDodano.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmDodano.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nmDodano.FormatString = "#0.00"
        Me.nmDodano.Location = New System.Drawing.Point(26, 75)
        Me.nmDodano.MaskInput = "nnnnnn.nn"
        Me.nmDodano.Name = "nmDodano"
        Me.nmDodano.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmDodano.ReadOnly = True
        Me.nmDodano.Size = New System.Drawing.Size(116, 32)
        Me.nmDodano.TabIndex = 421
        Me.nmDodano.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.nmDodano.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nmZruseno
        '
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.FontData.SizeInPoints = 14.0!
        Appearance12.ForeColor = System.Drawing.Color.Maroon
        Me.nmZruseno.Appearance = Appearance12
        Me.nmZruseno.AutoSize = False
        Me.nmZruseno.BackColor = System.Drawing.Color.White
        Me.nmZruseno.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmZruseno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nmZruseno.ForeColor = System.Drawing.Color.Maroon
        Me.nmZruseno.FormatString = "#0.00"
        Me.nmZruseno.Location = New System.Drawing.Point(148, 75)
        Me.nmZruseno.MaskInput = "nnnnnn.nn"
        Me.nmZruseno.Name = "nmZruseno"
        Me.nmZruseno.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmZruseno.Size = New System.Drawing.Size(113, 32)
        Me.nmZruseno.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmZruseno.SpinIncrement = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nmZruseno.TabIndex = 422
        Me.nmZruseno.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.nmZruseno.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblMena_Cizi5
        '
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi5.Appearance = Appearance13
        Me.lblMena_Cizi5.AutoTranslate = True
        Me.lblMena_Cizi5.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi5.Location = New System.Drawing.Point(276, 188)
        Me.lblMena_Cizi5.Name = "lblMena_Cizi5"
        Me.lblMena_Cizi5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi5.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi5.TabIndex = 53
        Me.lblMena_Cizi5.Text = "---"
        '
        'UltraLabel3
        '
        Appearance14.TextHAlignAsString = "Left"
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance14
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(170, 18)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(103, 18)
        Me.UltraLabel3.TabIndex = 416
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Na sklad"
        '
        'nm_Cena_Celkem_Cizi
        '
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_Celkem_Cizi.Appearance = Appearance15
        Me.nm_Cena_Celkem_Cizi.AutoSize = False
        Me.nm_Cena_Celkem_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_Celkem_Cizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nm_Cena_Celkem_Cizi.FormatString = "## ### ##0.000"
        Me.nm_Cena_Celkem_Cizi.Location = New System.Drawing.Point(170, 100)
        Me.nm_Cena_Celkem_Cizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Cena_Celkem_Cizi.Name = "nm_Cena_Celkem_Cizi"
        Me.nm_Cena_Celkem_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_Celkem_Cizi.Size = New System.Drawing.Size(103, 20)
        Me.nm_Cena_Celkem_Cizi.TabIndex = 4
        '
        'UltraLabel2
        '
        Appearance16.TextHAlignAsString = "Left"
        Appearance16.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance16
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(383, 18)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(103, 18)
        Me.UltraLabel2.TabIndex = 415
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Odečet"
        '
        'Label5
        '
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.Label5.Appearance = Appearance17
        Me.Label5.AutoTranslate = True
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(9, 39)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(156, 32)
        Me.Label5.TabIndex = 35
        Me.Label5.Tag = ""
        Me.Label5.Text = "Množství"
        '
        'nmOdecet
        '
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Appearance18.FontData.SizeInPoints = 14.0!
        Me.nmOdecet.Appearance = Appearance18
        Me.nmOdecet.AutoSize = False
        Me.nmOdecet.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmOdecet.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nmOdecet.FormatString = "### ##0.00"
        Me.nmOdecet.Location = New System.Drawing.Point(383, 39)
        Me.nmOdecet.MaskInput = "-nnnnnn.nn"
        Me.nmOdecet.Name = "nmOdecet"
        Me.nmOdecet.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmOdecet.ReadOnly = True
        Me.nmOdecet.Size = New System.Drawing.Size(103, 32)
        Me.nmOdecet.TabIndex = 414
        '
        'lblSlevaCastka
        '
        Appearance19.TextHAlignAsString = "Right"
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblSlevaCastka.Appearance = Appearance19
        Me.lblSlevaCastka.AutoTranslate = True
        Me.lblSlevaCastka.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaCastka.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaCastka.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSlevaCastka.Location = New System.Drawing.Point(9, 144)
        Me.lblSlevaCastka.Name = "lblSlevaCastka"
        Me.lblSlevaCastka.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaCastka.Size = New System.Drawing.Size(156, 20)
        Me.lblSlevaCastka.TabIndex = 41
        Me.lblSlevaCastka.Tag = ""
        Me.lblSlevaCastka.Text = "Dohodnutá sleva - částka"
        '
        'nmeMnozstvi
        '
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Appearance20.FontData.SizeInPoints = 14.0!
        Me.nmeMnozstvi.Appearance = Appearance20
        Me.nmeMnozstvi.AutoSize = False
        Me.nmeMnozstvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeMnozstvi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nmeMnozstvi.FormatString = "#0.00"
        Me.nmeMnozstvi.Location = New System.Drawing.Point(170, 39)
        Me.nmeMnozstvi.MaskInput = "-nnnnnn.nn"
        Me.nmeMnozstvi.Name = "nmeMnozstvi"
        Me.nmeMnozstvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeMnozstvi.Size = New System.Drawing.Size(103, 32)
        Me.nmeMnozstvi.TabIndex = 2
        Me.nmeMnozstvi.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TxtPoznamka
        '
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Me.TxtPoznamka.Appearance = Appearance21
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(170, 254)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(483, 46)
        Me.TxtPoznamka.TabIndex = 7
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboMJednotky
        '
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Me.cboMJednotky.Appearance = Appearance22
        Me.cboMJednotky.AutoSize = False
        Me.cboMJednotky.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMJednotky.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboMJednotky.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboMJednotky.Location = New System.Drawing.Point(597, 39)
        Me.cboMJednotky.Name = "cboMJednotky"
        Me.cboMJednotky.Size = New System.Drawing.Size(57, 32)
        Me.cboMJednotky.TabIndex = 102
        '
        'Label9
        '
        Appearance23.TextHAlignAsString = "Right"
        Appearance23.TextVAlignAsString = "Middle"
        Me.Label9.Appearance = Appearance23
        Me.Label9.AutoTranslate = True
        Me.Label9.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(9, 166)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(156, 20)
        Me.Label9.TabIndex = 358
        Me.Label9.Tag = ""
        Me.Label9.Text = "Za MJ po slevě"
        '
        'nm_Sleva_Procenta
        '
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Me.nm_Sleva_Procenta.Appearance = Appearance24
        Me.nm_Sleva_Procenta.AutoSize = False
        Me.nm_Sleva_Procenta.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Sleva_Procenta.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nm_Sleva_Procenta.FormatString = "## ### ##0.000"
        Me.nm_Sleva_Procenta.Location = New System.Drawing.Point(170, 122)
        Me.nm_Sleva_Procenta.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Sleva_Procenta.Name = "nm_Sleva_Procenta"
        Me.nm_Sleva_Procenta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Sleva_Procenta.Size = New System.Drawing.Size(103, 20)
        Me.nm_Sleva_Procenta.TabIndex = 5
        '
        'lblMena_Cizi1
        '
        Appearance25.TextHAlignAsString = "Left"
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi1.Appearance = Appearance25
        Me.lblMena_Cizi1.AutoTranslate = True
        Me.lblMena_Cizi1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi1.Location = New System.Drawing.Point(276, 78)
        Me.lblMena_Cizi1.Name = "lblMena_Cizi1"
        Me.lblMena_Cizi1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi1.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi1.TabIndex = 48
        Me.lblMena_Cizi1.Text = "---"
        '
        'nm_Cena_PoSleve_Cizi
        '
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_PoSleve_Cizi.Appearance = Appearance26
        Me.nm_Cena_PoSleve_Cizi.AutoSize = False
        Me.nm_Cena_PoSleve_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_PoSleve_Cizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nm_Cena_PoSleve_Cizi.FormatString = "## ### ##0.000"
        Me.nm_Cena_PoSleve_Cizi.Location = New System.Drawing.Point(170, 188)
        Me.nm_Cena_PoSleve_Cizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Cena_PoSleve_Cizi.Name = "nm_Cena_PoSleve_Cizi"
        Me.nm_Cena_PoSleve_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_PoSleve_Cizi.ReadOnly = True
        Me.nm_Cena_PoSleve_Cizi.Size = New System.Drawing.Size(103, 20)
        Me.nm_Cena_PoSleve_Cizi.TabIndex = 9
        '
        'lblMena_Cizi2
        '
        Appearance27.TextHAlignAsString = "Left"
        Appearance27.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi2.Appearance = Appearance27
        Me.lblMena_Cizi2.AutoTranslate = True
        Me.lblMena_Cizi2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi2.Location = New System.Drawing.Point(276, 100)
        Me.lblMena_Cizi2.Name = "lblMena_Cizi2"
        Me.lblMena_Cizi2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi2.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi2.TabIndex = 50
        Me.lblMena_Cizi2.Text = "---"
        '
        'nm_Cena_MJ_PoSleve_Cizi
        '
        Appearance28.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_MJ_PoSleve_Cizi.Appearance = Appearance28
        Me.nm_Cena_MJ_PoSleve_Cizi.AutoSize = False
        Me.nm_Cena_MJ_PoSleve_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_MJ_PoSleve_Cizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nm_Cena_MJ_PoSleve_Cizi.FormatString = "## ### ##0.000"
        Me.nm_Cena_MJ_PoSleve_Cizi.Location = New System.Drawing.Point(170, 166)
        Me.nm_Cena_MJ_PoSleve_Cizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Cena_MJ_PoSleve_Cizi.Name = "nm_Cena_MJ_PoSleve_Cizi"
        Me.nm_Cena_MJ_PoSleve_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_MJ_PoSleve_Cizi.ReadOnly = True
        Me.nm_Cena_MJ_PoSleve_Cizi.Size = New System.Drawing.Size(103, 20)
        Me.nm_Cena_MJ_PoSleve_Cizi.TabIndex = 8
        '
        'lblCenaPoSleve
        '
        Appearance29.TextHAlignAsString = "Right"
        Appearance29.TextVAlignAsString = "Middle"
        Me.lblCenaPoSleve.Appearance = Appearance29
        Me.lblCenaPoSleve.AutoTranslate = True
        Me.lblCenaPoSleve.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaPoSleve.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaPoSleve.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaPoSleve.Location = New System.Drawing.Point(9, 188)
        Me.lblCenaPoSleve.Name = "lblCenaPoSleve"
        Me.lblCenaPoSleve.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaPoSleve.Size = New System.Drawing.Size(156, 20)
        Me.lblCenaPoSleve.TabIndex = 45
        Me.lblCenaPoSleve.Tag = ""
        Me.lblCenaPoSleve.Text = "Celkem po slevě"
        '
        'lblCenaMJ
        '
        Appearance30.TextHAlignAsString = "Right"
        Appearance30.TextVAlignAsString = "Middle"
        Me.lblCenaMJ.Appearance = Appearance30
        Me.lblCenaMJ.AutoTranslate = True
        Me.lblCenaMJ.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaMJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaMJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaMJ.Location = New System.Drawing.Point(9, 78)
        Me.lblCenaMJ.Name = "lblCenaMJ"
        Me.lblCenaMJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaMJ.Size = New System.Drawing.Size(156, 20)
        Me.lblCenaMJ.TabIndex = 37
        Me.lblCenaMJ.Tag = ""
        Me.lblCenaMJ.Text = "Cena za MJ"
        '
        'Label3
        '
        Appearance31.TextHAlignAsString = "Left"
        Appearance31.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance31
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(276, 122)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(38, 18)
        Me.Label3.TabIndex = 51
        Me.Label3.Text = "%"
        '
        'Label1
        '
        Appearance32.TextHAlignAsString = "Left"
        Appearance32.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance32
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(276, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(103, 18)
        Me.Label1.TabIndex = 361
        Me.Label1.Tag = ""
        Me.Label1.Text = "Pro zákazníky"
        '
        'lblSlevaProc
        '
        Appearance33.TextHAlignAsString = "Right"
        Appearance33.TextVAlignAsString = "Middle"
        Me.lblSlevaProc.Appearance = Appearance33
        Me.lblSlevaProc.AutoTranslate = True
        Me.lblSlevaProc.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaProc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaProc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSlevaProc.Location = New System.Drawing.Point(9, 122)
        Me.lblSlevaProc.Name = "lblSlevaProc"
        Me.lblSlevaProc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaProc.Size = New System.Drawing.Size(156, 20)
        Me.lblSlevaProc.TabIndex = 43
        Me.lblSlevaProc.Tag = ""
        Me.lblSlevaProc.Text = "Dohodnutá sleva - %"
        '
        'nm_Cena_MJ_Cizi
        '
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_MJ_Cizi.Appearance = Appearance34
        Me.nm_Cena_MJ_Cizi.AutoSize = False
        Me.nm_Cena_MJ_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_MJ_Cizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nm_Cena_MJ_Cizi.FormatString = "## ### ##0.000"
        Me.nm_Cena_MJ_Cizi.Location = New System.Drawing.Point(170, 78)
        Me.nm_Cena_MJ_Cizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Cena_MJ_Cizi.Name = "nm_Cena_MJ_Cizi"
        Me.nm_Cena_MJ_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_MJ_Cizi.Size = New System.Drawing.Size(103, 20)
        Me.nm_Cena_MJ_Cizi.TabIndex = 3
        '
        'lblMena_Cizi3
        '
        Appearance35.TextHAlignAsString = "Left"
        Appearance35.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi3.Appearance = Appearance35
        Me.lblMena_Cizi3.AutoTranslate = True
        Me.lblMena_Cizi3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi3.Location = New System.Drawing.Point(276, 144)
        Me.lblMena_Cizi3.Name = "lblMena_Cizi3"
        Me.lblMena_Cizi3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi3.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi3.TabIndex = 52
        Me.lblMena_Cizi3.Text = "---"
        '
        'nmeMnozstviZak
        '
        Appearance36.BorderColor = System.Drawing.Color.Silver
        Appearance36.FontData.SizeInPoints = 14.0!
        Me.nmeMnozstviZak.Appearance = Appearance36
        Me.nmeMnozstviZak.AutoSize = False
        Me.nmeMnozstviZak.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeMnozstviZak.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nmeMnozstviZak.FormatString = "### ##0.00"
        Me.nmeMnozstviZak.Location = New System.Drawing.Point(276, 39)
        Me.nmeMnozstviZak.MaskInput = "-nnnnnn.nn"
        Me.nmeMnozstviZak.Name = "nmeMnozstviZak"
        Me.nmeMnozstviZak.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeMnozstviZak.ReadOnly = True
        Me.nmeMnozstviZak.Size = New System.Drawing.Size(103, 32)
        Me.nmeMnozstviZak.TabIndex = 360
        '
        'nm_Sleva_Castka_Cizi
        '
        Appearance37.BorderColor = System.Drawing.Color.Silver
        Me.nm_Sleva_Castka_Cizi.Appearance = Appearance37
        Me.nm_Sleva_Castka_Cizi.AutoSize = False
        Me.nm_Sleva_Castka_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Sleva_Castka_Cizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nm_Sleva_Castka_Cizi.FormatString = "## ### ##0.000"
        Me.nm_Sleva_Castka_Cizi.Location = New System.Drawing.Point(170, 144)
        Me.nm_Sleva_Castka_Cizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Sleva_Castka_Cizi.Name = "nm_Sleva_Castka_Cizi"
        Me.nm_Sleva_Castka_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Sleva_Castka_Cizi.Size = New System.Drawing.Size(103, 20)
        Me.nm_Sleva_Castka_Cizi.TabIndex = 6
        '
        'lblCenaCelkem
        '
        Appearance38.TextHAlignAsString = "Right"
        Appearance38.TextVAlignAsString = "Middle"
        Me.lblCenaCelkem.Appearance = Appearance38
        Me.lblCenaCelkem.AutoTranslate = True
        Me.lblCenaCelkem.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaCelkem.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaCelkem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaCelkem.Location = New System.Drawing.Point(9, 100)
        Me.lblCenaCelkem.Name = "lblCenaCelkem"
        Me.lblCenaCelkem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaCelkem.Size = New System.Drawing.Size(156, 20)
        Me.lblCenaCelkem.TabIndex = 39
        Me.lblCenaCelkem.Tag = ""
        Me.lblCenaCelkem.Text = "Cena celkem"
        '
        'nmeCelkem
        '
        Appearance39.BorderColor = System.Drawing.Color.Silver
        Appearance39.FontData.BoldAsString = "True"
        Appearance39.FontData.SizeInPoints = 14.0!
        Me.nmeCelkem.Appearance = Appearance39
        Me.nmeCelkem.AutoSize = False
        Me.nmeCelkem.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeCelkem.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nmeCelkem.FormatString = "### ##0.00"
        Me.nmeCelkem.Location = New System.Drawing.Point(490, 39)
        Me.nmeCelkem.MaskInput = "-nnnnnn.nn"
        Me.nmeCelkem.Name = "nmeCelkem"
        Me.nmeCelkem.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeCelkem.ReadOnly = True
        Me.nmeCelkem.Size = New System.Drawing.Size(103, 32)
        Me.nmeCelkem.TabIndex = 362
        Me.nmeCelkem.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Appearance40.TextHAlignAsString = "Left"
        Appearance40.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance40
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(490, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(103, 18)
        Me.Label2.TabIndex = 363
        Me.Label2.Tag = ""
        Me.Label2.Text = "Celkem"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Vazby_Objednavky_Odberatele1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(696, 315)
        '
        'Vazby_Objednavky_Odberatele1
        '
        Me.Vazby_Objednavky_Odberatele1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Vazby_Objednavky_Odberatele1.Location = New System.Drawing.Point(0, 0)
        Me.Vazby_Objednavky_Odberatele1.Name = "Vazby_Objednavky_Odberatele1"
        Me.Vazby_Objednavky_Odberatele1.Size = New System.Drawing.Size(696, 315)
        Me.Vazby_Objednavky_Odberatele1.TabIndex = 0
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.CtlBuyInfo1)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(696, 315)
        '
        'CtlBuyInfo1
        '
        Me.CtlBuyInfo1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlBuyInfo1.Location = New System.Drawing.Point(0, 0)
        Me.CtlBuyInfo1.Name = "CtlBuyInfo1"
        Me.CtlBuyInfo1.Size = New System.Drawing.Size(696, 315)
        Me.CtlBuyInfo1.TabIndex = 438
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.lblEDIQtyOther)
        Me.UltraTabPageControl4.Controls.Add(Me.ILabel4)
        Me.UltraTabPageControl4.Controls.Add(Me.lblEDIQtyPrimary)
        Me.UltraTabPageControl4.Controls.Add(Me.ILabel2)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(696, 315)
        '
        'lblEDIQtyOther
        '
        Appearance41.FontData.BoldAsString = "True"
        Appearance41.TextHAlignAsString = "Right"
        Appearance41.TextVAlignAsString = "Middle"
        Me.lblEDIQtyOther.Appearance = Appearance41
        Me.lblEDIQtyOther.AutoTranslate = True
        Me.lblEDIQtyOther.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblEDIQtyOther.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEDIQtyOther.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEDIQtyOther.Location = New System.Drawing.Point(315, 47)
        Me.lblEDIQtyOther.Name = "lblEDIQtyOther"
        Me.lblEDIQtyOther.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEDIQtyOther.Size = New System.Drawing.Size(82, 18)
        Me.lblEDIQtyOther.TabIndex = 420
        Me.lblEDIQtyOther.Tag = ""
        Me.lblEDIQtyOther.Text = "0"
        '
        'ILabel4
        '
        Appearance42.TextHAlignAsString = "Right"
        Appearance42.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance42
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel4.Location = New System.Drawing.Point(23, 47)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel4.Size = New System.Drawing.Size(286, 18)
        Me.ILabel4.TabIndex = 419
        Me.ILabel4.Tag = ""
        Me.ILabel4.Text = "Potvrzené množství (ostatní sklady):"
        '
        'lblEDIQtyPrimary
        '
        Appearance43.FontData.BoldAsString = "True"
        Appearance43.TextHAlignAsString = "Right"
        Appearance43.TextVAlignAsString = "Middle"
        Me.lblEDIQtyPrimary.Appearance = Appearance43
        Me.lblEDIQtyPrimary.AutoTranslate = True
        Me.lblEDIQtyPrimary.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblEDIQtyPrimary.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEDIQtyPrimary.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEDIQtyPrimary.Location = New System.Drawing.Point(315, 23)
        Me.lblEDIQtyPrimary.Name = "lblEDIQtyPrimary"
        Me.lblEDIQtyPrimary.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEDIQtyPrimary.Size = New System.Drawing.Size(82, 18)
        Me.lblEDIQtyPrimary.TabIndex = 418
        Me.lblEDIQtyPrimary.Tag = ""
        Me.lblEDIQtyPrimary.Text = "0"
        '
        'ILabel2
        '
        Appearance44.TextHAlignAsString = "Right"
        Appearance44.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance44
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel2.Location = New System.Drawing.Point(23, 23)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel2.Size = New System.Drawing.Size(286, 18)
        Me.ILabel2.TabIndex = 417
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Potvrzené množství (centrální sklad):"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(627, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 2
        Me.BtnStorno.Tag = "<LS:532#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(463, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:530#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnRetry
        '
        Me.BtnRetry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRetry.AutoTranslate = True
        Me.BtnRetry.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnRetry.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnRetry.Location = New System.Drawing.Point(541, 10)
        Me.BtnRetry.Name = "BtnRetry"
        Me.BtnRetry.ShowOutline = False
        Me.BtnRetry.Size = New System.Drawing.Size(80, 25)
        Me.BtnRetry.TabIndex = 1
        Me.BtnRetry.Tag = "<LS:531#>"
        Me.BtnRetry.Text = "Uložit + nová"
        '
        'Polozka_Zbozi_Fill_Panel
        '
        Me.Polozka_Zbozi_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.Polozka_Zbozi_Fill_Panel.Controls.Add(Me.tbVydejky)
        Me.Polozka_Zbozi_Fill_Panel.Controls.Add(Me.CtlProductGroup1)
        Me.Polozka_Zbozi_Fill_Panel.Controls.Add(Me.Polozka_Minicross1)
        Me.Polozka_Zbozi_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Polozka_Zbozi_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Polozka_Zbozi_Fill_Panel.Location = New System.Drawing.Point(0, 30)
        Me.Polozka_Zbozi_Fill_Panel.Name = "Polozka_Zbozi_Fill_Panel"
        Me.Polozka_Zbozi_Fill_Panel.Padding = New System.Windows.Forms.Padding(5)
        Me.Polozka_Zbozi_Fill_Panel.Size = New System.Drawing.Size(708, 470)
        Me.Polozka_Zbozi_Fill_Panel.TabIndex = 0
        '
        'tbVydejky
        '
        Me.tbVydejky.AccessibleName = ""
        Appearance45.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance45.BackColor2 = System.Drawing.Color.White
        Appearance45.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance45.BorderColor = System.Drawing.Color.DarkGray
        Appearance45.FontData.BoldAsString = "True"
        Appearance45.FontData.Name = "Tahoma"
        Me.tbVydejky.ActiveTabAppearance = Appearance45
        Appearance46.BackColor = System.Drawing.SystemColors.Control
        Appearance46.BorderColor = System.Drawing.Color.Silver
        Me.tbVydejky.Appearance = Appearance46
        Me.tbVydejky.AutoTranslate = True
        Appearance47.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance47.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance47.BorderColor = System.Drawing.Color.DarkGray
        Me.tbVydejky.ClientAreaAppearance = Appearance47
        Me.tbVydejky.Controls.Add(Me.UltraTabPageControl2)
        Me.tbVydejky.Controls.Add(Me.UltraTabPageControl3)
        Me.tbVydejky.Controls.Add(Me.UltraTabPageControl4)
        Me.tbVydejky.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbVydejky.Controls.Add(Me.UltraTabPageControl5)
        Me.tbVydejky.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbVydejky.Location = New System.Drawing.Point(5, 115)
        Me.tbVydejky.Name = "tbVydejky"
        Me.tbVydejky.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tbVydejky.Size = New System.Drawing.Size(698, 350)
        Me.tbVydejky.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbVydejky.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbVydejky.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance48.BackColor = System.Drawing.SystemColors.Control
        Me.tbVydejky.TabHeaderAreaAppearance = Appearance48
        Me.tbVydejky.TabIndex = 437
        Me.tbVydejky.TabPadding = New System.Drawing.Size(8, 8)
        UltraTab1.Key = "BaseInfo"
        UltraTab1.TabPage = Me.UltraTabPageControl3
        UltraTab1.Text = "Položka objednávky"
        Appearance49.Image = My.Resources.Resources.Info_16
        UltraTab2.Appearance = Appearance49
        UltraTab2.Key = "CustOrders"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Kterým zákazníkům"
        Appearance50.Image = My.Resources.Resources.Info_16
        UltraTab3.Appearance = Appearance50
        UltraTab3.Key = "SellDoc"
        UltraTab3.TabPage = Me.UltraTabPageControl5
        UltraTab3.Text = "Kdy dodáno"
        Appearance51.Image = My.Resources.Resources.Info_16
        UltraTab4.Appearance = Appearance51
        UltraTab4.Key = "EDIInfo"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "EDI Info"
        Me.tbVydejky.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        Me.tbVydejky.UseAppStyling = False
        Me.tbVydejky.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbVydejky.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(696, 315)
        '
        'CtlProductGroup1
        '
        Me.CtlProductGroup1.BackColor = System.Drawing.Color.Transparent
        Me.CtlProductGroup1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CtlProductGroup1.GetPodprodukt = False
        Me.CtlProductGroup1.IDDodavatel = -1
        Me.CtlProductGroup1.IDPodprodukt = -1
        Me.CtlProductGroup1.IDSklad = -1
        Me.CtlProductGroup1.IDSkupina = -1
        Me.CtlProductGroup1.isReadOnly = False
        Me.CtlProductGroup1.Location = New System.Drawing.Point(5, 60)
        Me.CtlProductGroup1.MinimumSize = New System.Drawing.Size(0, 55)
        Me.CtlProductGroup1.Name = "CtlProductGroup1"
        Me.CtlProductGroup1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.CtlProductGroup1.Size = New System.Drawing.Size(698, 55)
        Me.CtlProductGroup1.TabIndex = 0
        Me.CtlProductGroup1.ViewAddButton = True
        Me.CtlProductGroup1.ViewEditButton = True
        Me.CtlProductGroup1.ViewFindButton = True
        '
        'Polozka_Minicross1
        '
        Me.Polozka_Minicross1.BackColor = System.Drawing.Color.Transparent
        Me.Polozka_Minicross1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Polozka_Minicross1.IDSkupina = -1
        Me.Polozka_Minicross1.isReadOnly = False
        Me.Polozka_Minicross1.Kod = ""
        Me.Polozka_Minicross1.Location = New System.Drawing.Point(5, 5)
        Me.Polozka_Minicross1.MinimumSize = New System.Drawing.Size(0, 55)
        Me.Polozka_Minicross1.Name = "Polozka_Minicross1"
        Me.Polozka_Minicross1.Nazev = "Ložisko kola - 234235 mm (obsahuje neco nceo)"
        Me.Polozka_Minicross1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Polozka_Minicross1.Prefix = ""
        Me.Polozka_Minicross1.Size = New System.Drawing.Size(698, 55)
        Me.Polozka_Minicross1.TabIndex = 1
        Me.Polozka_Minicross1.ViewAddButton = True
        Me.Polozka_Minicross1.ViewEditButton = True
        Me.Polozka_Minicross1.ViewFindButton = True
        Me.Polozka_Minicross1.Znacka = "FEBI BILSTEIN"
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.TxtPoznamky1)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(488, 155)
        '
        'TxtPoznamky1
        '
        Me.TxtPoznamky1.AcceptsReturn = True
        Me.TxtPoznamky1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPoznamky1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtPoznamky1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPoznamky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPoznamky1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtPoznamky1.Location = New System.Drawing.Point(0, 0)
        Me.TxtPoznamky1.MaxLength = 500
        Me.TxtPoznamky1.Multiline = True
        Me.TxtPoznamky1.Name = "TxtPoznamky1"
        Me.TxtPoznamky1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPoznamky1.Size = New System.Drawing.Size(488, 155)
        Me.TxtPoznamky1.TabIndex = 197
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.TxtPoznamky2)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(488, 155)
        '
        'TxtPoznamky2
        '
        Me.TxtPoznamky2.AcceptsReturn = True
        Me.TxtPoznamky2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPoznamky2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtPoznamky2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPoznamky2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPoznamky2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtPoznamky2.Location = New System.Drawing.Point(0, 0)
        Me.TxtPoznamky2.MaxLength = 500
        Me.TxtPoznamky2.Multiline = True
        Me.TxtPoznamky2.Name = "TxtPoznamky2"
        Me.TxtPoznamky2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPoznamky2.Size = New System.Drawing.Size(488, 155)
        Me.TxtPoznamky2.TabIndex = 198
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnRetry)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 500)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(708, 44)
        Me.Panel6.TabIndex = 1
        '
        'UltraLabel7
        '
        Appearance52.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance52.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance52.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel7.Appearance = Appearance52
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(708, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(708, 30)
        Me.IxlezaInfoPanel1.TabIndex = 435
        Me.IxlezaInfoPanel1.Visible = False
        '
        'Polozka_Zbozi
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(708, 544)
        Me.Controls.Add(Me.Polozka_Zbozi_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Polozka_Zbozi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Položka objednávky u dodavatele (Zboží)"
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.pnPirceInfo.ResumeLayout(False)
        Me.pnPirceInfo.PerformLayout()
        CType(Me.IGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox1.ResumeLayout(False)
        Me.IGroupBox1.PerformLayout()
        CType(Me.DT_Termin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmDodano, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmZruseno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_Celkem_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmOdecet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeMnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMJednotky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Sleva_Procenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_PoSleve_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_MJ_PoSleve_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_MJ_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeMnozstviZak, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Sleva_Castka_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeCelkem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.Polozka_Zbozi_Fill_Panel.ResumeLayout(False)
        CType(Me.tbVydejky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbVydejky.ResumeLayout(False)
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl6.PerformLayout()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
