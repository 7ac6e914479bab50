<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlEshopStructure
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents UltraTree1 As Ixleza.Controls.ITreeView

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents ImgFolders32 As System.Windows.Forms.ImageList
    Friend WithEvents imgFolders16 As System.Windows.Forms.ImageList
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeNode1 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode2 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode3 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlEshopStructure))
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim PopupMenu As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Složka")
        Dim btnNew As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Nová")
        Dim btnRename As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Přejmenovat")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim btnRefresh As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim PopupMenuFolder As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Složka")
        Dim btnNewPOPUP As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Nová")
        Dim btnPastePOPUP As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vložit")
        Dim btnCopyPOPUP As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Kopírovat")
        Dim btnCutPOPUP As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vyjmout")
        Dim btnSetting As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Setting")
        Dim btnRootAdd As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RootFolderAdd")
        Dim btnRootRemove As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RootFolderRemove")
        Dim btnAddTop As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddTop")
        Dim btnRemoveTop As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RemoveTop")
        Dim btnAddRelated As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddRelated")
        Dim btnRenamePOPUP As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Přejmenovat")
        Dim btnDeletePOPUP As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Odstranit")
        Dim btnRefreshPOPUP As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim PopupMenuSettings As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Nástroje")
        Dim btnNewRoot As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Nová")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnPasteRoot As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vložit")
        Dim btnCopyRoot As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Kopírovat")
        Dim btnCutRoot As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vyjmout")
        Dim btnRenameRoot As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Přejmenovat")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnDeleteRoot As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Odstranit")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnRefreshRoot As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnProperties As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vlastnosti")
        Dim btnImportFolder As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Importovat")
        Dim btnRestore As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Obnovit")
        Dim btnSettingRoot As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Setting")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnRootAddRoot As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RootFolderAdd")
        Dim btnRootRemoveRoot As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RootFolderRemove")
        Dim btnAddTopROOT As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddTop")
        Dim btnRemoveTopROOT As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RemoveTop")
        Dim btnAddRelatedROOT As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddRelated")
        Dim LabelToolRoot As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Me.UltraTree1 = New Ixleza.Controls.ITreeView()
        Me.ImgFolders32 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgFolders16 = New System.Windows.Forms.ImageList(Me.components)
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        CType(Me.UltraTree1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTree1
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.Transparent
        Me.UltraTree1.Appearance = Appearance1
        Me.UltraTree1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.UltraTree1, "Složka")
        Me.UltraTree1.DisplayStyle = Infragistics.Win.UltraWinTree.UltraTreeDisplayStyle.WindowsVista
        Me.UltraTree1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTree1.HideExpansionIndicators = Infragistics.Win.UltraWinTree.HideExpansionIndicators.Leaves
        Me.UltraTree1.HideSelection = False
        Me.UltraTree1.ImageList = Me.ImgFolders32
        Me.UltraTree1.Location = New System.Drawing.Point(0, 27)
        Me.UltraTree1.Name = "UltraTree1"
        UltraTreeNode2.Text = "Test child node 1"
        UltraTreeNode3.Text = "Test child node 2"
        UltraTreeNode1.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode2, UltraTreeNode3})
        UltraTreeNode1.Text = "Test root node"
        Me.UltraTree1.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode1})
        Override1.SelectionType = Infragistics.Win.UltraWinTree.SelectType.[Single]
        Me.UltraTree1.Override = Override1
        Me.UltraTree1.Size = New System.Drawing.Size(416, 477)
        Me.UltraTree1.TabIndex = 11
        '
        'ImgFolders32
        '
        Me.ImgFolders32.ImageStream = CType(resources.GetObject("ImgFolders32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgFolders32.TransparentColor = System.Drawing.Color.White
        Me.ImgFolders32.Images.SetKeyName(0, "Folder closed_32.png")
        Me.ImgFolders32.Images.SetKeyName(1, "Folder open_32.png")
        Me.ImgFolders32.Images.SetKeyName(2, "Recycled_32.png")
        Me.ImgFolders32.Images.SetKeyName(3, "Favorites_32.png")
        Me.ImgFolders32.Images.SetKeyName(4, "Hd_32.png")
        '
        'imgFolders16
        '
        Me.imgFolders16.ImageStream = CType(resources.GetObject("imgFolders16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgFolders16.TransparentColor = System.Drawing.Color.Transparent
        Me.imgFolders16.Images.SetKeyName(0, "Folder closed_16.png")
        Me.imgFolders16.Images.SetKeyName(1, "Recycled_16.png")
        Me.imgFolders16.Images.SetKeyName(2, "Calendar Multiweek_16.png")
        Me.imgFolders16.Images.SetKeyName(3, "Storage_16.png")
        Me.imgFolders16.Images.SetKeyName(4, "Hd_16.png")
        '
        '_Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Left
        '
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Left.Name = "_Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Left"
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 477)
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Right
        '
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(416, 27)
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Right.Name = "_Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Right"
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 477)
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Top
        '
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Top.Name = "_Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Top"
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(416, 27)
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Bottom
        '
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 504)
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Bottom.Name = "_Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Bottom"
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(416, 0)
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        '
        'UltraToolbar1
        '
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        btnNew.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenu, btnNew, btnRename, LabelTool1, btnRefresh})
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        PopupMenuFolder.SharedPropsInternal.Caption = "Složka"
        PopupMenuFolder.SharedPropsInternal.Tag = "<LS:136#>"
        btnPastePOPUP.InstanceProps.IsFirstInGroup = True
        btnSetting.InstanceProps.IsFirstInGroup = True
        btnRootAdd.InstanceProps.IsFirstInGroup = True
        btnAddTop.InstanceProps.IsFirstInGroup = True
        btnAddRelated.InstanceProps.IsFirstInGroup = True
        btnRenamePOPUP.InstanceProps.IsFirstInGroup = True
        btnRefreshPOPUP.InstanceProps.IsFirstInGroup = True
        PopupMenuFolder.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btnNewPOPUP, btnPastePOPUP, btnCopyPOPUP, btnCutPOPUP, btnSetting, btnRootAdd, btnRootRemove, btnAddTop, btnRemoveTop, btnAddRelated, btnRenamePOPUP, btnDeletePOPUP, btnRefreshPOPUP})
        PopupMenuSettings.SharedPropsInternal.Caption = "Nástroje"
        PopupMenuSettings.SharedPropsInternal.Tag = "<LS:137#>"
        Appearance2.Image = Global.IxleZa.Produkty.My.Resources.Resources._New
        btnNewRoot.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        btnNewRoot.SharedPropsInternal.Caption = "Nová složka"
        btnNewRoot.SharedPropsInternal.Category = "Složka"
        btnNewRoot.SharedPropsInternal.Tag = "<LS:138#>"
        btnPasteRoot.SharedPropsInternal.Caption = "Vložit"
        btnPasteRoot.SharedPropsInternal.Category = "Složka"
        btnPasteRoot.SharedPropsInternal.Tag = "<LS:139#>"
        btnPasteRoot.SharedPropsInternal.Visible = False
        btnCopyRoot.SharedPropsInternal.Caption = "Kopírovat"
        btnCopyRoot.SharedPropsInternal.Category = "Složka"
        btnCopyRoot.SharedPropsInternal.Tag = "<LS:140#>"
        btnCopyRoot.SharedPropsInternal.Visible = False
        btnCutRoot.SharedPropsInternal.Caption = "Vyjmout"
        btnCutRoot.SharedPropsInternal.Category = "Složka"
        btnCutRoot.SharedPropsInternal.Tag = "<LS:141#>"
        btnCutRoot.SharedPropsInternal.Visible = False
        Appearance3.Image = Global.IxleZa.Produkty.My.Resources.Resources.Rename_16
        btnRenameRoot.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        btnRenameRoot.SharedPropsInternal.Caption = "Přejmenovat"
        btnRenameRoot.SharedPropsInternal.Category = "Složka"
        btnRenameRoot.SharedPropsInternal.Tag = "<LS:142#>"
        Appearance4.Image = Global.IxleZa.Produkty.My.Resources.Resources.Delete
        btnDeleteRoot.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        btnDeleteRoot.SharedPropsInternal.Caption = "Odstranit"
        btnDeleteRoot.SharedPropsInternal.Category = "Složka"
        btnDeleteRoot.SharedPropsInternal.Tag = "<LS:143#>"
        Appearance5.Image = Global.IxleZa.Produkty.My.Resources.Resources.Refresh_16
        btnRefreshRoot.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        btnRefreshRoot.SharedPropsInternal.Caption = "Aktualizovat"
        btnRefreshRoot.SharedPropsInternal.Category = "Složka"
        btnRefreshRoot.SharedPropsInternal.Tag = "<LS:144#>"
        btnProperties.SharedPropsInternal.Caption = "Vlastnosti složky"
        btnProperties.SharedPropsInternal.Category = "Složka"
        btnProperties.SharedPropsInternal.Tag = "<LS:145#>"
        btnImportFolder.SharedPropsInternal.Caption = "Importovat složku"
        btnImportFolder.SharedPropsInternal.Category = "Složka"
        btnImportFolder.SharedPropsInternal.Tag = "<LS:146#>"
        btnRestore.SharedPropsInternal.Caption = "Obnovit"
        btnRestore.SharedPropsInternal.Tag = "<LS:147#>"
        Appearance6.Image = Global.IxleZa.Produkty.My.Resources.Resources.Options_16
        btnSettingRoot.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        btnSettingRoot.SharedPropsInternal.Caption = "Detailní nastavení"
        btnRootAddRoot.SharedPropsInternal.Caption = "Přidat mezi kořenové složky"
        btnRootRemoveRoot.SharedPropsInternal.Caption = "Ubrat z kořenových složek"
        btnAddTopROOT.SharedPropsInternal.Caption = "Zařadit jako TOP kategorii"
        btnRemoveTopROOT.SharedPropsInternal.Caption = "Odebrat jako TOP kategorii"
        btnAddRelatedROOT.SharedPropsInternal.Caption = "Přiřadit související větve stromu"
        LabelToolRoot.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        LabelToolRoot.SharedPropsInternal.Spring = True
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuFolder, PopupMenuSettings, btnNewRoot, btnPasteRoot, btnCopyRoot, btnCutRoot, btnRenameRoot, btnDeleteRoot, btnRefreshRoot, btnProperties, btnImportFolder, btnRestore, btnSettingRoot, btnRootAddRoot, btnRootRemoveRoot, btnAddTopROOT, btnRemoveTopROOT, btnAddRelatedROOT, LabelToolRoot})
        '
        'ctlEshopStructure
        '
        Me.Controls.Add(Me.UltraTree1)
        Me.Controls.Add(Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Top)
        Me.Name = "ctlEshopStructure"
        Me.Size = New System.Drawing.Size(416, 504)
        CType(Me.UltraTree1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
