Partial Class Doklad_Faktura_Za_Body
    Inherits Ixleza.Controls.IForm

    'NOTE: The following procedure is required by the Window Form Designer
    'It can be modified using the Window Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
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
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Doklad_Faktura_Za_Body))
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("AdminTools")
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RefreshInfo")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("pmTools")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Dobropis")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CopyDoklad")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Stornovat")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("StornoDoklad")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("AdminTools")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RefreshInfo")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Stornovat")
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Dobropis")
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("StornoDoklad")
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CopyDoklad")
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl26 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraTabPageControl27 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraToolbarsDockArea5 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsDockArea6 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsDockArea7 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsDockArea8 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraTabPageControl19 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl21 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl20 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.nText2 = New Ixleza.Controls.ITextEditor
        Me.Label27 = New Ixleza.Controls.ILabel
        Me.nText1 = New Ixleza.Controls.ITextEditor
        Me.Label26 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.cboDopravaPoddoprava = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraToolbarsDockArea1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.LblCislo = New Ixleza.Controls.ILabel
        Me.UltraToolbarsDockArea2 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.lblVystavil = New Ixleza.Controls.ILabel
        Me.lblStredisko = New Ixleza.Controls.ILabel
        Me.UltraToolbarsDockArea3 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraLabel9 = New Ixleza.Controls.ILabel
        Me.UltraToolbarsDockArea4 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.Label36 = New Ixleza.Controls.ILabel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.CboDoprava = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.Label23 = New Ixleza.Controls.ILabel
        Me.nm_Rok = New Ixleza.Controls.INumericEditor
        Me.DT_Vystaveni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label21 = New Ixleza.Controls.ILabel
        Me.CboFormaUhrady = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.DT_ZdanPlneni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.CboMesic = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.DT_Splatnost = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.UltraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnCisDokDod3 = New Ixleza.Controls.IStandardButton
        Me.CboDokladDodavatele_2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label20 = New Ixleza.Controls.ILabel
        Me.TxtDokladDodavatele_2 = New Ixleza.Controls.ITextEditor
        Me.btnCisDokDod2 = New Ixleza.Controls.IStandardButton
        Me.Label25 = New Ixleza.Controls.ILabel
        Me.CboDokladDodavatele_1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CboDokladDodavatele_3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.btnCisDokDod1 = New Ixleza.Controls.IStandardButton
        Me.Label24 = New Ixleza.Controls.ILabel
        Me.TxtDokladDodavatele_1 = New Ixleza.Controls.ITextEditor
        Me.TxtDokladDodavatele_3 = New Ixleza.Controls.ITextEditor
        Me.tbVydejky = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage7 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabSharedControlsPage8 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.pnPredpis = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl24 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl25 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TxtPoznamky1 = New System.Windows.Forms.TextBox
        Me.UltraTabPageControl15 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TxtPoznamky2 = New System.Windows.Forms.TextBox
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnDenikDokladu = New Ixleza.Controls.IStandardButton
        Me.BtnUhrady = New Ixleza.Controls.IStandardButton
        Me.btnPrint = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.Doklad_Faktura_Fill_Panel = New System.Windows.Forms.Panel
        Me.ItemsList_Panel = New System.Windows.Forms.Panel
        Me.btnsCRM = New Ixleza.Controls.IStandardButton
        Me.btnsPrilohy = New Ixleza.Controls.IStandardButton
        Me.tbItems = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.tbDefault = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabSharedControlsPage6 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.btnZmeny = New Ixleza.Controls.NButton(Me.components)
        Me.btnIntrastat = New Ixleza.Controls.IStandardButton
        Me.btnProvereni = New Ixleza.Controls.IStandardButton
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl17 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTextEditor4 = New Ixleza.Controls.ITextEditor
        Me.UltraTabPageControl18 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me._Doklad_Faktura_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Doklad_Faktura_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Doklad_Faktura_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Doklad_Faktura_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar
        Me.Synaptic_Vydej_Polozky1 = New IxleZa.Vydej.ctlPolozkyDokladu
        Me.Zalohy1 = New IxleZa.Vydej.Zalohy
        Me.Doklady_Poznamky1 = New Core.Notes
        Me.CtlPolozkyDokladuSmazane1 = New IxleZa.Vydej.ctlPolozkyDokladuSmazane
        Me.Rozpis_DPH1 = New IxleZa.Vydej.Rozpis_DPH
        Me.CtlOdberatel1 = New IxleZa.Vydej.ctlOdberatel
        Me.CtlPrijemce1 = New IxleZa.Vydej.ctlPrijemce
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.CtlOdberatel2 = New IxleZa.Vydej.ctlOdberatel
        Me.CtlPrijemce2 = New IxleZa.Vydej.ctlPrijemce
        Me.UltraTabPageControl26.SuspendLayout()
        Me.UltraTabPageControl27.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl19.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl21.SuspendLayout()
        Me.UltraTabPageControl20.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.nText2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nText1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.cboDopravaPoddoprava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDoprava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Rok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Vystaveni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboFormaUhrady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_ZdanPlneni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Splatnost, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl13.SuspendLayout()
        CType(Me.CboDokladDodavatele_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDokladDodavatele_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDokladDodavatele_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDokladDodavatele_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDokladDodavatele_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDokladDodavatele_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbVydejky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbVydejky.SuspendLayout()
        Me.pnPredpis.SuspendLayout()
        Me.UltraTabPageControl10.SuspendLayout()
        Me.UltraTabPageControl15.SuspendLayout()
        Me.Doklad_Faktura_Fill_Panel.SuspendLayout()
        Me.ItemsList_Panel.SuspendLayout()
        CType(Me.tbItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbItems.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.tbDefault, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDefault.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.UltraTabPageControl17.SuspendLayout()
        CType(Me.UltraTextEditor4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl18.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Synaptic_Vydej_Polozky1)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraToolbarsDockArea5)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraToolbarsDockArea6)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraToolbarsDockArea7)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraToolbarsDockArea8)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(1, 26)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(1082, 200)
        '
        'UltraToolbarsDockArea5
        '
        Me.UltraToolbarsDockArea5.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea5.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea5.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me.UltraToolbarsDockArea5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea5.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea5.Name = "UltraToolbarsDockArea5"
        Me.UltraToolbarsDockArea5.Size = New System.Drawing.Size(0, 200)
        '
        'UltraToolbarsDockArea6
        '
        Me.UltraToolbarsDockArea6.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea6.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea6.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me.UltraToolbarsDockArea6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea6.Location = New System.Drawing.Point(1082, 0)
        Me.UltraToolbarsDockArea6.Name = "UltraToolbarsDockArea6"
        Me.UltraToolbarsDockArea6.Size = New System.Drawing.Size(0, 200)
        '
        'UltraToolbarsDockArea7
        '
        Me.UltraToolbarsDockArea7.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraToolbarsDockArea7.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me.UltraToolbarsDockArea7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea7.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea7.Name = "UltraToolbarsDockArea7"
        Me.UltraToolbarsDockArea7.Size = New System.Drawing.Size(1082, 0)
        '
        'UltraToolbarsDockArea8
        '
        Me.UltraToolbarsDockArea8.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea8.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea8.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me.UltraToolbarsDockArea8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea8.Location = New System.Drawing.Point(0, 200)
        Me.UltraToolbarsDockArea8.Name = "UltraToolbarsDockArea8"
        Me.UltraToolbarsDockArea8.Size = New System.Drawing.Size(1082, 0)
        '
        'UltraTabPageControl19
        '
        Me.UltraTabPageControl19.Controls.Add(Me.Zalohy1)
        Me.UltraTabPageControl19.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl19.Name = "UltraTabPageControl19"
        Me.UltraTabPageControl19.Size = New System.Drawing.Size(1082, 200)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.CtlPolozkyDokladuSmazane1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(1082, 200)
        '
        'UltraTabPageControl21
        '
        Me.UltraTabPageControl21.Controls.Add(Me.Doklady_Poznamky1)
        Me.UltraTabPageControl21.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl21.Name = "UltraTabPageControl21"
        Me.UltraTabPageControl21.Size = New System.Drawing.Size(1082, 200)
        '
        'UltraTabPageControl20
        '
        Me.UltraTabPageControl20.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl20.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl20.Name = "UltraTabPageControl20"
        Me.UltraTabPageControl20.Size = New System.Drawing.Size(1082, 200)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.nText2)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.nText1)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(1082, 200)
        Me.Panel1.TabIndex = 280
        '
        'nText2
        '
        Appearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.nText2.Appearance = Appearance1
        Me.nText2.AutoTranslate = True
        Me.nText2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nText2.Dock = System.Windows.Forms.DockStyle.Top
        Me.nText2.Location = New System.Drawing.Point(5, 107)
        Me.nText2.Multiline = True
        Me.nText2.Name = "nText2"
        Me.nText2.Size = New System.Drawing.Size(1072, 66)
        Me.nText2.TabIndex = 279
        Me.nText2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label27
        '
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.Label27.Appearance = Appearance2
        Me.Label27.AutoTranslate = True
        Me.Label27.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label27.Location = New System.Drawing.Point(5, 87)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(1072, 20)
        Me.Label27.TabIndex = 1
        Me.Label27.Tag = "<LS:528#>"
        Me.Label27.Text = "Text pod čarou :"
        '
        'nText1
        '
        Appearance3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.nText1.Appearance = Appearance3
        Me.nText1.AutoTranslate = True
        Me.nText1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nText1.Dock = System.Windows.Forms.DockStyle.Top
        Me.nText1.Location = New System.Drawing.Point(5, 25)
        Me.nText1.Multiline = True
        Me.nText1.Name = "nText1"
        Me.nText1.Size = New System.Drawing.Size(1072, 62)
        Me.nText1.TabIndex = 278
        Me.nText1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label26
        '
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.Label26.Appearance = Appearance4
        Me.Label26.AutoTranslate = True
        Me.Label26.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label26.Location = New System.Drawing.Point(5, 5)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(1072, 20)
        Me.Label26.TabIndex = 0
        Me.Label26.Tag = "<LS:527#>"
        Me.Label26.Text = "Text pod položkami :"
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.cboDopravaPoddoprava)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraToolbarsDockArea1)
        Me.UltraTabPageControl7.Controls.Add(Me.LblCislo)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraToolbarsDockArea2)
        Me.UltraTabPageControl7.Controls.Add(Me.lblVystavil)
        Me.UltraTabPageControl7.Controls.Add(Me.lblStredisko)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraToolbarsDockArea3)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel9)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraToolbarsDockArea4)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl7.Controls.Add(Me.Label5)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl7.Controls.Add(Me.Label36)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl7.Controls.Add(Me.CboDoprava)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl7.Controls.Add(Me.Label23)
        Me.UltraTabPageControl7.Controls.Add(Me.nm_Rok)
        Me.UltraTabPageControl7.Controls.Add(Me.DT_Vystaveni)
        Me.UltraTabPageControl7.Controls.Add(Me.Label21)
        Me.UltraTabPageControl7.Controls.Add(Me.CboFormaUhrady)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl7.Controls.Add(Me.DT_ZdanPlneni)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl7.Controls.Add(Me.CboMesic)
        Me.UltraTabPageControl7.Controls.Add(Me.DT_Splatnost)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(1, 36)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(573, 173)
        '
        'cboDopravaPoddoprava
        '
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.cboDopravaPoddoprava.Appearance = Appearance5
        Me.cboDopravaPoddoprava.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboDopravaPoddoprava.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboDopravaPoddoprava.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDopravaPoddoprava.Location = New System.Drawing.Point(344, 126)
        Me.cboDopravaPoddoprava.Name = "cboDopravaPoddoprava"
        Me.cboDopravaPoddoprava.Size = New System.Drawing.Size(216, 19)
        Me.cboDopravaPoddoprava.TabIndex = 331
        Me.cboDopravaPoddoprava.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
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
        Appearance6.FontData.Name = "Tahoma"
        Appearance6.FontData.SizeInPoints = 8.25!
        Appearance6.ForeColor = System.Drawing.Color.Black
        Appearance6.TextHAlignAsString = "Left"
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblCislo.Appearance = Appearance6
        Me.LblCislo.AutoTranslate = True
        Me.LblCislo.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCislo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblCislo.ForeColor = System.Drawing.Color.Crimson
        Me.LblCislo.Location = New System.Drawing.Point(120, 4)
        Me.LblCislo.Name = "LblCislo"
        Me.LblCislo.Size = New System.Drawing.Size(143, 17)
        Me.LblCislo.TabIndex = 12
        Me.LblCislo.Text = "2003001001"
        '
        'UltraToolbarsDockArea2
        '
        Me.UltraToolbarsDockArea2.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea2.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea2.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me.UltraToolbarsDockArea2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea2.Location = New System.Drawing.Point(573, 0)
        Me.UltraToolbarsDockArea2.Name = "UltraToolbarsDockArea2"
        Me.UltraToolbarsDockArea2.Size = New System.Drawing.Size(0, 173)
        '
        'lblVystavil
        '
        Me.lblVystavil.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.FontData.Name = "Tahoma"
        Appearance7.FontData.SizeInPoints = 8.25!
        Appearance7.ForeColor = System.Drawing.Color.Black
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblVystavil.Appearance = Appearance7
        Me.lblVystavil.AutoTranslate = True
        Me.lblVystavil.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblVystavil.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblVystavil.ForeColor = System.Drawing.Color.Crimson
        Me.lblVystavil.Location = New System.Drawing.Point(121, 24)
        Me.lblVystavil.Name = "lblVystavil"
        Me.lblVystavil.Size = New System.Drawing.Size(446, 17)
        Me.lblVystavil.TabIndex = 325
        Me.lblVystavil.Text = "2003001001"
        '
        'lblStredisko
        '
        Me.lblStredisko.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.FontData.Name = "Tahoma"
        Appearance8.FontData.SizeInPoints = 8.25!
        Appearance8.ForeColor = System.Drawing.Color.Black
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblStredisko.Appearance = Appearance8
        Me.lblStredisko.AutoTranslate = True
        Me.lblStredisko.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblStredisko.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStredisko.ForeColor = System.Drawing.Color.Crimson
        Me.lblStredisko.Location = New System.Drawing.Point(335, 5)
        Me.lblStredisko.Name = "lblStredisko"
        Me.lblStredisko.Size = New System.Drawing.Size(233, 17)
        Me.lblStredisko.TabIndex = 324
        Me.lblStredisko.Text = "2003001001"
        '
        'UltraToolbarsDockArea3
        '
        Me.UltraToolbarsDockArea3.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraToolbarsDockArea3.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me.UltraToolbarsDockArea3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea3.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea3.Name = "UltraToolbarsDockArea3"
        Me.UltraToolbarsDockArea3.Size = New System.Drawing.Size(573, 0)
        '
        'UltraLabel9
        '
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance9
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Location = New System.Drawing.Point(263, 4)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(72, 17)
        Me.UltraLabel9.TabIndex = 323
        Me.UltraLabel9.Tag = "<LS:513#>"
        Me.UltraLabel9.Text = "Středisko :"
        '
        'UltraToolbarsDockArea4
        '
        Me.UltraToolbarsDockArea4.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea4.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea4.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me.UltraToolbarsDockArea4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea4.Location = New System.Drawing.Point(0, 173)
        Me.UltraToolbarsDockArea4.Name = "UltraToolbarsDockArea4"
        Me.UltraToolbarsDockArea4.Size = New System.Drawing.Size(573, 0)
        '
        'UltraLabel8
        '
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance10
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Location = New System.Drawing.Point(6, 22)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(112, 20)
        Me.UltraLabel8.TabIndex = 322
        Me.UltraLabel8.Tag = "<LS:514#>"
        Me.UltraLabel8.Text = "Vystavil :"
        '
        'Label5
        '
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.Label5.Appearance = Appearance11
        Me.Label5.AutoTranslate = True
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(6, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 20)
        Me.Label5.TabIndex = 111
        Me.Label5.Tag = "<LS:518#>"
        Me.Label5.Text = "Datum :"
        '
        'UltraLabel6
        '
        Appearance12.TextHAlignAsString = "Left"
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance12
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Location = New System.Drawing.Point(317, 44)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(92, 16)
        Me.UltraLabel6.TabIndex = 321
        Me.UltraLabel6.Tag = "<LS:517#>"
        Me.UltraLabel6.Text = "Splatnost"
        '
        'Label36
        '
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.Label36.Appearance = Appearance13
        Me.Label36.AutoTranslate = True
        Me.Label36.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(6, 105)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(112, 20)
        Me.Label36.TabIndex = 288
        Me.Label36.Tag = "<LS:520#>"
        Me.Label36.Text = "Forma úhrady :"
        '
        'UltraLabel5
        '
        Appearance14.TextHAlignAsString = "Left"
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance14
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Location = New System.Drawing.Point(218, 44)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(92, 16)
        Me.UltraLabel5.TabIndex = 320
        Me.UltraLabel5.Tag = "<LS:516#>"
        Me.UltraLabel5.Text = "DUZP"
        '
        'CboDoprava
        '
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Me.CboDoprava.Appearance = Appearance15
        Me.CboDoprava.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDoprava.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboDoprava.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDoprava.Location = New System.Drawing.Point(120, 126)
        Me.CboDoprava.Name = "CboDoprava"
        Me.CboDoprava.Size = New System.Drawing.Size(216, 19)
        Me.CboDoprava.TabIndex = 249
        Me.CboDoprava.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance16.TextHAlignAsString = "Left"
        Appearance16.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance16
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Location = New System.Drawing.Point(120, 44)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(92, 16)
        Me.UltraLabel4.TabIndex = 319
        Me.UltraLabel4.Tag = "<LS:515#>"
        Me.UltraLabel4.Text = "Vystavení"
        '
        'Label23
        '
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.Label23.Appearance = Appearance17
        Me.Label23.AutoTranslate = True
        Me.Label23.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(6, 126)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(112, 20)
        Me.Label23.TabIndex = 250
        Me.Label23.Tag = "<LS:521#>"
        Me.Label23.Text = "Způsob dopravy :"
        '
        'nm_Rok
        '
        Me.nm_Rok.AcceptNegative = False
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.nm_Rok.Appearance = Appearance18
        Me.nm_Rok.AutoRound = False
        Me.nm_Rok.AutoTranslate = True
        Me.nm_Rok.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Rok.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.nm_Rok.FormatString = "####"
        Me.nm_Rok.IsCurrencyEditor = False
        Me.nm_Rok.Location = New System.Drawing.Point(345, 84)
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
        'DT_Vystaveni
        '
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Me.DT_Vystaveni.Appearance = Appearance19
        Me.DT_Vystaveni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Vystaveni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.DT_Vystaveni.DateButtons.Add(DateButton3)
        Me.DT_Vystaveni.Location = New System.Drawing.Point(120, 61)
        Me.DT_Vystaveni.Name = "DT_Vystaveni"
        Me.DT_Vystaveni.NonAutoSizeHeight = 23
        Me.DT_Vystaveni.Size = New System.Drawing.Size(92, 21)
        Me.DT_Vystaveni.TabIndex = 1
        Me.DT_Vystaveni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Vystaveni.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Label21
        '
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextVAlignAsString = "Middle"
        Me.Label21.Appearance = Appearance20
        Me.Label21.AutoTranslate = True
        Me.Label21.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(6, 4)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(112, 17)
        Me.Label21.TabIndex = 13
        Me.Label21.Tag = "<LS:512#>"
        Me.Label21.Text = "Číslo faktury :"
        '
        'CboFormaUhrady
        '
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Me.CboFormaUhrady.Appearance = Appearance21
        Me.CboFormaUhrady.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboFormaUhrady.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboFormaUhrady.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboFormaUhrady.Location = New System.Drawing.Point(120, 105)
        Me.CboFormaUhrady.Name = "CboFormaUhrady"
        Me.CboFormaUhrady.Size = New System.Drawing.Size(291, 19)
        Me.CboFormaUhrady.TabIndex = 289
        Me.CboFormaUhrady.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance22.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance22
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(269, 85)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(75, 20)
        Me.UltraLabel2.TabIndex = 318
        Me.UltraLabel2.Tag = "<LS:522#>"
        Me.UltraLabel2.Text = "Účetní rok :"
        '
        'DT_ZdanPlneni
        '
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.DT_ZdanPlneni.Appearance = Appearance23
        Me.DT_ZdanPlneni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_ZdanPlneni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.DT_ZdanPlneni.DateButtons.Add(DateButton1)
        Me.DT_ZdanPlneni.Location = New System.Drawing.Point(218, 61)
        Me.DT_ZdanPlneni.Name = "DT_ZdanPlneni"
        Me.DT_ZdanPlneni.NonAutoSizeHeight = 23
        Me.DT_ZdanPlneni.Size = New System.Drawing.Size(92, 21)
        Me.DT_ZdanPlneni.TabIndex = 112
        Me.DT_ZdanPlneni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_ZdanPlneni.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'UltraLabel3
        '
        Appearance24.TextHAlignAsString = "Right"
        Appearance24.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance24
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(2, 82)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(116, 20)
        Me.UltraLabel3.TabIndex = 317
        Me.UltraLabel3.Tag = "<LS:519#>"
        Me.UltraLabel3.Text = "Účetní měsíc :"
        '
        'CboMesic
        '
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Me.CboMesic.Appearance = Appearance25
        Me.CboMesic.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboMesic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboMesic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboMesic.Location = New System.Drawing.Point(120, 84)
        Me.CboMesic.Name = "CboMesic"
        Me.CboMesic.Size = New System.Drawing.Size(143, 19)
        Me.CboMesic.TabIndex = 316
        Me.CboMesic.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'DT_Splatnost
        '
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Me.DT_Splatnost.Appearance = Appearance26
        Me.DT_Splatnost.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Splatnost.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.DT_Splatnost.DateButtons.Add(DateButton2)
        Me.DT_Splatnost.Location = New System.Drawing.Point(316, 61)
        Me.DT_Splatnost.Name = "DT_Splatnost"
        Me.DT_Splatnost.NonAutoSizeHeight = 23
        Me.DT_Splatnost.Size = New System.Drawing.Size(94, 21)
        Me.DT_Splatnost.TabIndex = 114
        Me.DT_Splatnost.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Splatnost.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.TxtPoznamka)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(573, 173)
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.TxtPoznamka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPoznamka.Location = New System.Drawing.Point(0, 0)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(573, 173)
        Me.TxtPoznamka.TabIndex = 277
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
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
        Me.UltraTabPageControl13.Size = New System.Drawing.Size(573, 173)
        '
        'btnCisDokDod3
        '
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
        Appearance27.BorderColor = System.Drawing.Color.Silver
        Me.CboDokladDodavatele_2.Appearance = Appearance27
        Me.CboDokladDodavatele_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDokladDodavatele_2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboDokladDodavatele_2.Location = New System.Drawing.Point(73, 31)
        Me.CboDokladDodavatele_2.Name = "CboDokladDodavatele_2"
        Me.CboDokladDodavatele_2.Size = New System.Drawing.Size(150, 19)
        Me.CboDokladDodavatele_2.TabIndex = 279
        Me.CboDokladDodavatele_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label20
        '
        Appearance28.TextHAlignAsString = "Right"
        Me.Label20.Appearance = Appearance28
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
        Appearance29.BorderColor = System.Drawing.Color.Silver
        Me.TxtDokladDodavatele_2.Appearance = Appearance29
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
        Appearance30.TextHAlignAsString = "Right"
        Me.Label25.Appearance = Appearance30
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
        Appearance31.BorderColor = System.Drawing.Color.Silver
        Me.CboDokladDodavatele_1.Appearance = Appearance31
        Me.CboDokladDodavatele_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDokladDodavatele_1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboDokladDodavatele_1.Location = New System.Drawing.Point(73, 9)
        Me.CboDokladDodavatele_1.Name = "CboDokladDodavatele_1"
        Me.CboDokladDodavatele_1.Size = New System.Drawing.Size(150, 19)
        Me.CboDokladDodavatele_1.TabIndex = 251
        Me.CboDokladDodavatele_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboDokladDodavatele_3
        '
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Me.CboDokladDodavatele_3.Appearance = Appearance32
        Me.CboDokladDodavatele_3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDokladDodavatele_3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboDokladDodavatele_3.Location = New System.Drawing.Point(73, 53)
        Me.CboDokladDodavatele_3.Name = "CboDokladDodavatele_3"
        Me.CboDokladDodavatele_3.Size = New System.Drawing.Size(150, 19)
        Me.CboDokladDodavatele_3.TabIndex = 282
        Me.CboDokladDodavatele_3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnCisDokDod1
        '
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
        Appearance33.TextHAlignAsString = "Right"
        Me.Label24.Appearance = Appearance33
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
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Me.TxtDokladDodavatele_1.Appearance = Appearance34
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
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Me.TxtDokladDodavatele_3.Appearance = Appearance35
        Me.TxtDokladDodavatele_3.AutoTranslate = True
        Me.TxtDokladDodavatele_3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtDokladDodavatele_3.Location = New System.Drawing.Point(225, 53)
        Me.TxtDokladDodavatele_3.Name = "TxtDokladDodavatele_3"
        Me.TxtDokladDodavatele_3.Size = New System.Drawing.Size(165, 19)
        Me.TxtDokladDodavatele_3.TabIndex = 284
        Me.TxtDokladDodavatele_3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tbVydejky
        '
        Me.tbVydejky.AccessibleName = ""
        Appearance36.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance36.BackColor2 = System.Drawing.Color.White
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop20Bright
        Appearance36.BorderColor = System.Drawing.Color.DarkGray
        Appearance36.FontData.BoldAsString = "True"
        Appearance36.FontData.Name = "Tahoma"
        Me.tbVydejky.ActiveTabAppearance = Appearance36
        Appearance37.BackColor = System.Drawing.SystemColors.Control
        Appearance37.BorderColor = System.Drawing.Color.Silver
        Me.tbVydejky.Appearance = Appearance37
        Me.tbVydejky.AutoTranslate = True
        Appearance38.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance38.BorderColor = System.Drawing.Color.DarkGray
        Me.tbVydejky.ClientAreaAppearance = Appearance38
        Me.tbVydejky.Controls.Add(Me.UltraTabSharedControlsPage7)
        Me.tbVydejky.Controls.Add(Me.UltraTabSharedControlsPage8)
        Me.tbVydejky.Controls.Add(Me.UltraTabPageControl26)
        Me.tbVydejky.Controls.Add(Me.UltraTabPageControl27)
        Me.tbVydejky.Dock = System.Windows.Forms.DockStyle.Left
        Me.tbVydejky.ImageSize = New System.Drawing.Size(24, 24)
        Me.tbVydejky.Location = New System.Drawing.Point(5, 5)
        Me.tbVydejky.Name = "tbVydejky"
        Me.tbVydejky.SharedControlsPage = Me.UltraTabSharedControlsPage7
        Me.tbVydejky.Size = New System.Drawing.Size(491, 210)
        Me.tbVydejky.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbVydejky.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbVydejky.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Appearance39.BackColor = System.Drawing.SystemColors.Control
        Me.tbVydejky.TabHeaderAreaAppearance = Appearance39
        Me.tbVydejky.TabIndex = 437
        Me.tbVydejky.TabPadding = New System.Drawing.Size(2, 5)
        UltraTab1.TabPage = Me.UltraTabPageControl26
        UltraTab1.Text = "Odběratel"
        UltraTab2.TabPage = Me.UltraTabPageControl27
        UltraTab2.Text = "Příjemce"
        Me.tbVydejky.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.tbVydejky.UseAppStyling = False
        Me.tbVydejky.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbVydejky.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage7
        '
        Me.UltraTabSharedControlsPage7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage7.Name = "UltraTabSharedControlsPage7"
        Me.UltraTabSharedControlsPage7.Size = New System.Drawing.Size(489, 173)
        '
        'UltraTabSharedControlsPage8
        '
        Me.UltraTabSharedControlsPage8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage8.Name = "UltraTabSharedControlsPage8"
        Me.UltraTabSharedControlsPage8.Size = New System.Drawing.Size(701, 285)
        '
        'pnPredpis
        '
        Me.pnPredpis.Controls.Add(Me.UltraLabel1)
        Me.pnPredpis.Controls.Add(Me.Rozpis_DPH1)
        Me.pnPredpis.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnPredpis.Location = New System.Drawing.Point(0, 453)
        Me.pnPredpis.Name = "pnPredpis"
        Me.pnPredpis.Size = New System.Drawing.Size(1084, 111)
        Me.pnPredpis.TabIndex = 1
        '
        'UltraLabel1
        '
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel1.Location = New System.Drawing.Point(1082, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(2, 111)
        Me.UltraLabel1.TabIndex = 337
        '
        'UltraTabPageControl24
        '
        Me.UltraTabPageControl24.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl24.Name = "UltraTabPageControl24"
        Me.UltraTabPageControl24.Size = New System.Drawing.Size(492, 169)
        '
        'UltraTabPageControl25
        '
        Me.UltraTabPageControl25.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl25.Name = "UltraTabPageControl25"
        Me.UltraTabPageControl25.Size = New System.Drawing.Size(492, 169)
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(513, 223)
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.Controls.Add(Me.TxtPoznamky1)
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(488, 175)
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
        Me.TxtPoznamky1.Size = New System.Drawing.Size(488, 175)
        Me.TxtPoznamky1.TabIndex = 197
        '
        'UltraTabPageControl15
        '
        Me.UltraTabPageControl15.Controls.Add(Me.TxtPoznamky2)
        Me.UltraTabPageControl15.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl15.Name = "UltraTabPageControl15"
        Me.UltraTabPageControl15.Size = New System.Drawing.Size(488, 175)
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
        Me.TxtPoznamky2.Size = New System.Drawing.Size(488, 175)
        Me.TxtPoznamky2.TabIndex = 198
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(1002, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 34
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnDenikDokladu
        '
        Me.BtnDenikDokladu.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance40.Image = My.Resources.Resources.Book_Dictionary
        Appearance40.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnDenikDokladu.Appearance = Appearance40
        Me.BtnDenikDokladu.AutoTranslate = True
        Me.BtnDenikDokladu.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnDenikDokladu.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnDenikDokladu.Location = New System.Drawing.Point(688, 9)
        Me.BtnDenikDokladu.Name = "BtnDenikDokladu"
        Me.BtnDenikDokladu.ShowOutline = False
        Me.BtnDenikDokladu.Size = New System.Drawing.Size(72, 25)
        Me.BtnDenikDokladu.TabIndex = 315
        Me.BtnDenikDokladu.Text = "Účtování"
        '
        'BtnUhrady
        '
        Me.BtnUhrady.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance41.Image = My.Resources.Resources.Certificate_Information
        Appearance41.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnUhrady.Appearance = Appearance41
        Me.BtnUhrady.AutoTranslate = True
        Me.BtnUhrady.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnUhrady.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnUhrady.Location = New System.Drawing.Point(766, 9)
        Me.BtnUhrady.Name = "BtnUhrady"
        Me.BtnUhrady.ShowOutline = False
        Me.BtnUhrady.Size = New System.Drawing.Size(74, 25)
        Me.BtnUhrady.TabIndex = 314
        Me.BtnUhrady.Text = "Úhrady"
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance42.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnPrint.Appearance = Appearance42
        Me.btnPrint.AutoTranslate = True
        Me.btnPrint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnPrint.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnPrint.Location = New System.Drawing.Point(846, 9)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.ShowOutline = False
        Me.btnPrint.Size = New System.Drawing.Size(72, 25)
        Me.btnPrint.TabIndex = 278
        Me.btnPrint.Tag = "<LS:532#>"
        Me.btnPrint.Text = "Tisk"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance43.Image = My.Resources.Resources.Save_16
        Me.BtnOK.Appearance = Appearance43
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnOK.Location = New System.Drawing.Point(924, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 33
        Me.BtnOK.Tag = ""
        Me.BtnOK.Text = "Uložit"
        '
        'Doklad_Faktura_Fill_Panel
        '
        Me.Doklad_Faktura_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.Doklad_Faktura_Fill_Panel.Controls.Add(Me.ItemsList_Panel)
        Me.Doklad_Faktura_Fill_Panel.Controls.Add(Me.Panel3)
        Me.Doklad_Faktura_Fill_Panel.Controls.Add(Me.pnPredpis)
        Me.Doklad_Faktura_Fill_Panel.Controls.Add(Me.Panel4)
        Me.Doklad_Faktura_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Doklad_Faktura_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Doklad_Faktura_Fill_Panel.Location = New System.Drawing.Point(0, 65)
        Me.Doklad_Faktura_Fill_Panel.Name = "Doklad_Faktura_Fill_Panel"
        Me.Doklad_Faktura_Fill_Panel.Size = New System.Drawing.Size(1084, 564)
        Me.Doklad_Faktura_Fill_Panel.TabIndex = 0
        '
        'ItemsList_Panel
        '
        Me.ItemsList_Panel.BackColor = System.Drawing.Color.DimGray
        Me.ItemsList_Panel.Controls.Add(Me.btnsCRM)
        Me.ItemsList_Panel.Controls.Add(Me.btnsPrilohy)
        Me.ItemsList_Panel.Controls.Add(Me.tbItems)
        Me.ItemsList_Panel.Controls.Add(Me.Panel2)
        Me.ItemsList_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemsList_Panel.Location = New System.Drawing.Point(0, 220)
        Me.ItemsList_Panel.Name = "ItemsList_Panel"
        Me.ItemsList_Panel.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.ItemsList_Panel.Size = New System.Drawing.Size(1084, 232)
        Me.ItemsList_Panel.TabIndex = 440
        '
        'btnsCRM
        '
        Me.btnsCRM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance44.BackColor = System.Drawing.Color.DarkGray
        Appearance44.BackColor2 = System.Drawing.Color.DimGray
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance44.BorderColor = System.Drawing.Color.DimGray
        Appearance44.ForeColor = System.Drawing.Color.White
        Appearance44.Image = My.Resources.Resources.users
        Me.btnsCRM.Appearance = Appearance44
        Me.btnsCRM.AutoTranslate = True
        Me.btnsCRM.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Appearance45.BackColor = System.Drawing.Color.LightGray
        Appearance45.BackColor2 = System.Drawing.Color.DarkGray
        Me.btnsCRM.HotTrackAppearance = Appearance45
        Me.btnsCRM.Location = New System.Drawing.Point(1007, 4)
        Me.btnsCRM.Name = "btnsCRM"
        Me.btnsCRM.Padding = New System.Drawing.Size(2, 0)
        Appearance46.BackColor = System.Drawing.Color.Gray
        Appearance46.BackColor2 = System.Drawing.Color.DimGray
        Me.btnsCRM.PressedAppearance = Appearance46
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
        Appearance47.BackColor = System.Drawing.Color.DarkGray
        Appearance47.BackColor2 = System.Drawing.Color.DimGray
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance47.BorderColor = System.Drawing.Color.DimGray
        Appearance47.ForeColor = System.Drawing.Color.White
        Appearance47.Image = My.Resources.Resources.clip
        Me.btnsPrilohy.Appearance = Appearance47
        Me.btnsPrilohy.AutoTranslate = True
        Me.btnsPrilohy.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Appearance48.BackColor = System.Drawing.Color.LightGray
        Appearance48.BackColor2 = System.Drawing.Color.DarkGray
        Me.btnsPrilohy.HotTrackAppearance = Appearance48
        Me.btnsPrilohy.Location = New System.Drawing.Point(925, 4)
        Me.btnsPrilohy.Name = "btnsPrilohy"
        Me.btnsPrilohy.Padding = New System.Drawing.Size(2, 0)
        Appearance49.BackColor = System.Drawing.Color.Gray
        Appearance49.BackColor2 = System.Drawing.Color.DimGray
        Me.btnsPrilohy.PressedAppearance = Appearance49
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
        Appearance50.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance50.BackColor2 = System.Drawing.Color.White
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37
        Appearance50.BorderColor = System.Drawing.Color.Transparent
        Appearance50.BorderColor2 = System.Drawing.Color.Transparent
        Appearance50.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance50.FontData.BoldAsString = "True"
        Appearance50.FontData.Name = "Tahoma"
        Appearance50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbItems.ActiveTabAppearance = Appearance50
        Appearance51.BackColor = System.Drawing.Color.Transparent
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance51.BorderColor = System.Drawing.Color.Transparent
        Appearance51.FontData.Name = "Tahoma"
        Appearance51.FontData.SizeInPoints = 9.0!
        Appearance51.ForeColor = System.Drawing.Color.White
        Appearance51.Image = My.Resources.Resources.doc_delete
        Me.tbItems.Appearance = Appearance51
        Me.tbItems.AutoTranslate = True
        Appearance52.BackColor = System.Drawing.SystemColors.Control
        Appearance52.BackColor2 = System.Drawing.SystemColors.Control
        Appearance52.BorderColor = System.Drawing.Color.White
        Me.tbItems.ClientAreaAppearance = Appearance52
        Me.tbItems.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.tbItems.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbItems.Controls.Add(Me.UltraTabPageControl3)
        Me.tbItems.Controls.Add(Me.UltraTabPageControl19)
        Me.tbItems.Controls.Add(Me.UltraTabPageControl20)
        Me.tbItems.Controls.Add(Me.UltraTabPageControl21)
        Me.tbItems.Controls.Add(Me.UltraTabPageControl2)
        Me.tbItems.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance53.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance53.FontData.UnderlineAsString = "True"
        Appearance53.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tbItems.HotTrackAppearance = Appearance53
        Me.tbItems.InterRowSpacing = New Infragistics.Win.DefaultableInteger(5)
        Me.tbItems.InterTabSpacing = New Infragistics.Win.DefaultableInteger(4)
        Me.tbItems.Location = New System.Drawing.Point(0, 5)
        Me.tbItems.MaxVisibleTabRows = 1
        Me.tbItems.Name = "tbItems"
        Me.tbItems.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.tbItems.Size = New System.Drawing.Size(1084, 227)
        Me.tbItems.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbItems.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(4)
        Me.tbItems.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Appearance54.BackColor = System.Drawing.Color.Gray
        Appearance54.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance54.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.tbItems.TabHeaderAreaAppearance = Appearance54
        Me.tbItems.TabIndex = 439
        Me.tbItems.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        Me.tbItems.TabPadding = New System.Drawing.Size(2, 4)
        Appearance55.Image = My.Resources.Resources.doc_lines
        UltraTab3.Appearance = Appearance55
        UltraTab3.Key = "PL"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Položky dokladu"
        Appearance56.Image = My.Resources.Resources.cur_euro
        UltraTab4.Appearance = Appearance56
        UltraTab4.Key = "ZP"
        UltraTab4.TabPage = Me.UltraTabPageControl19
        UltraTab4.Text = "Přijaté zálohy"
        UltraTab7.Key = "OP"
        UltraTab7.TabPage = Me.UltraTabPageControl2
        UltraTab7.Text = "Odstraněné položky"
        Appearance57.Image = My.Resources.Resources.spechbubble_sq_line
        UltraTab5.Appearance = Appearance57
        UltraTab5.Key = "PO"
        UltraTab5.TabPage = Me.UltraTabPageControl21
        UltraTab5.Text = "Komentáře (poznámky)"
        Appearance58.Image = My.Resources.Resources.text_letter_t
        UltraTab6.Appearance = Appearance58
        UltraTab6.Key = "TE"
        UltraTab6.TabPage = Me.UltraTabPageControl20
        UltraTab6.Text = "Vlastní texty"
        Me.tbItems.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab4, UltraTab7, UltraTab5, UltraTab6})
        Me.tbItems.UseAppStyling = False
        Me.tbItems.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.tbItems.UseMnemonics = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbItems.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(1082, 200)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gray
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1084, 4)
        Me.Panel2.TabIndex = 440
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.DarkGray
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 452)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1084, 1)
        Me.Panel3.TabIndex = 417
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4.Controls.Add(Me.tbDefault)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.tbVydejky)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel4.Size = New System.Drawing.Size(1084, 220)
        Me.Panel4.TabIndex = 434
        '
        'tbDefault
        '
        Me.tbDefault.AccessibleName = ""
        Appearance59.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance59.BackColor2 = System.Drawing.Color.White
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop20Bright
        Appearance59.BorderColor = System.Drawing.Color.DarkGray
        Appearance59.FontData.BoldAsString = "True"
        Appearance59.FontData.Name = "Tahoma"
        Me.tbDefault.ActiveTabAppearance = Appearance59
        Appearance60.BackColor = System.Drawing.SystemColors.Control
        Appearance60.BorderColor = System.Drawing.Color.Silver
        Me.tbDefault.Appearance = Appearance60
        Me.tbDefault.AutoTranslate = True
        Appearance61.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance61.BorderColor = System.Drawing.Color.DarkGray
        Me.tbDefault.ClientAreaAppearance = Appearance61
        Me.tbDefault.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbDefault.Controls.Add(Me.UltraTabSharedControlsPage6)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl7)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl1)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl13)
        Me.tbDefault.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbDefault.ImageSize = New System.Drawing.Size(24, 24)
        Me.tbDefault.Location = New System.Drawing.Point(504, 5)
        Me.tbDefault.Name = "tbDefault"
        Me.tbDefault.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tbDefault.Size = New System.Drawing.Size(575, 210)
        Me.tbDefault.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDefault.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDefault.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Appearance62.BackColor = System.Drawing.SystemColors.Control
        Me.tbDefault.TabHeaderAreaAppearance = Appearance62
        Me.tbDefault.TabIndex = 438
        Me.tbDefault.TabPadding = New System.Drawing.Size(2, 5)
        UltraTab9.TabPage = Me.UltraTabPageControl7
        UltraTab9.Text = "Obecné"
        UltraTab10.Key = "POZ"
        UltraTab10.TabPage = Me.UltraTabPageControl1
        UltraTab10.Text = "Poznámka"
        UltraTab8.TabPage = Me.UltraTabPageControl13
        UltraTab8.Text = "Ostatní doklady"
        Me.tbDefault.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab9, UltraTab10, UltraTab8})
        Me.tbDefault.UseAppStyling = False
        Me.tbDefault.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbDefault.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(573, 173)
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
        Me.Panel5.Size = New System.Drawing.Size(8, 210)
        Me.Panel5.TabIndex = 415
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.btnZmeny)
        Me.Panel6.Controls.Add(Me.btnIntrastat)
        Me.Panel6.Controls.Add(Me.btnProvereni)
        Me.Panel6.Controls.Add(Me.BtnDenikDokladu)
        Me.Panel6.Controls.Add(Me.BtnUhrady)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.btnPrint)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 629)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1084, 44)
        Me.Panel6.TabIndex = 428
        '
        'btnZmeny
        '
        Appearance63.BackColor = System.Drawing.Color.LightGray
        Appearance63.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance63.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.GlassLeft37Bright
        Appearance63.BorderColor = System.Drawing.Color.DarkGray
        Appearance63.FontData.BoldAsString = "False"
        Appearance63.Image = My.Resources.Resources.Pen_16
        Appearance63.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance63.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance63.TextHAlignAsString = "Center"
        Appearance63.TextVAlignAsString = "Middle"
        Me.btnZmeny.Appearance = Appearance63
        Me.btnZmeny.AutoTranslate = False
        Me.btnZmeny.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnZmeny.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnZmeny.Checked = False
        Appearance64.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance64.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance64.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance64.ForeColor = System.Drawing.Color.White
        Me.btnZmeny.HotTrackAppearance = Appearance64
        Me.btnZmeny.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnZmeny.Location = New System.Drawing.Point(107, 9)
        Me.btnZmeny.Name = "btnZmeny"
        Me.btnZmeny.Size = New System.Drawing.Size(28, 25)
        Me.btnZmeny.TabIndex = 380
        Me.btnZmeny.Text = " "
        Me.btnZmeny.UseAppStyling = False
        Me.btnZmeny.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnZmeny.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnIntrastat
        '
        Me.btnIntrastat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance65.Image = My.Resources.Resources.euro_currency_sign__1_
        Appearance65.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnIntrastat.Appearance = Appearance65
        Me.btnIntrastat.AutoTranslate = True
        Me.btnIntrastat.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnIntrastat.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnIntrastat.Location = New System.Drawing.Point(610, 9)
        Me.btnIntrastat.Name = "btnIntrastat"
        Me.btnIntrastat.ShowOutline = False
        Me.btnIntrastat.Size = New System.Drawing.Size(72, 25)
        Me.btnIntrastat.TabIndex = 354
        Me.btnIntrastat.Tag = ""
        Me.btnIntrastat.Text = "Intrastat"
        '
        'btnProvereni
        '
        Appearance66.Image = My.Resources.Resources.Document_Security_Check
        Me.btnProvereni.Appearance = Appearance66
        Me.btnProvereni.AutoTranslate = True
        Me.btnProvereni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnProvereni.Location = New System.Drawing.Point(12, 9)
        Me.btnProvereni.Name = "btnProvereni"
        Me.btnProvereni.ShowOutline = False
        Me.btnProvereni.Size = New System.Drawing.Size(89, 25)
        Me.btnProvereni.TabIndex = 353
        Me.btnProvereni.Tag = "<LS:529#>"
        Me.btnProvereni.Text = "Prověření"
        '
        'UltraLabel7
        '
        Appearance67.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance67.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance67.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance67
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(1084, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl17
        '
        Me.UltraTabPageControl17.Controls.Add(Me.UltraTextEditor4)
        Me.UltraTabPageControl17.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl17.Name = "UltraTabPageControl17"
        Me.UltraTabPageControl17.Size = New System.Drawing.Size(488, 164)
        '
        'UltraTextEditor4
        '
        Me.UltraTextEditor4.AutoTranslate = True
        Me.UltraTextEditor4.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraTextEditor4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTextEditor4.Location = New System.Drawing.Point(0, 0)
        Me.UltraTextEditor4.Multiline = True
        Me.UltraTextEditor4.Name = "UltraTextEditor4"
        Me.UltraTextEditor4.Size = New System.Drawing.Size(488, 164)
        Me.UltraTextEditor4.TabIndex = 4
        Me.UltraTextEditor4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl18
        '
        Me.UltraTabPageControl18.Controls.Add(Me.TextBox1)
        Me.UltraTabPageControl18.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl18.Name = "UltraTabPageControl18"
        Me.UltraTabPageControl18.Size = New System.Drawing.Size(488, 164)
        '
        'TextBox1
        '
        Me.TextBox1.AcceptsReturn = True
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox1.Location = New System.Drawing.Point(0, 0)
        Me.TextBox1.MaxLength = 500
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox1.Size = New System.Drawing.Size(488, 164)
        Me.TextBox1.TabIndex = 197
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.CtlOdberatel2)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(449, 169)
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.CtlPrijemce2)
        Me.UltraTabPageControl8.Controls.Add(Me.TextBox3)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(449, 169)
        '
        'TextBox3
        '
        Me.TextBox3.AcceptsReturn = True
        Me.TextBox3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox3.Location = New System.Drawing.Point(0, 0)
        Me.TextBox3.MaxLength = 500
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox3.Size = New System.Drawing.Size(449, 169)
        Me.TextBox3.TabIndex = 198
        '
        '_Doklad_Faktura_Toolbars_Dock_Area_Left
        '
        Me._Doklad_Faktura_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Doklad_Faktura_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.WhiteSmoke
        Me._Doklad_Faktura_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Doklad_Faktura_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Doklad_Faktura_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 35)
        Me._Doklad_Faktura_Toolbars_Dock_Area_Left.Name = "_Doklad_Faktura_Toolbars_Dock_Area_Left"
        Me._Doklad_Faktura_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 638)
        Me._Doklad_Faktura_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Doklad_Faktura_Toolbars_Dock_Area_Right
        '
        Me._Doklad_Faktura_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Doklad_Faktura_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.WhiteSmoke
        Me._Doklad_Faktura_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Doklad_Faktura_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Doklad_Faktura_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1084, 35)
        Me._Doklad_Faktura_Toolbars_Dock_Area_Right.Name = "_Doklad_Faktura_Toolbars_Dock_Area_Right"
        Me._Doklad_Faktura_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 638)
        Me._Doklad_Faktura_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Doklad_Faktura_Toolbars_Dock_Area_Top
        '
        Me._Doklad_Faktura_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Doklad_Faktura_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.WhiteSmoke
        Me._Doklad_Faktura_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Doklad_Faktura_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Doklad_Faktura_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 35)
        Me._Doklad_Faktura_Toolbars_Dock_Area_Top.Name = "_Doklad_Faktura_Toolbars_Dock_Area_Top"
        Me._Doklad_Faktura_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1084, 0)
        Me._Doklad_Faktura_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Doklad_Faktura_Toolbars_Dock_Area_Bottom
        '
        Me._Doklad_Faktura_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Doklad_Faktura_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.WhiteSmoke
        Me._Doklad_Faktura_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Doklad_Faktura_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Doklad_Faktura_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 673)
        Me._Doklad_Faktura_Toolbars_Dock_Area_Bottom.Name = "_Doklad_Faktura_Toolbars_Dock_Area_Bottom"
        Me._Doklad_Faktura_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1084, 0)
        Me._Doklad_Faktura_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2016, 1, 13, 12, 9, 46, 517)
        Me.IFormMainBar1.DateTo = New Date(2016, 1, 13, 12, 9, 46, 517)
        Me.IFormMainBar1.DefaultSearchOptions = CType(0, Ixleza.Controls.SearchOptions)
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
        Me.IFormMainBar1.Size = New System.Drawing.Size(1084, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.This_Month
        Me.IFormMainBar1.TabIndex = 440
        Me.IFormMainBar1.Text = "FAKTURA za bonusové body"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'Synaptic_Vydej_Polozky1
        '
        Me.Synaptic_Vydej_Polozky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Vydej_Polozky1.IDDoklad = -1
        Me.Synaptic_Vydej_Polozky1.IDMena = -1
        Me.Synaptic_Vydej_Polozky1.IDMenaCizi = -1
        Me.Synaptic_Vydej_Polozky1.IDPartner = -1
        Me.Synaptic_Vydej_Polozky1.IDPrijemce = -1
        Me.Synaptic_Vydej_Polozky1.IDVydejka = -1
        Me.Synaptic_Vydej_Polozky1.isReadOnly = False
        Me.Synaptic_Vydej_Polozky1.JeDobropis = False
        Me.Synaptic_Vydej_Polozky1.JeZaloha = False
        Me.Synaptic_Vydej_Polozky1.Kurz = 1.0R
        Me.Synaptic_Vydej_Polozky1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Vydej_Polozky1.Name = "Synaptic_Vydej_Polozky1"
        Me.Synaptic_Vydej_Polozky1.Size = New System.Drawing.Size(1082, 200)
        Me.Synaptic_Vydej_Polozky1.TabIndex = 0
        Me.Synaptic_Vydej_Polozky1.ZobrazenaMena = IxleZa.Vydej.ctlPolozkyDokladu.ItemCurrencyView._Default
        '
        'Zalohy1
        '
        Me.Zalohy1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Zalohy1.Location = New System.Drawing.Point(0, 0)
        Me.Zalohy1.Name = "Zalohy1"
        Me.Zalohy1.Size = New System.Drawing.Size(1082, 200)
        Me.Zalohy1.TabIndex = 0
        '
        'Doklady_Poznamky1
        '
        Me.Doklady_Poznamky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Doklady_Poznamky1.Location = New System.Drawing.Point(0, 0)
        Me.Doklady_Poznamky1.Name = "Doklady_Poznamky1"
        Me.Doklady_Poznamky1.Size = New System.Drawing.Size(1082, 200)
        Me.Doklady_Poznamky1.TabIndex = 0
        Me.Doklady_Poznamky1.Typ = CType(-1, Core.IO.Files.Enums.AttachDocType)
        '
        'CtlPolozkyDokladuSmazane1
        '
        Me.CtlPolozkyDokladuSmazane1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPolozkyDokladuSmazane1.Location = New System.Drawing.Point(0, 0)
        Me.CtlPolozkyDokladuSmazane1.Name = "CtlPolozkyDokladuSmazane1"
        Me.CtlPolozkyDokladuSmazane1.Size = New System.Drawing.Size(1082, 200)
        Me.CtlPolozkyDokladuSmazane1.TabIndex = 0
        '
        'Rozpis_DPH1
        '
        Me.Rozpis_DPH1.BackColor = System.Drawing.Color.White
        Me.Rozpis_DPH1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Rozpis_DPH1.Location = New System.Drawing.Point(0, 0)
        Me.Rozpis_DPH1.Name = "Rozpis_DPH1"
        Me.Rozpis_DPH1.Size = New System.Drawing.Size(1084, 111)
        Me.Rozpis_DPH1.TabIndex = 0
        Me.Rozpis_DPH1.ViewTypCeny = True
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
        'CtlPrijemce1
        '
        Me.CtlPrijemce1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPrijemce1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CtlPrijemce1.IsReadOnly = False
        Me.CtlPrijemce1.Location = New System.Drawing.Point(0, 0)
        Me.CtlPrijemce1.Name = "CtlPrijemce1"
        Me.CtlPrijemce1.Size = New System.Drawing.Size(489, 173)
        Me.CtlPrijemce1.TabIndex = 199
        Me.CtlPrijemce1.Table = IxleZa.Vydej.ctlPrijemce.TableEnum.DOKLADY
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 35)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(1084, 30)
        Me.IxlezaInfoPanel1.TabIndex = 435
        Me.IxlezaInfoPanel1.Visible = False
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Appearance68.Image = My.Resources.Resources.Warning_16
        PopupMenuTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance68
        PopupMenuTool1.SharedPropsInternal.Caption = "Supervisor tools"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1})
        PopupMenuTool2.SharedPropsInternal.Caption = "pmTools"
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        PopupMenuTool3.InstanceProps.IsFirstInGroup = True
        ButtonTool6.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, PopupMenuTool3, ButtonTool6})
        ButtonTool7.SharedPropsInternal.Caption = "Zavřít"
        ButtonTool8.SharedPropsInternal.Caption = "Aktualizovat informace o dodavateli"
        Appearance69.Image = My.Resources.Resources.Document_Delete
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance69
        ButtonTool9.SharedPropsInternal.Caption = "Stornovat"
        Appearance70.Image = My.Resources.Resources.Sklad_Plus_161
        ButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance70
        ButtonTool10.SharedPropsInternal.Caption = "Vytvořit dobropis"
        Appearance71.Image = My.Resources.Resources.Document_Cancel
        ButtonTool11.SharedPropsInternal.AppearancesSmall.Appearance = Appearance71
        ButtonTool11.SharedPropsInternal.Caption = "Vytvořit storno doklad"
        Appearance72.Image = My.Resources.Resources.Sklad_Plus_161
        ButtonTool12.SharedPropsInternal.AppearancesSmall.Appearance = Appearance72
        ButtonTool12.SharedPropsInternal.Caption = "Vytvořit kopii dokladu"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12})
        '
        'CtlOdberatel2
        '
        Me.CtlOdberatel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CtlOdberatel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlOdberatel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CtlOdberatel2.IsReadOnly = False
        Me.CtlOdberatel2.Location = New System.Drawing.Point(0, 0)
        Me.CtlOdberatel2.Name = "CtlOdberatel2"
        Me.CtlOdberatel2.Size = New System.Drawing.Size(449, 169)
        Me.CtlOdberatel2.TabIndex = 0
        Me.CtlOdberatel2.Table = IxleZa.Vydej.ctlOdberatel.TableEnum.DOKLADY
        '
        'CtlPrijemce2
        '
        Me.CtlPrijemce2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPrijemce2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CtlPrijemce2.IsReadOnly = False
        Me.CtlPrijemce2.Location = New System.Drawing.Point(0, 0)
        Me.CtlPrijemce2.Name = "CtlPrijemce2"
        Me.CtlPrijemce2.Size = New System.Drawing.Size(449, 169)
        Me.CtlPrijemce2.TabIndex = 199
        Me.CtlPrijemce2.Table = IxleZa.Vydej.ctlPrijemce.TableEnum.DOKLADY
        '
        'Doklad_Faktura_Za_Body
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(1084, 673)
        Me.Controls.Add(Me.Doklad_Faktura_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.Controls.Add(Me._Doklad_Faktura_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Doklad_Faktura_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Doklad_Faktura_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Doklad_Faktura_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.MinimumSize = New System.Drawing.Size(950, 700)
        Me.Name = "Doklad_Faktura_Za_Body"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:511#>"
        Me.UltraTabPageControl26.ResumeLayout(False)
        Me.UltraTabPageControl27.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl19.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl21.ResumeLayout(False)
        Me.UltraTabPageControl20.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.nText2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nText1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl7.PerformLayout()
        CType(Me.cboDopravaPoddoprava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDoprava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Rok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Vystaveni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboFormaUhrady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_ZdanPlneni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Splatnost, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl13.ResumeLayout(False)
        Me.UltraTabPageControl13.PerformLayout()
        CType(Me.CboDokladDodavatele_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDokladDodavatele_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDokladDodavatele_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDokladDodavatele_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDokladDodavatele_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDokladDodavatele_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbVydejky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbVydejky.ResumeLayout(False)
        Me.pnPredpis.ResumeLayout(False)
        Me.UltraTabPageControl10.ResumeLayout(False)
        Me.UltraTabPageControl10.PerformLayout()
        Me.UltraTabPageControl15.ResumeLayout(False)
        Me.UltraTabPageControl15.PerformLayout()
        Me.Doklad_Faktura_Fill_Panel.ResumeLayout(False)
        Me.ItemsList_Panel.ResumeLayout(False)
        CType(Me.tbItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbItems.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.tbDefault, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDefault.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.UltraTabPageControl17.ResumeLayout(False)
        Me.UltraTabPageControl17.PerformLayout()
        CType(Me.UltraTextEditor4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl18.ResumeLayout(False)
        Me.UltraTabPageControl18.PerformLayout()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl8.PerformLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
