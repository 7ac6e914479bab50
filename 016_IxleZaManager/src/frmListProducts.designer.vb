Partial Class frmListProducts
    Inherits Ixleza.Controls.NForm
    Implements IListProducts

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListProducts))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnOtevrit")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnOtevrit")
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_SK")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_SKP")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_KP")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_PP")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_SK")
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_SKP")
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_KP")
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_PP")
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("Možnosti")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddProdukt")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddMinicross")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FastInventaryAdd")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FastInventaryRemove")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ObjednatNaSklad")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZmenaNazvu")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZadatNakup")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZadatPult")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PriceInfo")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PricesEP")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrintStockLabel")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_SK")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_SKP")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_KP")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_PP")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_Refresh")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_Refresh")
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupControlContainerTool1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("mn_Detail")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("Možnosti")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZadatPult")
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZadatNakup")
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddProdukt")
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PriceInfo")
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FastInventaryAdd")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FastInventaryRemove")
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrintStockLabel")
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZmenaNazvu")
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ObjednatNaSklad")
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddMinicross")
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PricesEP")
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.btnEditPosition = New Ixleza.Controls.NButton(Me.components)
        Me.CtlPosition1 = New ctlPosition()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.btnStavyDodavatelu = New Ixleza.Controls.NButton(Me.components)
        Me.btnUkazObjednavky = New Ixleza.Controls.NButton(Me.components)
        Me.lblMJ_4 = New Ixleza.Controls.ILabel()
        Me.btnUkazRezervace = New Ixleza.Controls.NButton(Me.components)
        Me.lblMJ_6 = New Ixleza.Controls.ILabel()
        Me.UltraLabel1355 = New Ixleza.Controls.ILabel()
        Me.lblRezervace = New Ixleza.Controls.ILabel()
        Me.UltraLabel18789 = New Ixleza.Controls.ILabel()
        Me.lblObjednanouDodavatele = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.btnVypocetCeny = New Ixleza.Controls.NButton(Me.components)
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.LblSleva_Zaklad = New Ixleza.Controls.ILabel()
        Me.LblSleva_Celkem = New Ixleza.Controls.ILabel()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.LblSleva_Dodatecna = New Ixleza.Controls.ILabel()
        Me.LblSleva_Special = New Ixleza.Controls.ILabel()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.LblSleva_Mnozstevni = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblSupplierInfo = New Infragistics.Win.Misc.UltraLabel()
        Me.Grd = New Core.IxleZaGrid()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblVraceniInfo = New Ixleza.Controls.ILabel()
        Me.pnInformation = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CtlReplacing2 = New ctlReplacing()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.ITabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.IGroupBox1 = New Ixleza.Controls.IGroupBox()
        Me.Manager_MJVeSkladech1 = New Manager_MJVeSkladech()
        Me.MenuSplitterV2 = New Ixleza.Controls.MenuSplitterV()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlReplacing1 = New IxleZa.Produkty.ctlReplacing()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlCrossSearchInterfaceParts1 = New IxleZa.Cross.ctlCrossSearchInterfaceParts()
        Me.UltraTabPageControl24 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.AX_Obrazky1 = New Core.ImageViewProducts()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlSupplierItems1 = New ctlSupplierItems()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblPoznamka = New Ixleza.Controls.ILabel()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.lblZrazeniSkupiny = New Ixleza.Controls.ILabel()
        Me.lblNazev = New Ixleza.Controls.ILabel()
        Me.lblPriority = New Ixleza.Controls.ILabel()
        Me.chkViewNC = New Ixleza.Controls.ISwitch()
        Me.chkViewPC = New Ixleza.Controls.ISwitch()
        Me.chkViewSP = New Ixleza.Controls.ISwitch()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.btnConfig = New Infragistics.Win.Misc.UltraButton()
        Me.UltraPanel3 = New Infragistics.Win.Misc.UltraPanel()
        Me.lblPoznamkaSplitter = New Ixleza.Controls.MenuSplitterV()
        Me.lblVyrobce = New Ixleza.Controls.ILabelEmboss(Me.components)
        Me.MenuSplitterV1 = New Ixleza.Controls.MenuSplitterV()
        Me.lblCislo = New Ixleza.Controls.ILabelEmboss(Me.components)
        Me.UltraPanel2 = New Infragistics.Win.Misc.UltraPanel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.LblMinProdukt = New Ixleza.Controls.ILabel()
        Me.LblMaxProdukty = New Ixleza.Controls.ILabel()
        Me.lblMena = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.LblMin = New Ixleza.Controls.ILabel()
        Me.LblMax = New Ixleza.Controls.ILabel()
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH()
        Me.tbMain = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.IDropdownButton1 = New Ixleza.Controls.IStandardDropdownButton()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._PanelGrid_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._PanelGrid_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._PanelGrid_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._PanelGrid_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnPricesEP = New Ixleza.Controls.NButton(Me.components)
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnInformation.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.ITabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ITabControl1.SuspendLayout()
        CType(Me.IGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox1.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.UltraTabPageControl24.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        CType(Me.chkViewNC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkViewPC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkViewSP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanel3.ClientArea.SuspendLayout()
        Me.UltraPanel3.SuspendLayout()
        Me.UltraPanel2.ClientArea.SuspendLayout()
        Me.UltraPanel2.SuspendLayout()
        CType(Me.tbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbMain.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.btnEditPosition)
        Me.UltraTabPageControl2.Controls.Add(Me.CtlPosition1)
        Me.UltraTabPageControl2.Controls.Add(Me.ILabel1)
        Me.UltraTabPageControl2.Controls.Add(Me.btnStavyDodavatelu)
        Me.UltraTabPageControl2.Controls.Add(Me.btnUkazObjednavky)
        Me.UltraTabPageControl2.Controls.Add(Me.lblMJ_4)
        Me.UltraTabPageControl2.Controls.Add(Me.btnUkazRezervace)
        Me.UltraTabPageControl2.Controls.Add(Me.lblMJ_6)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel1355)
        Me.UltraTabPageControl2.Controls.Add(Me.lblRezervace)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel18789)
        Me.UltraTabPageControl2.Controls.Add(Me.lblObjednanouDodavatele)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(2, 36)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(325, 206)
        '
        'btnEditPosition
        '
        Appearance1.BackColor = System.Drawing.Color.LightGray
        Appearance1.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance1.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance1.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance1.BorderColor = System.Drawing.Color.DarkGray
        Appearance1.FontData.BoldAsString = "False"
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.btnEditPosition.Appearance = Appearance1
        Me.btnEditPosition.AutoTranslate = True
        Me.btnEditPosition.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnEditPosition.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnEditPosition.Checked = False
        Appearance2.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance2.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance2.ForeColor = System.Drawing.Color.White
        Me.btnEditPosition.HotTrackAppearance = Appearance2
        Me.btnEditPosition.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnEditPosition.Location = New System.Drawing.Point(149, 164)
        Me.btnEditPosition.Name = "btnEditPosition"
        Me.btnEditPosition.Size = New System.Drawing.Size(161, 29)
        Me.btnEditPosition.TabIndex = 359
        Me.btnEditPosition.Text = "Upravit pozici ve skladu"
        Me.btnEditPosition.UseAppStyling = False
        Me.btnEditPosition.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnEditPosition.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CtlPosition1
        '
        Me.CtlPosition1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CtlPosition1.Location = New System.Drawing.Point(19, 135)
        Me.CtlPosition1.Name = "CtlPosition1"
        Me.CtlPosition1.Size = New System.Drawing.Size(291, 23)
        Me.CtlPosition1.TabIndex = 358
        '
        'ILabel1
        '
        Appearance3.FontData.ItalicAsString = "False"
        Appearance3.FontData.Name = "Tahoma"
        Appearance3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance3
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.ForeColor = System.Drawing.Color.Gray
        Me.ILabel1.Location = New System.Drawing.Point(19, 107)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(291, 22)
        Me.ILabel1.TabIndex = 357
        Me.ILabel1.Tag = "<LS:34#>"
        Me.ILabel1.Text = "Pozice ve skladu"
        '
        'btnStavyDodavatelu
        '
        Appearance4.BackColor = System.Drawing.Color.LightGray
        Appearance4.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance4.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance4.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance4.BorderColor = System.Drawing.Color.DarkGray
        Appearance4.FontData.BoldAsString = "False"
        Appearance4.TextHAlignAsString = "Center"
        Appearance4.TextVAlignAsString = "Middle"
        Me.btnStavyDodavatelu.Appearance = Appearance4
        Me.btnStavyDodavatelu.AutoTranslate = True
        Me.btnStavyDodavatelu.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnStavyDodavatelu.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnStavyDodavatelu.Checked = False
        Appearance5.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance5.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance5.ForeColor = System.Drawing.Color.White
        Me.btnStavyDodavatelu.HotTrackAppearance = Appearance5
        Me.btnStavyDodavatelu.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnStavyDodavatelu.Location = New System.Drawing.Point(149, 72)
        Me.btnStavyDodavatelu.Name = "btnStavyDodavatelu"
        Me.btnStavyDodavatelu.Size = New System.Drawing.Size(161, 29)
        Me.btnStavyDodavatelu.TabIndex = 356
        Me.btnStavyDodavatelu.Text = "Stavy skladů dodavatelů"
        Me.btnStavyDodavatelu.UseAppStyling = False
        Me.btnStavyDodavatelu.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnStavyDodavatelu.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnUkazObjednavky
        '
        Appearance6.BackColor = System.Drawing.Color.LightGray
        Appearance6.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance6.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance6.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance6.BorderColor = System.Drawing.Color.DarkGray
        Appearance6.FontData.BoldAsString = "False"
        Appearance6.Image = My.Resources.Info_16__2_
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance6.TextHAlignAsString = "Center"
        Appearance6.TextVAlignAsString = "Middle"
        Me.btnUkazObjednavky.Appearance = Appearance6
        Me.btnUkazObjednavky.AutoTranslate = False
        Me.btnUkazObjednavky.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnUkazObjednavky.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnUkazObjednavky.Checked = False
        Appearance7.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance7.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance7.ForeColor = System.Drawing.Color.White
        Me.btnUkazObjednavky.HotTrackAppearance = Appearance7
        Me.btnUkazObjednavky.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnUkazObjednavky.Location = New System.Drawing.Point(280, 43)
        Me.btnUkazObjednavky.Name = "btnUkazObjednavky"
        Me.btnUkazObjednavky.Size = New System.Drawing.Size(30, 23)
        Me.btnUkazObjednavky.TabIndex = 355
        Me.btnUkazObjednavky.Text = " "
        Me.btnUkazObjednavky.UseAppStyling = False
        Me.btnUkazObjednavky.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnUkazObjednavky.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMJ_4
        '
        Appearance8.FontData.SizeInPoints = 10.0!
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblMJ_4.Appearance = Appearance8
        Me.lblMJ_4.AutoTranslate = False
        Me.lblMJ_4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMJ_4.ForeColor = System.Drawing.Color.Black
        Me.lblMJ_4.Location = New System.Drawing.Point(248, 16)
        Me.lblMJ_4.Name = "lblMJ_4"
        Me.lblMJ_4.Size = New System.Drawing.Size(26, 23)
        Me.lblMJ_4.TabIndex = 285
        Me.lblMJ_4.Text = "---"
        '
        'btnUkazRezervace
        '
        Appearance9.BackColor = System.Drawing.Color.LightGray
        Appearance9.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance9.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance9.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance9.BorderColor = System.Drawing.Color.DarkGray
        Appearance9.FontData.BoldAsString = "False"
        Appearance9.Image = My.Resources.Info_16__2_
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance9.TextHAlignAsString = "Center"
        Appearance9.TextVAlignAsString = "Middle"
        Me.btnUkazRezervace.Appearance = Appearance9
        Me.btnUkazRezervace.AutoTranslate = False
        Me.btnUkazRezervace.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnUkazRezervace.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnUkazRezervace.Checked = False
        Appearance10.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance10.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance10.ForeColor = System.Drawing.Color.White
        Me.btnUkazRezervace.HotTrackAppearance = Appearance10
        Me.btnUkazRezervace.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnUkazRezervace.Location = New System.Drawing.Point(280, 16)
        Me.btnUkazRezervace.Name = "btnUkazRezervace"
        Me.btnUkazRezervace.Size = New System.Drawing.Size(30, 23)
        Me.btnUkazRezervace.TabIndex = 291
        Me.btnUkazRezervace.Text = " "
        Me.btnUkazRezervace.UseAppStyling = False
        Me.btnUkazRezervace.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnUkazRezervace.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMJ_6
        '
        Appearance11.FontData.SizeInPoints = 10.0!
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblMJ_6.Appearance = Appearance11
        Me.lblMJ_6.AutoTranslate = False
        Me.lblMJ_6.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMJ_6.ForeColor = System.Drawing.Color.Black
        Me.lblMJ_6.Location = New System.Drawing.Point(248, 43)
        Me.lblMJ_6.Name = "lblMJ_6"
        Me.lblMJ_6.Size = New System.Drawing.Size(26, 23)
        Me.lblMJ_6.TabIndex = 288
        Me.lblMJ_6.Text = "---"
        '
        'UltraLabel1355
        '
        Appearance12.FontData.ItalicAsString = "False"
        Appearance12.FontData.Name = "Tahoma"
        Appearance12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel1355.Appearance = Appearance12
        Me.UltraLabel1355.AutoTranslate = True
        Me.UltraLabel1355.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1355.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel1355.Location = New System.Drawing.Point(19, 16)
        Me.UltraLabel1355.Name = "UltraLabel1355"
        Me.UltraLabel1355.Size = New System.Drawing.Size(148, 23)
        Me.UltraLabel1355.TabIndex = 283
        Me.UltraLabel1355.Tag = ""
        Me.UltraLabel1355.Text = "Rezervace"
        '
        'lblRezervace
        '
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.FontData.SizeInPoints = 10.0!
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblRezervace.Appearance = Appearance13
        Me.lblRezervace.AutoTranslate = False
        Me.lblRezervace.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblRezervace.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRezervace.ForeColor = System.Drawing.Color.Black
        Me.lblRezervace.Location = New System.Drawing.Point(173, 16)
        Me.lblRezervace.Name = "lblRezervace"
        Me.lblRezervace.Size = New System.Drawing.Size(69, 23)
        Me.lblRezervace.TabIndex = 284
        Me.lblRezervace.Text = "0"
        '
        'UltraLabel18789
        '
        Appearance14.FontData.ItalicAsString = "False"
        Appearance14.FontData.Name = "Tahoma"
        Appearance14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance14.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel18789.Appearance = Appearance14
        Me.UltraLabel18789.AutoTranslate = True
        Me.UltraLabel18789.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel18789.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel18789.Location = New System.Drawing.Point(19, 43)
        Me.UltraLabel18789.Name = "UltraLabel18789"
        Me.UltraLabel18789.Size = New System.Drawing.Size(148, 23)
        Me.UltraLabel18789.TabIndex = 286
        Me.UltraLabel18789.Tag = ""
        Me.UltraLabel18789.Text = "Objednáno u dodavatele"
        '
        'lblObjednanouDodavatele
        '
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.FontData.SizeInPoints = 10.0!
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblObjednanouDodavatele.Appearance = Appearance15
        Me.lblObjednanouDodavatele.AutoTranslate = False
        Me.lblObjednanouDodavatele.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblObjednanouDodavatele.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblObjednanouDodavatele.ForeColor = System.Drawing.Color.Black
        Me.lblObjednanouDodavatele.Location = New System.Drawing.Point(173, 43)
        Me.lblObjednanouDodavatele.Name = "lblObjednanouDodavatele"
        Me.lblObjednanouDodavatele.Size = New System.Drawing.Size(69, 23)
        Me.lblObjednanouDodavatele.TabIndex = 287
        Me.lblObjednanouDodavatele.Text = "0"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.btnVypocetCeny)
        Me.UltraTabPageControl4.Controls.Add(Me.Label3)
        Me.UltraTabPageControl4.Controls.Add(Me.LblSleva_Zaklad)
        Me.UltraTabPageControl4.Controls.Add(Me.LblSleva_Celkem)
        Me.UltraTabPageControl4.Controls.Add(Me.Label7)
        Me.UltraTabPageControl4.Controls.Add(Me.Label4)
        Me.UltraTabPageControl4.Controls.Add(Me.LblSleva_Dodatecna)
        Me.UltraTabPageControl4.Controls.Add(Me.LblSleva_Special)
        Me.UltraTabPageControl4.Controls.Add(Me.Label6)
        Me.UltraTabPageControl4.Controls.Add(Me.Label5)
        Me.UltraTabPageControl4.Controls.Add(Me.LblSleva_Mnozstevni)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(325, 206)
        '
        'btnVypocetCeny
        '
        Appearance16.BackColor = System.Drawing.Color.LightGray
        Appearance16.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance16.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance16.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance16.BorderColor = System.Drawing.Color.DarkGray
        Appearance16.FontData.BoldAsString = "False"
        Appearance16.TextHAlignAsString = "Center"
        Appearance16.TextVAlignAsString = "Middle"
        Me.btnVypocetCeny.Appearance = Appearance16
        Me.btnVypocetCeny.AutoTranslate = True
        Me.btnVypocetCeny.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnVypocetCeny.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnVypocetCeny.Checked = False
        Appearance17.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance17.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance17.ForeColor = System.Drawing.Color.White
        Me.btnVypocetCeny.HotTrackAppearance = Appearance17
        Me.btnVypocetCeny.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnVypocetCeny.Location = New System.Drawing.Point(97, 114)
        Me.btnVypocetCeny.Name = "btnVypocetCeny"
        Me.btnVypocetCeny.Size = New System.Drawing.Size(170, 29)
        Me.btnVypocetCeny.TabIndex = 7
        Me.btnVypocetCeny.Text = "Detail výpočtu (Ctrl+D)"
        Me.btnVypocetCeny.UseAppStyling = False
        Me.btnVypocetCeny.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnVypocetCeny.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label3
        '
        Appearance18.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance18
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(24, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(190, 18)
        Me.Label3.TabIndex = 0
        Me.Label3.Tag = "<LS:24#>"
        Me.Label3.Text = "Základní sleva na cenovou hladinu :"
        '
        'LblSleva_Zaklad
        '
        Appearance19.TextHAlignAsString = "Right"
        Me.LblSleva_Zaklad.Appearance = Appearance19
        Me.LblSleva_Zaklad.AutoTranslate = False
        Me.LblSleva_Zaklad.Location = New System.Drawing.Point(217, 18)
        Me.LblSleva_Zaklad.Name = "LblSleva_Zaklad"
        Me.LblSleva_Zaklad.Size = New System.Drawing.Size(50, 18)
        Me.LblSleva_Zaklad.TabIndex = 5
        Me.LblSleva_Zaklad.Text = "0"
        '
        'LblSleva_Celkem
        '
        Appearance20.TextHAlignAsString = "Right"
        Me.LblSleva_Celkem.Appearance = Appearance20
        Me.LblSleva_Celkem.AutoTranslate = False
        Me.LblSleva_Celkem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblSleva_Celkem.Location = New System.Drawing.Point(214, 90)
        Me.LblSleva_Celkem.Name = "LblSleva_Celkem"
        Me.LblSleva_Celkem.Size = New System.Drawing.Size(53, 18)
        Me.LblSleva_Celkem.TabIndex = 9
        Me.LblSleva_Celkem.Text = "0"
        '
        'Label7
        '
        Appearance21.TextHAlignAsString = "Right"
        Me.Label7.Appearance = Appearance21
        Me.Label7.AutoTranslate = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(24, 90)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(190, 18)
        Me.Label7.TabIndex = 4
        Me.Label7.Tag = "<LS:28#>"
        Me.Label7.Text = "Celková sleva :"
        '
        'Label4
        '
        Appearance22.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance22
        Me.Label4.AutoTranslate = True
        Me.Label4.Location = New System.Drawing.Point(24, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(190, 18)
        Me.Label4.TabIndex = 1
        Me.Label4.Tag = "<LS:25#>"
        Me.Label4.Text = "Dodatečná sleva zákazníka :"
        '
        'LblSleva_Dodatecna
        '
        Appearance23.TextHAlignAsString = "Right"
        Me.LblSleva_Dodatecna.Appearance = Appearance23
        Me.LblSleva_Dodatecna.AutoTranslate = False
        Me.LblSleva_Dodatecna.Location = New System.Drawing.Point(217, 36)
        Me.LblSleva_Dodatecna.Name = "LblSleva_Dodatecna"
        Me.LblSleva_Dodatecna.Size = New System.Drawing.Size(50, 18)
        Me.LblSleva_Dodatecna.TabIndex = 6
        Me.LblSleva_Dodatecna.Text = "0"
        '
        'LblSleva_Special
        '
        Appearance24.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance24.TextHAlignAsString = "Right"
        Me.LblSleva_Special.Appearance = Appearance24
        Me.LblSleva_Special.AutoTranslate = False
        Me.LblSleva_Special.Location = New System.Drawing.Point(217, 72)
        Me.LblSleva_Special.Name = "LblSleva_Special"
        Me.LblSleva_Special.Size = New System.Drawing.Size(50, 18)
        Me.LblSleva_Special.TabIndex = 8
        Me.LblSleva_Special.Text = "0"
        '
        'Label6
        '
        Appearance25.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance25.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance25
        Me.Label6.AutoTranslate = True
        Me.Label6.Location = New System.Drawing.Point(24, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(190, 18)
        Me.Label6.TabIndex = 3
        Me.Label6.Tag = "<LS:27#>"
        Me.Label6.Text = "Speciální sleva zákazníka :"
        '
        'Label5
        '
        Appearance26.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance26
        Me.Label5.AutoTranslate = True
        Me.Label5.Location = New System.Drawing.Point(24, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(190, 18)
        Me.Label5.TabIndex = 2
        Me.Label5.Tag = "<LS:26#>"
        Me.Label5.Text = "Množstevní sleva zákazníka :"
        '
        'LblSleva_Mnozstevni
        '
        Appearance27.TextHAlignAsString = "Right"
        Me.LblSleva_Mnozstevni.Appearance = Appearance27
        Me.LblSleva_Mnozstevni.AutoTranslate = False
        Me.LblSleva_Mnozstevni.Location = New System.Drawing.Point(217, 54)
        Me.LblSleva_Mnozstevni.Name = "LblSleva_Mnozstevni"
        Me.LblSleva_Mnozstevni.Size = New System.Drawing.Size(50, 18)
        Me.LblSleva_Mnozstevni.TabIndex = 7
        Me.LblSleva_Mnozstevni.Text = "0"
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.lblSupplierInfo)
        Me.UltraTabPageControl6.Controls.Add(Me.Grd)
        Me.UltraTabPageControl6.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl6.Controls.Add(Me.lblVraceniInfo)
        Me.UltraTabPageControl6.Controls.Add(Me.pnInformation)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(1, 26)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(1242, 531)
        '
        'lblSupplierInfo
        '
        Appearance28.BackColor = System.Drawing.Color.White
        Appearance28.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance28.BorderColor = System.Drawing.Color.DarkGray
        Appearance28.FontData.Name = "Lucida Console"
        Appearance28.FontData.SizeInPoints = 10.0!
        Appearance28.Image = My.Resources.Info_16__2_
        Appearance28.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance28.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance28.TextVAlignAsString = "Middle"
        Me.lblSupplierInfo.Appearance = Appearance28
        Me.lblSupplierInfo.AutoSize = True
        Me.lblSupplierInfo.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.lblSupplierInfo.InnerBorderPadding = New System.Drawing.Size(5, 2)
        Me.lblSupplierInfo.Location = New System.Drawing.Point(703, 97)
        Me.lblSupplierInfo.Name = "lblSupplierInfo"
        Me.lblSupplierInfo.Size = New System.Drawing.Size(126, 24)
        Me.lblSupplierInfo.TabIndex = 358
        Me.lblSupplierInfo.Text = "UltraLabel2"
        Me.lblSupplierInfo.Visible = False
        '
        'Grd
        '
        Me.Grd.AddButtonText = "Nová karta dodavatele (Insert)"
        Me.Grd.ApprovingAutoCheck = False
        Me.Grd.ApprovingFieldDocument = ""
        Me.Grd.ApprovingFieldIndicator = ""
        Me.Grd.ApprovingVisibleFields = CType(resources.GetObject("Grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.Grd.AutoClipboard = True
        Me.Grd.AutoTranslate = True
        Me.Grd.CommandTimeout = 600000
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "mn_PopUp")
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.DefaultClipboardColumn = ""
        Me.Grd.DefaultPageSize = 30000
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.ExitEditModeOnLeave = False
        Me.Grd.HoldSelection = True
        Me.Grd.iAdapter1 = Nothing
        Me.Grd.iAdapter2 = Nothing
        Me.Grd.iChildColumn = ""
        Me.Grd.iDataSet = Nothing
        Me.Grd.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.Grd.InfoPanelForeColor = System.Drawing.Color.DimGray
        Me.Grd.iParentColumn = ""
        Me.Grd.iQryFind = ""
        Me.Grd.iQryLevel1 = ""
        Me.Grd.iQryLevel2 = ""
        Me.Grd.IsSuspended = False
        Me.Grd.Location = New System.Drawing.Point(0, 0)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 30000
        PagingInfo1.Rows = 0
        Me.Grd.Pager = PagingInfo1
        Me.Grd.PagerEnabled = False
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Form
        Me.Grd.RowIndicatorCondition_Black = -1
        Me.Grd.RowIndicatorCondition_Blue = -1
        Me.Grd.RowIndicatorCondition_BlueDark = -1
        Me.Grd.RowIndicatorCondition_BlueLight = -1
        Me.Grd.RowIndicatorCondition_Gray = -1
        Me.Grd.RowIndicatorCondition_GrayDark = -1
        Me.Grd.RowIndicatorCondition_GrayLight = -1
        Me.Grd.RowIndicatorCondition_Green = -1
        Me.Grd.RowIndicatorCondition_GreenLight = -1
        Me.Grd.RowIndicatorCondition_Red = -1
        Me.Grd.RowIndicatorCondition_RedCrimson = -1
        Me.Grd.RowIndicatorCondition_RedDark = -1
        Me.Grd.RowIndicatorCondition_RedLight = -1
        Me.Grd.RowIndicatorCondition_White = -1
        Me.Grd.RowIndicatorCondition_Yelow = -1
        Me.Grd.RowIndicatorCondition_YelowDark = -1
        Me.Grd.RowIndicatorCondition_YelowLight = -1
        Me.Grd.RowIndicatorEnabled = False
        Me.Grd.RowIndicatorFieldData = ""
        Me.Grd.SetDataReadOnly = True
        Me.Grd.Size = New System.Drawing.Size(1242, 259)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 0
        Me.Grd.UpdateMode = CType(3, Infragistics.Win.UltraWinGrid.UpdateMode)
        Me.Grd.ViewAddButton = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 259)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1242, 1)
        Me.Panel3.TabIndex = 355
        '
        'lblVraceniInfo
        '
        Appearance29.FontData.BoldAsString = "True"
        Appearance29.FontData.Name = "Tahoma"
        Appearance29.ForeColor = System.Drawing.Color.Crimson
        Appearance29.Image = My.Resources.Warning_16
        Appearance29.TextHAlignAsString = "Left"
        Appearance29.TextVAlignAsString = "Middle"
        Me.lblVraceniInfo.Appearance = Appearance29
        Me.lblVraceniInfo.AutoTranslate = False
        Me.lblVraceniInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblVraceniInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblVraceniInfo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblVraceniInfo.ForeColor = System.Drawing.Color.Black
        Me.lblVraceniInfo.Location = New System.Drawing.Point(0, 260)
        Me.lblVraceniInfo.Name = "lblVraceniInfo"
        Me.lblVraceniInfo.Padding = New System.Drawing.Size(5, 0)
        Me.lblVraceniInfo.Size = New System.Drawing.Size(1242, 27)
        Me.lblVraceniInfo.TabIndex = 356
        Me.lblVraceniInfo.Text = "Zboží nelze vrátit"
        Me.lblVraceniInfo.Visible = False
        '
        'pnInformation
        '
        Me.pnInformation.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnInformation.Controls.Add(Me.Panel1)
        Me.pnInformation.Controls.Add(Me.IGroupBox1)
        Me.pnInformation.Controls.Add(Me.MenuSplitterV2)
        Me.pnInformation.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnInformation.Location = New System.Drawing.Point(0, 287)
        Me.pnInformation.Name = "pnInformation"
        Me.pnInformation.Size = New System.Drawing.Size(1242, 244)
        Me.pnInformation.TabIndex = 278
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CtlReplacing2)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Controls.Add(Me.ITabControl1)
        Me.Panel1.Controls.Add(Me.Panel8)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(937, 244)
        Me.Panel1.TabIndex = 358
        '
        'CtlReplacing2
        '
        Me.CtlReplacing2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlReplacing2.Location = New System.Drawing.Point(0, 0)
        Me.CtlReplacing2.Name = "CtlReplacing2"
        Me.CtlReplacing2.Size = New System.Drawing.Size(606, 244)
        Me.CtlReplacing2.TabIndex = 359
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.LightGray
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel6.Location = New System.Drawing.Point(606, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1, 244)
        Me.Panel6.TabIndex = 360
        '
        'ITabControl1
        '
        Me.ITabControl1.AccessibleName = ""
        Appearance30.BackColor = System.Drawing.Color.Transparent
        Appearance30.BackColor2 = System.Drawing.Color.Transparent
        Appearance30.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance30.BorderColor = System.Drawing.Color.Transparent
        Appearance30.FontData.BoldAsString = "True"
        Appearance30.FontData.Name = "Tahoma"
        Appearance30.ImageBackground = My.Resources._tab_active_28_B
        Appearance30.ImageBackgroundStyle = CType(3, Infragistics.Win.ImageBackgroundStyle)
        Me.ITabControl1.ActiveTabAppearance = Appearance30
        Appearance31.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance31.BorderColor = System.Drawing.Color.Transparent
        Appearance31.ImageBackground = My.Resources._tab_inactive_28_C
        Me.ITabControl1.Appearance = Appearance31
        Me.ITabControl1.AutoTranslate = True
        Appearance32.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance32.BorderColor = System.Drawing.Color.Transparent
        Appearance32.ImageBackground = My.Resources._tab_content_28
        Appearance32.ImageBackgroundStyle = CType(1, Infragistics.Win.ImageBackgroundStyle)
        Me.ITabControl1.ClientAreaAppearance = Appearance32
        Me.ITabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.ITabControl1.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.ITabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.ITabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.ITabControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.ITabControl1.Location = New System.Drawing.Point(607, 0)
        Me.ITabControl1.Name = "ITabControl1"
        Appearance33.BorderColor = System.Drawing.Color.Transparent
        Me.ITabControl1.SelectedTabAppearance = Appearance33
        Me.ITabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.ITabControl1.Size = New System.Drawing.Size(329, 244)
        Me.ITabControl1.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.ITabControl1.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.ITabControl1.Style = CType(3, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance34.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ITabControl1.TabHeaderAreaAppearance = Appearance34
        Me.ITabControl1.TabIndex = 356
        Me.ITabControl1.TabLayoutStyle = CType(2, Infragistics.Win.UltraWinTabs.TabLayoutStyle)
        Me.ITabControl1.TabPadding = New System.Drawing.Size(2, 7)
        UltraTab1.Key = "Karty"
        UltraTab1.TabPage = Me.UltraTabPageControl2
        UltraTab1.Text = "Informace k položce"
        UltraTab2.Key = "Nahrady"
        UltraTab2.TabPage = Me.UltraTabPageControl4
        UltraTab2.Text = "Informace o slevě"
        Me.ITabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.ITabControl1.UseAppStyling = False
        Me.ITabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(325, 206)
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(701, 285)
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.LightGray
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel8.Location = New System.Drawing.Point(936, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1, 244)
        Me.Panel8.TabIndex = 361
        '
        'IGroupBox1
        '
        Appearance35.BackColor = System.Drawing.SystemColors.Control
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Appearance35.BorderColor2 = System.Drawing.Color.Silver
        Appearance35.BorderColor3DBase = System.Drawing.Color.Silver
        Me.IGroupBox1.Appearance = Appearance35
        Me.IGroupBox1.AutoTranslate = True
        Me.IGroupBox1.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.IGroupBox1.Controls.Add(Me.Manager_MJVeSkladech1)
        Me.IGroupBox1.Dock = System.Windows.Forms.DockStyle.Right
        Appearance36.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance36.BorderColor = System.Drawing.Color.LightGray
        Appearance36.BorderColor2 = System.Drawing.Color.Silver
        Appearance36.BorderColor3DBase = System.Drawing.Color.Silver
        Appearance36.ForeColor = System.Drawing.Color.Gray
        Me.IGroupBox1.HeaderAppearance = Appearance36
        Me.IGroupBox1.Location = New System.Drawing.Point(937, 0)
        Me.IGroupBox1.Name = "IGroupBox1"
        Me.IGroupBox1.Size = New System.Drawing.Size(303, 244)
        Me.IGroupBox1.TabIndex = 357
        Me.IGroupBox1.Tag = ""
        Me.IGroupBox1.Text = "Ostatní pobočky"
        Me.IGroupBox1.UseAppStyling = False
        Me.IGroupBox1.UseMnemonic = False
        '
        'Manager_MJVeSkladech1
        '
        Me.Manager_MJVeSkladech1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Manager_MJVeSkladech1.Location = New System.Drawing.Point(0, 16)
        Me.Manager_MJVeSkladech1.Name = "Manager_MJVeSkladech1"
        Me.Manager_MJVeSkladech1.Size = New System.Drawing.Size(303, 228)
        Me.Manager_MJVeSkladech1.TabIndex = 267
        Me.Manager_MJVeSkladech1.TabStop = False
        '
        'MenuSplitterV2
        '
        Me.MenuSplitterV2.BackColor = System.Drawing.Color.Transparent
        Me.MenuSplitterV2.Dock = System.Windows.Forms.DockStyle.Right
        Me.MenuSplitterV2.Location = New System.Drawing.Point(1240, 0)
        Me.MenuSplitterV2.Name = "MenuSplitterV2"
        Me.MenuSplitterV2.PaddingBottom = 0
        Me.MenuSplitterV2.PaddingTop = 0
        Me.MenuSplitterV2.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterV2.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterV2.Size = New System.Drawing.Size(2, 244)
        Me.MenuSplitterV2.TabIndex = 355
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.CtlReplacing1)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(1242, 575)
        '
        'CtlReplacing1
        '
        Me.CtlReplacing1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlReplacing1.IDSkupina = -1
        Me.CtlReplacing1.IsInitialized = False
        Me.CtlReplacing1.Location = New System.Drawing.Point(0, 0)
        Me.CtlReplacing1.Name = "CtlReplacing1"
        Me.CtlReplacing1.Size = New System.Drawing.Size(1242, 575)
        Me.CtlReplacing1.TabIndex = 2
        Me.CtlReplacing1.ViewBuyPrices = False
        Me.CtlReplacing1.ViewPrices_BezDPH = False
        Me.CtlReplacing1.ViewPrices_BezDPH_PoSleve = False
        Me.CtlReplacing1.ViewPrices_Priplatky = False
        Me.CtlReplacing1.ViewPrices_Sleva = False
        Me.CtlReplacing1.ViewPrices_VcetneDPH = False
        Me.CtlReplacing1.ViewPrices_VcetneDPH_PoSleve = False
        Me.CtlReplacing1.ViewSelPrices = False
        Me.CtlReplacing1.WievToBasketButtons = True
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.CtlCrossSearchInterfaceParts1)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(1242, 575)
        '
        'CtlCrossSearchInterfaceParts1
        '
        Me.CtlCrossSearchInterfaceParts1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlCrossSearchInterfaceParts1.IDCelek = -1
        Me.CtlCrossSearchInterfaceParts1.IDTypCelku = IxleZa.Cross.ctlCrossSearchInterfaceParts.crs_TypKarty.Produkt
        Me.CtlCrossSearchInterfaceParts1.IsInitialized = False
        Me.CtlCrossSearchInterfaceParts1.Location = New System.Drawing.Point(0, 0)
        Me.CtlCrossSearchInterfaceParts1.Name = "CtlCrossSearchInterfaceParts1"
        Me.CtlCrossSearchInterfaceParts1.Size = New System.Drawing.Size(1242, 575)
        Me.CtlCrossSearchInterfaceParts1.TabIndex = 1
        Me.CtlCrossSearchInterfaceParts1.WievToBasketButtons = True
        '
        'UltraTabPageControl24
        '
        Me.UltraTabPageControl24.Controls.Add(Me.AX_Obrazky1)
        Me.UltraTabPageControl24.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl24.Name = "UltraTabPageControl24"
        Me.UltraTabPageControl24.Size = New System.Drawing.Size(1242, 575)
        '
        'AX_Obrazky1
        '
        Me.AX_Obrazky1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.AX_Obrazky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Obrazky1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Obrazky1.Name = "AX_Obrazky1"
        Me.AX_Obrazky1.Size = New System.Drawing.Size(1242, 575)
        Me.AX_Obrazky1.TabIndex = 3
        Me.AX_Obrazky1.Tag = 0
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.CtlSupplierItems1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(1242, 575)
        '
        'CtlSupplierItems1
        '
        Me.CtlSupplierItems1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlSupplierItems1.Location = New System.Drawing.Point(0, 0)
        Me.CtlSupplierItems1.Name = "CtlSupplierItems1"
        Me.CtlSupplierItems1.Size = New System.Drawing.Size(1242, 575)
        Me.CtlSupplierItems1.TabIndex = 1
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Silver
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 327)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1244, 1)
        Me.Panel5.TabIndex = 359
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 206)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(327, 1)
        Me.Panel4.TabIndex = 355
        '
        'lblPoznamka
        '
        Appearance37.FontData.ItalicAsString = "False"
        Appearance37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance37.TextHAlignAsString = "Left"
        Appearance37.TextVAlignAsString = "Bottom"
        Me.lblPoznamka.Appearance = Appearance37
        Me.lblPoznamka.AutoTranslate = True
        Me.lblPoznamka.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPoznamka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPoznamka.ForeColor = System.Drawing.Color.Gray
        Me.lblPoznamka.Location = New System.Drawing.Point(365, 0)
        Me.lblPoznamka.Name = "lblPoznamka"
        Me.lblPoznamka.Padding = New System.Drawing.Size(5, 6)
        Me.lblPoznamka.Size = New System.Drawing.Size(637, 40)
        Me.lblPoznamka.TabIndex = 284
        Me.lblPoznamka.Tag = ""
        Me.lblPoznamka.Text = "Toto je poznámka k položce Toto je poznámka k položce Toto je poznámka k položce " & _
            "Toto je poznámka k položce Toto je poznámka k položce "
        '
        'UltraPanel1
        '
        Appearance38.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance38.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraPanel1.Appearance = Appearance38
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.lblZrazeniSkupiny)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.lblNazev)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.lblPriority)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.chkViewNC)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.chkViewPC)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.chkViewSP)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Panel9)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.btnConfig)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraPanel3)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraPanel2)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.MenuSplitterH1)
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(1254, 65)
        Me.UltraPanel1.TabIndex = 0
        '
        'lblZrazeniSkupiny
        '
        Appearance39.BackColor = System.Drawing.Color.Transparent
        Appearance39.FontData.BoldAsString = "False"
        Appearance39.FontData.SizeInPoints = 10.0!
        Appearance39.ForeColor = System.Drawing.Color.DarkOrange
        Appearance39.TextHAlignAsString = "Left"
        Appearance39.TextVAlignAsString = "Middle"
        Me.lblZrazeniSkupiny.Appearance = Appearance39
        Me.lblZrazeniSkupiny.AutoTranslate = False
        Me.lblZrazeniSkupiny.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblZrazeniSkupiny.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblZrazeniSkupiny.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblZrazeniSkupiny.ForeColor = System.Drawing.Color.Black
        Me.lblZrazeniSkupiny.Location = New System.Drawing.Point(198, 40)
        Me.lblZrazeniSkupiny.Name = "lblZrazeniSkupiny"
        Me.lblZrazeniSkupiny.Size = New System.Drawing.Size(511, 23)
        Me.lblZrazeniSkupiny.TabIndex = 10008
        Me.lblZrazeniSkupiny.Text = "BOSCH"
        Me.lblZrazeniSkupiny.WrapText = False
        '
        'lblNazev
        '
        Appearance46.BackColor = System.Drawing.Color.Transparent
        Appearance46.FontData.BoldAsString = "False"
        Appearance46.FontData.SizeInPoints = 12.0!
        Appearance46.ForeColor = System.Drawing.Color.DimGray
        Appearance46.TextHAlignAsString = "Left"
        Appearance46.TextVAlignAsString = "Middle"
        Me.lblNazev.Appearance = Appearance46
        Me.lblNazev.AutoSize = True
        Me.lblNazev.AutoTranslate = False
        Me.lblNazev.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblNazev.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblNazev.ImageSize = New System.Drawing.Size(48, 48)
        Me.lblNazev.Location = New System.Drawing.Point(27, 40)
        Me.lblNazev.Name = "lblNazev"
        Me.lblNazev.Padding = New System.Drawing.Size(5, 0)
        Me.lblNazev.Size = New System.Drawing.Size(171, 23)
        Me.lblNazev.TabIndex = 10007
        Me.lblNazev.Text = "Regulátor alternátoru"
        Me.lblNazev.WrapText = False
        '
        'lblPriority
        '
        Appearance47.BackColor = System.Drawing.Color.DimGray
        Appearance47.FontData.BoldAsString = "True"
        Appearance47.FontData.SizeInPoints = 14.0!
        Appearance47.ForeColor = System.Drawing.Color.White
        Appearance47.TextHAlignAsString = "Center"
        Appearance47.TextVAlignAsString = "Middle"
        Me.lblPriority.Appearance = Appearance47
        Me.lblPriority.AutoTranslate = False
        Me.lblPriority.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPriority.Location = New System.Drawing.Point(0, 40)
        Me.lblPriority.Name = "lblPriority"
        Me.lblPriority.Size = New System.Drawing.Size(27, 23)
        Me.lblPriority.TabIndex = 10019
        Me.lblPriority.Text = "4"
        '
        'chkViewNC
        '
        Appearance40.BackColor = System.Drawing.Color.Transparent
        Appearance40.BorderColor = System.Drawing.Color.Transparent
        Appearance40.FontData.BoldAsString = "True"
        Appearance40.FontData.SizeInPoints = 9.0!
        Appearance40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance40.Image = resources.GetObject("Appearance40.Image")
        Appearance40.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance40.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkViewNC.Appearance = Appearance40
        Me.chkViewNC.AutoSize = True
        Me.chkViewNC.BackColor = System.Drawing.Color.Transparent
        Me.chkViewNC.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkViewNC.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Appearance41.BackColor = System.Drawing.Color.Transparent
        Appearance41.BorderColor = System.Drawing.Color.Transparent
        Appearance41.Image = resources.GetObject("Appearance41.Image")
        Appearance41.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance41.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkViewNC.CheckedAppearance = Appearance41
        Me.chkViewNC.Dock = System.Windows.Forms.DockStyle.Right
        Me.chkViewNC.Location = New System.Drawing.Point(709, 40)
        Me.chkViewNC.Name = "chkViewNC"
        Me.chkViewNC.Size = New System.Drawing.Size(89, 23)
        Me.chkViewNC.Style = CType(1, Infragistics.Win.EditCheckStyle)
        Me.chkViewNC.TabIndex = 10011
        Me.chkViewNC.TabStop = False
        Me.chkViewNC.Text = "NC"
        Me.chkViewNC.UseAppStyling = False
        Me.chkViewNC.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.chkViewNC.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkViewPC
        '
        Appearance42.BackColor = System.Drawing.Color.Transparent
        Appearance42.BorderColor = System.Drawing.Color.Transparent
        Appearance42.FontData.BoldAsString = "True"
        Appearance42.FontData.SizeInPoints = 9.0!
        Appearance42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance42.Image = resources.GetObject("Appearance42.Image")
        Appearance42.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance42.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkViewPC.Appearance = Appearance42
        Me.chkViewPC.AutoSize = True
        Me.chkViewPC.BackColor = System.Drawing.Color.Transparent
        Me.chkViewPC.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkViewPC.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Appearance43.BackColor = System.Drawing.Color.Transparent
        Appearance43.BorderColor = System.Drawing.Color.Transparent
        Appearance43.Image = resources.GetObject("Appearance43.Image")
        Appearance43.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance43.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkViewPC.CheckedAppearance = Appearance43
        Me.chkViewPC.Dock = System.Windows.Forms.DockStyle.Right
        Me.chkViewPC.Location = New System.Drawing.Point(798, 40)
        Me.chkViewPC.Name = "chkViewPC"
        Me.chkViewPC.Size = New System.Drawing.Size(88, 23)
        Me.chkViewPC.Style = CType(1, Infragistics.Win.EditCheckStyle)
        Me.chkViewPC.TabIndex = 10010
        Me.chkViewPC.TabStop = False
        Me.chkViewPC.Text = "PC"
        Me.chkViewPC.UseAppStyling = False
        Me.chkViewPC.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.chkViewPC.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkViewSP
        '
        Appearance44.BackColor = System.Drawing.Color.Transparent
        Appearance44.BorderColor = System.Drawing.Color.Transparent
        Appearance44.FontData.BoldAsString = "True"
        Appearance44.FontData.SizeInPoints = 9.0!
        Appearance44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance44.Image = resources.GetObject("Appearance44.Image")
        Appearance44.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance44.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkViewSP.Appearance = Appearance44
        Me.chkViewSP.AutoSize = True
        Me.chkViewSP.BackColor = System.Drawing.Color.Transparent
        Me.chkViewSP.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkViewSP.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Appearance45.BackColor = System.Drawing.Color.Transparent
        Appearance45.BorderColor = System.Drawing.Color.Transparent
        Appearance45.Image = resources.GetObject("Appearance45.Image")
        Appearance45.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance45.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkViewSP.CheckedAppearance = Appearance45
        Me.chkViewSP.Dock = System.Windows.Forms.DockStyle.Right
        Me.chkViewSP.Enabled = False
        Me.chkViewSP.Location = New System.Drawing.Point(886, 40)
        Me.chkViewSP.Name = "chkViewSP"
        Me.chkViewSP.Size = New System.Drawing.Size(87, 23)
        Me.chkViewSP.Style = CType(1, Infragistics.Win.EditCheckStyle)
        Me.chkViewSP.TabIndex = 10012
        Me.chkViewSP.TabStop = False
        Me.chkViewSP.Text = "SP"
        Me.chkViewSP.UseAppStyling = False
        Me.chkViewSP.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.chkViewSP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Silver
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel9.Location = New System.Drawing.Point(973, 40)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1, 23)
        Me.Panel9.TabIndex = 10016
        '
        'btnConfig
        '
        Appearance48.BackColor = System.Drawing.Color.Transparent
        Appearance48.BorderColor = System.Drawing.Color.Transparent
        Appearance48.Image = My.Resources.config_16_b
        Me.btnConfig.Appearance = Appearance48
        Me.btnConfig.AutoSize = True
        Me.btnConfig.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Me.btnConfig.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfig.Dock = System.Windows.Forms.DockStyle.Right
        Appearance49.FontData.UnderlineAsString = "True"
        Appearance49.ForeColor = System.Drawing.Color.SteelBlue
        Me.btnConfig.HotTrackAppearance = Appearance49
        Me.btnConfig.Location = New System.Drawing.Point(974, 40)
        Me.btnConfig.Name = "btnConfig"
        Me.btnConfig.Padding = New System.Drawing.Size(5, 0)
        Me.btnConfig.ShowFocusRect = False
        Me.btnConfig.ShowOutline = False
        Me.btnConfig.Size = New System.Drawing.Size(28, 23)
        Me.btnConfig.TabIndex = 10014
        Me.btnConfig.TabStop = False
        Me.btnConfig.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnConfig.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel3
        '
        Appearance50.BackColor = System.Drawing.Color.Transparent
        Me.UltraPanel3.Appearance = Appearance50
        '
        'UltraPanel3.ClientArea
        '
        Me.UltraPanel3.ClientArea.Controls.Add(Me.lblPoznamka)
        Me.UltraPanel3.ClientArea.Controls.Add(Me.lblPoznamkaSplitter)
        Me.UltraPanel3.ClientArea.Controls.Add(Me.lblVyrobce)
        Me.UltraPanel3.ClientArea.Controls.Add(Me.MenuSplitterV1)
        Me.UltraPanel3.ClientArea.Controls.Add(Me.lblCislo)
        Me.UltraPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel3.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel3.Name = "UltraPanel3"
        Me.UltraPanel3.Size = New System.Drawing.Size(1002, 40)
        Me.UltraPanel3.TabIndex = 10006
        '
        'lblPoznamkaSplitter
        '
        Me.lblPoznamkaSplitter.BackColor = System.Drawing.Color.Transparent
        Me.lblPoznamkaSplitter.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPoznamkaSplitter.Location = New System.Drawing.Point(363, 0)
        Me.lblPoznamkaSplitter.Name = "lblPoznamkaSplitter"
        Me.lblPoznamkaSplitter.Padding = New System.Windows.Forms.Padding(0, 8, 0, 8)
        Me.lblPoznamkaSplitter.PaddingBottom = 8
        Me.lblPoznamkaSplitter.PaddingTop = 8
        Me.lblPoznamkaSplitter.PanelColor1 = System.Drawing.Color.WhiteSmoke
        Me.lblPoznamkaSplitter.PanelColor2 = System.Drawing.Color.Silver
        Me.lblPoznamkaSplitter.Size = New System.Drawing.Size(2, 40)
        Me.lblPoznamkaSplitter.TabIndex = 4
        '
        'lblVyrobce
        '
        Appearance51.BackColor = System.Drawing.Color.Transparent
        Appearance51.BackColor2 = System.Drawing.Color.LightGray
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance51.BorderColor = System.Drawing.Color.LightGray
        Appearance51.FontData.BoldAsString = "True"
        Appearance51.FontData.Name = "Arial"
        Appearance51.FontData.SizeInPoints = 18.0!
        Appearance51.FontData.UnderlineAsString = "False"
        Appearance51.ForeColor = System.Drawing.Color.Gray
        Appearance51.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance51.TextHAlignAsString = "Left"
        Appearance51.TextVAlignAsString = "Middle"
        Me.lblVyrobce.Appearance = Appearance51
        Me.lblVyrobce.AutoSize = True
        Me.lblVyrobce.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.lblVyrobce.Caption = "MAGNETI MARELLI"
        Me.lblVyrobce.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblVyrobce.EmbossColor = System.Drawing.Color.WhiteSmoke
        Me.lblVyrobce.EmbossMode = Ixleza.Controls.ILabelEmboss.EmbossModeList.Normal
        Me.lblVyrobce.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblVyrobce.Location = New System.Drawing.Point(115, 0)
        Me.lblVyrobce.Name = "lblVyrobce"
        Me.lblVyrobce.Padding = New System.Drawing.Size(4, 0)
        Me.lblVyrobce.Size = New System.Drawing.Size(248, 40)
        Me.lblVyrobce.TabIndex = 286
        Me.lblVyrobce.TextRenderingMode = CType(1, Infragistics.Win.TextRenderingMode)
        Me.lblVyrobce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.lblVyrobce.WrapText = False
        Me.lblVyrobce.XOffset = 0.0!
        Me.lblVyrobce.YOffset = 1.5!
        '
        'MenuSplitterV1
        '
        Me.MenuSplitterV1.BackColor = System.Drawing.Color.Transparent
        Me.MenuSplitterV1.Dock = System.Windows.Forms.DockStyle.Left
        Me.MenuSplitterV1.Location = New System.Drawing.Point(113, 0)
        Me.MenuSplitterV1.Name = "MenuSplitterV1"
        Me.MenuSplitterV1.Padding = New System.Windows.Forms.Padding(0, 8, 0, 8)
        Me.MenuSplitterV1.PaddingBottom = 8
        Me.MenuSplitterV1.PaddingTop = 8
        Me.MenuSplitterV1.PanelColor1 = System.Drawing.Color.WhiteSmoke
        Me.MenuSplitterV1.PanelColor2 = System.Drawing.Color.Silver
        Me.MenuSplitterV1.Size = New System.Drawing.Size(2, 40)
        Me.MenuSplitterV1.TabIndex = 2
        '
        'lblCislo
        '
        Appearance52.BackColor = System.Drawing.Color.Transparent
        Appearance52.BackColor2 = System.Drawing.Color.LightGray
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance52.BorderColor = System.Drawing.Color.LightGray
        Appearance52.FontData.BoldAsString = "True"
        Appearance52.FontData.Name = "Arial"
        Appearance52.FontData.SizeInPoints = 18.0!
        Appearance52.FontData.UnderlineAsString = "False"
        Appearance52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance52.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance52.TextHAlignAsString = "Left"
        Appearance52.TextVAlignAsString = "Middle"
        Me.lblCislo.Appearance = Appearance52
        Me.lblCislo.AutoSize = True
        Me.lblCislo.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.lblCislo.Caption = "GDB400"
        Me.lblCislo.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCislo.EmbossColor = System.Drawing.Color.WhiteSmoke
        Me.lblCislo.EmbossMode = Ixleza.Controls.ILabelEmboss.EmbossModeList.Normal
        Me.lblCislo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCislo.Location = New System.Drawing.Point(0, 0)
        Me.lblCislo.Name = "lblCislo"
        Me.lblCislo.Padding = New System.Drawing.Size(4, 0)
        Me.lblCislo.Size = New System.Drawing.Size(113, 40)
        Me.lblCislo.TabIndex = 285
        Me.lblCislo.TextRenderingMode = CType(1, Infragistics.Win.TextRenderingMode)
        Me.lblCislo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.lblCislo.WrapText = False
        Me.lblCislo.XOffset = 0.0!
        Me.lblCislo.YOffset = 1.5!
        '
        'UltraPanel2
        '
        Appearance53.BackColor = System.Drawing.Color.Transparent
        Me.UltraPanel2.Appearance = Appearance53
        '
        'UltraPanel2.ClientArea
        '
        Me.UltraPanel2.ClientArea.Controls.Add(Me.Panel7)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.LblMinProdukt)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.LblMaxProdukty)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.lblMena)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraLabel3)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.Label1)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.Label2)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.LblMin)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.LblMax)
        Me.UltraPanel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraPanel2.Location = New System.Drawing.Point(1002, 0)
        Me.UltraPanel2.Name = "UltraPanel2"
        Me.UltraPanel2.Size = New System.Drawing.Size(252, 63)
        Me.UltraPanel2.TabIndex = 10005
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Silver
        Me.Panel7.Location = New System.Drawing.Point(197, 7)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1, 25)
        Me.Panel7.TabIndex = 363
        '
        'LblMinProdukt
        '
        Me.LblMinProdukt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance54.FontData.BoldAsString = "True"
        Appearance54.FontData.Name = "Tahoma"
        Appearance54.ForeColor = System.Drawing.Color.Gray
        Appearance54.TextHAlignAsString = "Right"
        Me.LblMinProdukt.Appearance = Appearance54
        Me.LblMinProdukt.AutoTranslate = False
        Me.LblMinProdukt.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMinProdukt.ForeColor = System.Drawing.Color.Black
        Me.LblMinProdukt.Location = New System.Drawing.Point(200, 6)
        Me.LblMinProdukt.Name = "LblMinProdukt"
        Me.LblMinProdukt.Size = New System.Drawing.Size(46, 14)
        Me.LblMinProdukt.TabIndex = 361
        Me.LblMinProdukt.Text = "0"
        '
        'LblMaxProdukty
        '
        Me.LblMaxProdukty.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance55.FontData.BoldAsString = "True"
        Appearance55.FontData.Name = "Tahoma"
        Appearance55.ForeColor = System.Drawing.Color.Gray
        Appearance55.TextHAlignAsString = "Right"
        Me.LblMaxProdukty.Appearance = Appearance55
        Me.LblMaxProdukty.AutoTranslate = False
        Me.LblMaxProdukty.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMaxProdukty.ForeColor = System.Drawing.Color.Black
        Me.LblMaxProdukty.Location = New System.Drawing.Point(200, 20)
        Me.LblMaxProdukty.Name = "LblMaxProdukty"
        Me.LblMaxProdukty.Size = New System.Drawing.Size(46, 14)
        Me.LblMaxProdukty.TabIndex = 362
        Me.LblMaxProdukty.Text = "0"
        '
        'lblMena
        '
        Me.lblMena.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance56.FontData.SizeInPoints = 14.0!
        Appearance56.TextHAlignAsString = "Center"
        Appearance56.TextVAlignAsString = "Middle"
        Me.lblMena.Appearance = Appearance56
        Me.lblMena.AutoTranslate = False
        Me.lblMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblMena.ForeColor = System.Drawing.Color.Black
        Me.lblMena.Location = New System.Drawing.Point(188, 38)
        Me.lblMena.Name = "lblMena"
        Me.lblMena.Size = New System.Drawing.Size(61, 25)
        Me.lblMena.TabIndex = 359
        Me.lblMena.Text = "ZZZ"
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance57.FontData.ItalicAsString = "False"
        Appearance57.FontData.Name = "Tahoma"
        Appearance57.TextHAlignAsString = "Right"
        Appearance57.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance57
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel3.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel3.Location = New System.Drawing.Point(25, 38)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(157, 25)
        Me.UltraLabel3.TabIndex = 358
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Ceny zobrazeny v měně:"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance58.BackColor = System.Drawing.Color.Transparent
        Appearance58.BackColor2 = System.Drawing.Color.Transparent
        Appearance58.FontData.Name = "Tahoma"
        Appearance58.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance58
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(6, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 14)
        Me.Label1.TabIndex = 354
        Me.Label1.Tag = "<LS:18#>"
        Me.Label1.Text = "Celkové minimum :"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance59.BackColor = System.Drawing.Color.Transparent
        Appearance59.BackColor2 = System.Drawing.Color.Transparent
        Appearance59.FontData.Name = "Tahoma"
        Appearance59.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance59
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(6, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 14)
        Me.Label2.TabIndex = 355
        Me.Label2.Tag = "<LS:19#>"
        Me.Label2.Text = "Celkové maximum :"
        '
        'LblMin
        '
        Me.LblMin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance60.BackColor = System.Drawing.Color.Transparent
        Appearance60.BackColor2 = System.Drawing.Color.Transparent
        Appearance60.FontData.BoldAsString = "True"
        Appearance60.FontData.Name = "Tahoma"
        Appearance60.TextHAlignAsString = "Right"
        Me.LblMin.Appearance = Appearance60
        Me.LblMin.AutoTranslate = False
        Me.LblMin.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMin.ForeColor = System.Drawing.Color.Black
        Me.LblMin.Location = New System.Drawing.Point(144, 6)
        Me.LblMin.Name = "LblMin"
        Me.LblMin.Size = New System.Drawing.Size(46, 14)
        Me.LblMin.TabIndex = 356
        Me.LblMin.Text = "0"
        '
        'LblMax
        '
        Me.LblMax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance61.BackColor = System.Drawing.Color.Transparent
        Appearance61.BackColor2 = System.Drawing.Color.Transparent
        Appearance61.FontData.BoldAsString = "True"
        Appearance61.FontData.Name = "Tahoma"
        Appearance61.TextHAlignAsString = "Right"
        Me.LblMax.Appearance = Appearance61
        Me.LblMax.AutoTranslate = False
        Me.LblMax.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMax.ForeColor = System.Drawing.Color.Black
        Me.LblMax.Location = New System.Drawing.Point(144, 20)
        Me.LblMax.Name = "LblMax"
        Me.LblMax.Size = New System.Drawing.Size(46, 14)
        Me.LblMax.TabIndex = 357
        Me.LblMax.Text = "0"
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuSplitterH1.Location = New System.Drawing.Point(0, 63)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(1254, 2)
        Me.MenuSplitterH1.TabIndex = 10009
        '
        'tbMain
        '
        Me.tbMain.AccessibleName = ""
        Appearance62.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance62.BackColor2 = System.Drawing.Color.White
        Appearance62.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance62.BorderColor = System.Drawing.Color.DarkGray
        Appearance62.FontData.BoldAsString = "True"
        Appearance62.FontData.Name = "Tahoma"
        Me.tbMain.ActiveTabAppearance = Appearance62
        Appearance63.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance63.BorderColor = System.Drawing.Color.Silver
        Me.tbMain.Appearance = Appearance63
        Me.tbMain.AutoTranslate = False
        Appearance64.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance64.BorderColor = System.Drawing.Color.Gainsboro
        Me.tbMain.ClientAreaAppearance = Appearance64
        Me.tbMain.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbMain.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl6)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl7)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl8)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl24)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl1)
        Me.tbMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbMain.Location = New System.Drawing.Point(5, 5)
        Me.tbMain.Name = "tbMain"
        Appearance65.BorderColor = System.Drawing.Color.Transparent
        Me.tbMain.SelectedTabAppearance = Appearance65
        Me.tbMain.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbMain.Size = New System.Drawing.Size(1244, 558)
        Me.tbMain.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbMain.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(80)
        Me.tbMain.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance66.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbMain.TabHeaderAreaAppearance = Appearance66
        Me.tbMain.TabIndex = 343
        Me.tbMain.TabPadding = New System.Drawing.Size(2, 4)
        UltraTab3.Key = "Karty"
        UltraTab3.TabPage = Me.UltraTabPageControl6
        UltraTab3.Text = "Výběr dodavatele"
        UltraTab4.Key = "Nahrady"
        UltraTab4.TabPage = Me.UltraTabPageControl8
        UltraTab4.Text = "Náhrady (NE)"
        UltraTab5.Key = "Rozklady"
        UltraTab5.TabPage = Me.UltraTabPageControl7
        UltraTab5.Text = "Rozklad/sada (NE)"
        UltraTab6.Key = "Obrazek"
        UltraTab6.TabPage = Me.UltraTabPageControl24
        UltraTab6.Text = "Obrázky (NE)"
        UltraTab7.Key = "dodcen"
        UltraTab7.TabPage = Me.UltraTabPageControl1
        UltraTab7.Text = "Detaily dodavatelů"
        Me.tbMain.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7})
        Me.tbMain.UseAppStyling = False
        Me.tbMain.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbMain.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(1242, 531)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'IDropdownButton1
        '
        Me.IDropdownButton1.AutoTranslate = True
        Me.IDropdownButton1.ButtonStyle = CType(9, Infragistics.Win.UIElementButtonStyle)
        Me.IDropdownButton1.Location = New System.Drawing.Point(6, 7)
        Me.IDropdownButton1.Name = "IDropdownButton1"
        Me.IDropdownButton1.PopupItemKey = "mn_PopUp"
        Me.IDropdownButton1.PopupItemProvider = Me.UltraToolbarsManager1
        Me.IDropdownButton1.ShowFocusRect = False
        Me.IDropdownButton1.ShowOutline = False
        Me.IDropdownButton1.Size = New System.Drawing.Size(76, 20)
        Me.IDropdownButton1.Style = CType(1, Infragistics.Win.Misc.SplitButtonDisplayStyle)
        Me.IDropdownButton1.TabIndex = 10004
        Me.IDropdownButton1.TabStop = False
        Me.IDropdownButton1.Text = "Možnosti"
        Me.IDropdownButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.NForm)
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2})
        UltraToolbar1.Text = "Tools"
        UltraToolbar1.Visible = False
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        Appearance67.Image = My.Resources.Zastupce
        PopupMenuTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance67
        PopupMenuTool3.SharedPropsInternal.Caption = "Vazby"
        PopupMenuTool3.SharedPropsInternal.Tag = "<LS:43#>"
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4})
        Appearance68.Image = My.Resources.Zastupce
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance68
        ButtonTool5.SharedPropsInternal.Caption = "Skladová karta (skupina)"
        ButtonTool5.SharedPropsInternal.Tag = "<LS:44#>"
        Appearance69.Image = My.Resources.Zastupce
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance69
        ButtonTool6.SharedPropsInternal.Caption = "Skladová karta"
        ButtonTool6.SharedPropsInternal.Tag = "<LS:45#>"
        Appearance70.Image = My.Resources.Zastupce
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance70
        ButtonTool7.SharedPropsInternal.Caption = "Produktová karta (skupina)"
        ButtonTool7.SharedPropsInternal.Tag = "<LS:46#>"
        Appearance71.Image = My.Resources.Zastupce
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance71
        ButtonTool8.SharedPropsInternal.Caption = "Produktová karta"
        ButtonTool8.SharedPropsInternal.Tag = "<LS:47#>"
        PopupMenuTool4.Settings.IsSideStripVisible = Infragistics.Win.DefaultableBoolean.[False]
        PopupMenuTool4.Settings.SideStripWidth = 16
        PopupMenuTool4.SharedPropsInternal.Caption = "mn_PopUp"
        PopupMenuTool4.SharedPropsInternal.Visible = False
        ButtonTool9.InstanceProps.IsFirstInGroup = True
        ButtonTool11.InstanceProps.IsFirstInGroup = True
        ButtonTool13.InstanceProps.IsFirstInGroup = True
        ButtonTool14.InstanceProps.IsFirstInGroup = True
        ButtonTool17.InstanceProps.IsFirstInGroup = True
        ButtonTool19.InstanceProps.IsFirstInGroup = True
        ButtonTool20.InstanceProps.IsFirstInGroup = True
        ButtonTool22.InstanceProps.IsFirstInGroup = True
        ButtonTool24.InstanceProps.IsFirstInGroup = True
        PopupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {LabelTool1, ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18, ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22, ButtonTool23, ButtonTool24})
        Appearance72.Image = My.Resources.Refresh_16
        ButtonTool25.SharedPropsInternal.AppearancesSmall.Appearance = Appearance72
        ButtonTool25.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool25.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftR
        ButtonTool25.SharedPropsInternal.Tag = "<LS:48#>"
        PopupControlContainerTool1.AllowTearaway = True
        PopupControlContainerTool1.DropDownArrowStyle = CType(2, Infragistics.Win.UltraWinToolbars.DropDownArrowStyle)
        PopupControlContainerTool1.SharedPropsInternal.Caption = "Detail výpočtu ceny"
        PopupControlContainerTool1.SharedPropsInternal.Tag = "<LS:49#>"
        LabelTool2.SharedPropsInternal.Caption = "Možnosti"
        LabelTool2.SharedPropsInternal.DisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        LabelTool2.SharedPropsInternal.Tag = "<LS:50#>"
        Appearance73.Image = My.Resources.Wizard
        ButtonTool26.SharedPropsInternal.AppearancesSmall.Appearance = Appearance73
        ButtonTool26.SharedPropsInternal.Caption = "Zadat pultovou cenu a přepočítat ceny"
        ButtonTool26.SharedPropsInternal.Tag = "<LS:51#>"
        Appearance74.Image = My.Resources.Wizard
        ButtonTool27.SharedPropsInternal.AppearancesSmall.Appearance = Appearance74
        ButtonTool27.SharedPropsInternal.Caption = "Zadat nákupní cenu a přepočítat ceny"
        ButtonTool27.SharedPropsInternal.Tag = "<LS:52#>"
        Appearance75.Image = My.Resources._New
        ButtonTool28.SharedPropsInternal.AppearancesSmall.Appearance = Appearance75
        ButtonTool28.SharedPropsInternal.Caption = "Nová karta produktu (nový dodavatel)"
        ButtonTool28.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.Ins
        ButtonTool28.SharedPropsInternal.Tag = "<LS:53#>"
        Appearance76.Image = My.Resources.Calendar_1_Day
        ButtonTool29.SharedPropsInternal.AppearancesSmall.Appearance = Appearance76
        ButtonTool29.SharedPropsInternal.Caption = "Detail výpočtu ceny"
        ButtonTool29.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlD
        ButtonTool30.SharedPropsInternal.Caption = "Rychlé naskladnění (inventární příjem)"
        ButtonTool30.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftA
        ButtonTool31.SharedPropsInternal.Caption = "Rychlé vyskladnění (inventární výdej)"
        ButtonTool31.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.None
        Appearance77.Image = My.Resources.printer_16
        ButtonTool32.SharedPropsInternal.AppearancesSmall.Appearance = Appearance77
        ButtonTool32.SharedPropsInternal.Caption = "Tisk štítku na zboží"
        Appearance78.Image = My.Resources.Pen_16
        ButtonTool33.SharedPropsInternal.AppearancesSmall.Appearance = Appearance78
        ButtonTool33.SharedPropsInternal.Caption = "Změnit název"
        Appearance79.Image = My.Resources.Plus_16
        ButtonTool34.SharedPropsInternal.AppearancesSmall.Appearance = Appearance79
        ButtonTool34.SharedPropsInternal.Caption = "Objednat na sklad"
        ButtonTool34.SharedPropsInternal.DescriptionOnMenu = "Vytvoří objednávku k dodavateli na označenou položku"
        Appearance80.Image = My.Resources._1_023
        ButtonTool35.SharedPropsInternal.AppearancesSmall.Appearance = Appearance80
        ButtonTool35.SharedPropsInternal.Caption = "Zadat objednací číslo"
        ButtonTool36.SharedPropsInternal.Caption = "Ceny konkurence"
        ButtonTool36.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool3, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, PopupMenuTool4, ButtonTool25, PopupControlContainerTool1, LabelTool2, ButtonTool26, ButtonTool27, ButtonTool28, ButtonTool29, ButtonTool30, ButtonTool31, ButtonTool32, ButtonTool33, ButtonTool34, ButtonTool35, ButtonTool36})
        '
        '_PanelGrid_Toolbars_Dock_Area_Top
        '
        Me._PanelGrid_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelGrid_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._PanelGrid_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._PanelGrid_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelGrid_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._PanelGrid_Toolbars_Dock_Area_Top.Name = "_PanelGrid_Toolbars_Dock_Area_Top"
        Me._PanelGrid_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1254, 0)
        Me._PanelGrid_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_PanelGrid_Toolbars_Dock_Area_Bottom
        '
        Me._PanelGrid_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelGrid_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._PanelGrid_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._PanelGrid_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelGrid_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 633)
        Me._PanelGrid_Toolbars_Dock_Area_Bottom.Name = "_PanelGrid_Toolbars_Dock_Area_Bottom"
        Me._PanelGrid_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1254, 0)
        Me._PanelGrid_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_PanelGrid_Toolbars_Dock_Area_Left
        '
        Me._PanelGrid_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelGrid_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._PanelGrid_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._PanelGrid_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelGrid_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._PanelGrid_Toolbars_Dock_Area_Left.Name = "_PanelGrid_Toolbars_Dock_Area_Left"
        Me._PanelGrid_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 633)
        Me._PanelGrid_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_PanelGrid_Toolbars_Dock_Area_Right
        '
        Me._PanelGrid_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelGrid_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._PanelGrid_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._PanelGrid_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelGrid_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1254, 0)
        Me._PanelGrid_Toolbars_Dock_Area_Right.Name = "_PanelGrid_Toolbars_Dock_Area_Right"
        Me._PanelGrid_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 633)
        Me._PanelGrid_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnPricesEP)
        Me.Panel2.Controls.Add(Me.IDropdownButton1)
        Me.Panel2.Controls.Add(Me.tbMain)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 65)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(1254, 568)
        Me.Panel2.TabIndex = 10009
        '
        'btnPricesEP
        '
        Me.btnPricesEP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance81.BackColor = System.Drawing.Color.LightGray
        Appearance81.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance81.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance81.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance81.BorderColor = System.Drawing.Color.DarkGray
        Appearance81.FontData.BoldAsString = "False"
        Appearance81.TextHAlignAsString = "Center"
        Appearance81.TextVAlignAsString = "Middle"
        Me.btnPricesEP.Appearance = Appearance81
        Me.btnPricesEP.AutoTranslate = True
        Me.btnPricesEP.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnPricesEP.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnPricesEP.Checked = False
        Appearance82.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance82.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance82.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance82.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance82.ForeColor = System.Drawing.Color.White
        Me.btnPricesEP.HotTrackAppearance = Appearance82
        Me.btnPricesEP.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnPricesEP.Location = New System.Drawing.Point(1070, 5)
        Me.btnPricesEP.Name = "btnPricesEP"
        Me.btnPricesEP.Size = New System.Drawing.Size(157, 22)
        Me.btnPricesEP.TabIndex = 10014
        Me.btnPricesEP.Text = "Ceny konkurence (F8)"
        Me.btnPricesEP.UseAppStyling = False
        Me.btnPricesEP.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnPricesEP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frmListProducts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1254, 677)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.UltraPanel1)
        Me.Controls.Add(Me._PanelGrid_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._PanelGrid_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._PanelGrid_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._PanelGrid_Toolbars_Dock_Area_Top)
        Me.Name = "frmListProducts"
        Me.OnKeyPressEnter = Ixleza.Controls.NForm.KeyPressActions_Enter.SelectNextControl
        Me.Text = "Výběr dodavatele"
        Me.Controls.SetChildIndex(Me._PanelGrid_Toolbars_Dock_Area_Top, 0)
        Me.Controls.SetChildIndex(Me._PanelGrid_Toolbars_Dock_Area_Bottom, 0)
        Me.Controls.SetChildIndex(Me._PanelGrid_Toolbars_Dock_Area_Right, 0)
        Me.Controls.SetChildIndex(Me._PanelGrid_Toolbars_Dock_Area_Left, 0)
        Me.Controls.SetChildIndex(Me.UltraPanel1, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl6.PerformLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnInformation.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.ITabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ITabControl1.ResumeLayout(False)
        CType(Me.IGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox1.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl24.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.PerformLayout()
        Me.UltraPanel1.ResumeLayout(False)
        CType(Me.chkViewNC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkViewPC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkViewSP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanel3.ClientArea.ResumeLayout(False)
        Me.UltraPanel3.ResumeLayout(False)
        Me.UltraPanel2.ClientArea.ResumeLayout(False)
        Me.UltraPanel2.ResumeLayout(False)
        CType(Me.tbMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbMain.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
