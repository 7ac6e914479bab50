Partial Class GetPodProdukt
    Inherits Ixleza.Controls.IForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GetPodProdukt))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnOtevrit")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnOtevrit")
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_SK")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_SKP")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_KP")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_PP")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_SK")
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_SKP")
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_KP")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_PP")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrintStockLabel")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_SK")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_SKP")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_KP")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_PP")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_Refresh")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_Refresh")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupControlContainerTool1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("mn_Detail")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("Možnosti")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZadatPult")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZadatNakup")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddProdukt")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PriceInfo")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FastInventaryAdd")
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FastInventaryRemove")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrintStockLabel")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZmenaNazvu")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ObjednatNaSklad")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddMinicross")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblSupplierInfo = New Infragistics.Win.Misc.UltraLabel()
        Me.Grd = New Core.IxleZaGrid()
        Me.lblVraceniInfo = New Ixleza.Controls.ILabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pnInformation = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.UltraGroupBox3 = New Ixleza.Controls.IGroupBox()
        Me.Umisteni1 = New IxleZa.Sklad.Umisteni()
        Me.UltraGroupBox6 = New Ixleza.Controls.IGroupBox()
        Me.btnObjednavky = New Ixleza.Controls.IStandardButton()
        Me.btnRezervace = New Ixleza.Controls.IStandardButton()
        Me.lblMJ_4 = New Ixleza.Controls.ILabel()
        Me.lblRezervace = New Ixleza.Controls.ILabel()
        Me.lblMJ_6 = New Ixleza.Controls.ILabel()
        Me.UltraLabel13 = New Ixleza.Controls.ILabel()
        Me.lblObjednanouDodavatele = New Ixleza.Controls.ILabel()
        Me.UltraLabel18 = New Ixleza.Controls.ILabel()
        Me.UltraGroupBox2 = New Ixleza.Controls.IGroupBox()
        Me.btnSupplierStockStates = New Ixleza.Controls.IStandardButton()
        Me.Label12 = New Ixleza.Controls.ILabel()
        Me.LblPoznamka = New Ixleza.Controls.ILabel()
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.LblKatalogStrana = New Ixleza.Controls.ILabel()
        Me.LblKatalog = New Ixleza.Controls.ILabel()
        Me.UltraGroupBox1 = New Ixleza.Controls.IGroupBox()
        Me.btnDetailVypoctu = New Ixleza.Controls.IStandardButton()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.LblSleva_Celkem = New Ixleza.Controls.ILabel()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.LblSleva_Special = New Ixleza.Controls.ILabel()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.LblSleva_Mnozstevni = New Ixleza.Controls.ILabel()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.LblSleva_Dodatecna = New Ixleza.Controls.ILabel()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.LblSleva_Zaklad = New Ixleza.Controls.ILabel()
        Me.UltraGroupBox4 = New Ixleza.Controls.IGroupBox()
        Me.Manager_MJVeSkladech1 = New Manager_MJVeSkladech()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlReplacing1 = New IxleZa.Produkty.ctlReplacing()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlTecDocReplacement1 = New Ixleza.Tecdoc.ctlTecDocReplacement()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlCrossSearchInterfaceParts1 = New IxleZa.Cross.ctlCrossSearchInterfaceParts()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.AX_Obrazky1 = New Core.ImageViewProducts()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlSupplierItems1 = New IxleZa.Manager.ctlSupplierItems()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.LblMax = New Ixleza.Controls.ILabel()
        Me.LblMin = New Ixleza.Controls.ILabel()
        Me.Label299 = New Ixleza.Controls.ILabel()
        Me.Label199 = New Ixleza.Controls.ILabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.UltraDropDownButton1 = New Ixleza.Controls.IStandardDropdownButton()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.PanelGrid = New System.Windows.Forms.Panel()
        Me.chkNakupniCeny = New System.Windows.Forms.CheckBox()
        Me.tbMain = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me._PanelGrid_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._PanelGrid_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._PanelGrid_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._PanelGrid_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.BtnCancel = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.LblMinProdukt = New Ixleza.Controls.ILabel()
        Me.LblMaxProdukty = New Ixleza.Controls.ILabel()
        Me.MenuSplitterV2 = New Ixleza.Controls.MenuSplitterV()
        Me.lblMena = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblZnacka = New Ixleza.Controls.ILabel()
        Me.MenuSplitterV1 = New Ixleza.Controls.MenuSplitterV()
        Me.LblKodZbozi = New Ixleza.Controls.ILabel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.lblZrazeniSkupiny = New Ixleza.Controls.ILabel()
        Me.lblNazev = New Ixleza.Controls.ILabel()
        Me.MenuSplitterV3 = New Ixleza.Controls.MenuSplitterV()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnInformation.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox6.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelGrid.SuspendLayout()
        CType(Me.tbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbMain.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.lblSupplierInfo)
        Me.UltraTabPageControl1.Controls.Add(Me.Grd)
        Me.UltraTabPageControl1.Controls.Add(Me.lblVraceniInfo)
        Me.UltraTabPageControl1.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl1.Controls.Add(Me.pnInformation)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(1179, 473)
        '
        'lblSupplierInfo
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BorderColor = System.Drawing.Color.DarkGray
        Appearance1.FontData.Name = "Lucida Console"
        Appearance1.FontData.SizeInPoints = 10.0!
        Appearance1.Image = Global.IxleZa.Manager.My.Resources.Resources.Info_16__2_
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblSupplierInfo.Appearance = Appearance1
        Me.lblSupplierInfo.AutoSize = True
        Me.lblSupplierInfo.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.lblSupplierInfo.InnerBorderPadding = New System.Drawing.Size(5, 2)
        Me.lblSupplierInfo.Location = New System.Drawing.Point(509, 48)
        Me.lblSupplierInfo.Name = "lblSupplierInfo"
        Me.lblSupplierInfo.Size = New System.Drawing.Size(126, 24)
        Me.lblSupplierInfo.TabIndex = 357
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
        Me.Grd.AutoTranslate = True
        Me.Grd.CommandTimeout = 600000
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "mn_PopUp")
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.DefaultPageSize = 30000
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.ExitEditModeOnLeave = False
        Me.Grd.HoldSelection = True
        Me.Grd.iAdapter1 = Nothing
        Me.Grd.iAdapter2 = Nothing
        Me.Grd.iChildColumn = ""
        Me.Grd.iDataSet = Nothing
        Me.Grd.iParentColumn = ""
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
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.None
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
        Me.Grd.Size = New System.Drawing.Size(1179, 278)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 246
        Me.Grd.UpdateMode = CType(3, Infragistics.Win.UltraWinGrid.UpdateMode)
        Me.Grd.ViewAddButton = True
        '
        'lblVraceniInfo
        '
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.FontData.Name = "Tahoma"
        Appearance14.ForeColor = System.Drawing.Color.Crimson
        Appearance14.Image = Global.IxleZa.Manager.My.Resources.Resources.Warning_16
        Appearance14.TextHAlignAsString = "Left"
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblVraceniInfo.Appearance = Appearance14
        Me.lblVraceniInfo.AutoTranslate = False
        Me.lblVraceniInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblVraceniInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblVraceniInfo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblVraceniInfo.ForeColor = System.Drawing.Color.Black
        Me.lblVraceniInfo.Location = New System.Drawing.Point(0, 278)
        Me.lblVraceniInfo.Name = "lblVraceniInfo"
        Me.lblVraceniInfo.Padding = New System.Drawing.Size(5, 0)
        Me.lblVraceniInfo.Size = New System.Drawing.Size(1179, 27)
        Me.lblVraceniInfo.TabIndex = 353
        Me.lblVraceniInfo.Text = "Zboží nelze vrátit"
        Me.lblVraceniInfo.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 305)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1179, 1)
        Me.Panel2.TabIndex = 354
        '
        'pnInformation
        '
        Me.pnInformation.BackColor = System.Drawing.Color.White
        Me.pnInformation.Controls.Add(Me.Panel5)
        Me.pnInformation.Controls.Add(Me.UltraGroupBox2)
        Me.pnInformation.Controls.Add(Me.UltraGroupBox1)
        Me.pnInformation.Controls.Add(Me.UltraGroupBox4)
        Me.pnInformation.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnInformation.Location = New System.Drawing.Point(0, 306)
        Me.pnInformation.Name = "pnInformation"
        Me.pnInformation.Size = New System.Drawing.Size(1179, 167)
        Me.pnInformation.TabIndex = 277
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.UltraGroupBox3)
        Me.Panel5.Controls.Add(Me.UltraGroupBox6)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(259, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(411, 167)
        Me.Panel5.TabIndex = 354
        '
        'UltraGroupBox3
        '
        Appearance15.BackColor = System.Drawing.SystemColors.Control
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Appearance15.BorderColor2 = System.Drawing.Color.Silver
        Appearance15.BorderColor3DBase = System.Drawing.Color.Silver
        Me.UltraGroupBox3.Appearance = Appearance15
        Me.UltraGroupBox3.AutoTranslate = True
        Me.UltraGroupBox3.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox3.Controls.Add(Me.Umisteni1)
        Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance16.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance16.BorderColor = System.Drawing.Color.LightGray
        Appearance16.BorderColor2 = System.Drawing.Color.Silver
        Appearance16.BorderColor3DBase = System.Drawing.Color.Silver
        Appearance16.ForeColor = System.Drawing.Color.Gray
        Me.UltraGroupBox3.HeaderAppearance = Appearance16
        Me.UltraGroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(411, 84)
        Me.UltraGroupBox3.TabIndex = 350
        Me.UltraGroupBox3.Tag = "<LS:31#>"
        Me.UltraGroupBox3.Text = "Pozice označeného produktu ve skladu"
        Me.UltraGroupBox3.UseAppStyling = False
        Me.UltraGroupBox3.UseMnemonic = False
        '
        'Umisteni1
        '
        Me.Umisteni1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Umisteni1.Location = New System.Drawing.Point(0, 17)
        Me.Umisteni1.Name = "Umisteni1"
        Me.Umisteni1.ShowTools = False
        Me.Umisteni1.Size = New System.Drawing.Size(411, 67)
        Me.Umisteni1.TabIndex = 0
        '
        'UltraGroupBox6
        '
        Appearance17.BackColor = System.Drawing.SystemColors.Control
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Appearance17.BorderColor2 = System.Drawing.Color.Silver
        Appearance17.BorderColor3DBase = System.Drawing.Color.Silver
        Me.UltraGroupBox6.Appearance = Appearance17
        Me.UltraGroupBox6.AutoTranslate = True
        Me.UltraGroupBox6.BorderStyle = CType(3, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox6.Controls.Add(Me.btnObjednavky)
        Me.UltraGroupBox6.Controls.Add(Me.btnRezervace)
        Me.UltraGroupBox6.Controls.Add(Me.lblMJ_4)
        Me.UltraGroupBox6.Controls.Add(Me.lblRezervace)
        Me.UltraGroupBox6.Controls.Add(Me.lblMJ_6)
        Me.UltraGroupBox6.Controls.Add(Me.UltraLabel13)
        Me.UltraGroupBox6.Controls.Add(Me.lblObjednanouDodavatele)
        Me.UltraGroupBox6.Controls.Add(Me.UltraLabel18)
        Me.UltraGroupBox6.Dock = System.Windows.Forms.DockStyle.Bottom
        Appearance25.BorderColor = System.Drawing.Color.LightGray
        Appearance25.BorderColor2 = System.Drawing.Color.Silver
        Appearance25.BorderColor3DBase = System.Drawing.Color.Silver
        Appearance25.ForeColor = System.Drawing.Color.Gray
        Me.UltraGroupBox6.HeaderAppearance = Appearance25
        Me.UltraGroupBox6.Location = New System.Drawing.Point(0, 84)
        Me.UltraGroupBox6.Name = "UltraGroupBox6"
        Me.UltraGroupBox6.Size = New System.Drawing.Size(411, 83)
        Me.UltraGroupBox6.TabIndex = 353
        Me.UltraGroupBox6.Tag = "<LS:32#>"
        Me.UltraGroupBox6.Text = "Rezervace"
        Me.UltraGroupBox6.UseMnemonic = False
        '
        'btnObjednavky
        '
        Me.btnObjednavky.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnObjednavky.AutoTranslate = True
        Me.btnObjednavky.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnObjednavky.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnObjednavky.Location = New System.Drawing.Point(376, 48)
        Me.btnObjednavky.Name = "btnObjednavky"
        Me.btnObjednavky.ShowOutline = False
        Me.btnObjednavky.Size = New System.Drawing.Size(30, 18)
        Me.btnObjednavky.TabIndex = 290
        Me.btnObjednavky.Text = ">"
        '
        'btnRezervace
        '
        Me.btnRezervace.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRezervace.AutoTranslate = True
        Me.btnRezervace.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnRezervace.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnRezervace.Location = New System.Drawing.Point(376, 27)
        Me.btnRezervace.Name = "btnRezervace"
        Me.btnRezervace.ShowOutline = False
        Me.btnRezervace.Size = New System.Drawing.Size(30, 18)
        Me.btnRezervace.TabIndex = 289
        Me.btnRezervace.Text = ">"
        '
        'lblMJ_4
        '
        Me.lblMJ_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.TextHAlignAsString = "Left"
        Me.lblMJ_4.Appearance = Appearance18
        Me.lblMJ_4.AutoTranslate = False
        Me.lblMJ_4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMJ_4.ForeColor = System.Drawing.Color.Black
        Me.lblMJ_4.Location = New System.Drawing.Point(354, 27)
        Me.lblMJ_4.Name = "lblMJ_4"
        Me.lblMJ_4.Size = New System.Drawing.Size(26, 18)
        Me.lblMJ_4.TabIndex = 285
        Me.lblMJ_4.Text = "---"
        '
        'lblRezervace
        '
        Me.lblRezervace.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance19.TextHAlignAsString = "Right"
        Me.lblRezervace.Appearance = Appearance19
        Me.lblRezervace.AutoTranslate = False
        Me.lblRezervace.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblRezervace.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRezervace.ForeColor = System.Drawing.Color.Black
        Me.lblRezervace.Location = New System.Drawing.Point(300, 27)
        Me.lblRezervace.Name = "lblRezervace"
        Me.lblRezervace.Size = New System.Drawing.Size(50, 18)
        Me.lblRezervace.TabIndex = 284
        Me.lblRezervace.Text = "0"
        '
        'lblMJ_6
        '
        Me.lblMJ_6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance20.TextHAlignAsString = "Left"
        Me.lblMJ_6.Appearance = Appearance20
        Me.lblMJ_6.AutoTranslate = False
        Me.lblMJ_6.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMJ_6.ForeColor = System.Drawing.Color.Black
        Me.lblMJ_6.Location = New System.Drawing.Point(354, 49)
        Me.lblMJ_6.Name = "lblMJ_6"
        Me.lblMJ_6.Size = New System.Drawing.Size(26, 18)
        Me.lblMJ_6.TabIndex = 288
        Me.lblMJ_6.Text = "---"
        '
        'UltraLabel13
        '
        Me.UltraLabel13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance21.FontData.ItalicAsString = "False"
        Appearance21.FontData.Name = "Tahoma"
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance21
        Me.UltraLabel13.AutoTranslate = True
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel13.Location = New System.Drawing.Point(166, 27)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(128, 18)
        Me.UltraLabel13.TabIndex = 283
        Me.UltraLabel13.Tag = "<LS:33#>"
        Me.UltraLabel13.Text = "Rezervace :"
        '
        'lblObjednanouDodavatele
        '
        Me.lblObjednanouDodavatele.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance22.TextHAlignAsString = "Right"
        Me.lblObjednanouDodavatele.Appearance = Appearance22
        Me.lblObjednanouDodavatele.AutoTranslate = False
        Me.lblObjednanouDodavatele.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblObjednanouDodavatele.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblObjednanouDodavatele.ForeColor = System.Drawing.Color.Black
        Me.lblObjednanouDodavatele.Location = New System.Drawing.Point(300, 49)
        Me.lblObjednanouDodavatele.Name = "lblObjednanouDodavatele"
        Me.lblObjednanouDodavatele.Size = New System.Drawing.Size(50, 18)
        Me.lblObjednanouDodavatele.TabIndex = 287
        Me.lblObjednanouDodavatele.Text = "0"
        '
        'UltraLabel18
        '
        Me.UltraLabel18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance24.FontData.ItalicAsString = "False"
        Appearance24.FontData.Name = "Tahoma"
        Appearance24.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance24.TextHAlignAsString = "Right"
        Appearance24.TextVAlignAsString = "Middle"
        Me.UltraLabel18.Appearance = Appearance24
        Me.UltraLabel18.AutoTranslate = True
        Me.UltraLabel18.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel18.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel18.Location = New System.Drawing.Point(156, 49)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Size = New System.Drawing.Size(138, 18)
        Me.UltraLabel18.TabIndex = 286
        Me.UltraLabel18.Tag = "<LS:34#>"
        Me.UltraLabel18.Text = "Objednáno u dodavatele :"
        '
        'UltraGroupBox2
        '
        Appearance26.BackColor = System.Drawing.SystemColors.Control
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Appearance26.BorderColor2 = System.Drawing.Color.Silver
        Appearance26.BorderColor3DBase = System.Drawing.Color.Silver
        Me.UltraGroupBox2.Appearance = Appearance26
        Me.UltraGroupBox2.AutoTranslate = True
        Me.UltraGroupBox2.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox2.Controls.Add(Me.btnSupplierStockStates)
        Me.UltraGroupBox2.Controls.Add(Me.Label12)
        Me.UltraGroupBox2.Controls.Add(Me.LblPoznamka)
        Me.UltraGroupBox2.Controls.Add(Me.Label9)
        Me.UltraGroupBox2.Controls.Add(Me.LblKatalogStrana)
        Me.UltraGroupBox2.Controls.Add(Me.LblKatalog)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Right
        Appearance32.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance32.BorderColor = System.Drawing.Color.LightGray
        Appearance32.BorderColor2 = System.Drawing.Color.Silver
        Appearance32.BorderColor3DBase = System.Drawing.Color.Silver
        Appearance32.ForeColor = System.Drawing.Color.Gray
        Me.UltraGroupBox2.HeaderAppearance = Appearance32
        Me.UltraGroupBox2.Location = New System.Drawing.Point(670, 0)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(248, 167)
        Me.UltraGroupBox2.TabIndex = 349
        Me.UltraGroupBox2.Tag = "<LS:35#>"
        Me.UltraGroupBox2.Text = "Umístění produktu v katalogu & poznámka"
        Me.UltraGroupBox2.UseAppStyling = False
        Me.UltraGroupBox2.UseMnemonic = False
        '
        'btnSupplierStockStates
        '
        Me.btnSupplierStockStates.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnSupplierStockStates.AutoTranslate = True
        Me.btnSupplierStockStates.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnSupplierStockStates.Location = New System.Drawing.Point(65, 136)
        Me.btnSupplierStockStates.Name = "btnSupplierStockStates"
        Me.btnSupplierStockStates.ShowOutline = False
        Me.btnSupplierStockStates.Size = New System.Drawing.Size(175, 25)
        Me.btnSupplierStockStates.TabIndex = 276
        Me.btnSupplierStockStates.Tag = ""
        Me.btnSupplierStockStates.Text = "Stavy skladů dodavatelů (F9)"
        '
        'Label12
        '
        Appearance27.TextHAlignAsString = "Right"
        Me.Label12.Appearance = Appearance27
        Me.Label12.AutoTranslate = True
        Me.Label12.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(15, 37)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(95, 14)
        Me.Label12.TabIndex = 342
        Me.Label12.Tag = "<LS:37#>"
        Me.Label12.Text = "Strana katalogu :"
        '
        'LblPoznamka
        '
        Me.LblPoznamka.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance28.ForeColor = System.Drawing.Color.Black
        Me.LblPoznamka.Appearance = Appearance28
        Me.LblPoznamka.AutoTranslate = True
        Me.LblPoznamka.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblPoznamka.ForeColor = System.Drawing.Color.Crimson
        Me.LblPoznamka.Location = New System.Drawing.Point(15, 66)
        Me.LblPoznamka.Name = "LblPoznamka"
        Me.LblPoznamka.Size = New System.Drawing.Size(227, 63)
        Me.LblPoznamka.TabIndex = 260
        '
        'Label9
        '
        Appearance29.TextHAlignAsString = "Right"
        Me.Label9.Appearance = Appearance29
        Me.Label9.AutoTranslate = True
        Me.Label9.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(15, 19)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(95, 14)
        Me.Label9.TabIndex = 341
        Me.Label9.Tag = "<LS:36#>"
        Me.Label9.Text = "Katalog :"
        '
        'LblKatalogStrana
        '
        Me.LblKatalogStrana.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance30.TextHAlignAsString = "Left"
        Me.LblKatalogStrana.Appearance = Appearance30
        Me.LblKatalogStrana.AutoTranslate = False
        Me.LblKatalogStrana.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKatalogStrana.ForeColor = System.Drawing.Color.Black
        Me.LblKatalogStrana.Location = New System.Drawing.Point(116, 37)
        Me.LblKatalogStrana.Name = "LblKatalogStrana"
        Me.LblKatalogStrana.Size = New System.Drawing.Size(126, 14)
        Me.LblKatalogStrana.TabIndex = 345
        Me.LblKatalogStrana.Text = "-"
        '
        'LblKatalog
        '
        Me.LblKatalog.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance31.TextHAlignAsString = "Left"
        Me.LblKatalog.Appearance = Appearance31
        Me.LblKatalog.AutoTranslate = False
        Me.LblKatalog.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKatalog.ForeColor = System.Drawing.Color.Black
        Me.LblKatalog.Location = New System.Drawing.Point(116, 19)
        Me.LblKatalog.Name = "LblKatalog"
        Me.LblKatalog.Size = New System.Drawing.Size(126, 14)
        Me.LblKatalog.TabIndex = 344
        Me.LblKatalog.Text = "-"
        '
        'UltraGroupBox1
        '
        Appearance33.BackColor = System.Drawing.SystemColors.Control
        Appearance33.BorderColor = System.Drawing.Color.Silver
        Appearance33.BorderColor2 = System.Drawing.Color.Silver
        Appearance33.BorderColor3DBase = System.Drawing.Color.Silver
        Me.UltraGroupBox1.Appearance = Appearance33
        Me.UltraGroupBox1.AutoTranslate = True
        Me.UltraGroupBox1.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox1.Controls.Add(Me.btnDetailVypoctu)
        Me.UltraGroupBox1.Controls.Add(Me.Label3)
        Me.UltraGroupBox1.Controls.Add(Me.LblSleva_Celkem)
        Me.UltraGroupBox1.Controls.Add(Me.Label4)
        Me.UltraGroupBox1.Controls.Add(Me.LblSleva_Special)
        Me.UltraGroupBox1.Controls.Add(Me.Label5)
        Me.UltraGroupBox1.Controls.Add(Me.LblSleva_Mnozstevni)
        Me.UltraGroupBox1.Controls.Add(Me.Label6)
        Me.UltraGroupBox1.Controls.Add(Me.LblSleva_Dodatecna)
        Me.UltraGroupBox1.Controls.Add(Me.Label7)
        Me.UltraGroupBox1.Controls.Add(Me.LblSleva_Zaklad)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Left
        Appearance46.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance46.BorderColor = System.Drawing.Color.LightGray
        Appearance46.BorderColor2 = System.Drawing.Color.Silver
        Appearance46.BorderColor3DBase = System.Drawing.Color.Silver
        Appearance46.ForeColor = System.Drawing.Color.Gray
        Me.UltraGroupBox1.HeaderAppearance = Appearance46
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(259, 167)
        Me.UltraGroupBox1.TabIndex = 348
        Me.UltraGroupBox1.Tag = "<LS:23#>"
        Me.UltraGroupBox1.Text = "Detaily slevy pro označený produkt"
        Me.UltraGroupBox1.UseAppStyling = False
        '
        'btnDetailVypoctu
        '
        Me.btnDetailVypoctu.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnDetailVypoctu.AutoTranslate = True
        Me.btnDetailVypoctu.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnDetailVypoctu.Location = New System.Drawing.Point(102, 116)
        Me.btnDetailVypoctu.Name = "btnDetailVypoctu"
        Me.btnDetailVypoctu.ShowOutline = False
        Me.btnDetailVypoctu.Size = New System.Drawing.Size(145, 25)
        Me.btnDetailVypoctu.TabIndex = 10
        Me.btnDetailVypoctu.Tag = ""
        Me.btnDetailVypoctu.Text = "Detail výpočtu (Ctrl+D)"
        '
        'Label3
        '
        Appearance35.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance35
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(4, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(190, 18)
        Me.Label3.TabIndex = 0
        Me.Label3.Tag = "<LS:24#>"
        Me.Label3.Text = "Základní sleva na cenovou hladinu :"
        '
        'LblSleva_Celkem
        '
        Appearance36.TextHAlignAsString = "Right"
        Me.LblSleva_Celkem.Appearance = Appearance36
        Me.LblSleva_Celkem.AutoTranslate = False
        Me.LblSleva_Celkem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblSleva_Celkem.Location = New System.Drawing.Point(194, 92)
        Me.LblSleva_Celkem.Name = "LblSleva_Celkem"
        Me.LblSleva_Celkem.Size = New System.Drawing.Size(53, 18)
        Me.LblSleva_Celkem.TabIndex = 9
        Me.LblSleva_Celkem.Text = "0"
        '
        'Label4
        '
        Appearance37.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance37
        Me.Label4.AutoTranslate = True
        Me.Label4.Location = New System.Drawing.Point(4, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(190, 18)
        Me.Label4.TabIndex = 1
        Me.Label4.Tag = "<LS:25#>"
        Me.Label4.Text = "Dodatečná sleva zákazníka :"
        '
        'LblSleva_Special
        '
        Appearance38.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance38.TextHAlignAsString = "Right"
        Me.LblSleva_Special.Appearance = Appearance38
        Me.LblSleva_Special.AutoTranslate = False
        Me.LblSleva_Special.Location = New System.Drawing.Point(197, 74)
        Me.LblSleva_Special.Name = "LblSleva_Special"
        Me.LblSleva_Special.Size = New System.Drawing.Size(50, 18)
        Me.LblSleva_Special.TabIndex = 8
        Me.LblSleva_Special.Text = "0"
        '
        'Label5
        '
        Appearance39.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance39
        Me.Label5.AutoTranslate = True
        Me.Label5.Location = New System.Drawing.Point(4, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(190, 18)
        Me.Label5.TabIndex = 2
        Me.Label5.Tag = "<LS:26#>"
        Me.Label5.Text = "Množstevní sleva zákazníka :"
        '
        'LblSleva_Mnozstevni
        '
        Appearance40.TextHAlignAsString = "Right"
        Me.LblSleva_Mnozstevni.Appearance = Appearance40
        Me.LblSleva_Mnozstevni.AutoTranslate = False
        Me.LblSleva_Mnozstevni.Location = New System.Drawing.Point(197, 56)
        Me.LblSleva_Mnozstevni.Name = "LblSleva_Mnozstevni"
        Me.LblSleva_Mnozstevni.Size = New System.Drawing.Size(50, 18)
        Me.LblSleva_Mnozstevni.TabIndex = 7
        Me.LblSleva_Mnozstevni.Text = "0"
        '
        'Label6
        '
        Appearance41.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance41.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance41
        Me.Label6.AutoTranslate = True
        Me.Label6.Location = New System.Drawing.Point(4, 74)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(190, 18)
        Me.Label6.TabIndex = 3
        Me.Label6.Tag = "<LS:27#>"
        Me.Label6.Text = "Speciální sleva zákazníka :"
        '
        'LblSleva_Dodatecna
        '
        Appearance42.TextHAlignAsString = "Right"
        Me.LblSleva_Dodatecna.Appearance = Appearance42
        Me.LblSleva_Dodatecna.AutoTranslate = False
        Me.LblSleva_Dodatecna.Location = New System.Drawing.Point(197, 38)
        Me.LblSleva_Dodatecna.Name = "LblSleva_Dodatecna"
        Me.LblSleva_Dodatecna.Size = New System.Drawing.Size(50, 18)
        Me.LblSleva_Dodatecna.TabIndex = 6
        Me.LblSleva_Dodatecna.Text = "0"
        '
        'Label7
        '
        Appearance43.TextHAlignAsString = "Right"
        Me.Label7.Appearance = Appearance43
        Me.Label7.AutoTranslate = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(4, 92)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(190, 18)
        Me.Label7.TabIndex = 4
        Me.Label7.Tag = "<LS:28#>"
        Me.Label7.Text = "Celková sleva :"
        '
        'LblSleva_Zaklad
        '
        Appearance44.TextHAlignAsString = "Right"
        Me.LblSleva_Zaklad.Appearance = Appearance44
        Me.LblSleva_Zaklad.AutoTranslate = False
        Me.LblSleva_Zaklad.Location = New System.Drawing.Point(197, 20)
        Me.LblSleva_Zaklad.Name = "LblSleva_Zaklad"
        Me.LblSleva_Zaklad.Size = New System.Drawing.Size(50, 18)
        Me.LblSleva_Zaklad.TabIndex = 5
        Me.LblSleva_Zaklad.Text = "0"
        '
        'UltraGroupBox4
        '
        Appearance47.BackColor = System.Drawing.SystemColors.Control
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Appearance47.BorderColor2 = System.Drawing.Color.Silver
        Appearance47.BorderColor3DBase = System.Drawing.Color.Silver
        Me.UltraGroupBox4.Appearance = Appearance47
        Me.UltraGroupBox4.AutoTranslate = True
        Me.UltraGroupBox4.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox4.Controls.Add(Me.Manager_MJVeSkladech1)
        Me.UltraGroupBox4.Dock = System.Windows.Forms.DockStyle.Right
        Appearance48.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance48.BorderColor = System.Drawing.Color.LightGray
        Appearance48.BorderColor2 = System.Drawing.Color.Silver
        Appearance48.BorderColor3DBase = System.Drawing.Color.Silver
        Appearance48.ForeColor = System.Drawing.Color.Gray
        Me.UltraGroupBox4.HeaderAppearance = Appearance48
        Me.UltraGroupBox4.Location = New System.Drawing.Point(918, 0)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(261, 167)
        Me.UltraGroupBox4.TabIndex = 351
        Me.UltraGroupBox4.Tag = "<LS:38#>"
        Me.UltraGroupBox4.Text = "Výskyt této skupiny ve skladech"
        Me.UltraGroupBox4.UseAppStyling = False
        Me.UltraGroupBox4.UseMnemonic = False
        '
        'Manager_MJVeSkladech1
        '
        Me.Manager_MJVeSkladech1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Manager_MJVeSkladech1.Location = New System.Drawing.Point(0, 17)
        Me.Manager_MJVeSkladech1.Name = "Manager_MJVeSkladech1"
        Me.Manager_MJVeSkladech1.Size = New System.Drawing.Size(261, 150)
        Me.Manager_MJVeSkladech1.TabIndex = 267
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.CtlReplacing1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(1179, 448)
        '
        'CtlReplacing1
        '
        Me.CtlReplacing1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlReplacing1.IDSkupina = -1
        Me.CtlReplacing1.IsInitialized = False
        Me.CtlReplacing1.Location = New System.Drawing.Point(0, 0)
        Me.CtlReplacing1.Name = "CtlReplacing1"
        Me.CtlReplacing1.Size = New System.Drawing.Size(1179, 448)
        Me.CtlReplacing1.TabIndex = 1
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
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.CtlTecDocReplacement1)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(1179, 448)
        '
        'CtlTecDocReplacement1
        '
        Me.CtlTecDocReplacement1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlTecDocReplacement1.IDPArtner = -1
        Me.CtlTecDocReplacement1.Location = New System.Drawing.Point(0, 0)
        Me.CtlTecDocReplacement1.Name = "CtlTecDocReplacement1"
        Me.CtlTecDocReplacement1.Size = New System.Drawing.Size(1179, 448)
        Me.CtlTecDocReplacement1.TabIndex = 0
        Me.CtlTecDocReplacement1.ViewPrices = True
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.CtlCrossSearchInterfaceParts1)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(1179, 448)
        '
        'CtlCrossSearchInterfaceParts1
        '
        Me.CtlCrossSearchInterfaceParts1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlCrossSearchInterfaceParts1.IDCelek = -1
        Me.CtlCrossSearchInterfaceParts1.IDTypCelku = IxleZa.Cross.ctlCrossSearchInterfaceParts.crs_TypKarty.Katalog
        Me.CtlCrossSearchInterfaceParts1.IsInitialized = False
        Me.CtlCrossSearchInterfaceParts1.Location = New System.Drawing.Point(0, 0)
        Me.CtlCrossSearchInterfaceParts1.Name = "CtlCrossSearchInterfaceParts1"
        Me.CtlCrossSearchInterfaceParts1.Size = New System.Drawing.Size(1179, 448)
        Me.CtlCrossSearchInterfaceParts1.TabIndex = 0
        Me.CtlCrossSearchInterfaceParts1.WievToBasketButtons = True
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.AX_Obrazky1)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(1179, 448)
        '
        'AX_Obrazky1
        '
        Me.AX_Obrazky1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.AX_Obrazky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Obrazky1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Obrazky1.Name = "AX_Obrazky1"
        Me.AX_Obrazky1.Size = New System.Drawing.Size(1179, 448)
        Me.AX_Obrazky1.TabIndex = 2
        Me.AX_Obrazky1.Tag = CType(0, Object)
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.CtlSupplierItems1)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(1179, 473)
        '
        'CtlSupplierItems1
        '
        Me.CtlSupplierItems1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlSupplierItems1.Location = New System.Drawing.Point(0, 0)
        Me.CtlSupplierItems1.Name = "CtlSupplierItems1"
        Me.CtlSupplierItems1.Size = New System.Drawing.Size(1179, 473)
        Me.CtlSupplierItems1.TabIndex = 0
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(988, 413)
        '
        'LblMax
        '
        Me.LblMax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance49.FontData.BoldAsString = "True"
        Appearance49.FontData.Name = "Tahoma"
        Appearance49.TextHAlignAsString = "Right"
        Me.LblMax.Appearance = Appearance49
        Me.LblMax.AutoTranslate = False
        Me.LblMax.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMax.ForeColor = System.Drawing.Color.Black
        Me.LblMax.Location = New System.Drawing.Point(1083, 23)
        Me.LblMax.Name = "LblMax"
        Me.LblMax.Size = New System.Drawing.Size(46, 14)
        Me.LblMax.TabIndex = 269
        Me.LblMax.Text = "0"
        '
        'LblMin
        '
        Me.LblMin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance50.FontData.BoldAsString = "True"
        Appearance50.FontData.Name = "Tahoma"
        Appearance50.TextHAlignAsString = "Right"
        Me.LblMin.Appearance = Appearance50
        Me.LblMin.AutoTranslate = False
        Me.LblMin.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMin.ForeColor = System.Drawing.Color.Black
        Me.LblMin.Location = New System.Drawing.Point(1083, 9)
        Me.LblMin.Name = "LblMin"
        Me.LblMin.Size = New System.Drawing.Size(46, 14)
        Me.LblMin.TabIndex = 268
        Me.LblMin.Text = "0"
        '
        'Label299
        '
        Me.Label299.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance51.FontData.Name = "Tahoma"
        Appearance51.TextHAlignAsString = "Right"
        Me.Label299.Appearance = Appearance51
        Me.Label299.AutoTranslate = True
        Me.Label299.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label299.ForeColor = System.Drawing.Color.Black
        Me.Label299.Location = New System.Drawing.Point(952, 23)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(124, 14)
        Me.Label299.TabIndex = 267
        Me.Label299.Tag = ""
        Me.Label299.Text = "Maximum:"
        '
        'Label199
        '
        Me.Label199.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance52.FontData.Name = "Tahoma"
        Appearance52.TextHAlignAsString = "Right"
        Me.Label199.Appearance = Appearance52
        Me.Label199.AutoTranslate = True
        Me.Label199.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label199.ForeColor = System.Drawing.Color.Black
        Me.Label199.Location = New System.Drawing.Point(965, 9)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(111, 14)
        Me.Label199.TabIndex = 266
        Me.Label199.Tag = ""
        Me.Label199.Text = "Minimum :"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraLabel5)
        Me.Panel1.Controls.Add(Me.UltraDropDownButton1)
        Me.Panel1.Controls.Add(Me.BtnCancel)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 580)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1193, 40)
        Me.Panel1.TabIndex = 261
        '
        'UltraLabel5
        '
        Appearance53.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance53.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance53.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel5.Appearance = Appearance53
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BorderStyleOuter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel5.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(1193, 1)
        Me.UltraLabel5.TabIndex = 275
        Me.UltraLabel5.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraDropDownButton1
        '
        Me.UltraDropDownButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance54.Image = Global.IxleZa.Manager.My.Resources.Resources.Zastupce
        Appearance54.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.UltraDropDownButton1.Appearance = Appearance54
        Me.UltraDropDownButton1.AutoTranslate = True
        Me.UltraDropDownButton1.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.UltraDropDownButton1.Location = New System.Drawing.Point(918, 8)
        Me.UltraDropDownButton1.Name = "UltraDropDownButton1"
        Me.UltraDropDownButton1.PopupItemKey = "mnOtevrit"
        Me.UltraDropDownButton1.PopupItemProvider = Me.UltraToolbarsManager1
        Me.UltraDropDownButton1.Size = New System.Drawing.Size(112, 25)
        Me.UltraDropDownButton1.Style = CType(1, Infragistics.Win.Misc.SplitButtonDisplayStyle)
        Me.UltraDropDownButton1.TabIndex = 274
        Me.UltraDropDownButton1.Tag = "<LS:40#>"
        Me.UltraDropDownButton1.Text = "Vazby "
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.PanelGrid
        Me.UltraToolbarsManager1.FormDisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = CType(3, Infragistics.Win.UltraWinToolbars.ToolbarStyle)
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2})
        UltraToolbar1.Text = "Tools"
        UltraToolbar1.Visible = False
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = CType(1, Infragistics.Win.UltraWinToolbars.GrabHandleStyle)
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        Appearance66.Image = Global.IxleZa.Manager.My.Resources.Resources.Zastupce
        PopupMenuTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance66
        PopupMenuTool3.SharedPropsInternal.Caption = "Vazby"
        PopupMenuTool3.SharedPropsInternal.Tag = "<LS:43#>"
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4})
        Appearance67.Image = Global.IxleZa.Manager.My.Resources.Resources.Zastupce
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance67
        ButtonTool5.SharedPropsInternal.Caption = "Skladová karta (skupina)"
        ButtonTool5.SharedPropsInternal.Tag = "<LS:44#>"
        Appearance68.Image = Global.IxleZa.Manager.My.Resources.Resources.Zastupce
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance68
        ButtonTool6.SharedPropsInternal.Caption = "Skladová karta"
        ButtonTool6.SharedPropsInternal.Tag = "<LS:45#>"
        Appearance2.Image = Global.IxleZa.Manager.My.Resources.Resources.Zastupce
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool7.SharedPropsInternal.Caption = "Produktová karta (skupina)"
        ButtonTool7.SharedPropsInternal.Tag = "<LS:46#>"
        Appearance3.Image = Global.IxleZa.Manager.My.Resources.Resources.Zastupce
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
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
        ButtonTool18.InstanceProps.IsFirstInGroup = True
        ButtonTool19.InstanceProps.IsFirstInGroup = True
        ButtonTool21.InstanceProps.IsFirstInGroup = True
        ButtonTool23.InstanceProps.IsFirstInGroup = True
        PopupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {LabelTool1, ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18, ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22, ButtonTool23})
        Appearance4.Image = Global.IxleZa.Manager.My.Resources.Resources.Refresh_16
        ButtonTool24.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool24.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool24.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftR
        ButtonTool24.SharedPropsInternal.Tag = "<LS:48#>"
        PopupControlContainerTool1.AllowTearaway = True
        PopupControlContainerTool1.DropDownArrowStyle = CType(2, Infragistics.Win.UltraWinToolbars.DropDownArrowStyle)
        PopupControlContainerTool1.SharedPropsInternal.Caption = "Detail výpočtu ceny"
        PopupControlContainerTool1.SharedPropsInternal.Tag = "<LS:49#>"
        LabelTool2.SharedPropsInternal.Caption = "Možnosti"
        LabelTool2.SharedPropsInternal.DisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        LabelTool2.SharedPropsInternal.Tag = "<LS:50#>"
        Appearance5.Image = Global.IxleZa.Manager.My.Resources.Resources.Wizard
        ButtonTool25.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool25.SharedPropsInternal.Caption = "Zadat pultovou cenu a přepočítat ceny"
        ButtonTool25.SharedPropsInternal.Tag = "<LS:51#>"
        Appearance6.Image = Global.IxleZa.Manager.My.Resources.Resources.Wizard
        ButtonTool26.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        ButtonTool26.SharedPropsInternal.Caption = "Zadat nákupní cenu a přepočítat ceny"
        ButtonTool26.SharedPropsInternal.Tag = "<LS:52#>"
        Appearance7.Image = Global.IxleZa.Manager.My.Resources.Resources._New
        ButtonTool27.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ButtonTool27.SharedPropsInternal.Caption = "Nová karta produktu (nový dodavatel)"
        ButtonTool27.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.Ins
        ButtonTool27.SharedPropsInternal.Tag = "<LS:53#>"
        Appearance8.Image = Global.IxleZa.Manager.My.Resources.Resources.Calendar_1_Day
        ButtonTool28.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        ButtonTool28.SharedPropsInternal.Caption = "Detail výpočtu ceny"
        ButtonTool28.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlD
        ButtonTool29.SharedPropsInternal.Caption = "Rychlé naskladnění (inventární příjem)"
        ButtonTool29.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftA
        ButtonTool30.SharedPropsInternal.Caption = "Rychlé vyskladnění (inventární výdej)"
        ButtonTool30.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.None
        Appearance9.Image = Global.IxleZa.Manager.My.Resources.Resources.printer_16
        ButtonTool31.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        ButtonTool31.SharedPropsInternal.Caption = "Tisk štítku na zboží"
        Appearance10.Image = Global.IxleZa.Manager.My.Resources.Resources.Pen_16
        ButtonTool32.SharedPropsInternal.AppearancesSmall.Appearance = Appearance10
        ButtonTool32.SharedPropsInternal.Caption = "Změnit název"
        Appearance11.Image = Global.IxleZa.Manager.My.Resources.Resources.Plus_16
        ButtonTool33.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        ButtonTool33.SharedPropsInternal.Caption = "Objednat na sklad"
        ButtonTool33.SharedPropsInternal.DescriptionOnMenu = "Vytvoří objednávku k dodavateli na označenou položku"
        Appearance13.Image = Global.IxleZa.Manager.My.Resources.Resources._1_023
        ButtonTool34.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13
        ButtonTool34.SharedPropsInternal.Caption = "Zadat objednací číslo"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool3, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, PopupMenuTool4, ButtonTool24, PopupControlContainerTool1, LabelTool2, ButtonTool25, ButtonTool26, ButtonTool27, ButtonTool28, ButtonTool29, ButtonTool30, ButtonTool31, ButtonTool32, ButtonTool33, ButtonTool34})
        '
        'PanelGrid
        '
        Me.PanelGrid.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelGrid.Controls.Add(Me.chkNakupniCeny)
        Me.PanelGrid.Controls.Add(Me.tbMain)
        Me.PanelGrid.Controls.Add(Me._PanelGrid_Toolbars_Dock_Area_Left)
        Me.PanelGrid.Controls.Add(Me._PanelGrid_Toolbars_Dock_Area_Right)
        Me.PanelGrid.Controls.Add(Me._PanelGrid_Toolbars_Dock_Area_Bottom)
        Me.PanelGrid.Controls.Add(Me._PanelGrid_Toolbars_Dock_Area_Top)
        Me.PanelGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelGrid.Location = New System.Drawing.Point(0, 71)
        Me.PanelGrid.Name = "PanelGrid"
        Me.PanelGrid.Padding = New System.Windows.Forms.Padding(5)
        Me.PanelGrid.Size = New System.Drawing.Size(1193, 509)
        Me.PanelGrid.TabIndex = 276
        '
        'chkNakupniCeny
        '
        Me.chkNakupniCeny.Location = New System.Drawing.Point(991, 3)
        Me.chkNakupniCeny.Name = "chkNakupniCeny"
        Me.chkNakupniCeny.Size = New System.Drawing.Size(193, 22)
        Me.chkNakupniCeny.TabIndex = 357
        Me.chkNakupniCeny.Tag = "<LS:20#>"
        Me.chkNakupniCeny.Text = "Zobrazit nákupní ceny a marže"
        Me.chkNakupniCeny.UseVisualStyleBackColor = True
        '
        'tbMain
        '
        Appearance12.FontData.BoldAsString = "True"
        Me.tbMain.ActiveTabAppearance = Appearance12
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Appearance23.FontData.Name = "Tahoma"
        Me.tbMain.Appearance = Appearance23
        Me.tbMain.AutoTranslate = True
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Me.tbMain.ClientAreaAppearance = Appearance34
        Me.tbMain.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl1)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl2)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl4)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl5)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl6)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl7)
        Me.tbMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbMain.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.tbMain.Location = New System.Drawing.Point(5, 5)
        Me.tbMain.Name = "tbMain"
        Me.tbMain.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tbMain.Size = New System.Drawing.Size(1183, 499)
        Me.tbMain.TabIndex = 352
        UltraTab1.Key = "Karty"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Tag = "<LS:349#>"
        UltraTab1.Text = "Výběr karty produktu"
        Appearance45.Image = Global.IxleZa.Manager.My.Resources.Resources.Find_16
        UltraTab2.Appearance = Appearance45
        UltraTab2.Key = "Nahrady"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Tag = "<LS:350#>"
        UltraTab2.Text = "Náhrady v systému"
        Appearance56.Image = Global.IxleZa.Manager.My.Resources.Resources.Find_16
        UltraTab3.Appearance = Appearance56
        UltraTab3.Key = "Nahrady_TecDoc"
        UltraTab3.TabPage = Me.UltraTabPageControl4
        UltraTab3.Tag = "<LS:351#>"
        UltraTab3.Text = "Náhrady - TecDoc®"
        UltraTab4.Key = "Rozklady"
        UltraTab4.TabPage = Me.UltraTabPageControl5
        UltraTab4.Text = "Díly celku (rozklady)"
        UltraTab5.Key = "Obrazek"
        UltraTab5.TabPage = Me.UltraTabPageControl6
        UltraTab5.Text = "Obrázek"
        UltraTab6.Key = "dodcen"
        UltraTab6.TabPage = Me.UltraTabPageControl7
        UltraTab6.Text = "Dodavatelské ceníky/objednací čísla"
        Me.tbMain.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6})
        Me.tbMain.UseAppStyling = False
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(1179, 473)
        '
        '_PanelGrid_Toolbars_Dock_Area_Left
        '
        Me._PanelGrid_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelGrid_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._PanelGrid_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._PanelGrid_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelGrid_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(5, 5)
        Me._PanelGrid_Toolbars_Dock_Area_Left.Name = "_PanelGrid_Toolbars_Dock_Area_Left"
        Me._PanelGrid_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 499)
        Me._PanelGrid_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_PanelGrid_Toolbars_Dock_Area_Right
        '
        Me._PanelGrid_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelGrid_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._PanelGrid_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._PanelGrid_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelGrid_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1188, 5)
        Me._PanelGrid_Toolbars_Dock_Area_Right.Name = "_PanelGrid_Toolbars_Dock_Area_Right"
        Me._PanelGrid_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 499)
        Me._PanelGrid_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_PanelGrid_Toolbars_Dock_Area_Bottom
        '
        Me._PanelGrid_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelGrid_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._PanelGrid_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._PanelGrid_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelGrid_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(5, 504)
        Me._PanelGrid_Toolbars_Dock_Area_Bottom.Name = "_PanelGrid_Toolbars_Dock_Area_Bottom"
        Me._PanelGrid_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1183, 0)
        Me._PanelGrid_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_PanelGrid_Toolbars_Dock_Area_Top
        '
        Me._PanelGrid_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelGrid_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._PanelGrid_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._PanelGrid_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelGrid_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(5, 5)
        Me._PanelGrid_Toolbars_Dock_Area_Top.Name = "_PanelGrid_Toolbars_Dock_Area_Top"
        Me._PanelGrid_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1183, 0)
        Me._PanelGrid_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoTranslate = True
        Me.BtnCancel.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(1112, 7)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.ShowOutline = False
        Me.BtnCancel.Size = New System.Drawing.Size(72, 25)
        Me.BtnCancel.TabIndex = 5
        Me.BtnCancel.Tag = "<LS:42#>"
        Me.BtnCancel.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance55.FontData.BoldAsString = "True"
        Me.BtnOK.Appearance = Appearance55
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(1036, 7)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 4
        Me.BtnOK.Tag = "<LS:41#>"
        Me.BtnOK.Text = "OK"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.Panel7)
        Me.Panel3.Controls.Add(Me.LblMinProdukt)
        Me.Panel3.Controls.Add(Me.LblMaxProdukty)
        Me.Panel3.Controls.Add(Me.MenuSplitterV2)
        Me.Panel3.Controls.Add(Me.lblMena)
        Me.Panel3.Controls.Add(Me.UltraLabel3)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Controls.Add(Me.Label199)
        Me.Panel3.Controls.Add(Me.Label299)
        Me.Panel3.Controls.Add(Me.LblMin)
        Me.Panel3.Controls.Add(Me.LblMax)
        Me.Panel3.Controls.Add(Me.MenuSplitterV3)
        Me.Panel3.Controls.Add(Me.PictureBox1)
        Me.Panel3.Controls.Add(Me.UltraLabel6)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1193, 71)
        Me.Panel3.TabIndex = 347
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Silver
        Me.Panel7.Location = New System.Drawing.Point(1136, 11)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1, 25)
        Me.Panel7.TabIndex = 360
        '
        'LblMinProdukt
        '
        Me.LblMinProdukt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance57.FontData.BoldAsString = "True"
        Appearance57.FontData.Name = "Tahoma"
        Appearance57.ForeColor = System.Drawing.Color.Gray
        Appearance57.TextHAlignAsString = "Right"
        Me.LblMinProdukt.Appearance = Appearance57
        Me.LblMinProdukt.AutoTranslate = False
        Me.LblMinProdukt.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMinProdukt.ForeColor = System.Drawing.Color.Black
        Me.LblMinProdukt.Location = New System.Drawing.Point(1139, 9)
        Me.LblMinProdukt.Name = "LblMinProdukt"
        Me.LblMinProdukt.Size = New System.Drawing.Size(46, 14)
        Me.LblMinProdukt.TabIndex = 358
        Me.LblMinProdukt.Text = "0"
        '
        'LblMaxProdukty
        '
        Me.LblMaxProdukty.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance58.FontData.BoldAsString = "True"
        Appearance58.FontData.Name = "Tahoma"
        Appearance58.ForeColor = System.Drawing.Color.Gray
        Appearance58.TextHAlignAsString = "Right"
        Me.LblMaxProdukty.Appearance = Appearance58
        Me.LblMaxProdukty.AutoTranslate = False
        Me.LblMaxProdukty.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMaxProdukty.ForeColor = System.Drawing.Color.Black
        Me.LblMaxProdukty.Location = New System.Drawing.Point(1139, 23)
        Me.LblMaxProdukty.Name = "LblMaxProdukty"
        Me.LblMaxProdukty.Size = New System.Drawing.Size(46, 14)
        Me.LblMaxProdukty.TabIndex = 359
        Me.LblMaxProdukty.Text = "0"
        '
        'MenuSplitterV2
        '
        Me.MenuSplitterV2.BackColor = System.Drawing.Color.Transparent
        Me.MenuSplitterV2.Dock = System.Windows.Forms.DockStyle.Left
        Me.MenuSplitterV2.Location = New System.Drawing.Point(955, 0)
        Me.MenuSplitterV2.Name = "MenuSplitterV2"
        Me.MenuSplitterV2.Padding = New System.Windows.Forms.Padding(0, 10, 0, 10)
        Me.MenuSplitterV2.PaddingBottom = 10
        Me.MenuSplitterV2.PaddingTop = 10
        Me.MenuSplitterV2.PanelColor1 = System.Drawing.Color.Silver
        Me.MenuSplitterV2.PanelColor2 = System.Drawing.Color.WhiteSmoke
        Me.MenuSplitterV2.Size = New System.Drawing.Size(2, 70)
        Me.MenuSplitterV2.TabIndex = 356
        '
        'lblMena
        '
        Me.lblMena.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance59.FontData.SizeInPoints = 14.0!
        Appearance59.TextHAlignAsString = "Center"
        Appearance59.TextVAlignAsString = "Middle"
        Me.lblMena.Appearance = Appearance59
        Me.lblMena.AutoTranslate = False
        Me.lblMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblMena.ForeColor = System.Drawing.Color.Black
        Me.lblMena.Location = New System.Drawing.Point(1127, 43)
        Me.lblMena.Name = "lblMena"
        Me.lblMena.Size = New System.Drawing.Size(61, 25)
        Me.lblMena.TabIndex = 353
        Me.lblMena.Text = "ZZZ"
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance60.FontData.ItalicAsString = "False"
        Appearance60.FontData.Name = "Tahoma"
        Appearance60.TextHAlignAsString = "Right"
        Appearance60.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance60
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel3.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel3.Location = New System.Drawing.Point(964, 43)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(157, 25)
        Me.UltraLabel3.TabIndex = 352
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Ceny zobrazeny v měně:"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.lblZnacka)
        Me.Panel4.Controls.Add(Me.MenuSplitterV1)
        Me.Panel4.Controls.Add(Me.LblKodZbozi)
        Me.Panel4.Controls.Add(Me.Panel6)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(72, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel4.Size = New System.Drawing.Size(883, 70)
        Me.Panel4.TabIndex = 349
        '
        'lblZnacka
        '
        Appearance61.FontData.BoldAsString = "True"
        Appearance61.FontData.SizeInPoints = 20.0!
        Appearance61.ForeColor = System.Drawing.Color.Gray
        Appearance61.TextHAlignAsString = "Left"
        Appearance61.TextVAlignAsString = "Middle"
        Me.lblZnacka.Appearance = Appearance61
        Me.lblZnacka.AutoTranslate = False
        Me.lblZnacka.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblZnacka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblZnacka.ForeColor = System.Drawing.Color.Black
        Me.lblZnacka.Location = New System.Drawing.Point(329, 4)
        Me.lblZnacka.Name = "lblZnacka"
        Me.lblZnacka.Padding = New System.Drawing.Size(8, 0)
        Me.lblZnacka.Size = New System.Drawing.Size(550, 33)
        Me.lblZnacka.TabIndex = 346
        Me.lblZnacka.Text = "BOSCH"
        Me.lblZnacka.WrapText = False
        '
        'MenuSplitterV1
        '
        Me.MenuSplitterV1.BackColor = System.Drawing.Color.Transparent
        Me.MenuSplitterV1.Dock = System.Windows.Forms.DockStyle.Left
        Me.MenuSplitterV1.Location = New System.Drawing.Point(327, 4)
        Me.MenuSplitterV1.Name = "MenuSplitterV1"
        Me.MenuSplitterV1.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.MenuSplitterV1.PaddingBottom = 5
        Me.MenuSplitterV1.PaddingTop = 5
        Me.MenuSplitterV1.PanelColor1 = System.Drawing.Color.Silver
        Me.MenuSplitterV1.PanelColor2 = System.Drawing.Color.Gray
        Me.MenuSplitterV1.Size = New System.Drawing.Size(2, 33)
        Me.MenuSplitterV1.TabIndex = 355
        '
        'LblKodZbozi
        '
        Appearance62.FontData.BoldAsString = "True"
        Appearance62.FontData.SizeInPoints = 20.0!
        Appearance62.TextVAlignAsString = "Top"
        Me.LblKodZbozi.Appearance = Appearance62
        Me.LblKodZbozi.AutoSize = True
        Me.LblKodZbozi.AutoTranslate = False
        Me.LblKodZbozi.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblKodZbozi.ImageSize = New System.Drawing.Size(48, 48)
        Me.LblKodZbozi.Location = New System.Drawing.Point(4, 4)
        Me.LblKodZbozi.Name = "LblKodZbozi"
        Me.LblKodZbozi.Padding = New System.Drawing.Size(5, 0)
        Me.LblKodZbozi.Size = New System.Drawing.Size(323, 33)
        Me.LblKodZbozi.TabIndex = 271
        Me.LblKodZbozi.Text = "GDB 1331 REG 055566"
        Me.LblKodZbozi.WrapText = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.lblZrazeniSkupiny)
        Me.Panel6.Controls.Add(Me.lblNazev)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(4, 37)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(875, 29)
        Me.Panel6.TabIndex = 354
        '
        'lblZrazeniSkupiny
        '
        Appearance63.FontData.BoldAsString = "False"
        Appearance63.FontData.SizeInPoints = 10.0!
        Appearance63.ForeColor = System.Drawing.Color.Orange
        Appearance63.TextHAlignAsString = "Left"
        Appearance63.TextVAlignAsString = "Middle"
        Me.lblZrazeniSkupiny.Appearance = Appearance63
        Me.lblZrazeniSkupiny.AutoTranslate = False
        Me.lblZrazeniSkupiny.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblZrazeniSkupiny.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblZrazeniSkupiny.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblZrazeniSkupiny.ForeColor = System.Drawing.Color.Black
        Me.lblZrazeniSkupiny.Location = New System.Drawing.Point(171, 0)
        Me.lblZrazeniSkupiny.Name = "lblZrazeniSkupiny"
        Me.lblZrazeniSkupiny.Size = New System.Drawing.Size(704, 29)
        Me.lblZrazeniSkupiny.TabIndex = 348
        Me.lblZrazeniSkupiny.Text = "BOSCH"
        Me.lblZrazeniSkupiny.WrapText = False
        '
        'lblNazev
        '
        Appearance64.FontData.BoldAsString = "False"
        Appearance64.FontData.SizeInPoints = 12.0!
        Appearance64.ForeColor = System.Drawing.Color.Gray
        Appearance64.TextHAlignAsString = "Left"
        Appearance64.TextVAlignAsString = "Middle"
        Me.lblNazev.Appearance = Appearance64
        Me.lblNazev.AutoSize = True
        Me.lblNazev.AutoTranslate = False
        Me.lblNazev.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblNazev.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblNazev.ImageSize = New System.Drawing.Size(48, 48)
        Me.lblNazev.Location = New System.Drawing.Point(0, 0)
        Me.lblNazev.Name = "lblNazev"
        Me.lblNazev.Padding = New System.Drawing.Size(5, 0)
        Me.lblNazev.Size = New System.Drawing.Size(171, 29)
        Me.lblNazev.TabIndex = 272
        Me.lblNazev.Text = "Regulátor alternátoru"
        Me.lblNazev.WrapText = False
        '
        'MenuSplitterV3
        '
        Me.MenuSplitterV3.BackColor = System.Drawing.Color.Transparent
        Me.MenuSplitterV3.Dock = System.Windows.Forms.DockStyle.Left
        Me.MenuSplitterV3.Location = New System.Drawing.Point(70, 0)
        Me.MenuSplitterV3.Name = "MenuSplitterV3"
        Me.MenuSplitterV3.Padding = New System.Windows.Forms.Padding(0, 10, 0, 10)
        Me.MenuSplitterV3.PaddingBottom = 10
        Me.MenuSplitterV3.PaddingTop = 10
        Me.MenuSplitterV3.PanelColor1 = System.Drawing.Color.Silver
        Me.MenuSplitterV3.PanelColor2 = System.Drawing.Color.WhiteSmoke
        Me.MenuSplitterV3.Size = New System.Drawing.Size(2, 70)
        Me.MenuSplitterV3.TabIndex = 357
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = Global.IxleZa.Manager.My.Resources.Resources.stock_new_template1
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(70, 70)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 272
        Me.PictureBox1.TabStop = False
        '
        'UltraLabel6
        '
        Appearance65.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance65.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance65.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel6.Appearance = Appearance65
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BorderStyleOuter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel6.Location = New System.Drawing.Point(0, 70)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(1193, 1)
        Me.UltraLabel6.TabIndex = 351
        Me.UltraLabel6.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.ToolTipTextStyle = CType(2, Infragistics.Win.ToolTipTextStyle)
        '
        'GetPodProdukt
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(1193, 620)
        Me.Controls.Add(Me.PanelGrid)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(850, 625)
        Me.Name = "GetPodProdukt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Výběr karty produktu"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnInformation.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox6.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelGrid.ResumeLayout(False)
        CType(Me.tbMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbMain.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
