Partial Class frmSlevy
    Inherits Ixleza.Controls.IForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("delete")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Clear")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("delete")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("delete")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("delete")
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton6 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("delete")
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton7 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("delete")
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton8 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("clear")
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeColumnSet1 As Infragistics.Win.UltraWinTree.UltraTreeColumnSet = New Infragistics.Win.UltraWinTree.UltraTreeColumnSet()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeNodeColumn1 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeNodeColumn2 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeNodeColumn3 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn4 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeNodeColumn5 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeNodeColumn6 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeNodeColumn7 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeNodeColumn8 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeNodeColumn9 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeNodeColumn10 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeNodeColumn11 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeNodeColumn12 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeNodeColumn13 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn14 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeNode1 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode2 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode3 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("ToolsDefault")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Options")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblspring")
        Dim ControlContainerTool1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Hledat")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Reset")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ResetAll")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Options")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Reset")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ResetAll")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblspring")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ControlContainerTool2 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Hledat")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Zkratka")
        Dim UltraListViewSubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("HasSetting")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton9 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("delete")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.nmRabat = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nmRabatEshop = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nmMarzeMin = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nmEPCharge = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nmMarze = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nmRabatMin = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.cboDatumDo = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.utpSlevy = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnSlevy = New System.Windows.Forms.Panel()
        Me.txtSearch = New Ixleza.Controls.ITextEditor()
        Me.treeStructure = New Ixleza.Controls.ITreeView()
        Me._pnSlevy_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.tbRabaty = New Ixleza.Controls.IToolbar()
        Me._pnSlevy_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnSlevy_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnSlevy_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraSplitter1 = New Infragistics.Win.Misc.UltraSplitter()
        Me.pnDodavatele = New System.Windows.Forms.Panel()
        Me.lstDodavatele = New Ixleza.Controls.IListView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnNastaveniSkupin = New Ixleza.Controls.IStandardButton()
        Me.txtHledaniDodavatele = New Ixleza.Controls.ITextEditor()
        Me.utpCenik = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Kontakty_IndivCeny1 = New Kontakty_IndivCeny()
        Me.utpMeziskupiny = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlMeziskupinySpojeni1 = New Core.ctlMeziskupinySpojeni()
        Me.utpAkce = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CenoveAkce_Odberatel1 = New CenoveAkce_Odberatel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.chkPocitatPrirazku = New Ixleza.Controls.IStandardOption()
        Me.chkPocitatSlevu = New Ixleza.Controls.IStandardOption()
        Me.cboNakupniCena = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.chkPevnyKurz = New Ixleza.Controls.IStandardCheckBox()
        Me.nmPevnyKurz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.DescButtonVertical1 = New Core.DescButtonVertical()
        Me.cboRegionlaniCenik = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel11 = New Ixleza.Controls.ILabel()
        Me.UltraLabel10 = New Ixleza.Controls.ILabel()
        Me.CboCenovaSkupina = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.btnChangeLog = New Ixleza.Controls.NButton(Me.components)
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.tbNastaveniCen = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage5 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage6 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        CType(Me.nmRabat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmRabatEshop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMarzeMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmEPCharge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMarze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmRabatMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDatumDo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utpSlevy.SuspendLayout()
        Me.pnSlevy.SuspendLayout()
        CType(Me.txtSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.treeStructure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbRabaty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnDodavatele.SuspendLayout()
        CType(Me.lstDodavatele, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.txtHledaniDodavatele, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utpCenik.SuspendLayout()
        Me.utpMeziskupiny.SuspendLayout()
        Me.utpAkce.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.cboNakupniCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPevnyKurz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmPevnyKurz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRegionlaniCenik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboCenovaSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.tbNastaveniCen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbNastaveniCen.SuspendLayout()
        Me.SuspendLayout()
        '
        'nmRabat
        '
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton1.Appearance = Appearance1
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPButton
        EditorButton1.Key = "delete"
        EditorButton1.Visible = False
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.BackColor2 = System.Drawing.Color.White
        Appearance12.Image = My.Resources.Resources.ClearInputButton
        Appearance12.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance12.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton2.Appearance = Appearance12
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        EditorButton2.Key = "Clear"
        EditorButton2.Visible = False
        EditorButton2.Width = 20
        Me.nmRabat.ButtonsRight.Add(EditorButton1)
        Me.nmRabat.ButtonsRight.Add(EditorButton2)
        Me.nmRabat.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.nmRabat.FormatString = "#0.00"
        Me.nmRabat.Location = New System.Drawing.Point(128, 215)
        Me.nmRabat.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmRabat.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmRabat.MaskInput = "-nnn.nn"
        Me.nmRabat.Name = "nmRabat"
        Me.nmRabat.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmRabat.Size = New System.Drawing.Size(85, 21)
        Me.nmRabat.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmRabat.SpinIncrement = 1.0R
        Me.nmRabat.TabIndex = 371
        Me.nmRabat.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmRabat.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.nmRabat.Visible = False
        '
        'nmRabatEshop
        '
        Appearance23.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance23.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton3.Appearance = Appearance23
        EditorButton3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPButton
        EditorButton3.Key = "delete"
        EditorButton3.Visible = False
        Me.nmRabatEshop.ButtonsRight.Add(EditorButton3)
        Me.nmRabatEshop.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.nmRabatEshop.FormatString = "#0.00"
        Me.nmRabatEshop.Location = New System.Drawing.Point(401, 242)
        Me.nmRabatEshop.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmRabatEshop.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmRabatEshop.MaskInput = "nnn.nn"
        Me.nmRabatEshop.Name = "nmRabatEshop"
        Me.nmRabatEshop.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmRabatEshop.Size = New System.Drawing.Size(85, 21)
        Me.nmRabatEshop.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmRabatEshop.SpinIncrement = 1.0R
        Me.nmRabatEshop.TabIndex = 396
        Me.nmRabatEshop.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmRabatEshop.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.nmRabatEshop.Visible = False
        '
        'nmMarzeMin
        '
        Appearance34.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance34.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton4.Appearance = Appearance34
        EditorButton4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPButton
        EditorButton4.Key = "delete"
        EditorButton4.Visible = False
        Me.nmMarzeMin.ButtonsRight.Add(EditorButton4)
        Me.nmMarzeMin.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.nmMarzeMin.FormatString = "#0.00"
        Me.nmMarzeMin.Location = New System.Drawing.Point(310, 215)
        Me.nmMarzeMin.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmMarzeMin.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmMarzeMin.MaskInput = "nnn.nn"
        Me.nmMarzeMin.Name = "nmMarzeMin"
        Me.nmMarzeMin.Nullable = True
        Me.nmMarzeMin.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmMarzeMin.Size = New System.Drawing.Size(85, 21)
        Me.nmMarzeMin.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmMarzeMin.SpinIncrement = 1.0R
        Me.nmMarzeMin.TabIndex = 381
        Me.nmMarzeMin.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmMarzeMin.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.nmMarzeMin.Visible = False
        '
        'nmEPCharge
        '
        Appearance45.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance45.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton5.Appearance = Appearance45
        EditorButton5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPButton
        EditorButton5.Key = "delete"
        EditorButton5.Visible = False
        Me.nmEPCharge.ButtonsRight.Add(EditorButton5)
        Me.nmEPCharge.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.nmEPCharge.FormatString = "#0.00"
        Me.nmEPCharge.Location = New System.Drawing.Point(401, 269)
        Me.nmEPCharge.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmEPCharge.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmEPCharge.MaskInput = "-nnn.n"
        Me.nmEPCharge.Name = "nmEPCharge"
        Me.nmEPCharge.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmEPCharge.Size = New System.Drawing.Size(85, 21)
        Me.nmEPCharge.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmEPCharge.SpinIncrement = 1.0R
        Me.nmEPCharge.TabIndex = 445
        Me.nmEPCharge.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmEPCharge.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.nmEPCharge.Visible = False
        '
        'nmMarze
        '
        Appearance48.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance48.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton6.Appearance = Appearance48
        EditorButton6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPButton
        EditorButton6.Key = "delete"
        EditorButton6.Visible = False
        Me.nmMarze.ButtonsRight.Add(EditorButton6)
        Me.nmMarze.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.nmMarze.FormatString = "#0.00"
        Me.nmMarze.Location = New System.Drawing.Point(219, 215)
        Me.nmMarze.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmMarze.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmMarze.MaskInput = "nnn.nn"
        Me.nmMarze.Name = "nmMarze"
        Me.nmMarze.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmMarze.Size = New System.Drawing.Size(85, 21)
        Me.nmMarze.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmMarze.SpinIncrement = 1.0R
        Me.nmMarze.TabIndex = 376
        Me.nmMarze.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmMarze.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.nmMarze.Visible = False
        '
        'nmRabatMin
        '
        Appearance49.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance49.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton7.Appearance = Appearance49
        EditorButton7.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPButton
        EditorButton7.Key = "delete"
        EditorButton7.Visible = False
        Me.nmRabatMin.ButtonsRight.Add(EditorButton7)
        Me.nmRabatMin.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.nmRabatMin.FormatString = "#0.00"
        Me.nmRabatMin.Location = New System.Drawing.Point(401, 215)
        Me.nmRabatMin.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmRabatMin.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmRabatMin.MaskInput = "nnn.nn"
        Me.nmRabatMin.Name = "nmRabatMin"
        Me.nmRabatMin.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmRabatMin.Size = New System.Drawing.Size(85, 21)
        Me.nmRabatMin.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmRabatMin.SpinIncrement = 1.0R
        Me.nmRabatMin.TabIndex = 386
        Me.nmRabatMin.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmRabatMin.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.nmRabatMin.Visible = False
        '
        'cboDatumDo
        '
        Me.cboDatumDo.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.cboDatumDo.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        DateButton1.Caption = "Dnes"
        Me.cboDatumDo.DateButtons.Add(DateButton1)
        Me.cboDatumDo.Format = "dd.MM.yyyy"
        Me.cboDatumDo.Location = New System.Drawing.Point(492, 215)
        Me.cboDatumDo.Name = "cboDatumDo"
        Me.cboDatumDo.NonAutoSizeHeight = 21
        Me.cboDatumDo.NullDateLabel = "neomezeně"
        Me.cboDatumDo.Size = New System.Drawing.Size(81, 21)
        Me.cboDatumDo.TabIndex = 391
        Me.cboDatumDo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboDatumDo.Value = New Date(2012, 9, 13, 0, 0, 0, 0)
        Me.cboDatumDo.Visible = False
        '
        'utpSlevy
        '
        Me.utpSlevy.Controls.Add(Me.pnSlevy)
        Me.utpSlevy.Controls.Add(Me.UltraSplitter1)
        Me.utpSlevy.Controls.Add(Me.pnDodavatele)
        Me.utpSlevy.Location = New System.Drawing.Point(1, 34)
        Me.utpSlevy.Name = "utpSlevy"
        Me.utpSlevy.Size = New System.Drawing.Size(1222, 431)
        '
        'pnSlevy
        '
        Me.pnSlevy.Controls.Add(Me.nmEPCharge)
        Me.pnSlevy.Controls.Add(Me.txtSearch)
        Me.pnSlevy.Controls.Add(Me.nmRabatEshop)
        Me.pnSlevy.Controls.Add(Me.cboDatumDo)
        Me.pnSlevy.Controls.Add(Me.nmRabatMin)
        Me.pnSlevy.Controls.Add(Me.nmMarzeMin)
        Me.pnSlevy.Controls.Add(Me.nmMarze)
        Me.pnSlevy.Controls.Add(Me.nmRabat)
        Me.pnSlevy.Controls.Add(Me.treeStructure)
        Me.pnSlevy.Controls.Add(Me._pnSlevy_Toolbars_Dock_Area_Left)
        Me.pnSlevy.Controls.Add(Me._pnSlevy_Toolbars_Dock_Area_Right)
        Me.pnSlevy.Controls.Add(Me._pnSlevy_Toolbars_Dock_Area_Bottom)
        Me.pnSlevy.Controls.Add(Me._pnSlevy_Toolbars_Dock_Area_Top)
        Me.pnSlevy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnSlevy.Location = New System.Drawing.Point(236, 0)
        Me.pnSlevy.Name = "pnSlevy"
        Me.pnSlevy.Size = New System.Drawing.Size(986, 431)
        Me.pnSlevy.TabIndex = 372
        '
        'txtSearch
        '
        Appearance50.BorderColor = System.Drawing.Color.LightGray
        Me.txtSearch.Appearance = Appearance50
        Me.txtSearch.AutoSize = False
        Me.txtSearch.AutoTranslate = True
        Me.txtSearch.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Appearance51.BackColor = System.Drawing.Color.White
        Appearance51.FontData.Name = "Webdings"
        Appearance51.TextHAlignAsString = "Center"
        Appearance51.TextVAlignAsString = "Middle"
        EditorButton8.Appearance = Appearance51
        EditorButton8.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        EditorButton8.Key = "clear"
        EditorButton8.Text = " "
        EditorButton8.Visible = False
        Me.txtSearch.ButtonsRight.Add(EditorButton8)
        Me.txtSearch.Location = New System.Drawing.Point(308, 204)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.NullText = "Zadejte hledaný text..."
        Appearance2.ForeColor = System.Drawing.Color.DarkGray
        Appearance2.Image = My.Resources.Resources.serach_field_16d
        Me.txtSearch.NullTextAppearance = Appearance2
        Me.txtSearch.Size = New System.Drawing.Size(229, 22)
        Me.txtSearch.TabIndex = 440
        Me.txtSearch.Tag = "main_menu_search"
        Me.txtSearch.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.txtSearch.Visible = False
        '
        'treeStructure
        '
        Me.treeStructure.AllowAutoDragScrolling = False
        Me.treeStructure.AllowKeyboardSearch = False
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.ForeColor = System.Drawing.Color.Black
        Me.treeStructure.Appearance = Appearance3
        Me.treeStructure.AutoScrollHorizontal = Infragistics.Win.DefaultableBoolean.[False]
        Me.treeStructure.AutoTranslateItems = False
        Me.treeStructure.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.treeStructure.ColumnSettings.AutoFitColumns = Infragistics.Win.UltraWinTree.AutoFitColumns.ResizeAllColumns
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Appearance4.ForeColor = System.Drawing.Color.Black
        Me.treeStructure.ColumnSettings.CellAppearance = Appearance4
        Me.treeStructure.ColumnSettings.CellWrapText = Infragistics.Win.DefaultableBoolean.[False]
        Me.treeStructure.ColumnSettings.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsVista
        UltraTreeColumnSet1.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance5.BorderColor = System.Drawing.Color.LightGray
        Appearance5.BorderColor2 = System.Drawing.Color.LightGray
        Appearance5.BorderColor3DBase = System.Drawing.Color.Maroon
        UltraTreeColumnSet1.CellAppearance = Appearance5
        UltraTreeColumnSet1.CellWrapText = Infragistics.Win.DefaultableBoolean.[False]
        UltraTreeNodeColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Never
        Appearance6.BorderColor = System.Drawing.Color.White
        UltraTreeNodeColumn1.CellAppearance = Appearance6
        UltraTreeNodeColumn1.Key = "Changed"
        UltraTreeNodeColumn1.LayoutInfo.MinimumCellSize = New System.Drawing.Size(20, 0)
        UltraTreeNodeColumn1.LayoutInfo.MinimumLabelSize = New System.Drawing.Size(20, 0)
        UltraTreeNodeColumn1.LayoutInfo.PreferredCellSize = New System.Drawing.Size(20, 0)
        UltraTreeNodeColumn1.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(20, 0)
        UltraTreeNodeColumn1.Text = " "
        UltraTreeNodeColumn2.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Disabled
        UltraTreeNodeColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Never
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Right
        UltraTreeNodeColumn2.CellAppearance = Appearance7
        UltraTreeNodeColumn2.DataType = GetType(String)
        Appearance8.TextHAlignAsString = "Left"
        UltraTreeNodeColumn2.HeaderAppearance = Appearance8
        UltraTreeNodeColumn2.Key = "Nazev"
        UltraTreeNodeColumn2.LayoutInfo.MinimumCellSize = New System.Drawing.Size(190, 0)
        UltraTreeNodeColumn2.LayoutInfo.MinimumLabelSize = New System.Drawing.Size(190, 0)
        UltraTreeNodeColumn2.LayoutInfo.PreferredCellSize = New System.Drawing.Size(190, 0)
        UltraTreeNodeColumn2.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(190, 0)
        UltraTreeNodeColumn2.LayoutInfo.SpanX = 2
        UltraTreeNodeColumn2.LayoutInfo.SpanY = 2
        UltraTreeNodeColumn2.Text = "Skupina"
        UltraTreeNodeColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Never
        UltraTreeNodeColumn3.Key = "TypSlevy"
        UltraTreeNodeColumn3.LayoutInfo.MinimumCellSize = New System.Drawing.Size(45, 0)
        UltraTreeNodeColumn3.LayoutInfo.MinimumLabelSize = New System.Drawing.Size(45, 0)
        UltraTreeNodeColumn3.LayoutInfo.PreferredCellSize = New System.Drawing.Size(45, 0)
        UltraTreeNodeColumn3.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(45, 0)
        UltraTreeNodeColumn3.Text = "TS"
        UltraTreeNodeColumn4.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Disabled
        UltraTreeNodeColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Never
        Appearance9.ForeColor = System.Drawing.Color.Gray
        Appearance9.TextHAlignAsString = "Right"
        UltraTreeNodeColumn4.CellAppearance = Appearance9
        UltraTreeNodeColumn4.DataType = GetType(Decimal)
        UltraTreeNodeColumn4.Format = "#0.00"
        UltraTreeNodeColumn4.Key = "RabatZaklad"
        UltraTreeNodeColumn4.LayoutInfo.AllowCellSizing = Infragistics.Win.UltraWinTree.LayoutSizing.Resizable
        UltraTreeNodeColumn4.LayoutInfo.MinimumCellSize = New System.Drawing.Size(70, 0)
        UltraTreeNodeColumn4.LayoutInfo.MinimumLabelSize = New System.Drawing.Size(70, 0)
        UltraTreeNodeColumn4.LayoutInfo.PreferredCellSize = New System.Drawing.Size(70, 0)
        UltraTreeNodeColumn4.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(70, 0)
        UltraTreeNodeColumn4.LayoutInfo.SpanX = 2
        UltraTreeNodeColumn4.LayoutInfo.SpanY = 2
        UltraTreeNodeColumn4.Text = "Základ (%)"
        UltraTreeNodeColumn5.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Full
        UltraTreeNodeColumn5.AutoSizeMode = Infragistics.Win.UltraWinTree.ColumnAutoSizeMode.AllNodes
        UltraTreeNodeColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Never
        Appearance10.TextHAlignAsString = "Right"
        UltraTreeNodeColumn5.CellAppearance = Appearance10
        UltraTreeNodeColumn5.DataType = GetType(Decimal)
        UltraTreeNodeColumn5.EditorComponent = Me.nmRabat
        UltraTreeNodeColumn5.Format = "#0.00"
        UltraTreeNodeColumn5.Key = "RabatNavic"
        UltraTreeNodeColumn5.LayoutInfo.AllowCellSizing = Infragistics.Win.UltraWinTree.LayoutSizing.Resizable
        UltraTreeNodeColumn5.LayoutInfo.MinimumCellSize = New System.Drawing.Size(70, 0)
        UltraTreeNodeColumn5.LayoutInfo.MinimumLabelSize = New System.Drawing.Size(70, 0)
        UltraTreeNodeColumn5.LayoutInfo.PreferredCellSize = New System.Drawing.Size(70, 0)
        UltraTreeNodeColumn5.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(70, 0)
        UltraTreeNodeColumn5.LayoutInfo.SpanX = 2
        UltraTreeNodeColumn5.LayoutInfo.SpanY = 2
        UltraTreeNodeColumn5.Text = "Navíc (%)"
        UltraTreeNodeColumn6.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Disabled
        UltraTreeNodeColumn6.AutoSizeMode = Infragistics.Win.UltraWinTree.ColumnAutoSizeMode.AllNodes
        UltraTreeNodeColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Never
        Appearance11.TextHAlignAsString = "Right"
        UltraTreeNodeColumn6.CellAppearance = Appearance11
        UltraTreeNodeColumn6.DataType = GetType(Decimal)
        UltraTreeNodeColumn6.Format = "#0.00"
        UltraTreeNodeColumn6.Key = "RabatCelkem"
        UltraTreeNodeColumn6.LayoutInfo.AllowCellSizing = Infragistics.Win.UltraWinTree.LayoutSizing.Resizable
        UltraTreeNodeColumn6.LayoutInfo.MinimumCellSize = New System.Drawing.Size(70, 0)
        UltraTreeNodeColumn6.LayoutInfo.MinimumLabelSize = New System.Drawing.Size(70, 0)
        UltraTreeNodeColumn6.LayoutInfo.PreferredCellSize = New System.Drawing.Size(70, 0)
        UltraTreeNodeColumn6.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(70, 0)
        UltraTreeNodeColumn6.LayoutInfo.SpanX = 2
        UltraTreeNodeColumn6.LayoutInfo.SpanY = 2
        UltraTreeNodeColumn6.Text = "Celkem (%)"
        UltraTreeNodeColumn7.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Full
        UltraTreeNodeColumn7.AutoSizeMode = Infragistics.Win.UltraWinTree.ColumnAutoSizeMode.AllNodes
        UltraTreeNodeColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Never
        Appearance13.BackColor = System.Drawing.Color.LightCyan
        UltraTreeNodeColumn7.CellAppearance = Appearance13
        UltraTreeNodeColumn7.DataType = GetType(Decimal)
        UltraTreeNodeColumn7.EditorComponent = Me.nmRabatEshop
        UltraTreeNodeColumn7.Format = "#0.00"
        UltraTreeNodeColumn7.Key = "RabatEshop"
        UltraTreeNodeColumn7.LayoutInfo.MinimumCellSize = New System.Drawing.Size(70, 0)
        UltraTreeNodeColumn7.LayoutInfo.MinimumLabelSize = New System.Drawing.Size(70, 0)
        UltraTreeNodeColumn7.LayoutInfo.PreferredCellSize = New System.Drawing.Size(70, 0)
        UltraTreeNodeColumn7.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(70, 0)
        UltraTreeNodeColumn7.Text = "Eshop (%)"
        UltraTreeNodeColumn8.AutoSizeMode = Infragistics.Win.UltraWinTree.ColumnAutoSizeMode.AllNodes
        UltraTreeNodeColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Never
        Appearance14.BackColor = System.Drawing.Color.Beige
        Appearance14.ForeColor = System.Drawing.Color.Gray
        Appearance14.TextHAlignAsString = "Right"
        UltraTreeNodeColumn8.CellAppearance = Appearance14
        UltraTreeNodeColumn8.DataType = GetType(Decimal)
        UltraTreeNodeColumn8.Format = "#0.00"
        UltraTreeNodeColumn8.Key = "IMinMarze"
        UltraTreeNodeColumn8.LayoutInfo.MinimumCellSize = New System.Drawing.Size(40, 0)
        UltraTreeNodeColumn8.LayoutInfo.MinimumLabelSize = New System.Drawing.Size(40, 0)
        UltraTreeNodeColumn8.LayoutInfo.PreferredCellSize = New System.Drawing.Size(40, 0)
        UltraTreeNodeColumn8.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(40, 0)
        UltraTreeNodeColumn8.Text = "MM"
        UltraTreeNodeColumn9.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Full
        UltraTreeNodeColumn9.AutoSizeMode = Infragistics.Win.UltraWinTree.ColumnAutoSizeMode.AllNodes
        UltraTreeNodeColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Never
        Appearance15.BackColor = System.Drawing.Color.Beige
        Appearance15.TextHAlignAsString = "Right"
        UltraTreeNodeColumn9.CellAppearance = Appearance15
        UltraTreeNodeColumn9.DataType = GetType(Decimal)
        UltraTreeNodeColumn9.EditorComponent = Me.nmMarzeMin
        UltraTreeNodeColumn9.Format = "#0.00"
        UltraTreeNodeColumn9.Key = "MinMarze"
        UltraTreeNodeColumn9.LayoutInfo.AllowCellSizing = Infragistics.Win.UltraWinTree.LayoutSizing.Resizable
        UltraTreeNodeColumn9.LayoutInfo.MinimumCellSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn9.LayoutInfo.MinimumLabelSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn9.LayoutInfo.PreferredCellSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn9.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn9.LayoutInfo.SpanX = 2
        UltraTreeNodeColumn9.LayoutInfo.SpanY = 2
        UltraTreeNodeColumn9.Text = "Min marže %"
        UltraTreeNodeColumn10.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Full
        UltraTreeNodeColumn10.AutoSizeMode = Infragistics.Win.UltraWinTree.ColumnAutoSizeMode.AllNodes
        UltraTreeNodeColumn10.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Never
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTreeNodeColumn10.CellAppearance = Appearance16
        UltraTreeNodeColumn10.DataType = GetType(Decimal)
        UltraTreeNodeColumn10.EditorComponent = Me.nmEPCharge
        UltraTreeNodeColumn10.Format = "#0.00"
        UltraTreeNodeColumn10.Key = "EndPriceCharge"
        UltraTreeNodeColumn10.LayoutInfo.AllowCellSizing = Infragistics.Win.UltraWinTree.LayoutSizing.Resizable
        UltraTreeNodeColumn10.LayoutInfo.MinimumCellSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn10.LayoutInfo.MinimumLabelSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn10.LayoutInfo.PreferredCellSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn10.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn10.Text = "MOC +/-(%)"
        UltraTreeNodeColumn11.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Disabled
        UltraTreeNodeColumn11.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Never
        Appearance17.TextHAlignAsString = "Right"
        UltraTreeNodeColumn11.CellAppearance = Appearance17
        UltraTreeNodeColumn11.DataType = GetType(Decimal)
        UltraTreeNodeColumn11.Format = "#0.00"
        UltraTreeNodeColumn11.Key = "MarzeZakladni"
        UltraTreeNodeColumn11.LayoutInfo.MinimumCellSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn11.LayoutInfo.MinimumLabelSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn11.LayoutInfo.PreferredCellSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn11.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn11.LayoutInfo.SpanX = 2
        UltraTreeNodeColumn11.LayoutInfo.SpanY = 2
        UltraTreeNodeColumn11.Text = "Marže (%) základní"
        UltraTreeNodeColumn12.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Full
        UltraTreeNodeColumn12.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Never
        Appearance18.TextHAlignAsString = "Right"
        UltraTreeNodeColumn12.CellAppearance = Appearance18
        UltraTreeNodeColumn12.DataType = GetType(Decimal)
        UltraTreeNodeColumn12.EditorComponent = Me.nmMarze
        UltraTreeNodeColumn12.Format = "#0.00"
        UltraTreeNodeColumn12.Key = "Marze"
        UltraTreeNodeColumn12.LayoutInfo.MinimumCellSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn12.LayoutInfo.MinimumLabelSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn12.LayoutInfo.PreferredCellSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn12.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn12.LayoutInfo.SpanX = 2
        UltraTreeNodeColumn12.LayoutInfo.SpanY = 2
        UltraTreeNodeColumn12.Text = "Marže (%)"
        UltraTreeNodeColumn13.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Full
        UltraTreeNodeColumn13.AutoSizeMode = Infragistics.Win.UltraWinTree.ColumnAutoSizeMode.AllNodes
        UltraTreeNodeColumn13.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Never
        UltraTreeNodeColumn13.DataType = GetType(Decimal)
        UltraTreeNodeColumn13.EditorComponent = Me.nmRabatMin
        UltraTreeNodeColumn13.Format = "#0.00"
        UltraTreeNodeColumn13.Key = "MinRabat"
        UltraTreeNodeColumn13.LayoutInfo.MinimumCellSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn13.LayoutInfo.MinimumLabelSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn13.LayoutInfo.PreferredCellSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn13.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn13.LayoutInfo.SpanX = 2
        UltraTreeNodeColumn13.LayoutInfo.SpanY = 2
        UltraTreeNodeColumn13.Text = "Min. rabat (%)"
        UltraTreeNodeColumn14.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Full
        UltraTreeNodeColumn14.AutoSizeMode = Infragistics.Win.UltraWinTree.ColumnAutoSizeMode.AllNodes
        UltraTreeNodeColumn14.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Never
        Appearance19.TextHAlignAsString = "Right"
        UltraTreeNodeColumn14.CellAppearance = Appearance19
        UltraTreeNodeColumn14.DataType = GetType(Date)
        UltraTreeNodeColumn14.EditorComponent = Me.cboDatumDo
        UltraTreeNodeColumn14.Key = "DatumDo"
        UltraTreeNodeColumn14.LayoutInfo.MinimumCellSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn14.LayoutInfo.MinimumLabelSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn14.LayoutInfo.PreferredCellSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn14.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn14.Text = "Platí do"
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
        UltraTreeColumnSet1.Columns.Add(UltraTreeNodeColumn11)
        UltraTreeColumnSet1.Columns.Add(UltraTreeNodeColumn12)
        UltraTreeColumnSet1.Columns.Add(UltraTreeNodeColumn13)
        UltraTreeColumnSet1.Columns.Add(UltraTreeNodeColumn14)
        Me.treeStructure.ColumnSettings.RootColumnSet = UltraTreeColumnSet1
        Me.treeStructure.DisplayStyle = Infragistics.Win.UltraWinTree.UltraTreeDisplayStyle.WindowsVista
        Me.treeStructure.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeStructure.FullRowSelect = True
        Me.treeStructure.HideExpansionIndicators = Infragistics.Win.UltraWinTree.HideExpansionIndicators.Always
        Me.treeStructure.HideSelection = False
        Me.treeStructure.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.treeStructure.IncludeCollapsedDescendantsOnRangeSelection = Infragistics.Win.DefaultableBoolean.[False]
        Me.treeStructure.Location = New System.Drawing.Point(0, 28)
        Me.treeStructure.Name = "treeStructure"
        Me.treeStructure.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
        UltraTreeNode1.Text = ""
        UltraTreeNode2.Text = ""
        UltraTreeNode3.Text = ""
        Me.treeStructure.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode1, UltraTreeNode2, UltraTreeNode3})
        Override1.AllowAutoDragExpand = Infragistics.Win.UltraWinTree.AllowAutoDragExpand.None
        Override1.AllowCopy = Infragistics.Win.DefaultableBoolean.[False]
        Override1.AllowCut = Infragistics.Win.DefaultableBoolean.[False]
        Override1.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Override1.AllowPaste = Infragistics.Win.DefaultableBoolean.[False]
        Override1.BorderStyleNode = Infragistics.Win.UIElementBorderStyle.None
        Override1.CellClickAction = Infragistics.Win.UltraWinTree.CellClickAction.EditCell
        Override1.Multiline = Infragistics.Win.DefaultableBoolean.[False]
        Override1.SelectionType = Infragistics.Win.UltraWinTree.SelectType.Single
        Override1.ShowEditorButtons = Infragistics.Win.UltraWinTree.ShowEditorButtons.MouseEnterElement
        Override1.ShowExpansionIndicator = Infragistics.Win.UltraWinTree.ShowExpansionIndicator.CheckOnExpand
        Override1.Sort = Infragistics.Win.UltraWinTree.SortType.Ascending
        Me.treeStructure.Override = Override1
        Me.treeStructure.Scrollable = Infragistics.Win.UltraWinTree.Scrollbar.Both
        Me.treeStructure.ScrollBounds = Infragistics.Win.UltraWinTree.ScrollBounds.ScrollToFill
        Me.treeStructure.Size = New System.Drawing.Size(986, 403)
        Me.treeStructure.TabIndex = 370
        Me.treeStructure.UpdateMode = Infragistics.Win.UltraWinTree.UpdateMode.OnCellChangeOrLostFocus
        Me.treeStructure.UseAppStyling = False
        Me.treeStructure.ViewStyle = Infragistics.Win.UltraWinTree.ViewStyle.OutlookExpress
        '
        '_pnSlevy_Toolbars_Dock_Area_Left
        '
        Me._pnSlevy_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnSlevy_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.WhiteSmoke
        Me._pnSlevy_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._pnSlevy_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnSlevy_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._pnSlevy_Toolbars_Dock_Area_Left.Name = "_pnSlevy_Toolbars_Dock_Area_Left"
        Me._pnSlevy_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 403)
        Me._pnSlevy_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbRabaty
        '
        'tbRabaty
        '
        Me.tbRabaty.AutoTranslate = True
        Me.tbRabaty.DesignerFlags = 1
        Me.tbRabaty.DockWithinContainer = Me.pnSlevy
        Me.tbRabaty.ShowFullMenusDelay = 500
        Me.tbRabaty.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ControlContainerTool1.ControlName = "txtSearch"
        ControlContainerTool1.InstanceProps.Width = 229
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, LabelTool1, ControlContainerTool1, ButtonTool1})
        UltraToolbar1.Text = "ToolsDefault"
        Me.tbRabaty.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.tbRabaty.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbRabaty.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.tbRabaty.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.tbRabaty.ToolbarSettings.PaddingBottom = 2
        Me.tbRabaty.ToolbarSettings.PaddingTop = 1
        Me.tbRabaty.ToolbarSettings.ToolSpacing = 10
        Appearance20.Image = My.Resources.Resources.Delete
        ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance20
        ButtonTool2.SharedPropsInternal.Caption = "Zrušit nastavení označené skupiny"
        ButtonTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlD
        ButtonTool2.SharedPropsInternal.Tag = "<LS:3119#>"
        Appearance21.Image = My.Resources.Resources.Delete
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance21
        ButtonTool3.SharedPropsInternal.Caption = "Zrušit nastavení všech skupin"
        ButtonTool3.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool3.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlDel
        ButtonTool3.SharedPropsInternal.Tag = "<LS:3120#>"
        PopupMenuTool2.SharedPropsInternal.Caption = "Možnosti"
        PopupMenuTool2.SharedPropsInternal.Tag = "<LS:3118#>"
        ButtonTool5.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, ButtonTool5})
        LabelTool2.SharedPropsInternal.Spring = True
        Appearance22.Image = My.Resources.Resources.Refresh_16
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance22
        ButtonTool6.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool6.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool6.SharedPropsInternal.Tag = "<LS:3121#>"
        ControlContainerTool2.ControlName = "txtSearch"
        ControlContainerTool2.SharedPropsInternal.Caption = "Hledat"
        ControlContainerTool2.SharedPropsInternal.Width = 229
        Me.tbRabaty.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, ButtonTool3, PopupMenuTool2, LabelTool2, ButtonTool6, ControlContainerTool2})
        '
        '_pnSlevy_Toolbars_Dock_Area_Right
        '
        Me._pnSlevy_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnSlevy_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.WhiteSmoke
        Me._pnSlevy_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._pnSlevy_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnSlevy_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(986, 28)
        Me._pnSlevy_Toolbars_Dock_Area_Right.Name = "_pnSlevy_Toolbars_Dock_Area_Right"
        Me._pnSlevy_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 403)
        Me._pnSlevy_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tbRabaty
        '
        '_pnSlevy_Toolbars_Dock_Area_Bottom
        '
        Me._pnSlevy_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnSlevy_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.WhiteSmoke
        Me._pnSlevy_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._pnSlevy_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnSlevy_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 431)
        Me._pnSlevy_Toolbars_Dock_Area_Bottom.Name = "_pnSlevy_Toolbars_Dock_Area_Bottom"
        Me._pnSlevy_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(986, 0)
        Me._pnSlevy_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbRabaty
        '
        '_pnSlevy_Toolbars_Dock_Area_Top
        '
        Me._pnSlevy_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnSlevy_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.WhiteSmoke
        Me._pnSlevy_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._pnSlevy_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnSlevy_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._pnSlevy_Toolbars_Dock_Area_Top.Name = "_pnSlevy_Toolbars_Dock_Area_Top"
        Me._pnSlevy_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(986, 28)
        Me._pnSlevy_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbRabaty
        '
        'UltraSplitter1
        '
        Appearance24.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance24.BackColor2 = System.Drawing.Color.White
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UltraSplitter1.Appearance = Appearance24
        Me.UltraSplitter1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraSplitter1.Location = New System.Drawing.Point(230, 0)
        Me.UltraSplitter1.Name = "UltraSplitter1"
        Me.UltraSplitter1.RestoreExtent = 0
        Me.UltraSplitter1.Size = New System.Drawing.Size(6, 431)
        Me.UltraSplitter1.TabIndex = 372
        '
        'pnDodavatele
        '
        Me.pnDodavatele.Controls.Add(Me.lstDodavatele)
        Me.pnDodavatele.Controls.Add(Me.Panel3)
        Me.pnDodavatele.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnDodavatele.Location = New System.Drawing.Point(0, 0)
        Me.pnDodavatele.Name = "pnDodavatele"
        Me.pnDodavatele.Size = New System.Drawing.Size(230, 431)
        Me.pnDodavatele.TabIndex = 368
        '
        'lstDodavatele
        '
        Me.lstDodavatele.AutoKeyboardSearch = False
        Me.lstDodavatele.AutoTranslate = True
        Me.lstDodavatele.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstDodavatele.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstDodavatele.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstDodavatele.ItemSettings.HideSelection = False
        Me.lstDodavatele.ItemSettings.SelectionType = Infragistics.Win.UltraWinListView.SelectionType.Extended
        Me.lstDodavatele.Location = New System.Drawing.Point(0, 93)
        Me.lstDodavatele.MainColumn.Key = "Dodavatel1"
        Me.lstDodavatele.MainColumn.Text = "Dodavatel"
        Me.lstDodavatele.MainColumn.VisiblePositionInDetailsView = 1
        Me.lstDodavatele.Name = "lstDodavatele"
        Me.lstDodavatele.Size = New System.Drawing.Size(230, 338)
        UltraListViewSubItemColumn1.Key = "Zkratka"
        UltraListViewSubItemColumn1.Text = "Zratka"
        UltraListViewSubItemColumn1.VisiblePositionInDetailsView = 0
        UltraListViewSubItemColumn1.Width = 60
        UltraListViewSubItemColumn2.Key = "HasSetting"
        UltraListViewSubItemColumn2.Text = "Nastavení"
        UltraListViewSubItemColumn2.VisiblePositionInDetailsView = 3
        UltraListViewSubItemColumn2.Width = 80
        Me.lstDodavatele.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1, UltraListViewSubItemColumn2})
        Me.lstDodavatele.TabIndex = 3
        Me.lstDodavatele.Text = "UltraListView1"
        Me.lstDodavatele.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstDodavatele.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstDodavatele.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.WindowsVista
        Me.lstDodavatele.ViewSettingsDetails.FullRowSelect = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.Controls.Add(Me.btnNastaveniSkupin)
        Me.Panel3.Controls.Add(Me.txtHledaniDodavatele)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel3.Size = New System.Drawing.Size(230, 93)
        Me.Panel3.TabIndex = 2
        '
        'btnNastaveniSkupin
        '
        Appearance25.Image = My.Resources.Resources.GoRight_162
        Appearance25.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.btnNastaveniSkupin.Appearance = Appearance25
        Me.btnNastaveniSkupin.AutoTranslate = True
        Me.btnNastaveniSkupin.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnNastaveniSkupin.Location = New System.Drawing.Point(10, 10)
        Me.btnNastaveniSkupin.Name = "btnNastaveniSkupin"
        Me.btnNastaveniSkupin.Size = New System.Drawing.Size(210, 46)
        Me.btnNastaveniSkupin.TabIndex = 2
        Me.btnNastaveniSkupin.Text = "Zobrazit globální nastavení (všechny karty)"
        '
        'txtHledaniDodavatele
        '
        Appearance26.Image = My.Resources.Resources.search_magnifier_16
        Me.txtHledaniDodavatele.Appearance = Appearance26
        Me.txtHledaniDodavatele.AutoSize = False
        Me.txtHledaniDodavatele.AutoTranslate = True
        Me.txtHledaniDodavatele.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.txtHledaniDodavatele.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtHledaniDodavatele.Location = New System.Drawing.Point(10, 62)
        Me.txtHledaniDodavatele.Name = "txtHledaniDodavatele"
        Me.txtHledaniDodavatele.NullText = "Hledání dodavatele..."
        Appearance27.ForeColor = System.Drawing.Color.Gray
        Me.txtHledaniDodavatele.NullTextAppearance = Appearance27
        Me.txtHledaniDodavatele.Size = New System.Drawing.Size(210, 21)
        Me.txtHledaniDodavatele.TabIndex = 1
        Me.txtHledaniDodavatele.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'utpCenik
        '
        Me.utpCenik.Controls.Add(Me.Kontakty_IndivCeny1)
        Me.utpCenik.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpCenik.Name = "utpCenik"
        Me.utpCenik.Size = New System.Drawing.Size(1222, 431)
        '
        'Kontakty_IndivCeny1
        '
        Me.Kontakty_IndivCeny1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Kontakty_IndivCeny1.Location = New System.Drawing.Point(0, 0)
        Me.Kontakty_IndivCeny1.Name = "Kontakty_IndivCeny1"
        Me.Kontakty_IndivCeny1.Size = New System.Drawing.Size(1222, 431)
        Me.Kontakty_IndivCeny1.TabIndex = 1
        '
        'utpMeziskupiny
        '
        Me.utpMeziskupiny.Controls.Add(Me.CtlMeziskupinySpojeni1)
        Me.utpMeziskupiny.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpMeziskupiny.Name = "utpMeziskupiny"
        Me.utpMeziskupiny.Size = New System.Drawing.Size(1222, 431)
        '
        'CtlMeziskupinySpojeni1
        '
        Me.CtlMeziskupinySpojeni1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlMeziskupinySpojeni1.Location = New System.Drawing.Point(0, 0)
        Me.CtlMeziskupinySpojeni1.Name = "CtlMeziskupinySpojeni1"
        Me.CtlMeziskupinySpojeni1.Size = New System.Drawing.Size(1222, 431)
        Me.CtlMeziskupinySpojeni1.TabIndex = 371
        '
        'utpAkce
        '
        Me.utpAkce.Controls.Add(Me.CenoveAkce_Odberatel1)
        Me.utpAkce.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpAkce.Name = "utpAkce"
        Me.utpAkce.Size = New System.Drawing.Size(1222, 431)
        '
        'CenoveAkce_Odberatel1
        '
        Me.CenoveAkce_Odberatel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CenoveAkce_Odberatel1.Location = New System.Drawing.Point(0, 0)
        Me.CenoveAkce_Odberatel1.Name = "CenoveAkce_Odberatel1"
        Me.CenoveAkce_Odberatel1.Size = New System.Drawing.Size(1222, 431)
        Me.CenoveAkce_Odberatel1.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.chkPocitatPrirazku)
        Me.Panel2.Controls.Add(Me.chkPocitatSlevu)
        Me.Panel2.Controls.Add(Me.cboNakupniCena)
        Me.Panel2.Controls.Add(Me.ILabel1)
        Me.Panel2.Controls.Add(Me.chkPevnyKurz)
        Me.Panel2.Controls.Add(Me.nmPevnyKurz)
        Me.Panel2.Controls.Add(Me.DescButtonVertical1)
        Me.Panel2.Controls.Add(Me.cboRegionlaniCenik)
        Me.Panel2.Controls.Add(Me.UltraLabel11)
        Me.Panel2.Controls.Add(Me.UltraLabel10)
        Me.Panel2.Controls.Add(Me.CboCenovaSkupina)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(1234, 93)
        Me.Panel2.TabIndex = 0
        '
        'chkPocitatPrirazku
        '
        Me.chkPocitatPrirazku.AutoTranslate = True
        Me.chkPocitatPrirazku.Location = New System.Drawing.Point(16, 48)
        Me.chkPocitatPrirazku.Name = "chkPocitatPrirazku"
        Me.chkPocitatPrirazku.Size = New System.Drawing.Size(209, 19)
        Me.chkPocitatPrirazku.TabIndex = 399
        Me.chkPocitatPrirazku.TabStop = True
        Me.chkPocitatPrirazku.Text = "Počítat přirážku k nákupní ceně"
        Me.chkPocitatPrirazku.UseVisualStyleBackColor = True
        '
        'chkPocitatSlevu
        '
        Me.chkPocitatSlevu.AutoTranslate = True
        Me.chkPocitatSlevu.Location = New System.Drawing.Point(16, 26)
        Me.chkPocitatSlevu.Name = "chkPocitatSlevu"
        Me.chkPocitatSlevu.Size = New System.Drawing.Size(209, 19)
        Me.chkPocitatSlevu.TabIndex = 398
        Me.chkPocitatSlevu.TabStop = True
        Me.chkPocitatSlevu.Text = "Počítat slevu z koncové ceny"
        Me.chkPocitatSlevu.UseVisualStyleBackColor = True
        '
        'cboNakupniCena
        '
        Me.cboNakupniCena.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance28.BorderColor = System.Drawing.Color.Silver
        Me.cboNakupniCena.Appearance = Appearance28
        Me.cboNakupniCena.AutoSize = False
        Me.cboNakupniCena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboNakupniCena.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Rounded4Button
        Me.cboNakupniCena.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007Glass
        Me.cboNakupniCena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboNakupniCena.Location = New System.Drawing.Point(642, 26)
        Me.cboNakupniCena.Name = "cboNakupniCena"
        Me.cboNakupniCena.Size = New System.Drawing.Size(145, 19)
        Me.cboNakupniCena.TabIndex = 397
        '
        'ILabel1
        '
        Me.ILabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance29.TextHAlignAsString = "Left"
        Appearance29.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance29
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(643, 5)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel1.Size = New System.Drawing.Size(145, 21)
        Me.ILabel1.TabIndex = 396
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Používat nákupní cenu:"
        '
        'chkPevnyKurz
        '
        Appearance30.TextHAlignAsString = "Right"
        Appearance30.TextVAlignAsString = "Middle"
        Me.chkPevnyKurz.Appearance = Appearance30
        Me.chkPevnyKurz.AutoTranslate = True
        Me.chkPevnyKurz.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPevnyKurz.Location = New System.Drawing.Point(623, 64)
        Me.chkPevnyKurz.Name = "chkPevnyKurz"
        Me.chkPevnyKurz.Size = New System.Drawing.Size(160, 21)
        Me.chkPevnyKurz.TabIndex = 395
        Me.chkPevnyKurz.TabStop = False
        Me.chkPevnyKurz.Text = "Pevný kurz pro přepočet"
        '
        'nmPevnyKurz
        '
        Appearance31.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance31.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton9.Appearance = Appearance31
        EditorButton9.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPButton
        EditorButton9.Key = "delete"
        EditorButton9.Visible = False
        Me.nmPevnyKurz.ButtonsRight.Add(EditorButton9)
        Me.nmPevnyKurz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.nmPevnyKurz.FormatString = "#0.00"
        Me.nmPevnyKurz.Location = New System.Drawing.Point(789, 64)
        Me.nmPevnyKurz.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmPevnyKurz.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmPevnyKurz.MaskInput = "nnn.nn"
        Me.nmPevnyKurz.Name = "nmPevnyKurz"
        Me.nmPevnyKurz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmPevnyKurz.Size = New System.Drawing.Size(72, 21)
        Me.nmPevnyKurz.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmPevnyKurz.TabIndex = 394
        Me.nmPevnyKurz.TabStop = False
        '
        'DescButtonVertical1
        '
        Me.DescButtonVertical1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.DescButtonVertical1.ButtonHeight = 29
        Me.DescButtonVertical1.ButtonText = "Nastavit refakturaci"
        Me.DescButtonVertical1.ColorScheme = Core.DescButtonVertical.ColorSchemes.Office2007Green
        Me.DescButtonVertical1.Dock = System.Windows.Forms.DockStyle.Right
        Me.DescButtonVertical1.LabelText = "Nastavení refakturace zboží pro tohoto zákazníka s pevným navýšením v procentech"
        Me.DescButtonVertical1.Location = New System.Drawing.Point(891, 5)
        Me.DescButtonVertical1.Name = "DescButtonVertical1"
        Me.DescButtonVertical1.Size = New System.Drawing.Size(338, 83)
        Me.DescButtonVertical1.TabIndex = 393
        Me.DescButtonVertical1.TabStop = False
        Me.DescButtonVertical1.TextLabelAppearance = Appearance32
        '
        'cboRegionlaniCenik
        '
        Appearance33.BorderColor = System.Drawing.Color.Silver
        Me.cboRegionlaniCenik.Appearance = Appearance33
        Me.cboRegionlaniCenik.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboRegionlaniCenik.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Rounded4Button
        Me.cboRegionlaniCenik.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007Glass
        Me.cboRegionlaniCenik.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboRegionlaniCenik.Location = New System.Drawing.Point(471, 26)
        Me.cboRegionlaniCenik.Name = "cboRegionlaniCenik"
        Me.cboRegionlaniCenik.Size = New System.Drawing.Size(165, 19)
        Me.cboRegionlaniCenik.TabIndex = 357
        Me.cboRegionlaniCenik.TabStop = False
        '
        'UltraLabel11
        '
        Appearance35.TextHAlignAsString = "Left"
        Appearance35.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance35
        Me.UltraLabel11.AutoTranslate = True
        Me.UltraLabel11.Location = New System.Drawing.Point(471, 6)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(165, 18)
        Me.UltraLabel11.TabIndex = 358
        Me.UltraLabel11.Tag = ""
        Me.UltraLabel11.Text = "Regionální ceník"
        '
        'UltraLabel10
        '
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel10.Location = New System.Drawing.Point(231, 51)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(340, 34)
        Me.UltraLabel10.TabIndex = 356
        Me.UltraLabel10.Tag = ""
        Me.UltraLabel10.Text = "Zde nastavte základní cenovou hladinu zákazníka (případně oblast do kterého ma být" & _
            " přiřazen)"
        '
        'CboCenovaSkupina
        '
        Appearance36.BorderColor = System.Drawing.Color.Silver
        Me.CboCenovaSkupina.Appearance = Appearance36
        Me.CboCenovaSkupina.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboCenovaSkupina.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Rounded4Button
        Me.CboCenovaSkupina.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007Glass
        Me.CboCenovaSkupina.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboCenovaSkupina.Location = New System.Drawing.Point(231, 26)
        Me.CboCenovaSkupina.Name = "CboCenovaSkupina"
        Me.CboCenovaSkupina.Size = New System.Drawing.Size(235, 19)
        Me.CboCenovaSkupina.TabIndex = 242
        Me.CboCenovaSkupina.TabStop = False
        '
        'Label7
        '
        Appearance37.TextHAlignAsString = "Left"
        Appearance37.TextVAlignAsString = "Middle"
        Me.Label7.Appearance = Appearance37
        Me.Label7.AutoTranslate = True
        Me.Label7.Location = New System.Drawing.Point(231, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(167, 18)
        Me.Label7.TabIndex = 243
        Me.Label7.Tag = ""
        Me.Label7.Text = "Cenová hladina"
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuSplitterH1.Location = New System.Drawing.Point(0, 93)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(1234, 2)
        Me.MenuSplitterH1.TabIndex = 374
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.Controls.Add(Me.btnChangeLog)
        Me.Panel8.Controls.Add(Me.UltraLabel6)
        Me.Panel8.Controls.Add(Me.BtnStorno)
        Me.Panel8.Controls.Add(Me.BtnOK)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel8.Location = New System.Drawing.Point(0, 571)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1234, 44)
        Me.Panel8.TabIndex = 375
        '
        'btnChangeLog
        '
        Appearance38.BackColor = System.Drawing.Color.LightGray
        Appearance38.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance38.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Appearance38.BorderColor = System.Drawing.Color.DarkGray
        Appearance38.FontData.BoldAsString = "False"
        Appearance38.TextHAlignAsString = "Center"
        Appearance38.TextVAlignAsString = "Middle"
        Me.btnChangeLog.Appearance = Appearance38
        Me.btnChangeLog.AutoTranslate = True
        Me.btnChangeLog.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnChangeLog.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnChangeLog.Checked = False
        Appearance39.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance39.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance39.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance39.ForeColor = System.Drawing.Color.White
        Me.btnChangeLog.HotTrackAppearance = Appearance39
        Me.btnChangeLog.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnChangeLog.Location = New System.Drawing.Point(6, 8)
        Me.btnChangeLog.Name = "btnChangeLog"
        Me.btnChangeLog.Size = New System.Drawing.Size(90, 29)
        Me.btnChangeLog.TabIndex = 7
        Me.btnChangeLog.Text = "Přehled změn"
        Me.btnChangeLog.UseAppStyling = False
        Me.btnChangeLog.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnChangeLog.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel6
        '
        Appearance40.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance40.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassBumpLightAtBottom
        Me.UltraLabel6.Appearance = Appearance40
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel6.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(1234, 1)
        Me.UltraLabel6.TabIndex = 9
        Me.UltraLabel6.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Rounded4Button
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(1151, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 11
        Me.BtnStorno.Tag = "<LS:798#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance41.Image = My.Resources.Resources.Save
        Appearance41.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance41
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Rounded4Button
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(1073, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 10
        Me.BtnOK.Tag = "<LS:797#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel4.Controls.Add(Me.tbNastaveniCen)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 95)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel4.Size = New System.Drawing.Size(1234, 476)
        Me.Panel4.TabIndex = 0
        '
        'tbNastaveniCen
        '
        Me.tbNastaveniCen.AccessibleName = ""
        Appearance42.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance42.BackColor2 = System.Drawing.Color.White
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBumpLightAtLeft
        Appearance42.BorderColor = System.Drawing.Color.DarkGray
        Appearance42.FontData.BoldAsString = "True"
        Appearance42.FontData.Name = "Tahoma"
        Me.tbNastaveniCen.ActiveTabAppearance = Appearance42
        Appearance43.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Appearance43.BorderColor = System.Drawing.Color.Silver
        Me.tbNastaveniCen.Appearance = Appearance43
        Me.tbNastaveniCen.AutoTranslate = True
        Appearance44.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance44.BorderColor = System.Drawing.Color.DarkGray
        Me.tbNastaveniCen.ClientAreaAppearance = Appearance44
        Me.tbNastaveniCen.Controls.Add(Me.UltraTabSharedControlsPage5)
        Me.tbNastaveniCen.Controls.Add(Me.UltraTabSharedControlsPage6)
        Me.tbNastaveniCen.Controls.Add(Me.utpSlevy)
        Me.tbNastaveniCen.Controls.Add(Me.utpMeziskupiny)
        Me.tbNastaveniCen.Controls.Add(Me.utpCenik)
        Me.tbNastaveniCen.Controls.Add(Me.utpAkce)
        Me.tbNastaveniCen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbNastaveniCen.Location = New System.Drawing.Point(5, 5)
        Me.tbNastaveniCen.Name = "tbNastaveniCen"
        Me.tbNastaveniCen.SharedControlsPage = Me.UltraTabSharedControlsPage5
        Me.tbNastaveniCen.Size = New System.Drawing.Size(1224, 466)
        Me.tbNastaveniCen.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbNastaveniCen.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbNastaveniCen.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Flat
        Appearance46.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.tbNastaveniCen.TabHeaderAreaAppearance = Appearance46
        Me.tbNastaveniCen.TabIndex = 0
        Me.tbNastaveniCen.TabPadding = New System.Drawing.Size(2, 8)
        UltraTab1.Key = "slevy"
        UltraTab1.TabPage = Me.utpSlevy
        UltraTab1.Text = "Nastavení slev"
        Appearance47.Image = My.Resources.Resources.security__1_
        UltraTab2.Appearance = Appearance47
        UltraTab2.Key = "cenik"
        UltraTab2.TabPage = Me.utpCenik
        UltraTab2.Text = "Zvláštní (netto) ceník"
        UltraTab3.Key = "meziskupiny"
        UltraTab3.TabPage = Me.utpMeziskupiny
        UltraTab3.Text = "Meziskupiny slev"
        UltraTab4.Key = "akce"
        UltraTab4.TabPage = Me.utpAkce
        UltraTab4.Text = "Cenové akce"
        Me.tbNastaveniCen.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        Me.tbNastaveniCen.UseAppStyling = False
        Me.tbNastaveniCen.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbNastaveniCen.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2010
        '
        'UltraTabSharedControlsPage5
        '
        Me.UltraTabSharedControlsPage5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage5.Name = "UltraTabSharedControlsPage5"
        Me.UltraTabSharedControlsPage5.Size = New System.Drawing.Size(1222, 431)
        '
        'UltraTabSharedControlsPage6
        '
        Me.UltraTabSharedControlsPage6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage6.Name = "UltraTabSharedControlsPage6"
        Me.UltraTabSharedControlsPage6.Size = New System.Drawing.Size(701, 285)
        '
        'frmSlevy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1234, 615)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.MenuSplitterH1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmSlevy"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Slevy odběratele"
        CType(Me.nmRabat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmRabatEshop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMarzeMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmEPCharge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMarze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmRabatMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDatumDo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utpSlevy.ResumeLayout(False)
        Me.pnSlevy.ResumeLayout(False)
        Me.pnSlevy.PerformLayout()
        CType(Me.txtSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.treeStructure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbRabaty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnDodavatele.ResumeLayout(False)
        CType(Me.lstDodavatele, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.txtHledaniDodavatele, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utpCenik.ResumeLayout(False)
        Me.utpMeziskupiny.ResumeLayout(False)
        Me.utpAkce.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.cboNakupniCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPevnyKurz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmPevnyKurz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRegionlaniCenik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboCenovaSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.tbNastaveniCen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbNastaveniCen.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
