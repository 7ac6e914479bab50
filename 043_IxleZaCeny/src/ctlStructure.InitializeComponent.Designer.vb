Partial Class ctlStructure
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("delete")
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("delete")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("delete")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("delete")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("B")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("B")
        Dim EditorButton6 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("F")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("F")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton7 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("clear")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeColumnSet1 As Infragistics.Win.UltraWinTree.UltraTreeColumnSet = New Infragistics.Win.UltraWinTree.UltraTreeColumnSet()
        Dim UltraTreeNodeColumn1 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeNodeColumn2 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn3 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn4 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn5 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeNodeColumn6 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn7 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn8 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeNodeColumn9 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn10 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeNode1 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode2 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode3 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("toolsDefault")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Možnosti")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CreateBackup")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Import")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GenerateRefPrices")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Prepocet")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ClearPC")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Backups")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lspring")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Expand")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Collapse")
        Dim ControlContainerTool1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Hledani")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Prepocet")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Expand")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Collapse")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Clear")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lspring")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Možnosti")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GenerateRefPrices")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Prepocet")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ClearPC")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CreateBackup")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RestoreBackup")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Import")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export_NC_SC")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Clear")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ClearAll")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ClearAll")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Import")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportPultCeny")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportNC")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportPC")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportPultCeny")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportNC")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export_NC_SC")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GenerateRefPrices")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Expand")
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Collapse")
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GenerateRefPrices")
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Prepocet")
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportNC")
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportPultCeny")
        Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportPC")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ControlContainerTool2 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Hledani")
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ClearPC")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Backups")
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CreateBackup")
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RestoreBackup")
        Dim ButtonTool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CreateBackup")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool44 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RestoreBackup")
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
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlStructure))
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("ToolsDefault")
        Dim PopupMenuTool9 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Options")
        Dim ButtonTool45 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Reset")
        Dim ButtonTool46 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ResetAll")
        Dim LabelTool3 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblspring")
        Dim ButtonTool47 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool48 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Reset")
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool49 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ResetAll")
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool10 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Options")
        Dim ButtonTool50 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Reset")
        Dim ButtonTool51 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ResetAll")
        Dim LabelTool4 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblspring")
        Dim ButtonTool52 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.cboRefPriceRule = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboRefPriceRule2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.nmMarze = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nmMinMarze = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nmEndPriceCharge = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nmMaxMarze = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.pnRabaty = New System.Windows.Forms.Panel()
        Me.CtlSlevy1 = New IxleZa.Ceny.ctlSlevy()
        Me.pnStruktura = New System.Windows.Forms.Panel()
        Me.cboEndPriceRule = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.cboRegionlaniCenik = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtSearch = New Ixleza.Controls.ITextEditor()
        Me.chkRC = New Ixleza.Controls.IStandardCheckBox()
        Me.chkTypSlevy = New Ixleza.Controls.IStandardCheckBox()
        Me.treeStructure = New Ixleza.Controls.ITreeView()
        Me._pnStruktura_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.tbMainTools = New Ixleza.Controls.IToolbar()
        Me._pnStruktura_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnStruktura_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnStruktura_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.btnPriceOptions = New Ixleza.Controls.NButton()
        Me.btnRCRules = New Ixleza.Controls.NButton()
        Me.btnPriceAreas = New Ixleza.Controls.NButton()
        Me.btnPriceLevels = New Ixleza.Controls.NButton()
        Me.btnManageSupplier = New Ixleza.Controls.NButton()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.chkGlobalPricing = New Ixleza.Controls.ISwitch()
        Me.lblSupplierInfo = New Ixleza.Controls.ILabel()
        Me.IFormSplitter2 = New Ixleza.Controls.IFormSplitter()
        Me._pnRabaty_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.tbRabaty = New Ixleza.Controls.IToolbar()
        Me._pnRabaty_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnRabaty_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnRabaty_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.IFormSplitter1 = New Ixleza.Controls.IFormSplitter()
        Me.CtlSuppliers1 = New IxleZa.Ceny.ctlSuppliers()
        CType(Me.cboRefPriceRule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRefPriceRule2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMarze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMinMarze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmEndPriceCharge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMaxMarze, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnRabaty.SuspendLayout()
        Me.pnStruktura.SuspendLayout()
        CType(Me.cboEndPriceRule, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanel1.SuspendLayout()
        CType(Me.cboRegionlaniCenik, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.txtSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTypSlevy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.treeStructure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbMainTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGlobalPricing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbRabaty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboRefPriceRule
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.cboRefPriceRule.Appearance = Appearance1
        Me.cboRefPriceRule.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.cboRefPriceRule.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboRefPriceRule.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboRefPriceRule.Location = New System.Drawing.Point(230, 197)
        Me.cboRefPriceRule.Name = "cboRefPriceRule"
        Me.cboRefPriceRule.Size = New System.Drawing.Size(146, 19)
        Me.cboRefPriceRule.TabIndex = 360
        Me.cboRefPriceRule.Visible = False
        '
        'cboRefPriceRule2
        '
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.cboRefPriceRule2.Appearance = Appearance2
        Me.cboRefPriceRule2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.cboRefPriceRule2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboRefPriceRule2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboRefPriceRule2.Location = New System.Drawing.Point(230, 222)
        Me.cboRefPriceRule2.Name = "cboRefPriceRule2"
        Me.cboRefPriceRule2.Size = New System.Drawing.Size(146, 19)
        Me.cboRefPriceRule2.TabIndex = 451
        Me.cboRefPriceRule2.Visible = False
        '
        'nmMarze
        '
        Appearance3.Image = My.Resources.Resources.RecycleBin_16
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton1.Appearance = Appearance3
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.AppearanceBased
        EditorButton1.Visible = False
        Me.nmMarze.ButtonsRight.Add(EditorButton1)
        Me.nmMarze.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.ScenicRibbon
        Me.nmMarze.FormatString = "#0.00"
        Me.nmMarze.Location = New System.Drawing.Point(252, 136)
        Me.nmMarze.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmMarze.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmMarze.MaskInput = "nnn.nn"
        Me.nmMarze.Name = "nmMarze"
        Me.nmMarze.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmMarze.Size = New System.Drawing.Size(85, 21)
        Me.nmMarze.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmMarze.TabIndex = 1
        Me.nmMarze.Visible = False
        '
        'nmMinMarze
        '
        Appearance4.Image = My.Resources.Resources.RecycleBin_16
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance4.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton2.Appearance = Appearance4
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ScenicRibbonButton
        EditorButton2.Key = "delete"
        EditorButton2.Visible = False
        Me.nmMinMarze.ButtonsRight.Add(EditorButton2)
        Me.nmMinMarze.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.ScenicRibbon
        Me.nmMinMarze.FormatString = "#0.00"
        Me.nmMinMarze.Location = New System.Drawing.Point(358, 136)
        Me.nmMinMarze.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmMinMarze.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmMinMarze.MaskInput = "nnn.nn"
        Me.nmMinMarze.Name = "nmMinMarze"
        Me.nmMinMarze.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmMinMarze.Size = New System.Drawing.Size(85, 21)
        Me.nmMinMarze.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmMinMarze.TabIndex = 2
        Me.nmMinMarze.Visible = False
        '
        'nmEndPriceCharge
        '
        Appearance5.Image = My.Resources.Resources.RecycleBin_16
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton3.Appearance = Appearance5
        EditorButton3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ScenicRibbonButton
        EditorButton3.Key = "delete"
        EditorButton3.Visible = False
        Me.nmEndPriceCharge.ButtonsRight.Add(EditorButton3)
        Me.nmEndPriceCharge.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.ScenicRibbon
        Me.nmEndPriceCharge.FormatString = "#0.00"
        Me.nmEndPriceCharge.Location = New System.Drawing.Point(449, 136)
        Me.nmEndPriceCharge.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmEndPriceCharge.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmEndPriceCharge.MaskInput = "-nnn.nn"
        Me.nmEndPriceCharge.Name = "nmEndPriceCharge"
        Me.nmEndPriceCharge.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmEndPriceCharge.Size = New System.Drawing.Size(85, 21)
        Me.nmEndPriceCharge.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmEndPriceCharge.TabIndex = 456
        Me.nmEndPriceCharge.Visible = False
        '
        'nmMaxMarze
        '
        Appearance6.Image = My.Resources.Resources.RecycleBin_16
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton4.Appearance = Appearance6
        EditorButton4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.AppearanceBased
        EditorButton4.Key = "delete"
        EditorButton4.Visible = False
        Me.nmMaxMarze.ButtonsRight.Add(EditorButton4)
        Me.nmMaxMarze.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.ScenicRibbon
        Me.nmMaxMarze.FormatString = "#0.00"
        Me.nmMaxMarze.Location = New System.Drawing.Point(358, 109)
        Me.nmMaxMarze.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmMaxMarze.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmMaxMarze.MaskInput = "nnn.nn"
        Me.nmMaxMarze.Name = "nmMaxMarze"
        Me.nmMaxMarze.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmMaxMarze.Size = New System.Drawing.Size(85, 21)
        Me.nmMaxMarze.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmMaxMarze.TabIndex = 3
        Me.nmMaxMarze.Visible = False
        '
        'pnRabaty
        '
        Me.pnRabaty.Controls.Add(Me.CtlSlevy1)
        Me.pnRabaty.Controls.Add(Me._pnRabaty_Toolbars_Dock_Area_Left)
        Me.pnRabaty.Controls.Add(Me._pnRabaty_Toolbars_Dock_Area_Right)
        Me.pnRabaty.Controls.Add(Me._pnRabaty_Toolbars_Dock_Area_Bottom)
        Me.pnRabaty.Controls.Add(Me._pnRabaty_Toolbars_Dock_Area_Top)
        Me.pnRabaty.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnRabaty.Location = New System.Drawing.Point(312, 348)
        Me.pnRabaty.Name = "pnRabaty"
        Me.pnRabaty.Size = New System.Drawing.Size(876, 242)
        Me.pnRabaty.TabIndex = 7
        '
        'CtlSlevy1
        '
        Me.CtlSlevy1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlSlevy1.Location = New System.Drawing.Point(0, 27)
        Me.CtlSlevy1.Name = "CtlSlevy1"
        Me.CtlSlevy1.Size = New System.Drawing.Size(876, 215)
        Me.CtlSlevy1.TabIndex = 0
        '
        'pnStruktura
        '
        Me.pnStruktura.Controls.Add(Me.nmEndPriceCharge)
        Me.pnStruktura.Controls.Add(Me.cboRefPriceRule2)
        Me.pnStruktura.Controls.Add(Me.cboEndPriceRule)
        Me.pnStruktura.Controls.Add(Me.txtSearch)
        Me.pnStruktura.Controls.Add(Me.chkRC)
        Me.pnStruktura.Controls.Add(Me.chkTypSlevy)
        Me.pnStruktura.Controls.Add(Me.cboRefPriceRule)
        Me.pnStruktura.Controls.Add(Me.nmMaxMarze)
        Me.pnStruktura.Controls.Add(Me.nmMarze)
        Me.pnStruktura.Controls.Add(Me.nmMinMarze)
        Me.pnStruktura.Controls.Add(Me.treeStructure)
        Me.pnStruktura.Controls.Add(Me._pnStruktura_Toolbars_Dock_Area_Left)
        Me.pnStruktura.Controls.Add(Me._pnStruktura_Toolbars_Dock_Area_Right)
        Me.pnStruktura.Controls.Add(Me._pnStruktura_Toolbars_Dock_Area_Bottom)
        Me.pnStruktura.Controls.Add(Me._pnStruktura_Toolbars_Dock_Area_Top)
        Me.pnStruktura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnStruktura.Location = New System.Drawing.Point(312, 65)
        Me.pnStruktura.Name = "pnStruktura"
        Me.pnStruktura.Size = New System.Drawing.Size(876, 277)
        Me.pnStruktura.TabIndex = 12
        '
        'cboEndPriceRule
        '
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Me.cboEndPriceRule.Appearance = Appearance7
        Me.cboEndPriceRule.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.cboEndPriceRule.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboEndPriceRule.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboEndPriceRule.Location = New System.Drawing.Point(382, 197)
        Me.cboEndPriceRule.Name = "cboEndPriceRule"
        Me.cboEndPriceRule.Size = New System.Drawing.Size(146, 19)
        Me.cboEndPriceRule.TabIndex = 446
        Me.cboEndPriceRule.Visible = False
        '
        'UltraPanel1
        '
        Appearance8.BackColor = System.Drawing.Color.DodgerBlue
        Appearance8.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.BorderColor = System.Drawing.Color.Gray
        Me.UltraPanel1.Appearance = Appearance8
        Me.UltraPanel1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel1.Location = New System.Drawing.Point(13, 10)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(5, 48)
        Me.UltraPanel1.TabIndex = 13
        '
        'cboRegionlaniCenik
        '
        Me.cboRegionlaniCenik.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.cboRegionlaniCenik.Appearance = Appearance9
        Me.cboRegionlaniCenik.AutoSize = False
        Me.cboRegionlaniCenik.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Appearance10.Image = My.Resources.Resources.GoLeft_16
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance10.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton5.Appearance = Appearance10
        EditorButton5.Key = "B"
        Appearance11.Image = My.Resources.Resources.GoRight_16
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton6.Appearance = Appearance11
        EditorButton6.Key = "F"
        Me.cboRegionlaniCenik.ButtonsLeft.Add(EditorButton5)
        Me.cboRegionlaniCenik.ButtonsLeft.Add(EditorButton6)
        Me.cboRegionlaniCenik.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboRegionlaniCenik.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboRegionlaniCenik.Location = New System.Drawing.Point(637, 40)
        Me.cboRegionlaniCenik.Name = "cboRegionlaniCenik"
        Me.cboRegionlaniCenik.Size = New System.Drawing.Size(225, 19)
        Me.cboRegionlaniCenik.TabIndex = 359
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel3.Controls.Add(Me.btnPriceOptions)
        Me.Panel3.Controls.Add(Me.UltraPanel1)
        Me.Panel3.Controls.Add(Me.btnRCRules)
        Me.Panel3.Controls.Add(Me.btnPriceAreas)
        Me.Panel3.Controls.Add(Me.btnPriceLevels)
        Me.Panel3.Controls.Add(Me.btnManageSupplier)
        Me.Panel3.Controls.Add(Me.UltraLabel5)
        Me.Panel3.Controls.Add(Me.cboRegionlaniCenik)
        Me.Panel3.Controls.Add(Me.chkGlobalPricing)
        Me.Panel3.Controls.Add(Me.lblSupplierInfo)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(312, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(876, 65)
        Me.Panel3.TabIndex = 377
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.DarkGray
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 64)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(876, 1)
        Me.Panel4.TabIndex = 0
        '
        'txtSearch
        '
        Appearance12.BorderColor = System.Drawing.Color.DarkGray
        Me.txtSearch.Appearance = Appearance12
        Me.txtSearch.AutoSize = False
        Me.txtSearch.AutoTranslate = True
        Me.txtSearch.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance13.BackColor = System.Drawing.Color.White
        Appearance13.FontData.Name = "Webdings"
        Appearance13.TextHAlignAsString = "Center"
        Appearance13.TextVAlignAsString = "Middle"
        EditorButton7.Appearance = Appearance13
        EditorButton7.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        EditorButton7.Key = "clear"
        EditorButton7.Text = " "
        EditorButton7.Visible = False
        Me.txtSearch.ButtonsRight.Add(EditorButton7)
        Me.txtSearch.Location = New System.Drawing.Point(98, 163)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.NullText = "Zadejte hledaný text..."
        Appearance14.ForeColor = System.Drawing.Color.DarkGray
        Appearance14.Image = My.Resources.Resources.serach_field_16d
        Me.txtSearch.NullTextAppearance = Appearance14
        Me.txtSearch.Size = New System.Drawing.Size(153, 22)
        Me.txtSearch.TabIndex = 441
        Me.txtSearch.Tag = "main_menu_search"
        Me.txtSearch.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.txtSearch.Visible = False
        '
        'chkRC
        '
        Me.chkRC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkRC.AutoTranslate = True
        Me.chkRC.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkRC.Location = New System.Drawing.Point(664, 164)
        Me.chkRC.Name = "chkRC"
        Me.chkRC.Size = New System.Drawing.Size(68, 20)
        Me.chkRC.TabIndex = 379
        Me.chkRC.Tag = ""
        Me.chkRC.ThreeState = True
        Me.chkRC.Visible = False
        '
        'chkTypSlevy
        '
        Me.chkTypSlevy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkTypSlevy.AutoTranslate = True
        Me.chkTypSlevy.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkTypSlevy.Location = New System.Drawing.Point(738, 165)
        Me.chkTypSlevy.Name = "chkTypSlevy"
        Me.chkTypSlevy.Size = New System.Drawing.Size(68, 20)
        Me.chkTypSlevy.TabIndex = 374
        Me.chkTypSlevy.Tag = ""
        Me.chkTypSlevy.ThreeState = True
        Me.chkTypSlevy.Visible = False
        '
        'treeStructure
        '
        Me.treeStructure.AllowAutoDragScrolling = False
        Me.treeStructure.AllowKeyboardSearch = False
        Appearance15.ForeColor = System.Drawing.Color.Black
        Me.treeStructure.Appearance = Appearance15
        Me.treeStructure.AutoScrollHorizontal = Infragistics.Win.DefaultableBoolean.[False]
        Me.treeStructure.AutoTranslateColumns = True
        Me.treeStructure.AutoTranslateItems = False
        Me.treeStructure.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance16.BorderColor = System.Drawing.Color.Crimson
        Me.treeStructure.ColumnSettings.ActiveCellAppearance = Appearance16
        Me.treeStructure.ColumnSettings.AutoFitColumns = Infragistics.Win.UltraWinTree.AutoFitColumns.ResizeAllColumns
        Me.treeStructure.ColumnSettings.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Rounded4
        Appearance17.BorderColor = System.Drawing.Color.Gainsboro
        Appearance17.ForeColor = System.Drawing.Color.Black
        Me.treeStructure.ColumnSettings.CellAppearance = Appearance17
        Me.treeStructure.ColumnSettings.CellWrapText = Infragistics.Win.DefaultableBoolean.[False]
        Me.treeStructure.ColumnSettings.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsVista
        UltraTreeColumnSet1.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Rounded4
        UltraTreeNodeColumn1.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Disabled
        UltraTreeNodeColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn1.DataType = GetType(String)
        Appearance18.TextHAlignAsString = "Left"
        UltraTreeNodeColumn1.HeaderAppearance = Appearance18
        UltraTreeNodeColumn1.Key = "Nazev"
        UltraTreeNodeColumn1.LayoutInfo.MinimumCellSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn1.LayoutInfo.MinimumLabelSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn1.LayoutInfo.PreferredCellSize = New System.Drawing.Size(190, 0)
        UltraTreeNodeColumn1.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(190, 0)
        UltraTreeNodeColumn1.LayoutInfo.SpanX = 2
        UltraTreeNodeColumn1.LayoutInfo.SpanY = 2
        UltraTreeNodeColumn1.Text = "Skupina"
        UltraTreeNodeColumn2.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.AllowedIfNoDescendants
        UltraTreeNodeColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn2.DataType = GetType(Integer)
        UltraTreeNodeColumn2.EditorComponent = Me.cboRefPriceRule
        UltraTreeNodeColumn2.Key = "RCRule"
        UltraTreeNodeColumn2.LayoutInfo.MinimumCellSize = New System.Drawing.Size(50, 0)
        UltraTreeNodeColumn2.LayoutInfo.MinimumLabelSize = New System.Drawing.Size(50, 0)
        UltraTreeNodeColumn2.LayoutInfo.PreferredCellSize = New System.Drawing.Size(90, 0)
        UltraTreeNodeColumn2.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(90, 0)
        UltraTreeNodeColumn2.Text = "RC Pravidlo"
        UltraTreeNodeColumn3.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.AllowedIfNoDescendants
        UltraTreeNodeColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn3.DataType = GetType(Integer)
        UltraTreeNodeColumn3.EditorComponent = Me.cboRefPriceRule2
        UltraTreeNodeColumn3.Key = "RCRule2"
        UltraTreeNodeColumn3.Text = "RC Pravidlo 2"
        UltraTreeNodeColumn4.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.AllowedIfNoDescendants
        UltraTreeNodeColumn4.AutoSizeMode = Infragistics.Win.UltraWinTree.ColumnAutoSizeMode.None
        UltraTreeNodeColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn4.DataType = GetType(Decimal)
        UltraTreeNodeColumn4.EditorComponent = Me.nmMarze
        UltraTreeNodeColumn4.Format = "#0.00"
        UltraTreeNodeColumn4.Key = "Marze"
        UltraTreeNodeColumn4.LayoutInfo.AllowCellSizing = Infragistics.Win.UltraWinTree.LayoutSizing.None
        UltraTreeNodeColumn4.LayoutInfo.MinimumCellSize = New System.Drawing.Size(50, 0)
        UltraTreeNodeColumn4.LayoutInfo.MinimumLabelSize = New System.Drawing.Size(50, 0)
        UltraTreeNodeColumn4.LayoutInfo.PreferredCellSize = New System.Drawing.Size(90, 0)
        UltraTreeNodeColumn4.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(90, 0)
        UltraTreeNodeColumn4.LayoutInfo.SpanX = 2
        UltraTreeNodeColumn4.LayoutInfo.SpanY = 2
        UltraTreeNodeColumn4.Text = "Marže pro MOC"
        UltraTreeNodeColumn5.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.AllowedIfNoDescendants
        UltraTreeNodeColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        Appearance19.BackColor = System.Drawing.Color.Beige
        UltraTreeNodeColumn5.CellAppearance = Appearance19
        UltraTreeNodeColumn5.DataType = GetType(Decimal)
        UltraTreeNodeColumn5.EditorComponent = Me.nmMinMarze
        UltraTreeNodeColumn5.Format = "#0.00"
        UltraTreeNodeColumn5.Key = "MinMarze"
        UltraTreeNodeColumn5.LayoutInfo.AllowCellSizing = Infragistics.Win.UltraWinTree.LayoutSizing.None
        UltraTreeNodeColumn5.LayoutInfo.MinimumCellSize = New System.Drawing.Size(50, 0)
        UltraTreeNodeColumn5.LayoutInfo.MinimumLabelSize = New System.Drawing.Size(50, 0)
        UltraTreeNodeColumn5.LayoutInfo.PreferredCellSize = New System.Drawing.Size(90, 0)
        UltraTreeNodeColumn5.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(90, 0)
        UltraTreeNodeColumn5.LayoutInfo.SpanX = 2
        UltraTreeNodeColumn5.LayoutInfo.SpanY = 2
        UltraTreeNodeColumn5.Text = "Minimální marže"
        UltraTreeNodeColumn6.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.AllowedIfNoDescendants
        UltraTreeNodeColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn6.DataType = GetType(Decimal)
        UltraTreeNodeColumn6.EditorComponent = Me.nmEndPriceCharge
        UltraTreeNodeColumn6.Format = "#0.00"
        UltraTreeNodeColumn6.Key = "EndPriceCharge"
        UltraTreeNodeColumn6.Text = "MOC +/-(%)"
        UltraTreeNodeColumn7.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.AllowedIfNoDescendants
        UltraTreeNodeColumn7.AllowMoving = Infragistics.Win.Layout.GridBagLayoutAllowMoving.None
        UltraTreeNodeColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn7.DataType = GetType(Integer)
        UltraTreeNodeColumn7.EditorComponent = Me.chkRC
        UltraTreeNodeColumn7.Key = "UseRC"
        UltraTreeNodeColumn7.LayoutInfo.MinimumCellSize = New System.Drawing.Size(30, 0)
        UltraTreeNodeColumn7.LayoutInfo.MinimumLabelSize = New System.Drawing.Size(30, 0)
        UltraTreeNodeColumn7.LayoutInfo.PreferredCellSize = New System.Drawing.Size(30, 0)
        UltraTreeNodeColumn7.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(30, 0)
        UltraTreeNodeColumn7.Text = "RC"
        UltraTreeNodeColumn8.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.AllowedIfNoDescendants
        UltraTreeNodeColumn8.AutoSizeMode = Infragistics.Win.UltraWinTree.ColumnAutoSizeMode.None
        UltraTreeNodeColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        Appearance20.BackColor = System.Drawing.Color.Wheat
        UltraTreeNodeColumn8.CellAppearance = Appearance20
        UltraTreeNodeColumn8.DataType = GetType(Decimal)
        UltraTreeNodeColumn8.EditorComponent = Me.nmMaxMarze
        UltraTreeNodeColumn8.Format = "#0.00"
        UltraTreeNodeColumn8.Key = "MaxMarze"
        UltraTreeNodeColumn8.LayoutInfo.AllowCellSizing = Infragistics.Win.UltraWinTree.LayoutSizing.None
        UltraTreeNodeColumn8.LayoutInfo.MinimumCellSize = New System.Drawing.Size(50, 0)
        UltraTreeNodeColumn8.LayoutInfo.MinimumLabelSize = New System.Drawing.Size(50, 0)
        UltraTreeNodeColumn8.LayoutInfo.PreferredCellSize = New System.Drawing.Size(90, 0)
        UltraTreeNodeColumn8.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(90, 0)
        UltraTreeNodeColumn8.Text = "Maximální marže"
        UltraTreeNodeColumn9.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.AllowedIfNoDescendants
        UltraTreeNodeColumn9.AutoSizeMode = Infragistics.Win.UltraWinTree.ColumnAutoSizeMode.None
        UltraTreeNodeColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn9.DataType = GetType(Integer)
        UltraTreeNodeColumn9.EditorComponent = Me.chkTypSlevy
        UltraTreeNodeColumn9.Key = "TypSlevy"
        UltraTreeNodeColumn9.LayoutInfo.MinimumCellSize = New System.Drawing.Size(50, 0)
        UltraTreeNodeColumn9.LayoutInfo.MinimumLabelSize = New System.Drawing.Size(50, 0)
        UltraTreeNodeColumn9.LayoutInfo.PreferredCellSize = New System.Drawing.Size(85, 0)
        UltraTreeNodeColumn9.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(85, 0)
        UltraTreeNodeColumn9.Text = "Poměr marže"
        UltraTreeNodeColumn10.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        Appearance21.TextHAlignAsString = "Center"
        Appearance21.TextVAlignAsString = "Middle"
        UltraTreeNodeColumn10.CellAppearance = Appearance21
        UltraTreeNodeColumn10.Key = "HsRabat"
        UltraTreeNodeColumn10.LayoutInfo.MinimumCellSize = New System.Drawing.Size(20, 0)
        UltraTreeNodeColumn10.LayoutInfo.MinimumLabelSize = New System.Drawing.Size(20, 0)
        UltraTreeNodeColumn10.LayoutInfo.PreferredCellSize = New System.Drawing.Size(40, 0)
        UltraTreeNodeColumn10.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(40, 0)
        UltraTreeNodeColumn10.Text = "Rabaty"
        UltraTreeColumnSet1.Columns.Add(UltraTreeNodeColumn1)
        UltraTreeColumnSet1.Columns.Add(UltraTreeNodeColumn2)
        UltraTreeColumnSet1.Columns.Add(UltraTreeNodeColumn3)
        UltraTreeColumnSet1.Columns.Add(UltraTreeNodeColumn4)
        UltraTreeColumnSet1.Columns.Add(UltraTreeNodeColumn5)
        UltraTreeColumnSet1.Columns.Add(UltraTreeNodeColumn6)
        UltraTreeColumnSet1.Columns.Add(UltraTreeNodeColumn7)
        UltraTreeColumnSet1.Columns.Add(UltraTreeNodeColumn8)
        UltraTreeColumnSet1.Columns.Add(UltraTreeNodeColumn9)
        UltraTreeColumnSet1.Columns.Add(UltraTreeNodeColumn10)
        Me.treeStructure.ColumnSettings.RootColumnSet = UltraTreeColumnSet1
        Me.tbMainTools.SetContextMenuUltra(Me.treeStructure, "mnPopUp")
        Me.treeStructure.DisplayStyle = Infragistics.Win.UltraWinTree.UltraTreeDisplayStyle.WindowsVista
        Me.treeStructure.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeStructure.FullRowSelect = True
        Me.treeStructure.HideExpansionIndicators = Infragistics.Win.UltraWinTree.HideExpansionIndicators.ReserveSpaceForIndicators
        Me.treeStructure.HideSelection = False
        Me.treeStructure.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.treeStructure.IncludeCollapsedDescendantsOnRangeSelection = Infragistics.Win.DefaultableBoolean.[False]
        Me.treeStructure.Location = New System.Drawing.Point(0, 30)
        Me.treeStructure.Name = "treeStructure"
        Me.treeStructure.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
        UltraTreeNode1.Text = ""
        UltraTreeNode2.Text = ""
        UltraTreeNode3.Text = ""
        Me.treeStructure.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode1, UltraTreeNode2, UltraTreeNode3})
        Override1.AllowAutoDragExpand = Infragistics.Win.UltraWinTree.AllowAutoDragExpand.ExpandOnDragHoverWhenExpansionIndicatorVisible
        Override1.AllowCopy = Infragistics.Win.DefaultableBoolean.[False]
        Override1.AllowCut = Infragistics.Win.DefaultableBoolean.[False]
        Override1.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Override1.AllowPaste = Infragistics.Win.DefaultableBoolean.[False]
        Override1.BorderStyleNode = Infragistics.Win.UIElementBorderStyle.Solid
        Override1.CellClickAction = Infragistics.Win.UltraWinTree.CellClickAction.EditCell
        Override1.Multiline = Infragistics.Win.DefaultableBoolean.[False]
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Override1.NodeAppearance = Appearance22
        Override1.SelectionType = Infragistics.Win.UltraWinTree.SelectType.None
        Override1.ShowEditorButtons = Infragistics.Win.UltraWinTree.ShowEditorButtons.ForSelectedNodeRegardlessOfFocus
        Override1.ShowExpansionIndicator = Infragistics.Win.UltraWinTree.ShowExpansionIndicator.CheckOnDisplay
        Override1.Sort = Infragistics.Win.UltraWinTree.SortType.Descending
        Me.treeStructure.Override = Override1
        Me.treeStructure.Scrollable = Infragistics.Win.UltraWinTree.Scrollbar.Both
        Me.treeStructure.ScrollBounds = Infragistics.Win.UltraWinTree.ScrollBounds.ScrollToFill
        Me.treeStructure.Size = New System.Drawing.Size(876, 247)
        Me.treeStructure.TabIndex = 0
        Me.treeStructure.UpdateMode = Infragistics.Win.UltraWinTree.UpdateMode.OnActiveNodeChange
        Me.treeStructure.UseAppStyling = False
        Me.treeStructure.ViewStyle = Infragistics.Win.UltraWinTree.ViewStyle.OutlookExpress
        '
        '_pnStruktura_Toolbars_Dock_Area_Left
        '
        Me._pnStruktura_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnStruktura_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._pnStruktura_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._pnStruktura_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnStruktura_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 30)
        Me._pnStruktura_Toolbars_Dock_Area_Left.Name = "_pnStruktura_Toolbars_Dock_Area_Left"
        Me._pnStruktura_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 247)
        Me._pnStruktura_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbMainTools
        '
        'tbMainTools
        '
        Me.tbMainTools.AutoTranslate = True
        Me.tbMainTools.DesignerFlags = 1
        Me.tbMainTools.DockWithinContainer = Me.pnStruktura
        Me.tbMainTools.ShowFullMenusDelay = 500
        Me.tbMainTools.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.InstanceProps.IsFirstInGroup = True
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        ButtonTool5.InstanceProps.IsFirstInGroup = True
        PopupMenuTool3.InstanceProps.IsFirstInGroup = True
        LabelTool1.InstanceProps.Width = 25
        ControlContainerTool1.ControlName = "txtSearch"
        ControlContainerTool1.InstanceProps.Width = 153
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, ButtonTool1, ButtonTool2, PopupMenuTool2, ButtonTool3, ButtonTool4, ButtonTool5, PopupMenuTool3, LabelTool1, ButtonTool6, ButtonTool7, ControlContainerTool1, ButtonTool8})
        UltraToolbar1.Text = "toolsDefault"
        Me.tbMainTools.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.tbMainTools.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbMainTools.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.tbMainTools.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Caption
        Me.tbMainTools.ToolbarSettings.PaddingBottom = 2
        Me.tbMainTools.ToolbarSettings.PaddingTop = 1
        Appearance23.Image = My.Resources.Resources.Refresh_16
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance23
        ButtonTool9.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool9.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool9.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Appearance24.Image = My.Resources.Resources.tools_16_blue
        ButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance24
        ButtonTool10.SharedPropsInternal.Caption = "Výpočet MOC"
        ButtonTool10.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance25.Image = My.Resources.Resources.expand_16
        ButtonTool11.SharedPropsInternal.AppearancesSmall.Appearance = Appearance25
        ButtonTool11.SharedPropsInternal.Caption = "Rozbalit vše"
        Appearance26.Image = My.Resources.Resources.collapse_16
        ButtonTool12.SharedPropsInternal.AppearancesSmall.Appearance = Appearance26
        ButtonTool12.SharedPropsInternal.Caption = "Sbalit vše"
        Appearance27.Image = My.Resources.Resources.RecycleBin_16
        ButtonTool13.SharedPropsInternal.AppearancesSmall.Appearance = Appearance27
        ButtonTool13.SharedPropsInternal.Caption = "Zrušit všechna nastavení marží"
        LabelTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        LabelTool2.SharedPropsInternal.Spring = True
        PopupMenuTool4.SharedPropsInternal.Caption = "Nástroje"
        ButtonTool16.InstanceProps.IsFirstInGroup = True
        ButtonTool17.InstanceProps.IsFirstInGroup = True
        ButtonTool18.InstanceProps.IsFirstInGroup = True
        PopupMenuTool5.InstanceProps.IsFirstInGroup = True
        ButtonTool21.InstanceProps.IsFirstInGroup = True
        PopupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool14, ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18, ButtonTool19, PopupMenuTool5, ButtonTool20, ButtonTool21, ButtonTool22})
        Appearance28.Image = My.Resources.Resources.RecycleBin_16
        ButtonTool23.SharedPropsInternal.AppearancesSmall.Appearance = Appearance28
        ButtonTool23.SharedPropsInternal.Caption = "Zrušit všechna nastavení marží a rabatů"
        Appearance29.Image = My.Resources.Resources.SaveDown_16
        PopupMenuTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance29
        PopupMenuTool6.SharedPropsInternal.Caption = "Import"
        PopupMenuTool6.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        PopupMenuTool6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool24, ButtonTool25, ButtonTool26})
        Appearance30.Image = My.Resources.Resources.SaveDown_16
        ButtonTool27.SharedPropsInternal.AppearancesSmall.Appearance = Appearance30
        ButtonTool27.SharedPropsInternal.Caption = "Import maloobchodních cen (MOC)"
        Appearance31.Image = My.Resources.Resources.SaveDown_16
        ButtonTool28.SharedPropsInternal.AppearancesSmall.Appearance = Appearance31
        ButtonTool28.SharedPropsInternal.Caption = "Import nákupních cen (NC)"
        Appearance32.Image = My.Resources.Resources.Export_24
        ButtonTool29.SharedPropsInternal.AppearancesSmall.Appearance = Appearance32
        ButtonTool29.SharedPropsInternal.Caption = "Export karet s rozdílnou skladovou a nákupní cenou"
        Appearance33.Image = My.Resources.Resources.tools_16_blue
        ButtonTool30.SharedPropsInternal.AppearancesSmall.Appearance = Appearance33
        ButtonTool30.SharedPropsInternal.Caption = "Výpočet NC (RC)"
        ButtonTool30.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        PopupMenuTool7.SharedPropsInternal.Caption = "mnPopUp"
        ButtonTool33.InstanceProps.IsFirstInGroup = True
        ButtonTool35.InstanceProps.IsFirstInGroup = True
        ButtonTool37.InstanceProps.IsFirstInGroup = True
        PopupMenuTool7.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool31, ButtonTool32, ButtonTool33, ButtonTool34, ButtonTool35, ButtonTool36, ButtonTool37})
        Appearance34.Image = My.Resources.Resources.SaveDown_16
        ButtonTool38.SharedPropsInternal.AppearancesSmall.Appearance = Appearance34
        ButtonTool38.SharedPropsInternal.Caption = "Import PC/SLEVA"
        ControlContainerTool2.ControlName = "txtSearch"
        ControlContainerTool2.SharedPropsInternal.Caption = "Hledani"
        ControlContainerTool2.SharedPropsInternal.Width = 153
        Appearance35.Image = My.Resources.Resources.tools_16
        ButtonTool39.SharedPropsInternal.AppearancesSmall.Appearance = Appearance35
        ButtonTool39.SharedPropsInternal.Caption = "Vyčistit PC"
        ButtonTool39.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance36.Image = My.Resources.Resources.Copy
        ButtonTool40.SharedPropsInternal.AppearancesSmall.Appearance = Appearance36
        ButtonTool40.SharedPropsInternal.Caption = "Kopírovat nastavení cen"
        Appearance37.Image = My.Resources.Resources.Database_List
        PopupMenuTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance37
        PopupMenuTool8.SharedPropsInternal.Caption = "Zálohování"
        PopupMenuTool8.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool41, ButtonTool42})
        Appearance38.Image = My.Resources.Resources.Database_List_Move_Down
        ButtonTool43.SharedPropsInternal.AppearancesSmall.Appearance = Appearance38
        ButtonTool43.SharedPropsInternal.Caption = "Zálohovat nastavení"
        ButtonTool43.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftB
        Appearance39.Image = My.Resources.Resources.Database_List_Move_Up
        ButtonTool44.SharedPropsInternal.AppearancesSmall.Appearance = Appearance39
        ButtonTool44.SharedPropsInternal.Caption = "Obnovit ze zálohy"
        Me.tbMainTools.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, LabelTool2, PopupMenuTool4, ButtonTool23, PopupMenuTool6, ButtonTool27, ButtonTool28, ButtonTool29, ButtonTool30, PopupMenuTool7, ButtonTool38, ControlContainerTool2, ButtonTool39, ButtonTool40, PopupMenuTool8, ButtonTool43, ButtonTool44})
        '
        '_pnStruktura_Toolbars_Dock_Area_Right
        '
        Me._pnStruktura_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnStruktura_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._pnStruktura_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._pnStruktura_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnStruktura_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(876, 30)
        Me._pnStruktura_Toolbars_Dock_Area_Right.Name = "_pnStruktura_Toolbars_Dock_Area_Right"
        Me._pnStruktura_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 247)
        Me._pnStruktura_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tbMainTools
        '
        '_pnStruktura_Toolbars_Dock_Area_Bottom
        '
        Me._pnStruktura_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnStruktura_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._pnStruktura_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._pnStruktura_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnStruktura_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 277)
        Me._pnStruktura_Toolbars_Dock_Area_Bottom.Name = "_pnStruktura_Toolbars_Dock_Area_Bottom"
        Me._pnStruktura_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(876, 0)
        Me._pnStruktura_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbMainTools
        '
        '_pnStruktura_Toolbars_Dock_Area_Top
        '
        Me._pnStruktura_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnStruktura_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._pnStruktura_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._pnStruktura_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnStruktura_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._pnStruktura_Toolbars_Dock_Area_Top.Name = "_pnStruktura_Toolbars_Dock_Area_Top"
        Me._pnStruktura_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(876, 30)
        Me._pnStruktura_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbMainTools
        '
        'btnPriceOptions
        '
        Appearance40.BackColor = System.Drawing.Color.LightGray
        Appearance40.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance40.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Appearance40.BorderColor = System.Drawing.Color.DarkGray
        Appearance40.FontData.BoldAsString = "False"
        Appearance40.TextHAlignAsString = "Center"
        Appearance40.TextVAlignAsString = "Middle"
        Me.btnPriceOptions.Appearance = Appearance40
        Me.btnPriceOptions.AutoTranslate = True
        Me.btnPriceOptions.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.btnPriceOptions.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.btnPriceOptions.Checked = False
        Appearance41.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance41.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance41.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance41.ForeColor = System.Drawing.Color.White
        Me.btnPriceOptions.HotTrackAppearance = Appearance41
        Me.btnPriceOptions.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnPriceOptions.Location = New System.Drawing.Point(309, 35)
        Me.btnPriceOptions.Name = "btnPriceOptions"
        Me.btnPriceOptions.Size = New System.Drawing.Size(134, 23)
        Me.btnPriceOptions.TabIndex = 364
        Me.btnPriceOptions.Text = "Možnosti cen"
        Me.btnPriceOptions.UseAppStyling = False
        Me.btnPriceOptions.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnPriceOptions.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnRCRules
        '
        Me.btnRCRules.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance42.BackColor = System.Drawing.Color.LightGray
        Appearance42.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance42.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Appearance42.BorderColor = System.Drawing.Color.DarkGray
        Appearance42.FontData.BoldAsString = "False"
        Appearance42.TextHAlignAsString = "Center"
        Appearance42.TextVAlignAsString = "Middle"
        Me.btnRCRules.Appearance = Appearance42
        Me.btnRCRules.AutoTranslate = True
        Me.btnRCRules.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.btnRCRules.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.btnRCRules.Checked = False
        Appearance43.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance43.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance43.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance43.ForeColor = System.Drawing.Color.White
        Me.btnRCRules.HotTrackAppearance = Appearance43
        Me.btnRCRules.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnRCRules.Location = New System.Drawing.Point(541, 10)
        Me.btnRCRules.Name = "btnRCRules"
        Me.btnRCRules.Size = New System.Drawing.Size(90, 23)
        Me.btnRCRules.TabIndex = 363
        Me.btnRCRules.Text = "Pravidla RC"
        Me.btnRCRules.UseAppStyling = False
        Me.btnRCRules.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnRCRules.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnPriceAreas
        '
        Me.btnPriceAreas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance44.BackColor = System.Drawing.Color.LightGray
        Appearance44.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance44.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Appearance44.BorderColor = System.Drawing.Color.DarkGray
        Appearance44.FontData.BoldAsString = "False"
        Appearance44.TextHAlignAsString = "Center"
        Appearance44.TextVAlignAsString = "Middle"
        Me.btnPriceAreas.Appearance = Appearance44
        Me.btnPriceAreas.AutoTranslate = True
        Me.btnPriceAreas.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.btnPriceAreas.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.btnPriceAreas.Checked = False
        Appearance45.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance45.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance45.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance45.ForeColor = System.Drawing.Color.White
        Me.btnPriceAreas.HotTrackAppearance = Appearance45
        Me.btnPriceAreas.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnPriceAreas.Location = New System.Drawing.Point(753, 10)
        Me.btnPriceAreas.Name = "btnPriceAreas"
        Me.btnPriceAreas.Size = New System.Drawing.Size(109, 23)
        Me.btnPriceAreas.TabIndex = 362
        Me.btnPriceAreas.Text = "Cenové regiony"
        Me.btnPriceAreas.UseAppStyling = False
        Me.btnPriceAreas.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnPriceAreas.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnPriceLevels
        '
        Me.btnPriceLevels.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance46.BackColor = System.Drawing.Color.LightGray
        Appearance46.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance46.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Appearance46.BorderColor = System.Drawing.Color.DarkGray
        Appearance46.FontData.BoldAsString = "False"
        Appearance46.TextHAlignAsString = "Center"
        Appearance46.TextVAlignAsString = "Middle"
        Me.btnPriceLevels.Appearance = Appearance46
        Me.btnPriceLevels.AutoTranslate = True
        Me.btnPriceLevels.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.btnPriceLevels.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.btnPriceLevels.Checked = False
        Appearance47.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance47.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance47.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance47.ForeColor = System.Drawing.Color.White
        Me.btnPriceLevels.HotTrackAppearance = Appearance47
        Me.btnPriceLevels.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnPriceLevels.Location = New System.Drawing.Point(637, 10)
        Me.btnPriceLevels.Name = "btnPriceLevels"
        Me.btnPriceLevels.Size = New System.Drawing.Size(110, 23)
        Me.btnPriceLevels.TabIndex = 361
        Me.btnPriceLevels.Text = "Cenové hladiny"
        Me.btnPriceLevels.UseAppStyling = False
        Me.btnPriceLevels.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnPriceLevels.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnManageSupplier
        '
        Appearance48.BackColor = System.Drawing.Color.LightGray
        Appearance48.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance48.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Appearance48.BorderColor = System.Drawing.Color.DarkGray
        Appearance48.FontData.BoldAsString = "False"
        Appearance48.TextHAlignAsString = "Center"
        Appearance48.TextVAlignAsString = "Middle"
        Me.btnManageSupplier.Appearance = Appearance48
        Me.btnManageSupplier.AutoTranslate = True
        Me.btnManageSupplier.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.btnManageSupplier.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.btnManageSupplier.Checked = False
        Appearance49.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance49.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance49.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance49.ForeColor = System.Drawing.Color.White
        Me.btnManageSupplier.HotTrackAppearance = Appearance49
        Me.btnManageSupplier.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnManageSupplier.Location = New System.Drawing.Point(309, 10)
        Me.btnManageSupplier.Name = "btnManageSupplier"
        Me.btnManageSupplier.Size = New System.Drawing.Size(134, 23)
        Me.btnManageSupplier.TabIndex = 7
        Me.btnManageSupplier.Text = "Správa dodavatele"
        Me.btnManageSupplier.UseAppStyling = False
        Me.btnManageSupplier.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnManageSupplier.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance50.TextHAlignAsString = "Right"
        Appearance50.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance50
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(485, 40)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(146, 19)
        Me.UltraLabel5.TabIndex = 360
        Me.UltraLabel5.Tag = ""
        Me.UltraLabel5.Text = "Nastavení pro region:"
        '
        'chkGlobalPricing
        '
        Appearance54.BackColor = System.Drawing.Color.Transparent
        Appearance54.BorderColor = System.Drawing.Color.Transparent
        Appearance54.Image = resources.GetObject("Appearance54.Image")
        Appearance54.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkGlobalPricing.Appearance = Appearance54
        Me.chkGlobalPricing.BackColor = System.Drawing.Color.Transparent
        Me.chkGlobalPricing.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkGlobalPricing.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Appearance55.BackColor = System.Drawing.Color.Transparent
        Appearance55.BorderColor = System.Drawing.Color.Transparent
        Appearance55.Image = resources.GetObject("Appearance55.Image")
        Appearance55.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkGlobalPricing.CheckedAppearance = Appearance55
        Me.chkGlobalPricing.Location = New System.Drawing.Point(28, 35)
        Me.chkGlobalPricing.Name = "chkGlobalPricing"
        Me.chkGlobalPricing.Size = New System.Drawing.Size(275, 22)
        Me.chkGlobalPricing.Style = Infragistics.Win.EditCheckStyle.Button
        Me.chkGlobalPricing.TabIndex = 3
        Me.chkGlobalPricing.Text = "Přebírat globální cenovou politiku"
        Me.chkGlobalPricing.UseAppStyling = False
        Me.chkGlobalPricing.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblSupplierInfo
        '
        Appearance51.BackColor = System.Drawing.Color.Transparent
        Appearance51.FontData.BoldAsString = "False"
        Appearance51.FontData.SizeInPoints = 12.0!
        Appearance51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance51.TextVAlignAsString = "Middle"
        Me.lblSupplierInfo.Appearance = Appearance51
        Me.lblSupplierInfo.AutoTranslate = True
        Me.lblSupplierInfo.Location = New System.Drawing.Point(28, 10)
        Me.lblSupplierInfo.Name = "lblSupplierInfo"
        Me.lblSupplierInfo.Padding = New System.Drawing.Size(0, 1)
        Me.lblSupplierInfo.Size = New System.Drawing.Size(275, 23)
        Me.lblSupplierInfo.TabIndex = 2
        Me.lblSupplierInfo.Text = "Globální nastavení"
        '
        'IFormSplitter2
        '
        Me.IFormSplitter2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.IFormSplitter2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.IFormSplitter2.Location = New System.Drawing.Point(312, 342)
        Me.IFormSplitter2.Name = "IFormSplitter2"
        Me.IFormSplitter2.RestoreExtent = 6
        Me.IFormSplitter2.Size = New System.Drawing.Size(876, 6)
        Me.IFormSplitter2.TabIndex = 381
        Me.IFormSplitter2.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        '_pnRabaty_Toolbars_Dock_Area_Left
        '
        Me._pnRabaty_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnRabaty_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._pnRabaty_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._pnRabaty_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnRabaty_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._pnRabaty_Toolbars_Dock_Area_Left.Name = "_pnRabaty_Toolbars_Dock_Area_Left"
        Me._pnRabaty_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 215)
        Me._pnRabaty_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbRabaty
        '
        'tbRabaty
        '
        Me.tbRabaty.AutoTranslate = True
        Me.tbRabaty.DesignerFlags = 1
        Me.tbRabaty.DockWithinContainer = Me.pnRabaty
        Me.tbRabaty.ShowFullMenusDelay = 500
        Me.tbRabaty.ShowQuickCustomizeButton = False
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 0
        ButtonTool45.InstanceProps.IsFirstInGroup = True
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool9, ButtonTool45, ButtonTool46, LabelTool3, ButtonTool47})
        UltraToolbar2.Text = "ToolsDefault"
        Me.tbRabaty.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar2})
        Me.tbRabaty.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbRabaty.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.tbRabaty.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Caption
        Appearance52.Image = My.Resources.Resources.RecycleBin_16
        ButtonTool48.SharedPropsInternal.AppearancesSmall.Appearance = Appearance52
        ButtonTool48.SharedPropsInternal.Caption = "Zrušit nastavení rabatů označené hladiny"
        ButtonTool48.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool48.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlD
        Appearance53.Image = My.Resources.Resources.RecycleBin_16
        ButtonTool49.SharedPropsInternal.AppearancesSmall.Appearance = Appearance53
        ButtonTool49.SharedPropsInternal.Caption = "Zrušit nastavení rabatů všech hladin"
        ButtonTool49.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool49.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlDel
        PopupMenuTool10.SharedPropsInternal.Caption = "Možnosti"
        ButtonTool51.InstanceProps.IsFirstInGroup = True
        PopupMenuTool10.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool50, ButtonTool51})
        LabelTool4.SharedPropsInternal.Spring = True
        Appearance56.Image = My.Resources.Resources.Refresh_16
        ButtonTool52.SharedPropsInternal.AppearancesSmall.Appearance = Appearance56
        ButtonTool52.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool52.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Me.tbRabaty.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool48, ButtonTool49, PopupMenuTool10, LabelTool4, ButtonTool52})
        '
        '_pnRabaty_Toolbars_Dock_Area_Right
        '
        Me._pnRabaty_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnRabaty_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._pnRabaty_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._pnRabaty_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnRabaty_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(876, 27)
        Me._pnRabaty_Toolbars_Dock_Area_Right.Name = "_pnRabaty_Toolbars_Dock_Area_Right"
        Me._pnRabaty_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 215)
        Me._pnRabaty_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tbRabaty
        '
        '_pnRabaty_Toolbars_Dock_Area_Bottom
        '
        Me._pnRabaty_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnRabaty_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._pnRabaty_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._pnRabaty_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnRabaty_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 242)
        Me._pnRabaty_Toolbars_Dock_Area_Bottom.Name = "_pnRabaty_Toolbars_Dock_Area_Bottom"
        Me._pnRabaty_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(876, 0)
        Me._pnRabaty_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbRabaty
        '
        '_pnRabaty_Toolbars_Dock_Area_Top
        '
        Me._pnRabaty_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnRabaty_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._pnRabaty_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._pnRabaty_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnRabaty_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._pnRabaty_Toolbars_Dock_Area_Top.Name = "_pnRabaty_Toolbars_Dock_Area_Top"
        Me._pnRabaty_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(876, 27)
        Me._pnRabaty_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbRabaty
        '
        'IFormSplitter1
        '
        Me.IFormSplitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.IFormSplitter1.Location = New System.Drawing.Point(306, 0)
        Me.IFormSplitter1.Name = "IFormSplitter1"
        Me.IFormSplitter1.RestoreExtent = 0
        Me.IFormSplitter1.Size = New System.Drawing.Size(6, 590)
        Me.IFormSplitter1.TabIndex = 380
        Me.IFormSplitter1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'CtlSuppliers1
        '
        Me.CtlSuppliers1.Dock = System.Windows.Forms.DockStyle.Left
        Me.CtlSuppliers1.Location = New System.Drawing.Point(0, 0)
        Me.CtlSuppliers1.Name = "CtlSuppliers1"
        Me.CtlSuppliers1.Size = New System.Drawing.Size(306, 590)
        Me.CtlSuppliers1.TabIndex = 378
        '
        'ctlStructure
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnStruktura)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.IFormSplitter2)
        Me.Controls.Add(Me.pnRabaty)
        Me.Controls.Add(Me.IFormSplitter1)
        Me.Controls.Add(Me.CtlSuppliers1)
        Me.MinimumSize = New System.Drawing.Size(530, 0)
        Me.Name = "ctlStructure"
        Me.Size = New System.Drawing.Size(1188, 590)
        CType(Me.cboRefPriceRule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRefPriceRule2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMarze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMinMarze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmEndPriceCharge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMaxMarze, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnRabaty.ResumeLayout(False)
        Me.pnStruktura.ResumeLayout(False)
        Me.pnStruktura.PerformLayout()
        CType(Me.cboEndPriceRule, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanel1.ResumeLayout(False)
        CType(Me.cboRegionlaniCenik, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.txtSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTypSlevy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.treeStructure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbMainTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGlobalPricing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbRabaty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
