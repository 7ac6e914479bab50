Partial Class Doklad_FakturaZalohova
    Inherits Ixleza.Controls.IForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DTV_DatSplat As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Doklad_FakturaZalohova))
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Polozky = New IxleZa.Vydej.ctlPolozkyDokladu
        Me.UltraToolbarsDockArea5 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsDockArea6 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsDockArea7 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsDockArea8 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Zaloha_DPHDoklady1 = New IxleZa.Vydej.Zaloha_DPHDoklady
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Doklady_Poznamky1 = New Core.Notes
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.DT_Vystaveni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.UltraToolbarsDockArea1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.LblCislo = New Ixleza.Controls.ILabel
        Me.UltraToolbarsDockArea2 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.DT_Splatnost = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.UltraToolbarsDockArea3 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.lblVystavil = New Ixleza.Controls.ILabel
        Me.UltraToolbarsDockArea4 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.lblStredisko = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.UltraLabel9 = New Ixleza.Controls.ILabel
        Me.UltraLabel13 = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.UltraLabel12 = New Ixleza.Controls.ILabel
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.CboFormaUhrady = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.CboMesic = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.nm_Rok = New Ixleza.Controls.INumericEditor
        Me.UltraLabel11 = New Ixleza.Controls.ILabel
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.UltraTabPageControl26 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.CtlOdberatel1 = New IxleZa.Vydej.ctlOdberatel
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraTabPageControl27 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.CtlPrijemce1 = New IxleZa.Vydej.ctlPrijemce
        Me.BtnDenikDokladu = New Ixleza.Controls.IStandardButton
        Me.BtnUhrady = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.Button1 = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.InfoLabel1 = New Core.InfoLabel
        Me.Doklad_FakturaZalohova_Fill_Panel = New System.Windows.Forms.Panel
        Me.ItemsList_Panel = New System.Windows.Forms.Panel
        Me.btnsCRM = New Ixleza.Controls.IStandardButton
        Me.btnsPrilohy = New Ixleza.Controls.IStandardButton
        Me.tbItems = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.tbDefault = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabSharedControlsPage6 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.tbVydejky = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabSharedControlsPage8 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Rozpis_DPH1 = New IxleZa.Vydej.Rozpis_DPH
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.btnZmeny = New Ixleza.Controls.NButton(Me.components)
        Me.btnProvereni = New Ixleza.Controls.IStandardButton
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl21 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnCisDokDod3 = New Ixleza.Controls.IStandardButton
        Me.Label20 = New Ixleza.Controls.ILabel
        Me.btnCisDokDod2 = New Ixleza.Controls.IStandardButton
        Me.CboDokladDodavatele_1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.btnCisDokDod1 = New Ixleza.Controls.IStandardButton
        Me.TxtDokladDodavatele_1 = New Ixleza.Controls.ITextEditor
        Me.TxtDokladDodavatele_3 = New Ixleza.Controls.ITextEditor
        Me.Label24 = New Ixleza.Controls.ILabel
        Me.CboDokladDodavatele_3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CboDokladDodavatele_2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label25 = New Ixleza.Controls.ILabel
        Me.TxtDokladDodavatele_2 = New Ixleza.Controls.ITextEditor
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Zalohy1 = New IxleZa.Vydej.Zalohy
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.nText2 = New Ixleza.Controls.ITextEditor
        Me.Label26 = New Ixleza.Controls.ILabel
        Me.nText1 = New Ixleza.Controls.ITextEditor
        Me.Label27 = New Ixleza.Controls.ILabel
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.DT_Vystaveni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Splatnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboFormaUhrady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Rok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl26.SuspendLayout()
        Me.UltraTabPageControl27.SuspendLayout()
        Me.Doklad_FakturaZalohova_Fill_Panel.SuspendLayout()
        Me.ItemsList_Panel.SuspendLayout()
        CType(Me.tbItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbItems.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.tbDefault, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDefault.SuspendLayout()
        CType(Me.tbVydejky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbVydejky.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.UltraTabPageControl21.SuspendLayout()
        CType(Me.CboDokladDodavatele_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDokladDodavatele_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDokladDodavatele_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDokladDodavatele_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDokladDodavatele_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDokladDodavatele_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.UltraTabPageControl10.SuspendLayout()
        CType(Me.nText2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nText1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Polozky)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraToolbarsDockArea5)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraToolbarsDockArea6)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraToolbarsDockArea7)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraToolbarsDockArea8)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(1, 26)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(1020, 123)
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
        Me.Polozky.Kurz = 1
        Me.Polozky.Location = New System.Drawing.Point(0, 0)
        Me.Polozky.Name = "Polozky"
        Me.Polozky.Size = New System.Drawing.Size(1020, 123)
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
        Me.UltraToolbarsDockArea5.Size = New System.Drawing.Size(0, 123)
        '
        'UltraToolbarsDockArea6
        '
        Me.UltraToolbarsDockArea6.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea6.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea6.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me.UltraToolbarsDockArea6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea6.Location = New System.Drawing.Point(1020, 0)
        Me.UltraToolbarsDockArea6.Name = "UltraToolbarsDockArea6"
        Me.UltraToolbarsDockArea6.Size = New System.Drawing.Size(0, 123)
        '
        'UltraToolbarsDockArea7
        '
        Me.UltraToolbarsDockArea7.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraToolbarsDockArea7.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me.UltraToolbarsDockArea7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea7.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea7.Name = "UltraToolbarsDockArea7"
        Me.UltraToolbarsDockArea7.Size = New System.Drawing.Size(1020, 0)
        '
        'UltraToolbarsDockArea8
        '
        Me.UltraToolbarsDockArea8.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea8.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea8.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me.UltraToolbarsDockArea8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea8.Location = New System.Drawing.Point(0, 123)
        Me.UltraToolbarsDockArea8.Name = "UltraToolbarsDockArea8"
        Me.UltraToolbarsDockArea8.Size = New System.Drawing.Size(1020, 0)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Zaloha_DPHDoklady1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(1020, 158)
        '
        'Zaloha_DPHDoklady1
        '
        Me.Zaloha_DPHDoklady1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Zaloha_DPHDoklady1.Location = New System.Drawing.Point(0, 0)
        Me.Zaloha_DPHDoklady1.Name = "Zaloha_DPHDoklady1"
        Me.Zaloha_DPHDoklady1.Size = New System.Drawing.Size(1020, 158)
        Me.Zaloha_DPHDoklady1.TabIndex = 0
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.Doklady_Poznamky1)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(1020, 158)
        '
        'Doklady_Poznamky1
        '
        Me.Doklady_Poznamky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Doklady_Poznamky1.Location = New System.Drawing.Point(0, 0)
        Me.Doklady_Poznamky1.Name = "Doklady_Poznamky1"
        Me.Doklady_Poznamky1.Size = New System.Drawing.Size(1020, 158)
        Me.Doklady_Poznamky1.TabIndex = 0
        Me.Doklady_Poznamky1.Typ = CType(-1, Core.IO.Files.Enums.AttachDocType)
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.DT_Vystaveni)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraToolbarsDockArea1)
        Me.UltraTabPageControl1.Controls.Add(Me.LblCislo)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraToolbarsDockArea2)
        Me.UltraTabPageControl1.Controls.Add(Me.DT_Splatnost)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraToolbarsDockArea3)
        Me.UltraTabPageControl1.Controls.Add(Me.lblVystavil)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraToolbarsDockArea4)
        Me.UltraTabPageControl1.Controls.Add(Me.lblStredisko)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel9)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel13)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel12)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl1.Controls.Add(Me.CboFormaUhrady)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl1.Controls.Add(Me.CboMesic)
        Me.UltraTabPageControl1.Controls.Add(Me.nm_Rok)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel11)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel10)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 36)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(504, 173)
        '
        'DT_Vystaveni
        '
        Appearance45.BorderColor = System.Drawing.Color.Silver
        Me.DT_Vystaveni.Appearance = Appearance45
        Me.DT_Vystaveni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Vystaveni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Toolbar
        Me.DT_Vystaveni.DateButtons.Add(DTV_DatSplat)
        Me.DT_Vystaveni.DateButtons.Add(DateButton)
        Me.DT_Vystaveni.Location = New System.Drawing.Point(119, 67)
        Me.DT_Vystaveni.Name = "DT_Vystaveni"
        Me.DT_Vystaveni.NonAutoSizeHeight = 23
        Me.DT_Vystaveni.Size = New System.Drawing.Size(92, 21)
        Me.DT_Vystaveni.TabIndex = 1
        Me.DT_Vystaveni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Vystaveni.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'UltraToolbarsDockArea1
        '
        Me.UltraToolbarsDockArea1.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea1.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me.UltraToolbarsDockArea1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea1.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea1.Name = "UltraToolbarsDockArea1"
        Me.UltraToolbarsDockArea1.Size = New System.Drawing.Size(0, 173)
        '
        'LblCislo
        '
        Appearance1.FontData.Name = "Tahoma"
        Appearance1.FontData.SizeInPoints = 8.25!
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.TextHAlignAsString = "Left"
        Me.LblCislo.Appearance = Appearance1
        Me.LblCislo.AutoTranslate = True
        Me.LblCislo.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCislo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblCislo.ForeColor = System.Drawing.Color.Crimson
        Me.LblCislo.Location = New System.Drawing.Point(119, 3)
        Me.LblCislo.Name = "LblCislo"
        Me.LblCislo.Size = New System.Drawing.Size(115, 17)
        Me.LblCislo.TabIndex = 12
        Me.LblCislo.Text = "2003001001"
        '
        'UltraToolbarsDockArea2
        '
        Me.UltraToolbarsDockArea2.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea2.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea2.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me.UltraToolbarsDockArea2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea2.Location = New System.Drawing.Point(504, 0)
        Me.UltraToolbarsDockArea2.Name = "UltraToolbarsDockArea2"
        Me.UltraToolbarsDockArea2.Size = New System.Drawing.Size(0, 173)
        '
        'DT_Splatnost
        '
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.DT_Splatnost.Appearance = Appearance2
        Me.DT_Splatnost.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Splatnost.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Toolbar
        Me.DT_Splatnost.DateButtons.Add(DateButton2)
        Me.DT_Splatnost.DateButtons.Add(DateButton1)
        Me.DT_Splatnost.Location = New System.Drawing.Point(215, 67)
        Me.DT_Splatnost.Name = "DT_Splatnost"
        Me.DT_Splatnost.NonAutoSizeHeight = 23
        Me.DT_Splatnost.Size = New System.Drawing.Size(94, 21)
        Me.DT_Splatnost.TabIndex = 114
        Me.DT_Splatnost.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Splatnost.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'UltraToolbarsDockArea3
        '
        Me.UltraToolbarsDockArea3.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraToolbarsDockArea3.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me.UltraToolbarsDockArea3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea3.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea3.Name = "UltraToolbarsDockArea3"
        Me.UltraToolbarsDockArea3.Size = New System.Drawing.Size(504, 0)
        '
        'lblVystavil
        '
        Me.lblVystavil.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.FontData.Name = "Tahoma"
        Appearance3.FontData.SizeInPoints = 8.25!
        Appearance3.ForeColor = System.Drawing.Color.Black
        Appearance3.TextHAlignAsString = "Left"
        Me.lblVystavil.Appearance = Appearance3
        Me.lblVystavil.AutoTranslate = True
        Me.lblVystavil.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblVystavil.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblVystavil.ForeColor = System.Drawing.Color.Crimson
        Me.lblVystavil.Location = New System.Drawing.Point(120, 23)
        Me.lblVystavil.Name = "lblVystavil"
        Me.lblVystavil.Size = New System.Drawing.Size(356, 17)
        Me.lblVystavil.TabIndex = 325
        Me.lblVystavil.Text = "2003001001"
        '
        'UltraToolbarsDockArea4
        '
        Me.UltraToolbarsDockArea4.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea4.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea4.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me.UltraToolbarsDockArea4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea4.Location = New System.Drawing.Point(0, 173)
        Me.UltraToolbarsDockArea4.Name = "UltraToolbarsDockArea4"
        Me.UltraToolbarsDockArea4.Size = New System.Drawing.Size(504, 0)
        '
        'lblStredisko
        '
        Me.lblStredisko.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.FontData.Name = "Tahoma"
        Appearance4.FontData.SizeInPoints = 8.25!
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.TextHAlignAsString = "Left"
        Me.lblStredisko.Appearance = Appearance4
        Me.lblStredisko.AutoTranslate = True
        Me.lblStredisko.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblStredisko.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStredisko.ForeColor = System.Drawing.Color.Crimson
        Me.lblStredisko.Location = New System.Drawing.Point(294, 4)
        Me.lblStredisko.Name = "lblStredisko"
        Me.lblStredisko.Size = New System.Drawing.Size(183, 17)
        Me.lblStredisko.TabIndex = 324
        Me.lblStredisko.Text = "2003001001"
        '
        'UltraLabel3
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance5
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Location = New System.Drawing.Point(5, 3)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(112, 17)
        Me.UltraLabel3.TabIndex = 13
        Me.UltraLabel3.Tag = "<LS:540#>"
        Me.UltraLabel3.Text = "Číslo faktury :"
        '
        'UltraLabel9
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance6
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Location = New System.Drawing.Point(217, 3)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(72, 17)
        Me.UltraLabel9.TabIndex = 323
        Me.UltraLabel9.Tag = "<LS:545#>"
        Me.UltraLabel9.Text = "Středisko :"
        '
        'UltraLabel13
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.UltraLabel13.Appearance = Appearance7
        Me.UltraLabel13.AutoTranslate = True
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Location = New System.Drawing.Point(5, 70)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(112, 20)
        Me.UltraLabel13.TabIndex = 111
        Me.UltraLabel13.Tag = "<LS:542#>"
        Me.UltraLabel13.Text = "Datum :"
        '
        'UltraLabel8
        '
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance8
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Location = New System.Drawing.Point(5, 21)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(112, 20)
        Me.UltraLabel8.TabIndex = 322
        Me.UltraLabel8.Tag = "<LS:541#>"
        Me.UltraLabel8.Text = "Vystavil :"
        '
        'UltraLabel12
        '
        Appearance9.TextHAlignAsString = "Right"
        Me.UltraLabel12.Appearance = Appearance9
        Me.UltraLabel12.AutoTranslate = True
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel12.Location = New System.Drawing.Point(5, 111)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel12.Size = New System.Drawing.Size(112, 20)
        Me.UltraLabel12.TabIndex = 288
        Me.UltraLabel12.Tag = "<LS:544#>"
        Me.UltraLabel12.Text = "Forma úhrady :"
        '
        'UltraLabel6
        '
        Appearance10.TextHAlignAsString = "Left"
        Me.UltraLabel6.Appearance = Appearance10
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Location = New System.Drawing.Point(217, 50)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(92, 16)
        Me.UltraLabel6.TabIndex = 321
        Me.UltraLabel6.Tag = "<LS:547#>"
        Me.UltraLabel6.Text = "Splatnost"
        '
        'CboFormaUhrady
        '
        Appearance46.BorderColor = System.Drawing.Color.Silver
        Me.CboFormaUhrady.Appearance = Appearance46
        Me.CboFormaUhrady.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboFormaUhrady.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Toolbar
        Me.CboFormaUhrady.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboFormaUhrady.Location = New System.Drawing.Point(119, 111)
        Me.CboFormaUhrady.Name = "CboFormaUhrady"
        Me.CboFormaUhrady.Size = New System.Drawing.Size(291, 19)
        Me.CboFormaUhrady.TabIndex = 289
        Me.CboFormaUhrady.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance47.TextHAlignAsString = "Left"
        Me.UltraLabel4.Appearance = Appearance47
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Location = New System.Drawing.Point(119, 50)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(92, 16)
        Me.UltraLabel4.TabIndex = 319
        Me.UltraLabel4.Tag = "<LS:546#>"
        Me.UltraLabel4.Text = "Vystavení"
        '
        'CboMesic
        '
        Appearance57.BorderColor = System.Drawing.Color.Silver
        Me.CboMesic.Appearance = Appearance57
        Me.CboMesic.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboMesic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Toolbar
        Me.CboMesic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboMesic.Location = New System.Drawing.Point(119, 90)
        Me.CboMesic.Name = "CboMesic"
        Me.CboMesic.Size = New System.Drawing.Size(143, 19)
        Me.CboMesic.TabIndex = 316
        Me.CboMesic.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Rok
        '
        Me.nm_Rok.AcceptNegative = False
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.nm_Rok.Appearance = Appearance11
        Me.nm_Rok.AutoRound = False
        Me.nm_Rok.AutoTranslate = True
        Me.nm_Rok.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Rok.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Toolbar
        Me.nm_Rok.FormatString = "####"
        Me.nm_Rok.IsCurrencyEditor = False
        Me.nm_Rok.Location = New System.Drawing.Point(344, 90)
        Me.nm_Rok.MaskInput = "nnnn"
        Me.nm_Rok.MaxValue = New Decimal(New Integer() {2050, 0, 0, 0})
        Me.nm_Rok.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nm_Rok.Name = "nm_Rok"
        Me.nm_Rok.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Rok.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Rok.Size = New System.Drawing.Size(66, 19)
        Me.nm_Rok.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_Rok.TabIndex = 315
        Me.nm_Rok.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel11
        '
        Appearance14.TextHAlignAsString = "Right"
        Me.UltraLabel11.Appearance = Appearance14
        Me.UltraLabel11.AutoTranslate = True
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel11.Location = New System.Drawing.Point(1, 91)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel11.Size = New System.Drawing.Size(116, 20)
        Me.UltraLabel11.TabIndex = 317
        Me.UltraLabel11.Tag = "<LS:543#>"
        Me.UltraLabel11.Text = "Účetní měsíc :"
        '
        'UltraLabel10
        '
        Appearance18.TextHAlignAsString = "Right"
        Me.UltraLabel10.Appearance = Appearance18
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel10.Location = New System.Drawing.Point(268, 91)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel10.Size = New System.Drawing.Size(75, 20)
        Me.UltraLabel10.TabIndex = 318
        Me.UltraLabel10.Tag = "<LS:548#>"
        Me.UltraLabel10.Text = "Účetní rok :"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.TxtPoznamka)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Padding = New System.Windows.Forms.Padding(5)
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(504, 173)
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPoznamka.Location = New System.Drawing.Point(5, 5)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(494, 163)
        Me.TxtPoznamka.TabIndex = 277
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl26
        '
        Me.UltraTabPageControl26.Controls.Add(Me._UltraTabPageControl2_Toolbars_Dock_Area_Left)
        Me.UltraTabPageControl26.Controls.Add(Me.CtlOdberatel1)
        Me.UltraTabPageControl26.Controls.Add(Me._UltraTabPageControl2_Toolbars_Dock_Area_Right)
        Me.UltraTabPageControl26.Controls.Add(Me._UltraTabPageControl2_Toolbars_Dock_Area_Top)
        Me.UltraTabPageControl26.Controls.Add(Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom)
        Me.UltraTabPageControl26.Location = New System.Drawing.Point(1, 36)
        Me.UltraTabPageControl26.Name = "UltraTabPageControl26"
        Me.UltraTabPageControl26.Size = New System.Drawing.Size(489, 173)
        '
        '_UltraTabPageControl2_Toolbars_Dock_Area_Left
        '
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.Name = "_UltraTabPageControl2_Toolbars_Dock_Area_Left"
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 173)
        '
        'CtlOdberatel1
        '
        Me.CtlOdberatel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CtlOdberatel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlOdberatel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CtlOdberatel1.IsReadOnly = False
        Me.CtlOdberatel1.Location = New System.Drawing.Point(0, 0)
        Me.CtlOdberatel1.Name = "CtlOdberatel1"
        Me.CtlOdberatel1.Size = New System.Drawing.Size(489, 173)
        Me.CtlOdberatel1.TabIndex = 0
        Me.CtlOdberatel1.Table = IxleZa.Vydej.ctlOdberatel.TableEnum.DOKLADY
        '
        '_UltraTabPageControl2_Toolbars_Dock_Area_Right
        '
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(489, 0)
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.Name = "_UltraTabPageControl2_Toolbars_Dock_Area_Right"
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 173)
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
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 173)
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.Name = "_UltraTabPageControl2_Toolbars_Dock_Area_Bottom"
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(489, 0)
        '
        'UltraTabPageControl27
        '
        Me.UltraTabPageControl27.Controls.Add(Me.CtlPrijemce1)
        Me.UltraTabPageControl27.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl27.Name = "UltraTabPageControl27"
        Me.UltraTabPageControl27.Size = New System.Drawing.Size(489, 173)
        '
        'CtlPrijemce1
        '
        Me.CtlPrijemce1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPrijemce1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CtlPrijemce1.IsReadOnly = False
        Me.CtlPrijemce1.Location = New System.Drawing.Point(0, 0)
        Me.CtlPrijemce1.Name = "CtlPrijemce1"
        Me.CtlPrijemce1.Size = New System.Drawing.Size(489, 173)
        Me.CtlPrijemce1.TabIndex = 200
        Me.CtlPrijemce1.Table = IxleZa.Vydej.ctlPrijemce.TableEnum.DOKLADY
        '
        'BtnDenikDokladu
        '
        Me.BtnDenikDokladu.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance64.Image = My.Resources.Resources.Book_Dictionary
        Appearance64.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnDenikDokladu.Appearance = Appearance64
        Me.BtnDenikDokladu.AutoTranslate = True
        Me.BtnDenikDokladu.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnDenikDokladu.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Toolbar
        Me.BtnDenikDokladu.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnDenikDokladu.Location = New System.Drawing.Point(628, 9)
        Me.BtnDenikDokladu.Name = "BtnDenikDokladu"
        Me.BtnDenikDokladu.ShowOutline = False
        Me.BtnDenikDokladu.Size = New System.Drawing.Size(72, 25)
        Me.BtnDenikDokladu.TabIndex = 315
        Me.BtnDenikDokladu.Tag = "<LS:554#>"
        Me.BtnDenikDokladu.Text = "Účtování"
        '
        'BtnUhrady
        '
        Me.BtnUhrady.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance65.Image = My.Resources.Resources.Certificate_Information
        Appearance65.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnUhrady.Appearance = Appearance65
        Me.BtnUhrady.AutoTranslate = True
        Me.BtnUhrady.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnUhrady.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Toolbar
        Me.BtnUhrady.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnUhrady.Location = New System.Drawing.Point(706, 9)
        Me.BtnUhrady.Name = "BtnUhrady"
        Me.BtnUhrady.ShowOutline = False
        Me.BtnUhrady.Size = New System.Drawing.Size(74, 25)
        Me.BtnUhrady.TabIndex = 314
        Me.BtnUhrady.Tag = "<LS:555#>"
        Me.BtnUhrady.Text = "Úhrady"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Toolbar
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(942, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 34
        Me.BtnStorno.Tag = "<LS:558#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance66.Image = resources.GetObject("Appearance20.Image")
        Appearance66.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.Button1.Appearance = Appearance66
        Me.Button1.AutoTranslate = True
        Me.Button1.BackColorInternal = System.Drawing.SystemColors.Control
        Me.Button1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Toolbar
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1.Location = New System.Drawing.Point(786, 10)
        Me.Button1.Name = "Button1"
        Me.Button1.ShowOutline = False
        Me.Button1.Size = New System.Drawing.Size(72, 25)
        Me.Button1.TabIndex = 278
        Me.Button1.Tag = "<LS:556#>"
        Me.Button1.Text = "Tisk"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance67.Image = My.Resources.Resources.Save_16
        Appearance67.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance67
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Toolbar
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(864, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 33
        Me.BtnOK.Tag = "<LS:557#>"
        Me.BtnOK.Text = "Uložit"
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Help
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 35)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(1022, 22)
        Me.InfoLabel1.TabIndex = 381
        Me.InfoLabel1.UnlockButton = False
        '
        'Doklad_FakturaZalohova_Fill_Panel
        '
        Me.Doklad_FakturaZalohova_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.Doklad_FakturaZalohova_Fill_Panel.Controls.Add(Me.ItemsList_Panel)
        Me.Doklad_FakturaZalohova_Fill_Panel.Controls.Add(Me.Panel3)
        Me.Doklad_FakturaZalohova_Fill_Panel.Controls.Add(Me.Panel2)
        Me.Doklad_FakturaZalohova_Fill_Panel.Controls.Add(Me.Rozpis_DPH1)
        Me.Doklad_FakturaZalohova_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Doklad_FakturaZalohova_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Doklad_FakturaZalohova_Fill_Panel.Location = New System.Drawing.Point(0, 57)
        Me.Doklad_FakturaZalohova_Fill_Panel.Name = "Doklad_FakturaZalohova_Fill_Panel"
        Me.Doklad_FakturaZalohova_Fill_Panel.Size = New System.Drawing.Size(1022, 487)
        Me.Doklad_FakturaZalohova_Fill_Panel.TabIndex = 0
        '
        'ItemsList_Panel
        '
        Me.ItemsList_Panel.BackColor = System.Drawing.Color.DimGray
        Me.ItemsList_Panel.Controls.Add(Me.btnsCRM)
        Me.ItemsList_Panel.Controls.Add(Me.btnsPrilohy)
        Me.ItemsList_Panel.Controls.Add(Me.tbItems)
        Me.ItemsList_Panel.Controls.Add(Me.Panel4)
        Me.ItemsList_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemsList_Panel.Location = New System.Drawing.Point(0, 220)
        Me.ItemsList_Panel.Name = "ItemsList_Panel"
        Me.ItemsList_Panel.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.ItemsList_Panel.Size = New System.Drawing.Size(1022, 155)
        Me.ItemsList_Panel.TabIndex = 441
        '
        'btnsCRM
        '
        Me.btnsCRM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance62.BackColor = System.Drawing.Color.DarkGray
        Appearance62.BackColor2 = System.Drawing.Color.DimGray
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance62.BorderColor = System.Drawing.Color.DimGray
        Appearance62.ForeColor = System.Drawing.Color.White
        Appearance62.Image = My.Resources.Resources.users
        Me.btnsCRM.Appearance = Appearance62
        Me.btnsCRM.AutoTranslate = True
        Me.btnsCRM.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Appearance63.BackColor = System.Drawing.Color.LightGray
        Appearance63.BackColor2 = System.Drawing.Color.DarkGray
        Me.btnsCRM.HotTrackAppearance = Appearance63
        Me.btnsCRM.Location = New System.Drawing.Point(945, 4)
        Me.btnsCRM.Name = "btnsCRM"
        Me.btnsCRM.Padding = New System.Drawing.Size(2, 0)
        Appearance43.BackColor = System.Drawing.Color.Gray
        Appearance43.BackColor2 = System.Drawing.Color.DimGray
        Me.btnsCRM.PressedAppearance = Appearance43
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
        Appearance60.BackColor = System.Drawing.Color.DarkGray
        Appearance60.BackColor2 = System.Drawing.Color.DimGray
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance60.BorderColor = System.Drawing.Color.DimGray
        Appearance60.ForeColor = System.Drawing.Color.White
        Appearance60.Image = My.Resources.Resources.clip
        Me.btnsPrilohy.Appearance = Appearance60
        Me.btnsPrilohy.AutoTranslate = True
        Me.btnsPrilohy.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Appearance61.BackColor = System.Drawing.Color.LightGray
        Appearance61.BackColor2 = System.Drawing.Color.DarkGray
        Me.btnsPrilohy.HotTrackAppearance = Appearance61
        Me.btnsPrilohy.Location = New System.Drawing.Point(863, 4)
        Me.btnsPrilohy.Name = "btnsPrilohy"
        Me.btnsPrilohy.Padding = New System.Drawing.Size(2, 0)
        Appearance44.BackColor = System.Drawing.Color.Gray
        Appearance44.BackColor2 = System.Drawing.Color.DimGray
        Me.btnsPrilohy.PressedAppearance = Appearance44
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
        Appearance48.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance48.BackColor2 = System.Drawing.Color.White
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance48.BorderColor = System.Drawing.Color.Transparent
        Appearance48.BorderColor2 = System.Drawing.Color.Transparent
        Appearance48.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance48.FontData.BoldAsString = "True"
        Appearance48.FontData.Name = "Tahoma"
        Appearance48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbItems.ActiveTabAppearance = Appearance48
        Appearance49.BackColor = System.Drawing.Color.Transparent
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance49.BorderColor = System.Drawing.Color.Transparent
        Appearance49.FontData.Name = "Tahoma"
        Appearance49.FontData.SizeInPoints = 9.0!
        Appearance49.ForeColor = System.Drawing.Color.White
        Me.tbItems.Appearance = Appearance49
        Me.tbItems.AutoTranslate = True
        Appearance50.BackColor = System.Drawing.SystemColors.Control
        Appearance50.BackColor2 = System.Drawing.SystemColors.Control
        Appearance50.BorderColor = System.Drawing.Color.White
        Me.tbItems.ClientAreaAppearance = Appearance50
        Me.tbItems.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.tbItems.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbItems.Controls.Add(Me.UltraTabPageControl3)
        Me.tbItems.Controls.Add(Me.UltraTabPageControl2)
        Me.tbItems.Controls.Add(Me.UltraTabPageControl7)
        Me.tbItems.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance51.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance51.FontData.UnderlineAsString = "True"
        Appearance51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tbItems.HotTrackAppearance = Appearance51
        Me.tbItems.InterRowSpacing = New Infragistics.Win.DefaultableInteger(5)
        Me.tbItems.InterTabSpacing = New Infragistics.Win.DefaultableInteger(4)
        Me.tbItems.Location = New System.Drawing.Point(0, 5)
        Me.tbItems.MaxVisibleTabRows = 1
        Me.tbItems.Name = "tbItems"
        Me.tbItems.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.tbItems.Size = New System.Drawing.Size(1022, 150)
        Me.tbItems.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbItems.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(4)
        Me.tbItems.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Appearance52.BackColor = System.Drawing.Color.Gray
        Appearance52.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance52.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.tbItems.TabHeaderAreaAppearance = Appearance52
        Me.tbItems.TabIndex = 439
        Me.tbItems.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        Me.tbItems.TabPadding = New System.Drawing.Size(2, 4)
        Appearance58.Image = My.Resources.Resources.doc_lines
        UltraTab1.Appearance = Appearance58
        UltraTab1.Key = "PL"
        UltraTab1.TabPage = Me.UltraTabPageControl3
        UltraTab1.Text = "Položky dokladu"
        Appearance19.Image = My.Resources.Resources.cur_euro
        UltraTab3.Appearance = Appearance19
        UltraTab3.Key = "ZP"
        UltraTab3.TabPage = Me.UltraTabPageControl2
        UltraTab3.Text = "Daňové doklady na přijaté platby"
        Appearance55.Image = My.Resources.Resources.spechbubble_sq_line
        UltraTab7.Appearance = Appearance55
        UltraTab7.Key = "PO"
        UltraTab7.TabPage = Me.UltraTabPageControl7
        UltraTab7.Text = "Komentáře (poznámky)"
        Me.tbItems.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab3, UltraTab7})
        Me.tbItems.UseAppStyling = False
        Me.tbItems.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.tbItems.UseMnemonics = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbItems.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(1020, 123)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Gray
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 1)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1022, 4)
        Me.Panel4.TabIndex = 440
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.DarkGray
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 375)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1022, 1)
        Me.Panel3.TabIndex = 442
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
        Me.Panel2.Size = New System.Drawing.Size(1022, 220)
        Me.Panel2.TabIndex = 417
        '
        'tbDefault
        '
        Me.tbDefault.AccessibleName = ""
        Appearance68.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance68.BackColor2 = System.Drawing.Color.White
        Appearance68.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical3DBump
        Appearance68.BorderColor = System.Drawing.Color.DarkGray
        Appearance68.FontData.BoldAsString = "True"
        Appearance68.FontData.Name = "Tahoma"
        Me.tbDefault.ActiveTabAppearance = Appearance68
        Appearance69.BackColor = System.Drawing.SystemColors.Control
        Appearance69.BorderColor = System.Drawing.Color.Silver
        Me.tbDefault.Appearance = Appearance69
        Me.tbDefault.AutoTranslate = True
        Appearance56.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance56.BorderColor = System.Drawing.Color.DarkGray
        Me.tbDefault.ClientAreaAppearance = Appearance56
        Me.tbDefault.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbDefault.Controls.Add(Me.UltraTabSharedControlsPage6)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl1)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl4)
        Me.tbDefault.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbDefault.ImageSize = New System.Drawing.Size(24, 24)
        Me.tbDefault.Location = New System.Drawing.Point(511, 5)
        Me.tbDefault.Name = "tbDefault"
        Me.tbDefault.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbDefault.Size = New System.Drawing.Size(506, 210)
        Me.tbDefault.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDefault.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDefault.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Appearance53.BackColor = System.Drawing.SystemColors.Control
        Me.tbDefault.TabHeaderAreaAppearance = Appearance53
        Me.tbDefault.TabIndex = 440
        Me.tbDefault.TabPadding = New System.Drawing.Size(2, 5)
        UltraTab8.TabPage = Me.UltraTabPageControl1
        UltraTab8.Text = "Obecné"
        UltraTab2.Key = "POZ"
        UltraTab2.TabPage = Me.UltraTabPageControl4
        UltraTab2.Text = "Poznámka"
        Me.tbDefault.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab8, UltraTab2})
        Me.tbDefault.UseAppStyling = False
        Me.tbDefault.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbDefault.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(504, 173)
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
        Me.Panel5.Size = New System.Drawing.Size(15, 210)
        Me.Panel5.TabIndex = 439
        '
        'tbVydejky
        '
        Me.tbVydejky.AccessibleName = ""
        Appearance72.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance72.BackColor2 = System.Drawing.Color.White
        Appearance72.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical3DBump
        Appearance72.BorderColor = System.Drawing.Color.DarkGray
        Appearance72.FontData.BoldAsString = "True"
        Appearance72.FontData.Name = "Tahoma"
        Me.tbVydejky.ActiveTabAppearance = Appearance72
        Appearance73.BackColor = System.Drawing.SystemColors.Control
        Appearance73.BorderColor = System.Drawing.Color.Silver
        Me.tbVydejky.Appearance = Appearance73
        Me.tbVydejky.AutoTranslate = True
        Appearance70.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance70.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance70.BorderColor = System.Drawing.Color.DarkGray
        Me.tbVydejky.ClientAreaAppearance = Appearance70
        Me.tbVydejky.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbVydejky.Controls.Add(Me.UltraTabSharedControlsPage8)
        Me.tbVydejky.Controls.Add(Me.UltraTabPageControl26)
        Me.tbVydejky.Controls.Add(Me.UltraTabPageControl27)
        Me.tbVydejky.Dock = System.Windows.Forms.DockStyle.Left
        Me.tbVydejky.ImageSize = New System.Drawing.Size(24, 24)
        Me.tbVydejky.Location = New System.Drawing.Point(5, 5)
        Me.tbVydejky.Name = "tbVydejky"
        Me.tbVydejky.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tbVydejky.Size = New System.Drawing.Size(491, 210)
        Me.tbVydejky.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbVydejky.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbVydejky.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Appearance76.BackColor = System.Drawing.SystemColors.Control
        Me.tbVydejky.TabHeaderAreaAppearance = Appearance76
        Me.tbVydejky.TabIndex = 438
        Me.tbVydejky.TabPadding = New System.Drawing.Size(2, 5)
        UltraTab4.TabPage = Me.UltraTabPageControl26
        UltraTab4.Text = "Odběratel"
        UltraTab5.TabPage = Me.UltraTabPageControl27
        UltraTab5.Text = "Příjemce"
        Me.tbVydejky.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab4, UltraTab5})
        Me.tbVydejky.UseAppStyling = False
        Me.tbVydejky.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbVydejky.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(489, 173)
        '
        'UltraTabSharedControlsPage8
        '
        Me.UltraTabSharedControlsPage8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage8.Name = "UltraTabSharedControlsPage8"
        Me.UltraTabSharedControlsPage8.Size = New System.Drawing.Size(701, 285)
        '
        'Rozpis_DPH1
        '
        Me.Rozpis_DPH1.BackColor = System.Drawing.Color.White
        Me.Rozpis_DPH1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Rozpis_DPH1.Location = New System.Drawing.Point(0, 376)
        Me.Rozpis_DPH1.Name = "Rozpis_DPH1"
        Me.Rozpis_DPH1.Size = New System.Drawing.Size(1022, 111)
        Me.Rozpis_DPH1.TabIndex = 0
        Me.Rozpis_DPH1.ViewTypCeny = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.btnZmeny)
        Me.Panel6.Controls.Add(Me.BtnDenikDokladu)
        Me.Panel6.Controls.Add(Me.btnProvereni)
        Me.Panel6.Controls.Add(Me.BtnUhrady)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.Button1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 544)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1022, 44)
        Me.Panel6.TabIndex = 429
        '
        'btnZmeny
        '
        Appearance59.BackColor = System.Drawing.Color.LightGray
        Appearance59.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance59.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Appearance59.BorderColor = System.Drawing.Color.DarkGray
        Appearance59.FontData.BoldAsString = "False"
        Appearance59.Image = My.Resources.Resources.Pen_16
        Appearance59.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance59.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance59.TextHAlignAsString = "Center"
        Appearance59.TextVAlignAsString = "Middle"
        Me.btnZmeny.Appearance = Appearance59
        Me.btnZmeny.AutoTranslate = False
        Me.btnZmeny.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnZmeny.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        Me.btnZmeny.Checked = False
        Appearance74.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance74.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance74.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance74.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance74.ForeColor = System.Drawing.Color.White
        Me.btnZmeny.HotTrackAppearance = Appearance74
        Me.btnZmeny.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnZmeny.Location = New System.Drawing.Point(107, 10)
        Me.btnZmeny.Name = "btnZmeny"
        Me.btnZmeny.Size = New System.Drawing.Size(28, 25)
        Me.btnZmeny.TabIndex = 381
        Me.btnZmeny.Text = " "
        Me.btnZmeny.UseAppStyling = False
        Me.btnZmeny.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnZmeny.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnProvereni
        '
        Appearance71.Image = My.Resources.Resources.Document_Security_Check
        Me.btnProvereni.Appearance = Appearance71
        Me.btnProvereni.AutoTranslate = True
        Me.btnProvereni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Toolbar
        Me.btnProvereni.Location = New System.Drawing.Point(12, 9)
        Me.btnProvereni.Name = "btnProvereni"
        Me.btnProvereni.ShowOutline = False
        Me.btnProvereni.Size = New System.Drawing.Size(89, 25)
        Me.btnProvereni.TabIndex = 353
        Me.btnProvereni.Tag = "<LS:553#>"
        Me.btnProvereni.Text = "Prověření"
        Me.btnProvereni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel7
        '
        Appearance20.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance20.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraLabel7.Appearance = Appearance20
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(1022, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl21
        '
        Me.UltraTabPageControl21.Controls.Add(Me.btnCisDokDod3)
        Me.UltraTabPageControl21.Controls.Add(Me.Label20)
        Me.UltraTabPageControl21.Controls.Add(Me.btnCisDokDod2)
        Me.UltraTabPageControl21.Controls.Add(Me.CboDokladDodavatele_1)
        Me.UltraTabPageControl21.Controls.Add(Me.btnCisDokDod1)
        Me.UltraTabPageControl21.Controls.Add(Me.TxtDokladDodavatele_1)
        Me.UltraTabPageControl21.Controls.Add(Me.TxtDokladDodavatele_3)
        Me.UltraTabPageControl21.Controls.Add(Me.Label24)
        Me.UltraTabPageControl21.Controls.Add(Me.CboDokladDodavatele_3)
        Me.UltraTabPageControl21.Controls.Add(Me.CboDokladDodavatele_2)
        Me.UltraTabPageControl21.Controls.Add(Me.Label25)
        Me.UltraTabPageControl21.Controls.Add(Me.TxtDokladDodavatele_2)
        Me.UltraTabPageControl21.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl21.Name = "UltraTabPageControl21"
        Me.UltraTabPageControl21.Size = New System.Drawing.Size(433, 177)
        '
        'btnCisDokDod3
        '
        Appearance15.Image = resources.GetObject("Appearance48.Image")
        Me.btnCisDokDod3.Appearance = Appearance15
        Me.btnCisDokDod3.AutoTranslate = True
        Me.btnCisDokDod3.ForeColor = System.Drawing.Color.Black
        Me.btnCisDokDod3.Location = New System.Drawing.Point(431, 56)
        Me.btnCisDokDod3.Name = "btnCisDokDod3"
        Me.btnCisDokDod3.Size = New System.Drawing.Size(21, 19)
        Me.btnCisDokDod3.TabIndex = 287
        Me.btnCisDokDod3.TabStop = False
        '
        'Label20
        '
        Appearance26.TextHAlignAsString = "Right"
        Me.Label20.Appearance = Appearance26
        Me.Label20.AutoTranslate = True
        Me.Label20.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(3, 12)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(64, 20)
        Me.Label20.TabIndex = 252
        Me.Label20.Text = "Doklad 1 :"
        '
        'btnCisDokDod2
        '
        Appearance17.Image = resources.GetObject("Appearance50.Image")
        Me.btnCisDokDod2.Appearance = Appearance17
        Me.btnCisDokDod2.AutoTranslate = True
        Me.btnCisDokDod2.ForeColor = System.Drawing.Color.Black
        Me.btnCisDokDod2.Location = New System.Drawing.Point(431, 34)
        Me.btnCisDokDod2.Name = "btnCisDokDod2"
        Me.btnCisDokDod2.Size = New System.Drawing.Size(21, 19)
        Me.btnCisDokDod2.TabIndex = 286
        Me.btnCisDokDod2.TabStop = False
        '
        'CboDokladDodavatele_1
        '
        Appearance54.BorderColor = System.Drawing.Color.Silver
        Me.CboDokladDodavatele_1.Appearance = Appearance54
        Me.CboDokladDodavatele_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDokladDodavatele_1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Toolbar
        Me.CboDokladDodavatele_1.Location = New System.Drawing.Point(69, 12)
        Me.CboDokladDodavatele_1.Name = "CboDokladDodavatele_1"
        Me.CboDokladDodavatele_1.Size = New System.Drawing.Size(150, 19)
        Me.CboDokladDodavatele_1.TabIndex = 251
        Me.CboDokladDodavatele_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnCisDokDod1
        '
        Appearance16.Image = resources.GetObject("Appearance52.Image")
        Me.btnCisDokDod1.Appearance = Appearance16
        Me.btnCisDokDod1.AutoTranslate = True
        Me.btnCisDokDod1.ForeColor = System.Drawing.Color.Black
        Me.btnCisDokDod1.Location = New System.Drawing.Point(431, 12)
        Me.btnCisDokDod1.Name = "btnCisDokDod1"
        Me.btnCisDokDod1.Size = New System.Drawing.Size(21, 19)
        Me.btnCisDokDod1.TabIndex = 285
        Me.btnCisDokDod1.TabStop = False
        '
        'TxtDokladDodavatele_1
        '
        Appearance82.BorderColor = System.Drawing.Color.Silver
        Me.TxtDokladDodavatele_1.Appearance = Appearance82
        Me.TxtDokladDodavatele_1.AutoTranslate = True
        Me.TxtDokladDodavatele_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtDokladDodavatele_1.Location = New System.Drawing.Point(221, 12)
        Me.TxtDokladDodavatele_1.Name = "TxtDokladDodavatele_1"
        Me.TxtDokladDodavatele_1.Size = New System.Drawing.Size(204, 19)
        Me.TxtDokladDodavatele_1.TabIndex = 278
        Me.TxtDokladDodavatele_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtDokladDodavatele_3
        '
        Appearance83.BorderColor = System.Drawing.Color.Silver
        Me.TxtDokladDodavatele_3.Appearance = Appearance83
        Me.TxtDokladDodavatele_3.AutoTranslate = True
        Me.TxtDokladDodavatele_3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtDokladDodavatele_3.Location = New System.Drawing.Point(221, 56)
        Me.TxtDokladDodavatele_3.Name = "TxtDokladDodavatele_3"
        Me.TxtDokladDodavatele_3.Size = New System.Drawing.Size(204, 19)
        Me.TxtDokladDodavatele_3.TabIndex = 284
        Me.TxtDokladDodavatele_3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label24
        '
        Appearance84.TextHAlignAsString = "Right"
        Me.Label24.Appearance = Appearance84
        Me.Label24.AutoTranslate = True
        Me.Label24.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(3, 34)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(64, 20)
        Me.Label24.TabIndex = 280
        Me.Label24.Text = "Doklad 2 :"
        '
        'CboDokladDodavatele_3
        '
        Appearance85.BorderColor = System.Drawing.Color.Silver
        Me.CboDokladDodavatele_3.Appearance = Appearance85
        Me.CboDokladDodavatele_3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDokladDodavatele_3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Toolbar
        Me.CboDokladDodavatele_3.Location = New System.Drawing.Point(69, 56)
        Me.CboDokladDodavatele_3.Name = "CboDokladDodavatele_3"
        Me.CboDokladDodavatele_3.Size = New System.Drawing.Size(150, 19)
        Me.CboDokladDodavatele_3.TabIndex = 282
        Me.CboDokladDodavatele_3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboDokladDodavatele_2
        '
        Appearance86.BorderColor = System.Drawing.Color.Silver
        Me.CboDokladDodavatele_2.Appearance = Appearance86
        Me.CboDokladDodavatele_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDokladDodavatele_2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Toolbar
        Me.CboDokladDodavatele_2.Location = New System.Drawing.Point(69, 34)
        Me.CboDokladDodavatele_2.Name = "CboDokladDodavatele_2"
        Me.CboDokladDodavatele_2.Size = New System.Drawing.Size(150, 19)
        Me.CboDokladDodavatele_2.TabIndex = 279
        Me.CboDokladDodavatele_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label25
        '
        Appearance87.TextHAlignAsString = "Right"
        Me.Label25.Appearance = Appearance87
        Me.Label25.AutoTranslate = True
        Me.Label25.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(3, 56)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(64, 20)
        Me.Label25.TabIndex = 283
        Me.Label25.Text = "Doklad 3 :"
        '
        'TxtDokladDodavatele_2
        '
        Appearance75.BorderColor = System.Drawing.Color.Silver
        Me.TxtDokladDodavatele_2.Appearance = Appearance75
        Me.TxtDokladDodavatele_2.AutoTranslate = True
        Me.TxtDokladDodavatele_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtDokladDodavatele_2.Location = New System.Drawing.Point(221, 34)
        Me.TxtDokladDodavatele_2.Name = "TxtDokladDodavatele_2"
        Me.TxtDokladDodavatele_2.Size = New System.Drawing.Size(204, 19)
        Me.TxtDokladDodavatele_2.TabIndex = 281
        Me.TxtDokladDodavatele_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.Zalohy1)
        Me.UltraTabPageControl8.Controls.Add(Me.TextBox4)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(1001, 247)
        '
        'Zalohy1
        '
        Me.Zalohy1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Zalohy1.Location = New System.Drawing.Point(0, 0)
        Me.Zalohy1.Name = "Zalohy1"
        Me.Zalohy1.Size = New System.Drawing.Size(1001, 247)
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
        Me.TextBox4.Size = New System.Drawing.Size(1001, 247)
        Me.TextBox4.TabIndex = 198
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.Controls.Add(Me.nText2)
        Me.UltraTabPageControl10.Controls.Add(Me.Label26)
        Me.UltraTabPageControl10.Controls.Add(Me.nText1)
        Me.UltraTabPageControl10.Controls.Add(Me.Label27)
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(1001, 247)
        '
        'nText2
        '
        Me.nText2.AutoTranslate = True
        Me.nText2.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nText2.Location = New System.Drawing.Point(13, 118)
        Me.nText2.Multiline = True
        Me.nText2.Name = "nText2"
        Me.nText2.Size = New System.Drawing.Size(882, 66)
        Me.nText2.TabIndex = 279
        Me.nText2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label26
        '
        Appearance88.TextHAlignAsString = "Left"
        Me.Label26.Appearance = Appearance88
        Me.Label26.AutoTranslate = True
        Me.Label26.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(13, 12)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(118, 18)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "Text pod položkami :"
        '
        'nText1
        '
        Me.nText1.AutoTranslate = True
        Me.nText1.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nText1.Location = New System.Drawing.Point(13, 32)
        Me.nText1.Multiline = True
        Me.nText1.Name = "nText1"
        Me.nText1.Size = New System.Drawing.Size(882, 62)
        Me.nText1.TabIndex = 278
        Me.nText1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label27
        '
        Appearance89.TextHAlignAsString = "Left"
        Me.Label27.Appearance = Appearance89
        Me.Label27.AutoTranslate = True
        Me.Label27.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(13, 98)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(118, 18)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "Text pod čarou :"
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2015, 12, 16, 14, 54, 14, 809)
        Me.IFormMainBar1.DateTo = New Date(2015, 12, 16, 14, 54, 14, 809)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.Normal
        Me.IFormMainBar1.Description = ""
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
        Me.IFormMainBar1.Size = New System.Drawing.Size(1022, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.LastWeek
        Me.IFormMainBar1.TabIndex = 442
        Me.IFormMainBar1.Text = "ZÁLOHOVÁ FAKTURA"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'Doklad_FakturaZalohova
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(1022, 588)
        Me.Controls.Add(Me.Doklad_FakturaZalohova_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.InfoLabel1)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(950, 580)
        Me.Name = "Doklad_FakturaZalohova"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:539#>"
        Me.Text = "Vydaná zálohová faktura"
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.DT_Vystaveni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Splatnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboFormaUhrady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Rok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl26.ResumeLayout(False)
        Me.UltraTabPageControl27.ResumeLayout(False)
        Me.Doklad_FakturaZalohova_Fill_Panel.ResumeLayout(False)
        Me.ItemsList_Panel.ResumeLayout(False)
        CType(Me.tbItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbItems.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.tbDefault, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDefault.ResumeLayout(False)
        CType(Me.tbVydejky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbVydejky.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.UltraTabPageControl21.ResumeLayout(False)
        Me.UltraTabPageControl21.PerformLayout()
        CType(Me.CboDokladDodavatele_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDokladDodavatele_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDokladDodavatele_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDokladDodavatele_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDokladDodavatele_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDokladDodavatele_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl8.PerformLayout()
        Me.UltraTabPageControl10.ResumeLayout(False)
        Me.UltraTabPageControl10.PerformLayout()
        CType(Me.nText2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nText1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
