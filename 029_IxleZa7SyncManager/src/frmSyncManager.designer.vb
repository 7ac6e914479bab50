Imports Infragistics.Win
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports System.ComponentModel
Partial Class frmSyncManager
    Inherits Ixleza.Controls.IForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Zkratka")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn5 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("ID")
        Dim UltraListViewSubItemColumn3 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Stav")
        Dim UltraListViewSubItemColumn4 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Zkratka")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim SelectAll4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SelectAll")
        Dim DeselectAll4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeselectAll")
        Dim ConnectSupplier3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConnectSupplier")
        Dim ManageSupplier2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ManageSupplier")
        Dim ConnectSupplier4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConnectSupplier")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SelectAll9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SelectAll")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DeselectAll9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeselectAll")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ManageSupplier3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ManageSupplier")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSyncManager))
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Možnosti")
        Dim cboKonfigurace3 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboKonfigurace")
        Dim Save4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim Save7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SaveAs5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveAs")
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Uložit")
        Dim cboKonfigurace1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboKonfigurace")
        Dim ValueList7 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim Delete5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Možnosti")
        Dim Save2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim SaveAs9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveAs")
        Dim Edit5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Delete10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Edit1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnVyrobci = New System.Windows.Forms.Panel()
        Me.lstFilterBrands = New Ixleza.Controls.IListView()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.chkOmezitZnacky = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lstFilterSupplier = New Ixleza.Controls.IListView()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.chkOmezitDodavatele = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.chkCleanBarCode = New Ixleza.Controls.IStandardCheckBox()
        Me.chkSyncBarCode = New Ixleza.Controls.IStandardCheckBox()
        Me.chkSyncTecDocOtherLaximo = New Ixleza.Controls.IStandardCheckBox()
        Me.chkSyncTecDocOtherTecDoc = New Ixleza.Controls.IStandardCheckBox()
        Me.chkRemoveSpace = New Ixleza.Controls.IStandardCheckBox()
        Me.nmSkupiny_IdentifikatorySloucitCislo = New Ixleza.Controls.INumericEditor()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.chkSyncTecDocOther = New Ixleza.Controls.IStandardCheckBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.optSyncTypeDifferential = New Ixleza.Controls.IStandardOption()
        Me.optSyncTypeFull = New Ixleza.Controls.IStandardOption()
        Me.chkSyncImages = New Ixleza.Controls.IStandardCheckBox()
        Me.chkSyncNews = New Ixleza.Controls.IStandardCheckBox()
        Me.chkSkupiny_PrepsatNazev2 = New Ixleza.Controls.IStandardCheckBox()
        Me.chkSkupiny_PrepsatNazev = New Ixleza.Controls.IStandardCheckBox()
        Me.chkSkupiny_RefCeny = New Ixleza.Controls.IStandardCheckBox()
        Me.chkNahrady = New Ixleza.Controls.IStandardCheckBox()
        Me.chkSkupiny_UniDily_Nahradit = New Ixleza.Controls.IStandardOption()
        Me.chkSkupiny_UniDily_Doplnit = New Ixleza.Controls.IStandardOption()
        Me.chkSkupiny_UniDily = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.chkSkupiny_IdentifikatorySloucit = New Ixleza.Controls.IStandardCheckBox()
        Me.chkSkupiny_Vytvorit = New Ixleza.Controls.IStandardCheckBox()
        Me.chkSkupiny_PrepocetPC = New Ixleza.Controls.IStandardCheckBox()
        Me.chkSkupiny_Identifikatory = New Ixleza.Controls.IStandardCheckBox()
        Me.chkSynchronizovatSkupiny = New Ixleza.Controls.IStandardCheckBox()
        Me.chkSkupiny_MOC = New Ixleza.Controls.IStandardCheckBox()
        Me.chkSkupiny_Aktualizovat = New Ixleza.Controls.IStandardCheckBox()
        Me.chkSkupiny_PrepsatZamcene = New Ixleza.Controls.IStandardCheckBox()
        Me.ITabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage5 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnPrimarySupplier = New System.Windows.Forms.Panel()
        Me.IGroupBox2 = New Ixleza.Controls.IGroupBox()
        Me.chkPrimarniImportStavy = New Ixleza.Controls.IStandardCheckBox()
        Me.cboPrimarySyncType = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ILabel4 = New Ixleza.Controls.ILabel()
        Me.IGroupBox1 = New Ixleza.Controls.IGroupBox()
        Me.chkPrimarniImportOnlyOnStock = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.chkPrimarniImportRealPricesLabel = New Ixleza.Controls.ILabel()
        Me.chkPrimarniAktualizovatCenik = New Ixleza.Controls.IStandardCheckBox()
        Me.chkPrimarniImportMinicross = New Ixleza.Controls.IStandardCheckBox()
        Me.nmPrimarySupplierPercentAdd = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.chkPrimarniImportRealPrices = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.chkPrimarniResetCenik = New Ixleza.Controls.IStandardCheckBox()
        Me.IGroupBox4 = New Ixleza.Controls.IGroupBox()
        Me.chkPrimarySPD10 = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.btnSelectPrimarySupplier = New Ixleza.Controls.IStandardButton()
        Me.lblPrimarniDodavatel = New Ixleza.Controls.ILabel()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.chk_PrimarniDodavatel = New Ixleza.Controls.IStandardCheckBox()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.lstPrimaryFilterBrands = New Ixleza.Controls.IListView()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.chkPrimaryOmezitVyrobce = New Ixleza.Controls.IStandardCheckBox()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.chkDodavatele_Cenik_ResetOld = New Ixleza.Controls.IStandardCheckBox()
        Me.chkSynchronizovatDodavatele = New Ixleza.Controls.IStandardCheckBox()
        Me.pnDodavatele = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel7_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.lstDodavatele = New Ixleza.Controls.IListView()
        Me._Panel7_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.tbSuppliers = New Ixleza.Controls.IToolbar()
        Me._Panel7_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel7_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel7_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.chkDodavatele_Prevodnik = New Ixleza.Controls.IStandardCheckBox()
        Me.chkDodavatele_Dostupnost = New Ixleza.Controls.IStandardCheckBox()
        Me.chkDodavatele_Cenik = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.chkALLSyncStockStateOther = New Ixleza.Controls.IStandardCheckBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.lstALLFilterBrands = New Ixleza.Controls.IListView()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.chkALLFilterBrands = New Ixleza.Controls.IStandardCheckBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.chkALLSyncStockStateDelete = New Ixleza.Controls.IStandardCheckBox()
        Me.chkALLSyncStockState = New Ixleza.Controls.IStandardCheckBox()
        Me.lblAllstardodavatel = New Ixleza.Controls.ILabel()
        Me.IButton1 = New Ixleza.Controls.IStandardButton()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.txtALLBrandGroup = New Ixleza.Controls.ITextEditor()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.txtALLBrandID = New Ixleza.Controls.ITextEditor()
        Me.chkALLSyncTecDocOthers = New Ixleza.Controls.IStandardCheckBox()
        Me.chkALLSyncReplacing = New Ixleza.Controls.IStandardCheckBox()
        Me.chkALLUpdateDiscount = New Ixleza.Controls.IStandardCheckBox()
        Me.chkALLSync = New Ixleza.Controls.IStandardCheckBox()
        Me.chkALLUpdateEndPrice = New Ixleza.Controls.IStandardCheckBox()
        Me.chkALLRewrite = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.chkPouzeNulovatCenik = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.chkReindex = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.nmBatchSize = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.chkTabLock = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel1_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.tbSyncOptions = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtResults = New Ixleza.Controls.ITextEditor()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.UPGTotal = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.lblTotatlStepsText = New Ixleza.Controls.ILabel()
        Me.UPGCurrent = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.lblCurrentStepText = New Ixleza.Controls.ILabel()
        Me.pnStateInfo = New Infragistics.Win.Misc.UltraPanel()
        Me.lblStateInfo = New Ixleza.Controls.ILabel()
        Me.btnConnectionConfig = New Ixleza.Controls.IStandardButton()
        Me.imgState = New System.Windows.Forms.PictureBox()
        Me.tbProfiles = New Ixleza.Controls.IToolbar()
        Me.pnImportedData = New System.Windows.Forms.Panel()
        Me.pnImportedData_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.pnControl = New System.Windows.Forms.Panel()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.btnConfig = New Ixleza.Controls.IStandardButton()
        Me.btnStart = New Ixleza.Controls.IStandardButton()
        Me.btnStop = New Ixleza.Controls.IStandardButton()
        Me._pnImportedData_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnImportedData_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnImportedData_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnImportedData_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.pnVyrobci.SuspendLayout()
        CType(Me.lstFilterBrands, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.chkOmezitZnacky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl9.SuspendLayout()
        CType(Me.lstFilterSupplier, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        CType(Me.chkOmezitDodavatele, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.chkCleanBarCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSyncBarCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSyncTecDocOtherLaximo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSyncTecDocOtherTecDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRemoveSpace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmSkupiny_IdentifikatorySloucitCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSyncTecDocOther, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.chkSyncImages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSyncNews, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSkupiny_PrepsatNazev2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSkupiny_PrepsatNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSkupiny_RefCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNahrady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSkupiny_UniDily, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSkupiny_IdentifikatorySloucit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSkupiny_Vytvorit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSkupiny_PrepocetPC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSkupiny_Identifikatory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSynchronizovatSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSkupiny_MOC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSkupiny_Aktualizovat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSkupiny_PrepsatZamcene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ITabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ITabControl1.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.pnPrimarySupplier.SuspendLayout()
        CType(Me.IGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox2.SuspendLayout()
        CType(Me.chkPrimarniImportStavy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPrimarySyncType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox1.SuspendLayout()
        CType(Me.chkPrimarniImportOnlyOnStock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrimarniAktualizovatCenik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrimarniImportMinicross, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmPrimarySupplierPercentAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrimarniImportRealPrices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrimarniResetCenik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox4.SuspendLayout()
        CType(Me.chkPrimarySPD10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel19.SuspendLayout()
        CType(Me.chk_PrimarniDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel15.SuspendLayout()
        CType(Me.lstPrimaryFilterBrands, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel16.SuspendLayout()
        CType(Me.chkPrimaryOmezitVyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.chkDodavatele_Cenik_ResetOld, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSynchronizovatDodavatele, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnDodavatele.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel7_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel7_Fill_Panel.SuspendLayout()
        CType(Me.lstDodavatele, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbSuppliers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDodavatele_Prevodnik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDodavatele_Dostupnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDodavatele_Cenik, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.chkALLSyncStockStateOther, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        CType(Me.lstALLFilterBrands, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        CType(Me.chkALLFilterBrands, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkALLSyncStockStateDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkALLSyncStockState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtALLBrandGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtALLBrandID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkALLSyncTecDocOthers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkALLSyncReplacing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkALLUpdateDiscount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkALLSync, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkALLUpdateEndPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkALLRewrite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.chkPouzeNulovatCenik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReindex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmBatchSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTabLock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel1_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel1_Fill_Panel.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.tbSyncOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbSyncOptions.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.txtResults, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.pnStateInfo.ClientArea.SuspendLayout()
        Me.pnStateInfo.SuspendLayout()
        CType(Me.imgState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbProfiles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnImportedData.SuspendLayout()
        Me.pnImportedData_Fill_Panel.ClientArea.SuspendLayout()
        Me.pnImportedData_Fill_Panel.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.pnControl.SuspendLayout()
        Me.SuspendLayout()
        'UltraTabPageControl7
        Me.UltraTabPageControl7.Controls.Add(Me.pnVyrobci)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(2, 36)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(396, 504)
        'pnVyrobci
        Me.pnVyrobci.Controls.Add(Me.lstFilterBrands)
        Me.pnVyrobci.Controls.Add(Me.Panel5)
        Me.pnVyrobci.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnVyrobci.Location = New System.Drawing.Point(0, 0)
        Me.pnVyrobci.Name = "pnVyrobci"
        Me.pnVyrobci.Size = New System.Drawing.Size(396, 504)
        Me.pnVyrobci.TabIndex = 435
        'lstFilterBrands
        Me.lstFilterBrands.AutoTranslate = True
        Me.lstFilterBrands.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.lstFilterBrands.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstFilterBrands.Location = New System.Drawing.Point(0, 28)
        Me.lstFilterBrands.MainColumn.Text = "Výrobce/značka"
        Me.lstFilterBrands.Name = "lstFilterBrands"
        Me.lstFilterBrands.Size = New System.Drawing.Size(396, 476)
        Me.lstFilterBrands.TabIndex = 430
        Me.lstFilterBrands.Text = "UltraListView1"
        Me.lstFilterBrands.View = CType(0, Infragistics.Win.UltraWinListView.UltraListViewStyle)
        Me.lstFilterBrands.ViewSettingsDetails.AutoFitColumns = CType(2, Infragistics.Win.UltraWinListView.AutoFitColumns)
        Me.lstFilterBrands.ViewSettingsDetails.ColumnHeaderStyle = CType(3, Infragistics.Win.HeaderStyle)
        'Panel5
        Me.Panel5.Controls.Add(Me.chkOmezitZnacky)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel5.Size = New System.Drawing.Size(396, 28)
        Me.Panel5.TabIndex = 435
        'chkOmezitZnacky
        Me.chkOmezitZnacky.AutoTranslate = True
        Me.chkOmezitZnacky.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkOmezitZnacky.Location = New System.Drawing.Point(5, 5)
        Me.chkOmezitZnacky.Name = "chkOmezitZnacky"
        Me.chkOmezitZnacky.Size = New System.Drawing.Size(386, 18)
        Me.chkOmezitZnacky.TabIndex = 432
        Me.chkOmezitZnacky.Text = "Omezit katalogové karty/náhrady jen na vybrané výrobce/značky"
        'UltraTabPageControl9
        Me.UltraTabPageControl9.Controls.Add(Me.lstFilterSupplier)
        Me.UltraTabPageControl9.Controls.Add(Me.Panel10)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(396, 504)
        'lstFilterSupplier
        Me.lstFilterSupplier.AutoTranslate = True
        Me.lstFilterSupplier.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.lstFilterSupplier.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstFilterSupplier.ItemSettings.HideSelection = False
        Me.lstFilterSupplier.ItemSettings.SelectionType = CType(2, Infragistics.Win.UltraWinListView.SelectionType)
        Me.lstFilterSupplier.Location = New System.Drawing.Point(0, 28)
        Me.lstFilterSupplier.MainColumn.Text = "Dodavatel"
        Me.lstFilterSupplier.MainColumn.VisiblePositionInDetailsView = 1
        Me.lstFilterSupplier.MainColumn.Width = 150
        Me.lstFilterSupplier.Name = "lstFilterSupplier"
        Me.lstFilterSupplier.Size = New System.Drawing.Size(396, 476)
        UltraListViewSubItemColumn1.Key = "Zkratka"
        UltraListViewSubItemColumn1.Text = "Zkratka"
        UltraListViewSubItemColumn1.VisiblePositionInDetailsView = 0
        UltraListViewSubItemColumn1.Width = 60
        Me.lstFilterSupplier.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1})
        Me.lstFilterSupplier.TabIndex = 437
        Me.lstFilterSupplier.Text = "UltraListView1"
        Me.lstFilterSupplier.View = CType(0, Infragistics.Win.UltraWinListView.UltraListViewStyle)
        Me.lstFilterSupplier.ViewSettingsDetails.AutoFitColumns = CType(2, Infragistics.Win.UltraWinListView.AutoFitColumns)
        Me.lstFilterSupplier.ViewSettingsDetails.ColumnHeaderStyle = CType(3, Infragistics.Win.HeaderStyle)
        Me.lstFilterSupplier.ViewSettingsDetails.FullRowSelect = True
        'Panel10
        Me.Panel10.Controls.Add(Me.chkOmezitDodavatele)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(0, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel10.Size = New System.Drawing.Size(396, 28)
        Me.Panel10.TabIndex = 436
        'chkOmezitDodavatele
        Me.chkOmezitDodavatele.AutoTranslate = True
        Me.chkOmezitDodavatele.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkOmezitDodavatele.Location = New System.Drawing.Point(5, 5)
        Me.chkOmezitDodavatele.Name = "chkOmezitDodavatele"
        Me.chkOmezitDodavatele.Size = New System.Drawing.Size(386, 18)
        Me.chkOmezitDodavatele.TabIndex = 432
        Me.chkOmezitDodavatele.Text = "Omezit katalogové karty jen na vybrané dodavatele"
        'UltraTabPageControl6
        Me.UltraTabPageControl6.Controls.Add(Me.chkCleanBarCode)
        Me.UltraTabPageControl6.Controls.Add(Me.chkSyncBarCode)
        Me.UltraTabPageControl6.Controls.Add(Me.chkSyncTecDocOtherLaximo)
        Me.UltraTabPageControl6.Controls.Add(Me.chkSyncTecDocOtherTecDoc)
        Me.UltraTabPageControl6.Controls.Add(Me.chkRemoveSpace)
        Me.UltraTabPageControl6.Controls.Add(Me.nmSkupiny_IdentifikatorySloucitCislo)
        Me.UltraTabPageControl6.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl6.Controls.Add(Me.chkSyncTecDocOther)
        Me.UltraTabPageControl6.Controls.Add(Me.Panel6)
        Me.UltraTabPageControl6.Controls.Add(Me.chkSyncImages)
        Me.UltraTabPageControl6.Controls.Add(Me.chkSyncNews)
        Me.UltraTabPageControl6.Controls.Add(Me.chkSkupiny_PrepsatNazev2)
        Me.UltraTabPageControl6.Controls.Add(Me.chkSkupiny_PrepsatNazev)
        Me.UltraTabPageControl6.Controls.Add(Me.chkSkupiny_RefCeny)
        Me.UltraTabPageControl6.Controls.Add(Me.chkNahrady)
        Me.UltraTabPageControl6.Controls.Add(Me.chkSkupiny_UniDily_Nahradit)
        Me.UltraTabPageControl6.Controls.Add(Me.chkSkupiny_UniDily_Doplnit)
        Me.UltraTabPageControl6.Controls.Add(Me.chkSkupiny_UniDily)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl6.Controls.Add(Me.chkSkupiny_IdentifikatorySloucit)
        Me.UltraTabPageControl6.Controls.Add(Me.chkSkupiny_Vytvorit)
        Me.UltraTabPageControl6.Controls.Add(Me.chkSkupiny_PrepocetPC)
        Me.UltraTabPageControl6.Controls.Add(Me.chkSkupiny_Identifikatory)
        Me.UltraTabPageControl6.Controls.Add(Me.chkSynchronizovatSkupiny)
        Me.UltraTabPageControl6.Controls.Add(Me.chkSkupiny_MOC)
        Me.UltraTabPageControl6.Controls.Add(Me.chkSkupiny_Aktualizovat)
        Me.UltraTabPageControl6.Controls.Add(Me.chkSkupiny_PrepsatZamcene)
        Me.UltraTabPageControl6.Controls.Add(Me.ITabControl1)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(952, 542)
        'chkCleanBarCode
        Me.chkCleanBarCode.AutoTranslate = True
        Me.chkCleanBarCode.Location = New System.Drawing.Point(51, 272)
        Me.chkCleanBarCode.Name = "chkCleanBarCode"
        Me.chkCleanBarCode.Size = New System.Drawing.Size(313, 20)
        Me.chkCleanBarCode.TabIndex = 464
        Me.chkCleanBarCode.Text = "Vyčistit původní čárové kódy"
        'chkSyncBarCode
        Me.chkSyncBarCode.AutoTranslate = True
        Me.chkSyncBarCode.Checked = True
        Me.chkSyncBarCode.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSyncBarCode.Location = New System.Drawing.Point(32, 251)
        Me.chkSyncBarCode.Name = "chkSyncBarCode"
        Me.chkSyncBarCode.Size = New System.Drawing.Size(313, 20)
        Me.chkSyncBarCode.TabIndex = 463
        Me.chkSyncBarCode.Text = "Synchronizovat čárové kódy"
        'chkSyncTecDocOtherLaximo
        Me.chkSyncTecDocOtherLaximo.AutoTranslate = True
        Me.chkSyncTecDocOtherLaximo.Location = New System.Drawing.Point(32, 364)
        Me.chkSyncTecDocOtherLaximo.Name = "chkSyncTecDocOtherLaximo"
        Me.chkSyncTecDocOtherLaximo.Size = New System.Drawing.Size(104, 20)
        Me.chkSyncTecDocOtherLaximo.TabIndex = 462
        Me.chkSyncTecDocOtherLaximo.Text = "Laximo"
        'chkSyncTecDocOtherTecDoc
        Me.chkSyncTecDocOtherTecDoc.AutoTranslate = True
        Me.chkSyncTecDocOtherTecDoc.Location = New System.Drawing.Point(32, 345)
        Me.chkSyncTecDocOtherTecDoc.Name = "chkSyncTecDocOtherTecDoc"
        Me.chkSyncTecDocOtherTecDoc.Size = New System.Drawing.Size(104, 20)
        Me.chkSyncTecDocOtherTecDoc.TabIndex = 461
        Me.chkSyncTecDocOtherTecDoc.Text = "TecDoc"
        'chkRemoveSpace
        Me.chkRemoveSpace.AutoTranslate = True
        Me.chkRemoveSpace.Checked = True
        Me.chkRemoveSpace.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRemoveSpace.Location = New System.Drawing.Point(11, 298)
        Me.chkRemoveSpace.Name = "chkRemoveSpace"
        Me.chkRemoveSpace.Size = New System.Drawing.Size(160, 20)
        Me.chkRemoveSpace.TabIndex = 460
        Me.chkRemoveSpace.Text = "Odstranit mezery v číslech"
        'nmSkupiny_IdentifikatorySloucitCislo
        Me.nmSkupiny_IdentifikatorySloucitCislo.AcceptNegative = False
        Me.nmSkupiny_IdentifikatorySloucitCislo.AutoRound = False
        Me.nmSkupiny_IdentifikatorySloucitCislo.AutoTranslate = True
        Me.nmSkupiny_IdentifikatorySloucitCislo.IsCurrencyEditor = False
        Me.nmSkupiny_IdentifikatorySloucitCislo.Location = New System.Drawing.Point(302, 207)
        Me.nmSkupiny_IdentifikatorySloucitCislo.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmSkupiny_IdentifikatorySloucitCislo.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmSkupiny_IdentifikatorySloucitCislo.MaskInput = "n"
        Me.nmSkupiny_IdentifikatorySloucitCislo.MaxValue = 3
        Me.nmSkupiny_IdentifikatorySloucitCislo.MinValue = 1.0R
        Me.nmSkupiny_IdentifikatorySloucitCislo.Name = "nmSkupiny_IdentifikatorySloucitCislo"
        Me.nmSkupiny_IdentifikatorySloucitCislo.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmSkupiny_IdentifikatorySloucitCislo.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmSkupiny_IdentifikatorySloucitCislo.Size = New System.Drawing.Size(64, 21)
        Me.nmSkupiny_IdentifikatorySloucitCislo.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.nmSkupiny_IdentifikatorySloucitCislo.TabIndex = 459
        'Panel3
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(551, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1, 542)
        Me.Panel3.TabIndex = 458
        'chkSyncTecDocOther
        Me.chkSyncTecDocOther.AutoTranslate = True
        Me.chkSyncTecDocOther.Location = New System.Drawing.Point(11, 323)
        Me.chkSyncTecDocOther.Name = "chkSyncTecDocOther"
        Me.chkSyncTecDocOther.Size = New System.Drawing.Size(313, 20)
        Me.chkSyncTecDocOther.TabIndex = 456
        Me.chkSyncTecDocOther.Text = "Synchronizovat ostatní katalogová čísla"
        'Panel6
        Me.Panel6.Controls.Add(Me.optSyncTypeDifferential)
        Me.Panel6.Controls.Add(Me.optSyncTypeFull)
        Me.Panel6.Location = New System.Drawing.Point(30, 505)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(264, 26)
        Me.Panel6.TabIndex = 455
        'optSyncTypeDifferential
        Me.optSyncTypeDifferential.AutoTranslate = True
        Me.optSyncTypeDifferential.Checked = True
        Me.optSyncTypeDifferential.Location = New System.Drawing.Point(14, 3)
        Me.optSyncTypeDifferential.Name = "optSyncTypeDifferential"
        Me.optSyncTypeDifferential.Size = New System.Drawing.Size(87, 20)
        Me.optSyncTypeDifferential.TabIndex = 453
        Me.optSyncTypeDifferential.TabStop = True
        Me.optSyncTypeDifferential.Text = "Rozdílová"
        Me.optSyncTypeDifferential.UseVisualStyleBackColor = True
        'optSyncTypeFull
        Me.optSyncTypeFull.AutoTranslate = True
        Me.optSyncTypeFull.Checked = True
        Me.optSyncTypeFull.Location = New System.Drawing.Point(122, 3)
        Me.optSyncTypeFull.Name = "optSyncTypeFull"
        Me.optSyncTypeFull.Size = New System.Drawing.Size(128, 20)
        Me.optSyncTypeFull.TabIndex = 454
        Me.optSyncTypeFull.TabStop = True
        Me.optSyncTypeFull.Text = "Kompletní"
        Me.optSyncTypeFull.UseVisualStyleBackColor = True
        'chkSyncImages
        Me.chkSyncImages.AutoTranslate = True
        Me.chkSyncImages.Location = New System.Drawing.Point(11, 389)
        Me.chkSyncImages.Name = "chkSyncImages"
        Me.chkSyncImages.Size = New System.Drawing.Size(313, 20)
        Me.chkSyncImages.TabIndex = 452
        Me.chkSyncImages.Text = "Synchronizovat obrázky"
        'chkSyncNews
        Me.chkSyncNews.AutoTranslate = True
        Me.chkSyncNews.Checked = True
        Me.chkSyncNews.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSyncNews.Location = New System.Drawing.Point(32, 231)
        Me.chkSyncNews.Name = "chkSyncNews"
        Me.chkSyncNews.Size = New System.Drawing.Size(313, 20)
        Me.chkSyncNews.TabIndex = 451
        Me.chkSyncNews.Text = "Synchronizovat infomace o novince"
        'chkSkupiny_PrepsatNazev2
        Me.chkSkupiny_PrepsatNazev2.AutoTranslate = True
        Me.chkSkupiny_PrepsatNazev2.Checked = True
        Me.chkSkupiny_PrepsatNazev2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSkupiny_PrepsatNazev2.Location = New System.Drawing.Point(51, 89)
        Me.chkSkupiny_PrepsatNazev2.Name = "chkSkupiny_PrepsatNazev2"
        Me.chkSkupiny_PrepsatNazev2.Size = New System.Drawing.Size(304, 20)
        Me.chkSkupiny_PrepsatNazev2.TabIndex = 450
        Me.chkSkupiny_PrepsatNazev2.Text = "Přepsat dodatečné názvy (název 2)"
        'chkSkupiny_PrepsatNazev
        Me.chkSkupiny_PrepsatNazev.AutoTranslate = True
        Me.chkSkupiny_PrepsatNazev.Checked = True
        Me.chkSkupiny_PrepsatNazev.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSkupiny_PrepsatNazev.Location = New System.Drawing.Point(51, 69)
        Me.chkSkupiny_PrepsatNazev.Name = "chkSkupiny_PrepsatNazev"
        Me.chkSkupiny_PrepsatNazev.Size = New System.Drawing.Size(304, 20)
        Me.chkSkupiny_PrepsatNazev.TabIndex = 449
        Me.chkSkupiny_PrepsatNazev.Text = "Přepsat názvy "
        'chkSkupiny_RefCeny
        Me.chkSkupiny_RefCeny.AutoTranslate = True
        Me.chkSkupiny_RefCeny.Checked = True
        Me.chkSkupiny_RefCeny.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSkupiny_RefCeny.Location = New System.Drawing.Point(32, 169)
        Me.chkSkupiny_RefCeny.Name = "chkSkupiny_RefCeny"
        Me.chkSkupiny_RefCeny.Size = New System.Drawing.Size(313, 20)
        Me.chkSkupiny_RefCeny.TabIndex = 448
        Me.chkSkupiny_RefCeny.Text = "Aktualizovat referenční ceny (NC skupiny)"
        'chkNahrady
        Me.chkNahrady.AutoTranslate = True
        Me.chkNahrady.Location = New System.Drawing.Point(11, 409)
        Me.chkNahrady.Name = "chkNahrady"
        Me.chkNahrady.Size = New System.Drawing.Size(313, 20)
        Me.chkNahrady.TabIndex = 447
        Me.chkNahrady.Text = "Synchronizovat náhrady (záměny)"
        'chkSkupiny_UniDily_Nahradit
        Me.chkSkupiny_UniDily_Nahradit.AutoTranslate = True
        Me.chkSkupiny_UniDily_Nahradit.Location = New System.Drawing.Point(30, 469)
        Me.chkSkupiny_UniDily_Nahradit.Name = "chkSkupiny_UniDily_Nahradit"
        Me.chkSkupiny_UniDily_Nahradit.Size = New System.Drawing.Size(294, 20)
        Me.chkSkupiny_UniDily_Nahradit.TabIndex = 446
        Me.chkSkupiny_UniDily_Nahradit.Text = "Nahradit strom (nahradit celý původní strom novým)"
        Me.chkSkupiny_UniDily_Nahradit.UseVisualStyleBackColor = True
        'chkSkupiny_UniDily_Doplnit
        Me.chkSkupiny_UniDily_Doplnit.AutoTranslate = True
        Me.chkSkupiny_UniDily_Doplnit.Checked = True
        Me.chkSkupiny_UniDily_Doplnit.Location = New System.Drawing.Point(30, 449)
        Me.chkSkupiny_UniDily_Doplnit.Name = "chkSkupiny_UniDily_Doplnit"
        Me.chkSkupiny_UniDily_Doplnit.Size = New System.Drawing.Size(294, 20)
        Me.chkSkupiny_UniDily_Doplnit.TabIndex = 445
        Me.chkSkupiny_UniDily_Doplnit.TabStop = True
        Me.chkSkupiny_UniDily_Doplnit.Text = "Doplnit strom (ponechat původní položky)"
        Me.chkSkupiny_UniDily_Doplnit.UseVisualStyleBackColor = True
        'chkSkupiny_UniDily
        Me.chkSkupiny_UniDily.AutoTranslate = True
        Me.chkSkupiny_UniDily.Location = New System.Drawing.Point(11, 429)
        Me.chkSkupiny_UniDily.Name = "chkSkupiny_UniDily"
        Me.chkSkupiny_UniDily.Size = New System.Drawing.Size(313, 20)
        Me.chkSkupiny_UniDily.TabIndex = 443
        Me.chkSkupiny_UniDily.Text = "Synchronizovat strom univerzálních dílů"
        'UltraLabel4
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance2
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Location = New System.Drawing.Point(217, 207)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(79, 21)
        Me.UltraLabel4.TabIndex = 442
        Me.UltraLabel4.Text = "Identifikátor:"
        'chkSkupiny_IdentifikatorySloucit
        Me.chkSkupiny_IdentifikatorySloucit.AutoTranslate = True
        Me.chkSkupiny_IdentifikatorySloucit.Checked = True
        Me.chkSkupiny_IdentifikatorySloucit.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSkupiny_IdentifikatorySloucit.Location = New System.Drawing.Point(51, 209)
        Me.chkSkupiny_IdentifikatorySloucit.Name = "chkSkupiny_IdentifikatorySloucit"
        Me.chkSkupiny_IdentifikatorySloucit.Size = New System.Drawing.Size(160, 20)
        Me.chkSkupiny_IdentifikatorySloucit.TabIndex = 440
        Me.chkSkupiny_IdentifikatorySloucit.Text = "Sloučit do jednoho"
        'chkSkupiny_Vytvorit
        Me.chkSkupiny_Vytvorit.AutoTranslate = True
        Me.chkSkupiny_Vytvorit.Checked = True
        Me.chkSkupiny_Vytvorit.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSkupiny_Vytvorit.Location = New System.Drawing.Point(32, 29)
        Me.chkSkupiny_Vytvorit.Name = "chkSkupiny_Vytvorit"
        Me.chkSkupiny_Vytvorit.Size = New System.Drawing.Size(313, 20)
        Me.chkSkupiny_Vytvorit.TabIndex = 439
        Me.chkSkupiny_Vytvorit.Text = "Založit nové karty (karty které ještě nejsou v systému)"
        'chkSkupiny_PrepocetPC
        Me.chkSkupiny_PrepocetPC.AutoTranslate = True
        Me.chkSkupiny_PrepocetPC.Checked = True
        Me.chkSkupiny_PrepocetPC.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSkupiny_PrepocetPC.Location = New System.Drawing.Point(51, 129)
        Me.chkSkupiny_PrepocetPC.Name = "chkSkupiny_PrepocetPC"
        Me.chkSkupiny_PrepocetPC.Size = New System.Drawing.Size(304, 20)
        Me.chkSkupiny_PrepocetPC.TabIndex = 438
        Me.chkSkupiny_PrepocetPC.Text = "Přepočítat ceny v cenových hladinách"
        'chkSkupiny_Identifikatory
        Me.chkSkupiny_Identifikatory.AutoTranslate = True
        Me.chkSkupiny_Identifikatory.Checked = True
        Me.chkSkupiny_Identifikatory.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSkupiny_Identifikatory.Location = New System.Drawing.Point(32, 189)
        Me.chkSkupiny_Identifikatory.Name = "chkSkupiny_Identifikatory"
        Me.chkSkupiny_Identifikatory.Size = New System.Drawing.Size(313, 20)
        Me.chkSkupiny_Identifikatory.TabIndex = 434
        Me.chkSkupiny_Identifikatory.Text = "Synchronizovat identifikátory"
        'chkSynchronizovatSkupiny
        Me.chkSynchronizovatSkupiny.AutoTranslate = True
        Me.chkSynchronizovatSkupiny.Checked = True
        Me.chkSynchronizovatSkupiny.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSynchronizovatSkupiny.Location = New System.Drawing.Point(11, 9)
        Me.chkSynchronizovatSkupiny.Name = "chkSynchronizovatSkupiny"
        Me.chkSynchronizovatSkupiny.Size = New System.Drawing.Size(334, 20)
        Me.chkSynchronizovatSkupiny.TabIndex = 0
        Me.chkSynchronizovatSkupiny.Text = "Synchronizovat karty skupin (katalogové karty)"
        'chkSkupiny_MOC
        Me.chkSkupiny_MOC.AutoTranslate = True
        Me.chkSkupiny_MOC.Checked = True
        Me.chkSkupiny_MOC.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSkupiny_MOC.Location = New System.Drawing.Point(32, 109)
        Me.chkSkupiny_MOC.Name = "chkSkupiny_MOC"
        Me.chkSkupiny_MOC.Size = New System.Drawing.Size(313, 20)
        Me.chkSkupiny_MOC.TabIndex = 1
        Me.chkSkupiny_MOC.Text = "Aktualizovat MOC (maloobchodní ceny)"
        'chkSkupiny_Aktualizovat
        Me.chkSkupiny_Aktualizovat.AutoTranslate = True
        Me.chkSkupiny_Aktualizovat.Checked = True
        Me.chkSkupiny_Aktualizovat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSkupiny_Aktualizovat.Location = New System.Drawing.Point(32, 49)
        Me.chkSkupiny_Aktualizovat.Name = "chkSkupiny_Aktualizovat"
        Me.chkSkupiny_Aktualizovat.Size = New System.Drawing.Size(313, 20)
        Me.chkSkupiny_Aktualizovat.TabIndex = 5
        Me.chkSkupiny_Aktualizovat.Text = "Přepsat již existující karty "
        'chkSkupiny_PrepsatZamcene
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Appearance13.ForeColor = System.Drawing.Color.Maroon
        Appearance13.Image = My.Resources.Resources.Warning_16
        Appearance13.TextHAlignAsString = "Left"
        Me.chkSkupiny_PrepsatZamcene.Appearance = Appearance13
        Me.chkSkupiny_PrepsatZamcene.AutoTranslate = True
        Me.chkSkupiny_PrepsatZamcene.BackColor = System.Drawing.Color.Transparent
        Me.chkSkupiny_PrepsatZamcene.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkSkupiny_PrepsatZamcene.Location = New System.Drawing.Point(51, 149)
        Me.chkSkupiny_PrepsatZamcene.Name = "chkSkupiny_PrepsatZamcene"
        Me.chkSkupiny_PrepsatZamcene.Size = New System.Drawing.Size(304, 20)
        Me.chkSkupiny_PrepsatZamcene.TabIndex = 429
        Me.chkSkupiny_PrepsatZamcene.Tag = ""
        Me.chkSkupiny_PrepsatZamcene.Text = "Přepsat ceny u karet se zamknutým nastavením"
        'ITabControl1
        Me.ITabControl1.AccessibleName = ""
        Appearance24.BackColor = System.Drawing.Color.Transparent
        Appearance24.BackColor2 = System.Drawing.Color.Transparent
        Appearance24.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance24.BorderColor = System.Drawing.Color.Transparent
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.FontData.Name = "Tahoma"
        Appearance24.ImageBackground = My.Resources.Resources._tab_active_28_B
        Appearance24.ImageBackgroundStyle = CType(3, Infragistics.Win.ImageBackgroundStyle)
        Me.ITabControl1.ActiveTabAppearance = Appearance24
        Appearance29.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance29.BorderColor = System.Drawing.Color.Transparent
        Appearance29.ImageBackground = My.Resources.Resources._tab_inactive_28_C
        Me.ITabControl1.Appearance = Appearance29
        Me.ITabControl1.AutoTranslate = True
        Appearance33.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance33.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance33.BorderColor = System.Drawing.Color.Transparent
        Appearance33.ImageBackground = My.Resources.Resources._tab_content_28
        Appearance33.ImageBackgroundStyle = CType(1, Infragistics.Win.ImageBackgroundStyle)
        Me.ITabControl1.ClientAreaAppearance = Appearance33
        Me.ITabControl1.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.ITabControl1.Controls.Add(Me.UltraTabSharedControlsPage5)
        Me.ITabControl1.Controls.Add(Me.UltraTabPageControl7)
        Me.ITabControl1.Controls.Add(Me.UltraTabPageControl9)
        Me.ITabControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.ITabControl1.Location = New System.Drawing.Point(552, 0)
        Me.ITabControl1.Name = "ITabControl1"
        Appearance34.BorderColor = System.Drawing.Color.Transparent
        Me.ITabControl1.SelectedTabAppearance = Appearance34
        Me.ITabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.ITabControl1.Size = New System.Drawing.Size(400, 542)
        Me.ITabControl1.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.ITabControl1.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.ITabControl1.Style = CType(3, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance35.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ITabControl1.TabHeaderAreaAppearance = Appearance35
        Me.ITabControl1.TabIndex = 442
        Me.ITabControl1.TabLayoutStyle = CType(2, Infragistics.Win.UltraWinTabs.TabLayoutStyle)
        Me.ITabControl1.TabPadding = New System.Drawing.Size(2, 7)
        UltraTab2.Key = "Karty"
        UltraTab2.TabPage = Me.UltraTabPageControl7
        UltraTab2.Text = "Omezení výrobce"
        UltraTab1.Key = "Nahrady"
        UltraTab1.TabPage = Me.UltraTabPageControl9
        UltraTab1.Text = "Omezení dodavatele"
        Me.ITabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2, UltraTab1})
        Me.ITabControl1.UseAppStyling = False
        Me.ITabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'UltraTabSharedControlsPage3
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(396, 504)
        'UltraTabSharedControlsPage5
        Me.UltraTabSharedControlsPage5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage5.Name = "UltraTabSharedControlsPage5"
        Me.UltraTabSharedControlsPage5.Size = New System.Drawing.Size(701, 285)
        'UltraTabPageControl4
        Me.UltraTabPageControl4.Controls.Add(Me.pnPrimarySupplier)
        Me.UltraTabPageControl4.Controls.Add(Me.Panel19)
        Me.UltraTabPageControl4.Controls.Add(Me.Panel17)
        Me.UltraTabPageControl4.Controls.Add(Me.Panel15)
        Me.UltraTabPageControl4.Controls.Add(Me.Panel14)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(952, 542)
        'pnPrimarySupplier
        Me.pnPrimarySupplier.AutoScroll = True
        Me.pnPrimarySupplier.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.pnPrimarySupplier.Controls.Add(Me.IGroupBox2)
        Me.pnPrimarySupplier.Controls.Add(Me.IGroupBox1)
        Me.pnPrimarySupplier.Controls.Add(Me.IGroupBox4)
        Me.pnPrimarySupplier.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnPrimarySupplier.Location = New System.Drawing.Point(0, 52)
        Me.pnPrimarySupplier.Name = "pnPrimarySupplier"
        Me.pnPrimarySupplier.Padding = New System.Windows.Forms.Padding(10)
        Me.pnPrimarySupplier.Size = New System.Drawing.Size(587, 490)
        Me.pnPrimarySupplier.TabIndex = 471
        'IGroupBox2
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.Name = "Calibri"
        Me.IGroupBox2.Appearance = Appearance1
        Me.IGroupBox2.AutoTranslate = True
        Me.IGroupBox2.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.IGroupBox2.Controls.Add(Me.chkPrimarniImportStavy)
        Me.IGroupBox2.Controls.Add(Me.cboPrimarySyncType)
        Me.IGroupBox2.Controls.Add(Me.ILabel4)
        Me.IGroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Appearance7.BackColor = System.Drawing.Color.LightGray
        Appearance7.BorderColor = System.Drawing.Color.DarkGray
        Me.IGroupBox2.HeaderAppearance = Appearance7
        Me.IGroupBox2.Location = New System.Drawing.Point(10, 386)
        Me.IGroupBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.IGroupBox2.Name = "IGroupBox2"
        Me.IGroupBox2.Size = New System.Drawing.Size(567, 91)
        Me.IGroupBox2.TabIndex = 473
        Me.IGroupBox2.Text = "Synchronizace stavů skladů"
        Me.IGroupBox2.UseAppStyling = False
        Me.IGroupBox2.UseMnemonic = False
        'chkPrimarniImportStavy
        Me.chkPrimarniImportStavy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkPrimarniImportStavy.AutoTranslate = True
        Me.chkPrimarniImportStavy.Checked = True
        Me.chkPrimarniImportStavy.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrimarniImportStavy.Location = New System.Drawing.Point(193, 31)
        Me.chkPrimarniImportStavy.Name = "chkPrimarniImportStavy"
        Me.chkPrimarniImportStavy.Size = New System.Drawing.Size(373, 20)
        Me.chkPrimarniImportStavy.TabIndex = 469
        Me.chkPrimarniImportStavy.Text = "Aktualizovat stavy skladů"
        'cboPrimarySyncType
        Me.cboPrimarySyncType.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboPrimarySyncType.Location = New System.Drawing.Point(193, 56)
        Me.cboPrimarySyncType.Name = "cboPrimarySyncType"
        Me.cboPrimarySyncType.Size = New System.Drawing.Size(266, 21)
        Me.cboPrimarySyncType.TabIndex = 467
        'ILabel4
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance3
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.Location = New System.Drawing.Point(22, 56)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Size = New System.Drawing.Size(165, 21)
        Me.ILabel4.TabIndex = 470
        Me.ILabel4.Text = "Typ aktualizace:"
        'IGroupBox1
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.FontData.Name = "Calibri"
        Me.IGroupBox1.Appearance = Appearance4
        Me.IGroupBox1.AutoTranslate = True
        Me.IGroupBox1.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.IGroupBox1.Controls.Add(Me.chkPrimarniImportOnlyOnStock)
        Me.IGroupBox1.Controls.Add(Me.UltraLabel7)
        Me.IGroupBox1.Controls.Add(Me.chkPrimarniImportRealPricesLabel)
        Me.IGroupBox1.Controls.Add(Me.chkPrimarniAktualizovatCenik)
        Me.IGroupBox1.Controls.Add(Me.chkPrimarniImportMinicross)
        Me.IGroupBox1.Controls.Add(Me.nmPrimarySupplierPercentAdd)
        Me.IGroupBox1.Controls.Add(Me.chkPrimarniImportRealPrices)
        Me.IGroupBox1.Controls.Add(Me.UltraLabel8)
        Me.IGroupBox1.Controls.Add(Me.chkPrimarniResetCenik)
        Me.IGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Appearance8.BackColor = System.Drawing.Color.LightGray
        Appearance8.BorderColor = System.Drawing.Color.DarkGray
        Me.IGroupBox1.HeaderAppearance = Appearance8
        Me.IGroupBox1.Location = New System.Drawing.Point(10, 143)
        Me.IGroupBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.IGroupBox1.Name = "IGroupBox1"
        Me.IGroupBox1.Size = New System.Drawing.Size(567, 243)
        Me.IGroupBox1.TabIndex = 472
        Me.IGroupBox1.Text = "Synchronizace nákupních cen"
        Me.IGroupBox1.UseAppStyling = False
        Me.IGroupBox1.UseMnemonic = False
        'chkPrimarniImportOnlyOnStock
        Me.chkPrimarniImportOnlyOnStock.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkPrimarniImportOnlyOnStock.AutoTranslate = True
        Me.chkPrimarniImportOnlyOnStock.Checked = True
        Me.chkPrimarniImportOnlyOnStock.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrimarniImportOnlyOnStock.Location = New System.Drawing.Point(193, 122)
        Me.chkPrimarniImportOnlyOnStock.Name = "chkPrimarniImportOnlyOnStock"
        Me.chkPrimarniImportOnlyOnStock.Size = New System.Drawing.Size(376, 20)
        Me.chkPrimarniImportOnlyOnStock.TabIndex = 463
        Me.chkPrimarniImportOnlyOnStock.Text = "Omezit jen na položky aktuálně skladem"
        'UltraLabel7
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance5
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.Location = New System.Drawing.Point(22, 74)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(165, 21)
        Me.UltraLabel7.TabIndex = 442
        Me.UltraLabel7.Text = "Navýšit nákupní ceny o:"
        'chkPrimarniImportRealPricesLabel
        Me.chkPrimarniImportRealPricesLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.BackColor = System.Drawing.Color.LightSkyBlue
        Appearance11.BorderColor = System.Drawing.Color.CornflowerBlue
        Appearance11.ForeColor = System.Drawing.Color.Black
        Appearance11.Image = My.Resources.Resources.Info_16__2_
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.TextVAlignAsString = "Top"
        Me.chkPrimarniImportRealPricesLabel.Appearance = Appearance11
        Me.chkPrimarniImportRealPricesLabel.AutoTranslate = True
        Me.chkPrimarniImportRealPricesLabel.BorderStyleOuter = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.chkPrimarniImportRealPricesLabel.Location = New System.Drawing.Point(193, 170)
        Me.chkPrimarniImportRealPricesLabel.MaximumSize = New System.Drawing.Size(381, 80)
        Me.chkPrimarniImportRealPricesLabel.Name = "chkPrimarniImportRealPricesLabel"
        Me.chkPrimarniImportRealPricesLabel.Padding = New System.Drawing.Size(5, 5)
        Me.chkPrimarniImportRealPricesLabel.Size = New System.Drawing.Size(373, 59)
        Me.chkPrimarniImportRealPricesLabel.TabIndex = 464
        Me.chkPrimarniImportRealPricesLabel.Text = "Import reálných nákupních cen není vhodný pro kompletní sortiment. V případě tohot" & _
    "o importu prosím omezte výběr jak je to možné."
        Me.chkPrimarniImportRealPricesLabel.UseAppStyling = False
        Me.chkPrimarniImportRealPricesLabel.UseHotTracking = Infragistics.Win.DefaultableBoolean.[False]
        Me.chkPrimarniImportRealPricesLabel.UseMnemonic = False
        Me.chkPrimarniImportRealPricesLabel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'chkPrimarniAktualizovatCenik
        Me.chkPrimarniAktualizovatCenik.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkPrimarniAktualizovatCenik.AutoTranslate = True
        Me.chkPrimarniAktualizovatCenik.Checked = True
        Me.chkPrimarniAktualizovatCenik.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrimarniAktualizovatCenik.Location = New System.Drawing.Point(193, 31)
        Me.chkPrimarniAktualizovatCenik.Name = "chkPrimarniAktualizovatCenik"
        Me.chkPrimarniAktualizovatCenik.Size = New System.Drawing.Size(374, 20)
        Me.chkPrimarniAktualizovatCenik.TabIndex = 445
        Me.chkPrimarniAktualizovatCenik.Text = "Aktualizovat nákupní ceník"
        'chkPrimarniImportMinicross
        Me.chkPrimarniImportMinicross.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkPrimarniImportMinicross.AutoTranslate = True
        Me.chkPrimarniImportMinicross.Checked = True
        Me.chkPrimarniImportMinicross.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrimarniImportMinicross.Location = New System.Drawing.Point(193, 101)
        Me.chkPrimarniImportMinicross.Name = "chkPrimarniImportMinicross"
        Me.chkPrimarniImportMinicross.Size = New System.Drawing.Size(374, 20)
        Me.chkPrimarniImportMinicross.TabIndex = 465
        Me.chkPrimarniImportMinicross.Text = "Aktualizovat převodník dodavatele (minicross)"
        'nmPrimarySupplierPercentAdd
        Me.nmPrimarySupplierPercentAdd.FormatString = "#0.00"
        Me.nmPrimarySupplierPercentAdd.Location = New System.Drawing.Point(193, 74)
        Me.nmPrimarySupplierPercentAdd.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmPrimarySupplierPercentAdd.MaskInput = "-nnn.nn"
        Me.nmPrimarySupplierPercentAdd.Name = "nmPrimarySupplierPercentAdd"
        Me.nmPrimarySupplierPercentAdd.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.nmPrimarySupplierPercentAdd.Size = New System.Drawing.Size(67, 21)
        Me.nmPrimarySupplierPercentAdd.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.nmPrimarySupplierPercentAdd.TabIndex = 443
        'chkPrimarniImportRealPrices
        Me.chkPrimarniImportRealPrices.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkPrimarniImportRealPrices.AutoTranslate = True
        Me.chkPrimarniImportRealPrices.Checked = True
        Me.chkPrimarniImportRealPrices.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrimarniImportRealPrices.Location = New System.Drawing.Point(193, 145)
        Me.chkPrimarniImportRealPrices.Name = "chkPrimarniImportRealPrices"
        Me.chkPrimarniImportRealPrices.Size = New System.Drawing.Size(374, 20)
        Me.chkPrimarniImportRealPrices.TabIndex = 462
        Me.chkPrimarniImportRealPrices.Text = "Vypočítat reálné nákupní ceny (ne pouze nastavená přirážka)"
        'UltraLabel8
        Appearance6.TextHAlignAsString = "Left"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance6
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.Location = New System.Drawing.Point(266, 74)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(72, 21)
        Me.UltraLabel8.TabIndex = 444
        Me.UltraLabel8.Text = "%"
        'chkPrimarniResetCenik
        Me.chkPrimarniResetCenik.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkPrimarniResetCenik.AutoTranslate = True
        Me.chkPrimarniResetCenik.Checked = True
        Me.chkPrimarniResetCenik.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrimarniResetCenik.Location = New System.Drawing.Point(193, 52)
        Me.chkPrimarniResetCenik.Name = "chkPrimarniResetCenik"
        Me.chkPrimarniResetCenik.Size = New System.Drawing.Size(374, 20)
        Me.chkPrimarniResetCenik.TabIndex = 447
        Me.chkPrimarniResetCenik.Text = "Vyčistit původní ceník"
        'IGroupBox4
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.FontData.Name = "Calibri"
        Me.IGroupBox4.Appearance = Appearance9
        Me.IGroupBox4.AutoTranslate = True
        Me.IGroupBox4.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.IGroupBox4.Controls.Add(Me.chkPrimarySPD10)
        Me.IGroupBox4.Controls.Add(Me.UltraLabel6)
        Me.IGroupBox4.Controls.Add(Me.btnSelectPrimarySupplier)
        Me.IGroupBox4.Controls.Add(Me.lblPrimarniDodavatel)
        Me.IGroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Appearance25.BackColor = System.Drawing.Color.LightGray
        Appearance25.BorderColor = System.Drawing.Color.DarkGray
        Me.IGroupBox4.HeaderAppearance = Appearance25
        Me.IGroupBox4.Location = New System.Drawing.Point(10, 10)
        Me.IGroupBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.IGroupBox4.Name = "IGroupBox4"
        Me.IGroupBox4.Size = New System.Drawing.Size(567, 133)
        Me.IGroupBox4.TabIndex = 471
        Me.IGroupBox4.Text = "Základní nastavení"
        Me.IGroupBox4.UseAppStyling = False
        Me.IGroupBox4.UseMnemonic = False
        'chkPrimarySPD10
        Me.chkPrimarySPD10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkPrimarySPD10.AutoTranslate = True
        Me.chkPrimarySPD10.Checked = True
        Me.chkPrimarySPD10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrimarySPD10.Location = New System.Drawing.Point(491, 20)
        Me.chkPrimarySPD10.Name = "chkPrimarySPD10"
        Me.chkPrimarySPD10.Size = New System.Drawing.Size(76, 20)
        Me.chkPrimarySPD10.TabIndex = 446
        Me.chkPrimarySPD10.Text = "SPD (1.0)"
        'UltraLabel6
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance10
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.Location = New System.Drawing.Point(22, 49)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(165, 21)
        Me.UltraLabel6.TabIndex = 440
        Me.UltraLabel6.Text = "Primární dodavatel:"
        'btnSelectPrimarySupplier
        Appearance26.Image = My.Resources.Resources.serach_field_16b
        Me.btnSelectPrimarySupplier.Appearance = Appearance26
        Me.btnSelectPrimarySupplier.AutoTranslate = True
        Me.btnSelectPrimarySupplier.Location = New System.Drawing.Point(193, 74)
        Me.btnSelectPrimarySupplier.Name = "btnSelectPrimarySupplier"
        Me.btnSelectPrimarySupplier.Size = New System.Drawing.Size(133, 33)
        Me.btnSelectPrimarySupplier.TabIndex = 439
        Me.btnSelectPrimarySupplier.Text = "Vybrat dodavatele"
        'lblPrimarniDodavatel
        Me.lblPrimarniDodavatel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.TextHAlignAsString = "Left"
        Appearance23.TextVAlignAsString = "Middle"
        Me.lblPrimarniDodavatel.Appearance = Appearance23
        Me.lblPrimarniDodavatel.AutoTranslate = True
        Me.lblPrimarniDodavatel.Location = New System.Drawing.Point(193, 49)
        Me.lblPrimarniDodavatel.Name = "lblPrimarniDodavatel"
        Me.lblPrimarniDodavatel.Size = New System.Drawing.Size(374, 21)
        Me.lblPrimarniDodavatel.TabIndex = 441
        Me.lblPrimarniDodavatel.Text = "Primární dodavatel"
        'Panel19
        Me.Panel19.Controls.Add(Me.chk_PrimarniDodavatel)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel19.Location = New System.Drawing.Point(0, 0)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(587, 52)
        Me.Panel19.TabIndex = 472
        'chk_PrimarniDodavatel
        Me.chk_PrimarniDodavatel.AutoTranslate = True
        Me.chk_PrimarniDodavatel.Checked = True
        Me.chk_PrimarniDodavatel.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_PrimarniDodavatel.Location = New System.Drawing.Point(203, 18)
        Me.chk_PrimarniDodavatel.Name = "chk_PrimarniDodavatel"
        Me.chk_PrimarniDodavatel.Size = New System.Drawing.Size(381, 20)
        Me.chk_PrimarniDodavatel.TabIndex = 438
        Me.chk_PrimarniDodavatel.Text = "Synchronizovat data primárního dodavatele"
        'Panel17
        Me.Panel17.BackColor = System.Drawing.Color.Silver
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel17.Location = New System.Drawing.Point(587, 0)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(1, 542)
        Me.Panel17.TabIndex = 461
        'Panel15
        Me.Panel15.Controls.Add(Me.lstPrimaryFilterBrands)
        Me.Panel15.Controls.Add(Me.Panel16)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel15.Location = New System.Drawing.Point(588, 0)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(363, 542)
        Me.Panel15.TabIndex = 435
        'lstPrimaryFilterBrands
        Me.lstPrimaryFilterBrands.AutoTranslate = True
        Me.lstPrimaryFilterBrands.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.lstPrimaryFilterBrands.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstPrimaryFilterBrands.Location = New System.Drawing.Point(0, 28)
        Me.lstPrimaryFilterBrands.MainColumn.Text = "Výrobce/značka"
        Me.lstPrimaryFilterBrands.Name = "lstPrimaryFilterBrands"
        Me.lstPrimaryFilterBrands.Size = New System.Drawing.Size(363, 514)
        Me.lstPrimaryFilterBrands.TabIndex = 430
        Me.lstPrimaryFilterBrands.Text = "UltraListView1"
        Me.lstPrimaryFilterBrands.View = CType(0, Infragistics.Win.UltraWinListView.UltraListViewStyle)
        Me.lstPrimaryFilterBrands.ViewSettingsDetails.AutoFitColumns = CType(2, Infragistics.Win.UltraWinListView.AutoFitColumns)
        Me.lstPrimaryFilterBrands.ViewSettingsDetails.ColumnHeaderStyle = CType(3, Infragistics.Win.HeaderStyle)
        'Panel16
        Me.Panel16.Controls.Add(Me.chkPrimaryOmezitVyrobce)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel16.Location = New System.Drawing.Point(0, 0)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel16.Size = New System.Drawing.Size(363, 28)
        Me.Panel16.TabIndex = 435
        'chkPrimaryOmezitVyrobce
        Me.chkPrimaryOmezitVyrobce.AutoTranslate = True
        Me.chkPrimaryOmezitVyrobce.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkPrimaryOmezitVyrobce.Location = New System.Drawing.Point(5, 5)
        Me.chkPrimaryOmezitVyrobce.Name = "chkPrimaryOmezitVyrobce"
        Me.chkPrimaryOmezitVyrobce.Size = New System.Drawing.Size(353, 18)
        Me.chkPrimaryOmezitVyrobce.TabIndex = 432
        Me.chkPrimaryOmezitVyrobce.Text = "Omezit na vybrané výrobce"
        'Panel14
        Me.Panel14.BackColor = System.Drawing.Color.Silver
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel14.Location = New System.Drawing.Point(951, 0)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(1, 542)
        Me.Panel14.TabIndex = 460
        'UltraTabPageControl8
        Me.UltraTabPageControl8.Controls.Add(Me.chkDodavatele_Cenik_ResetOld)
        Me.UltraTabPageControl8.Controls.Add(Me.chkSynchronizovatDodavatele)
        Me.UltraTabPageControl8.Controls.Add(Me.pnDodavatele)
        Me.UltraTabPageControl8.Controls.Add(Me.chkDodavatele_Prevodnik)
        Me.UltraTabPageControl8.Controls.Add(Me.chkDodavatele_Dostupnost)
        Me.UltraTabPageControl8.Controls.Add(Me.chkDodavatele_Cenik)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(952, 542)
        'chkDodavatele_Cenik_ResetOld
        Me.chkDodavatele_Cenik_ResetOld.AutoTranslate = True
        Me.chkDodavatele_Cenik_ResetOld.Checked = True
        Me.chkDodavatele_Cenik_ResetOld.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDodavatele_Cenik_ResetOld.Location = New System.Drawing.Point(48, 87)
        Me.chkDodavatele_Cenik_ResetOld.Name = "chkDodavatele_Cenik_ResetOld"
        Me.chkDodavatele_Cenik_ResetOld.Size = New System.Drawing.Size(203, 20)
        Me.chkDodavatele_Cenik_ResetOld.TabIndex = 439
        Me.chkDodavatele_Cenik_ResetOld.Text = "Vyčistit původní ceníky"
        'chkSynchronizovatDodavatele
        Me.chkSynchronizovatDodavatele.AutoTranslate = True
        Me.chkSynchronizovatDodavatele.Checked = True
        Me.chkSynchronizovatDodavatele.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSynchronizovatDodavatele.Location = New System.Drawing.Point(11, 9)
        Me.chkSynchronizovatDodavatele.Name = "chkSynchronizovatDodavatele"
        Me.chkSynchronizovatDodavatele.Size = New System.Drawing.Size(219, 20)
        Me.chkSynchronizovatDodavatele.TabIndex = 437
        Me.chkSynchronizovatDodavatele.Text = "Synchronizovat data dodavatelů"
        'pnDodavatele
        Me.pnDodavatele.Controls.Add(Me.Panel7)
        Me.pnDodavatele.Controls.Add(Me.Panel8)
        Me.pnDodavatele.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnDodavatele.Location = New System.Drawing.Point(437, 0)
        Me.pnDodavatele.Name = "pnDodavatele"
        Me.pnDodavatele.Size = New System.Drawing.Size(515, 542)
        Me.pnDodavatele.TabIndex = 436
        'Panel7
        Me.Panel7.Controls.Add(Me.Panel7_Fill_Panel)
        Me.Panel7.Controls.Add(Me._Panel7_Toolbars_Dock_Area_Left)
        Me.Panel7.Controls.Add(Me._Panel7_Toolbars_Dock_Area_Right)
        Me.Panel7.Controls.Add(Me._Panel7_Toolbars_Dock_Area_Bottom)
        Me.Panel7.Controls.Add(Me._Panel7_Toolbars_Dock_Area_Top)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(1, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(514, 542)
        Me.Panel7.TabIndex = 435
        'Panel7_Fill_Panel
        'Panel7_Fill_Panel.ClientArea
        Me.Panel7_Fill_Panel.ClientArea.Controls.Add(Me.lstDodavatele)
        Me.Panel7_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel7_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7_Fill_Panel.Location = New System.Drawing.Point(0, 27)
        Me.Panel7_Fill_Panel.Name = "Panel7_Fill_Panel"
        Me.Panel7_Fill_Panel.Size = New System.Drawing.Size(514, 515)
        Me.Panel7_Fill_Panel.TabIndex = 0
        'lstDodavatele
        Me.lstDodavatele.AutoTranslate = True
        Me.lstDodavatele.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.lstDodavatele.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstDodavatele.ItemSettings.HideSelection = False
        Me.lstDodavatele.ItemSettings.SelectionType = CType(2, Infragistics.Win.UltraWinListView.SelectionType)
        Me.lstDodavatele.Location = New System.Drawing.Point(0, 0)
        Me.lstDodavatele.MainColumn.Text = "Dodavatel"
        Me.lstDodavatele.MainColumn.VisiblePositionInDetailsView = 1
        Me.lstDodavatele.MainColumn.Width = 150
        Me.lstDodavatele.Name = "lstDodavatele"
        Me.lstDodavatele.Size = New System.Drawing.Size(514, 515)
        UltraListViewSubItemColumn5.Key = "ID"
        UltraListViewSubItemColumn5.Text = "ID"
        UltraListViewSubItemColumn5.VisiblePositionInDetailsView = 2
        UltraListViewSubItemColumn5.Width = 60
        UltraListViewSubItemColumn3.Key = "Stav"
        UltraListViewSubItemColumn3.Text = "Nastavení"
        UltraListViewSubItemColumn3.VisiblePositionInDetailsView = 3
        UltraListViewSubItemColumn3.Width = 130
        UltraListViewSubItemColumn4.Key = "Zkratka"
        UltraListViewSubItemColumn4.Text = "Zkratka"
        UltraListViewSubItemColumn4.VisiblePositionInDetailsView = 0
        UltraListViewSubItemColumn4.Width = 60
        Me.lstDodavatele.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn5, UltraListViewSubItemColumn3, UltraListViewSubItemColumn4})
        Me.lstDodavatele.TabIndex = 430
        Me.lstDodavatele.Text = "UltraListView1"
        Me.lstDodavatele.View = CType(0, Infragistics.Win.UltraWinListView.UltraListViewStyle)
        Me.lstDodavatele.ViewSettingsDetails.AutoFitColumns = CType(2, Infragistics.Win.UltraWinListView.AutoFitColumns)
        Me.lstDodavatele.ViewSettingsDetails.ColumnHeaderStyle = CType(3, Infragistics.Win.HeaderStyle)
        Me.lstDodavatele.ViewSettingsDetails.FullRowSelect = True
        '_Panel7_Toolbars_Dock_Area_Left
        Me._Panel7_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel7_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.Gainsboro
        Me._Panel7_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel7_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel7_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._Panel7_Toolbars_Dock_Area_Left.Name = "_Panel7_Toolbars_Dock_Area_Left"
        Me._Panel7_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 515)
        Me._Panel7_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbSuppliers
        'tbSuppliers
        Me.tbSuppliers.AutoTranslate = True
        Me.tbSuppliers.DesignerFlags = 1
        Me.tbSuppliers.DockWithinContainer = Me.Panel7
        Me.tbSuppliers.ShowFullMenusDelay = 500
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 0
        ConnectSupplier3.InstanceProps.IsFirstInGroup = True
        ManageSupplier2.InstanceProps.IsFirstInGroup = True
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {SelectAll4, DeselectAll4, ConnectSupplier3, ManageSupplier2})
        UltraToolbar2.Text = "UltraToolbar1"
        Me.tbSuppliers.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar2})
        Me.tbSuppliers.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbSuppliers.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.tbSuppliers.ToolbarSettings.GrabHandleStyle = CType(1, Infragistics.Win.UltraWinToolbars.GrabHandleStyle)
        Appearance19.Image = My.Resources.Resources.Plus_16
        ConnectSupplier4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance19
        ConnectSupplier4.SharedPropsInternal.Caption = "Přiřadit dodavatele"
        ConnectSupplier4.SharedPropsInternal.DisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        Appearance20.Image = My.Resources.Resources.expand_16
        SelectAll9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance20
        SelectAll9.SharedPropsInternal.Caption = "Ozacit vše"
        Appearance21.Image = My.Resources.Resources.collapse_16
        DeselectAll9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance21
        DeselectAll9.SharedPropsInternal.Caption = "Zrušit vše"
        Appearance22.Image = My.Resources.Resources.Shortcut_16
        ManageSupplier3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance22
        ManageSupplier3.SharedPropsInternal.Caption = "Spravovat dodavatele"
        ManageSupplier3.SharedPropsInternal.DisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        Me.tbSuppliers.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ConnectSupplier4, SelectAll9, DeselectAll9, ManageSupplier3})
        '_Panel7_Toolbars_Dock_Area_Right
        Me._Panel7_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel7_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.Gainsboro
        Me._Panel7_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel7_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel7_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(514, 27)
        Me._Panel7_Toolbars_Dock_Area_Right.Name = "_Panel7_Toolbars_Dock_Area_Right"
        Me._Panel7_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 515)
        Me._Panel7_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tbSuppliers
        '_Panel7_Toolbars_Dock_Area_Bottom
        Me._Panel7_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel7_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.Gainsboro
        Me._Panel7_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel7_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel7_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 542)
        Me._Panel7_Toolbars_Dock_Area_Bottom.Name = "_Panel7_Toolbars_Dock_Area_Bottom"
        Me._Panel7_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(514, 0)
        Me._Panel7_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbSuppliers
        '_Panel7_Toolbars_Dock_Area_Top
        Me._Panel7_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel7_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.Gainsboro
        Me._Panel7_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel7_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel7_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel7_Toolbars_Dock_Area_Top.Name = "_Panel7_Toolbars_Dock_Area_Top"
        Me._Panel7_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(514, 27)
        Me._Panel7_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbSuppliers
        'Panel8
        Me.Panel8.BackColor = System.Drawing.Color.Silver
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1, 542)
        Me.Panel8.TabIndex = 434
        'chkDodavatele_Prevodnik
        Me.chkDodavatele_Prevodnik.AutoTranslate = True
        Me.chkDodavatele_Prevodnik.Checked = True
        Me.chkDodavatele_Prevodnik.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDodavatele_Prevodnik.Location = New System.Drawing.Point(32, 35)
        Me.chkDodavatele_Prevodnik.Name = "chkDodavatele_Prevodnik"
        Me.chkDodavatele_Prevodnik.Size = New System.Drawing.Size(219, 20)
        Me.chkDodavatele_Prevodnik.TabIndex = 2
        Me.chkDodavatele_Prevodnik.Text = "Převodníky dodavatelů (minicross)"
        'chkDodavatele_Dostupnost
        Me.chkDodavatele_Dostupnost.AutoTranslate = True
        Me.chkDodavatele_Dostupnost.Checked = True
        Me.chkDodavatele_Dostupnost.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDodavatele_Dostupnost.Location = New System.Drawing.Point(32, 113)
        Me.chkDodavatele_Dostupnost.Name = "chkDodavatele_Dostupnost"
        Me.chkDodavatele_Dostupnost.Size = New System.Drawing.Size(219, 20)
        Me.chkDodavatele_Dostupnost.TabIndex = 4
        Me.chkDodavatele_Dostupnost.Text = "Stavy skladů"
        'chkDodavatele_Cenik
        Me.chkDodavatele_Cenik.AutoTranslate = True
        Me.chkDodavatele_Cenik.Checked = True
        Me.chkDodavatele_Cenik.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDodavatele_Cenik.Location = New System.Drawing.Point(32, 61)
        Me.chkDodavatele_Cenik.Name = "chkDodavatele_Cenik"
        Me.chkDodavatele_Cenik.Size = New System.Drawing.Size(219, 20)
        Me.chkDodavatele_Cenik.TabIndex = 3
        Me.chkDodavatele_Cenik.Text = "Nákupní ceníky dodavatelů"
        'UltraTabPageControl5
        Me.UltraTabPageControl5.Controls.Add(Me.chkALLSyncStockStateOther)
        Me.UltraTabPageControl5.Controls.Add(Me.Panel11)
        Me.UltraTabPageControl5.Controls.Add(Me.chkALLSyncStockStateDelete)
        Me.UltraTabPageControl5.Controls.Add(Me.chkALLSyncStockState)
        Me.UltraTabPageControl5.Controls.Add(Me.lblAllstardodavatel)
        Me.UltraTabPageControl5.Controls.Add(Me.IButton1)
        Me.UltraTabPageControl5.Controls.Add(Me.ILabel2)
        Me.UltraTabPageControl5.Controls.Add(Me.txtALLBrandGroup)
        Me.UltraTabPageControl5.Controls.Add(Me.ILabel1)
        Me.UltraTabPageControl5.Controls.Add(Me.txtALLBrandID)
        Me.UltraTabPageControl5.Controls.Add(Me.chkALLSyncTecDocOthers)
        Me.UltraTabPageControl5.Controls.Add(Me.chkALLSyncReplacing)
        Me.UltraTabPageControl5.Controls.Add(Me.chkALLUpdateDiscount)
        Me.UltraTabPageControl5.Controls.Add(Me.chkALLSync)
        Me.UltraTabPageControl5.Controls.Add(Me.chkALLUpdateEndPrice)
        Me.UltraTabPageControl5.Controls.Add(Me.chkALLRewrite)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(952, 542)
        'chkALLSyncStockStateOther
        Me.chkALLSyncStockStateOther.AutoTranslate = True
        Me.chkALLSyncStockStateOther.Location = New System.Drawing.Point(15, 274)
        Me.chkALLSyncStockStateOther.Name = "chkALLSyncStockStateOther"
        Me.chkALLSyncStockStateOther.Size = New System.Drawing.Size(385, 20)
        Me.chkALLSyncStockStateOther.TabIndex = 476
        Me.chkALLSyncStockStateOther.Text = "Synchronizovat ostantí stavy skladů"
        'Panel11
        Me.Panel11.Controls.Add(Me.lstALLFilterBrands)
        Me.Panel11.Controls.Add(Me.Panel12)
        Me.Panel11.Controls.Add(Me.Panel13)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel11.Location = New System.Drawing.Point(590, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(362, 542)
        Me.Panel11.TabIndex = 475
        'lstALLFilterBrands
        Me.lstALLFilterBrands.AutoTranslate = True
        Me.lstALLFilterBrands.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.lstALLFilterBrands.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstALLFilterBrands.Location = New System.Drawing.Point(1, 28)
        Me.lstALLFilterBrands.MainColumn.Text = "Výrobce/značka"
        Me.lstALLFilterBrands.Name = "lstALLFilterBrands"
        Me.lstALLFilterBrands.Size = New System.Drawing.Size(361, 514)
        Me.lstALLFilterBrands.TabIndex = 430
        Me.lstALLFilterBrands.Text = "UltraListView1"
        Me.lstALLFilterBrands.View = CType(0, Infragistics.Win.UltraWinListView.UltraListViewStyle)
        Me.lstALLFilterBrands.ViewSettingsDetails.AutoFitColumns = CType(2, Infragistics.Win.UltraWinListView.AutoFitColumns)
        Me.lstALLFilterBrands.ViewSettingsDetails.ColumnHeaderStyle = CType(3, Infragistics.Win.HeaderStyle)
        'Panel12
        Me.Panel12.Controls.Add(Me.chkALLFilterBrands)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(1, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel12.Size = New System.Drawing.Size(361, 28)
        Me.Panel12.TabIndex = 435
        'chkALLFilterBrands
        Me.chkALLFilterBrands.AutoTranslate = True
        Me.chkALLFilterBrands.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkALLFilterBrands.Location = New System.Drawing.Point(5, 5)
        Me.chkALLFilterBrands.Name = "chkALLFilterBrands"
        Me.chkALLFilterBrands.Size = New System.Drawing.Size(351, 18)
        Me.chkALLFilterBrands.TabIndex = 432
        Me.chkALLFilterBrands.Text = "Omezit ostatní import na vybrané značky"
        'Panel13
        Me.Panel13.BackColor = System.Drawing.Color.Silver
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel13.Location = New System.Drawing.Point(0, 0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(1, 542)
        Me.Panel13.TabIndex = 459
        'chkALLSyncStockStateDelete
        Me.chkALLSyncStockStateDelete.AutoTranslate = True
        Me.chkALLSyncStockStateDelete.Checked = True
        Me.chkALLSyncStockStateDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkALLSyncStockStateDelete.Location = New System.Drawing.Point(36, 300)
        Me.chkALLSyncStockStateDelete.Name = "chkALLSyncStockStateDelete"
        Me.chkALLSyncStockStateDelete.Size = New System.Drawing.Size(364, 20)
        Me.chkALLSyncStockStateDelete.TabIndex = 474
        Me.chkALLSyncStockStateDelete.Text = "Odstranit původní stavy skladu"
        'chkALLSyncStockState
        Me.chkALLSyncStockState.AutoTranslate = True
        Me.chkALLSyncStockState.Location = New System.Drawing.Point(15, 248)
        Me.chkALLSyncStockState.Name = "chkALLSyncStockState"
        Me.chkALLSyncStockState.Size = New System.Drawing.Size(385, 20)
        Me.chkALLSyncStockState.TabIndex = 473
        Me.chkALLSyncStockState.Text = "Synchronizovat stavy skladů ALLSTAR"
        'lblAllstardodavatel
        Appearance16.FontData.BoldAsString = "True"
        Appearance16.TextHAlignAsString = "Left"
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblAllstardodavatel.Appearance = Appearance16
        Me.lblAllstardodavatel.AutoTranslate = True
        Me.lblAllstardodavatel.Location = New System.Drawing.Point(36, 44)
        Me.lblAllstardodavatel.Name = "lblAllstardodavatel"
        Me.lblAllstardodavatel.Size = New System.Drawing.Size(364, 21)
        Me.lblAllstardodavatel.TabIndex = 472
        Me.lblAllstardodavatel.Text = "Primární dodavatel"
        'IButton1
        Appearance17.Image = My.Resources.Resources.serach_field_16b
        Me.IButton1.Appearance = Appearance17
        Me.IButton1.AutoTranslate = True
        Me.IButton1.Location = New System.Drawing.Point(36, 67)
        Me.IButton1.Name = "IButton1"
        Me.IButton1.Size = New System.Drawing.Size(133, 33)
        Me.IButton1.TabIndex = 470
        Me.IButton1.Text = "Vybrat dodavatele"
        'ILabel2
        Appearance18.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance18.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance18
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(37, 209)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(100, 21)
        Me.ILabel2.TabIndex = 469
        Me.ILabel2.Text = "Brand group:"
        'txtALLBrandGroup
        Me.txtALLBrandGroup.AutoTranslate = True
        Me.txtALLBrandGroup.Location = New System.Drawing.Point(143, 209)
        Me.txtALLBrandGroup.Name = "txtALLBrandGroup"
        Me.txtALLBrandGroup.Size = New System.Drawing.Size(100, 21)
        Me.txtALLBrandGroup.TabIndex = 468
        'ILabel1
        Appearance12.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance12.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance12
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(37, 183)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(100, 21)
        Me.ILabel1.TabIndex = 467
        Me.ILabel1.Text = "Brand ID:"
        'txtALLBrandID
        Me.txtALLBrandID.AutoTranslate = True
        Me.txtALLBrandID.Location = New System.Drawing.Point(143, 183)
        Me.txtALLBrandID.Name = "txtALLBrandID"
        Me.txtALLBrandID.Size = New System.Drawing.Size(100, 21)
        Me.txtALLBrandID.TabIndex = 466
        'chkALLSyncTecDocOthers
        Me.chkALLSyncTecDocOthers.AutoTranslate = True
        Me.chkALLSyncTecDocOthers.Location = New System.Drawing.Point(15, 326)
        Me.chkALLSyncTecDocOthers.Name = "chkALLSyncTecDocOthers"
        Me.chkALLSyncTecDocOthers.Size = New System.Drawing.Size(385, 20)
        Me.chkALLSyncTecDocOthers.TabIndex = 465
        Me.chkALLSyncTecDocOthers.Text = "Synchronizovat ostatní TecDoc čísla"
        'chkALLSyncReplacing
        Me.chkALLSyncReplacing.AutoTranslate = True
        Me.chkALLSyncReplacing.Location = New System.Drawing.Point(15, 352)
        Me.chkALLSyncReplacing.Name = "chkALLSyncReplacing"
        Me.chkALLSyncReplacing.Size = New System.Drawing.Size(385, 20)
        Me.chkALLSyncReplacing.TabIndex = 462
        Me.chkALLSyncReplacing.Text = "Synchronizovat náhrady (záměny)"
        'chkALLUpdateDiscount
        Me.chkALLUpdateDiscount.AutoTranslate = True
        Me.chkALLUpdateDiscount.Checked = True
        Me.chkALLUpdateDiscount.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkALLUpdateDiscount.Location = New System.Drawing.Point(36, 156)
        Me.chkALLUpdateDiscount.Name = "chkALLUpdateDiscount"
        Me.chkALLUpdateDiscount.Size = New System.Drawing.Size(304, 20)
        Me.chkALLUpdateDiscount.TabIndex = 460
        Me.chkALLUpdateDiscount.Text = "Přepočítat ceny v cenových hladinách"
        'chkALLSync
        Me.chkALLSync.AutoTranslate = True
        Me.chkALLSync.Checked = True
        Me.chkALLSync.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkALLSync.Location = New System.Drawing.Point(15, 18)
        Me.chkALLSync.Name = "chkALLSync"
        Me.chkALLSync.Size = New System.Drawing.Size(334, 20)
        Me.chkALLSync.TabIndex = 457
        Me.chkALLSync.Text = "Synchronizovat karty ALLSTAR"
        'chkALLUpdateEndPrice
        Me.chkALLUpdateEndPrice.AutoTranslate = True
        Me.chkALLUpdateEndPrice.Checked = True
        Me.chkALLUpdateEndPrice.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkALLUpdateEndPrice.Location = New System.Drawing.Point(36, 130)
        Me.chkALLUpdateEndPrice.Name = "chkALLUpdateEndPrice"
        Me.chkALLUpdateEndPrice.Size = New System.Drawing.Size(313, 20)
        Me.chkALLUpdateEndPrice.TabIndex = 458
        Me.chkALLUpdateEndPrice.Text = "Aktualizovat MOC (maloobchodní ceny)"
        'chkALLRewrite
        Me.chkALLRewrite.AutoTranslate = True
        Me.chkALLRewrite.Checked = True
        Me.chkALLRewrite.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkALLRewrite.Location = New System.Drawing.Point(36, 106)
        Me.chkALLRewrite.Name = "chkALLRewrite"
        Me.chkALLRewrite.Size = New System.Drawing.Size(313, 20)
        Me.chkALLRewrite.TabIndex = 459
        Me.chkALLRewrite.Text = "Přepsat již existující karty "
        'UltraTabPageControl3
        Me.UltraTabPageControl3.Controls.Add(Me.chkPouzeNulovatCenik)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl3.Controls.Add(Me.chkReindex)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl3.Controls.Add(Me.nmBatchSize)
        Me.UltraTabPageControl3.Controls.Add(Me.chkTabLock)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(952, 542)
        'chkPouzeNulovatCenik
        Me.chkPouzeNulovatCenik.AutoTranslate = True
        Me.chkPouzeNulovatCenik.Location = New System.Drawing.Point(11, 221)
        Me.chkPouzeNulovatCenik.Name = "chkPouzeNulovatCenik"
        Me.chkPouzeNulovatCenik.Size = New System.Drawing.Size(344, 20)
        Me.chkPouzeNulovatCenik.TabIndex = 457
        Me.chkPouzeNulovatCenik.Text = "Ceníky dodavatelů nemazat (pouze nulovat neaktivní karty)"
        'UltraLabel5
        Appearance14.Image = My.Resources.Resources.Warning_16
        Appearance14.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance14.TextHAlignAsString = "Left"
        Appearance14.TextVAlignAsString = "Top"
        Me.UltraLabel5.Appearance = Appearance14
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(31, 60)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(324, 94)
        Me.UltraLabel5.TabIndex = 443
        Me.UltraLabel5.Text = resources.GetString("UltraLabel5.Text")
        'chkReindex
        Me.chkReindex.AutoTranslate = True
        Me.chkReindex.Location = New System.Drawing.Point(11, 34)
        Me.chkReindex.Name = "chkReindex"
        Me.chkReindex.Size = New System.Drawing.Size(276, 20)
        Me.chkReindex.TabIndex = 441
        Me.chkReindex.Text = "Provést reindexaci po importu"
        'UltraLabel3
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance15
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(120, 162)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(129, 21)
        Me.UltraLabel3.TabIndex = 438
        Me.UltraLabel3.Text = "Velikost dávky:"
        'nmBatchSize
        Me.nmBatchSize.FormatString = "#0"
        Me.nmBatchSize.Location = New System.Drawing.Point(255, 162)
        Me.nmBatchSize.MaskInput = "nnnnnnnn"
        Me.nmBatchSize.Name = "nmBatchSize"
        Me.nmBatchSize.Size = New System.Drawing.Size(100, 21)
        Me.nmBatchSize.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.nmBatchSize.SpinIncrement = 50
        Me.nmBatchSize.TabIndex = 437
        Me.nmBatchSize.Value = 50
        'chkTabLock
        Me.chkTabLock.AutoTranslate = True
        Me.chkTabLock.Checked = True
        Me.chkTabLock.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTabLock.Location = New System.Drawing.Point(11, 9)
        Me.chkTabLock.Name = "chkTabLock"
        Me.chkTabLock.Size = New System.Drawing.Size(344, 20)
        Me.chkTabLock.TabIndex = 436
        Me.chkTabLock.Text = "Použít WITH (TABLOCK) - pouze SQL Server 2008"
        'UltraTabPageControl1
        Me.UltraTabPageControl1.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(964, 587)
        'Panel1
        Me.Panel1.Controls.Add(Me.Panel1_Fill_Panel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(964, 587)
        Me.Panel1.TabIndex = 434
        'Panel1_Fill_Panel
        'Panel1_Fill_Panel.ClientArea
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.Panel4)
        Me.Panel1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Panel1_Fill_Panel.Name = "Panel1_Fill_Panel"
        Me.Panel1_Fill_Panel.Size = New System.Drawing.Size(964, 587)
        Me.Panel1_Fill_Panel.TabIndex = 0
        'Panel4
        Me.Panel4.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel4.Controls.Add(Me.tbSyncOptions)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel4.Size = New System.Drawing.Size(964, 587)
        Me.Panel4.TabIndex = 434
        'tbSyncOptions
        Me.tbSyncOptions.AccessibleName = ""
        Appearance36.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance36.BackColor2 = System.Drawing.Color.White
        Appearance36.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance36.BorderColor = System.Drawing.Color.DarkGray
        Appearance36.FontData.BoldAsString = "True"
        Appearance36.FontData.Name = "Tahoma"
        Me.tbSyncOptions.ActiveTabAppearance = Appearance36
        Appearance37.BackColor = System.Drawing.Color.Gainsboro
        Appearance37.BorderColor = System.Drawing.Color.Silver
        Appearance37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbSyncOptions.Appearance = Appearance37
        Me.tbSyncOptions.AutoTranslate = True
        Appearance38.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance38.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance38.BorderColor = System.Drawing.Color.DarkGray
        Me.tbSyncOptions.ClientAreaAppearance = Appearance38
        Me.tbSyncOptions.Controls.Add(Me.UltraTabPageControl5)
        Me.tbSyncOptions.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbSyncOptions.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbSyncOptions.Controls.Add(Me.UltraTabPageControl6)
        Me.tbSyncOptions.Controls.Add(Me.UltraTabPageControl3)
        Me.tbSyncOptions.Controls.Add(Me.UltraTabPageControl4)
        Me.tbSyncOptions.Controls.Add(Me.UltraTabPageControl8)
        Me.tbSyncOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbSyncOptions.Location = New System.Drawing.Point(5, 5)
        Me.tbSyncOptions.MaximumSize = New System.Drawing.Size(954, 50000)
        Me.tbSyncOptions.Name = "tbSyncOptions"
        Me.tbSyncOptions.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbSyncOptions.Size = New System.Drawing.Size(954, 577)
        Me.tbSyncOptions.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbSyncOptions.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbSyncOptions.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance47.BackColor = System.Drawing.Color.Gainsboro
        Me.tbSyncOptions.TabHeaderAreaAppearance = Appearance47
        Me.tbSyncOptions.TabIndex = 433
        Me.tbSyncOptions.TabPadding = New System.Drawing.Size(2, 8)
        UltraTab6.Key = "Skupiny"
        UltraTab6.TabPage = Me.UltraTabPageControl6
        UltraTab6.Text = "Karty skupin (katalogové karty)"
        UltraTab7.TabPage = Me.UltraTabPageControl4
        UltraTab7.Text = "Primární dodavatel"
        UltraTab8.Key = "Produkty"
        UltraTab8.TabPage = Me.UltraTabPageControl8
        UltraTab8.Text = "Ostatní dodavatelé"
        UltraTab9.Key = "Allstar"
        UltraTab9.TabPage = Me.UltraTabPageControl5
        UltraTab9.Text = "Allstar"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Technická nastavení"
        Me.tbSyncOptions.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab6, UltraTab7, UltraTab8, UltraTab9, UltraTab3})
        Me.tbSyncOptions.UseAppStyling = False
        Me.tbSyncOptions.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbSyncOptions.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        'UltraTabSharedControlsPage2
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(952, 542)
        'UltraTabSharedControlsPage4
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        'UltraTabPageControl2
        Me.UltraTabPageControl2.Controls.Add(Me.txtResults)
        Me.UltraTabPageControl2.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(964, 587)
        'txtResults
        Me.txtResults.AlwaysInEditMode = True
        Appearance58.BackColor = System.Drawing.Color.White
        Me.txtResults.Appearance = Appearance58
        Me.txtResults.AutoTranslate = True
        Me.txtResults.BackColor = System.Drawing.Color.White
        Me.txtResults.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.txtResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtResults.Location = New System.Drawing.Point(0, 0)
        Me.txtResults.Multiline = True
        Me.txtResults.Name = "txtResults"
        Me.txtResults.ReadOnly = True
        Me.txtResults.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtResults.Size = New System.Drawing.Size(964, 456)
        Me.txtResults.TabIndex = 346
        Me.txtResults.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'Panel2
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.UltraLabel2)
        Me.Panel2.Controls.Add(Me.UPGTotal)
        Me.Panel2.Controls.Add(Me.lblTotatlStepsText)
        Me.Panel2.Controls.Add(Me.UPGCurrent)
        Me.Panel2.Controls.Add(Me.lblCurrentStepText)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 456)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(964, 131)
        Me.Panel2.TabIndex = 347
        'UltraLabel2
        Appearance39.BackColor = System.Drawing.Color.Silver
        Appearance39.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance39.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel2.Appearance = Appearance39
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(964, 1)
        Me.UltraLabel2.TabIndex = 380
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'UPGTotal
        Me.UPGTotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance40.BackColor = System.Drawing.Color.Transparent
        Appearance40.BorderColor = System.Drawing.Color.Silver
        Me.UPGTotal.Appearance = Appearance40
        Me.UPGTotal.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Appearance41.BackColor = System.Drawing.Color.Gold
        Appearance41.BackColor2 = System.Drawing.Color.Orange
        Appearance41.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UPGTotal.FillAppearance = Appearance41
        Me.UPGTotal.Location = New System.Drawing.Point(21, 37)
        Me.UPGTotal.Name = "UPGTotal"
        Me.UPGTotal.Size = New System.Drawing.Size(920, 21)
        Me.UPGTotal.TabIndex = 347
        Me.UPGTotal.Text = "[Formatted]"
        Me.UPGTotal.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UPGTotal.Value = 70
        'lblTotatlStepsText
        Me.lblTotatlStepsText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance42.ForeColor = System.Drawing.Color.Black
        Appearance42.TextVAlignAsString = "Middle"
        Me.lblTotatlStepsText.Appearance = Appearance42
        Me.lblTotatlStepsText.AutoTranslate = True
        Me.lblTotatlStepsText.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTotatlStepsText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblTotatlStepsText.ForeColor = System.Drawing.Color.Gray
        Me.lblTotatlStepsText.Location = New System.Drawing.Point(21, 11)
        Me.lblTotatlStepsText.Name = "lblTotatlStepsText"
        Me.lblTotatlStepsText.Size = New System.Drawing.Size(920, 23)
        Me.lblTotatlStepsText.TabIndex = 348
        Me.lblTotatlStepsText.Tag = ""
        Me.lblTotatlStepsText.Text = "Průběh..."
        'UPGCurrent
        Me.UPGCurrent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance43.BackColor = System.Drawing.Color.Transparent
        Appearance43.BorderColor = System.Drawing.Color.Silver
        Me.UPGCurrent.Appearance = Appearance43
        Me.UPGCurrent.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Appearance44.BackColor = System.Drawing.Color.Gold
        Appearance44.BackColor2 = System.Drawing.Color.Orange
        Appearance44.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UPGCurrent.FillAppearance = Appearance44
        Me.UPGCurrent.Location = New System.Drawing.Point(21, 93)
        Me.UPGCurrent.Name = "UPGCurrent"
        Me.UPGCurrent.Size = New System.Drawing.Size(920, 21)
        Me.UPGCurrent.TabIndex = 337
        Me.UPGCurrent.Text = "[Formatted]"
        Me.UPGCurrent.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UPGCurrent.Value = 70
        'lblCurrentStepText
        Me.lblCurrentStepText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance45.ForeColor = System.Drawing.Color.Black
        Appearance45.TextVAlignAsString = "Middle"
        Me.lblCurrentStepText.Appearance = Appearance45
        Me.lblCurrentStepText.AutoTranslate = True
        Me.lblCurrentStepText.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCurrentStepText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCurrentStepText.ForeColor = System.Drawing.Color.Gray
        Me.lblCurrentStepText.Location = New System.Drawing.Point(21, 64)
        Me.lblCurrentStepText.Name = "lblCurrentStepText"
        Me.lblCurrentStepText.Size = New System.Drawing.Size(920, 23)
        Me.lblCurrentStepText.TabIndex = 344
        Me.lblCurrentStepText.Tag = ""
        Me.lblCurrentStepText.Text = "Průběh..."
        'pnStateInfo
        Appearance46.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance46.BorderColor = System.Drawing.Color.Silver
        Me.pnStateInfo.Appearance = Appearance46
        Me.pnStateInfo.BorderStyle = CType(10, Infragistics.Win.UIElementBorderStyle)
        'pnStateInfo.ClientArea
        Me.pnStateInfo.ClientArea.Controls.Add(Me.lblStateInfo)
        Me.pnStateInfo.ClientArea.Controls.Add(Me.btnConnectionConfig)
        Me.pnStateInfo.ClientArea.Controls.Add(Me.imgState)
        Me.pnStateInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnStateInfo.Location = New System.Drawing.Point(5, 5)
        Me.pnStateInfo.Name = "pnStateInfo"
        Me.pnStateInfo.Size = New System.Drawing.Size(580, 46)
        Me.pnStateInfo.TabIndex = 434
        'lblStateInfo
        Appearance30.TextHAlignAsString = "Left"
        Appearance30.TextVAlignAsString = "Middle"
        Me.lblStateInfo.Appearance = Appearance30
        Me.lblStateInfo.AutoTranslate = True
        Me.lblStateInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblStateInfo.Location = New System.Drawing.Point(43, 0)
        Me.lblStateInfo.Name = "lblStateInfo"
        Me.lblStateInfo.Padding = New System.Drawing.Size(10, 0)
        Me.lblStateInfo.Size = New System.Drawing.Size(386, 42)
        Me.lblStateInfo.TabIndex = 1
        Me.lblStateInfo.Text = "Informace o připojení"
        'btnConnectionConfig
        Appearance31.Image = My.Resources.Resources.Options_16
        Me.btnConnectionConfig.Appearance = Appearance31
        Me.btnConnectionConfig.AutoTranslate = True
        Me.btnConnectionConfig.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnConnectionConfig.Location = New System.Drawing.Point(429, 0)
        Me.btnConnectionConfig.Name = "btnConnectionConfig"
        Me.btnConnectionConfig.Size = New System.Drawing.Size(147, 42)
        Me.btnConnectionConfig.TabIndex = 432
        Me.btnConnectionConfig.Text = "Konfigurace připojení"
        'imgState
        Me.imgState.Dock = System.Windows.Forms.DockStyle.Left
        Me.imgState.Image = My.Resources.Resources.loading
        Me.imgState.Location = New System.Drawing.Point(0, 0)
        Me.imgState.Name = "imgState"
        Me.imgState.Size = New System.Drawing.Size(43, 42)
        Me.imgState.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.imgState.TabIndex = 0
        Me.imgState.TabStop = False
        'tbProfiles
        Me.tbProfiles.AutoTranslate = True
        Me.tbProfiles.DesignerFlags = 1
        Me.tbProfiles.DockWithinContainer = Me.pnImportedData
        Me.tbProfiles.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        cboKonfigurace3.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, cboKonfigurace3, Save4})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.tbProfiles.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.tbProfiles.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbProfiles.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.tbProfiles.ToolbarSettings.GrabHandleStyle = CType(1, Infragistics.Win.UltraWinToolbars.GrabHandleStyle)
        Appearance48.Image = My.Resources.Resources.Save16
        Save7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance48
        Save7.SharedPropsInternal.Caption = "Uložit"
        Save7.SharedPropsInternal.DisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        Save7.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Appearance49.Image = My.Resources.Resources.Save16
        SaveAs5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance49
        SaveAs5.SharedPropsInternal.Caption = "Uložit jako"
        SaveAs5.SharedPropsInternal.DisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        SaveAs5.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftS
        PopupMenuTool6.SharedPropsInternal.Caption = "Uložit"
        cboKonfigurace1.SharedPropsInternal.Caption = "Aktivní konfigurace:"
        cboKonfigurace1.SharedPropsInternal.DisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        cboKonfigurace1.SharedPropsInternal.Spring = True
        cboKonfigurace1.SharedPropsInternal.Width = 400
        cboKonfigurace1.ValueList = ValueList7
        Appearance50.Image = My.Resources.Resources.close_16_a
        Delete5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance50
        Delete5.SharedPropsInternal.Caption = "Odstranit"
        Delete5.SharedPropsInternal.DisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        Delete5.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlDel
        PopupMenuTool2.SharedPropsInternal.Caption = "Možnosti"
        Edit5.InstanceProps.IsFirstInGroup = True
        Delete10.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Save2, SaveAs9, Edit5, Delete10})
        Appearance27.Image = My.Resources.Resources.Pen
        Edit1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance27
        Edit1.SharedPropsInternal.Caption = "Upravit"
        Me.tbProfiles.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Save7, SaveAs5, PopupMenuTool6, cboKonfigurace1, Delete5, PopupMenuTool2, Edit1})
        'pnImportedData
        Me.pnImportedData.Controls.Add(Me.pnImportedData_Fill_Panel)
        Me.pnImportedData.Controls.Add(Me._pnImportedData_Toolbars_Dock_Area_Left)
        Me.pnImportedData.Controls.Add(Me._pnImportedData_Toolbars_Dock_Area_Right)
        Me.pnImportedData.Controls.Add(Me._pnImportedData_Toolbars_Dock_Area_Bottom)
        Me.pnImportedData.Controls.Add(Me._pnImportedData_Toolbars_Dock_Area_Top)
        Me.pnImportedData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnImportedData.Location = New System.Drawing.Point(0, 35)
        Me.pnImportedData.Name = "pnImportedData"
        Me.pnImportedData.Size = New System.Drawing.Size(964, 668)
        Me.pnImportedData.TabIndex = 259
        'pnImportedData_Fill_Panel
        'pnImportedData_Fill_Panel.ClientArea
        Me.pnImportedData_Fill_Panel.ClientArea.Controls.Add(Me.UltraTabControl1)
        Me.pnImportedData_Fill_Panel.ClientArea.Controls.Add(Me.pnControl)
        Me.pnImportedData_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnImportedData_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnImportedData_Fill_Panel.Location = New System.Drawing.Point(0, 25)
        Me.pnImportedData_Fill_Panel.Name = "pnImportedData_Fill_Panel"
        Me.pnImportedData_Fill_Panel.Size = New System.Drawing.Size(964, 643)
        Me.pnImportedData_Fill_Panel.TabIndex = 0
        'UltraTabControl1
        Me.UltraTabControl1.AutoTranslate = True
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 56)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(964, 587)
        Me.UltraTabControl1.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl1.TabIndex = 350
        UltraTab4.TabPage = Me.UltraTabPageControl1
        UltraTab4.Text = "tab1"
        UltraTab5.TabPage = Me.UltraTabPageControl2
        UltraTab5.Text = "tab2"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab4, UltraTab5})
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'UltraTabSharedControlsPage1
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(964, 587)
        'pnControl
        Me.pnControl.BackColor = System.Drawing.Color.Gainsboro
        Me.pnControl.Controls.Add(Me.pnStateInfo)
        Me.pnControl.Controls.Add(Me.Panel18)
        Me.pnControl.Controls.Add(Me.btnConfig)
        Me.pnControl.Controls.Add(Me.btnStart)
        Me.pnControl.Controls.Add(Me.btnStop)
        Me.pnControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnControl.Location = New System.Drawing.Point(0, 0)
        Me.pnControl.Name = "pnControl"
        Me.pnControl.Padding = New System.Windows.Forms.Padding(5)
        Me.pnControl.Size = New System.Drawing.Size(964, 56)
        Me.pnControl.TabIndex = 349
        'Panel18
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel18.Location = New System.Drawing.Point(585, 5)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(9, 46)
        Me.Panel18.TabIndex = 435
        'btnConfig
        Appearance32.Image = My.Resources.Resources.navigate_left_16
        Me.btnConfig.Appearance = Appearance32
        Me.btnConfig.AutoTranslate = True
        Me.btnConfig.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnConfig.Location = New System.Drawing.Point(594, 5)
        Me.btnConfig.Name = "btnConfig"
        Me.btnConfig.Size = New System.Drawing.Size(137, 46)
        Me.btnConfig.TabIndex = 380
        Me.btnConfig.Text = "Zpět na nastavení"
        Me.btnConfig.Visible = False
        'btnStart
        Appearance28.Image = My.Resources.Resources.play_32
        Me.btnStart.Appearance = Appearance28
        Me.btnStart.AutoTranslate = True
        Me.btnStart.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnStart.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnStart.Location = New System.Drawing.Point(731, 5)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(114, 46)
        Me.btnStart.TabIndex = 4
        Me.btnStart.Text = "Spustit"
        'btnStop
        Appearance51.Image = My.Resources.Resources.stop_32
        Me.btnStop.Appearance = Appearance51
        Me.btnStop.AutoTranslate = True
        Me.btnStop.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnStop.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnStop.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnStop.Location = New System.Drawing.Point(845, 5)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(114, 46)
        Me.btnStop.TabIndex = 346
        Me.btnStop.Tag = "<LS:252#>"
        Me.btnStop.Text = "Zastavit"
        '_pnImportedData_Toolbars_Dock_Area_Left
        Me._pnImportedData_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnImportedData_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._pnImportedData_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._pnImportedData_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnImportedData_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._pnImportedData_Toolbars_Dock_Area_Left.Name = "_pnImportedData_Toolbars_Dock_Area_Left"
        Me._pnImportedData_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 643)
        Me._pnImportedData_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbProfiles
        '_pnImportedData_Toolbars_Dock_Area_Right
        Me._pnImportedData_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnImportedData_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._pnImportedData_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._pnImportedData_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnImportedData_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(964, 25)
        Me._pnImportedData_Toolbars_Dock_Area_Right.Name = "_pnImportedData_Toolbars_Dock_Area_Right"
        Me._pnImportedData_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 643)
        Me._pnImportedData_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tbProfiles
        '_pnImportedData_Toolbars_Dock_Area_Bottom
        Me._pnImportedData_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnImportedData_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._pnImportedData_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._pnImportedData_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnImportedData_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 668)
        Me._pnImportedData_Toolbars_Dock_Area_Bottom.Name = "_pnImportedData_Toolbars_Dock_Area_Bottom"
        Me._pnImportedData_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(964, 0)
        Me._pnImportedData_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbProfiles
        '_pnImportedData_Toolbars_Dock_Area_Top
        Me._pnImportedData_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnImportedData_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._pnImportedData_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._pnImportedData_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnImportedData_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._pnImportedData_Toolbars_Dock_Area_Top.Name = "_pnImportedData_Toolbars_Dock_Area_Top"
        Me._pnImportedData_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(964, 25)
        Me._pnImportedData_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbProfiles
        'IFormMainBar1
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2016, 6, 14, 8, 38, 47, 756)
        Me.IFormMainBar1.DateTo = New Date(2016, 6, 14, 8, 38, 47, 756)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.fulltext
        Me.IFormMainBar1.Description = ""
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.FilterDateFrom = True
        Me.IFormMainBar1.FilterDateTo = True
        Me.IFormMainBar1.Image = My.Resources.Resources.synchronize_24
        Me.IFormMainBar1.ImageSize = New System.Drawing.Size(24, 24)
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.MainToolbar = Nothing
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.IFormMainBar1.SearchText = ""
        Me.IFormMainBar1.Size = New System.Drawing.Size(964, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.thisyear
        Me.IFormMainBar1.TabIndex = 261
        Me.IFormMainBar1.Text = "Centrální synchronizace"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        'frmSyncManager
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(964, 703)
        Me.Controls.Add(Me.pnImportedData)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.MinimumSize = New System.Drawing.Size(980, 730)
        Me.Name = "frmSyncManager"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Centrální synchronizace"
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.pnVyrobci.ResumeLayout(False)
        CType(Me.lstFilterBrands, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        CType(Me.chkOmezitZnacky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl9.ResumeLayout(False)
        CType(Me.lstFilterSupplier, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        CType(Me.chkOmezitDodavatele, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl6.PerformLayout()
        CType(Me.chkCleanBarCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSyncBarCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSyncTecDocOtherLaximo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSyncTecDocOtherTecDoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRemoveSpace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmSkupiny_IdentifikatorySloucitCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSyncTecDocOther, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.chkSyncImages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSyncNews, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSkupiny_PrepsatNazev2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSkupiny_PrepsatNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSkupiny_RefCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNahrady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSkupiny_UniDily, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSkupiny_IdentifikatorySloucit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSkupiny_Vytvorit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSkupiny_PrepocetPC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSkupiny_Identifikatory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSynchronizovatSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSkupiny_MOC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSkupiny_Aktualizovat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSkupiny_PrepsatZamcene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ITabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ITabControl1.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.pnPrimarySupplier.ResumeLayout(False)
        CType(Me.IGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox2.ResumeLayout(False)
        Me.IGroupBox2.PerformLayout()
        CType(Me.chkPrimarniImportStavy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPrimarySyncType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox1.ResumeLayout(False)
        Me.IGroupBox1.PerformLayout()
        CType(Me.chkPrimarniImportOnlyOnStock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrimarniAktualizovatCenik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrimarniImportMinicross, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmPrimarySupplierPercentAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrimarniImportRealPrices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrimarniResetCenik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox4.ResumeLayout(False)
        CType(Me.chkPrimarySPD10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel19.ResumeLayout(False)
        CType(Me.chk_PrimarniDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel15.ResumeLayout(False)
        CType(Me.lstPrimaryFilterBrands, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel16.ResumeLayout(False)
        CType(Me.chkPrimaryOmezitVyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        CType(Me.chkDodavatele_Cenik_ResetOld, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSynchronizovatDodavatele, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnDodavatele.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel7_Fill_Panel.ResumeLayout(False)
        CType(Me.lstDodavatele, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbSuppliers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDodavatele_Prevodnik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDodavatele_Dostupnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDodavatele_Cenik, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.chkALLSyncStockStateOther, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        CType(Me.lstALLFilterBrands, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        CType(Me.chkALLFilterBrands, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkALLSyncStockStateDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkALLSyncStockState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtALLBrandGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtALLBrandID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkALLSyncTecDocOthers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkALLSyncReplacing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkALLUpdateDiscount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkALLSync, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkALLUpdateEndPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkALLRewrite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        CType(Me.chkPouzeNulovatCenik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReindex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmBatchSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTabLock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.tbSyncOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbSyncOptions.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.txtResults, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.pnStateInfo.ClientArea.ResumeLayout(False)
        Me.pnStateInfo.ResumeLayout(False)
        CType(Me.imgState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbProfiles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnImportedData.ResumeLayout(False)
        Me.pnImportedData_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.pnImportedData_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.pnControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


End Class
