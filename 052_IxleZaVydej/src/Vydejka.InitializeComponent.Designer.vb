Partial Class Vydejka
    Inherits Ixleza.Controls.IForm

    'UPOZORNĚNÍ: Následující procedura je požadována Návrhářem Windows Forms
    'Může být modifikována pomocí Návrháře Windows Forms.  
    'Neupravujte ji pomocí editoru zdrojů.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance176 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance180 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance172 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance178 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance170 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance252 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance247 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim OdberatelTab As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim PrijemceTab As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton4 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance226 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance228 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance191 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance195 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance194 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance196 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance197 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance198 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance181 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance175 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance173 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Vydejka))
        Dim Appearance215 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance210 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance217 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance218 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance216 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance248 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim pmTools As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("pmTools")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Stornovat")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Dim ButtonTool_stornovatvydejku As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Stornovat")
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Me.tpc5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.DTZapujcka = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.chkZapujcka = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraToolbarsDockArea1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.pnStandardContentPanel = New System.Windows.Forms.Panel()
        Me.cboDopravaPoddoprava = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.Label36 = New Ixleza.Controls.ILabel()
        Me.cboDruhObjednavky = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.DT_Fakturace = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.DT_Doruceni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.CboFormaUhrady = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Capt_PoslatKdy = New Ixleza.Controls.ILabel()
        Me.CboDoprava = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label11 = New Ixleza.Controls.ILabel()
        Me.ChkPoslatSNecim = New Ixleza.Controls.IStandardCheckBox()
        Me.Label23 = New Ixleza.Controls.ILabel()
        Me.UltraToolbarsDockArea2 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.UltraToolbarsDockArea3 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea4 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.CboDruhVydeje = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ChkInterni = New Ixleza.Controls.IStandardCheckBox()
        Me.tpc7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.tpc2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlOdberatel1 = New ctlOdberatel()
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.tpc3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlPrijemce1 = New ctlPrijemce()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.AX_Vydejka_Polozky1 = New ctlPolozkyVydejky()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlDeletedItems1 = New ctlDeletedItems()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Notes1 = New Core.Notes()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.tbDefault = New Ixleza.Controls.ITabControl()
        Me.tpcs2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.gbOdberatelSpan = New System.Windows.Forms.Panel()
        Me.tbOdberatel = New Ixleza.Controls.ITabControl()
        Me.tpcs3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.UltraLabel15 = New Ixleza.Controls.ILabel()
        Me.DTDatum = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.lblVydal = New Ixleza.Controls.ILabel()
        Me.LblInterniCislo = New Ixleza.Controls.ILabel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.UltraLabel14 = New Ixleza.Controls.ILabel()
        Me.lblSklad = New Ixleza.Controls.ILabel()
        Me.UltraLabel12 = New Ixleza.Controls.ILabel()
        Me.lblStredisko = New Ixleza.Controls.ILabel()
        Me.Panel6_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.ITab1 = New Ixleza.Controls.ITab()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblCastka = New Ixleza.Controls.ILabel()
        Me.lblMena = New Ixleza.Controls.ILabel()
        Me.lblCastkaCizi = New Ixleza.Controls.ILabel()
        Me.lblMaCizi = New Ixleza.Controls.ILabel()
        Me.lblKurz = New Ixleza.Controls.ILabel()
        Me.btnZmenitKurz = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.BtnDenikDokladu = New Ixleza.Controls.IStandardButton()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.Button1 = New Ixleza.Controls.IStandardButton()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.btnPotvrzeni = New Ixleza.Controls.IFormButton()
        Me.btnZmeny = New Ixleza.Controls.NButton(Me.components)
        Me.btnsPrilohy = New Ixleza.Controls.IStandardButton()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me._frmVydejka_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._frmVydejka_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmVydejka_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmVydejka_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.tpc5.SuspendLayout()
        CType(Me.DTZapujcka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkZapujcka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnStandardContentPanel.SuspendLayout()
        CType(Me.cboDopravaPoddoprava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDruhObjednavky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Fakturace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Doruceni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboFormaUhrady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDoprava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkPoslatSNecim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDruhVydeje, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkInterni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpc7.SuspendLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpc2.SuspendLayout()
        Me.tpc3.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.tbDefault, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDefault.SuspendLayout()
        CType(Me.tbOdberatel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbOdberatel.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.DTDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel6_Fill_Panel.SuspendLayout()
        CType(Me.ITab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ITab1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tpc5
        '
        Me.tpc5.Controls.Add(Me.DTZapujcka)
        Me.tpc5.Controls.Add(Me.chkZapujcka)
        Me.tpc5.Controls.Add(Me.UltraToolbarsDockArea1)
        Me.tpc5.Controls.Add(Me.pnStandardContentPanel)
        Me.tpc5.Controls.Add(Me.UltraToolbarsDockArea2)
        Me.tpc5.Controls.Add(Me.UltraLabel1)
        Me.tpc5.Controls.Add(Me.UltraToolbarsDockArea3)
        Me.tpc5.Controls.Add(Me.UltraToolbarsDockArea4)
        Me.tpc5.Controls.Add(Me.CboDruhVydeje)
        Me.tpc5.Controls.Add(Me.ChkInterni)
        Me.tpc5.Location = New System.Drawing.Point(1, 36)
        Me.tpc5.Name = "tpc5"
        Me.tpc5.Size = New System.Drawing.Size(548, 183)
        '
        'DTZapujcka
        '
        Appearance143.BorderColor = System.Drawing.Color.Silver
        Me.DTZapujcka.Appearance = Appearance143
        Me.DTZapujcka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DTZapujcka.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.DTZapujcka.DateButtons.Add(DateButton1)
        Me.DTZapujcka.Format = "dddd dd.MM.yyyy"
        Me.DTZapujcka.Location = New System.Drawing.Point(122, 27)
        Me.DTZapujcka.Name = "DTZapujcka"
        Me.DTZapujcka.NonAutoSizeHeight = 23
        Me.DTZapujcka.Size = New System.Drawing.Size(139, 21)
        Me.DTZapujcka.TabIndex = 389
        Me.DTZapujcka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkZapujcka
        '
        Appearance146.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance146.TextHAlignAsString = "Right"
        Me.chkZapujcka.Appearance = Appearance146
        Me.chkZapujcka.AutoTranslate = True
        Me.chkZapujcka.BackColor = System.Drawing.Color.Transparent
        Me.chkZapujcka.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkZapujcka.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkZapujcka.Location = New System.Drawing.Point(8, 27)
        Me.chkZapujcka.Name = "chkZapujcka"
        Me.chkZapujcka.Size = New System.Drawing.Size(108, 21)
        Me.chkZapujcka.TabIndex = 388
        Me.chkZapujcka.Tag = ""
        Me.chkZapujcka.Text = "Zápůjčka do"
        '
        'UltraToolbarsDockArea1
        '
        Me.UltraToolbarsDockArea1.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea1.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me.UltraToolbarsDockArea1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea1.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea1.Name = "UltraToolbarsDockArea1"
        Me.UltraToolbarsDockArea1.Size = New System.Drawing.Size(0, 183)
        '
        'pnStandardContentPanel
        '
        Me.pnStandardContentPanel.Controls.Add(Me.cboDopravaPoddoprava)
        Me.pnStandardContentPanel.Controls.Add(Me.ILabel2)
        Me.pnStandardContentPanel.Controls.Add(Me.Label36)
        Me.pnStandardContentPanel.Controls.Add(Me.cboDruhObjednavky)
        Me.pnStandardContentPanel.Controls.Add(Me.DT_Fakturace)
        Me.pnStandardContentPanel.Controls.Add(Me.DT_Doruceni)
        Me.pnStandardContentPanel.Controls.Add(Me.CboFormaUhrady)
        Me.pnStandardContentPanel.Controls.Add(Me.Capt_PoslatKdy)
        Me.pnStandardContentPanel.Controls.Add(Me.CboDoprava)
        Me.pnStandardContentPanel.Controls.Add(Me.Label11)
        Me.pnStandardContentPanel.Controls.Add(Me.ChkPoslatSNecim)
        Me.pnStandardContentPanel.Controls.Add(Me.Label23)
        Me.pnStandardContentPanel.Location = New System.Drawing.Point(-5, 49)
        Me.pnStandardContentPanel.Name = "pnStandardContentPanel"
        Me.pnStandardContentPanel.Size = New System.Drawing.Size(533, 113)
        Me.pnStandardContentPanel.TabIndex = 382
        '
        'cboDopravaPoddoprava
        '
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.cboDopravaPoddoprava.Appearance = Appearance5
        Me.cboDopravaPoddoprava.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboDopravaPoddoprava.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.cboDopravaPoddoprava.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDopravaPoddoprava.Location = New System.Drawing.Point(352, 23)
        Me.cboDopravaPoddoprava.Name = "cboDopravaPoddoprava"
        Me.cboDopravaPoddoprava.Size = New System.Drawing.Size(168, 19)
        Me.cboDopravaPoddoprava.TabIndex = 396
        Me.cboDopravaPoddoprava.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel2
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance4
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel2.Location = New System.Drawing.Point(11, 91)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel2.Size = New System.Drawing.Size(111, 19)
        Me.ILabel2.TabIndex = 395
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Druh objednávky:"
        '
        'Label36
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.Label36.Appearance = Appearance2
        Me.Label36.AutoTranslate = True
        Me.Label36.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(4, 2)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(117, 19)
        Me.Label36.TabIndex = 288
        Me.Label36.Text = "Forma úhrady :"
        '
        'cboDruhObjednavky
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.cboDruhObjednavky.Appearance = Appearance1
        Me.cboDruhObjednavky.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboDruhObjednavky.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.cboDruhObjednavky.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDruhObjednavky.Location = New System.Drawing.Point(127, 91)
        Me.cboDruhObjednavky.Name = "cboDruhObjednavky"
        Me.cboDruhObjednavky.Size = New System.Drawing.Size(393, 19)
        Me.cboDruhObjednavky.TabIndex = 394
        Me.cboDruhObjednavky.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'DT_Fakturace
        '
        Me.DT_Fakturace.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Fakturace.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Me.DT_Fakturace.DateButtons.Add(DateButton2)
        Me.DT_Fakturace.Format = "dddd dd.MM.yyyy"
        Me.DT_Fakturace.Location = New System.Drawing.Point(127, 67)
        Me.DT_Fakturace.Name = "DT_Fakturace"
        Me.DT_Fakturace.NonAutoSizeHeight = 23
        Me.DT_Fakturace.Size = New System.Drawing.Size(139, 21)
        Me.DT_Fakturace.TabIndex = 255
        Me.DT_Fakturace.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Fakturace.Value = ""
        Me.DT_Fakturace.Visible = False
        '
        'DT_Doruceni
        '
        Appearance176.BorderColor = System.Drawing.Color.Silver
        Me.DT_Doruceni.Appearance = Appearance176
        Me.DT_Doruceni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Doruceni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.DT_Doruceni.DateButtons.Add(DateButton3)
        Me.DT_Doruceni.Format = "dddd dd.MM.yyyy"
        Me.DT_Doruceni.Location = New System.Drawing.Point(127, 44)
        Me.DT_Doruceni.Name = "DT_Doruceni"
        Me.DT_Doruceni.NonAutoSizeHeight = 23
        Me.DT_Doruceni.Size = New System.Drawing.Size(139, 21)
        Me.DT_Doruceni.TabIndex = 252
        Me.DT_Doruceni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Doruceni.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'CboFormaUhrady
        '
        Appearance180.BorderColor = System.Drawing.Color.Silver
        Me.CboFormaUhrady.Appearance = Appearance180
        Me.CboFormaUhrady.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboFormaUhrady.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.CboFormaUhrady.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboFormaUhrady.Location = New System.Drawing.Point(127, 2)
        Me.CboFormaUhrady.Name = "CboFormaUhrady"
        Me.CboFormaUhrady.Size = New System.Drawing.Size(393, 19)
        Me.CboFormaUhrady.TabIndex = 251
        Me.CboFormaUhrady.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Capt_PoslatKdy
        '
        Appearance172.TextHAlignAsString = "Right"
        Appearance172.TextVAlignAsString = "Middle"
        Me.Capt_PoslatKdy.Appearance = Appearance172
        Me.Capt_PoslatKdy.AutoTranslate = True
        Me.Capt_PoslatKdy.BackColorInternal = System.Drawing.Color.Transparent
        Me.Capt_PoslatKdy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Capt_PoslatKdy.ForeColor = System.Drawing.Color.Gray
        Me.Capt_PoslatKdy.Location = New System.Drawing.Point(11, 48)
        Me.Capt_PoslatKdy.Name = "Capt_PoslatKdy"
        Me.Capt_PoslatKdy.Size = New System.Drawing.Size(114, 18)
        Me.Capt_PoslatKdy.TabIndex = 248
        Me.Capt_PoslatKdy.Tag = "<LS:755#>"
        Me.Capt_PoslatKdy.Text = "Poslat kdy :"
        '
        'CboDoprava
        '
        Appearance178.BorderColor = System.Drawing.Color.Silver
        Me.CboDoprava.Appearance = Appearance178
        Me.CboDoprava.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDoprava.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.CboDoprava.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDoprava.Location = New System.Drawing.Point(127, 23)
        Me.CboDoprava.Name = "CboDoprava"
        Me.CboDoprava.Size = New System.Drawing.Size(217, 19)
        Me.CboDoprava.TabIndex = 245
        Me.CboDoprava.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label11
        '
        Appearance170.TextHAlignAsString = "Right"
        Appearance170.TextVAlignAsString = "Middle"
        Me.Label11.Appearance = Appearance170
        Me.Label11.AutoTranslate = True
        Me.Label11.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(13, 69)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(112, 18)
        Me.Label11.TabIndex = 254
        Me.Label11.Tag = "<LS:757#>"
        Me.Label11.Text = "Datum fakturace :"
        Me.Label11.Visible = False
        '
        'ChkPoslatSNecim
        '
        Me.ChkPoslatSNecim.AutoTranslate = True
        Me.ChkPoslatSNecim.BackColor = System.Drawing.Color.Transparent
        Me.ChkPoslatSNecim.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkPoslatSNecim.Location = New System.Drawing.Point(274, 45)
        Me.ChkPoslatSNecim.Name = "ChkPoslatSNecim"
        Me.ChkPoslatSNecim.Size = New System.Drawing.Size(115, 21)
        Me.ChkPoslatSNecim.TabIndex = 253
        Me.ChkPoslatSNecim.Text = "Poslat s něčím"
        '
        'Label23
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.Label23.Appearance = Appearance3
        Me.Label23.AutoTranslate = True
        Me.Label23.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(4, 23)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(117, 19)
        Me.Label23.TabIndex = 250
        Me.Label23.Text = "Způsob dopravy :"
        '
        'UltraToolbarsDockArea2
        '
        Me.UltraToolbarsDockArea2.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea2.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea2.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me.UltraToolbarsDockArea2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea2.Location = New System.Drawing.Point(548, 0)
        Me.UltraToolbarsDockArea2.Name = "UltraToolbarsDockArea2"
        Me.UltraToolbarsDockArea2.Size = New System.Drawing.Size(0, 183)
        '
        'UltraLabel1
        '
        Appearance252.TextHAlignAsString = "Right"
        Appearance252.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance252
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(6, 6)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(111, 19)
        Me.UltraLabel1.TabIndex = 381
        Me.UltraLabel1.Text = "Druh výdeje :"
        '
        'UltraToolbarsDockArea3
        '
        Me.UltraToolbarsDockArea3.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraToolbarsDockArea3.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me.UltraToolbarsDockArea3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea3.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea3.Name = "UltraToolbarsDockArea3"
        Me.UltraToolbarsDockArea3.Size = New System.Drawing.Size(548, 0)
        '
        'UltraToolbarsDockArea4
        '
        Me.UltraToolbarsDockArea4.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea4.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea4.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me.UltraToolbarsDockArea4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea4.Location = New System.Drawing.Point(0, 183)
        Me.UltraToolbarsDockArea4.Name = "UltraToolbarsDockArea4"
        Me.UltraToolbarsDockArea4.Size = New System.Drawing.Size(548, 0)
        '
        'CboDruhVydeje
        '
        Appearance142.BorderColor = System.Drawing.Color.Silver
        Me.CboDruhVydeje.Appearance = Appearance142
        Me.CboDruhVydeje.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDruhVydeje.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.CboDruhVydeje.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDruhVydeje.Location = New System.Drawing.Point(122, 6)
        Me.CboDruhVydeje.Name = "CboDruhVydeje"
        Me.CboDruhVydeje.Size = New System.Drawing.Size(223, 19)
        Me.CboDruhVydeje.TabIndex = 246
        Me.CboDruhVydeje.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ChkInterni
        '
        Me.ChkInterni.AutoTranslate = True
        Me.ChkInterni.Location = New System.Drawing.Point(351, 6)
        Me.ChkInterni.Name = "ChkInterni"
        Me.ChkInterni.Size = New System.Drawing.Size(103, 20)
        Me.ChkInterni.TabIndex = 380
        Me.ChkInterni.Text = "Interní výdejka"
        '
        'tpc7
        '
        Me.tpc7.Controls.Add(Me.TxtPoznamka)
        Me.tpc7.Location = New System.Drawing.Point(-10000, -10000)
        Me.tpc7.Name = "tpc7"
        Me.tpc7.Padding = New System.Windows.Forms.Padding(5)
        Me.tpc7.Size = New System.Drawing.Size(548, 183)
        '
        'TxtPoznamka
        '
        Appearance150.BorderColor = System.Drawing.Color.LightGray
        Me.TxtPoznamka.Appearance = Appearance150
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPoznamka.Location = New System.Drawing.Point(5, 5)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(538, 173)
        Me.TxtPoznamka.TabIndex = 286
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tpc2
        '
        Me.tpc2.Controls.Add(Me.CtlOdberatel1)
        Me.tpc2.Controls.Add(Me._UltraTabPageControl2_Toolbars_Dock_Area_Left)
        Me.tpc2.Controls.Add(Me._UltraTabPageControl2_Toolbars_Dock_Area_Right)
        Me.tpc2.Controls.Add(Me._UltraTabPageControl2_Toolbars_Dock_Area_Top)
        Me.tpc2.Controls.Add(Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom)
        Me.tpc2.Location = New System.Drawing.Point(1, 36)
        Me.tpc2.Name = "tpc2"
        Me.tpc2.Size = New System.Drawing.Size(498, 183)
        '
        'CtlOdberatel1
        '
        Me.CtlOdberatel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CtlOdberatel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlOdberatel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CtlOdberatel1.IsReadOnly = False
        Me.CtlOdberatel1.Location = New System.Drawing.Point(0, 0)
        Me.CtlOdberatel1.Name = "CtlOdberatel1"
        Me.CtlOdberatel1.Size = New System.Drawing.Size(498, 183)
        Me.CtlOdberatel1.TabIndex = 0
        Me.CtlOdberatel1.Table = ctlOdberatel.TableEnum.DOKLADY
        '
        '_UltraTabPageControl2_Toolbars_Dock_Area_Left
        '
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.Name = "_UltraTabPageControl2_Toolbars_Dock_Area_Left"
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 183)
        '
        '_UltraTabPageControl2_Toolbars_Dock_Area_Right
        '
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(498, 0)
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.Name = "_UltraTabPageControl2_Toolbars_Dock_Area_Right"
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 183)
        '
        '_UltraTabPageControl2_Toolbars_Dock_Area_Top
        '
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.WhiteSmoke
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top.Name = "_UltraTabPageControl2_Toolbars_Dock_Area_Top"
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(498, 0)
        '
        '_UltraTabPageControl2_Toolbars_Dock_Area_Bottom
        '
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 183)
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.Name = "_UltraTabPageControl2_Toolbars_Dock_Area_Bottom"
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(498, 0)
        '
        'tpc3
        '
        Me.tpc3.Controls.Add(Me.CtlPrijemce1)
        Me.tpc3.Location = New System.Drawing.Point(-10000, -10000)
        Me.tpc3.Name = "tpc3"
        Me.tpc3.Size = New System.Drawing.Size(498, 183)
        '
        'CtlPrijemce1
        '
        Me.CtlPrijemce1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPrijemce1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CtlPrijemce1.IsReadOnly = False
        Me.CtlPrijemce1.Location = New System.Drawing.Point(0, 0)
        Me.CtlPrijemce1.Name = "CtlPrijemce1"
        Me.CtlPrijemce1.Size = New System.Drawing.Size(498, 183)
        Me.CtlPrijemce1.TabIndex = 199
        Me.CtlPrijemce1.Table = ctlPrijemce.TableEnum.DOKLADY
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.AX_Vydejka_Polozky1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 35)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(1070, 262)
        '
        'AX_Vydejka_Polozky1
        '
        Me.AX_Vydejka_Polozky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Vydejka_Polozky1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Vydejka_Polozky1.Name = "AX_Vydejka_Polozky1"
        Me.AX_Vydejka_Polozky1.Size = New System.Drawing.Size(1070, 262)
        Me.AX_Vydejka_Polozky1.TabIndex = 10
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.CtlDeletedItems1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(1070, 262)
        '
        'CtlDeletedItems1
        '
        Me.CtlDeletedItems1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlDeletedItems1.Location = New System.Drawing.Point(0, 0)
        Me.CtlDeletedItems1.Name = "CtlDeletedItems1"
        Me.CtlDeletedItems1.Size = New System.Drawing.Size(1070, 262)
        Me.CtlDeletedItems1.TabIndex = 0
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Notes1)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(1070, 262)
        '
        'Notes1
        '
        Me.Notes1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Notes1.Location = New System.Drawing.Point(0, 0)
        Me.Notes1.Name = "Notes1"
        Me.Notes1.Size = New System.Drawing.Size(1070, 262)
        Me.Notes1.TabIndex = 0
        Me.Notes1.Typ = CType(-1, Core.IO.Files.Enums.AttachDocType)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.tbDefault)
        Me.Panel2.Controls.Add(Me.gbOdberatelSpan)
        Me.Panel2.Controls.Add(Me.tbOdberatel)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 97)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5, 0, 5, 5)
        Me.Panel2.Size = New System.Drawing.Size(1070, 225)
        Me.Panel2.TabIndex = 441
        '
        'tbDefault
        '
        Me.tbDefault.AccessibleName = ""
        Appearance33.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance33.BackColor2 = System.Drawing.Color.White
        Appearance33.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance33.BorderColor = System.Drawing.Color.DarkGray
        Appearance33.FontData.BoldAsString = "True"
        Appearance33.FontData.Name = "Tahoma"
        Me.tbDefault.ActiveTabAppearance = Appearance33
        Appearance34.BackColor = System.Drawing.SystemColors.Control
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Me.tbDefault.Appearance = Appearance34
        Me.tbDefault.AutoTranslate = True
        Appearance29.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance29.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance29.BorderColor = System.Drawing.Color.DarkGray
        Me.tbDefault.ClientAreaAppearance = Appearance29
        Me.tbDefault.Controls.Add(Me.tpcs2)
        Me.tbDefault.Controls.Add(Me.tpc5)
        Me.tbDefault.Controls.Add(Me.tpc7)
        Me.tbDefault.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbDefault.ImageSize = New System.Drawing.Size(24, 24)
        Me.tbDefault.Location = New System.Drawing.Point(515, 0)
        Me.tbDefault.Name = "tbDefault"
        Me.tbDefault.SharedControlsPage = Me.tpcs2
        Me.tbDefault.Size = New System.Drawing.Size(550, 220)
        Me.tbDefault.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDefault.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDefault.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WindowsXPCommand
        Appearance247.BackColor = System.Drawing.SystemColors.Control
        Me.tbDefault.TabHeaderAreaAppearance = Appearance247
        Me.tbDefault.TabIndex = 442
        Me.tbDefault.TabPadding = New System.Drawing.Size(2, 5)
        UltraTab3.TabPage = Me.tpc5
        UltraTab3.Text = "Obecné"
        UltraTab4.Key = "POZ"
        UltraTab4.TabPage = Me.tpc7
        UltraTab4.Text = "Poznámka"
        Me.tbDefault.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab4})
        Me.tbDefault.UseAppStyling = False
        Me.tbDefault.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbDefault.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'tpcs2
        '
        Me.tpcs2.Location = New System.Drawing.Point(-10000, -10000)
        Me.tpcs2.Name = "tpcs2"
        Me.tpcs2.Size = New System.Drawing.Size(548, 183)
        '
        'gbOdberatelSpan
        '
        Me.gbOdberatelSpan.Dock = System.Windows.Forms.DockStyle.Left
        Me.gbOdberatelSpan.Location = New System.Drawing.Point(505, 0)
        Me.gbOdberatelSpan.Name = "gbOdberatelSpan"
        Me.gbOdberatelSpan.Size = New System.Drawing.Size(10, 220)
        Me.gbOdberatelSpan.TabIndex = 415
        '
        'tbOdberatel
        '
        Me.tbOdberatel.AccessibleName = ""
        Appearance31.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance31.BackColor2 = System.Drawing.Color.White
        Appearance31.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance31.BorderColor = System.Drawing.Color.DarkGray
        Appearance31.FontData.BoldAsString = "True"
        Appearance31.FontData.Name = "Tahoma"
        Me.tbOdberatel.ActiveTabAppearance = Appearance31
        Appearance43.BackColor = System.Drawing.SystemColors.Control
        Appearance43.BorderColor = System.Drawing.Color.Silver
        Me.tbOdberatel.Appearance = Appearance43
        Me.tbOdberatel.AutoTranslate = True
        Appearance30.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance30.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance30.BorderColor = System.Drawing.Color.DarkGray
        Me.tbOdberatel.ClientAreaAppearance = Appearance30
        Me.tbOdberatel.Controls.Add(Me.tpcs3)
        Me.tbOdberatel.Controls.Add(Me.tpc2)
        Me.tbOdberatel.Controls.Add(Me.tpc3)
        Me.tbOdberatel.Dock = System.Windows.Forms.DockStyle.Left
        Me.tbOdberatel.ImageSize = New System.Drawing.Size(24, 24)
        Me.tbOdberatel.Location = New System.Drawing.Point(5, 0)
        Me.tbOdberatel.Name = "tbOdberatel"
        Me.tbOdberatel.SharedControlsPage = Me.tpcs3
        Me.tbOdberatel.Size = New System.Drawing.Size(500, 220)
        Me.tbOdberatel.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbOdberatel.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbOdberatel.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WindowsXPCommand
        Appearance32.BackColor = System.Drawing.SystemColors.Control
        Me.tbOdberatel.TabHeaderAreaAppearance = Appearance32
        Me.tbOdberatel.TabIndex = 441
        Me.tbOdberatel.TabPadding = New System.Drawing.Size(2, 5)
        OdberatelTab.TabPage = Me.tpc2
        OdberatelTab.Text = "Odběratel"
        PrijemceTab.TabPage = Me.tpc3
        PrijemceTab.Text = "Příjemce"
        Me.tbOdberatel.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {OdberatelTab, PrijemceTab})
        Me.tbOdberatel.UseAppStyling = False
        Me.tbOdberatel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbOdberatel.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'tpcs3
        '
        Me.tpcs3.Location = New System.Drawing.Point(-10000, -10000)
        Me.tpcs3.Name = "tpcs3"
        Me.tpcs3.Size = New System.Drawing.Size(498, 183)
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.Controls.Add(Me.UltraLabel15)
        Me.Panel3.Controls.Add(Me.DTDatum)
        Me.Panel3.Controls.Add(Me.UltraLabel3)
        Me.Panel3.Controls.Add(Me.lblVydal)
        Me.Panel3.Controls.Add(Me.LblInterniCislo)
        Me.Panel3.Controls.Add(Me.UltraLabel4)
        Me.Panel3.Controls.Add(Me.UltraLabel14)
        Me.Panel3.Controls.Add(Me.lblSklad)
        Me.Panel3.Controls.Add(Me.UltraLabel12)
        Me.Panel3.Controls.Add(Me.lblStredisko)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 65)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel3.Size = New System.Drawing.Size(1070, 32)
        Me.Panel3.TabIndex = 444
        '
        'UltraLabel15
        '
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = Appearance11
        Me.UltraLabel15.AutoSize = True
        Me.UltraLabel15.AutoTranslate = True
        Me.UltraLabel15.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel15.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel15.Location = New System.Drawing.Point(484, 5)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Padding = New System.Drawing.Size(2, 0)
        Me.UltraLabel15.Size = New System.Drawing.Size(62, 22)
        Me.UltraLabel15.TabIndex = 326
        Me.UltraLabel15.Tag = ""
        Me.UltraLabel15.Text = "Zavedeno:"
        '
        'DTDatum
        '
        Appearance134.BorderColor = System.Drawing.Color.Silver
        Me.DTDatum.Appearance = Appearance134
        Me.DTDatum.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DTDatum.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.DTDatum.DateButtons.Add(DateButton4)
        Me.DTDatum.Dock = System.Windows.Forms.DockStyle.Right
        Me.DTDatum.Format = "dd.MM.yyyy  H:mm:ss"
        Me.DTDatum.Location = New System.Drawing.Point(546, 5)
        Me.DTDatum.Name = "DTDatum"
        Me.DTDatum.NonAutoSizeHeight = 23
        Me.DTDatum.Size = New System.Drawing.Size(132, 22)
        Me.DTDatum.TabIndex = 383
        Me.DTDatum.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DTDatum.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'UltraLabel3
        '
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance12
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel3.Location = New System.Drawing.Point(678, 5)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Padding = New System.Drawing.Size(2, 0)
        Me.UltraLabel3.Size = New System.Drawing.Size(45, 22)
        Me.UltraLabel3.TabIndex = 322
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Zavedl:"
        '
        'lblVydal
        '
        Appearance13.FontData.Name = "Tahoma"
        Appearance13.FontData.SizeInPoints = 8.25!
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblVydal.Appearance = Appearance13
        Me.lblVydal.AutoSize = True
        Me.lblVydal.AutoTranslate = True
        Me.lblVydal.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblVydal.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblVydal.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblVydal.ForeColor = System.Drawing.Color.Crimson
        Me.lblVydal.Location = New System.Drawing.Point(723, 5)
        Me.lblVydal.Name = "lblVydal"
        Me.lblVydal.Padding = New System.Drawing.Size(2, 0)
        Me.lblVydal.Size = New System.Drawing.Size(80, 22)
        Me.lblVydal.TabIndex = 325
        Me.lblVydal.Text = "2003001001"
        '
        'LblInterniCislo
        '
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.FontData.Name = "Tahoma"
        Appearance14.FontData.SizeInPoints = 12.0!
        Appearance14.ForeColor = System.Drawing.Color.Black
        Appearance14.TextHAlignAsString = "Left"
        Appearance14.TextVAlignAsString = "Middle"
        Me.LblInterniCislo.Appearance = Appearance14
        Me.LblInterniCislo.AutoSize = True
        Me.LblInterniCislo.AutoTranslate = True
        Me.LblInterniCislo.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblInterniCislo.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblInterniCislo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblInterniCislo.ForeColor = System.Drawing.Color.Crimson
        Me.LblInterniCislo.Location = New System.Drawing.Point(38, 5)
        Me.LblInterniCislo.Name = "LblInterniCislo"
        Me.LblInterniCislo.Padding = New System.Drawing.Size(2, 0)
        Me.LblInterniCislo.Size = New System.Drawing.Size(115, 22)
        Me.LblInterniCislo.TabIndex = 12
        Me.LblInterniCislo.Text = "2003001001"
        '
        'UltraLabel4
        '
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance15
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel4.Location = New System.Drawing.Point(5, 5)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Padding = New System.Drawing.Size(2, 0)
        Me.UltraLabel4.Size = New System.Drawing.Size(33, 22)
        Me.UltraLabel4.TabIndex = 334
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Číslo"
        '
        'UltraLabel14
        '
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.UltraLabel14.Appearance = Appearance16
        Me.UltraLabel14.AutoSize = True
        Me.UltraLabel14.AutoTranslate = True
        Me.UltraLabel14.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel14.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel14.Location = New System.Drawing.Point(803, 5)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Padding = New System.Drawing.Size(2, 0)
        Me.UltraLabel14.Size = New System.Drawing.Size(43, 22)
        Me.UltraLabel14.TabIndex = 326
        Me.UltraLabel14.Tag = "<LS:761#>"
        Me.UltraLabel14.Text = "Sklad :"
        '
        'lblSklad
        '
        Appearance17.FontData.Name = "Tahoma"
        Appearance17.FontData.SizeInPoints = 8.25!
        Appearance17.ForeColor = System.Drawing.Color.Black
        Appearance17.TextHAlignAsString = "Left"
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblSklad.Appearance = Appearance17
        Me.lblSklad.AutoSize = True
        Me.lblSklad.AutoTranslate = True
        Me.lblSklad.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSklad.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblSklad.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSklad.ForeColor = System.Drawing.Color.Crimson
        Me.lblSklad.Location = New System.Drawing.Point(846, 5)
        Me.lblSklad.Name = "lblSklad"
        Me.lblSklad.Padding = New System.Drawing.Size(2, 0)
        Me.lblSklad.Size = New System.Drawing.Size(80, 22)
        Me.lblSklad.TabIndex = 327
        Me.lblSklad.Text = "2003001001"
        '
        'UltraLabel12
        '
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance18
        Me.UltraLabel12.AutoSize = True
        Me.UltraLabel12.AutoTranslate = True
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel12.Location = New System.Drawing.Point(926, 5)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Padding = New System.Drawing.Size(2, 0)
        Me.UltraLabel12.Size = New System.Drawing.Size(59, 22)
        Me.UltraLabel12.TabIndex = 323
        Me.UltraLabel12.Tag = ""
        Me.UltraLabel12.Text = "Středisko:"
        '
        'lblStredisko
        '
        Appearance19.FontData.Name = "Tahoma"
        Appearance19.FontData.SizeInPoints = 8.25!
        Appearance19.ForeColor = System.Drawing.Color.Black
        Appearance19.TextHAlignAsString = "Left"
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblStredisko.Appearance = Appearance19
        Me.lblStredisko.AutoSize = True
        Me.lblStredisko.AutoTranslate = True
        Me.lblStredisko.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblStredisko.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblStredisko.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStredisko.ForeColor = System.Drawing.Color.Crimson
        Me.lblStredisko.Location = New System.Drawing.Point(985, 5)
        Me.lblStredisko.Name = "lblStredisko"
        Me.lblStredisko.Padding = New System.Drawing.Size(2, 0)
        Me.lblStredisko.Size = New System.Drawing.Size(80, 22)
        Me.lblStredisko.TabIndex = 325
        Me.lblStredisko.Text = "2003001001"
        '
        'Panel6_Fill_Panel
        '
        '
        'Panel6_Fill_Panel.ClientArea
        '
        Me.Panel6_Fill_Panel.ClientArea.Controls.Add(Me.ITab1)
        Me.Panel6_Fill_Panel.ClientArea.Controls.Add(Me.Panel1)
        Me.Panel6_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel6_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6_Fill_Panel.Location = New System.Drawing.Point(0, 322)
        Me.Panel6_Fill_Panel.Name = "Panel6_Fill_Panel"
        Me.Panel6_Fill_Panel.Size = New System.Drawing.Size(1070, 327)
        Me.Panel6_Fill_Panel.TabIndex = 440
        '
        'ITab1
        '
        Appearance77.BorderColor = System.Drawing.Color.WhiteSmoke
        Appearance77.BorderColor2 = System.Drawing.Color.WhiteSmoke
        Appearance77.BorderColor3DBase = System.Drawing.Color.WhiteSmoke
        Me.ITab1.ActiveTabAppearance = Appearance77
        Appearance82.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance82.BorderColor = System.Drawing.Color.WhiteSmoke
        Appearance82.BorderColor2 = System.Drawing.Color.WhiteSmoke
        Appearance82.BorderColor3DBase = System.Drawing.Color.WhiteSmoke
        Appearance82.FontData.Name = "Calibri"
        Appearance82.FontData.SizeInPoints = 9.0!
        Appearance82.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.ITab1.Appearance = Appearance82
        Me.ITab1.AutoTranslate = True
        Me.ITab1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.ITab1.Controls.Add(Me.UltraTabPageControl1)
        Me.ITab1.Controls.Add(Me.UltraTabPageControl2)
        Me.ITab1.Controls.Add(Me.UltraTabPageControl3)
        Me.ITab1.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance226.BorderColor = System.Drawing.Color.Transparent
        Appearance226.BorderColor2 = System.Drawing.Color.Transparent
        Appearance226.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.ITab1.HotTrackAppearance = Appearance226
        Me.ITab1.ImageSize = New System.Drawing.Size(38, 16)
        Me.ITab1.InterTabSpacing = New Infragistics.Win.DefaultableInteger(0)
        Me.ITab1.Location = New System.Drawing.Point(0, 0)
        Me.ITab1.Name = "ITab1"
        Appearance85.BackColor = System.Drawing.Color.Gainsboro
        Appearance85.BorderColor = System.Drawing.Color.Transparent
        Appearance85.BorderColor2 = System.Drawing.Color.Transparent
        Appearance85.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance85.FontData.BoldAsString = "False"
        Me.ITab1.SelectedTabAppearance = Appearance85
        Me.ITab1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.ITab1.Size = New System.Drawing.Size(1070, 297)
        Me.ITab1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.ITab1.TabButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Appearance228.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ITab1.TabHeaderAreaAppearance = Appearance228
        Me.ITab1.TabIndex = 446
        Me.ITab1.TabPadding = New System.Drawing.Size(10, 8)
        Me.ITab1.TabPageMargins.Bottom = 0
        Me.ITab1.TabPageMargins.Left = 0
        Me.ITab1.TabPageMargins.Right = 0
        Me.ITab1.TabPageMargins.Top = 1
        UltraTab2.Key = "Polozky"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "Položky výdejky"
        UltraTab1.Key = "DeletedItems"
        UltraTab1.TabPage = Me.UltraTabPageControl2
        UltraTab1.Text = "Odstraněné položky"
        UltraTab6.Key = "POZ"
        UltraTab6.TabPage = Me.UltraTabPageControl3
        UltraTab6.Text = "Komentáře (poznámky)"
        Me.ITab1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2, UltraTab1, UltraTab6})
        Me.ITab1.TextRenderingMode = CType(1, Infragistics.Win.TextRenderingMode)
        Me.ITab1.UseAppStyling = False
        Me.ITab1.UseOsThemes = False
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(1070, 262)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblCastka)
        Me.Panel1.Controls.Add(Me.lblMena)
        Me.Panel1.Controls.Add(Me.lblCastkaCizi)
        Me.Panel1.Controls.Add(Me.lblMaCizi)
        Me.Panel1.Controls.Add(Me.lblKurz)
        Me.Panel1.Controls.Add(Me.btnZmenitKurz)
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 297)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1070, 30)
        Me.Panel1.TabIndex = 15
        '
        'lblCastka
        '
        Appearance191.FontData.SizeInPoints = 14.0!
        Appearance191.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance191.TextHAlignAsString = "Center"
        Appearance191.TextVAlignAsString = "Middle"
        Me.lblCastka.Appearance = Appearance191
        Me.lblCastka.AutoSize = True
        Me.lblCastka.AutoTranslate = True
        Me.lblCastka.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCastka.Location = New System.Drawing.Point(532, 1)
        Me.lblCastka.Name = "lblCastka"
        Me.lblCastka.Padding = New System.Drawing.Size(5, 0)
        Me.lblCastka.Size = New System.Drawing.Size(128, 29)
        Me.lblCastka.TabIndex = 3
        Me.lblCastka.Text = "0 000 000.00"
        '
        'lblMena
        '
        Appearance195.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance195.TextHAlignAsString = "Left"
        Appearance195.TextVAlignAsString = "Middle"
        Me.lblMena.Appearance = Appearance195
        Me.lblMena.AutoSize = True
        Me.lblMena.AutoTranslate = True
        Me.lblMena.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMena.Location = New System.Drawing.Point(660, 1)
        Me.lblMena.Name = "lblMena"
        Me.lblMena.Padding = New System.Drawing.Size(5, 0)
        Me.lblMena.Size = New System.Drawing.Size(36, 29)
        Me.lblMena.TabIndex = 1
        Me.lblMena.Text = "CZZ"
        '
        'lblCastkaCizi
        '
        Appearance194.FontData.SizeInPoints = 14.0!
        Appearance194.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance194.TextHAlignAsString = "Center"
        Appearance194.TextVAlignAsString = "Middle"
        Me.lblCastkaCizi.Appearance = Appearance194
        Me.lblCastkaCizi.AutoSize = True
        Me.lblCastkaCizi.AutoTranslate = True
        Me.lblCastkaCizi.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCastkaCizi.Location = New System.Drawing.Point(696, 1)
        Me.lblCastkaCizi.Name = "lblCastkaCizi"
        Me.lblCastkaCizi.Padding = New System.Drawing.Size(5, 0)
        Me.lblCastkaCizi.Size = New System.Drawing.Size(128, 29)
        Me.lblCastkaCizi.TabIndex = 2
        Me.lblCastkaCizi.Text = "0 000 000.00"
        '
        'lblMaCizi
        '
        Appearance196.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance196.TextHAlignAsString = "Left"
        Appearance196.TextVAlignAsString = "Middle"
        Me.lblMaCizi.Appearance = Appearance196
        Me.lblMaCizi.AutoSize = True
        Me.lblMaCizi.AutoTranslate = True
        Me.lblMaCizi.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMaCizi.Location = New System.Drawing.Point(824, 1)
        Me.lblMaCizi.Name = "lblMaCizi"
        Me.lblMaCizi.Padding = New System.Drawing.Size(5, 0)
        Me.lblMaCizi.Size = New System.Drawing.Size(36, 29)
        Me.lblMaCizi.TabIndex = 0
        Me.lblMaCizi.Text = "CZZ"
        '
        'lblKurz
        '
        Appearance197.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance197.TextVAlignAsString = "Middle"
        Me.lblKurz.Appearance = Appearance197
        Me.lblKurz.AutoSize = True
        Me.lblKurz.AutoTranslate = True
        Me.lblKurz.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblKurz.Location = New System.Drawing.Point(860, 1)
        Me.lblKurz.Name = "lblKurz"
        Me.lblKurz.Padding = New System.Drawing.Size(5, 0)
        Me.lblKurz.Size = New System.Drawing.Size(83, 29)
        Me.lblKurz.TabIndex = 4
        Me.lblKurz.Text = "(Kurz 1.5000)"
        '
        'btnZmenitKurz
        '
        Me.btnZmenitKurz.AutoTranslate = True
        Me.btnZmenitKurz.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.btnZmenitKurz.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnZmenitKurz.Location = New System.Drawing.Point(943, 1)
        Me.btnZmenitKurz.Name = "btnZmenitKurz"
        Me.btnZmenitKurz.ShowOutline = False
        Me.btnZmenitKurz.Size = New System.Drawing.Size(127, 29)
        Me.btnZmenitKurz.TabIndex = 354
        Me.btnZmenitKurz.Tag = ""
        Me.btnZmenitKurz.Text = "Změnit měnu/kurz"
        '
        'UltraLabel2
        '
        Appearance198.BackColor = System.Drawing.Color.Silver
        Appearance198.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance198.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Me.UltraLabel2.Appearance = Appearance198
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(1070, 1)
        Me.UltraLabel2.TabIndex = 9
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnDenikDokladu
        '
        Me.BtnDenikDokladu.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance181.Image = My.Resources.Resources.Book_Dictionary
        Me.BtnDenikDokladu.Appearance = Appearance181
        Me.BtnDenikDokladu.AutoTranslate = True
        Me.BtnDenikDokladu.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.BtnDenikDokladu.Location = New System.Drawing.Point(751, 10)
        Me.BtnDenikDokladu.Name = "BtnDenikDokladu"
        Me.BtnDenikDokladu.ShowOutline = False
        Me.BtnDenikDokladu.Size = New System.Drawing.Size(72, 25)
        Me.BtnDenikDokladu.TabIndex = 353
        Me.BtnDenikDokladu.Tag = "<LS:766#>"
        Me.BtnDenikDokladu.Text = "Účtování"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(985, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 6
        Me.BtnStorno.Tag = "<LS:769#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance175.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance175
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(907, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 22
        Me.BtnOK.Tag = "<LS:768#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance173.Image = resources.GetObject("Appearance47.Image")
        Appearance173.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.Button1.Appearance = Appearance173
        Me.Button1.AutoTranslate = True
        Me.Button1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Location = New System.Drawing.Point(829, 10)
        Me.Button1.Name = "Button1"
        Me.Button1.ShowOutline = False
        Me.Button1.Size = New System.Drawing.Size(72, 25)
        Me.Button1.TabIndex = 19
        Me.Button1.Tag = "<LS:767#>"
        Me.Button1.Text = "Tisk"
        '
        'UltraPanel1
        '
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.btnPotvrzeni)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.btnZmeny)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.BtnOK)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.btnsPrilohy)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.ILabel1)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.BtnDenikDokladu)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.BtnStorno)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Button1)
        Me.UltraPanel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraPanel1.Location = New System.Drawing.Point(0, 649)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(1070, 44)
        Me.UltraPanel1.TabIndex = 446
        '
        'btnPotvrzeni
        '
        Me.btnPotvrzeni.AutoTranslate = True
        Me.btnPotvrzeni.BackColor = System.Drawing.Color.Transparent
        Me.btnPotvrzeni.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Office2007
        Me.btnPotvrzeni.Image = Nothing
        Me.btnPotvrzeni.Location = New System.Drawing.Point(123, 7)
        Me.btnPotvrzeni.Name = "btnPotvrzeni"
        Me.btnPotvrzeni.Size = New System.Drawing.Size(151, 28)
        Me.btnPotvrzeni.TabIndex = 445
        Me.btnPotvrzeni.Text = "Potvrzení dodávky"
        '
        'btnZmeny
        '
        Appearance215.BackColor = System.Drawing.Color.LightGray
        Appearance215.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance215.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance215.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance215.BorderColor = System.Drawing.Color.DarkGray
        Appearance215.FontData.BoldAsString = "False"
        Appearance215.Image = My.Resources.Resources.Pen_16
        Appearance215.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance215.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance215.TextHAlignAsString = "Center"
        Appearance215.TextVAlignAsString = "Middle"
        Me.btnZmeny.Appearance = Appearance215
        Me.btnZmeny.AutoTranslate = False
        Me.btnZmeny.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnZmeny.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnZmeny.Checked = False
        Appearance210.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance210.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance210.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance210.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance210.ForeColor = System.Drawing.Color.White
        Me.btnZmeny.HotTrackAppearance = Appearance210
        Me.btnZmeny.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnZmeny.Location = New System.Drawing.Point(89, 6)
        Me.btnZmeny.Name = "btnZmeny"
        Me.btnZmeny.Size = New System.Drawing.Size(28, 29)
        Me.btnZmeny.TabIndex = 444
        Me.btnZmeny.Text = " "
        Me.btnZmeny.UseAppStyling = False
        Me.btnZmeny.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnZmeny.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnsPrilohy
        '
        Appearance217.BackColor = System.Drawing.Color.DarkGray
        Appearance217.BackColor2 = System.Drawing.Color.DimGray
        Appearance217.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance217.BorderColor = System.Drawing.Color.DimGray
        Appearance217.ForeColor = System.Drawing.Color.White
        Appearance217.Image = My.Resources.Resources.clip
        Me.btnsPrilohy.Appearance = Appearance217
        Me.btnsPrilohy.AutoTranslate = True
        Me.btnsPrilohy.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Appearance218.BackColor = System.Drawing.Color.LightGray
        Appearance218.BackColor2 = System.Drawing.Color.DarkGray
        Me.btnsPrilohy.HotTrackAppearance = Appearance218
        Me.btnsPrilohy.Location = New System.Drawing.Point(12, 7)
        Me.btnsPrilohy.Name = "btnsPrilohy"
        Me.btnsPrilohy.Padding = New System.Drawing.Size(2, 0)
        Appearance216.BackColor = System.Drawing.Color.Gray
        Appearance216.BackColor2 = System.Drawing.Color.DimGray
        Me.btnsPrilohy.PressedAppearance = Appearance216
        Me.btnsPrilohy.ShowFocusRect = False
        Me.btnsPrilohy.ShowOutline = False
        Me.btnsPrilohy.Size = New System.Drawing.Size(71, 28)
        Me.btnsPrilohy.TabIndex = 443
        Me.btnsPrilohy.Tag = ""
        Me.btnsPrilohy.Text = "Přílohy"
        Me.btnsPrilohy.UseAppStyling = False
        Me.btnsPrilohy.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnsPrilohy.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel1
        '
        Appearance248.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance248.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance248.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.ILabel1.Appearance = Appearance248
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.ILabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel1.Location = New System.Drawing.Point(0, 0)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(1070, 1)
        Me.ILabel1.TabIndex = 8
        Me.ILabel1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ILabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_frmVydejka_Toolbars_Dock_Area_Top
        '
        Me._frmVydejka_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmVydejka_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._frmVydejka_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmVydejka_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmVydejka_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 35)
        Me._frmVydejka_Toolbars_Dock_Area_Top.Name = "_frmVydejka_Toolbars_Dock_Area_Top"
        Me._frmVydejka_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1070, 0)
        Me._frmVydejka_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        pmTools.SharedPropsInternal.Caption = "pmTools"
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        pmTools.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool3})
        Appearance148.Image = My.Resources.Resources.close_16_a
        ButtonTool_stornovatvydejku.SharedPropsInternal.AppearancesSmall.Appearance = Appearance148
        ButtonTool_stornovatvydejku.SharedPropsInternal.Caption = "Stornovat výdejku"
        ButtonTool4.SharedPropsInternal.Caption = "Zavřít"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {pmTools, ButtonTool_stornovatvydejku, ButtonTool4})
        '
        '_frmVydejka_Toolbars_Dock_Area_Bottom
        '
        Me._frmVydejka_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmVydejka_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._frmVydejka_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmVydejka_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmVydejka_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 693)
        Me._frmVydejka_Toolbars_Dock_Area_Bottom.Name = "_frmVydejka_Toolbars_Dock_Area_Bottom"
        Me._frmVydejka_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1070, 0)
        Me._frmVydejka_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmVydejka_Toolbars_Dock_Area_Left
        '
        Me._frmVydejka_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmVydejka_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._frmVydejka_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmVydejka_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmVydejka_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 35)
        Me._frmVydejka_Toolbars_Dock_Area_Left.Name = "_frmVydejka_Toolbars_Dock_Area_Left"
        Me._frmVydejka_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 658)
        Me._frmVydejka_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmVydejka_Toolbars_Dock_Area_Right
        '
        Me._frmVydejka_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmVydejka_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._frmVydejka_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmVydejka_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmVydejka_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1070, 35)
        Me._frmVydejka_Toolbars_Dock_Area_Right.Name = "_frmVydejka_Toolbars_Dock_Area_Right"
        Me._frmVydejka_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 658)
        Me._frmVydejka_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 35)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(1070, 30)
        Me.IxlezaInfoPanel1.TabIndex = 451
        Me.IxlezaInfoPanel1.Visible = False
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2015, 12, 7, 12, 24, 32, 14)
        Me.IFormMainBar1.DateTo = New Date(2015, 12, 7, 12, 24, 32, 14)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.NazevProjektu
        Me.IFormMainBar1.Description = ""
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.FilterDateFrom = True
        Me.IFormMainBar1.FilterDateTo = True
        Me.IFormMainBar1.Image = Nothing
        Me.IFormMainBar1.ImageSize = New System.Drawing.Size(32, 32)
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.MainToolbar = Me.UltraToolbarsManager1
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.IFormMainBar1.SearchText = ""
        Me.IFormMainBar1.Size = New System.Drawing.Size(1070, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Roky
        Me.IFormMainBar1.TabIndex = 456
        Me.IFormMainBar1.Text = "Výdejka"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'Vydejka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(1070, 693)
        Me.Controls.Add(Me.Panel6_Fill_Panel)
        Me.Controls.Add(Me.UltraPanel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.Controls.Add(Me._frmVydejka_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmVydejka_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmVydejka_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._frmVydejka_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.Name = "Vydejka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Výdejka"
        Me.tpc5.ResumeLayout(False)
        Me.tpc5.PerformLayout()
        CType(Me.DTZapujcka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkZapujcka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnStandardContentPanel.ResumeLayout(False)
        Me.pnStandardContentPanel.PerformLayout()
        CType(Me.cboDopravaPoddoprava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDruhObjednavky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Fakturace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Doruceni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboFormaUhrady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDoprava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkPoslatSNecim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDruhVydeje, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkInterni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpc7.ResumeLayout(False)
        Me.tpc7.PerformLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpc2.ResumeLayout(False)
        Me.tpc3.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.tbDefault, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDefault.ResumeLayout(False)
        CType(Me.tbOdberatel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbOdberatel.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.DTDatum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel6_Fill_Panel.ResumeLayout(False)
        CType(Me.ITab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ITab1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
