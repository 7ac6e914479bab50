Partial Class Doklad_Paragon
    Inherits Ixleza.Controls.IForm

    'The Windows Form Designer requires the following procedure
    'It can be modified using the Windows Form Designer.  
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
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("AdminTools")
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Dobropis")
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("StornoDoklad")
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CopyDoklad")
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Doklad_Paragon))
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.CtlPolozkyDokladu1 = New Global.IxleZa.Vydej.ctlPolozkyDokladu
        Me.UltraToolbarsDockArea5 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsDockArea6 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsDockArea7 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsDockArea8 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Doklady_Poznamky1 = New Core.Notes
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.cboDopravaPoddoprava = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkUseBonusSystem = New Ixleza.Controls.IStandardCheckBox
        Me.UltraToolbarsDockArea1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.lblDatumVystaveni = New Ixleza.Controls.ILabel
        Me.UltraToolbarsDockArea2 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.LblCislo = New Ixleza.Controls.ILabel
        Me.UltraToolbarsDockArea3 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.lblVystavil = New Ixleza.Controls.ILabel
        Me.UltraToolbarsDockArea4 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.CboDoprava = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.lblStredisko = New Ixleza.Controls.ILabel
        Me.UltraLabel13 = New Ixleza.Controls.ILabel
        Me.UltraLabel9 = New Ixleza.Controls.ILabel
        Me.UltraLabel12 = New Ixleza.Controls.ILabel
        Me.CboFormaUhrady = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel11 = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.CboMesic = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.LblZdanPlneni = New Ixleza.Controls.ILabel
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.nm_Rok = New Ixleza.Controls.INumericEditor
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.UltraTabPageControl26 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.CtlOdberatel1 = New Global.IxleZa.Vydej.ctlOdberatel
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraTabPageControl27 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.CtlPrijemce1 = New Global.IxleZa.Vydej.ctlPrijemce
        Me.BtnDenikDokladu = New Ixleza.Controls.IStandardButton
        Me.BtnUhrady = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.Button1 = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.Doklad_Paragon_Fill_Panel = New System.Windows.Forms.Panel
        Me.ItemsList_Panel = New System.Windows.Forms.Panel
        Me.btnsCRM = New Ixleza.Controls.IStandardButton
        Me.btnsPrilohy = New Ixleza.Controls.IStandardButton
        Me.tbItems = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Rozpis_DPH1 = New Global.IxleZa.Vydej.Rozpis_DPH
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.tbDefault = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage5 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabSharedControlsPage6 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.tbVydejky = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage7 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabSharedControlsPage8 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.btnZmeny = New Ixleza.Controls.NButton(Me.components)
        Me.btnIntrastat = New Ixleza.Controls.IStandardButton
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
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Zalohy1 = New Global.IxleZa.Vydej.Zalohy
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.nText2 = New Ixleza.Controls.ITextEditor
        Me.Label26 = New Ixleza.Controls.ILabel
        Me.nText1 = New Ixleza.Controls.ITextEditor
        Me.Label27 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.pnPredpis = New System.Windows.Forms.Panel
        Me.UltraLabel14 = New Ixleza.Controls.ILabel
        Me.PnCiziMena = New System.Windows.Forms.Panel
        Me.LblCelkemCizi = New Ixleza.Controls.ILabel
        Me.nm_Kurz_Ucetni = New Ixleza.Controls.INumericEditor
        Me.Label28 = New Ixleza.Controls.ILabel
        Me.ChkCiziMena = New Ixleza.Controls.IStandardCheckBox
        Me.LblMena_Cizi = New Ixleza.Controls.ILabel
        Me.nm_Kurz = New Ixleza.Controls.INumericEditor
        Me.Cbo_Mena = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label33 = New Ixleza.Controls.ILabel
        Me.Label34 = New Ixleza.Controls.ILabel
        Me.InfoLabel1 = New Core.InfoLabel
        Me._Doklad_Faktura_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._Doklad_Faktura_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Doklad_Faktura_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Doklad_Faktura_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.cboDopravaPoddoprava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUseBonusSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDoprava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboFormaUhrady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Rok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl26.SuspendLayout()
        Me.UltraTabPageControl27.SuspendLayout()
        Me.Doklad_Paragon_Fill_Panel.SuspendLayout()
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
        Me.UltraTabPageControl7.SuspendLayout()
        Me.UltraTabPageControl10.SuspendLayout()
        CType(Me.nText2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nText1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl13.SuspendLayout()
        Me.pnPredpis.SuspendLayout()
        Me.PnCiziMena.SuspendLayout()
        CType(Me.nm_Kurz_Ucetni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkCiziMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cbo_Mena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.CtlPolozkyDokladu1)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraToolbarsDockArea5)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraToolbarsDockArea6)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraToolbarsDockArea7)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraToolbarsDockArea8)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(1, 26)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(1082, 235)
        '
        'CtlPolozkyDokladu1
        '
        Me.CtlPolozkyDokladu1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPolozkyDokladu1.IDDoklad = -1
        Me.CtlPolozkyDokladu1.IDMena = -1
        Me.CtlPolozkyDokladu1.IDMenaCizi = -1
        Me.CtlPolozkyDokladu1.IDPartner = -1
        Me.CtlPolozkyDokladu1.IDPrijemce = -1
        Me.CtlPolozkyDokladu1.IDVydejka = -1
        Me.CtlPolozkyDokladu1.isReadOnly = False
        Me.CtlPolozkyDokladu1.JeDobropis = False
        Me.CtlPolozkyDokladu1.JeZaloha = False
        Me.CtlPolozkyDokladu1.Kurz = 1.0R
        Me.CtlPolozkyDokladu1.Location = New System.Drawing.Point(0, 0)
        Me.CtlPolozkyDokladu1.Name = "CtlPolozkyDokladu1"
        Me.CtlPolozkyDokladu1.Size = New System.Drawing.Size(1082, 235)
        Me.CtlPolozkyDokladu1.TabIndex = 0
        Me.CtlPolozkyDokladu1.ZobrazenaMena = Global.IxleZa.Vydej.ctlPolozkyDokladu.ItemCurrencyView._Default
        '
        'UltraToolbarsDockArea5
        '
        Me.UltraToolbarsDockArea5.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea5.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea5.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me.UltraToolbarsDockArea5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea5.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea5.Name = "UltraToolbarsDockArea5"
        Me.UltraToolbarsDockArea5.Size = New System.Drawing.Size(0, 235)
        '
        'UltraToolbarsDockArea6
        '
        Me.UltraToolbarsDockArea6.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea6.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea6.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me.UltraToolbarsDockArea6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea6.Location = New System.Drawing.Point(1082, 0)
        Me.UltraToolbarsDockArea6.Name = "UltraToolbarsDockArea6"
        Me.UltraToolbarsDockArea6.Size = New System.Drawing.Size(0, 235)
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
        Me.UltraToolbarsDockArea8.Location = New System.Drawing.Point(0, 235)
        Me.UltraToolbarsDockArea8.Name = "UltraToolbarsDockArea8"
        Me.UltraToolbarsDockArea8.Size = New System.Drawing.Size(1082, 0)
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.Doklady_Poznamky1)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(1082, 270)
        '
        'Doklady_Poznamky1
        '
        Me.Doklady_Poznamky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Doklady_Poznamky1.Location = New System.Drawing.Point(0, 0)
        Me.Doklady_Poznamky1.Name = "Doklady_Poznamky1"
        Me.Doklady_Poznamky1.Size = New System.Drawing.Size(1082, 270)
        Me.Doklady_Poznamky1.TabIndex = 0
        Me.Doklady_Poznamky1.Typ = Core.IO.Files.Enums.AttachDocType._Default
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.cboDopravaPoddoprava)
        Me.UltraTabPageControl1.Controls.Add(Me.chkUseBonusSystem)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraToolbarsDockArea1)
        Me.UltraTabPageControl1.Controls.Add(Me.lblDatumVystaveni)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraToolbarsDockArea2)
        Me.UltraTabPageControl1.Controls.Add(Me.LblCislo)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraToolbarsDockArea3)
        Me.UltraTabPageControl1.Controls.Add(Me.lblVystavil)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraToolbarsDockArea4)
        Me.UltraTabPageControl1.Controls.Add(Me.CboDoprava)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl1.Controls.Add(Me.lblStredisko)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel13)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel9)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel12)
        Me.UltraTabPageControl1.Controls.Add(Me.CboFormaUhrady)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel11)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl1.Controls.Add(Me.CboMesic)
        Me.UltraTabPageControl1.Controls.Add(Me.LblZdanPlneni)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel10)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl1.Controls.Add(Me.nm_Rok)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 36)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(570, 173)
        '
        'cboDopravaPoddoprava
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.cboDopravaPoddoprava.Appearance = Appearance1
        Me.cboDopravaPoddoprava.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboDopravaPoddoprava.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboDopravaPoddoprava.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDopravaPoddoprava.Location = New System.Drawing.Point(343, 127)
        Me.cboDopravaPoddoprava.Name = "cboDopravaPoddoprava"
        Me.cboDopravaPoddoprava.Size = New System.Drawing.Size(216, 19)
        Me.cboDopravaPoddoprava.TabIndex = 332
        Me.cboDopravaPoddoprava.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkUseBonusSystem
        '
        Me.chkUseBonusSystem.AutoTranslate = True
        Me.chkUseBonusSystem.Location = New System.Drawing.Point(119, 147)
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
        Me.UltraToolbarsDockArea1.Size = New System.Drawing.Size(0, 173)
        '
        'lblDatumVystaveni
        '
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.FontData.Name = "Tahoma"
        Appearance2.TextHAlignAsString = "Left"
        Me.lblDatumVystaveni.Appearance = Appearance2
        Me.lblDatumVystaveni.AutoTranslate = True
        Me.lblDatumVystaveni.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDatumVystaveni.Location = New System.Drawing.Point(120, 66)
        Me.lblDatumVystaveni.Name = "lblDatumVystaveni"
        Me.lblDatumVystaveni.Size = New System.Drawing.Size(142, 17)
        Me.lblDatumVystaveni.TabIndex = 326
        Me.lblDatumVystaveni.Text = "0123456789"
        '
        'UltraToolbarsDockArea2
        '
        Me.UltraToolbarsDockArea2.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea2.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea2.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me.UltraToolbarsDockArea2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea2.Location = New System.Drawing.Point(570, 0)
        Me.UltraToolbarsDockArea2.Name = "UltraToolbarsDockArea2"
        Me.UltraToolbarsDockArea2.Size = New System.Drawing.Size(0, 173)
        '
        'LblCislo
        '
        Appearance3.FontData.Name = "Tahoma"
        Appearance3.FontData.SizeInPoints = 8.25!
        Appearance3.ForeColor = System.Drawing.Color.Black
        Appearance3.TextHAlignAsString = "Left"
        Me.LblCislo.Appearance = Appearance3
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
        'UltraToolbarsDockArea3
        '
        Me.UltraToolbarsDockArea3.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraToolbarsDockArea3.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me.UltraToolbarsDockArea3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea3.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea3.Name = "UltraToolbarsDockArea3"
        Me.UltraToolbarsDockArea3.Size = New System.Drawing.Size(570, 0)
        '
        'lblVystavil
        '
        Me.lblVystavil.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.FontData.Name = "Tahoma"
        Appearance4.FontData.SizeInPoints = 8.25!
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.TextHAlignAsString = "Left"
        Me.lblVystavil.Appearance = Appearance4
        Me.lblVystavil.AutoTranslate = True
        Me.lblVystavil.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblVystavil.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblVystavil.ForeColor = System.Drawing.Color.Crimson
        Me.lblVystavil.Location = New System.Drawing.Point(120, 23)
        Me.lblVystavil.Name = "lblVystavil"
        Me.lblVystavil.Size = New System.Drawing.Size(444, 17)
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
        Me.UltraToolbarsDockArea4.Size = New System.Drawing.Size(570, 0)
        '
        'CboDoprava
        '
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.CboDoprava.Appearance = Appearance5
        Me.CboDoprava.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDoprava.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboDoprava.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDoprava.Location = New System.Drawing.Point(119, 127)
        Me.CboDoprava.Name = "CboDoprava"
        Me.CboDoprava.Size = New System.Drawing.Size(217, 19)
        Me.CboDoprava.TabIndex = 303
        '
        'UltraLabel2
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance6
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Location = New System.Drawing.Point(5, 3)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(112, 17)
        Me.UltraLabel2.TabIndex = 13
        Me.UltraLabel2.Tag = "<LS:561#>"
        Me.UltraLabel2.Text = "Číslo paragonu :"
        '
        'lblStredisko
        '
        Me.lblStredisko.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.FontData.Name = "Tahoma"
        Appearance7.FontData.SizeInPoints = 8.25!
        Appearance7.ForeColor = System.Drawing.Color.Black
        Appearance7.TextHAlignAsString = "Left"
        Me.lblStredisko.Appearance = Appearance7
        Me.lblStredisko.AutoTranslate = True
        Me.lblStredisko.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblStredisko.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStredisko.ForeColor = System.Drawing.Color.Crimson
        Me.lblStredisko.Location = New System.Drawing.Point(347, 4)
        Me.lblStredisko.Name = "lblStredisko"
        Me.lblStredisko.Size = New System.Drawing.Size(202, 17)
        Me.lblStredisko.TabIndex = 324
        Me.lblStredisko.Text = "2003001001"
        '
        'UltraLabel13
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.UltraLabel13.Appearance = Appearance8
        Me.UltraLabel13.AutoTranslate = True
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Location = New System.Drawing.Point(5, 65)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(112, 20)
        Me.UltraLabel13.TabIndex = 111
        Me.UltraLabel13.Tag = "<LS:566#>"
        Me.UltraLabel13.Text = "Datum :"
        '
        'UltraLabel9
        '
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance9
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Location = New System.Drawing.Point(270, 3)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(72, 17)
        Me.UltraLabel9.TabIndex = 323
        Me.UltraLabel9.Tag = "<LS:562#>"
        Me.UltraLabel9.Text = "Středisko :"
        '
        'UltraLabel12
        '
        Appearance10.TextHAlignAsString = "Right"
        Me.UltraLabel12.Appearance = Appearance10
        Me.UltraLabel12.AutoTranslate = True
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel12.Location = New System.Drawing.Point(5, 106)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel12.Size = New System.Drawing.Size(112, 20)
        Me.UltraLabel12.TabIndex = 288
        Me.UltraLabel12.Tag = "<LS:569#>"
        Me.UltraLabel12.Text = "Forma úhrady :"
        '
        'CboFormaUhrady
        '
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.CboFormaUhrady.Appearance = Appearance11
        Me.CboFormaUhrady.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboFormaUhrady.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboFormaUhrady.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboFormaUhrady.Location = New System.Drawing.Point(119, 106)
        Me.CboFormaUhrady.Name = "CboFormaUhrady"
        Me.CboFormaUhrady.Size = New System.Drawing.Size(291, 19)
        Me.CboFormaUhrady.TabIndex = 289
        '
        'UltraLabel11
        '
        Appearance12.TextHAlignAsString = "Right"
        Me.UltraLabel11.Appearance = Appearance12
        Me.UltraLabel11.AutoTranslate = True
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Location = New System.Drawing.Point(5, 127)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(112, 20)
        Me.UltraLabel11.TabIndex = 250
        Me.UltraLabel11.Tag = "<LS:570#>"
        Me.UltraLabel11.Text = "Způsob dopravy :"
        '
        'UltraLabel8
        '
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance13
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Location = New System.Drawing.Point(5, 21)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(112, 20)
        Me.UltraLabel8.TabIndex = 322
        Me.UltraLabel8.Tag = "<LS:563#>"
        Me.UltraLabel8.Text = "Vystavil :"
        '
        'CboMesic
        '
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Me.CboMesic.Appearance = Appearance14
        Me.CboMesic.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboMesic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboMesic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboMesic.Location = New System.Drawing.Point(119, 85)
        Me.CboMesic.Name = "CboMesic"
        Me.CboMesic.Size = New System.Drawing.Size(143, 19)
        Me.CboMesic.TabIndex = 316
        Me.CboMesic.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblZdanPlneni
        '
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.FontData.Name = "Tahoma"
        Appearance15.TextHAlignAsString = "Left"
        Me.LblZdanPlneni.Appearance = Appearance15
        Me.LblZdanPlneni.AutoTranslate = True
        Me.LblZdanPlneni.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblZdanPlneni.Location = New System.Drawing.Point(284, 66)
        Me.LblZdanPlneni.Name = "LblZdanPlneni"
        Me.LblZdanPlneni.Size = New System.Drawing.Size(142, 17)
        Me.LblZdanPlneni.TabIndex = 301
        Me.LblZdanPlneni.Text = "0123456789"
        '
        'UltraLabel10
        '
        Appearance16.TextHAlignAsString = "Right"
        Me.UltraLabel10.Appearance = Appearance16
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel10.Location = New System.Drawing.Point(1, 86)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel10.Size = New System.Drawing.Size(116, 20)
        Me.UltraLabel10.TabIndex = 317
        Me.UltraLabel10.Tag = "<LS:567#>"
        Me.UltraLabel10.Text = "Účetní měsíc :"
        '
        'UltraLabel5
        '
        Appearance17.TextHAlignAsString = "Left"
        Me.UltraLabel5.Appearance = Appearance17
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Location = New System.Drawing.Point(284, 45)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(142, 16)
        Me.UltraLabel5.TabIndex = 320
        Me.UltraLabel5.Tag = "<LS:565#>"
        Me.UltraLabel5.Text = "DUZP"
        '
        'UltraLabel3
        '
        Appearance18.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance18
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(268, 86)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(75, 20)
        Me.UltraLabel3.TabIndex = 318
        Me.UltraLabel3.Tag = "<LS:568#>"
        Me.UltraLabel3.Text = "Účetní rok :"
        '
        'UltraLabel4
        '
        Appearance19.TextHAlignAsString = "Left"
        Me.UltraLabel4.Appearance = Appearance19
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Location = New System.Drawing.Point(119, 45)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(142, 16)
        Me.UltraLabel4.TabIndex = 319
        Me.UltraLabel4.Tag = "<LS:564#>"
        Me.UltraLabel4.Text = "Vystavení"
        '
        'nm_Rok
        '
        Me.nm_Rok.AcceptNegative = False
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Me.nm_Rok.Appearance = Appearance20
        Me.nm_Rok.AutoRound = False
        Me.nm_Rok.AutoTranslate = True
        Me.nm_Rok.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Rok.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nm_Rok.FormatString = "####"
        Me.nm_Rok.IsCurrencyEditor = False
        Me.nm_Rok.Location = New System.Drawing.Point(344, 85)
        Me.nm_Rok.MaskInput = "nnnn"
        Me.nm_Rok.MaxValue = New Decimal(New Integer() {2050, 0, 0, 0})
        Me.nm_Rok.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nm_Rok.Name = "nm_Rok"
        Me.nm_Rok.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Rok.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Rok.Size = New System.Drawing.Size(66, 19)
        Me.nm_Rok.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_Rok.TabIndex = 315
        Me.nm_Rok.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.TxtPoznamka)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Padding = New System.Windows.Forms.Padding(5)
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(570, 173)
        '
        'TxtPoznamka
        '
        Appearance21.BorderColor = System.Drawing.Color.LightGray
        Me.TxtPoznamka.Appearance = Appearance21
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPoznamka.Location = New System.Drawing.Point(5, 5)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(560, 163)
        Me.TxtPoznamka.TabIndex = 286
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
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
        Me.UltraTabPageControl26.Size = New System.Drawing.Size(490, 173)
        '
        'CtlOdberatel1
        '
        Me.CtlOdberatel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CtlOdberatel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlOdberatel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CtlOdberatel1.IsReadOnly = False
        Me.CtlOdberatel1.Location = New System.Drawing.Point(0, 0)
        Me.CtlOdberatel1.Name = "CtlOdberatel1"
        Me.CtlOdberatel1.Size = New System.Drawing.Size(490, 173)
        Me.CtlOdberatel1.TabIndex = 0
        Me.CtlOdberatel1.Table = Global.IxleZa.Vydej.ctlOdberatel.TableEnum.DOKLADY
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
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(490, 0)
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
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(490, 0)
        '
        '_UltraTabPageControl2_Toolbars_Dock_Area_Bottom
        '
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 173)
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.Name = "_UltraTabPageControl2_Toolbars_Dock_Area_Bottom"
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(490, 0)
        '
        'UltraTabPageControl27
        '
        Me.UltraTabPageControl27.Controls.Add(Me.CtlPrijemce1)
        Me.UltraTabPageControl27.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl27.Name = "UltraTabPageControl27"
        Me.UltraTabPageControl27.Size = New System.Drawing.Size(490, 173)
        '
        'CtlPrijemce1
        '
        Me.CtlPrijemce1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPrijemce1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CtlPrijemce1.IsReadOnly = False
        Me.CtlPrijemce1.Location = New System.Drawing.Point(0, 0)
        Me.CtlPrijemce1.Name = "CtlPrijemce1"
        Me.CtlPrijemce1.Size = New System.Drawing.Size(490, 173)
        Me.CtlPrijemce1.TabIndex = 199
        Me.CtlPrijemce1.Table = Global.IxleZa.Vydej.ctlPrijemce.TableEnum.DOKLADY
        '
        'BtnDenikDokladu
        '
        Me.BtnDenikDokladu.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance22.Image = My.Resources.Resources.Book_Dictionary
        Me.BtnDenikDokladu.Appearance = Appearance22
        Me.BtnDenikDokladu.AutoTranslate = True
        Me.BtnDenikDokladu.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnDenikDokladu.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnDenikDokladu.Location = New System.Drawing.Point(687, 9)
        Me.BtnDenikDokladu.Name = "BtnDenikDokladu"
        Me.BtnDenikDokladu.ShowOutline = False
        Me.BtnDenikDokladu.Size = New System.Drawing.Size(72, 25)
        Me.BtnDenikDokladu.TabIndex = 352
        Me.BtnDenikDokladu.Tag = "<LS:572#>"
        Me.BtnDenikDokladu.Text = "Účtování"
        '
        'BtnUhrady
        '
        Me.BtnUhrady.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance23.Image = My.Resources.Resources.Certificate_Information
        Appearance23.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnUhrady.Appearance = Appearance23
        Me.BtnUhrady.AutoTranslate = True
        Me.BtnUhrady.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnUhrady.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnUhrady.Location = New System.Drawing.Point(765, 9)
        Me.BtnUhrady.Name = "BtnUhrady"
        Me.BtnUhrady.ShowOutline = False
        Me.BtnUhrady.Size = New System.Drawing.Size(74, 25)
        Me.BtnUhrady.TabIndex = 315
        Me.BtnUhrady.Tag = "<LS:573#>"
        Me.BtnUhrady.Text = "Úhrady"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(1001, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 34
        Me.BtnStorno.Tag = "<LS:576#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance24.Image = My.Resources.Resources.printer_16
        Appearance24.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.Button1.Appearance = Appearance24
        Me.Button1.AutoTranslate = True
        Me.Button1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1.Location = New System.Drawing.Point(845, 9)
        Me.Button1.Name = "Button1"
        Me.Button1.ShowOutline = False
        Me.Button1.Size = New System.Drawing.Size(72, 25)
        Me.Button1.TabIndex = 278
        Me.Button1.Tag = "<LS:574#>"
        Me.Button1.Text = "Tisk"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance25.Image = My.Resources.Resources.Save_16
        Appearance25.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance25
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOK.Location = New System.Drawing.Point(923, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 33
        Me.BtnOK.Tag = ""
        Me.BtnOK.Text = "Uložit"
        '
        'Doklad_Paragon_Fill_Panel
        '
        Me.Doklad_Paragon_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.Doklad_Paragon_Fill_Panel.Controls.Add(Me.ItemsList_Panel)
        Me.Doklad_Paragon_Fill_Panel.Controls.Add(Me.Panel3)
        Me.Doklad_Paragon_Fill_Panel.Controls.Add(Me.Rozpis_DPH1)
        Me.Doklad_Paragon_Fill_Panel.Controls.Add(Me.Panel2)
        Me.Doklad_Paragon_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Doklad_Paragon_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Doklad_Paragon_Fill_Panel.Location = New System.Drawing.Point(0, 57)
        Me.Doklad_Paragon_Fill_Panel.Name = "Doklad_Paragon_Fill_Panel"
        Me.Doklad_Paragon_Fill_Panel.Size = New System.Drawing.Size(1084, 598)
        Me.Doklad_Paragon_Fill_Panel.TabIndex = 0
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
        Me.ItemsList_Panel.Size = New System.Drawing.Size(1084, 267)
        Me.ItemsList_Panel.TabIndex = 441
        '
        'btnsCRM
        '
        Me.btnsCRM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance26.BackColor = System.Drawing.Color.DarkGray
        Appearance26.BackColor2 = System.Drawing.Color.DimGray
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.BorderColor = System.Drawing.Color.DimGray
        Appearance26.ForeColor = System.Drawing.Color.White
        Appearance26.Image = My.Resources.Resources.users
        Me.btnsCRM.Appearance = Appearance26
        Me.btnsCRM.AutoTranslate = True
        Me.btnsCRM.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Appearance27.BackColor = System.Drawing.Color.LightGray
        Appearance27.BackColor2 = System.Drawing.Color.DarkGray
        Me.btnsCRM.HotTrackAppearance = Appearance27
        Me.btnsCRM.Location = New System.Drawing.Point(1007, 4)
        Me.btnsCRM.Name = "btnsCRM"
        Me.btnsCRM.Padding = New System.Drawing.Size(2, 0)
        Appearance28.BackColor = System.Drawing.Color.Gray
        Appearance28.BackColor2 = System.Drawing.Color.DimGray
        Me.btnsCRM.PressedAppearance = Appearance28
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
        Appearance30.BackColor = System.Drawing.Color.LightGray
        Appearance30.BackColor2 = System.Drawing.Color.DarkGray
        Me.btnsPrilohy.HotTrackAppearance = Appearance30
        Me.btnsPrilohy.Location = New System.Drawing.Point(925, 4)
        Me.btnsPrilohy.Name = "btnsPrilohy"
        Me.btnsPrilohy.Padding = New System.Drawing.Size(2, 0)
        Appearance31.BackColor = System.Drawing.Color.Gray
        Appearance31.BackColor2 = System.Drawing.Color.DimGray
        Me.btnsPrilohy.PressedAppearance = Appearance31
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
        Appearance32.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance32.BackColor2 = System.Drawing.Color.White
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance32.BorderColor = System.Drawing.Color.Transparent
        Appearance32.BorderColor2 = System.Drawing.Color.Transparent
        Appearance32.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance32.FontData.BoldAsString = "True"
        Appearance32.FontData.Name = "Tahoma"
        Appearance32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbItems.ActiveTabAppearance = Appearance32
        Appearance33.BackColor = System.Drawing.Color.Transparent
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance33.BorderColor = System.Drawing.Color.Transparent
        Appearance33.FontData.Name = "Tahoma"
        Appearance33.FontData.SizeInPoints = 9.0!
        Appearance33.ForeColor = System.Drawing.Color.White
        Me.tbItems.Appearance = Appearance33
        Me.tbItems.AutoTranslate = True
        Appearance34.BackColor = System.Drawing.SystemColors.Control
        Appearance34.BackColor2 = System.Drawing.SystemColors.Control
        Appearance34.BorderColor = System.Drawing.Color.White
        Me.tbItems.ClientAreaAppearance = Appearance34
        Me.tbItems.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.tbItems.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbItems.Controls.Add(Me.UltraTabPageControl2)
        Me.tbItems.Controls.Add(Me.UltraTabPageControl6)
        Me.tbItems.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance35.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance35.FontData.UnderlineAsString = "True"
        Appearance35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tbItems.HotTrackAppearance = Appearance35
        Me.tbItems.InterRowSpacing = New Infragistics.Win.DefaultableInteger(5)
        Me.tbItems.InterTabSpacing = New Infragistics.Win.DefaultableInteger(4)
        Me.tbItems.Location = New System.Drawing.Point(0, 5)
        Me.tbItems.MaxVisibleTabRows = 1
        Me.tbItems.Name = "tbItems"
        Me.tbItems.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.tbItems.Size = New System.Drawing.Size(1084, 262)
        Me.tbItems.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbItems.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(4)
        Me.tbItems.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2008
        Appearance36.BackColor = System.Drawing.Color.Gray
        Appearance36.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.tbItems.TabHeaderAreaAppearance = Appearance36
        Me.tbItems.TabIndex = 439
        Me.tbItems.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        Me.tbItems.TabPadding = New System.Drawing.Size(2, 4)
        Appearance37.Image = My.Resources.Resources.doc_lines
        UltraTab1.Appearance = Appearance37
        UltraTab1.Key = "PL"
        UltraTab1.TabPage = Me.UltraTabPageControl2
        UltraTab1.Text = "Položky dokladu"
        Appearance38.Image = My.Resources.Resources.spechbubble_sq_line
        UltraTab2.Appearance = Appearance38
        UltraTab2.Key = "POZ"
        UltraTab2.TabPage = Me.UltraTabPageControl6
        UltraTab2.Text = "Komentáře (poznámky)"
        Me.tbItems.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.tbItems.UseAppStyling = False
        Me.tbItems.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.tbItems.UseMnemonics = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbItems.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(1082, 235)
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(701, 285)
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Gray
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 1)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1084, 4)
        Me.Panel4.TabIndex = 440
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 487)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1084, 1)
        Me.Panel3.TabIndex = 418
        '
        'Rozpis_DPH1
        '
        Me.Rozpis_DPH1.BackColor = System.Drawing.Color.White
        Me.Rozpis_DPH1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Rozpis_DPH1.Location = New System.Drawing.Point(0, 488)
        Me.Rozpis_DPH1.Name = "Rozpis_DPH1"
        Me.Rozpis_DPH1.Size = New System.Drawing.Size(1084, 110)
        Me.Rozpis_DPH1.TabIndex = 310
        Me.Rozpis_DPH1.ViewTypCeny = False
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
        Me.Panel2.Size = New System.Drawing.Size(1084, 220)
        Me.Panel2.TabIndex = 417
        '
        'tbDefault
        '
        Me.tbDefault.AccessibleName = ""
        Appearance39.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance39.BackColor2 = System.Drawing.Color.White
        Appearance39.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance39.BorderColor = System.Drawing.Color.DarkGray
        Appearance39.FontData.BoldAsString = "True"
        Appearance39.FontData.Name = "Tahoma"
        Me.tbDefault.ActiveTabAppearance = Appearance39
        Appearance40.BackColor = System.Drawing.SystemColors.Control
        Appearance40.BorderColor = System.Drawing.Color.Silver
        Me.tbDefault.Appearance = Appearance40
        Me.tbDefault.AutoTranslate = True
        Appearance41.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance41.BorderColor = System.Drawing.Color.DarkGray
        Me.tbDefault.ClientAreaAppearance = Appearance41
        Me.tbDefault.Controls.Add(Me.UltraTabSharedControlsPage5)
        Me.tbDefault.Controls.Add(Me.UltraTabSharedControlsPage6)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl1)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl4)
        Me.tbDefault.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbDefault.ImageSize = New System.Drawing.Size(24, 24)
        Me.tbDefault.Location = New System.Drawing.Point(507, 5)
        Me.tbDefault.Name = "tbDefault"
        Me.tbDefault.SharedControlsPage = Me.UltraTabSharedControlsPage5
        Me.tbDefault.Size = New System.Drawing.Size(572, 210)
        Me.tbDefault.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDefault.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDefault.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2008
        Appearance42.BackColor = System.Drawing.SystemColors.Control
        Me.tbDefault.TabHeaderAreaAppearance = Appearance42
        Me.tbDefault.TabIndex = 439
        Me.tbDefault.TabPadding = New System.Drawing.Size(2, 5)
        UltraTab3.TabPage = Me.UltraTabPageControl1
        UltraTab3.Text = "Obecné"
        UltraTab4.Key = "POZ"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "Poznámka"
        Me.tbDefault.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab4})
        Me.tbDefault.UseAppStyling = False
        Me.tbDefault.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbDefault.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage5
        '
        Me.UltraTabSharedControlsPage5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage5.Name = "UltraTabSharedControlsPage5"
        Me.UltraTabSharedControlsPage5.Size = New System.Drawing.Size(570, 173)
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
        Me.Panel5.Location = New System.Drawing.Point(497, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(10, 210)
        Me.Panel5.TabIndex = 415
        '
        'tbVydejky
        '
        Me.tbVydejky.AccessibleName = ""
        Appearance43.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance43.BackColor2 = System.Drawing.Color.White
        Appearance43.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance43.BorderColor = System.Drawing.Color.DarkGray
        Appearance43.FontData.BoldAsString = "True"
        Appearance43.FontData.Name = "Tahoma"
        Me.tbVydejky.ActiveTabAppearance = Appearance43
        Appearance44.BackColor = System.Drawing.SystemColors.Control
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Me.tbVydejky.Appearance = Appearance44
        Me.tbVydejky.AutoTranslate = True
        Appearance45.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance45.BorderColor = System.Drawing.Color.DarkGray
        Me.tbVydejky.ClientAreaAppearance = Appearance45
        Me.tbVydejky.Controls.Add(Me.UltraTabSharedControlsPage7)
        Me.tbVydejky.Controls.Add(Me.UltraTabSharedControlsPage8)
        Me.tbVydejky.Controls.Add(Me.UltraTabPageControl26)
        Me.tbVydejky.Controls.Add(Me.UltraTabPageControl27)
        Me.tbVydejky.Dock = System.Windows.Forms.DockStyle.Left
        Me.tbVydejky.ImageSize = New System.Drawing.Size(24, 24)
        Me.tbVydejky.Location = New System.Drawing.Point(5, 5)
        Me.tbVydejky.Name = "tbVydejky"
        Me.tbVydejky.SharedControlsPage = Me.UltraTabSharedControlsPage7
        Me.tbVydejky.Size = New System.Drawing.Size(492, 210)
        Me.tbVydejky.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbVydejky.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbVydejky.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2008
        Appearance46.BackColor = System.Drawing.SystemColors.Control
        Me.tbVydejky.TabHeaderAreaAppearance = Appearance46
        Me.tbVydejky.TabIndex = 440
        Me.tbVydejky.TabPadding = New System.Drawing.Size(2, 5)
        UltraTab5.TabPage = Me.UltraTabPageControl26
        UltraTab5.Text = "Odběratel"
        UltraTab6.TabPage = Me.UltraTabPageControl27
        UltraTab6.Text = "Příjemce"
        Me.tbVydejky.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab5, UltraTab6})
        Me.tbVydejky.UseAppStyling = False
        Me.tbVydejky.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbVydejky.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage7
        '
        Me.UltraTabSharedControlsPage7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage7.Name = "UltraTabSharedControlsPage7"
        Me.UltraTabSharedControlsPage7.Size = New System.Drawing.Size(490, 173)
        '
        'UltraTabSharedControlsPage8
        '
        Me.UltraTabSharedControlsPage8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage8.Name = "UltraTabSharedControlsPage8"
        Me.UltraTabSharedControlsPage8.Size = New System.Drawing.Size(701, 285)
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.btnZmeny)
        Me.Panel6.Controls.Add(Me.btnIntrastat)
        Me.Panel6.Controls.Add(Me.BtnDenikDokladu)
        Me.Panel6.Controls.Add(Me.btnProvereni)
        Me.Panel6.Controls.Add(Me.BtnUhrady)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.Button1)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 655)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1084, 44)
        Me.Panel6.TabIndex = 429
        '
        'btnZmeny
        '
        Appearance47.BackColor = System.Drawing.Color.LightGray
        Appearance47.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance47.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance47.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance47.BorderColor = System.Drawing.Color.DarkGray
        Appearance47.FontData.BoldAsString = "False"
        Appearance47.Image = My.Resources.Resources.Pen_16
        Appearance47.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance47.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance47.TextHAlignAsString = "Center"
        Appearance47.TextVAlignAsString = "Middle"
        Me.btnZmeny.Appearance = Appearance47
        Me.btnZmeny.AutoTranslate = False
        Me.btnZmeny.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnZmeny.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.btnZmeny.Checked = False
        Appearance48.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance48.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance48.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance48.ForeColor = System.Drawing.Color.White
        Me.btnZmeny.HotTrackAppearance = Appearance48
        Me.btnZmeny.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnZmeny.Location = New System.Drawing.Point(107, 9)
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
        Appearance49.Image = My.Resources.Resources.euro_currency_sign__1_
        Appearance49.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnIntrastat.Appearance = Appearance49
        Me.btnIntrastat.AutoTranslate = True
        Me.btnIntrastat.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnIntrastat.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnIntrastat.Location = New System.Drawing.Point(609, 9)
        Me.btnIntrastat.Name = "btnIntrastat"
        Me.btnIntrastat.ShowOutline = False
        Me.btnIntrastat.Size = New System.Drawing.Size(72, 25)
        Me.btnIntrastat.TabIndex = 355
        Me.btnIntrastat.Tag = ""
        Me.btnIntrastat.Text = "Intrastat"
        '
        'btnProvereni
        '
        Appearance50.Image = My.Resources.Resources.Document_Security_Check
        Me.btnProvereni.Appearance = Appearance50
        Me.btnProvereni.AutoTranslate = True
        Me.btnProvereni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnProvereni.Location = New System.Drawing.Point(12, 9)
        Me.btnProvereni.Name = "btnProvereni"
        Me.btnProvereni.ShowOutline = False
        Me.btnProvereni.Size = New System.Drawing.Size(89, 25)
        Me.btnProvereni.TabIndex = 353
        Me.btnProvereni.Tag = "<LS:571#>"
        Me.btnProvereni.Text = "Prověření"
        '
        'UltraLabel7
        '
        Appearance51.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance51.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance51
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
        Me.UltraTabPageControl21.Size = New System.Drawing.Size(471, 177)
        '
        'btnCisDokDod3
        '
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
        Appearance52.TextHAlignAsString = "Right"
        Me.Label20.Appearance = Appearance52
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
        Appearance53.BorderColor = System.Drawing.Color.Silver
        Me.CboDokladDodavatele_1.Appearance = Appearance53
        Me.CboDokladDodavatele_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDokladDodavatele_1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboDokladDodavatele_1.Location = New System.Drawing.Point(69, 12)
        Me.CboDokladDodavatele_1.Name = "CboDokladDodavatele_1"
        Me.CboDokladDodavatele_1.Size = New System.Drawing.Size(150, 19)
        Me.CboDokladDodavatele_1.TabIndex = 251
        Me.CboDokladDodavatele_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnCisDokDod1
        '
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
        Appearance54.BorderColor = System.Drawing.Color.Silver
        Me.TxtDokladDodavatele_1.Appearance = Appearance54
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
        Appearance55.BorderColor = System.Drawing.Color.Silver
        Me.TxtDokladDodavatele_3.Appearance = Appearance55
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
        Appearance56.TextHAlignAsString = "Right"
        Me.Label24.Appearance = Appearance56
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
        Appearance57.BorderColor = System.Drawing.Color.Silver
        Me.CboDokladDodavatele_3.Appearance = Appearance57
        Me.CboDokladDodavatele_3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDokladDodavatele_3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboDokladDodavatele_3.Location = New System.Drawing.Point(69, 56)
        Me.CboDokladDodavatele_3.Name = "CboDokladDodavatele_3"
        Me.CboDokladDodavatele_3.Size = New System.Drawing.Size(150, 19)
        Me.CboDokladDodavatele_3.TabIndex = 282
        Me.CboDokladDodavatele_3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboDokladDodavatele_2
        '
        Appearance58.BorderColor = System.Drawing.Color.Silver
        Me.CboDokladDodavatele_2.Appearance = Appearance58
        Me.CboDokladDodavatele_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDokladDodavatele_2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboDokladDodavatele_2.Location = New System.Drawing.Point(69, 34)
        Me.CboDokladDodavatele_2.Name = "CboDokladDodavatele_2"
        Me.CboDokladDodavatele_2.Size = New System.Drawing.Size(150, 19)
        Me.CboDokladDodavatele_2.TabIndex = 279
        Me.CboDokladDodavatele_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label25
        '
        Appearance59.TextHAlignAsString = "Right"
        Me.Label25.Appearance = Appearance59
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
        Appearance60.BorderColor = System.Drawing.Color.Silver
        Me.TxtDokladDodavatele_2.Appearance = Appearance60
        Me.TxtDokladDodavatele_2.AutoTranslate = True
        Me.TxtDokladDodavatele_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtDokladDodavatele_2.Location = New System.Drawing.Point(221, 34)
        Me.TxtDokladDodavatele_2.Name = "TxtDokladDodavatele_2"
        Me.TxtDokladDodavatele_2.Size = New System.Drawing.Size(204, 19)
        Me.TxtDokladDodavatele_2.TabIndex = 281
        Me.TxtDokladDodavatele_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.Zalohy1)
        Me.UltraTabPageControl7.Controls.Add(Me.TextBox4)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(610, 224)
        '
        'Zalohy1
        '
        Me.Zalohy1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Zalohy1.Location = New System.Drawing.Point(0, 0)
        Me.Zalohy1.Name = "Zalohy1"
        Me.Zalohy1.Size = New System.Drawing.Size(610, 224)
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
        Me.TextBox4.Size = New System.Drawing.Size(610, 224)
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
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(610, 224)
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
        Appearance61.TextHAlignAsString = "Left"
        Me.Label26.Appearance = Appearance61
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
        Appearance62.TextHAlignAsString = "Left"
        Me.Label27.Appearance = Appearance62
        Me.Label27.AutoTranslate = True
        Me.Label27.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(13, 98)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(118, 18)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "Text pod čarou :"
        '
        'UltraTabPageControl13
        '
        Me.UltraTabPageControl13.Controls.Add(Me.pnPredpis)
        Me.UltraTabPageControl13.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl13.Name = "UltraTabPageControl13"
        Me.UltraTabPageControl13.Size = New System.Drawing.Size(610, 224)
        '
        'pnPredpis
        '
        Me.pnPredpis.Controls.Add(Me.UltraLabel14)
        Me.pnPredpis.Controls.Add(Me.PnCiziMena)
        Me.pnPredpis.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnPredpis.Location = New System.Drawing.Point(0, 103)
        Me.pnPredpis.Name = "pnPredpis"
        Me.pnPredpis.Size = New System.Drawing.Size(610, 121)
        Me.pnPredpis.TabIndex = 1
        '
        'UltraLabel14
        '
        Me.UltraLabel14.AutoTranslate = True
        Me.UltraLabel14.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel14.Location = New System.Drawing.Point(355, 0)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(2, 121)
        Me.UltraLabel14.TabIndex = 337
        '
        'PnCiziMena
        '
        Me.PnCiziMena.BackColor = System.Drawing.Color.White
        Me.PnCiziMena.Controls.Add(Me.LblCelkemCizi)
        Me.PnCiziMena.Controls.Add(Me.nm_Kurz_Ucetni)
        Me.PnCiziMena.Controls.Add(Me.Label28)
        Me.PnCiziMena.Controls.Add(Me.ChkCiziMena)
        Me.PnCiziMena.Controls.Add(Me.LblMena_Cizi)
        Me.PnCiziMena.Controls.Add(Me.nm_Kurz)
        Me.PnCiziMena.Controls.Add(Me.Cbo_Mena)
        Me.PnCiziMena.Controls.Add(Me.Label33)
        Me.PnCiziMena.Controls.Add(Me.Label34)
        Me.PnCiziMena.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnCiziMena.Location = New System.Drawing.Point(357, 0)
        Me.PnCiziMena.Name = "PnCiziMena"
        Me.PnCiziMena.Size = New System.Drawing.Size(253, 121)
        Me.PnCiziMena.TabIndex = 336
        '
        'LblCelkemCizi
        '
        Me.LblCelkemCizi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance63.TextHAlignAsString = "Right"
        Me.LblCelkemCizi.Appearance = Appearance63
        Me.LblCelkemCizi.AutoTranslate = True
        Me.LblCelkemCizi.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCelkemCizi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblCelkemCizi.ForeColor = System.Drawing.Color.Crimson
        Me.LblCelkemCizi.Location = New System.Drawing.Point(136, 96)
        Me.LblCelkemCizi.Name = "LblCelkemCizi"
        Me.LblCelkemCizi.Size = New System.Drawing.Size(85, 18)
        Me.LblCelkemCizi.TabIndex = 328
        Me.LblCelkemCizi.Text = "0,00"
        '
        'nm_Kurz_Ucetni
        '
        Me.nm_Kurz_Ucetni.AcceptNegative = False
        Appearance64.BorderColor = System.Drawing.Color.Silver
        Me.nm_Kurz_Ucetni.Appearance = Appearance64
        Me.nm_Kurz_Ucetni.AutoRound = False
        Me.nm_Kurz_Ucetni.AutoTranslate = True
        Me.nm_Kurz_Ucetni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Kurz_Ucetni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nm_Kurz_Ucetni.FormatString = "#0.0000"
        Me.nm_Kurz_Ucetni.IsCurrencyEditor = False
        Me.nm_Kurz_Ucetni.Location = New System.Drawing.Point(136, 46)
        Me.nm_Kurz_Ucetni.MaskInput = "nn.nnnn"
        Me.nm_Kurz_Ucetni.Name = "nm_Kurz_Ucetni"
        Me.nm_Kurz_Ucetni.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Kurz_Ucetni.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kurz_Ucetni.Size = New System.Drawing.Size(109, 19)
        Me.nm_Kurz_Ucetni.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_Kurz_Ucetni.TabIndex = 333
        Me.nm_Kurz_Ucetni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label28
        '
        Appearance65.TextHAlignAsString = "Right"
        Me.Label28.Appearance = Appearance65
        Me.Label28.AutoTranslate = True
        Me.Label28.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(3, 96)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(128, 18)
        Me.Label28.TabIndex = 321
        Me.Label28.Text = "K úhradě v cizí měně :"
        '
        'ChkCiziMena
        '
        Me.ChkCiziMena.AutoTranslate = True
        Me.ChkCiziMena.BackColor = System.Drawing.Color.Transparent
        Me.ChkCiziMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkCiziMena.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkCiziMena.Location = New System.Drawing.Point(9, 4)
        Me.ChkCiziMena.Name = "ChkCiziMena"
        Me.ChkCiziMena.Size = New System.Drawing.Size(122, 20)
        Me.ChkCiziMena.TabIndex = 0
        Me.ChkCiziMena.Text = "Doklad v cizí měně"
        '
        'LblMena_Cizi
        '
        Me.LblMena_Cizi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance66.TextHAlignAsString = "Left"
        Me.LblMena_Cizi.Appearance = Appearance66
        Me.LblMena_Cizi.AutoTranslate = True
        Me.LblMena_Cizi.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblMena_Cizi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMena_Cizi.Location = New System.Drawing.Point(222, 96)
        Me.LblMena_Cizi.Name = "LblMena_Cizi"
        Me.LblMena_Cizi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblMena_Cizi.Size = New System.Drawing.Size(30, 18)
        Me.LblMena_Cizi.TabIndex = 327
        Me.LblMena_Cizi.Text = "---"
        '
        'nm_Kurz
        '
        Me.nm_Kurz.AcceptNegative = False
        Appearance67.BorderColor = System.Drawing.Color.Silver
        Me.nm_Kurz.Appearance = Appearance67
        Me.nm_Kurz.AutoRound = False
        Me.nm_Kurz.AutoTranslate = True
        Me.nm_Kurz.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Kurz.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nm_Kurz.FormatString = "#0.0000"
        Me.nm_Kurz.IsCurrencyEditor = False
        Me.nm_Kurz.Location = New System.Drawing.Point(136, 25)
        Me.nm_Kurz.MaskInput = "nn.nnnn"
        Me.nm_Kurz.Name = "nm_Kurz"
        Me.nm_Kurz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Kurz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kurz.Size = New System.Drawing.Size(109, 19)
        Me.nm_Kurz.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_Kurz.TabIndex = 330
        Me.nm_Kurz.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Cbo_Mena
        '
        Appearance68.BorderColor = System.Drawing.Color.Silver
        Me.Cbo_Mena.Appearance = Appearance68
        Me.Cbo_Mena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Cbo_Mena.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.Cbo_Mena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.Cbo_Mena.Location = New System.Drawing.Point(136, 5)
        Me.Cbo_Mena.Name = "Cbo_Mena"
        Me.Cbo_Mena.Size = New System.Drawing.Size(109, 19)
        Me.Cbo_Mena.TabIndex = 329
        Me.Cbo_Mena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label33
        '
        Appearance69.TextHAlignAsString = "Right"
        Me.Label33.Appearance = Appearance69
        Me.Label33.AutoTranslate = True
        Me.Label33.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label33.Location = New System.Drawing.Point(6, 25)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(125, 19)
        Me.Label33.TabIndex = 332
        Me.Label33.Text = "Kurz prodejní :"
        '
        'Label34
        '
        Appearance70.TextHAlignAsString = "Right"
        Me.Label34.Appearance = Appearance70
        Me.Label34.AutoTranslate = True
        Me.Label34.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label34.Location = New System.Drawing.Point(1, 46)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(130, 19)
        Me.Label34.TabIndex = 334
        Me.Label34.Text = "Kurz účetní :"
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Warning
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 35)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(1084, 22)
        Me.InfoLabel1.TabIndex = 317
        Me.InfoLabel1.UnlockButton = False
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
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Appearance71.Image = My.Resources.Resources.Warning_16
        PopupMenuTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance71
        PopupMenuTool1.SharedPropsInternal.Caption = "Supervisor tools"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1})
        PopupMenuTool2.SharedPropsInternal.Caption = "pmTools"
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        PopupMenuTool3.InstanceProps.IsFirstInGroup = True
        ButtonTool6.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, PopupMenuTool3, ButtonTool6})
        ButtonTool7.SharedPropsInternal.Caption = "Zavřít"
        ButtonTool8.SharedPropsInternal.Caption = "Aktualizovat informace o dodavateli"
        Appearance72.Image = My.Resources.Resources.Document_Delete
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance72
        ButtonTool9.SharedPropsInternal.Caption = "Stornovat"
        Appearance73.Image = My.Resources.Resources.Sklad_Plus_161
        ButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance73
        ButtonTool10.SharedPropsInternal.Caption = "Vytvořit dobropis"
        Appearance74.Image = My.Resources.Resources.Document_Cancel
        ButtonTool11.SharedPropsInternal.AppearancesSmall.Appearance = Appearance74
        ButtonTool11.SharedPropsInternal.Caption = "Vytvořit storno doklad"
        Appearance75.Image = My.Resources.Resources.Sklad_Plus_161
        ButtonTool12.SharedPropsInternal.AppearancesSmall.Appearance = Appearance75
        ButtonTool12.SharedPropsInternal.Caption = "Vytvořit kopii dokladu"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12})
        '
        '_Doklad_Faktura_Toolbars_Dock_Area_Bottom
        '
        Me._Doklad_Faktura_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Doklad_Faktura_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.WhiteSmoke
        Me._Doklad_Faktura_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Doklad_Faktura_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Doklad_Faktura_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 699)
        Me._Doklad_Faktura_Toolbars_Dock_Area_Bottom.Name = "_Doklad_Faktura_Toolbars_Dock_Area_Bottom"
        Me._Doklad_Faktura_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1084, 0)
        Me._Doklad_Faktura_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Doklad_Faktura_Toolbars_Dock_Area_Left
        '
        Me._Doklad_Faktura_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Doklad_Faktura_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.WhiteSmoke
        Me._Doklad_Faktura_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Doklad_Faktura_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Doklad_Faktura_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 35)
        Me._Doklad_Faktura_Toolbars_Dock_Area_Left.Name = "_Doklad_Faktura_Toolbars_Dock_Area_Left"
        Me._Doklad_Faktura_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 664)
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
        Me._Doklad_Faktura_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 664)
        Me._Doklad_Faktura_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2015, 12, 16, 14, 51, 5, 870)
        Me.IFormMainBar1.DateTo = New Date(2015, 12, 16, 14, 51, 5, 870)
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
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.This_Year
        Me.IFormMainBar1.TabIndex = 441
        Me.IFormMainBar1.Text = "PARAGON (zjednodušený daňový doklad)"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'Doklad_Paragon
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(1084, 699)
        Me.Controls.Add(Me.Doklad_Paragon_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.InfoLabel1)
        Me.Controls.Add(Me._Doklad_Faktura_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Doklad_Faktura_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Doklad_Faktura_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Doklad_Faktura_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.MinimumSize = New System.Drawing.Size(950, 650)
        Me.Name = "Doklad_Paragon"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:560#>"
        Me.Text = "Paragon - daňový doklad"
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.cboDopravaPoddoprava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUseBonusSystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDoprava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboFormaUhrady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Rok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl26.ResumeLayout(False)
        Me.UltraTabPageControl27.ResumeLayout(False)
        Me.Doklad_Paragon_Fill_Panel.ResumeLayout(False)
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
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl7.PerformLayout()
        Me.UltraTabPageControl10.ResumeLayout(False)
        Me.UltraTabPageControl10.PerformLayout()
        CType(Me.nText2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nText1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl13.ResumeLayout(False)
        Me.pnPredpis.ResumeLayout(False)
        Me.PnCiziMena.ResumeLayout(False)
        Me.PnCiziMena.PerformLayout()
        CType(Me.nm_Kurz_Ucetni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkCiziMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cbo_Mena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
