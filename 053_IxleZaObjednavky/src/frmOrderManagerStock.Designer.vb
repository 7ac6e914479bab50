Partial Class frmOrderManagerStock
    Inherits Ixleza.Controls.IForm


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ctlVzhled As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("ctlVzhled")
        Dim mnPopUp As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim Export As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim CountReplacing As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CountReplacing")
        Dim lblSpring As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblSpring")
        Dim ViewDecimal As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ViewDecimal", "")
        Dim Aktualizovat As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Aktualizovat1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim mnPopUp1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim CopySupplierCode As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CopySupplierCode")
        Dim CreateOrder_BestPrice As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CreateOrder_BestPrice")
        Dim CreateOrder_BestPriceOnStock As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CreateOrder_BestPriceOnStock")
        Dim ViewDecimal1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ViewDecimal", "")
        Dim OpenPKS As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenPKS")
        Dim OpenPK As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenPK")
        Dim OpneSKS As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpneSKS")
        Dim ManageSupplier As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ManageSupplier")
        Dim CreateOrder_BestPrice1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CreateOrder_BestPrice")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim lblSpring1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblSpring")
        Dim Export1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim CreateOrder_BestPriceOnStock1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CreateOrder_BestPriceOnStock")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim OpenPKS1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenPKS")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim OpneSKS1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpneSKS")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ManageSupplier1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ManageSupplier")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim CopySupplierCode1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CopySupplierCode")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim OpenPK1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenPK")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim CountReplacing1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CountReplacing")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ViewDecimal2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ViewDecimal", "")
        Dim ctlVzhled2 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("ctlVzhled")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim pocet As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("pocet")
        Dim Zkratka As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Zkratka")
        Dim pocet1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("pocet")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrderManagerStock))
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.frmOrderManager_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.ClientArea_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.nmObjednat = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me._ClientArea_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ClientArea_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ClientArea_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ClientArea_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.pnFilters = New System.Windows.Forms.Panel()
        Me.pnFilterBrands = New System.Windows.Forms.Panel()
        Me.lstFilterBrands = New Ixleza.Controls.IListView()
        Me.UltraSplitter2 = New Infragistics.Win.Misc.UltraSplitter()
        Me.lstFilterBranches = New Ixleza.Controls.IListView()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnFilterBrands_UnCheckAll = New Ixleza.Controls.IStandardButton()
        Me.btnFilterBrands_CheckAll = New Ixleza.Controls.IStandardButton()
        Me.btnApplyFilterBrand = New Ixleza.Controls.IStandardButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.optNavrhDoMinima = New Ixleza.Controls.IStandardOption()
        Me.optNavrhDoMaxima = New Ixleza.Controls.IStandardOption()
        Me.btnRefresh = New Ixleza.Controls.IStandardButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.OptZobrazPodMinimem = New Ixleza.Controls.IStandardOption()
        Me.optZobrazPodMaximem = New Ixleza.Controls.IStandardOption()
        Me.chkZapocitavatRezervace = New Ixleza.Controls.IStandardCheckBox()
        Me.chkSkrytBezCeny = New Ixleza.Controls.IStandardCheckBox()
        Me.optPouzeDodavatele = New Ixleza.Controls.IStandardOption()
        Me.optPrednostnePobocky = New Ixleza.Controls.IStandardOption()
        Me.optVsePobocky = New Ixleza.Controls.IStandardOption()
        Me.btnNavrh = New Ixleza.Controls.IStandardButton()
        Me.btnNavrhJenSkladem = New Ixleza.Controls.IStandardButton()
        Me.btnNavrhJenSklademPlusCena = New Ixleza.Controls.IStandardButton()
        Me.btnVytvoritObjednavku = New Ixleza.Controls.IStandardButton()
        Me.cboSklad = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.grd = New Core.IxleZaGrid()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.CtlVzhled1 = New Core.ctlVzhled()
        Me.IFormSplitter1 = New Ixleza.Controls.IFormSplitter()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmOrderManager_Fill_Panel.ClientArea.SuspendLayout()
        Me.frmOrderManager_Fill_Panel.SuspendLayout()
        Me.ClientArea_Fill_Panel.ClientArea.SuspendLayout()
        Me.ClientArea_Fill_Panel.SuspendLayout()
        CType(Me.nmObjednat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnFilters.SuspendLayout()
        Me.pnFilterBrands.SuspendLayout()
        CType(Me.lstFilterBrands, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstFilterBranches, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.chkZapocitavatRezervace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSkrytBezCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.frmOrderManager_Fill_Panel.ClientArea
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ctlVzhled.ControlName = "CtlVzhled1"
        ctlVzhled.InstanceProps.IsFirstInGroup = True
        mnPopUp.InstanceProps.IsFirstInGroup = True
        Export.InstanceProps.IsFirstInGroup = True
        CountReplacing.InstanceProps.IsFirstInGroup = True
        Aktualizovat.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ctlVzhled, mnPopUp, Export, CountReplacing, lblSpring, ViewDecimal, Aktualizovat})
        UltraToolbar1.Settings.UseLargeImages = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.[Hidden]
        Appearance11.Image = My.Resources.Resources.Refresh_32__2_
        Aktualizovat1.SharedPropsInternal.AppearancesLarge.Appearance = Appearance11
        Appearance16.Image = My.Resources.Resources.Refresh_16
        Aktualizovat1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance16
        Aktualizovat1.SharedPropsInternal.Caption = "Aktualizovat"
        Aktualizovat1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Aktualizovat1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        mnPopUp1.SharedPropsInternal.Caption = "Možnosti"
        CreateOrder_BestPrice.InstanceProps.IsFirstInGroup = True
        ViewDecimal1.InstanceProps.IsFirstInGroup = True
        OpenPKS.InstanceProps.IsFirstInGroup = True
        OpneSKS.InstanceProps.IsFirstInGroup = True
        ManageSupplier.InstanceProps.IsFirstInGroup = True
        mnPopUp1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {CopySupplierCode, CreateOrder_BestPrice, CreateOrder_BestPriceOnStock, ViewDecimal1, OpenPKS, OpenPK, OpneSKS, ManageSupplier})
        Appearance24.Image = My.Resources.Resources.ok_16
        CreateOrder_BestPrice1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance24
        CreateOrder_BestPrice1.SharedPropsInternal.Caption = "Navrhnout objednávku (nejlepší cena)"
        CreateOrder_BestPrice1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.ShiftF1
        lblSpring1.SharedPropsInternal.Spring = True
        Appearance5.Image = My.Resources.Resources.Export_32
        Export1.SharedPropsInternal.AppearancesLarge.Appearance = Appearance5
        Appearance6.Image = My.Resources.Resources.Export_16
        Export1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        Export1.SharedPropsInternal.Caption = "Export"
        Export1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Export1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Appearance3.Image = My.Resources.Resources.ok_16
        CreateOrder_BestPriceOnStock1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        CreateOrder_BestPriceOnStock1.SharedPropsInternal.Caption = "Navrhnout objednávku (nejlepší cena a dostupnost)"
        CreateOrder_BestPriceOnStock1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.ShiftF2
        Appearance9.Image = My.Resources.Resources.Zastupce
        OpenPKS1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        OpenPKS1.SharedPropsInternal.Caption = "Karta produktu (skupina)"
        Appearance7.Image = My.Resources.Resources.Zastupce
        OpneSKS1.SharedPropsInternal.AppearancesLarge.Appearance = Appearance7
        Appearance8.Image = My.Resources.Resources.Zastupce
        OpneSKS1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        OpneSKS1.SharedPropsInternal.Caption = "Skladová karta (skupina)"
        Appearance1.Image = My.Resources.Resources.Zastupce
        ManageSupplier1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        ManageSupplier1.SharedPropsInternal.Caption = "Spravovat dodavatele"
        Appearance2.Image = My.Resources.Resources.Copy
        CopySupplierCode1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        CopySupplierCode1.SharedPropsInternal.Caption = "Kopírovat objednací číslo"
        CopySupplierCode1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        Appearance4.Image = My.Resources.Resources.Zastupce
        OpenPK1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        OpenPK1.SharedPropsInternal.Caption = "Karta produktu"
        Appearance13.Image = My.Resources.Resources.Wizard
        CountReplacing1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13
        CountReplacing1.SharedPropsInternal.Caption = "Odečíst náhrady"
        CountReplacing1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ViewDecimal2.SharedPropsInternal.Caption = "Desetiny"
        ViewDecimal2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ctlVzhled2.ControlName = "CtlVzhled1"
        ctlVzhled2.SharedPropsInternal.Caption = "ctlVzhled"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Aktualizovat1, mnPopUp1, CreateOrder_BestPrice1, lblSpring1, Export1, CreateOrder_BestPriceOnStock1, OpenPKS1, OpneSKS1, ManageSupplier1, CopySupplierCode1, OpenPK1, CountReplacing1, ViewDecimal2, ctlVzhled2})
        '
        'frmOrderManager_Fill_Panel
        '
        Me.frmOrderManager_Fill_Panel.ClientArea.Controls.Add(Me.ClientArea_Fill_Panel)
        Me.frmOrderManager_Fill_Panel.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Left)
        Me.frmOrderManager_Fill_Panel.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Right)
        Me.frmOrderManager_Fill_Panel.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Bottom)
        Me.frmOrderManager_Fill_Panel.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Top)
        Me.frmOrderManager_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmOrderManager_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmOrderManager_Fill_Panel.Location = New System.Drawing.Point(259, 35)
        Me.frmOrderManager_Fill_Panel.Name = "frmOrderManager_Fill_Panel"
        Me.frmOrderManager_Fill_Panel.Size = New System.Drawing.Size(795, 633)
        Me.frmOrderManager_Fill_Panel.TabIndex = 0
        '
        'ClientArea_Fill_Panel
        '
        Me.ClientArea_Fill_Panel.ClientArea.Controls.Add(Me.CtlVzhled1)
        Me.ClientArea_Fill_Panel.ClientArea.Controls.Add(Me.nmObjednat)
        Me.ClientArea_Fill_Panel.ClientArea.Controls.Add(Me.grd)
        Me.ClientArea_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ClientArea_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientArea_Fill_Panel.Location = New System.Drawing.Point(0, 43)
        Me.ClientArea_Fill_Panel.Name = "ClientArea_Fill_Panel"
        Me.ClientArea_Fill_Panel.Size = New System.Drawing.Size(795, 590)
        Me.ClientArea_Fill_Panel.TabIndex = 0
        '
        'nmObjednat
        '
        Appearance25.TextHAlignAsString = "Right"
        Me.nmObjednat.Appearance = Appearance25
        Me.nmObjednat.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.ScenicRibbon
        Me.nmObjednat.FormatString = "#0.00"
        Me.nmObjednat.Location = New System.Drawing.Point(516, 269)
        Me.nmObjednat.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmObjednat.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmObjednat.MaskInput = "nnnnn.nn"
        Me.nmObjednat.MaxValue = 999999.0R
        Me.nmObjednat.MinValue = 0.0R
        Me.nmObjednat.Name = "nmObjednat"
        Me.nmObjednat.Nullable = True
        Me.nmObjednat.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmObjednat.Size = New System.Drawing.Size(100, 21)
        Me.nmObjednat.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmObjednat.SpinIncrement = 1.0R
        Me.nmObjednat.TabIndex = 4
        Me.nmObjednat.Visible = False
        '
        '_ClientArea_Toolbars_Dock_Area_Left
        '
        Me._ClientArea_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._ClientArea_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ClientArea_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 43)
        Me._ClientArea_Toolbars_Dock_Area_Left.Name = "_ClientArea_Toolbars_Dock_Area_Left"
        Me._ClientArea_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 590)
        Me._ClientArea_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ClientArea_Toolbars_Dock_Area_Right
        '
        Me._ClientArea_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._ClientArea_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ClientArea_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(795, 43)
        Me._ClientArea_Toolbars_Dock_Area_Right.Name = "_ClientArea_Toolbars_Dock_Area_Right"
        Me._ClientArea_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 590)
        Me._ClientArea_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ClientArea_Toolbars_Dock_Area_Bottom
        '
        Me._ClientArea_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._ClientArea_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ClientArea_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 633)
        Me._ClientArea_Toolbars_Dock_Area_Bottom.Name = "_ClientArea_Toolbars_Dock_Area_Bottom"
        Me._ClientArea_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(795, 0)
        Me._ClientArea_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ClientArea_Toolbars_Dock_Area_Top
        '
        Me._ClientArea_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._ClientArea_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ClientArea_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ClientArea_Toolbars_Dock_Area_Top.Name = "_ClientArea_Toolbars_Dock_Area_Top"
        Me._ClientArea_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(795, 43)
        Me._ClientArea_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'pnFilters
        '
        Me.pnFilters.Controls.Add(Me.pnFilterBrands)
        Me.pnFilters.Controls.Add(Me.Panel6)
        Me.pnFilters.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnFilters.Location = New System.Drawing.Point(0, 35)
        Me.pnFilters.Name = "pnFilters"
        Me.pnFilters.Size = New System.Drawing.Size(253, 633)
        Me.pnFilters.TabIndex = 2
        '
        'pnFilterBrands
        '
        Me.pnFilterBrands.BackColor = System.Drawing.Color.White
        Me.pnFilterBrands.Controls.Add(Me.lstFilterBrands)
        Me.pnFilterBrands.Controls.Add(Me.UltraSplitter2)
        Me.pnFilterBrands.Controls.Add(Me.lstFilterBranches)
        Me.pnFilterBrands.Controls.Add(Me.Panel4)
        Me.pnFilterBrands.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnFilterBrands.Location = New System.Drawing.Point(0, 400)
        Me.pnFilterBrands.Name = "pnFilterBrands"
        Me.pnFilterBrands.Padding = New System.Windows.Forms.Padding(1)
        Me.pnFilterBrands.Size = New System.Drawing.Size(253, 233)
        Me.pnFilterBrands.TabIndex = 16
        '
        'lstFilterBrands
        '
        Me.lstFilterBrands.AutoTranslate = True
        Me.lstFilterBrands.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstFilterBrands.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstFilterBrands.Location = New System.Drawing.Point(1, 127)
        Me.lstFilterBrands.MainColumn.Key = "nazev"
        Me.lstFilterBrands.MainColumn.Text = "Dodavatel"
        Me.lstFilterBrands.MainColumn.VisiblePositionInDetailsView = 1
        Me.lstFilterBrands.Name = "lstFilterBrands"
        Me.lstFilterBrands.Size = New System.Drawing.Size(251, 77)
        pocet.Key = "pocet"
        pocet.Text = "Položky"
        pocet.VisiblePositionInDetailsView = 2
        pocet.Width = 45
        Zkratka.Key = "Zkratka"
        Zkratka.VisiblePositionInDetailsView = 0
        Zkratka.Width = 55
        Me.lstFilterBrands.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {pocet, Zkratka})
        Me.lstFilterBrands.TabIndex = 17
        Me.lstFilterBrands.Text = "UltraListView1"
        Me.lstFilterBrands.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstFilterBrands.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstFilterBrands.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Me.lstFilterBrands.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Me.lstFilterBrands.ViewSettingsDetails.FullRowSelect = True
        '
        'UltraSplitter2
        '
        Me.UltraSplitter2.BackColor = System.Drawing.SystemColors.Control
        Me.UltraSplitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraSplitter2.Location = New System.Drawing.Point(1, 121)
        Me.UltraSplitter2.Name = "UltraSplitter2"
        Me.UltraSplitter2.RestoreExtent = 84
        Me.UltraSplitter2.Size = New System.Drawing.Size(251, 6)
        Me.UltraSplitter2.TabIndex = 19
        '
        'lstFilterBranches
        '
        Me.lstFilterBranches.AutoTranslate = True
        Me.lstFilterBranches.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstFilterBranches.Dock = System.Windows.Forms.DockStyle.Top
        Me.lstFilterBranches.Location = New System.Drawing.Point(1, 1)
        Me.lstFilterBranches.MainColumn.Key = "nazev"
        Me.lstFilterBranches.MainColumn.Text = "Pobočka"
        Me.lstFilterBranches.MainColumn.VisiblePositionInDetailsView = 1
        Me.lstFilterBranches.Name = "lstFilterBranches"
        Me.lstFilterBranches.Size = New System.Drawing.Size(251, 120)
        pocet1.Key = "pocet"
        pocet1.Text = "Položky"
        pocet1.VisiblePositionInDetailsView = 2
        pocet1.Width = 45
        Me.lstFilterBranches.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {pocet1})
        Me.lstFilterBranches.TabIndex = 18
        Me.lstFilterBranches.Text = "UltraListView1"
        Me.lstFilterBranches.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstFilterBranches.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstFilterBranches.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Me.lstFilterBranches.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Me.lstFilterBranches.ViewSettingsDetails.FullRowSelect = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.Controls.Add(Me.btnFilterBrands_UnCheckAll)
        Me.Panel4.Controls.Add(Me.btnFilterBrands_CheckAll)
        Me.Panel4.Controls.Add(Me.btnApplyFilterBrand)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(1, 204)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel4.Size = New System.Drawing.Size(251, 28)
        Me.Panel4.TabIndex = 0
        '
        'btnFilterBrands_UnCheckAll
        '
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.FontData.Name = "Tahoma"
        Appearance10.FontData.SizeInPoints = 10.0!
        Me.btnFilterBrands_UnCheckAll.Appearance = Appearance10
        Me.btnFilterBrands_UnCheckAll.AutoTranslate = True
        Me.btnFilterBrands_UnCheckAll.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnFilterBrands_UnCheckAll.Location = New System.Drawing.Point(27, 2)
        Me.btnFilterBrands_UnCheckAll.Name = "btnFilterBrands_UnCheckAll"
        Me.btnFilterBrands_UnCheckAll.Size = New System.Drawing.Size(25, 24)
        Me.btnFilterBrands_UnCheckAll.TabIndex = 3
        Me.btnFilterBrands_UnCheckAll.Text = "-"
        '
        'btnFilterBrands_CheckAll
        '
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.FontData.Name = "Tahoma"
        Appearance21.FontData.SizeInPoints = 10.0!
        Me.btnFilterBrands_CheckAll.Appearance = Appearance21
        Me.btnFilterBrands_CheckAll.AutoTranslate = True
        Me.btnFilterBrands_CheckAll.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnFilterBrands_CheckAll.Location = New System.Drawing.Point(2, 2)
        Me.btnFilterBrands_CheckAll.Name = "btnFilterBrands_CheckAll"
        Me.btnFilterBrands_CheckAll.Size = New System.Drawing.Size(25, 24)
        Me.btnFilterBrands_CheckAll.TabIndex = 2
        Me.btnFilterBrands_CheckAll.Text = "+"
        '
        'btnApplyFilterBrand
        '
        Me.btnApplyFilterBrand.AutoTranslate = True
        Me.btnApplyFilterBrand.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnApplyFilterBrand.Location = New System.Drawing.Point(192, 2)
        Me.btnApplyFilterBrand.Name = "btnApplyFilterBrand"
        Me.btnApplyFilterBrand.Size = New System.Drawing.Size(57, 24)
        Me.btnApplyFilterBrand.TabIndex = 1
        Me.btnApplyFilterBrand.Tag = "<LS:11#>"
        Me.btnApplyFilterBrand.Text = "Použít"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel6.Controls.Add(Me.Panel1)
        Me.Panel6.Controls.Add(Me.btnRefresh)
        Me.Panel6.Controls.Add(Me.Panel2)
        Me.Panel6.Controls.Add(Me.chkZapocitavatRezervace)
        Me.Panel6.Controls.Add(Me.chkSkrytBezCeny)
        Me.Panel6.Controls.Add(Me.optPouzeDodavatele)
        Me.Panel6.Controls.Add(Me.optPrednostnePobocky)
        Me.Panel6.Controls.Add(Me.optVsePobocky)
        Me.Panel6.Controls.Add(Me.btnNavrh)
        Me.Panel6.Controls.Add(Me.btnNavrhJenSkladem)
        Me.Panel6.Controls.Add(Me.btnNavrhJenSklademPlusCena)
        Me.Panel6.Controls.Add(Me.btnVytvoritObjednavku)
        Me.Panel6.Controls.Add(Me.cboSklad)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel6.Size = New System.Drawing.Size(253, 400)
        Me.Panel6.TabIndex = 21
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.optNavrhDoMinima)
        Me.Panel1.Controls.Add(Me.optNavrhDoMaxima)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(5, 152)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 5, 5, 5)
        Me.Panel1.Size = New System.Drawing.Size(243, 48)
        Me.Panel1.TabIndex = 36
        '
        'optNavrhDoMinima
        '
        Me.optNavrhDoMinima.AutoTranslate = True
        Me.optNavrhDoMinima.Checked = True
        Me.optNavrhDoMinima.Dock = System.Windows.Forms.DockStyle.Top
        Me.optNavrhDoMinima.Location = New System.Drawing.Point(0, 25)
        Me.optNavrhDoMinima.Name = "optNavrhDoMinima"
        Me.optNavrhDoMinima.Size = New System.Drawing.Size(238, 20)
        Me.optNavrhDoMinima.TabIndex = 37
        Me.optNavrhDoMinima.TabStop = True
        Me.optNavrhDoMinima.Text = "Navrhnout do Minima"
        Me.optNavrhDoMinima.UseVisualStyleBackColor = True
        '
        'optNavrhDoMaxima
        '
        Me.optNavrhDoMaxima.AutoTranslate = True
        Me.optNavrhDoMaxima.Dock = System.Windows.Forms.DockStyle.Top
        Me.optNavrhDoMaxima.Location = New System.Drawing.Point(0, 5)
        Me.optNavrhDoMaxima.Name = "optNavrhDoMaxima"
        Me.optNavrhDoMaxima.Size = New System.Drawing.Size(238, 20)
        Me.optNavrhDoMaxima.TabIndex = 36
        Me.optNavrhDoMaxima.Text = "Navrhnout do Maxima"
        Me.optNavrhDoMaxima.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Appearance12.Image = My.Resources.Resources.Refresh_16
        Me.btnRefresh.Appearance = Appearance12
        Me.btnRefresh.AutoTranslate = True
        Me.btnRefresh.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnRefresh.Location = New System.Drawing.Point(5, 120)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(243, 32)
        Me.btnRefresh.TabIndex = 31
        Me.btnRefresh.Tag = ""
        Me.btnRefresh.Text = "Aktualizovat přehled"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.OptZobrazPodMinimem)
        Me.Panel2.Controls.Add(Me.optZobrazPodMaximem)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(5, 71)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(0, 5, 5, 5)
        Me.Panel2.Size = New System.Drawing.Size(243, 49)
        Me.Panel2.TabIndex = 20
        '
        'OptZobrazPodMinimem
        '
        Me.OptZobrazPodMinimem.AutoTranslate = True
        Me.OptZobrazPodMinimem.Checked = True
        Me.OptZobrazPodMinimem.Dock = System.Windows.Forms.DockStyle.Top
        Me.OptZobrazPodMinimem.Location = New System.Drawing.Point(0, 25)
        Me.OptZobrazPodMinimem.Name = "OptZobrazPodMinimem"
        Me.OptZobrazPodMinimem.Size = New System.Drawing.Size(238, 20)
        Me.OptZobrazPodMinimem.TabIndex = 18
        Me.OptZobrazPodMinimem.TabStop = True
        Me.OptZobrazPodMinimem.Text = "Zobrazit pod Minimem"
        Me.OptZobrazPodMinimem.UseVisualStyleBackColor = True
        '
        'optZobrazPodMaximem
        '
        Me.optZobrazPodMaximem.AutoTranslate = True
        Me.optZobrazPodMaximem.Dock = System.Windows.Forms.DockStyle.Top
        Me.optZobrazPodMaximem.Location = New System.Drawing.Point(0, 5)
        Me.optZobrazPodMaximem.Name = "optZobrazPodMaximem"
        Me.optZobrazPodMaximem.Size = New System.Drawing.Size(238, 20)
        Me.optZobrazPodMaximem.TabIndex = 17
        Me.optZobrazPodMaximem.Text = "Zobrazit pod Maximem"
        Me.optZobrazPodMaximem.UseVisualStyleBackColor = True
        '
        'chkZapocitavatRezervace
        '
        Appearance23.BackColor = System.Drawing.Color.Transparent
        Appearance23.TextHAlignAsString = "Left"
        Me.chkZapocitavatRezervace.Appearance = Appearance23
        Me.chkZapocitavatRezervace.AutoTranslate = True
        Me.chkZapocitavatRezervace.BackColor = System.Drawing.Color.Transparent
        Me.chkZapocitavatRezervace.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkZapocitavatRezervace.Dock = System.Windows.Forms.DockStyle.Top
        Me.chkZapocitavatRezervace.Location = New System.Drawing.Point(5, 47)
        Me.chkZapocitavatRezervace.Name = "chkZapocitavatRezervace"
        Me.chkZapocitavatRezervace.Size = New System.Drawing.Size(243, 24)
        Me.chkZapocitavatRezervace.TabIndex = 37
        Me.chkZapocitavatRezervace.Text = "Započítávat rezervace"
        '
        'chkSkrytBezCeny
        '
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Appearance14.TextHAlignAsString = "Left"
        Me.chkSkrytBezCeny.Appearance = Appearance14
        Me.chkSkrytBezCeny.AutoTranslate = True
        Me.chkSkrytBezCeny.BackColor = System.Drawing.Color.Transparent
        Me.chkSkrytBezCeny.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkSkrytBezCeny.Checked = True
        Me.chkSkrytBezCeny.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSkrytBezCeny.Dock = System.Windows.Forms.DockStyle.Top
        Me.chkSkrytBezCeny.Location = New System.Drawing.Point(5, 26)
        Me.chkSkrytBezCeny.Name = "chkSkrytBezCeny"
        Me.chkSkrytBezCeny.Size = New System.Drawing.Size(243, 21)
        Me.chkSkrytBezCeny.TabIndex = 25
        Me.chkSkrytBezCeny.Text = "Skrýt dodavatele bez nákupní ceny"
        '
        'optPouzeDodavatele
        '
        Me.optPouzeDodavatele.AutoTranslate = True
        Me.optPouzeDodavatele.Checked = True
        Me.optPouzeDodavatele.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optPouzeDodavatele.Location = New System.Drawing.Point(5, 207)
        Me.optPouzeDodavatele.Name = "optPouzeDodavatele"
        Me.optPouzeDodavatele.Size = New System.Drawing.Size(243, 20)
        Me.optPouzeDodavatele.TabIndex = 30
        Me.optPouzeDodavatele.TabStop = True
        Me.optPouzeDodavatele.Text = "Objednat vše od dodavatelů"
        Me.optPouzeDodavatele.UseVisualStyleBackColor = True
        '
        'optPrednostnePobocky
        '
        Me.optPrednostnePobocky.AutoTranslate = True
        Me.optPrednostnePobocky.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optPrednostnePobocky.Location = New System.Drawing.Point(5, 227)
        Me.optPrednostnePobocky.Name = "optPrednostnePobocky"
        Me.optPrednostnePobocky.Size = New System.Drawing.Size(243, 20)
        Me.optPrednostnePobocky.TabIndex = 29
        Me.optPrednostnePobocky.Text = "Objednat přednostně z poboček"
        Me.optPrednostnePobocky.UseVisualStyleBackColor = True
        '
        'optVsePobocky
        '
        Me.optVsePobocky.AutoTranslate = True
        Me.optVsePobocky.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optVsePobocky.Location = New System.Drawing.Point(5, 247)
        Me.optVsePobocky.Name = "optVsePobocky"
        Me.optVsePobocky.Size = New System.Drawing.Size(243, 20)
        Me.optVsePobocky.TabIndex = 28
        Me.optVsePobocky.Text = "Objednat vše z poboček"
        Me.optVsePobocky.UseVisualStyleBackColor = True
        '
        'btnNavrh
        '
        Appearance15.Image = My.Resources.Resources.ok_16
        Me.btnNavrh.Appearance = Appearance15
        Me.btnNavrh.AutoTranslate = True
        Me.btnNavrh.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnNavrh.Location = New System.Drawing.Point(5, 267)
        Me.btnNavrh.Name = "btnNavrh"
        Me.btnNavrh.Size = New System.Drawing.Size(243, 32)
        Me.btnNavrh.TabIndex = 21
        Me.btnNavrh.Tag = ""
        Me.btnNavrh.Text = "Navrhnout (pouze cena) Shift+F1"
        '
        'btnNavrhJenSkladem
        '
        Appearance18.Image = My.Resources.Resources.ok_16
        Me.btnNavrhJenSkladem.Appearance = Appearance18
        Me.btnNavrhJenSkladem.AutoTranslate = True
        Me.btnNavrhJenSkladem.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnNavrhJenSkladem.Location = New System.Drawing.Point(5, 299)
        Me.btnNavrhJenSkladem.Name = "btnNavrhJenSkladem"
        Me.btnNavrhJenSkladem.Size = New System.Drawing.Size(243, 32)
        Me.btnNavrhJenSkladem.TabIndex = 32
        Me.btnNavrhJenSkladem.Tag = ""
        Me.btnNavrhJenSkladem.Text = "Navrhnout (cena+skladem) Shift+F2"
        '
        'btnNavrhJenSklademPlusCena
        '
        Appearance17.Image = My.Resources.Resources.ok_16
        Me.btnNavrhJenSklademPlusCena.Appearance = Appearance17
        Me.btnNavrhJenSklademPlusCena.AutoTranslate = True
        Me.btnNavrhJenSklademPlusCena.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnNavrhJenSklademPlusCena.Location = New System.Drawing.Point(5, 331)
        Me.btnNavrhJenSklademPlusCena.Name = "btnNavrhJenSklademPlusCena"
        Me.btnNavrhJenSklademPlusCena.Size = New System.Drawing.Size(243, 32)
        Me.btnNavrhJenSklademPlusCena.TabIndex = 33
        Me.btnNavrhJenSklademPlusCena.Tag = ""
        Me.btnNavrhJenSklademPlusCena.Text = "Navrhnout (cena+sklad+cena) Shift+F2"
        '
        'btnVytvoritObjednavku
        '
        Appearance19.Image = My.Resources.Resources.view
        Me.btnVytvoritObjednavku.Appearance = Appearance19
        Me.btnVytvoritObjednavku.AutoTranslate = True
        Me.btnVytvoritObjednavku.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnVytvoritObjednavku.Location = New System.Drawing.Point(5, 363)
        Me.btnVytvoritObjednavku.Name = "btnVytvoritObjednavku"
        Me.btnVytvoritObjednavku.Size = New System.Drawing.Size(243, 32)
        Me.btnVytvoritObjednavku.TabIndex = 22
        Me.btnVytvoritObjednavku.Tag = ""
        Me.btnVytvoritObjednavku.Text = "Vytvořit objednávky u dodavatelů"
        '
        'cboSklad
        '
        Me.cboSklad.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.cboSklad.Dock = System.Windows.Forms.DockStyle.Top
        Me.cboSklad.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboSklad.Location = New System.Drawing.Point(5, 5)
        Me.cboSklad.Name = "cboSklad"
        Me.cboSklad.Size = New System.Drawing.Size(243, 21)
        Me.cboSklad.TabIndex = 23
        '
        'grd
        '
        Me.grd.AddButtonText = "Nová položka"
        Me.grd.ApprovingAutoCheck = False
        Me.grd.ApprovingFieldDocument = ""
        Me.grd.ApprovingFieldIndicator = ""
        Me.grd.ApprovingVisibleFields = CType(resources.GetObject("grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.grd.AutoClipboard = True
        Me.grd.AutoTranslate = True
        Me.grd.CommandTimeout = 600000
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.grd, "mnPopUp")
        Me.grd.DefaultClipboardColumn = ""
        Me.grd.DefaultPageSize = 10000
        Me.grd.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.grd.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.grd.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        Me.grd.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.HoldSelection = True
        Me.grd.iAdapter1 = Nothing
        Me.grd.iAdapter2 = Nothing
        Me.grd.iChildColumn = ""
        Me.grd.iDataSet = Nothing
        Me.grd.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.grd.InfoPanelForeColor = System.Drawing.Color.DimGray
        Me.grd.iParentColumn = ""
        Me.grd.iQryFind = ""
        Me.grd.iQryLevel1 = ""
        Me.grd.iQryLevel2 = ""
        Me.grd.IsSuspended = False
        Me.grd.Location = New System.Drawing.Point(0, 0)
        Me.grd.Name = "grd"
        Me.grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.grd.Pager = PagingInfo1
        Me.grd.PagerEnabled = False
        Me.grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Blank
        Me.grd.RowIndicatorCondition_Black = -1
        Me.grd.RowIndicatorCondition_Blue = -1
        Me.grd.RowIndicatorCondition_BlueDark = -1
        Me.grd.RowIndicatorCondition_BlueLight = -1
        Me.grd.RowIndicatorCondition_Gray = -1
        Me.grd.RowIndicatorCondition_GrayDark = -1
        Me.grd.RowIndicatorCondition_GrayLight = -1
        Me.grd.RowIndicatorCondition_Green = -1
        Me.grd.RowIndicatorCondition_GreenLight = -1
        Me.grd.RowIndicatorCondition_Red = -1
        Me.grd.RowIndicatorCondition_RedCrimson = -1
        Me.grd.RowIndicatorCondition_RedDark = -1
        Me.grd.RowIndicatorCondition_RedLight = -1
        Me.grd.RowIndicatorCondition_White = -1
        Me.grd.RowIndicatorCondition_Yelow = -1
        Me.grd.RowIndicatorCondition_YelowDark = -1
        Me.grd.RowIndicatorCondition_YelowLight = -1
        Me.grd.RowIndicatorEnabled = False
        Me.grd.RowIndicatorFieldData = ""
        Me.grd.SetDataReadOnly = True
        Me.grd.Size = New System.Drawing.Size(795, 590)
        Me.grd.StyleSetName = "gridstyle1"
        Me.grd.TabIndex = 1
        Me.grd.Text = "IxleZaGrid1"
        Me.grd.ViewAddButton = False
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2016, 3, 14, 0, 0, 0, 0)
        Me.IFormMainBar1.DateTo = New Date(2016, 3, 14, 0, 0, 0, 0)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.Contains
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
        Me.IFormMainBar1.Size = New System.Drawing.Size(1054, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.ThisYear
        Me.IFormMainBar1.TabIndex = 7
        Me.IFormMainBar1.Text = "Návrhář objednávek (na sklad)"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'CtlVzhled1
        '
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Appearance20.BackColor2 = System.Drawing.Color.Transparent
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance20.BorderColor = System.Drawing.Color.Transparent
        Appearance20.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance20.FontData.SizeInPoints = 8.0!
        Appearance20.Image = resources.GetObject("Appearance25.Image")
        Appearance20.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance20.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance20.TextHAlignAsString = "Center"
        Appearance20.TextVAlignAsString = "Middle"
        Me.CtlVzhled1.Appearance = Appearance20
        Me.CtlVzhled1.BackColor = System.Drawing.Color.Transparent
        Me.CtlVzhled1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CtlVzhled1.Grid = Nothing
        Me.CtlVzhled1.GUID = "123456789-456456445-ASDASDFSWEVDSDF-sDFRW"
        Me.CtlVzhled1.HiddenColumns = ""
        Me.CtlVzhled1.Location = New System.Drawing.Point(57, 55)
        Me.CtlVzhled1.Name = "CtlVzhled1"
        Me.CtlVzhled1.Size = New System.Drawing.Size(75, 22)
        Me.CtlVzhled1.TabIndex = 5
        '
        'IFormSplitter1
        '
        Me.IFormSplitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.IFormSplitter1.Location = New System.Drawing.Point(253, 35)
        Me.IFormSplitter1.Name = "IFormSplitter1"
        Me.IFormSplitter1.RestoreExtent = 0
        Me.IFormSplitter1.Size = New System.Drawing.Size(6, 633)
        Me.IFormSplitter1.TabIndex = 8
        Me.IFormSplitter1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'frmOrderManagerStock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1054, 668)
        Me.Controls.Add(Me.frmOrderManager_Fill_Panel)
        Me.Controls.Add(Me.IFormSplitter1)
        Me.Controls.Add(Me.pnFilters)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.Name = "frmOrderManagerStock"
        Me.Text = "Návrh objednávky - sklad"
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frmOrderManager_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.frmOrderManager_Fill_Panel.ResumeLayout(False)
        Me.ClientArea_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.ClientArea_Fill_Panel.ClientArea.PerformLayout()
        Me.ClientArea_Fill_Panel.ResumeLayout(False)
        CType(Me.nmObjednat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnFilters.ResumeLayout(False)
        Me.pnFilterBrands.ResumeLayout(False)
        CType(Me.lstFilterBrands, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstFilterBranches, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.chkZapocitavatRezervace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSkrytBezCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
