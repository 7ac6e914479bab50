Partial Class Doklad_Dobropis
    Inherits Ixleza.Controls.IForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton4 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton5 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Doklad_Dobropis))
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Tab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Tab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Polozky = New IxleZa.Vydej.ctlPolozkyDokladu()
        Me.UltraToolbarsDockArea5 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea6 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea7 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea8 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraTabPageControl21 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Notes1 = New Core.Notes()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.chkUseBonusSystem = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraToolbarsDockArea1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.CboZpusobOdeslani = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraToolbarsDockArea2 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Label8 = New Ixleza.Controls.ILabel()
        Me.UltraToolbarsDockArea3 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.LblCislo = New Ixleza.Controls.ILabel()
        Me.UltraToolbarsDockArea4 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.UltraLabel12 = New Ixleza.Controls.ILabel()
        Me.lblVystavil = New Ixleza.Controls.ILabel()
        Me.UltraLabel11 = New Ixleza.Controls.ILabel()
        Me.DT_PrijetiDobropisu = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.CboFormaUhrady = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.DT_OdeslaniDobropisu = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.CboMesic = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblStredisko = New Ixleza.Controls.ILabel()
        Me.UltraLabel10 = New Ixleza.Controls.ILabel()
        Me.UltraLabel9 = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.DT_ZdanPlneni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.nm_Rok = New Ixleza.Controls.INumericEditor()
        Me.DT_Splatnost = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.DT_Vystaveni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtPoznamkaTisk = New Ixleza.Controls.ITextEditor()
        Me.UltraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.btnCisDokDod3 = New Ixleza.Controls.IStandardButton()
        Me.CboDokladDodavatele_2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label20 = New Ixleza.Controls.ILabel()
        Me.TxtDokladDodavatele_2 = New Ixleza.Controls.ITextEditor()
        Me.btnCisDokDod2 = New Ixleza.Controls.IStandardButton()
        Me.Label25 = New Ixleza.Controls.ILabel()
        Me.CboDokladDodavatele_1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboDokladDodavatele_3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.btnCisDokDod1 = New Ixleza.Controls.IStandardButton()
        Me.Label24 = New Ixleza.Controls.ILabel()
        Me.TxtDokladDodavatele_1 = New Ixleza.Controls.ITextEditor()
        Me.TxtDokladDodavatele_3 = New Ixleza.Controls.ITextEditor()
        Me.UltraTabPageControl26 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlOdberatel1 = New IxleZa.Vydej.ctlOdberatel()
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraTabPageControl27 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlPrijemce1 = New IxleZa.Vydej.ctlPrijemce()
        Me.pnRozpis = New System.Windows.Forms.Panel()
        Me.Rozpis_DPH1 = New IxleZa.Vydej.Rozpis_DPH()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Doklady_Poznamky1 = New Core.Notes()
        Me.BtnDenikDokladu = New Ixleza.Controls.IStandardButton()
        Me.BtnUhrady = New Ixleza.Controls.IStandardButton()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.Button1 = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.InfoLabel1 = New Core.InfoLabel()
        Me.Doklad_Dobropis_Fill_Panel = New System.Windows.Forms.Panel()
        Me.ItemsList_Panel = New System.Windows.Forms.Panel()
        Me.btnsCRM = New Ixleza.Controls.IStandardButton()
        Me.btnsPrilohy = New Ixleza.Controls.IStandardButton()
        Me.tbItems = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage5 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.tbDefault = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage6 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.tbVydejky = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage7 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage8 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnZmeny = New Ixleza.Controls.NButton(Me.components)
        Me.btnIntrastat = New Ixleza.Controls.IStandardButton()
        Me.btnProvereni = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl19 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Zalohy1 = New IxleZa.Vydej.Zalohy()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.CboDoprava = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label23 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl11.SuspendLayout()
        Me.UltraTabPageControl21.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.chkUseBonusSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboZpusobOdeslani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_PrijetiDobropisu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboFormaUhrady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_OdeslaniDobropisu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_ZdanPlneni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Rok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Splatnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Vystaveni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.txtPoznamkaTisk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl13.SuspendLayout()
        CType(Me.CboDokladDodavatele_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDokladDodavatele_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDokladDodavatele_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDokladDodavatele_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDokladDodavatele_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDokladDodavatele_3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl26.SuspendLayout()
        Me.UltraTabPageControl27.SuspendLayout()
        Me.pnRozpis.SuspendLayout()
        Me.Doklad_Dobropis_Fill_Panel.SuspendLayout()
        Me.ItemsList_Panel.SuspendLayout()
        CType(Me.tbItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbItems.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.tbDefault, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDefault.SuspendLayout()
        CType(Me.tbVydejky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbVydejky.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.UltraTabPageControl19.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.CboDoprava, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.Controls.Add(Me.Polozky)
        Me.UltraTabPageControl11.Controls.Add(Me.UltraToolbarsDockArea5)
        Me.UltraTabPageControl11.Controls.Add(Me.UltraToolbarsDockArea6)
        Me.UltraTabPageControl11.Controls.Add(Me.UltraToolbarsDockArea7)
        Me.UltraTabPageControl11.Controls.Add(Me.UltraToolbarsDockArea8)
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(1, 26)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(1079, 174)
        '
        'Polozky
        '
        Me.Polozky.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Polozky.IDDoklad = -1
        Me.Polozky.IDMena = -1
        Me.Polozky.IDMenaCizi = -1
        Me.Polozky.IDPartner = -1
        Me.Polozky.IDPrijemce = -1
        Me.Polozky.IDVydejka = -1
        Me.Polozky.isReadOnly = False
        Me.Polozky.JeDobropis = False
        Me.Polozky.JeZaloha = False
        Me.Polozky.Kurz = 1.0R
        Me.Polozky.Location = New System.Drawing.Point(0, 0)
        Me.Polozky.Name = "Polozky"
        Me.Polozky.Size = New System.Drawing.Size(1079, 174)
        Me.Polozky.TabIndex = 0
        Me.Polozky.ZobrazenaMena = IxleZa.Vydej.ctlPolozkyDokladu.ItemCurrencyView._Default
        '
        'UltraToolbarsDockArea5
        '
        Me.UltraToolbarsDockArea5.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea5.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea5.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me.UltraToolbarsDockArea5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea5.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea5.Name = "UltraToolbarsDockArea5"
        Me.UltraToolbarsDockArea5.Size = New System.Drawing.Size(0, 174)
        '
        'UltraToolbarsDockArea6
        '
        Me.UltraToolbarsDockArea6.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea6.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea6.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me.UltraToolbarsDockArea6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea6.Location = New System.Drawing.Point(1079, 0)
        Me.UltraToolbarsDockArea6.Name = "UltraToolbarsDockArea6"
        Me.UltraToolbarsDockArea6.Size = New System.Drawing.Size(0, 174)
        '
        'UltraToolbarsDockArea7
        '
        Me.UltraToolbarsDockArea7.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraToolbarsDockArea7.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me.UltraToolbarsDockArea7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea7.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea7.Name = "UltraToolbarsDockArea7"
        Me.UltraToolbarsDockArea7.Size = New System.Drawing.Size(1079, 0)
        '
        'UltraToolbarsDockArea8
        '
        Me.UltraToolbarsDockArea8.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea8.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea8.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me.UltraToolbarsDockArea8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea8.Location = New System.Drawing.Point(0, 174)
        Me.UltraToolbarsDockArea8.Name = "UltraToolbarsDockArea8"
        Me.UltraToolbarsDockArea8.Size = New System.Drawing.Size(1079, 0)
        '
        'UltraTabPageControl21
        '
        Me.UltraTabPageControl21.Controls.Add(Me.Notes1)
        Me.UltraTabPageControl21.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl21.Name = "UltraTabPageControl21"
        Me.UltraTabPageControl21.Size = New System.Drawing.Size(1079, 199)
        '
        'Notes1
        '
        Me.Notes1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Notes1.Location = New System.Drawing.Point(0, 0)
        Me.Notes1.Name = "Notes1"
        Me.Notes1.Size = New System.Drawing.Size(1079, 199)
        Me.Notes1.TabIndex = 0
        Me.Notes1.Typ = Core.IO.Files.Enums.AttachDocType._Neurceno
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.CboDoprava)
        Me.UltraTabPageControl6.Controls.Add(Me.Label23)
        Me.UltraTabPageControl6.Controls.Add(Me.chkUseBonusSystem)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraToolbarsDockArea1)
        Me.UltraTabPageControl6.Controls.Add(Me.CboZpusobOdeslani)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraToolbarsDockArea2)
        Me.UltraTabPageControl6.Controls.Add(Me.Label8)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraToolbarsDockArea3)
        Me.UltraTabPageControl6.Controls.Add(Me.LblCislo)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraToolbarsDockArea4)
        Me.UltraTabPageControl6.Controls.Add(Me.Label4)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl6.Controls.Add(Me.Label3)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel12)
        Me.UltraTabPageControl6.Controls.Add(Me.lblVystavil)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel11)
        Me.UltraTabPageControl6.Controls.Add(Me.DT_PrijetiDobropisu)
        Me.UltraTabPageControl6.Controls.Add(Me.CboFormaUhrady)
        Me.UltraTabPageControl6.Controls.Add(Me.DT_OdeslaniDobropisu)
        Me.UltraTabPageControl6.Controls.Add(Me.CboMesic)
        Me.UltraTabPageControl6.Controls.Add(Me.lblStredisko)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel10)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel9)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl6.Controls.Add(Me.DT_ZdanPlneni)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl6.Controls.Add(Me.nm_Rok)
        Me.UltraTabPageControl6.Controls.Add(Me.DT_Splatnost)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl6.Controls.Add(Me.DT_Vystaveni)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(1, 36)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(563, 217)
        '
        'chkUseBonusSystem
        '
        Me.chkUseBonusSystem.AutoTranslate = True
        Me.chkUseBonusSystem.Location = New System.Drawing.Point(174, 191)
        Me.chkUseBonusSystem.Name = "chkUseBonusSystem"
        Me.chkUseBonusSystem.Size = New System.Drawing.Size(291, 20)
        Me.chkUseBonusSystem.TabIndex = 327
        Me.chkUseBonusSystem.Tag = "<LS:1198#>"
        Me.chkUseBonusSystem.Text = "Počítat bonusový program"
        '
        'UltraToolbarsDockArea1
        '
        Me.UltraToolbarsDockArea1.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea1.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me.UltraToolbarsDockArea1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea1.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea1.Name = "UltraToolbarsDockArea1"
        Me.UltraToolbarsDockArea1.Size = New System.Drawing.Size(0, 217)
        '
        'CboZpusobOdeslani
        '
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.CboZpusobOdeslani.Appearance = Appearance3
        Me.CboZpusobOdeslani.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboZpusobOdeslani.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboZpusobOdeslani.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboZpusobOdeslani.Location = New System.Drawing.Point(174, 148)
        Me.CboZpusobOdeslani.Name = "CboZpusobOdeslani"
        Me.CboZpusobOdeslani.Size = New System.Drawing.Size(292, 19)
        Me.CboZpusobOdeslani.TabIndex = 291
        '
        'UltraToolbarsDockArea2
        '
        Me.UltraToolbarsDockArea2.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea2.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea2.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me.UltraToolbarsDockArea2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea2.Location = New System.Drawing.Point(563, 0)
        Me.UltraToolbarsDockArea2.Name = "UltraToolbarsDockArea2"
        Me.UltraToolbarsDockArea2.Size = New System.Drawing.Size(0, 217)
        '
        'Label8
        '
        Appearance12.TextHAlignAsString = "Right"
        Me.Label8.Appearance = Appearance12
        Me.Label8.AutoTranslate = True
        Me.Label8.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(5, 148)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(166, 20)
        Me.Label8.TabIndex = 290
        Me.Label8.Tag = "<LS:493#>"
        Me.Label8.Text = "Způsob odeslání dobropisu :"
        '
        'UltraToolbarsDockArea3
        '
        Me.UltraToolbarsDockArea3.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraToolbarsDockArea3.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me.UltraToolbarsDockArea3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea3.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea3.Name = "UltraToolbarsDockArea3"
        Me.UltraToolbarsDockArea3.Size = New System.Drawing.Size(563, 0)
        '
        'LblCislo
        '
        Appearance4.FontData.Name = "Tahoma"
        Appearance4.FontData.SizeInPoints = 8.25!
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.TextHAlignAsString = "Left"
        Me.LblCislo.Appearance = Appearance4
        Me.LblCislo.AutoTranslate = True
        Me.LblCislo.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCislo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblCislo.ForeColor = System.Drawing.Color.Crimson
        Me.LblCislo.Location = New System.Drawing.Point(174, 3)
        Me.LblCislo.Name = "LblCislo"
        Me.LblCislo.Size = New System.Drawing.Size(115, 17)
        Me.LblCislo.TabIndex = 12
        Me.LblCislo.Text = "2003001001"
        '
        'UltraToolbarsDockArea4
        '
        Me.UltraToolbarsDockArea4.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea4.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea4.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me.UltraToolbarsDockArea4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea4.Location = New System.Drawing.Point(0, 217)
        Me.UltraToolbarsDockArea4.Name = "UltraToolbarsDockArea4"
        Me.UltraToolbarsDockArea4.Size = New System.Drawing.Size(563, 0)
        '
        'Label4
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance5
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(5, 126)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(167, 20)
        Me.Label4.TabIndex = 115
        Me.Label4.Tag = "<LS:492#>"
        Me.Label4.Text = "Datum odeslání zákazníkovi :"
        '
        'UltraLabel2
        '
        Appearance49.TextHAlignAsString = "Right"
        Appearance49.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance49
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Location = New System.Drawing.Point(5, 3)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(164, 17)
        Me.UltraLabel2.TabIndex = 13
        Me.UltraLabel2.Tag = "<LS:487#>"
        Me.UltraLabel2.Text = "Číslo faktury :"
        '
        'Label3
        '
        Appearance48.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance48
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(267, 126)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 20)
        Me.Label3.TabIndex = 117
        Me.Label3.Tag = "<LS:499#>"
        Me.Label3.Text = "Datum potvrzení :"
        '
        'UltraLabel12
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.UltraLabel12.Appearance = Appearance8
        Me.UltraLabel12.AutoTranslate = True
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Location = New System.Drawing.Point(5, 62)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(164, 20)
        Me.UltraLabel12.TabIndex = 111
        Me.UltraLabel12.Tag = "<LS:489#>"
        Me.UltraLabel12.Text = "Datum :"
        '
        'lblVystavil
        '
        Me.lblVystavil.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance51.FontData.Name = "Tahoma"
        Appearance51.FontData.SizeInPoints = 8.25!
        Appearance51.ForeColor = System.Drawing.Color.Black
        Appearance51.TextHAlignAsString = "Left"
        Me.lblVystavil.Appearance = Appearance51
        Me.lblVystavil.AutoTranslate = True
        Me.lblVystavil.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblVystavil.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblVystavil.ForeColor = System.Drawing.Color.Crimson
        Me.lblVystavil.Location = New System.Drawing.Point(175, 23)
        Me.lblVystavil.Name = "lblVystavil"
        Me.lblVystavil.Size = New System.Drawing.Size(280, 17)
        Me.lblVystavil.TabIndex = 325
        Me.lblVystavil.Text = "2003001001"
        '
        'UltraLabel11
        '
        Appearance9.TextHAlignAsString = "Right"
        Me.UltraLabel11.Appearance = Appearance9
        Me.UltraLabel11.AutoTranslate = True
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel11.Location = New System.Drawing.Point(5, 103)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel11.Size = New System.Drawing.Size(164, 20)
        Me.UltraLabel11.TabIndex = 288
        Me.UltraLabel11.Tag = "<LS:491#>"
        Me.UltraLabel11.Text = "Forma úhrady :"
        '
        'DT_PrijetiDobropisu
        '
        Appearance50.BorderColor = System.Drawing.Color.Silver
        Me.DT_PrijetiDobropisu.Appearance = Appearance50
        Me.DT_PrijetiDobropisu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_PrijetiDobropisu.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.DT_PrijetiDobropisu.DateButtons.Add(DateButton1)
        Me.DT_PrijetiDobropisu.Location = New System.Drawing.Point(370, 124)
        Me.DT_PrijetiDobropisu.Name = "DT_PrijetiDobropisu"
        Me.DT_PrijetiDobropisu.NonAutoSizeHeight = 23
        Me.DT_PrijetiDobropisu.NullDateLabel = ""
        Me.DT_PrijetiDobropisu.Size = New System.Drawing.Size(95, 21)
        Me.DT_PrijetiDobropisu.TabIndex = 116
        Me.DT_PrijetiDobropisu.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'CboFormaUhrady
        '
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.CboFormaUhrady.Appearance = Appearance10
        Me.CboFormaUhrady.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboFormaUhrady.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboFormaUhrady.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboFormaUhrady.Location = New System.Drawing.Point(174, 103)
        Me.CboFormaUhrady.Name = "CboFormaUhrady"
        Me.CboFormaUhrady.Size = New System.Drawing.Size(291, 19)
        Me.CboFormaUhrady.TabIndex = 289
        Me.CboFormaUhrady.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'DT_OdeslaniDobropisu
        '
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.DT_OdeslaniDobropisu.Appearance = Appearance6
        Me.DT_OdeslaniDobropisu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_OdeslaniDobropisu.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.DT_OdeslaniDobropisu.DateButtons.Add(DateButton2)
        Me.DT_OdeslaniDobropisu.Location = New System.Drawing.Point(174, 124)
        Me.DT_OdeslaniDobropisu.Name = "DT_OdeslaniDobropisu"
        Me.DT_OdeslaniDobropisu.NonAutoSizeHeight = 23
        Me.DT_OdeslaniDobropisu.NullDateLabel = ""
        Me.DT_OdeslaniDobropisu.Size = New System.Drawing.Size(92, 21)
        Me.DT_OdeslaniDobropisu.TabIndex = 114
        Me.DT_OdeslaniDobropisu.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'CboMesic
        '
        Appearance59.BorderColor = System.Drawing.Color.Silver
        Me.CboMesic.Appearance = Appearance59
        Me.CboMesic.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboMesic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboMesic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboMesic.Location = New System.Drawing.Point(174, 82)
        Me.CboMesic.Name = "CboMesic"
        Me.CboMesic.Size = New System.Drawing.Size(143, 19)
        Me.CboMesic.TabIndex = 316
        Me.CboMesic.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblStredisko
        '
        Me.lblStredisko.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance52.FontData.Name = "Tahoma"
        Appearance52.FontData.SizeInPoints = 8.25!
        Appearance52.ForeColor = System.Drawing.Color.Black
        Appearance52.TextHAlignAsString = "Left"
        Me.lblStredisko.Appearance = Appearance52
        Me.lblStredisko.AutoTranslate = True
        Me.lblStredisko.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblStredisko.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStredisko.ForeColor = System.Drawing.Color.Crimson
        Me.lblStredisko.Location = New System.Drawing.Point(349, 4)
        Me.lblStredisko.Name = "lblStredisko"
        Me.lblStredisko.Size = New System.Drawing.Size(211, 17)
        Me.lblStredisko.TabIndex = 324
        Me.lblStredisko.Text = "2003001001"
        '
        'UltraLabel10
        '
        Appearance18.TextHAlignAsString = "Right"
        Me.UltraLabel10.Appearance = Appearance18
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel10.Location = New System.Drawing.Point(29, 84)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel10.Size = New System.Drawing.Size(140, 20)
        Me.UltraLabel10.TabIndex = 317
        Me.UltraLabel10.Tag = "<LS:490#>"
        Me.UltraLabel10.Text = "Účetní měsíc :"
        '
        'UltraLabel9
        '
        Appearance19.TextHAlignAsString = "Right"
        Appearance19.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance19
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Location = New System.Drawing.Point(272, 3)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(72, 17)
        Me.UltraLabel9.TabIndex = 323
        Me.UltraLabel9.Tag = "<LS:497#>"
        Me.UltraLabel9.Text = "Středisko :"
        '
        'UltraLabel3
        '
        Appearance54.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance54
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(323, 83)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(75, 20)
        Me.UltraLabel3.TabIndex = 318
        Me.UltraLabel3.Tag = "<LS:498#>"
        Me.UltraLabel3.Text = "Účetní rok :"
        '
        'UltraLabel8
        '
        Appearance25.TextHAlignAsString = "Right"
        Appearance25.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance25
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Location = New System.Drawing.Point(5, 21)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(164, 20)
        Me.UltraLabel8.TabIndex = 322
        Me.UltraLabel8.Tag = "<LS:488#>"
        Me.UltraLabel8.Text = "Vystavil :"
        '
        'DT_ZdanPlneni
        '
        Appearance56.BorderColor = System.Drawing.Color.Silver
        Me.DT_ZdanPlneni.Appearance = Appearance56
        Me.DT_ZdanPlneni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_ZdanPlneni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.DT_ZdanPlneni.DateButtons.Add(DateButton3)
        Me.DT_ZdanPlneni.Location = New System.Drawing.Point(272, 59)
        Me.DT_ZdanPlneni.Name = "DT_ZdanPlneni"
        Me.DT_ZdanPlneni.NonAutoSizeHeight = 23
        Me.DT_ZdanPlneni.Size = New System.Drawing.Size(92, 21)
        Me.DT_ZdanPlneni.TabIndex = 112
        Me.DT_ZdanPlneni.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'UltraLabel6
        '
        Appearance26.TextHAlignAsString = "Left"
        Me.UltraLabel6.Appearance = Appearance26
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Location = New System.Drawing.Point(371, 42)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(92, 16)
        Me.UltraLabel6.TabIndex = 321
        Me.UltraLabel6.Tag = "<LS:496#>"
        Me.UltraLabel6.Text = "Splatnost"
        '
        'nm_Rok
        '
        Me.nm_Rok.AcceptNegative = False
        Appearance60.BorderColor = System.Drawing.Color.Silver
        Me.nm_Rok.Appearance = Appearance60
        Me.nm_Rok.AutoRound = False
        Me.nm_Rok.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Rok.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.nm_Rok.FormatString = "####"
        Me.nm_Rok.IsCurrencyEditor = False
        Me.nm_Rok.Location = New System.Drawing.Point(399, 82)
        Me.nm_Rok.MaskInput = "nnnn"
        Me.nm_Rok.MaxValue = New Decimal(New Integer() {2050, 0, 0, 0})
        Me.nm_Rok.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nm_Rok.Name = "nm_Rok"
        Me.nm_Rok.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.nm_Rok.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Rok.Size = New System.Drawing.Size(66, 19)
        Me.nm_Rok.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_Rok.TabIndex = 315
        Me.nm_Rok.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'DT_Splatnost
        '
        Appearance61.BorderColor = System.Drawing.Color.Silver
        Me.DT_Splatnost.Appearance = Appearance61
        Me.DT_Splatnost.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Splatnost.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.DT_Splatnost.DateButtons.Add(DateButton4)
        Me.DT_Splatnost.Location = New System.Drawing.Point(373, 59)
        Me.DT_Splatnost.Name = "DT_Splatnost"
        Me.DT_Splatnost.NonAutoSizeHeight = 23
        Me.DT_Splatnost.Size = New System.Drawing.Size(92, 21)
        Me.DT_Splatnost.TabIndex = 114
        Me.DT_Splatnost.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'UltraLabel4
        '
        Appearance57.TextHAlignAsString = "Left"
        Me.UltraLabel4.Appearance = Appearance57
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Location = New System.Drawing.Point(174, 42)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(92, 16)
        Me.UltraLabel4.TabIndex = 319
        Me.UltraLabel4.Tag = "<LS:494#>"
        Me.UltraLabel4.Text = "Vystavení"
        '
        'DT_Vystaveni
        '
        Appearance58.BorderColor = System.Drawing.Color.Silver
        Me.DT_Vystaveni.Appearance = Appearance58
        Me.DT_Vystaveni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Vystaveni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.DT_Vystaveni.DateButtons.Add(DateButton5)
        Me.DT_Vystaveni.Location = New System.Drawing.Point(174, 59)
        Me.DT_Vystaveni.Name = "DT_Vystaveni"
        Me.DT_Vystaveni.NonAutoSizeHeight = 23
        Me.DT_Vystaveni.Size = New System.Drawing.Size(92, 21)
        Me.DT_Vystaveni.TabIndex = 1
        Me.DT_Vystaveni.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'UltraLabel5
        '
        Appearance7.TextHAlignAsString = "Left"
        Me.UltraLabel5.Appearance = Appearance7
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Location = New System.Drawing.Point(272, 42)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(92, 16)
        Me.UltraLabel5.TabIndex = 320
        Me.UltraLabel5.Tag = "<LS:495#>"
        Me.UltraLabel5.Text = "DUZP"
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.txtPoznamka)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Padding = New System.Windows.Forms.Padding(5)
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(563, 192)
        '
        'txtPoznamka
        '
        Me.txtPoznamka.AutoTranslate = True
        Me.txtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtPoznamka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPoznamka.Location = New System.Drawing.Point(5, 5)
        Me.txtPoznamka.Multiline = True
        Me.txtPoznamka.Name = "txtPoznamka"
        Me.txtPoznamka.Size = New System.Drawing.Size(553, 182)
        Me.txtPoznamka.TabIndex = 277
        Me.txtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.txtPoznamkaTisk)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Padding = New System.Windows.Forms.Padding(5)
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(563, 192)
        '
        'txtPoznamkaTisk
        '
        Me.txtPoznamkaTisk.AutoTranslate = True
        Me.txtPoznamkaTisk.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtPoznamkaTisk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPoznamkaTisk.Location = New System.Drawing.Point(5, 5)
        Me.txtPoznamkaTisk.Multiline = True
        Me.txtPoznamkaTisk.Name = "txtPoznamkaTisk"
        Me.txtPoznamkaTisk.Size = New System.Drawing.Size(553, 182)
        Me.txtPoznamkaTisk.TabIndex = 278
        Me.txtPoznamkaTisk.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl13
        '
        Me.UltraTabPageControl13.Controls.Add(Me.btnCisDokDod3)
        Me.UltraTabPageControl13.Controls.Add(Me.CboDokladDodavatele_2)
        Me.UltraTabPageControl13.Controls.Add(Me.Label20)
        Me.UltraTabPageControl13.Controls.Add(Me.TxtDokladDodavatele_2)
        Me.UltraTabPageControl13.Controls.Add(Me.btnCisDokDod2)
        Me.UltraTabPageControl13.Controls.Add(Me.Label25)
        Me.UltraTabPageControl13.Controls.Add(Me.CboDokladDodavatele_1)
        Me.UltraTabPageControl13.Controls.Add(Me.CboDokladDodavatele_3)
        Me.UltraTabPageControl13.Controls.Add(Me.btnCisDokDod1)
        Me.UltraTabPageControl13.Controls.Add(Me.Label24)
        Me.UltraTabPageControl13.Controls.Add(Me.TxtDokladDodavatele_1)
        Me.UltraTabPageControl13.Controls.Add(Me.TxtDokladDodavatele_3)
        Me.UltraTabPageControl13.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl13.Name = "UltraTabPageControl13"
        Me.UltraTabPageControl13.Size = New System.Drawing.Size(563, 192)
        '
        'btnCisDokDod3
        '
        Appearance28.Image = CType(resources.GetObject("Appearance28.Image"), Object)
        Me.btnCisDokDod3.Appearance = Appearance28
        Me.btnCisDokDod3.AutoTranslate = True
        Me.btnCisDokDod3.ForeColor = System.Drawing.Color.Black
        Me.btnCisDokDod3.Location = New System.Drawing.Point(396, 53)
        Me.btnCisDokDod3.Name = "btnCisDokDod3"
        Me.btnCisDokDod3.Size = New System.Drawing.Size(21, 19)
        Me.btnCisDokDod3.TabIndex = 287
        Me.btnCisDokDod3.TabStop = False
        '
        'CboDokladDodavatele_2
        '
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Me.CboDokladDodavatele_2.Appearance = Appearance16
        Me.CboDokladDodavatele_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDokladDodavatele_2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboDokladDodavatele_2.Location = New System.Drawing.Point(73, 31)
        Me.CboDokladDodavatele_2.Name = "CboDokladDodavatele_2"
        Me.CboDokladDodavatele_2.Size = New System.Drawing.Size(150, 19)
        Me.CboDokladDodavatele_2.TabIndex = 279
        Me.CboDokladDodavatele_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label20
        '
        Appearance17.TextHAlignAsString = "Right"
        Me.Label20.Appearance = Appearance17
        Me.Label20.AutoTranslate = True
        Me.Label20.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(7, 9)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(64, 20)
        Me.Label20.TabIndex = 252
        Me.Label20.Tag = "<LS:535#>"
        Me.Label20.Text = "Doklad 1 :"
        '
        'TxtDokladDodavatele_2
        '
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Me.TxtDokladDodavatele_2.Appearance = Appearance20
        Me.TxtDokladDodavatele_2.AutoTranslate = True
        Me.TxtDokladDodavatele_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtDokladDodavatele_2.Location = New System.Drawing.Point(225, 31)
        Me.TxtDokladDodavatele_2.Name = "TxtDokladDodavatele_2"
        Me.TxtDokladDodavatele_2.Size = New System.Drawing.Size(165, 19)
        Me.TxtDokladDodavatele_2.TabIndex = 281
        Me.TxtDokladDodavatele_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnCisDokDod2
        '
        Appearance32.Image = CType(resources.GetObject("Appearance32.Image"), Object)
        Me.btnCisDokDod2.Appearance = Appearance32
        Me.btnCisDokDod2.AutoTranslate = True
        Me.btnCisDokDod2.ForeColor = System.Drawing.Color.Black
        Me.btnCisDokDod2.Location = New System.Drawing.Point(396, 31)
        Me.btnCisDokDod2.Name = "btnCisDokDod2"
        Me.btnCisDokDod2.Size = New System.Drawing.Size(21, 19)
        Me.btnCisDokDod2.TabIndex = 286
        Me.btnCisDokDod2.TabStop = False
        '
        'Label25
        '
        Appearance21.TextHAlignAsString = "Right"
        Me.Label25.Appearance = Appearance21
        Me.Label25.AutoTranslate = True
        Me.Label25.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(7, 53)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(64, 20)
        Me.Label25.TabIndex = 283
        Me.Label25.Tag = "<LS:537#>"
        Me.Label25.Text = "Doklad 3 :"
        '
        'CboDokladDodavatele_1
        '
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Me.CboDokladDodavatele_1.Appearance = Appearance22
        Me.CboDokladDodavatele_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDokladDodavatele_1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboDokladDodavatele_1.Location = New System.Drawing.Point(73, 9)
        Me.CboDokladDodavatele_1.Name = "CboDokladDodavatele_1"
        Me.CboDokladDodavatele_1.Size = New System.Drawing.Size(150, 19)
        Me.CboDokladDodavatele_1.TabIndex = 251
        Me.CboDokladDodavatele_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboDokladDodavatele_3
        '
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.CboDokladDodavatele_3.Appearance = Appearance23
        Me.CboDokladDodavatele_3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDokladDodavatele_3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboDokladDodavatele_3.Location = New System.Drawing.Point(73, 53)
        Me.CboDokladDodavatele_3.Name = "CboDokladDodavatele_3"
        Me.CboDokladDodavatele_3.Size = New System.Drawing.Size(150, 19)
        Me.CboDokladDodavatele_3.TabIndex = 282
        Me.CboDokladDodavatele_3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnCisDokDod1
        '
        Appearance36.Image = CType(resources.GetObject("Appearance36.Image"), Object)
        Me.btnCisDokDod1.Appearance = Appearance36
        Me.btnCisDokDod1.AutoTranslate = True
        Me.btnCisDokDod1.ForeColor = System.Drawing.Color.Black
        Me.btnCisDokDod1.Location = New System.Drawing.Point(396, 9)
        Me.btnCisDokDod1.Name = "btnCisDokDod1"
        Me.btnCisDokDod1.Size = New System.Drawing.Size(21, 19)
        Me.btnCisDokDod1.TabIndex = 285
        Me.btnCisDokDod1.TabStop = False
        '
        'Label24
        '
        Appearance30.TextHAlignAsString = "Right"
        Me.Label24.Appearance = Appearance30
        Me.Label24.AutoTranslate = True
        Me.Label24.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(7, 31)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(64, 20)
        Me.Label24.TabIndex = 280
        Me.Label24.Tag = "<LS:536#>"
        Me.Label24.Text = "Doklad 2 :"
        '
        'TxtDokladDodavatele_1
        '
        Appearance31.BorderColor = System.Drawing.Color.Silver
        Me.TxtDokladDodavatele_1.Appearance = Appearance31
        Me.TxtDokladDodavatele_1.AutoTranslate = True
        Me.TxtDokladDodavatele_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtDokladDodavatele_1.Location = New System.Drawing.Point(225, 9)
        Me.TxtDokladDodavatele_1.Name = "TxtDokladDodavatele_1"
        Me.TxtDokladDodavatele_1.Size = New System.Drawing.Size(165, 19)
        Me.TxtDokladDodavatele_1.TabIndex = 278
        Me.TxtDokladDodavatele_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtDokladDodavatele_3
        '
        Appearance37.BorderColor = System.Drawing.Color.Silver
        Me.TxtDokladDodavatele_3.Appearance = Appearance37
        Me.TxtDokladDodavatele_3.AutoTranslate = True
        Me.TxtDokladDodavatele_3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtDokladDodavatele_3.Location = New System.Drawing.Point(225, 53)
        Me.TxtDokladDodavatele_3.Name = "TxtDokladDodavatele_3"
        Me.TxtDokladDodavatele_3.Size = New System.Drawing.Size(165, 19)
        Me.TxtDokladDodavatele_3.TabIndex = 284
        Me.TxtDokladDodavatele_3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl26
        '
        Me.UltraTabPageControl26.Controls.Add(Me.CtlOdberatel1)
        Me.UltraTabPageControl26.Controls.Add(Me._UltraTabPageControl2_Toolbars_Dock_Area_Left)
        Me.UltraTabPageControl26.Controls.Add(Me._UltraTabPageControl2_Toolbars_Dock_Area_Right)
        Me.UltraTabPageControl26.Controls.Add(Me._UltraTabPageControl2_Toolbars_Dock_Area_Top)
        Me.UltraTabPageControl26.Controls.Add(Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom)
        Me.UltraTabPageControl26.Location = New System.Drawing.Point(1, 36)
        Me.UltraTabPageControl26.Name = "UltraTabPageControl26"
        Me.UltraTabPageControl26.Size = New System.Drawing.Size(489, 217)
        '
        'CtlOdberatel1
        '
        Me.CtlOdberatel1.BackColor = System.Drawing.SystemColors.Control
        Me.CtlOdberatel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlOdberatel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CtlOdberatel1.IsReadOnly = False
        Me.CtlOdberatel1.Location = New System.Drawing.Point(0, 0)
        Me.CtlOdberatel1.Name = "CtlOdberatel1"
        Me.CtlOdberatel1.Size = New System.Drawing.Size(489, 217)
        Me.CtlOdberatel1.TabIndex = 0
        Me.CtlOdberatel1.Table = IxleZa.Vydej.ctlOdberatel.TableEnum.DOKLADY
        '
        '_UltraTabPageControl2_Toolbars_Dock_Area_Left
        '
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.Name = "_UltraTabPageControl2_Toolbars_Dock_Area_Left"
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 217)
        '
        '_UltraTabPageControl2_Toolbars_Dock_Area_Right
        '
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(489, 0)
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.Name = "_UltraTabPageControl2_Toolbars_Dock_Area_Right"
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 217)
        '
        '_UltraTabPageControl2_Toolbars_Dock_Area_Top
        '
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.WhiteSmoke
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top.Name = "_UltraTabPageControl2_Toolbars_Dock_Area_Top"
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(489, 0)
        '
        '_UltraTabPageControl2_Toolbars_Dock_Area_Bottom
        '
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 217)
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.Name = "_UltraTabPageControl2_Toolbars_Dock_Area_Bottom"
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(489, 0)
        '
        'UltraTabPageControl27
        '
        Me.UltraTabPageControl27.Controls.Add(Me.CtlPrijemce1)
        Me.UltraTabPageControl27.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl27.Name = "UltraTabPageControl27"
        Me.UltraTabPageControl27.Size = New System.Drawing.Size(489, 192)
        '
        'CtlPrijemce1
        '
        Me.CtlPrijemce1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPrijemce1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CtlPrijemce1.IsReadOnly = False
        Me.CtlPrijemce1.Location = New System.Drawing.Point(0, 0)
        Me.CtlPrijemce1.Name = "CtlPrijemce1"
        Me.CtlPrijemce1.Size = New System.Drawing.Size(489, 192)
        Me.CtlPrijemce1.TabIndex = 199
        Me.CtlPrijemce1.Table = IxleZa.Vydej.ctlPrijemce.TableEnum.DOKLADY
        '
        'pnRozpis
        '
        Me.pnRozpis.Controls.Add(Me.Rozpis_DPH1)
        Me.pnRozpis.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnRozpis.Location = New System.Drawing.Point(0, 471)
        Me.pnRozpis.Name = "pnRozpis"
        Me.pnRozpis.Size = New System.Drawing.Size(1081, 111)
        Me.pnRozpis.TabIndex = 310
        '
        'Rozpis_DPH1
        '
        Me.Rozpis_DPH1.BackColor = System.Drawing.Color.White
        Me.Rozpis_DPH1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Rozpis_DPH1.Location = New System.Drawing.Point(0, 0)
        Me.Rozpis_DPH1.Name = "Rozpis_DPH1"
        Me.Rozpis_DPH1.Size = New System.Drawing.Size(1081, 111)
        Me.Rozpis_DPH1.TabIndex = 310
        Me.Rozpis_DPH1.ViewTypCeny = True
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(954, 135)
        '
        'Doklady_Poznamky1
        '
        Me.Doklady_Poznamky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Doklady_Poznamky1.Location = New System.Drawing.Point(0, 0)
        Me.Doklady_Poznamky1.Name = "Doklady_Poznamky1"
        Me.Doklady_Poznamky1.Size = New System.Drawing.Size(434, 182)
        Me.Doklady_Poznamky1.TabIndex = 0
        Me.Doklady_Poznamky1.Typ = Core.IO.Files.Enums.AttachDocType._Neurceno
        '
        'BtnDenikDokladu
        '
        Me.BtnDenikDokladu.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance46.Image = My.Resources.Resources.Book_Dictionary
        Me.BtnDenikDokladu.Appearance = Appearance46
        Me.BtnDenikDokladu.AutoTranslate = True
        Me.BtnDenikDokladu.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.BtnDenikDokladu.Location = New System.Drawing.Point(684, 10)
        Me.BtnDenikDokladu.Name = "BtnDenikDokladu"
        Me.BtnDenikDokladu.ShowOutline = False
        Me.BtnDenikDokladu.Size = New System.Drawing.Size(72, 25)
        Me.BtnDenikDokladu.TabIndex = 352
        Me.BtnDenikDokladu.Tag = "<LS:505#>"
        Me.BtnDenikDokladu.Text = "Účtování"
        '
        'BtnUhrady
        '
        Me.BtnUhrady.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = My.Resources.Resources.Certificate_Information
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.BtnUhrady.Appearance = Appearance1
        Me.BtnUhrady.AutoTranslate = True
        Me.BtnUhrady.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.BtnUhrady.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnUhrady.Location = New System.Drawing.Point(762, 10)
        Me.BtnUhrady.Name = "BtnUhrady"
        Me.BtnUhrady.ShowOutline = False
        Me.BtnUhrady.Size = New System.Drawing.Size(74, 25)
        Me.BtnUhrady.TabIndex = 315
        Me.BtnUhrady.Tag = "<LS:506#>"
        Me.BtnUhrady.Text = "Úhrady"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(998, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 34
        Me.BtnStorno.Tag = "<LS:509#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.AutoTranslate = True
        Me.Button1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.Button1.Location = New System.Drawing.Point(842, 10)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(72, 25)
        Me.Button1.TabIndex = 355
        Me.Button1.Tag = "<LS:507#>"
        Me.Button1.Text = "Tisk"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance14.Image = My.Resources.Resources.Save_16
        Appearance14.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.BtnOK.Appearance = Appearance14
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.BtnOK.Location = New System.Drawing.Point(920, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 33
        Me.BtnOK.Tag = ""
        Me.BtnOK.Text = "Uložit"
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Warning
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 35)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(1081, 22)
        Me.InfoLabel1.TabIndex = 314
        Me.InfoLabel1.UnlockButton = False
        Me.InfoLabel1.Visible = False
        '
        'Doklad_Dobropis_Fill_Panel
        '
        Me.Doklad_Dobropis_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.Doklad_Dobropis_Fill_Panel.Controls.Add(Me.ItemsList_Panel)
        Me.Doklad_Dobropis_Fill_Panel.Controls.Add(Me.Panel3)
        Me.Doklad_Dobropis_Fill_Panel.Controls.Add(Me.pnRozpis)
        Me.Doklad_Dobropis_Fill_Panel.Controls.Add(Me.Panel2)
        Me.Doklad_Dobropis_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Doklad_Dobropis_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Doklad_Dobropis_Fill_Panel.Location = New System.Drawing.Point(0, 57)
        Me.Doklad_Dobropis_Fill_Panel.Name = "Doklad_Dobropis_Fill_Panel"
        Me.Doklad_Dobropis_Fill_Panel.Size = New System.Drawing.Size(1081, 582)
        Me.Doklad_Dobropis_Fill_Panel.TabIndex = 0
        '
        'ItemsList_Panel
        '
        Me.ItemsList_Panel.BackColor = System.Drawing.Color.DimGray
        Me.ItemsList_Panel.Controls.Add(Me.btnsCRM)
        Me.ItemsList_Panel.Controls.Add(Me.btnsPrilohy)
        Me.ItemsList_Panel.Controls.Add(Me.tbItems)
        Me.ItemsList_Panel.Controls.Add(Me.Panel4)
        Me.ItemsList_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemsList_Panel.Location = New System.Drawing.Point(0, 264)
        Me.ItemsList_Panel.Name = "ItemsList_Panel"
        Me.ItemsList_Panel.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.ItemsList_Panel.Size = New System.Drawing.Size(1081, 206)
        Me.ItemsList_Panel.TabIndex = 441
        '
        'btnsCRM
        '
        Me.btnsCRM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance33.BackColor = System.Drawing.Color.DarkGray
        Appearance33.BackColor2 = System.Drawing.Color.DimGray
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance33.BorderColor = System.Drawing.Color.DimGray
        Appearance33.ForeColor = System.Drawing.Color.White
        Appearance33.Image = My.Resources.Resources.users
        Me.btnsCRM.Appearance = Appearance33
        Me.btnsCRM.AutoTranslate = True
        Me.btnsCRM.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Appearance34.BackColor = System.Drawing.Color.LightGray
        Appearance34.BackColor2 = System.Drawing.Color.DarkGray
        Me.btnsCRM.HotTrackAppearance = Appearance34
        Me.btnsCRM.Location = New System.Drawing.Point(1004, 4)
        Me.btnsCRM.Name = "btnsCRM"
        Me.btnsCRM.Padding = New System.Drawing.Size(2, 0)
        Appearance35.BackColor = System.Drawing.Color.Gray
        Appearance35.BackColor2 = System.Drawing.Color.DimGray
        Me.btnsCRM.PressedAppearance = Appearance35
        Me.btnsCRM.ShowFocusRect = False
        Me.btnsCRM.ShowOutline = False
        Me.btnsCRM.Size = New System.Drawing.Size(73, 22)
        Me.btnsCRM.TabIndex = 443
        Me.btnsCRM.Tag = ""
        Me.btnsCRM.Text = "CRM"
        Me.btnsCRM.UseAppStyling = False
        Me.btnsCRM.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnsCRM.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnsPrilohy
        '
        Me.btnsPrilohy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance29.BackColor = System.Drawing.Color.DarkGray
        Appearance29.BackColor2 = System.Drawing.Color.DimGray
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.BorderColor = System.Drawing.Color.DimGray
        Appearance29.ForeColor = System.Drawing.Color.White
        Appearance29.Image = My.Resources.Resources.clip
        Me.btnsPrilohy.Appearance = Appearance29
        Me.btnsPrilohy.AutoTranslate = True
        Me.btnsPrilohy.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Appearance27.BackColor = System.Drawing.Color.LightGray
        Appearance27.BackColor2 = System.Drawing.Color.DarkGray
        Me.btnsPrilohy.HotTrackAppearance = Appearance27
        Me.btnsPrilohy.Location = New System.Drawing.Point(922, 4)
        Me.btnsPrilohy.Name = "btnsPrilohy"
        Me.btnsPrilohy.Padding = New System.Drawing.Size(2, 0)
        Appearance41.BackColor = System.Drawing.Color.Gray
        Appearance41.BackColor2 = System.Drawing.Color.DimGray
        Me.btnsPrilohy.PressedAppearance = Appearance41
        Me.btnsPrilohy.ShowFocusRect = False
        Me.btnsPrilohy.ShowOutline = False
        Me.btnsPrilohy.Size = New System.Drawing.Size(77, 22)
        Me.btnsPrilohy.TabIndex = 442
        Me.btnsPrilohy.Tag = ""
        Me.btnsPrilohy.Text = "Přílohy"
        Me.btnsPrilohy.UseAppStyling = False
        Me.btnsPrilohy.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnsPrilohy.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tbItems
        '
        Me.tbItems.AccessibleName = ""
        Appearance2.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance2.BackColor2 = System.Drawing.Color.White
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop20
        Appearance2.BorderColor = System.Drawing.Color.Transparent
        Appearance2.BorderColor2 = System.Drawing.Color.Transparent
        Appearance2.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.FontData.Name = "Tahoma"
        Appearance2.ForeColor = System.Drawing.Color.Black
        Me.tbItems.ActiveTabAppearance = Appearance2
        Appearance47.BackColor = System.Drawing.Color.Transparent
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance47.BorderColor = System.Drawing.Color.Transparent
        Appearance47.FontData.Name = "Tahoma"
        Appearance47.FontData.SizeInPoints = 9.0!
        Appearance47.ForeColor = System.Drawing.Color.White
        Me.tbItems.Appearance = Appearance47
        Me.tbItems.AutoTranslate = True
        Appearance62.BackColor = System.Drawing.SystemColors.Control
        Appearance62.BackColor2 = System.Drawing.SystemColors.Control
        Appearance62.BorderColor = System.Drawing.Color.White
        Me.tbItems.ClientAreaAppearance = Appearance62
        Me.tbItems.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbItems.Controls.Add(Me.UltraTabSharedControlsPage5)
        Me.tbItems.Controls.Add(Me.UltraTabPageControl11)
        Me.tbItems.Controls.Add(Me.UltraTabPageControl21)
        Me.tbItems.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance63.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance63.FontData.UnderlineAsString = "True"
        Appearance63.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tbItems.HotTrackAppearance = Appearance63
        Me.tbItems.InterRowSpacing = New Infragistics.Win.DefaultableInteger(5)
        Me.tbItems.InterTabSpacing = New Infragistics.Win.DefaultableInteger(4)
        Me.tbItems.Location = New System.Drawing.Point(0, 5)
        Me.tbItems.MaxVisibleTabRows = 1
        Me.tbItems.Name = "tbItems"
        Me.tbItems.SharedControlsPage = Me.UltraTabSharedControlsPage4
        Me.tbItems.Size = New System.Drawing.Size(1081, 201)
        Me.tbItems.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbItems.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(4)
        Me.tbItems.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.SelectedTabOverlapsPaneBorder
        Appearance13.BackColor = System.Drawing.Color.Gray
        Appearance13.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance13.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.tbItems.TabHeaderAreaAppearance = Appearance13
        Me.tbItems.TabIndex = 439
        Me.tbItems.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        Me.tbItems.TabPadding = New System.Drawing.Size(2, 4)
        Appearance64.Image = My.Resources.Resources.doc_lines
        Tab1.Appearance = Appearance64
        Tab1.Key = "PL"
        Tab1.TabPage = Me.UltraTabPageControl11
        Tab1.Text = "Položky dokladu"
        Appearance66.Image = My.Resources.Resources.spechbubble_sq_line
        Tab2.Appearance = Appearance66
        Tab2.Key = "PO"
        Tab2.TabPage = Me.UltraTabPageControl21
        Tab2.Text = "Komentáře (poznámky)"
        Me.tbItems.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {Tab1, Tab2})
        Me.tbItems.UseAppStyling = False
        Me.tbItems.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.tbItems.UseMnemonics = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbItems.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(1079, 174)
        '
        'UltraTabSharedControlsPage5
        '
        Me.UltraTabSharedControlsPage5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage5.Name = "UltraTabSharedControlsPage5"
        Me.UltraTabSharedControlsPage5.Size = New System.Drawing.Size(701, 285)
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Gray
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 1)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1081, 4)
        Me.Panel4.TabIndex = 440
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.DarkGray
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 470)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1081, 1)
        Me.Panel3.TabIndex = 418
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.tbDefault)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Controls.Add(Me.tbVydejky)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(1081, 264)
        Me.Panel2.TabIndex = 417
        '
        'tbDefault
        '
        Me.tbDefault.AccessibleName = ""
        Appearance44.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance44.BackColor2 = System.Drawing.Color.White
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalWithGlassTop50
        Appearance44.BorderColor = System.Drawing.Color.DarkGray
        Appearance44.FontData.BoldAsString = "True"
        Appearance44.FontData.Name = "Tahoma"
        Me.tbDefault.ActiveTabAppearance = Appearance44
        Appearance45.BackColor = System.Drawing.SystemColors.Control
        Appearance45.BorderColor = System.Drawing.Color.Silver
        Me.tbDefault.Appearance = Appearance45
        Me.tbDefault.AutoTranslate = True
        Appearance53.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance53.BorderColor = System.Drawing.Color.DarkGray
        Me.tbDefault.ClientAreaAppearance = Appearance53
        Me.tbDefault.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbDefault.Controls.Add(Me.UltraTabSharedControlsPage6)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl6)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl8)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl13)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl7)
        Me.tbDefault.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbDefault.ImageSize = New System.Drawing.Size(24, 24)
        Me.tbDefault.Location = New System.Drawing.Point(511, 5)
        Me.tbDefault.Name = "tbDefault"
        Me.tbDefault.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tbDefault.Size = New System.Drawing.Size(565, 254)
        Me.tbDefault.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDefault.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDefault.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.SelectedTabOverlapsPaneBorder
        Appearance43.BackColor = System.Drawing.SystemColors.Control
        Me.tbDefault.TabHeaderAreaAppearance = Appearance43
        Me.tbDefault.TabIndex = 440
        Me.tbDefault.TabPadding = New System.Drawing.Size(2, 5)
        UltraTab1.TabPage = Me.UltraTabPageControl6
        UltraTab1.Text = "Obecné"
        UltraTab4.Key = "POZ"
        UltraTab4.TabPage = Me.UltraTabPageControl8
        UltraTab4.Text = "Poznámka"
        UltraTab3.TabPage = Me.UltraTabPageControl7
        UltraTab3.Text = "Poznámka pro tisk"
        UltraTab2.TabPage = Me.UltraTabPageControl13
        UltraTab2.Text = "Ostatní doklady"
        Me.tbDefault.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab4, UltraTab3, UltraTab2})
        Me.tbDefault.UseAppStyling = False
        Me.tbDefault.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbDefault.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(563, 217)
        '
        'UltraTabSharedControlsPage6
        '
        Me.UltraTabSharedControlsPage6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage6.Name = "UltraTabSharedControlsPage6"
        Me.UltraTabSharedControlsPage6.Size = New System.Drawing.Size(701, 285)
        '
        'Panel5
        '
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(496, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(15, 254)
        Me.Panel5.TabIndex = 439
        '
        'tbVydejky
        '
        Me.tbVydejky.AccessibleName = ""
        Appearance38.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance38.BackColor2 = System.Drawing.Color.White
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalWithGlassTop50
        Appearance38.BorderColor = System.Drawing.Color.DarkGray
        Appearance38.FontData.BoldAsString = "True"
        Appearance38.FontData.Name = "Tahoma"
        Me.tbVydejky.ActiveTabAppearance = Appearance38
        Appearance39.BackColor = System.Drawing.SystemColors.Control
        Appearance39.BorderColor = System.Drawing.Color.Silver
        Me.tbVydejky.Appearance = Appearance39
        Me.tbVydejky.AutoTranslate = True
        Appearance40.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance40.BorderColor = System.Drawing.Color.DarkGray
        Me.tbVydejky.ClientAreaAppearance = Appearance40
        Me.tbVydejky.Controls.Add(Me.UltraTabSharedControlsPage7)
        Me.tbVydejky.Controls.Add(Me.UltraTabSharedControlsPage8)
        Me.tbVydejky.Controls.Add(Me.UltraTabPageControl26)
        Me.tbVydejky.Controls.Add(Me.UltraTabPageControl27)
        Me.tbVydejky.Dock = System.Windows.Forms.DockStyle.Left
        Me.tbVydejky.ImageSize = New System.Drawing.Size(24, 24)
        Me.tbVydejky.Location = New System.Drawing.Point(5, 5)
        Me.tbVydejky.Name = "tbVydejky"
        Me.tbVydejky.SharedControlsPage = Me.UltraTabSharedControlsPage7
        Me.tbVydejky.Size = New System.Drawing.Size(491, 254)
        Me.tbVydejky.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbVydejky.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbVydejky.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.SelectedTabOverlapsPaneBorder
        Appearance42.BackColor = System.Drawing.SystemColors.Control
        Me.tbVydejky.TabHeaderAreaAppearance = Appearance42
        Me.tbVydejky.TabIndex = 438
        Me.tbVydejky.TabPadding = New System.Drawing.Size(2, 5)
        UltraTab6.TabPage = Me.UltraTabPageControl26
        UltraTab6.Text = "Odběratel"
        UltraTab5.TabPage = Me.UltraTabPageControl27
        UltraTab5.Text = "Příjemce"
        Me.tbVydejky.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab6, UltraTab5})
        Me.tbVydejky.UseAppStyling = False
        Me.tbVydejky.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbVydejky.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage7
        '
        Me.UltraTabSharedControlsPage7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage7.Name = "UltraTabSharedControlsPage7"
        Me.UltraTabSharedControlsPage7.Size = New System.Drawing.Size(489, 217)
        '
        'UltraTabSharedControlsPage8
        '
        Me.UltraTabSharedControlsPage8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage8.Name = "UltraTabSharedControlsPage8"
        Me.UltraTabSharedControlsPage8.Size = New System.Drawing.Size(701, 285)
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(482, 198)
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(449, 193)
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.btnZmeny)
        Me.Panel6.Controls.Add(Me.btnIntrastat)
        Me.Panel6.Controls.Add(Me.btnProvereni)
        Me.Panel6.Controls.Add(Me.BtnDenikDokladu)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnUhrady)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.Button1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 639)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1081, 44)
        Me.Panel6.TabIndex = 429
        '
        'btnZmeny
        '
        Appearance67.BackColor = System.Drawing.Color.LightGray
        Appearance67.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance67.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance67.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassLeft50
        Appearance67.BorderColor = System.Drawing.Color.DarkGray
        Appearance67.FontData.BoldAsString = "False"
        Appearance67.Image = My.Resources.Resources.Pen_16
        Appearance67.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance67.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance67.TextHAlignAsString = "Center"
        Appearance67.TextVAlignAsString = "Middle"
        Me.btnZmeny.Appearance = Appearance67
        Me.btnZmeny.AutoTranslate = False
        Me.btnZmeny.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnZmeny.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        Me.btnZmeny.Checked = False
        Appearance24.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance24.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance24.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance24.ForeColor = System.Drawing.Color.White
        Me.btnZmeny.HotTrackAppearance = Appearance24
        Me.btnZmeny.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnZmeny.Location = New System.Drawing.Point(108, 9)
        Me.btnZmeny.Name = "btnZmeny"
        Me.btnZmeny.Size = New System.Drawing.Size(28, 25)
        Me.btnZmeny.TabIndex = 381
        Me.btnZmeny.Text = " "
        Me.btnZmeny.UseAppStyling = False
        Me.btnZmeny.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnZmeny.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnIntrastat
        '
        Me.btnIntrastat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance55.Image = My.Resources.Resources.euro_currency_sign__1_
        Appearance55.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.btnIntrastat.Appearance = Appearance55
        Me.btnIntrastat.AutoTranslate = True
        Me.btnIntrastat.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.btnIntrastat.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnIntrastat.Location = New System.Drawing.Point(606, 10)
        Me.btnIntrastat.Name = "btnIntrastat"
        Me.btnIntrastat.ShowOutline = False
        Me.btnIntrastat.Size = New System.Drawing.Size(72, 25)
        Me.btnIntrastat.TabIndex = 356
        Me.btnIntrastat.Tag = ""
        Me.btnIntrastat.Text = "Intrastat"
        '
        'btnProvereni
        '
        Appearance65.Image = My.Resources.Resources.Document_Security_Check
        Me.btnProvereni.Appearance = Appearance65
        Me.btnProvereni.AutoTranslate = True
        Me.btnProvereni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.btnProvereni.Location = New System.Drawing.Point(12, 9)
        Me.btnProvereni.Name = "btnProvereni"
        Me.btnProvereni.ShowOutline = False
        Me.btnProvereni.Size = New System.Drawing.Size(89, 25)
        Me.btnProvereni.TabIndex = 353
        Me.btnProvereni.Tag = "<LS:504#>"
        Me.btnProvereni.Text = "Prověření"
        Me.btnProvereni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel7
        '
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.Location = New System.Drawing.Point(142, 10)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(100, 23)
        Me.UltraLabel7.TabIndex = 354
        '
        'UltraTabPageControl19
        '
        Me.UltraTabPageControl19.Controls.Add(Me.TextBox2)
        Me.UltraTabPageControl19.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl19.Name = "UltraTabPageControl19"
        Me.UltraTabPageControl19.Size = New System.Drawing.Size(449, 177)
        '
        'TextBox2
        '
        Me.TextBox2.AcceptsReturn = True
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox2.Location = New System.Drawing.Point(0, 0)
        Me.TextBox2.MaxLength = 500
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox2.Size = New System.Drawing.Size(449, 177)
        Me.TextBox2.TabIndex = 198
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(492, 177)
        '
        'UltraTabPageControl12
        '
        Me.UltraTabPageControl12.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl12.Name = "UltraTabPageControl12"
        Me.UltraTabPageControl12.Size = New System.Drawing.Size(482, 182)
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Zalohy1)
        Me.UltraTabPageControl1.Controls.Add(Me.TextBox4)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(954, 223)
        '
        'Zalohy1
        '
        Me.Zalohy1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Zalohy1.Location = New System.Drawing.Point(0, 0)
        Me.Zalohy1.Name = "Zalohy1"
        Me.Zalohy1.Size = New System.Drawing.Size(954, 223)
        Me.Zalohy1.TabIndex = 0
        '
        'TextBox4
        '
        Me.TextBox4.AcceptsReturn = True
        Me.TextBox4.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox4.Location = New System.Drawing.Point(0, 0)
        Me.TextBox4.MaxLength = 500
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox4.Size = New System.Drawing.Size(954, 223)
        Me.TextBox4.TabIndex = 198
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(954, 135)
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(954, 135)
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2015, 10, 5, 0, 0, 0, 0)
        Me.IFormMainBar1.DateTo = New Date(2015, 10, 5, 0, 0, 0, 0)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.Equals
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.FilterDateFrom = True
        Me.IFormMainBar1.FilterDateTo = True
        Me.IFormMainBar1.Image = Nothing
        Me.IFormMainBar1.ImageSize = New System.Drawing.Size(32, 32)
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.MainToolbar = Nothing
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.IFormMainBar1.SearchText = ""
        Me.IFormMainBar1.Size = New System.Drawing.Size(1081, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.CurrentMonth
        Me.IFormMainBar1.TabIndex = 432
        Me.IFormMainBar1.Text = "DOBROPIS"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'CboDoprava
        '
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Me.CboDoprava.Appearance = Appearance15
        Me.CboDoprava.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDoprava.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboDoprava.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDoprava.Location = New System.Drawing.Point(174, 169)
        Me.CboDoprava.Name = "CboDoprava"
        Me.CboDoprava.Size = New System.Drawing.Size(292, 19)
        Me.CboDoprava.TabIndex = 332
        Me.CboDoprava.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label23
        '
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.Label23.Appearance = Appearance11
        Me.Label23.AutoTranslate = True
        Me.Label23.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(60, 169)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(112, 20)
        Me.Label23.TabIndex = 333
        Me.Label23.Tag = "<LS:521#>"
        Me.Label23.Text = "Způsob dopravy :"
        '
        'Doklad_Dobropis
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(1081, 683)
        Me.Controls.Add(Me.Doklad_Dobropis_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.InfoLabel1)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(950, 700)
        Me.Name = "Doklad_Dobropis"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dobropis"
        Me.UltraTabPageControl11.ResumeLayout(False)
        Me.UltraTabPageControl21.ResumeLayout(False)
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl6.PerformLayout()
        CType(Me.chkUseBonusSystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboZpusobOdeslani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_PrijetiDobropisu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboFormaUhrady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_OdeslaniDobropisu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_ZdanPlneni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Rok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Splatnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Vystaveni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl8.PerformLayout()
        CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl7.PerformLayout()
        CType(Me.txtPoznamkaTisk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl13.ResumeLayout(False)
        Me.UltraTabPageControl13.PerformLayout()
        CType(Me.CboDokladDodavatele_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDokladDodavatele_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDokladDodavatele_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDokladDodavatele_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDokladDodavatele_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDokladDodavatele_3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl26.ResumeLayout(False)
        Me.UltraTabPageControl27.ResumeLayout(False)
        Me.pnRozpis.ResumeLayout(False)
        Me.Doklad_Dobropis_Fill_Panel.ResumeLayout(False)
        Me.ItemsList_Panel.ResumeLayout(False)
        CType(Me.tbItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbItems.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.tbDefault, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDefault.ResumeLayout(False)
        CType(Me.tbVydejky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbVydejky.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.UltraTabPageControl19.ResumeLayout(False)
        Me.UltraTabPageControl19.PerformLayout()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.CboDoprava, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
