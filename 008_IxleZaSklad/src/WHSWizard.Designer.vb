Partial Class WHSWizard
    Inherits Ixleza.Controls.IForm

    'The Windows Form Designer requires the following procedure
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WHSWizard))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim UltraListViewSubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Pocet")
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
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PagingInfo2 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Design")
        Dim StateButtonTool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("GroupRow", "")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Restrictions")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open_AK")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Výdejka")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vydaný doklad")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Karta produktu")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Karta podproduktu")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skladová karta")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skladová podkarta")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Restrictions")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Design")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetMin")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetMax")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetMin")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetMax")
        Dim StateButtonTool4 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("GroupRow", "")
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("a7f954f5-83da-4e11-89ea-5886ff23c235"))
        Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("8ed1f9b5-1fd4-4f7d-a7be-0b4789224936"), New System.Guid("c16a98b5-7b8b-4221-8e09-601d5e10da7d"), -1, New System.Guid("a7f954f5-83da-4e11-89ea-5886ff23c235"), 0)
        Dim DockableControlPane3 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("bc655e92-e5ee-465a-9a09-9b3681623a92"), New System.Guid("ffd29c3a-17f5-426a-ad9a-d6d45b985a51"), -1, New System.Guid("a7f954f5-83da-4e11-89ea-5886ff23c235"), 0)
        Dim DockAreaPane2 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.Floating, New System.Guid("c16a98b5-7b8b-4221-8e09-601d5e10da7d"))
        Dim DockAreaPane3 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.Floating, New System.Guid("84c035ec-2e52-4e5a-bee1-22753bff7fac"))
        Dim DockAreaPane4 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedRight, New System.Guid("c1309c1f-a16b-4f98-8a32-f27671e91e1c"))
        Dim DockableGroupPane1 As Infragistics.Win.UltraWinDock.DockableGroupPane = New Infragistics.Win.UltraWinDock.DockableGroupPane(New System.Guid("09fe4dfb-922b-45d6-9493-796917093a5f"), New System.Guid("5b488a33-dfb4-4dc4-b955-2f7a486cbc52"), -1, New System.Guid("c1309c1f-a16b-4f98-8a32-f27671e91e1c"), -1)
        Dim DockableControlPane4 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("187e6331-1ca8-4c08-b276-ef58c15716d7"), New System.Guid("84c035ec-2e52-4e5a-bee1-22753bff7fac"), 0, New System.Guid("09fe4dfb-922b-45d6-9493-796917093a5f"), 0)
        Dim DockableControlPane5 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("a3f143a4-8ba6-4c04-9736-7f40d44aa280"), New System.Guid("5b488a33-dfb4-4dc4-b955-2f7a486cbc52"), -1, New System.Guid("09fe4dfb-922b-45d6-9493-796917093a5f"), 0)
        Dim DockableControlPane6 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("1ee1635f-5053-4e54-b6ba-f27fe4657a5f"), New System.Guid("5cf7eb81-ef79-4337-94cb-4f89a7b01426"), 0, New System.Guid("c1309c1f-a16b-4f98-8a32-f27671e91e1c"), 1)
        Dim DockableControlPane7 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("c3c0d219-ecf5-4819-b2de-161a8a667307"), New System.Guid("16dc7a1c-d047-451b-8b89-cfb62ee23a19"), 0, New System.Guid("c1309c1f-a16b-4f98-8a32-f27671e91e1c"), 1)
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DockAreaPane5 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.Floating, New System.Guid("5b488a33-dfb4-4dc4-b955-2f7a486cbc52"))
        Dim DockAreaPane6 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.Floating, New System.Guid("5cf7eb81-ef79-4337-94cb-4f89a7b01426"))
        Dim DockAreaPane7 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.Floating, New System.Guid("16dc7a1c-d047-451b-8b89-cfb62ee23a19"))
        Dim DockAreaPane8 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.Floating, New System.Guid("ffd29c3a-17f5-426a-ad9a-d6d45b985a51"))
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlStockItemMovementsHistory1 = New IxleZa.Statistiky.ctlStockItemMovementsHistory()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlTecDocDetail1 = New Ixleza.Tecdoc.ctlTecDocDetail()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.grdNahrady = New Core.IxleZaGrid()
        Me.pnGeneratorOptions = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lstBrands = New Infragistics.Win.UltraWinListView.UltraListView()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.chkHideSelectedBrands = New Ixleza.Controls.IStandardCheckBox()
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH()
        Me.btnNacist = New Ixleza.Controls.NButton(Me.components)
        Me.tbProcessCore = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.ILabel5788 = New Ixleza.Controls.ILabel()
        Me.lstWarehousSelection = New Infragistics.Win.UltraWinListView.UltraListView()
        Me.pnViewOptions = New System.Windows.Forms.Panel()
        Me.lstGroups = New Infragistics.Win.UltraWinListView.UltraListView()
        Me.tbPriority = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.ILabel2555 = New Ixleza.Controls.ILabel()
        Me.pnSyncMin = New System.Windows.Forms.Panel()
        Me.lstSyncGroups = New Infragistics.Win.UltraWinListView.UltraListView()
        Me.pnSaveOptions = New System.Windows.Forms.Panel()
        Me.btnSave = New Ixleza.Controls.NButton(Me.components)
        Me.pg1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.pnDraftInfo = New System.Windows.Forms.Panel()
        Me.lblValueDifference = New Ixleza.Controls.ILabel()
        Me.ILabel377 = New Ixleza.Controls.ILabel()
        Me.MenuSplitterH3 = New Ixleza.Controls.MenuSplitterH()
        Me.lblValueNew = New Ixleza.Controls.ILabel()
        Me.ILabel277 = New Ixleza.Controls.ILabel()
        Me.MenuSplitterH2 = New Ixleza.Controls.MenuSplitterH()
        Me.lblValueBase = New Ixleza.Controls.ILabel()
        Me.ILabel177 = New Ixleza.Controls.ILabel()
        Me.UltraNumericEditor1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel1_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.GrdData = New Core.IxleZaGrid()
        Me.UltraSplitter1 = New Infragistics.Win.Misc.UltraSplitter()
        Me.pnDetails = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.tbDetail = New Ixleza.Controls.ITabControlItems()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.lblDetailItem = New Ixleza.Controls.ILabel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.btnHide = New Ixleza.Controls.IStandardButton()
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._WHSWizardUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._WHSWizardUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._WHSWizardUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._WHSWizardUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._WHSWizardAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow6 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow4 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow8 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow7 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.WindowDockingArea3 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.WindowDockingArea8 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.WindowDockingArea9 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.WindowDockingArea5 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.WindowDockingArea4 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.WindowDockingArea6 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.grdNahrady, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnGeneratorOptions.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.lstBrands, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHideSelectedBrands, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbProcessCore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstWarehousSelection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnViewOptions.SuspendLayout()
        CType(Me.lstGroups, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPriority, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnSyncMin.SuspendLayout()
        CType(Me.lstSyncGroups, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnSaveOptions.SuspendLayout()
        Me.pnDraftInfo.SuspendLayout()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel1_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel1_Fill_Panel.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.GrdData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnDetails.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.tbDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDetail.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockableWindow1.SuspendLayout()
        Me.DockableWindow6.SuspendLayout()
        Me.DockableWindow4.SuspendLayout()
        Me.DockableWindow8.SuspendLayout()
        Me.DockableWindow7.SuspendLayout()
        Me.WindowDockingArea3.SuspendLayout()
        Me.DockableWindow2.SuspendLayout()
        Me.WindowDockingArea2.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.CtlStockItemMovementsHistory1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(0, 29)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(661, 272)
        '
        'CtlStockItemMovementsHistory1
        '
        Me.CtlStockItemMovementsHistory1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlStockItemMovementsHistory1.Location = New System.Drawing.Point(0, 0)
        Me.CtlStockItemMovementsHistory1.Name = "CtlStockItemMovementsHistory1"
        Me.CtlStockItemMovementsHistory1.Size = New System.Drawing.Size(661, 272)
        Me.CtlStockItemMovementsHistory1.TabIndex = 0
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.CtlTecDocDetail1)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(661, 272)
        '
        'CtlTecDocDetail1
        '
        Me.CtlTecDocDetail1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CtlTecDocDetail1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlTecDocDetail1.iItem = Nothing
        Me.CtlTecDocDetail1.Location = New System.Drawing.Point(0, 0)
        Me.CtlTecDocDetail1.Name = "CtlTecDocDetail1"
        Me.CtlTecDocDetail1.Size = New System.Drawing.Size(661, 272)
        Me.CtlTecDocDetail1.TabIndex = 309
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.grdNahrady)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(661, 272)
        '
        'grdNahrady
        '
        Me.grdNahrady.AddButtonText = "Nová položka"
        Me.grdNahrady.ApprovingAutoCheck = False
        Me.grdNahrady.ApprovingFieldDocument = ""
        Me.grdNahrady.ApprovingFieldIndicator = ""
        Me.grdNahrady.ApprovingVisibleFields = CType(resources.GetObject("grdNahrady.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.grdNahrady.AutoClipboard = True
        Me.grdNahrady.AutoTranslate = True
        Me.grdNahrady.CommandTimeout = 600000
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.grdNahrady, "Open")
        Me.grdNahrady.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdNahrady.DefaultClipboardColumn = ""
        Me.grdNahrady.DefaultPageSize = 10000
        Me.grdNahrady.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdNahrady.HoldSelection = True
        Me.grdNahrady.iAdapter1 = Nothing
        Me.grdNahrady.iAdapter2 = Nothing
        Me.grdNahrady.iChildColumn = ""
        Me.grdNahrady.iDataSet = Nothing
        Me.grdNahrady.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.grdNahrady.InfoPanelForeColor = System.Drawing.Color.DimGray
        Me.grdNahrady.iParentColumn = ""
        Me.grdNahrady.iQryFind = ""
        Me.grdNahrady.iQryLevel1 = ""
        Me.grdNahrady.iQryLevel2 = ""
        Me.grdNahrady.IsSuspended = False
        Me.grdNahrady.Location = New System.Drawing.Point(0, 0)
        Me.grdNahrady.Name = "grdNahrady"
        Me.grdNahrady.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.grdNahrady.Pager = PagingInfo1
        Me.grdNahrady.PagerEnabled = False
        Me.grdNahrady.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.MouseImage
        Me.grdNahrady.RowIndicatorCondition_Black = -1
        Me.grdNahrady.RowIndicatorCondition_Blue = -1
        Me.grdNahrady.RowIndicatorCondition_BlueDark = -1
        Me.grdNahrady.RowIndicatorCondition_BlueLight = -1
        Me.grdNahrady.RowIndicatorCondition_Gray = -1
        Me.grdNahrady.RowIndicatorCondition_GrayDark = -1
        Me.grdNahrady.RowIndicatorCondition_GrayLight = -1
        Me.grdNahrady.RowIndicatorCondition_Green = -1
        Me.grdNahrady.RowIndicatorCondition_GreenLight = -1
        Me.grdNahrady.RowIndicatorCondition_Red = -1
        Me.grdNahrady.RowIndicatorCondition_RedCrimson = -1
        Me.grdNahrady.RowIndicatorCondition_RedDark = -1
        Me.grdNahrady.RowIndicatorCondition_RedLight = -1
        Me.grdNahrady.RowIndicatorCondition_White = -1
        Me.grdNahrady.RowIndicatorCondition_Yelow = -1
        Me.grdNahrady.RowIndicatorCondition_YelowDark = -1
        Me.grdNahrady.RowIndicatorCondition_YelowLight = -1
        Me.grdNahrady.RowIndicatorEnabled = False
        Me.grdNahrady.RowIndicatorFieldData = ""
        Me.grdNahrady.SetDataReadOnly = True
        Me.grdNahrady.Size = New System.Drawing.Size(661, 272)
        Me.grdNahrady.StyleSetName = "gridstyle1"
        Me.grdNahrady.TabIndex = 307
        Me.grdNahrady.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChange
        Me.grdNahrady.ViewAddButton = False
        '
        'pnGeneratorOptions
        '
        Me.pnGeneratorOptions.Controls.Add(Me.Panel4)
        Me.pnGeneratorOptions.Controls.Add(Me.tbProcessCore)
        Me.pnGeneratorOptions.Controls.Add(Me.ILabel5788)
        Me.pnGeneratorOptions.Location = New System.Drawing.Point(0, 19)
        Me.pnGeneratorOptions.Name = "pnGeneratorOptions"
        Me.pnGeneratorOptions.Size = New System.Drawing.Size(230, 634)
        Me.pnGeneratorOptions.TabIndex = 310
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.Controls.Add(Me.lstBrands)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.chkHideSelectedBrands)
        Me.Panel4.Controls.Add(Me.MenuSplitterH1)
        Me.Panel4.Controls.Add(Me.btnNacist)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 47)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel4.Size = New System.Drawing.Size(230, 587)
        Me.Panel4.TabIndex = 28
        '
        'lstBrands
        '
        Me.lstBrands.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstBrands.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstBrands.Location = New System.Drawing.Point(5, 27)
        Me.lstBrands.MainColumn.Text = "Sortiment/výrobce"
        Me.lstBrands.Name = "lstBrands"
        Me.lstBrands.Size = New System.Drawing.Size(220, 509)
        UltraListViewSubItemColumn2.Key = "Pocet"
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn2.SubItemAppearance = Appearance1
        UltraListViewSubItemColumn2.Text = "Počet"
        Me.lstBrands.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn2})
        Me.lstBrands.TabIndex = 30
        Me.lstBrands.Text = "UltraListView1"
        Me.lstBrands.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstBrands.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstBrands.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.BorderColor = System.Drawing.Color.Transparent
        Appearance2.BorderColor2 = System.Drawing.Color.Transparent
        Appearance2.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.lstBrands.ViewSettingsDetails.ColumnHeaderAppearance = Appearance2
        Me.lstBrands.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.Standard
        '
        'Panel5
        '
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(5, 536)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(220, 8)
        Me.Panel5.TabIndex = 29
        '
        'chkHideSelectedBrands
        '
        Me.chkHideSelectedBrands.AutoTranslate = True
        Me.chkHideSelectedBrands.Dock = System.Windows.Forms.DockStyle.Top
        Me.chkHideSelectedBrands.Location = New System.Drawing.Point(5, 7)
        Me.chkHideSelectedBrands.Name = "chkHideSelectedBrands"
        Me.chkHideSelectedBrands.Size = New System.Drawing.Size(220, 20)
        Me.chkHideSelectedBrands.TabIndex = 28
        Me.chkHideSelectedBrands.Text = "Nepočítat do náhrad vybrané výrobce"
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuSplitterH1.Location = New System.Drawing.Point(5, 5)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(220, 2)
        Me.MenuSplitterH1.TabIndex = 27
        '
        'btnNacist
        '
        Appearance3.BackColor = System.Drawing.Color.LightGray
        Appearance3.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance3.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassLeft50
        Appearance3.BorderColor = System.Drawing.Color.DarkGray
        Appearance3.FontData.BoldAsString = "False"
        Appearance3.Image = Global.IxleZa.Sklad.My.Resources.Resources.play_24
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        Me.btnNacist.Appearance = Appearance3
        Me.btnNacist.AutoTranslate = True
        Me.btnNacist.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnNacist.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnNacist.Checked = False
        Me.btnNacist.Dock = System.Windows.Forms.DockStyle.Bottom
        Appearance4.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance4.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance4.ForeColor = System.Drawing.Color.White
        Me.btnNacist.HotTrackAppearance = Appearance4
        Me.btnNacist.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnNacist.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnNacist.Location = New System.Drawing.Point(5, 544)
        Me.btnNacist.Name = "btnNacist"
        Me.btnNacist.Size = New System.Drawing.Size(220, 38)
        Me.btnNacist.TabIndex = 7
        Me.btnNacist.Text = "Načíst a zobrazit data"
        Me.btnNacist.UseAppStyling = False
        Me.btnNacist.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnNacist.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tbProcessCore
        '
        Appearance5.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance5.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.BorderColor = System.Drawing.Color.Gray
        Me.tbProcessCore.Appearance = Appearance5
        Me.tbProcessCore.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbProcessCore.BackColorInternal = System.Drawing.Color.WhiteSmoke
        Me.tbProcessCore.Dock = System.Windows.Forms.DockStyle.Top
        Me.tbProcessCore.Location = New System.Drawing.Point(0, 18)
        Me.tbProcessCore.MaxValue = 12
        Me.tbProcessCore.MinValue = 1
        Me.tbProcessCore.Name = "tbProcessCore"
        Me.tbProcessCore.Size = New System.Drawing.Size(230, 29)
        Me.tbProcessCore.TabIndex = 23
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.Image = Global.IxleZa.Sklad.My.Resources.Resources.tract_butto_blue_16
        Me.tbProcessCore.ThumbAppearance = Appearance6
        Appearance7.ForeColor = System.Drawing.Color.Gray
        Me.tbProcessCore.TickmarkSettingsMajor.Appearance = Appearance7
        Me.tbProcessCore.TickmarkSettingsMajor.Frequency = 10
        Me.tbProcessCore.TickmarkSettingsMajor.Thickness = 10
        Appearance8.BackColor = System.Drawing.Color.Gray
        Appearance8.ForeColor = System.Drawing.Color.Gray
        Me.tbProcessCore.TickmarkSettingsMinor.Appearance = Appearance8
        Me.tbProcessCore.TickmarkSettingsMinor.Frequency = 1
        Me.tbProcessCore.TickmarkSettingsMinor.Location = Infragistics.Win.UltraWinEditors.TickmarkLocation.BothSides
        Appearance9.BackColor = System.Drawing.Color.LightGray
        Appearance9.BackColor2 = System.Drawing.Color.Silver
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.tbProcessCore.TrackAppearance = Appearance9
        Me.tbProcessCore.TrackThickness = 7
        Me.tbProcessCore.UseAppStyling = False
        Me.tbProcessCore.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbProcessCore.Value = 4
        Me.tbProcessCore.ValueObject = 4
        '
        'ILabel5788
        '
        Appearance10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ILabel5788.Appearance = Appearance10
        Me.ILabel5788.AutoSize = True
        Me.ILabel5788.AutoTranslate = True
        Me.ILabel5788.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel5788.Location = New System.Drawing.Point(0, 0)
        Me.ILabel5788.Name = "ILabel5788"
        Me.ILabel5788.Padding = New System.Drawing.Size(5, 2)
        Me.ILabel5788.Size = New System.Drawing.Size(230, 18)
        Me.ILabel5788.TabIndex = 24
        Me.ILabel5788.Text = "Využití procesoru (jádra)"
        '
        'lstWarehousSelection
        '
        Me.lstWarehousSelection.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstWarehousSelection.Location = New System.Drawing.Point(0, 19)
        Me.lstWarehousSelection.MainColumn.Text = "Sklad"
        Me.lstWarehousSelection.Name = "lstWarehousSelection"
        Me.lstWarehousSelection.Size = New System.Drawing.Size(230, 634)
        Me.lstWarehousSelection.TabIndex = 461
        Me.lstWarehousSelection.Text = "lstSyncSklady"
        Me.lstWarehousSelection.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstWarehousSelection.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstWarehousSelection.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Appearance11.BorderColor = System.Drawing.Color.Transparent
        Appearance11.BorderColor2 = System.Drawing.Color.Transparent
        Appearance11.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.lstWarehousSelection.ViewSettingsDetails.ColumnHeaderAppearance = Appearance11
        Me.lstWarehousSelection.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.Standard
        '
        'pnViewOptions
        '
        Me.pnViewOptions.Controls.Add(Me.lstGroups)
        Me.pnViewOptions.Controls.Add(Me.tbPriority)
        Me.pnViewOptions.Controls.Add(Me.ILabel2555)
        Me.pnViewOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnViewOptions.Location = New System.Drawing.Point(0, 19)
        Me.pnViewOptions.Name = "pnViewOptions"
        Me.pnViewOptions.Size = New System.Drawing.Size(250, 292)
        Me.pnViewOptions.TabIndex = 309
        '
        'lstGroups
        '
        Me.lstGroups.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstGroups.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstGroups.Location = New System.Drawing.Point(0, 60)
        Me.lstGroups.MainColumn.Text = "Skupina (sklad)"
        Me.lstGroups.Name = "lstGroups"
        Me.lstGroups.Size = New System.Drawing.Size(250, 232)
        Me.lstGroups.TabIndex = 19
        Me.lstGroups.Text = "UltraListView1"
        Me.lstGroups.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstGroups.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstGroups.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Appearance12.BorderColor = System.Drawing.Color.Transparent
        Appearance12.BorderColor2 = System.Drawing.Color.Transparent
        Appearance12.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.lstGroups.ViewSettingsDetails.ColumnHeaderAppearance = Appearance12
        Me.lstGroups.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.Standard
        '
        'tbPriority
        '
        Appearance13.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance13.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.BorderColor = System.Drawing.Color.Gray
        Me.tbPriority.Appearance = Appearance13
        Me.tbPriority.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbPriority.BackColorInternal = System.Drawing.Color.WhiteSmoke
        Me.tbPriority.ButtonSettings.ButtonLocation = Infragistics.Win.UltraWinEditors.TrackBarButtonLocation.BothSides
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Me.tbPriority.ButtonSettings.DecrementButtonAppearance = Appearance14
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Me.tbPriority.ButtonSettings.IncrementButtonAppearance = Appearance15
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Me.tbPriority.ButtonSettings.MaxButtonAppearance = Appearance16
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Me.tbPriority.ButtonSettings.MaxButtonHotTrackAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Me.tbPriority.ButtonSettings.MinButtonAppearance = Appearance18
        Me.tbPriority.ButtonSettings.ShowIncrementButtons = Infragistics.Win.DefaultableBoolean.[True]
        Me.tbPriority.ButtonSettings.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[True]
        Me.tbPriority.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.tbPriority.Dock = System.Windows.Forms.DockStyle.Top
        Me.tbPriority.Location = New System.Drawing.Point(0, 25)
        Me.tbPriority.MaxValue = 5
        Appearance19.BackColor = System.Drawing.Color.Gray
        Me.tbPriority.MidpointSettings.Appearance = Appearance19
        Me.tbPriority.MidpointSettings.Visible = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPriority.MinValue = -1
        Me.tbPriority.Name = "tbPriority"
        Me.tbPriority.Size = New System.Drawing.Size(250, 35)
        Me.tbPriority.TabIndex = 17
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Appearance20.Image = Global.IxleZa.Sklad.My.Resources.Resources.tract_butto_blue_16
        Me.tbPriority.ThumbAppearance = Appearance20
        Appearance21.ForeColor = System.Drawing.Color.Gray
        Me.tbPriority.TickmarkSettingsMajor.Appearance = Appearance21
        Me.tbPriority.TickmarkSettingsMajor.Frequency = 1
        Me.tbPriority.TickmarkSettingsMajor.Thickness = 15
        Me.tbPriority.TickmarkSettingsMajor.TrackOffset = 5
        Appearance22.BackColor = System.Drawing.Color.Gray
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Me.tbPriority.TickmarkSettingsMinor.Appearance = Appearance22
        Me.tbPriority.TickmarkSettingsMinor.Frequency = 1
        Me.tbPriority.TickmarkSettingsMinor.Location = Infragistics.Win.UltraWinEditors.TickmarkLocation.BothSides
        Me.tbPriority.TickmarkSettingsMinor.TrackOffset = 15
        Appearance23.BackColor = System.Drawing.Color.LightGray
        Appearance23.BackColor2 = System.Drawing.Color.Silver
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.tbPriority.TrackAppearance = Appearance23
        Me.tbPriority.TrackThickness = 7
        Me.tbPriority.UseAppStyling = False
        Me.tbPriority.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel2555
        '
        Appearance24.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance24.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance24.TextVAlignAsString = "Middle"
        Me.ILabel2555.Appearance = Appearance24
        Me.ILabel2555.AutoTranslate = True
        Me.ILabel2555.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel2555.Location = New System.Drawing.Point(0, 0)
        Me.ILabel2555.Name = "ILabel2555"
        Me.ILabel2555.Padding = New System.Drawing.Size(0, 1)
        Me.ILabel2555.Size = New System.Drawing.Size(250, 25)
        Me.ILabel2555.TabIndex = 18
        Me.ILabel2555.Text = "Minimální preference (-1 > 5)"
        '
        'pnSyncMin
        '
        Me.pnSyncMin.Controls.Add(Me.lstSyncGroups)
        Me.pnSyncMin.Location = New System.Drawing.Point(0, 19)
        Me.pnSyncMin.Name = "pnSyncMin"
        Me.pnSyncMin.Size = New System.Drawing.Size(250, 292)
        Me.pnSyncMin.TabIndex = 309
        '
        'lstSyncGroups
        '
        Me.lstSyncGroups.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstSyncGroups.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstSyncGroups.Location = New System.Drawing.Point(0, 0)
        Me.lstSyncGroups.MainColumn.Text = "Skupina (sklad)"
        Me.lstSyncGroups.Name = "lstSyncGroups"
        Me.lstSyncGroups.Size = New System.Drawing.Size(250, 292)
        Me.lstSyncGroups.TabIndex = 20
        Me.lstSyncGroups.Text = "lstSyncSklady"
        Me.lstSyncGroups.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstSyncGroups.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstSyncGroups.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Appearance25.BackColor = System.Drawing.Color.Transparent
        Appearance25.BorderColor = System.Drawing.Color.Transparent
        Appearance25.BorderColor2 = System.Drawing.Color.Transparent
        Appearance25.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.lstSyncGroups.ViewSettingsDetails.ColumnHeaderAppearance = Appearance25
        Me.lstSyncGroups.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.Standard
        '
        'pnSaveOptions
        '
        Me.pnSaveOptions.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnSaveOptions.Controls.Add(Me.btnSave)
        Me.pnSaveOptions.Controls.Add(Me.pg1)
        Me.pnSaveOptions.Location = New System.Drawing.Point(0, 19)
        Me.pnSaveOptions.Name = "pnSaveOptions"
        Me.pnSaveOptions.Padding = New System.Windows.Forms.Padding(5)
        Me.pnSaveOptions.Size = New System.Drawing.Size(250, 111)
        Me.pnSaveOptions.TabIndex = 309
        '
        'btnSave
        '
        Appearance26.BackColor = System.Drawing.Color.LightGray
        Appearance26.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance26.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassLeft50
        Appearance26.BorderColor = System.Drawing.Color.DarkGray
        Appearance26.FontData.BoldAsString = "False"
        Appearance26.Image = Global.IxleZa.Sklad.My.Resources.Resources.Save
        Appearance26.TextHAlignAsString = "Center"
        Appearance26.TextVAlignAsString = "Middle"
        Me.btnSave.Appearance = Appearance26
        Me.btnSave.AutoTranslate = True
        Me.btnSave.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnSave.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnSave.Checked = False
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Top
        Appearance27.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance27.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance27.ForeColor = System.Drawing.Color.White
        Me.btnSave.HotTrackAppearance = Appearance27
        Me.btnSave.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnSave.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnSave.Location = New System.Drawing.Point(5, 5)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(240, 42)
        Me.btnSave.TabIndex = 25
        Me.btnSave.Text = "Uložit nastavení (aktivovat)"
        Me.btnSave.UseAppStyling = False
        Me.btnSave.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSave.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'pg1
        '
        Me.pg1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pg1.Location = New System.Drawing.Point(5, 83)
        Me.pg1.Name = "pg1"
        Me.pg1.Size = New System.Drawing.Size(240, 23)
        Me.pg1.TabIndex = 15
        Me.pg1.Text = "[Formatted]"
        Me.pg1.Visible = False
        '
        'pnDraftInfo
        '
        Me.pnDraftInfo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnDraftInfo.Controls.Add(Me.lblValueDifference)
        Me.pnDraftInfo.Controls.Add(Me.ILabel377)
        Me.pnDraftInfo.Controls.Add(Me.MenuSplitterH3)
        Me.pnDraftInfo.Controls.Add(Me.lblValueNew)
        Me.pnDraftInfo.Controls.Add(Me.ILabel277)
        Me.pnDraftInfo.Controls.Add(Me.MenuSplitterH2)
        Me.pnDraftInfo.Controls.Add(Me.lblValueBase)
        Me.pnDraftInfo.Controls.Add(Me.ILabel177)
        Me.pnDraftInfo.Location = New System.Drawing.Point(0, 19)
        Me.pnDraftInfo.Name = "pnDraftInfo"
        Me.pnDraftInfo.Size = New System.Drawing.Size(250, 181)
        Me.pnDraftInfo.TabIndex = 309
        '
        'lblValueDifference
        '
        Appearance28.FontData.BoldAsString = "True"
        Appearance28.FontData.SizeInPoints = 14.0!
        Appearance28.TextHAlignAsString = "Right"
        Appearance28.TextVAlignAsString = "Middle"
        Me.lblValueDifference.Appearance = Appearance28
        Me.lblValueDifference.AutoTranslate = False
        Me.lblValueDifference.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblValueDifference.Location = New System.Drawing.Point(0, 131)
        Me.lblValueDifference.Name = "lblValueDifference"
        Me.lblValueDifference.Size = New System.Drawing.Size(250, 29)
        Me.lblValueDifference.TabIndex = 2
        Me.lblValueDifference.Text = "0 000 000.00 CZK"
        '
        'ILabel377
        '
        Appearance29.TextVAlignAsString = "Middle"
        Me.ILabel377.Appearance = Appearance29
        Me.ILabel377.AutoTranslate = True
        Me.ILabel377.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel377.Location = New System.Drawing.Point(0, 108)
        Me.ILabel377.Name = "ILabel377"
        Me.ILabel377.Size = New System.Drawing.Size(250, 23)
        Me.ILabel377.TabIndex = 6
        Me.ILabel377.Text = "Nárust/pokles hodnoty"
        '
        'MenuSplitterH3
        '
        Me.MenuSplitterH3.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuSplitterH3.Location = New System.Drawing.Point(0, 106)
        Me.MenuSplitterH3.Name = "MenuSplitterH3"
        Me.MenuSplitterH3.PaddingLeft = 0
        Me.MenuSplitterH3.PaddingRight = 0
        Me.MenuSplitterH3.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH3.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH3.Size = New System.Drawing.Size(250, 2)
        Me.MenuSplitterH3.TabIndex = 8
        '
        'lblValueNew
        '
        Appearance30.FontData.BoldAsString = "True"
        Appearance30.FontData.SizeInPoints = 14.0!
        Appearance30.TextHAlignAsString = "Right"
        Appearance30.TextVAlignAsString = "Middle"
        Me.lblValueNew.Appearance = Appearance30
        Me.lblValueNew.AutoTranslate = False
        Me.lblValueNew.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblValueNew.Location = New System.Drawing.Point(0, 77)
        Me.lblValueNew.Name = "lblValueNew"
        Me.lblValueNew.Size = New System.Drawing.Size(250, 29)
        Me.lblValueNew.TabIndex = 1
        Me.lblValueNew.Text = "0 000 000.00 CZK"
        '
        'ILabel277
        '
        Appearance31.TextVAlignAsString = "Middle"
        Me.ILabel277.Appearance = Appearance31
        Me.ILabel277.AutoTranslate = True
        Me.ILabel277.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel277.Location = New System.Drawing.Point(0, 54)
        Me.ILabel277.Name = "ILabel277"
        Me.ILabel277.Size = New System.Drawing.Size(250, 23)
        Me.ILabel277.TabIndex = 5
        Me.ILabel277.Text = "Orientační hodnota (nová)"
        '
        'MenuSplitterH2
        '
        Me.MenuSplitterH2.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuSplitterH2.Location = New System.Drawing.Point(0, 52)
        Me.MenuSplitterH2.Name = "MenuSplitterH2"
        Me.MenuSplitterH2.PaddingLeft = 0
        Me.MenuSplitterH2.PaddingRight = 0
        Me.MenuSplitterH2.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH2.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH2.Size = New System.Drawing.Size(250, 2)
        Me.MenuSplitterH2.TabIndex = 7
        '
        'lblValueBase
        '
        Appearance32.FontData.BoldAsString = "True"
        Appearance32.FontData.SizeInPoints = 14.0!
        Appearance32.TextHAlignAsString = "Right"
        Appearance32.TextVAlignAsString = "Middle"
        Me.lblValueBase.Appearance = Appearance32
        Me.lblValueBase.AutoTranslate = False
        Me.lblValueBase.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblValueBase.Location = New System.Drawing.Point(0, 23)
        Me.lblValueBase.Name = "lblValueBase"
        Me.lblValueBase.Size = New System.Drawing.Size(250, 29)
        Me.lblValueBase.TabIndex = 0
        Me.lblValueBase.Text = "0 000 000.00 CZK"
        '
        'ILabel177
        '
        Appearance33.TextVAlignAsString = "Middle"
        Me.ILabel177.Appearance = Appearance33
        Me.ILabel177.AutoTranslate = True
        Me.ILabel177.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel177.Location = New System.Drawing.Point(0, 0)
        Me.ILabel177.Name = "ILabel177"
        Me.ILabel177.Size = New System.Drawing.Size(250, 23)
        Me.ILabel177.TabIndex = 4
        Me.ILabel177.Text = "Orientační hodnota (původní)"
        '
        'UltraNumericEditor1
        '
        Me.UltraNumericEditor1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraNumericEditor1.FormatString = "#0"
        Me.UltraNumericEditor1.Location = New System.Drawing.Point(305, 157)
        Me.UltraNumericEditor1.MaskInput = "nnnnn.nn"
        Me.UltraNumericEditor1.MinValue = 0
        Me.UltraNumericEditor1.Name = "UltraNumericEditor1"
        Me.UltraNumericEditor1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.UltraNumericEditor1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor1.Size = New System.Drawing.Size(100, 19)
        Me.UltraNumericEditor1.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.UltraNumericEditor1.SpinIncrement = 1
        Me.UltraNumericEditor1.TabIndex = 308
        Me.UltraNumericEditor1.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel1_Fill_Panel)
        Me.Panel3.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Left)
        Me.Panel3.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Right)
        Me.Panel3.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Bottom)
        Me.Panel3.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Top)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(236, 35)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(661, 675)
        Me.Panel3.TabIndex = 321
        '
        'Panel1_Fill_Panel
        '
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.Panel6)
        Me.Panel1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Fill_Panel.Location = New System.Drawing.Point(0, 25)
        Me.Panel1_Fill_Panel.Name = "Panel1_Fill_Panel"
        Me.Panel1_Fill_Panel.Size = New System.Drawing.Size(661, 650)
        Me.Panel1_Fill_Panel.TabIndex = 0
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Panel7)
        Me.Panel6.Controls.Add(Me.UltraNumericEditor1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(661, 650)
        Me.Panel6.TabIndex = 458
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.GrdData)
        Me.Panel7.Controls.Add(Me.UltraSplitter1)
        Me.Panel7.Controls.Add(Me.pnDetails)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(661, 650)
        Me.Panel7.TabIndex = 459
        '
        'GrdData
        '
        Me.GrdData.AddButtonText = "Nová položka"
        Me.GrdData.ApprovingAutoCheck = False
        Me.GrdData.ApprovingFieldDocument = ""
        Me.GrdData.ApprovingFieldIndicator = ""
        Me.GrdData.ApprovingVisibleFields = CType(resources.GetObject("GrdData.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.GrdData.AutoClipboard = True
        Me.GrdData.AutoTranslate = True
        Me.GrdData.CommandTimeout = 600000
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.GrdData, "Design")
        Me.GrdData.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdData.DefaultClipboardColumn = ""
        Me.GrdData.DefaultPageSize = 10000
        Me.GrdData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdData.HoldSelection = True
        Me.GrdData.iAdapter1 = Nothing
        Me.GrdData.iAdapter2 = Nothing
        Me.GrdData.iChildColumn = ""
        Me.GrdData.iDataSet = Nothing
        Me.GrdData.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.GrdData.InfoPanelForeColor = System.Drawing.Color.DimGray
        Me.GrdData.iParentColumn = ""
        Me.GrdData.iQryFind = ""
        Me.GrdData.iQryLevel1 = ""
        Me.GrdData.iQryLevel2 = ""
        Me.GrdData.IsSuspended = False
        Me.GrdData.Location = New System.Drawing.Point(0, 0)
        Me.GrdData.Name = "GrdData"
        Me.GrdData.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo2.ColumnForCount = "ID"
        PagingInfo2.ColumnSortOver = "Kod_Zbozi"
        PagingInfo2.CurrentPageIndex = 1
        PagingInfo2.PageSize = 10000
        PagingInfo2.Rows = 0
        Me.GrdData.Pager = PagingInfo2
        Me.GrdData.PagerEnabled = False
        Me.GrdData.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.MouseImage
        Me.GrdData.RowIndicatorCondition_Black = -1
        Me.GrdData.RowIndicatorCondition_Blue = -1
        Me.GrdData.RowIndicatorCondition_BlueDark = -1
        Me.GrdData.RowIndicatorCondition_BlueLight = -1
        Me.GrdData.RowIndicatorCondition_Gray = -1
        Me.GrdData.RowIndicatorCondition_GrayDark = -1
        Me.GrdData.RowIndicatorCondition_GrayLight = -1
        Me.GrdData.RowIndicatorCondition_Green = -1
        Me.GrdData.RowIndicatorCondition_GreenLight = -1
        Me.GrdData.RowIndicatorCondition_Red = -1
        Me.GrdData.RowIndicatorCondition_RedCrimson = -1
        Me.GrdData.RowIndicatorCondition_RedDark = -1
        Me.GrdData.RowIndicatorCondition_RedLight = -1
        Me.GrdData.RowIndicatorCondition_White = -1
        Me.GrdData.RowIndicatorCondition_Yelow = -1
        Me.GrdData.RowIndicatorCondition_YelowDark = -1
        Me.GrdData.RowIndicatorCondition_YelowLight = -1
        Me.GrdData.RowIndicatorEnabled = False
        Me.GrdData.RowIndicatorFieldData = ""
        Me.GrdData.SetDataReadOnly = True
        Me.GrdData.Size = New System.Drawing.Size(661, 308)
        Me.GrdData.StyleSetName = "gridstyle1"
        Me.GrdData.TabIndex = 306
        Me.GrdData.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChange
        Me.GrdData.ViewAddButton = False
        '
        'UltraSplitter1
        '
        Me.UltraSplitter1.BackColor = System.Drawing.SystemColors.Control
        Me.UltraSplitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraSplitter1.Location = New System.Drawing.Point(0, 308)
        Me.UltraSplitter1.Name = "UltraSplitter1"
        Me.UltraSplitter1.RestoreExtent = 369
        Me.UltraSplitter1.Size = New System.Drawing.Size(661, 6)
        Me.UltraSplitter1.TabIndex = 460
        '
        'pnDetails
        '
        Me.pnDetails.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnDetails.Controls.Add(Me.Panel10)
        Me.pnDetails.Controls.Add(Me.Panel8)
        Me.pnDetails.Controls.Add(Me.Panel9)
        Me.pnDetails.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnDetails.Location = New System.Drawing.Point(0, 314)
        Me.pnDetails.Name = "pnDetails"
        Me.pnDetails.Size = New System.Drawing.Size(661, 336)
        Me.pnDetails.TabIndex = 458
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.tbDetail)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(0, 30)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Panel10.Size = New System.Drawing.Size(661, 306)
        Me.Panel10.TabIndex = 2
        '
        'tbDetail
        '
        Appearance34.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance34.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance34.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance34.BorderColor = System.Drawing.Color.Transparent
        Appearance34.FontData.BoldAsString = "False"
        Me.tbDetail.ActiveTabAppearance = Appearance34
        Appearance35.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance35.BorderColor = System.Drawing.Color.Transparent
        Appearance35.BorderColor2 = System.Drawing.Color.Transparent
        Appearance35.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance35.FontData.SizeInPoints = 10.0!
        Appearance35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.tbDetail.Appearance = Appearance35
        Me.tbDetail.AutoTranslate = True
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance36.BorderColor = System.Drawing.Color.Transparent
        Appearance36.BorderColor2 = System.Drawing.Color.Transparent
        Me.tbDetail.ClientAreaAppearance = Appearance36
        Me.tbDetail.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbDetail.Controls.Add(Me.UltraTabPageControl2)
        Me.tbDetail.Controls.Add(Me.UltraTabPageControl3)
        Me.tbDetail.Controls.Add(Me.UltraTabPageControl4)
        Me.tbDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbDetail.Location = New System.Drawing.Point(0, 5)
        Me.tbDetail.Name = "tbDetail"
        Appearance37.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance37.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance37.ForeColor = System.Drawing.Color.White
        Me.tbDetail.SelectedTabAppearance = Appearance37
        Me.tbDetail.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tbDetail.Size = New System.Drawing.Size(661, 301)
        Me.tbDetail.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(10)
        Me.tbDetail.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio
        Appearance38.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.tbDetail.TabHeaderAreaAppearance = Appearance38
        Me.tbDetail.TabIndex = 1
        Me.tbDetail.TabPadding = New System.Drawing.Size(-2, 1)
        Me.tbDetail.TabPageMargins.Bottom = 0
        Me.tbDetail.TabPageMargins.Left = 0
        Me.tbDetail.TabPageMargins.Right = 0
        Me.tbDetail.TabPageMargins.Top = 5
        UltraTab5.TabPage = Me.UltraTabPageControl2
        UltraTab5.Text = "Trend obrátkovosti"
        UltraTab6.TabPage = Me.UltraTabPageControl3
        UltraTab6.Text = "TecDoc info"
        UltraTab7.TabPage = Me.UltraTabPageControl4
        UltraTab7.Text = "Prodeje v náhradách"
        Me.tbDetail.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab5, UltraTab6, UltraTab7})
        Me.tbDetail.UseAppStyling = False
        Me.tbDetail.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbDetail.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(661, 272)
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.DarkGray
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 29)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(661, 1)
        Me.Panel8.TabIndex = 3
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel9.Controls.Add(Me.lblDetailItem)
        Me.Panel9.Controls.Add(Me.Panel11)
        Me.Panel9.Controls.Add(Me.btnHide)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel9.Size = New System.Drawing.Size(661, 29)
        Me.Panel9.TabIndex = 0
        '
        'lblDetailItem
        '
        Appearance39.FontData.BoldAsString = "False"
        Appearance39.FontData.SizeInPoints = 11.0!
        Appearance39.TextVAlignAsString = "Middle"
        Me.lblDetailItem.Appearance = Appearance39
        Me.lblDetailItem.AutoSize = True
        Me.lblDetailItem.AutoTranslate = True
        Me.lblDetailItem.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDetailItem.Location = New System.Drawing.Point(54, 4)
        Me.lblDetailItem.Name = "lblDetailItem"
        Me.lblDetailItem.Size = New System.Drawing.Size(20, 21)
        Me.lblDetailItem.TabIndex = 1
        Me.lblDetailItem.Text = "---"
        '
        'Panel11
        '
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel11.Location = New System.Drawing.Point(33, 4)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(21, 21)
        Me.Panel11.TabIndex = 2
        '
        'btnHide
        '
        Appearance40.Image = Global.IxleZa.Sklad.My.Resources.Resources.navigate_down_16
        Appearance40.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance40.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnHide.Appearance = Appearance40
        Me.btnHide.AutoTranslate = True
        Me.btnHide.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.btnHide.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnHide.Location = New System.Drawing.Point(4, 4)
        Me.btnHide.Name = "btnHide"
        Me.btnHide.ShowFocusRect = False
        Me.btnHide.ShowOutline = False
        Me.btnHide.Size = New System.Drawing.Size(29, 21)
        Me.btnHide.TabIndex = 0
        Me.btnHide.UseAppStyling = False
        Me.btnHide.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_Panel1_Toolbars_Dock_Area_Left
        '
        Me._Panel1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
        Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 650)
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.Panel3
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        UltraToolbar3.DockedColumn = 0
        UltraToolbar3.DockedRow = 0
        ButtonTool9.InstanceProps.IsFirstInGroup = True
        PopupMenuTool6.InstanceProps.IsFirstInGroup = True
        StateButtonTool3.InstanceProps.IsFirstInGroup = True
        UltraToolbar3.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9, PopupMenuTool6, StateButtonTool3, ButtonTool6, LabelTool1, ButtonTool12})
        UltraToolbar3.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar3})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance41.Image = Global.IxleZa.Sklad.My.Resources.Resources.Save_Move_Up
        ButtonTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance41
        ButtonTool1.SharedPropsInternal.Caption = "Export"
        ButtonTool2.SharedPropsInternal.Caption = "Karta partnera"
        ButtonTool3.SharedPropsInternal.Caption = "Skladová výdejka"
        ButtonTool4.SharedPropsInternal.Caption = "Vydaný doklad"
        ButtonTool5.SharedPropsInternal.Caption = "Karta produktu"
        ButtonTool7.SharedPropsInternal.Caption = "Karta produktu (skupina)"
        ButtonTool8.SharedPropsInternal.Caption = "Skladová karta"
        ButtonTool10.SharedPropsInternal.Caption = "Skladová karta (skupina)"
        ButtonTool11.SharedPropsInternal.Caption = "Nastavit přístup"
        Appearance42.Image = Global.IxleZa.Sklad.My.Resources.Resources.refresh_16
        ButtonTool13.SharedPropsInternal.AppearancesSmall.Appearance = Appearance42
        ButtonTool13.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool13.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        LabelTool2.SharedPropsInternal.Spring = True
        Appearance43.Image = Global.IxleZa.Sklad.My.Resources.Resources.Pen_16
        PopupMenuTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance43
        PopupMenuTool1.SharedPropsInternal.Caption = "Návrh"
        PopupMenuTool1.SharedPropsInternal.Category = "Design"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool14, ButtonTool15})
        ButtonTool16.SharedPropsInternal.Caption = "Minimum podle obrátkovosti"
        ButtonTool16.SharedPropsInternal.Category = "Design"
        ButtonTool17.SharedPropsInternal.Caption = "Maximum podle obrátkovosti"
        ButtonTool17.SharedPropsInternal.Category = "Design"
        Appearance44.Image = Global.IxleZa.Sklad.My.Resources.Resources.group_16
        StateButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance44
        StateButtonTool4.SharedPropsInternal.Caption = "Seskupení"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool7, ButtonTool8, ButtonTool10, ButtonTool11, ButtonTool13, LabelTool2, PopupMenuTool1, ButtonTool16, ButtonTool17, StateButtonTool4})
        '
        '_Panel1_Toolbars_Dock_Area_Right
        '
        Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(661, 25)
        Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
        Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 650)
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel1_Toolbars_Dock_Area_Bottom
        '
        Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 675)
        Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
        Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(661, 0)
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel1_Toolbars_Dock_Area_Top
        '
        Me._Panel1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel1_Toolbars_Dock_Area_Top.Name = "_Panel1_Toolbars_Dock_Area_Top"
        Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(661, 25)
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraDockManager1
        '
        Me.UltraDockManager1.AnimationEnabled = False
        Me.UltraDockManager1.AutoHideDelay = 100
        Me.UltraDockManager1.BorderStyleSplitterBars = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraDockManager1.CaptionButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.UltraDockManager1.CaptionStyle = Infragistics.Win.UltraWinDock.CaptionStyle.VS2005
        Me.UltraDockManager1.CompressUnpinnedTabs = False
        Me.UltraDockManager1.DefaultGroupSettings.CaptionLocation = Infragistics.Win.UltraWinDock.Location.Top
        Me.UltraDockManager1.DefaultGroupSettings.CloseButtonBehavior = Infragistics.Win.UltraWinDock.CloseButtonBehavior.UseCaptionOrTabAreaButtonVisible
        Appearance45.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance45.BackColor2 = System.Drawing.SystemColors.Control
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance45.BorderColor = System.Drawing.Color.Gray
        Me.UltraDockManager1.DefaultGroupSettings.TabAreaAppearance = Appearance45
        Me.UltraDockManager1.DefaultGroupSettings.TabLocation = Infragistics.Win.UltraWinDock.Location.Top
        Me.UltraDockManager1.DefaultGroupSettings.TabSizing = Infragistics.Win.UltraWinTabs.TabSizing.Shrink
        Me.UltraDockManager1.DefaultGroupSettings.TabStyle = Infragistics.Win.UltraWinTabs.TabStyle.Excel
        Appearance46.BackColor = System.Drawing.Color.Silver
        Appearance46.BackColor2 = System.Drawing.Color.DarkGray
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance46.FontData.BoldAsString = "False"
        Appearance46.ForeColor = System.Drawing.Color.White
        Me.UltraDockManager1.DefaultPaneSettings.ActiveCaptionAppearance = Appearance46
        Appearance47.BackColor = System.Drawing.Color.DodgerBlue
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Me.UltraDockManager1.DefaultPaneSettings.ActiveTabAppearance = Appearance47
        Me.UltraDockManager1.DefaultPaneSettings.AllowClose = Infragistics.Win.DefaultableBoolean.[False]
        Appearance48.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance48.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance48.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance48.BorderColor = System.Drawing.Color.Gray
        Appearance48.BorderColor2 = System.Drawing.Color.Silver
        Appearance48.ForeColorDisabled = System.Drawing.Color.WhiteSmoke
        Me.UltraDockManager1.DefaultPaneSettings.Appearance = Appearance48
        Me.UltraDockManager1.DefaultPaneSettings.BorderStyleCaption = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraDockManager1.DefaultPaneSettings.BorderStylePane = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraDockManager1.DefaultPaneSettings.CanDisplayAsMdiChild = Infragistics.Win.DefaultableBoolean.[True]
        Appearance49.BackColor = System.Drawing.Color.DarkGray
        Appearance49.BackColor2 = System.Drawing.Color.DimGray
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance49.BorderColor = System.Drawing.Color.Transparent
        Appearance49.FontData.SizeInPoints = 10.0!
        Appearance49.ForeColor = System.Drawing.Color.White
        Appearance49.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraDockManager1.DefaultPaneSettings.CaptionAppearance = Appearance49
        Me.UltraDockManager1.DefaultPaneSettings.GrabHandleStyle = Infragistics.Win.UltraWinDock.CaptionGrabHandleStyle.None
        Me.UltraDockManager1.DefaultPaneSettings.PaddingBottom = 0
        Me.UltraDockManager1.DefaultPaneSettings.PaddingLeft = 0
        Me.UltraDockManager1.DefaultPaneSettings.PaddingRight = 0
        Me.UltraDockManager1.DefaultPaneSettings.PaddingTop = 0
        Appearance50.BorderColor = System.Drawing.Color.LightGray
        Me.UltraDockManager1.DefaultPaneSettings.PaneAppearance = Appearance50
        Appearance51.BackColor = System.Drawing.Color.DodgerBlue
        Appearance51.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance51.BorderColor = System.Drawing.Color.Silver
        Appearance51.ForeColor = System.Drawing.Color.White
        Me.UltraDockManager1.DefaultPaneSettings.SelectedTabAppearance = Appearance51
        Appearance52.BackColor = System.Drawing.Color.Transparent
        Appearance52.BackColor2 = System.Drawing.Color.Transparent
        Appearance52.BorderColor = System.Drawing.Color.Transparent
        Appearance52.ForeColor = System.Drawing.Color.SteelBlue
        Me.UltraDockManager1.DefaultPaneSettings.TabAppearance = Appearance52
        DockAreaPane1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
        DockAreaPane1.DockedBefore = New System.Guid("c16a98b5-7b8b-4221-8e09-601d5e10da7d")
        DockAreaPane1.FloatingLocation = New System.Drawing.Point(90, 435)
        DockableControlPane2.Control = Me.pnGeneratorOptions
        DockableControlPane2.MaximumSize = New System.Drawing.Size(0, 250)
        DockableControlPane2.MinimumSize = New System.Drawing.Size(250, 250)
        DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(73, 115, 270, 240)
        DockableControlPane2.Size = New System.Drawing.Size(100, 182)
        DockableControlPane2.Text = "Zobrazení dat"
        DockableControlPane3.Control = Me.lstWarehousSelection
        DockableControlPane3.OriginalControlBounds = New System.Drawing.Rectangle(54, 52, 250, 291)
        DockableControlPane3.Size = New System.Drawing.Size(100, 305)
        DockableControlPane3.Text = "Výběr skladů"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane2, DockableControlPane3})
        DockAreaPane1.Size = New System.Drawing.Size(230, 675)
        DockAreaPane2.DockedBefore = New System.Guid("84c035ec-2e52-4e5a-bee1-22753bff7fac")
        DockAreaPane2.FloatingLocation = New System.Drawing.Point(382, 212)
        DockAreaPane2.Size = New System.Drawing.Size(92, 541)
        DockAreaPane3.DockedBefore = New System.Guid("c1309c1f-a16b-4f98-8a32-f27671e91e1c")
        DockAreaPane3.FloatingLocation = New System.Drawing.Point(969, 367)
        DockAreaPane3.Size = New System.Drawing.Size(84, 527)
        DockAreaPane4.DockedBefore = New System.Guid("5b488a33-dfb4-4dc4-b955-2f7a486cbc52")
        DockAreaPane4.FloatingLocation = New System.Drawing.Point(969, 367)
        DockableGroupPane1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
        DockableControlPane4.Control = Me.pnViewOptions
        DockableControlPane4.MaximumSize = New System.Drawing.Size(250, 0)
        DockableControlPane4.MinimumSize = New System.Drawing.Size(250, 0)
        DockableControlPane4.OriginalControlBounds = New System.Drawing.Rectangle(36, 173, 267, 176)
        DockableControlPane4.Size = New System.Drawing.Size(100, 776)
        DockableControlPane4.Text = "Zobrazení"
        DockableControlPane5.Control = Me.pnSyncMin
        DockableControlPane5.OriginalControlBounds = New System.Drawing.Rectangle(148, 80, 246, 128)
        DockableControlPane5.Size = New System.Drawing.Size(100, 100)
        DockableControlPane5.Text = "Synchronizovat"
        DockableGroupPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane4, DockableControlPane5})
        DockableGroupPane1.Size = New System.Drawing.Size(100, 2376)
        DockableControlPane6.Control = Me.pnSaveOptions
        DockableControlPane6.MaximumSize = New System.Drawing.Size(250, 250)
        DockableControlPane6.MinimumSize = New System.Drawing.Size(250, 130)
        DockableControlPane6.OriginalControlBounds = New System.Drawing.Rectangle(132, 72, 290, 149)
        DockableControlPane6.Size = New System.Drawing.Size(100, 928)
        DockableControlPane6.Text = "Uložení"
        DockableControlPane7.Control = Me.pnDraftInfo
        DockableControlPane7.MaximumSize = New System.Drawing.Size(250, 0)
        DockableControlPane7.MinimumSize = New System.Drawing.Size(250, 200)
        DockableControlPane7.OriginalControlBounds = New System.Drawing.Rectangle(126, 166, 283, 175)
        Appearance53.Image = Global.IxleZa.Sklad.My.Resources.Resources.Info_16__2_
        DockableControlPane7.Settings.CaptionAppearance = Appearance53
        Appearance54.Image = Global.IxleZa.Sklad.My.Resources.Resources.Info_16__2_
        DockableControlPane7.Settings.TabAppearance = Appearance54
        DockableControlPane7.Size = New System.Drawing.Size(256, 1432)
        DockableControlPane7.Text = "Informace k návrhu"
        DockAreaPane4.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableGroupPane1, DockableControlPane6, DockableControlPane7})
        DockAreaPane4.SelectedTabIndex = 2
        DockAreaPane4.Size = New System.Drawing.Size(250, 675)
        DockAreaPane5.DockedBefore = New System.Guid("5cf7eb81-ef79-4337-94cb-4f89a7b01426")
        DockAreaPane5.FloatingLocation = New System.Drawing.Point(1264, 252)
        DockAreaPane5.Size = New System.Drawing.Size(94, 302)
        DockAreaPane6.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
        DockAreaPane6.DockedBefore = New System.Guid("16dc7a1c-d047-451b-8b89-cfb62ee23a19")
        DockAreaPane6.FloatingLocation = New System.Drawing.Point(814, 630)
        DockAreaPane6.Size = New System.Drawing.Size(833, 533)
        DockAreaPane7.DockedBefore = New System.Guid("ffd29c3a-17f5-426a-ad9a-d6d45b985a51")
        DockAreaPane7.FloatingLocation = New System.Drawing.Point(1301, 242)
        DockAreaPane7.Size = New System.Drawing.Size(92, 537)
        DockAreaPane8.FloatingLocation = New System.Drawing.Point(405, 212)
        DockAreaPane8.Size = New System.Drawing.Size(94, 674)
        Me.UltraDockManager1.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1, DockAreaPane2, DockAreaPane3, DockAreaPane4, DockAreaPane5, DockAreaPane6, DockAreaPane7, DockAreaPane8})
        Me.UltraDockManager1.DragIndicatorStyle = Infragistics.Win.UltraWinDock.DragIndicatorStyle.OutlineDockedWindow
        Me.UltraDockManager1.DragWindowStyle = Infragistics.Win.UltraWinDock.DragWindowStyle.WindowRegionOnly
        Me.UltraDockManager1.HostControl = Me
        Me.UltraDockManager1.ImageSizeCaption = New System.Drawing.Size(16, 16)
        Me.UltraDockManager1.NavigatorSettings.IsPreviewVisible = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraDockManager1.NavigatorSettings.NavigatorStyle = Infragistics.Win.UltraWinDock.NavigatorStyle.ExcelXpWithPreview
        Appearance55.BackColor = System.Drawing.Color.Gainsboro
        Appearance55.BackColor2 = System.Drawing.Color.Silver
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance55.BorderColor = System.Drawing.Color.Gray
        Me.UltraDockManager1.SplitterBarAppearance = Appearance55
        Me.UltraDockManager1.SplitterBarWidth = 6
        Me.UltraDockManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraDockManager1.WindowStyle = Infragistics.Win.UltraWinDock.WindowStyle.SlideButtons
        '
        '_WHSWizardUnpinnedTabAreaLeft
        '
        Me._WHSWizardUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._WHSWizardUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._WHSWizardUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 35)
        Me._WHSWizardUnpinnedTabAreaLeft.Name = "_WHSWizardUnpinnedTabAreaLeft"
        Me._WHSWizardUnpinnedTabAreaLeft.Owner = Me.UltraDockManager1
        Me._WHSWizardUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 675)
        Me._WHSWizardUnpinnedTabAreaLeft.TabIndex = 311
        '
        '_WHSWizardUnpinnedTabAreaRight
        '
        Me._WHSWizardUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._WHSWizardUnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._WHSWizardUnpinnedTabAreaRight.Location = New System.Drawing.Point(1153, 35)
        Me._WHSWizardUnpinnedTabAreaRight.Name = "_WHSWizardUnpinnedTabAreaRight"
        Me._WHSWizardUnpinnedTabAreaRight.Owner = Me.UltraDockManager1
        Me._WHSWizardUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 675)
        Me._WHSWizardUnpinnedTabAreaRight.TabIndex = 312
        '
        '_WHSWizardUnpinnedTabAreaTop
        '
        Me._WHSWizardUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._WHSWizardUnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._WHSWizardUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 35)
        Me._WHSWizardUnpinnedTabAreaTop.Name = "_WHSWizardUnpinnedTabAreaTop"
        Me._WHSWizardUnpinnedTabAreaTop.Owner = Me.UltraDockManager1
        Me._WHSWizardUnpinnedTabAreaTop.Size = New System.Drawing.Size(1153, 0)
        Me._WHSWizardUnpinnedTabAreaTop.TabIndex = 313
        '
        '_WHSWizardUnpinnedTabAreaBottom
        '
        Me._WHSWizardUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._WHSWizardUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._WHSWizardUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 710)
        Me._WHSWizardUnpinnedTabAreaBottom.Name = "_WHSWizardUnpinnedTabAreaBottom"
        Me._WHSWizardUnpinnedTabAreaBottom.Owner = Me.UltraDockManager1
        Me._WHSWizardUnpinnedTabAreaBottom.Size = New System.Drawing.Size(1153, 0)
        Me._WHSWizardUnpinnedTabAreaBottom.TabIndex = 314
        '
        '_WHSWizardAutoHideControl
        '
        Me._WHSWizardAutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._WHSWizardAutoHideControl.Location = New System.Drawing.Point(0, 35)
        Me._WHSWizardAutoHideControl.Name = "_WHSWizardAutoHideControl"
        Me._WHSWizardAutoHideControl.Owner = Me.UltraDockManager1
        Me._WHSWizardAutoHideControl.Size = New System.Drawing.Size(0, 675)
        Me._WHSWizardAutoHideControl.TabIndex = 315
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.pnGeneratorOptions)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 22)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.UltraDockManager1
        Me.DockableWindow1.Size = New System.Drawing.Size(230, 653)
        Me.DockableWindow1.TabIndex = 328
        '
        'DockableWindow6
        '
        Me.DockableWindow6.Controls.Add(Me.lstWarehousSelection)
        Me.DockableWindow6.Location = New System.Drawing.Point(-10000, 22)
        Me.DockableWindow6.Name = "DockableWindow6"
        Me.DockableWindow6.Owner = Me.UltraDockManager1
        Me.DockableWindow6.Size = New System.Drawing.Size(230, 653)
        Me.DockableWindow6.TabIndex = 329
        '
        'DockableWindow4
        '
        Me.DockableWindow4.Controls.Add(Me.pnViewOptions)
        Me.DockableWindow4.Location = New System.Drawing.Point(6, 22)
        Me.DockableWindow4.Name = "DockableWindow4"
        Me.DockableWindow4.Owner = Me.UltraDockManager1
        Me.DockableWindow4.Size = New System.Drawing.Size(250, 311)
        Me.DockableWindow4.TabIndex = 330
        '
        'DockableWindow8
        '
        Me.DockableWindow8.Controls.Add(Me.pnSyncMin)
        Me.DockableWindow8.Location = New System.Drawing.Point(-10000, 22)
        Me.DockableWindow8.Name = "DockableWindow8"
        Me.DockableWindow8.Owner = Me.UltraDockManager1
        Me.DockableWindow8.Size = New System.Drawing.Size(250, 311)
        Me.DockableWindow8.TabIndex = 331
        '
        'DockableWindow7
        '
        Me.DockableWindow7.Controls.Add(Me.pnSaveOptions)
        Me.DockableWindow7.Location = New System.Drawing.Point(6, 339)
        Me.DockableWindow7.Name = "DockableWindow7"
        Me.DockableWindow7.Owner = Me.UltraDockManager1
        Me.DockableWindow7.Size = New System.Drawing.Size(250, 130)
        Me.DockableWindow7.TabIndex = 332
        '
        'WindowDockingArea3
        '
        Me.WindowDockingArea3.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea3.Controls.Add(Me.DockableWindow6)
        Me.WindowDockingArea3.Dock = System.Windows.Forms.DockStyle.Left
        Me.WindowDockingArea3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.WindowDockingArea3.Location = New System.Drawing.Point(0, 35)
        Me.WindowDockingArea3.Name = "WindowDockingArea3"
        Me.WindowDockingArea3.Owner = Me.UltraDockManager1
        Me.WindowDockingArea3.Size = New System.Drawing.Size(236, 675)
        Me.WindowDockingArea3.TabIndex = 0
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.WindowDockingArea1.Location = New System.Drawing.Point(897, 35)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.UltraDockManager1
        Me.WindowDockingArea1.Size = New System.Drawing.Size(92, 541)
        Me.WindowDockingArea1.TabIndex = 323
        '
        'WindowDockingArea8
        '
        Me.WindowDockingArea8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.WindowDockingArea8.Location = New System.Drawing.Point(897, 35)
        Me.WindowDockingArea8.Name = "WindowDockingArea8"
        Me.WindowDockingArea8.Owner = Me.UltraDockManager1
        Me.WindowDockingArea8.Size = New System.Drawing.Size(84, 527)
        Me.WindowDockingArea8.TabIndex = 0
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Controls.Add(Me.pnDraftInfo)
        Me.DockableWindow2.Location = New System.Drawing.Point(6, 475)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.UltraDockManager1
        Me.DockableWindow2.Size = New System.Drawing.Size(250, 200)
        Me.DockableWindow2.TabIndex = 333
        '
        'WindowDockingArea2
        '
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow4)
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow8)
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow7)
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow2)
        Me.WindowDockingArea2.Dock = System.Windows.Forms.DockStyle.Right
        Me.WindowDockingArea2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.WindowDockingArea2.Location = New System.Drawing.Point(897, 35)
        Me.WindowDockingArea2.Name = "WindowDockingArea2"
        Me.WindowDockingArea2.Owner = Me.UltraDockManager1
        Me.WindowDockingArea2.Size = New System.Drawing.Size(256, 675)
        Me.WindowDockingArea2.TabIndex = 0
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2016, 4, 15, 16, 37, 12, 191)
        Me.IFormMainBar1.DateTo = New Date(2016, 5, 15, 16, 37, 12, 191)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.StringEquals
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
        Me.IFormMainBar1.Size = New System.Drawing.Size(1153, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Month
        Me.IFormMainBar1.TabIndex = 327
        Me.IFormMainBar1.Text = "WHS Studio"
        Me.IFormMainBar1.ViewDateSelector = True
        Me.IFormMainBar1.ViewDateSelectorTo = True
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = True
        Me.IFormMainBar1.ViewToolBox = True
        '
        'WindowDockingArea9
        '
        Me.WindowDockingArea9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.WindowDockingArea9.Location = New System.Drawing.Point(0, 35)
        Me.WindowDockingArea9.Name = "WindowDockingArea9"
        Me.WindowDockingArea9.Owner = Me.UltraDockManager1
        Me.WindowDockingArea9.Size = New System.Drawing.Size(94, 302)
        Me.WindowDockingArea9.TabIndex = 328
        '
        'WindowDockingArea5
        '
        Me.WindowDockingArea5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.WindowDockingArea5.Location = New System.Drawing.Point(4, 4)
        Me.WindowDockingArea5.Name = "WindowDockingArea5"
        Me.WindowDockingArea5.Owner = Me.UltraDockManager1
        Me.WindowDockingArea5.Size = New System.Drawing.Size(833, 533)
        Me.WindowDockingArea5.TabIndex = 0
        '
        'WindowDockingArea4
        '
        Me.WindowDockingArea4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.WindowDockingArea4.Location = New System.Drawing.Point(0, 35)
        Me.WindowDockingArea4.Name = "WindowDockingArea4"
        Me.WindowDockingArea4.Owner = Me.UltraDockManager1
        Me.WindowDockingArea4.Size = New System.Drawing.Size(92, 537)
        Me.WindowDockingArea4.TabIndex = 328
        '
        'WindowDockingArea6
        '
        Me.WindowDockingArea6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.WindowDockingArea6.Location = New System.Drawing.Point(4, 4)
        Me.WindowDockingArea6.Name = "WindowDockingArea6"
        Me.WindowDockingArea6.Owner = Me.UltraDockManager1
        Me.WindowDockingArea6.Size = New System.Drawing.Size(94, 674)
        Me.WindowDockingArea6.TabIndex = 0
        '
        'WHSWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1153, 710)
        Me.Controls.Add(Me._WHSWizardAutoHideControl)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me._WHSWizardUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._WHSWizardUnpinnedTabAreaTop)
        Me.Controls.Add(Me._WHSWizardUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._WHSWizardUnpinnedTabAreaRight)
        Me.Controls.Add(Me.WindowDockingArea2)
        Me.Controls.Add(Me.WindowDockingArea3)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.Name = "WHSWizard"
        Me.Text = "WHS studio"
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.grdNahrady, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnGeneratorOptions.ResumeLayout(False)
        Me.pnGeneratorOptions.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        CType(Me.lstBrands, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHideSelectedBrands, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbProcessCore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstWarehousSelection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnViewOptions.ResumeLayout(False)
        Me.pnViewOptions.PerformLayout()
        CType(Me.lstGroups, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbPriority, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnSyncMin.ResumeLayout(False)
        CType(Me.lstSyncGroups, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnSaveOptions.ResumeLayout(False)
        Me.pnDraftInfo.ResumeLayout(False)
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        CType(Me.GrdData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnDetails.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        CType(Me.tbDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDetail.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockableWindow1.ResumeLayout(False)
        Me.DockableWindow6.ResumeLayout(False)
        Me.DockableWindow4.ResumeLayout(False)
        Me.DockableWindow8.ResumeLayout(False)
        Me.DockableWindow7.ResumeLayout(False)
        Me.WindowDockingArea3.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.WindowDockingArea2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
