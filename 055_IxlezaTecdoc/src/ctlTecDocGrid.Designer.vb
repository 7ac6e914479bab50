Partial Class ctlTecDocGrid
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim UltraDataColumn1 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ID")
        Dim UltraDataColumn2 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Image")
        Dim UltraDataColumn3 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Number")
        Dim UltraDataColumn4 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Brand")
        Dim UltraDataColumn5 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Name")
        Dim UltraDataColumn6 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Props_A")
        Dim UltraDataColumn7 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Props_B")
        Dim UltraDataColumn8 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IxlezaInfo_A")
        Dim UltraDataColumn9 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IxlezaInfo_B")
        Dim UltraDataColumn10 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IxlezaInfo_C")
        Dim UltraDataColumn11 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IxlezaInfo_D")
        Dim UltraDataColumn12 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IxlezaInfo_A_1")
        Dim UltraDataColumn13 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IxlezaInfo_B_1")
        Dim UltraDataColumn14 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IxlezaInfo_C_1")
        Dim UltraDataColumn15 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IxlezaInfo_D_1")
        Dim UltraDataColumn16 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IxlezaInfo_A_2")
        Dim UltraDataColumn17 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IxlezaInfo_B_2")
        Dim UltraDataColumn18 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IxlezaInfo_C_2")
        Dim UltraDataColumn19 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IxlezaInfo_D_2")
        Dim UltraDataColumn20 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("btnDetail")
        Dim UltraDataColumn21 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("btnZameny")
        Dim UltraDataColumn22 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("btnKarta")
        Dim UltraDataColumn23 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("btnKosik")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlTecDocGrid))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("DIC", -1593904536)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("DR", -1593904535)
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Image")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Number")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Brand")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Name")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Props_A")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Props_B")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IxlezaInfo_A")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("btnDetail")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("btnZameny")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("btnKarta")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("btnKosik")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MOC_MJ")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MOC_Celkem")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PC_MJ")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PC_Celkem")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SKLAD_1")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SKLAD_2")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SKLAD_3")
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Separator")
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mena1")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mena2")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MJ")
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sleva")
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 0")
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 0")
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toool")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ClipCopy")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SendMail")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ViewPriceInfos", "")
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ViewRCPrice", "")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AutoFitDisable")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AutoFitCols")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ViewAllDetails")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ClipCopy")
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ClipCopy")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SendMail")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim StateButtonTool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ViewPriceInfos", "")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ViewAllDetails")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AutoFitCols")
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AutoFitDisable")
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim StateButtonTool4 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("SearchPanel", "")
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim StateButtonTool5 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("FilterPanel", "")
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SendMail")
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim StateButtonTool6 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ViewPriceInfos", "")
        Dim StateButtonTool7 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ViewRCPrice", "")
        Me.UltraDataSource1 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.IxleZaGrid1 = New Core.IxleZaGrid()
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.lblProgress = New Ixleza.Controls.ILabel()
        Me.pnFilterOther = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.optFilterItems_WithConnection_OnStock = New Ixleza.Controls.IStandardOption()
        Me.optFilterItems_WithConnection = New Ixleza.Controls.IStandardOption()
        Me.optFilterItems_All = New Ixleza.Controls.IStandardOption()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnApplyFilterOther = New Ixleza.Controls.IStandardButton()
        Me.pnFilterName = New System.Windows.Forms.Panel()
        Me.lstFilterName = New Ixleza.Controls.IListView()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnFilterNames_UnCheckAll = New Ixleza.Controls.IStandardButton()
        Me.btnFilterNames_CheckAll = New Ixleza.Controls.IStandardButton()
        Me.btnApplyFilterName = New Ixleza.Controls.IStandardButton()
        Me.pnFilterBrands = New System.Windows.Forms.Panel()
        Me.lstFilterBrands = New Ixleza.Controls.IListView()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnFilterBrands_UnCheckAll = New Ixleza.Controls.IStandardButton()
        Me.btnFilterBrands_CheckAll = New Ixleza.Controls.IStandardButton()
        Me.btnApplyFilterBrand = New Ixleza.Controls.IStandardButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraSplitter1 = New Infragistics.Win.Misc.UltraSplitter()
        Me.UltraSplitter2 = New Infragistics.Win.Misc.UltraSplitter()
        Me.pnGrid = New System.Windows.Forms.Panel()
        Me.btnStopLoaders = New Ixleza.Controls.IStandardButton()
        Me.AxGridInfo1 = New Core.AXGridInfo()
        Me.pgShow = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.UltraRibbonCustomizationProvider1 = New Infragistics.Win.SupportDialogs.RibbonCustomizationProvider.UltraRibbonCustomizationProvider(Me.components)
        Me.UltraControlContainerEditor1 = New Infragistics.Win.UltraWinEditors.UltraControlContainerEditor(Me.components)
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnFilterOther.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.pnFilterName.SuspendLayout()
        CType(Me.lstFilterName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.pnFilterBrands.SuspendLayout()
        CType(Me.lstFilterBrands, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnGrid.SuspendLayout()
        CType(Me.UltraControlContainerEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraDataSource1.Band
        '
        Me.UltraDataSource1.Band.Columns.AddRange(New Object() {UltraDataColumn1, UltraDataColumn2, UltraDataColumn3, UltraDataColumn4, UltraDataColumn5, UltraDataColumn6, UltraDataColumn7, UltraDataColumn8, UltraDataColumn9, UltraDataColumn10, UltraDataColumn11, UltraDataColumn12, UltraDataColumn13, UltraDataColumn14, UltraDataColumn15, UltraDataColumn16, UltraDataColumn17, UltraDataColumn18, UltraDataColumn19, UltraDataColumn20, UltraDataColumn21, UltraDataColumn22, UltraDataColumn23})
        '
        '_ctlTecDocGrid_Toolbars_Dock_Area_Left
        '
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 43)
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Left.Name = "_ctlTecDocGrid_Toolbars_Dock_Area_Left"
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 500)
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'IxleZaGrid1
        '
        Me.IxleZaGrid1.AddButtonText = "Nová položka"
        Me.IxleZaGrid1.ApprovingAutoCheck = False
        Me.IxleZaGrid1.ApprovingFieldDocument = ""
        Me.IxleZaGrid1.ApprovingFieldIndicator = ""
        Me.IxleZaGrid1.ApprovingVisibleFields = CType(resources.GetObject("IxleZaGrid1.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.IxleZaGrid1.AutoTranslate = True
        Me.IxleZaGrid1.CommandTimeout = 600000
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.IxleZaGrid1, "mnPopUp")
        Me.IxleZaGrid1.DefaultPageSize = 10000
        Appearance2.Image = resources.GetObject("Appearance2.Image")
        Appearance1.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance1.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance2)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance1)
        Me.IxleZaGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.ColHeaderLines = 2
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn1.Header.Appearance = Appearance3
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn1.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn1.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn1.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(47, 0)
        UltraGridColumn1.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 19)
        UltraGridColumn1.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn1.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn2.AllowGroupBy = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn2.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn2.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[False]
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance4.ImageVAlign = Infragistics.Win.VAlign.Middle
        UltraGridColumn2.CellAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn2.Header.Appearance = Appearance5
        UltraGridColumn2.Header.Caption = ""
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.MaxWidth = 80
        UltraGridColumn2.RowLayoutColumnInfo.MinimumCellSize = New System.Drawing.Size(100, 70)
        UltraGridColumn2.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn2.RowLayoutColumnInfo.OriginY = 1
        UltraGridColumn2.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(50, 20)
        UltraGridColumn2.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 19)
        UltraGridColumn2.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn2.RowLayoutColumnInfo.SpanY = 4
        UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Appearance6.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.FontData.SizeInPoints = 9.0!
        Appearance6.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        UltraGridColumn3.CellAppearance = Appearance6
        UltraGridColumn3.CellMultiLine = Infragistics.Win.DefaultableBoolean.[False]
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn3.Header.Appearance = Appearance7
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.RowLayoutColumnInfo.AllowCellSizing = CType(2, Infragistics.Win.UltraWinGrid.RowLayoutSizing)
        UltraGridColumn3.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn3.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn3.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(113, 20)
        UltraGridColumn3.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        UltraGridColumn3.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn3.RowLayoutColumnInfo.SpanY = 1
        Appearance8.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.FontData.SizeInPoints = 9.0!
        Appearance8.ForeColor = System.Drawing.Color.DimGray
        Appearance8.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        UltraGridColumn4.CellAppearance = Appearance8
        UltraGridColumn4.CellMultiLine = Infragistics.Win.DefaultableBoolean.[False]
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance9.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn4.Header.Appearance = Appearance9
        UltraGridColumn4.Header.Caption = "Výrobce - značka"
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.RowLayoutColumnInfo.AllowCellSizing = CType(2, Infragistics.Win.UltraWinGrid.RowLayoutSizing)
        UltraGridColumn4.RowLayoutColumnInfo.OriginX = 1
        UltraGridColumn4.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn4.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(150, 20)
        UltraGridColumn4.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        UltraGridColumn4.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn4.RowLayoutColumnInfo.SpanY = 1
        Appearance10.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.FontData.SizeInPoints = 9.0!
        Appearance10.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        UltraGridColumn5.CellAppearance = Appearance10
        UltraGridColumn5.CellMultiLine = Infragistics.Win.DefaultableBoolean.[False]
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance11.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance11.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn5.Header.Appearance = Appearance11
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.RowLayoutColumnInfo.AllowCellSizing = CType(2, Infragistics.Win.UltraWinGrid.RowLayoutSizing)
        UltraGridColumn5.RowLayoutColumnInfo.OriginX = 3
        UltraGridColumn5.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn5.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(369, 20)
        UltraGridColumn5.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        UltraGridColumn5.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn5.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn6.AllowGroupBy = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn6.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn6.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[False]
        UltraGridColumn6.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.VisibleRows
        Appearance12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance12.TextVAlignAsString = "Top"
        UltraGridColumn6.CellAppearance = Appearance12
        UltraGridColumn6.CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FormattedText
        UltraGridColumn6.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance13.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance13.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn6.Header.Appearance = Appearance13
        UltraGridColumn6.Header.Caption = ""
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn6.RowLayoutColumnInfo.OriginY = 1
        UltraGridColumn6.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(250, 20)
        UltraGridColumn6.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 19)
        UltraGridColumn6.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn6.RowLayoutColumnInfo.SpanY = 4
        UltraGridColumn7.AllowGroupBy = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn7.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn7.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[False]
        UltraGridColumn7.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.VisibleRows
        Appearance14.TextHAlignAsString = "Left"
        Appearance14.TextVAlignAsString = "Top"
        UltraGridColumn7.CellAppearance = Appearance14
        UltraGridColumn7.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance15.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance15.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn7.Header.Appearance = Appearance15
        UltraGridColumn7.Header.Caption = ""
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.NullText = "Žádna data k dipozici."
        UltraGridColumn7.RowLayoutColumnInfo.OriginX = 4
        UltraGridColumn7.RowLayoutColumnInfo.OriginY = 1
        UltraGridColumn7.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(250, 20)
        UltraGridColumn7.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 19)
        UltraGridColumn7.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn7.RowLayoutColumnInfo.SpanY = 4
        UltraGridColumn8.AllowGroupBy = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn8.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn8.AutoCompleteMode = CType(1, Infragistics.Win.AutoCompleteMode)
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn8.CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FullEditorDisplay
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance16.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance16.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn8.Header.Appearance = Appearance16
        UltraGridColumn8.Header.Caption = ""
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn8.Hidden = True
        UltraGridColumn8.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn8.RowLayoutColumnInfo.OriginY = 7
        UltraGridColumn8.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(308, 0)
        UltraGridColumn8.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 19)
        UltraGridColumn8.RowLayoutColumnInfo.SpanX = 4
        UltraGridColumn8.RowLayoutColumnInfo.SpanY = 6
        UltraGridColumn9.AllowGroupBy = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn9.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn9.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[False]
        UltraGridColumn9.AutoCompleteMode = CType(1, Infragistics.Win.AutoCompleteMode)
        UltraGridColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance17.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance17.TextHAlignAsString = "Center"
        Appearance17.TextVAlignAsString = "Middle"
        UltraGridColumn9.CellAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance18.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance18.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn9.Header.Appearance = Appearance18
        UltraGridColumn9.Header.Caption = ""
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridColumn9.MaxWidth = 75
        UltraGridColumn9.MinWidth = 75
        UltraGridColumn9.RowLayoutColumnInfo.AllowCellSizing = CType(2, Infragistics.Win.UltraWinGrid.RowLayoutSizing)
        UltraGridColumn9.RowLayoutColumnInfo.OriginX = 5
        UltraGridColumn9.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn9.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(94, 20)
        UltraGridColumn9.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        UltraGridColumn9.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn9.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn9.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Disabled
        UltraGridColumn9.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        UltraGridColumn10.AllowGroupBy = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn10.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn10.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[False]
        UltraGridColumn10.AutoCompleteMode = CType(1, Infragistics.Win.AutoCompleteMode)
        UltraGridColumn10.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance19.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance19.TextHAlignAsString = "Center"
        Appearance19.TextVAlignAsString = "Middle"
        UltraGridColumn10.CellAppearance = Appearance19
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance20.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance20.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn10.Header.Appearance = Appearance20
        UltraGridColumn10.Header.Caption = ""
        UltraGridColumn10.Header.VisiblePosition = 9
        UltraGridColumn10.MaxWidth = 75
        UltraGridColumn10.MinWidth = 75
        UltraGridColumn10.RowLayoutColumnInfo.AllowCellSizing = CType(2, Infragistics.Win.UltraWinGrid.RowLayoutSizing)
        UltraGridColumn10.RowLayoutColumnInfo.OriginX = 7
        UltraGridColumn10.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn10.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(86, 20)
        UltraGridColumn10.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        UltraGridColumn10.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn10.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn10.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Disabled
        UltraGridColumn10.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        UltraGridColumn11.AllowGroupBy = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn11.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn11.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[False]
        UltraGridColumn11.AutoCompleteMode = CType(1, Infragistics.Win.AutoCompleteMode)
        UltraGridColumn11.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance21.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance21.TextHAlignAsString = "Center"
        Appearance21.TextVAlignAsString = "Middle"
        UltraGridColumn11.CellAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance22.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance22.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn11.Header.Appearance = Appearance22
        UltraGridColumn11.Header.Caption = ""
        UltraGridColumn11.Header.VisiblePosition = 10
        UltraGridColumn11.MaxWidth = 75
        UltraGridColumn11.MinWidth = 75
        UltraGridColumn11.RowLayoutColumnInfo.AllowCellSizing = CType(2, Infragistics.Win.UltraWinGrid.RowLayoutSizing)
        UltraGridColumn11.RowLayoutColumnInfo.OriginX = 11
        UltraGridColumn11.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn11.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(50, 20)
        UltraGridColumn11.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        UltraGridColumn11.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn11.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn11.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Disabled
        UltraGridColumn11.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        UltraGridColumn12.AllowGroupBy = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn12.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn12.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[False]
        UltraGridColumn12.AutoCompleteMode = CType(1, Infragistics.Win.AutoCompleteMode)
        UltraGridColumn12.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance23.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance23.TextHAlignAsString = "Center"
        Appearance23.TextVAlignAsString = "Middle"
        UltraGridColumn12.CellAppearance = Appearance23
        Appearance24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance24.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance24.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn12.Header.Appearance = Appearance24
        UltraGridColumn12.Header.Caption = ""
        UltraGridColumn12.Header.VisiblePosition = 11
        UltraGridColumn12.MaxWidth = 75
        UltraGridColumn12.MinWidth = 75
        UltraGridColumn12.RowLayoutColumnInfo.AllowCellSizing = CType(2, Infragistics.Win.UltraWinGrid.RowLayoutSizing)
        UltraGridColumn12.RowLayoutColumnInfo.OriginX = 9
        UltraGridColumn12.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn12.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(88, 20)
        UltraGridColumn12.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        UltraGridColumn12.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn12.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn12.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Disabled
        UltraGridColumn12.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.FontData.SizeInPoints = 12.0!
        Appearance25.TextHAlignAsString = "Right"
        Appearance25.TextVAlignAsString = "Middle"
        UltraGridColumn13.CellAppearance = Appearance25
        UltraGridColumn13.DefaultCellValue = ""
        UltraGridColumn13.Format = "# ### ##0.00"
        Appearance26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance26.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance26.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Appearance26.TextHAlignAsString = "Right"
        UltraGridColumn13.Header.Appearance = Appearance26
        UltraGridColumn13.Header.VisiblePosition = 12
        UltraGridColumn13.RowLayoutColumnInfo.OriginX = 5
        UltraGridColumn13.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn13.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(50, 22)
        UltraGridColumn13.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 19)
        UltraGridColumn13.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn13.RowLayoutColumnInfo.SpanY = 1
        Appearance27.FontData.BoldAsString = "True"
        Appearance27.FontData.SizeInPoints = 12.0!
        Appearance27.TextHAlignAsString = "Right"
        Appearance27.TextVAlignAsString = "Middle"
        UltraGridColumn14.CellAppearance = Appearance27
        UltraGridColumn14.DefaultCellValue = ""
        UltraGridColumn14.Format = "# ### ##0.00"
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance28.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance28.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Appearance28.TextHAlignAsString = "Right"
        UltraGridColumn14.Header.Appearance = Appearance28
        UltraGridColumn14.Header.VisiblePosition = 13
        UltraGridColumn14.RowLayoutColumnInfo.MinimumLabelSize = New System.Drawing.Size(50, 20)
        UltraGridColumn14.RowLayoutColumnInfo.OriginX = 5
        UltraGridColumn14.RowLayoutColumnInfo.OriginY = 3
        UltraGridColumn14.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(50, 22)
        UltraGridColumn14.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 19)
        UltraGridColumn14.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn14.RowLayoutColumnInfo.SpanY = 1
        Appearance29.FontData.BoldAsString = "True"
        Appearance29.FontData.SizeInPoints = 12.0!
        Appearance29.TextHAlignAsString = "Right"
        Appearance29.TextVAlignAsString = "Middle"
        UltraGridColumn15.CellAppearance = Appearance29
        UltraGridColumn15.DefaultCellValue = ""
        UltraGridColumn15.Format = "# ### ##0.00"
        Appearance30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance30.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance30.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Appearance30.TextHAlignAsString = "Right"
        UltraGridColumn15.Header.Appearance = Appearance30
        UltraGridColumn15.Header.VisiblePosition = 14
        UltraGridColumn15.RowLayoutColumnInfo.OriginX = 9
        UltraGridColumn15.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn15.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(50, 22)
        UltraGridColumn15.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 19)
        UltraGridColumn15.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn15.RowLayoutColumnInfo.SpanY = 1
        Appearance31.FontData.BoldAsString = "True"
        Appearance31.FontData.SizeInPoints = 12.0!
        Appearance31.TextHAlignAsString = "Right"
        Appearance31.TextVAlignAsString = "Middle"
        UltraGridColumn16.CellAppearance = Appearance31
        UltraGridColumn16.DefaultCellValue = ""
        UltraGridColumn16.Format = "# ### ##0.00"
        Appearance32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance32.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance32.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Appearance32.TextHAlignAsString = "Right"
        UltraGridColumn16.Header.Appearance = Appearance32
        UltraGridColumn16.Header.VisiblePosition = 15
        UltraGridColumn16.RowLayoutColumnInfo.MinimumLabelSize = New System.Drawing.Size(50, 20)
        UltraGridColumn16.RowLayoutColumnInfo.OriginX = 9
        UltraGridColumn16.RowLayoutColumnInfo.OriginY = 3
        UltraGridColumn16.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(50, 22)
        UltraGridColumn16.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 19)
        UltraGridColumn16.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn16.RowLayoutColumnInfo.SpanY = 1
        Appearance33.FontData.BoldAsString = "True"
        Appearance33.FontData.SizeInPoints = 10.0!
        Appearance33.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance33.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance33.TextHAlignAsString = "Right"
        Appearance33.TextVAlignAsString = "Middle"
        UltraGridColumn17.CellAppearance = Appearance33
        UltraGridColumn17.Format = "#0.00"
        Appearance34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance34.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance34.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Appearance34.TextHAlignAsString = "Right"
        UltraGridColumn17.Header.Appearance = Appearance34
        UltraGridColumn17.Header.VisiblePosition = 16
        UltraGridColumn17.RowLayoutColumnInfo.OriginX = 6
        UltraGridColumn17.RowLayoutColumnInfo.OriginY = 1
        UltraGridColumn17.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(50, 20)
        UltraGridColumn17.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 19)
        UltraGridColumn17.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn17.RowLayoutColumnInfo.SpanY = 1
        Appearance35.FontData.BoldAsString = "True"
        Appearance35.FontData.SizeInPoints = 10.0!
        Appearance35.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance35.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance35.TextHAlignAsString = "Right"
        Appearance35.TextVAlignAsString = "Middle"
        UltraGridColumn18.CellAppearance = Appearance35
        UltraGridColumn18.Format = "#0.00"
        Appearance36.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance36.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance36.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Appearance36.TextHAlignAsString = "Right"
        UltraGridColumn18.Header.Appearance = Appearance36
        UltraGridColumn18.Header.VisiblePosition = 17
        UltraGridColumn18.RowLayoutColumnInfo.OriginX = 10
        UltraGridColumn18.RowLayoutColumnInfo.OriginY = 1
        UltraGridColumn18.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(50, 20)
        UltraGridColumn18.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 19)
        UltraGridColumn18.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn18.RowLayoutColumnInfo.SpanY = 1
        Appearance37.FontData.BoldAsString = "True"
        Appearance37.FontData.SizeInPoints = 10.0!
        Appearance37.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance37.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance37.TextHAlignAsString = "Right"
        Appearance37.TextVAlignAsString = "Middle"
        UltraGridColumn19.CellAppearance = Appearance37
        UltraGridColumn19.Format = "#0.00"
        Appearance38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance38.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance38.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Appearance38.TextHAlignAsString = "Right"
        UltraGridColumn19.Header.Appearance = Appearance38
        UltraGridColumn19.Header.VisiblePosition = 18
        UltraGridColumn19.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn19.RowLayoutColumnInfo.OriginY = 1
        UltraGridColumn19.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(50, 20)
        UltraGridColumn19.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 19)
        UltraGridColumn19.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn19.RowLayoutColumnInfo.SpanY = 1
        Appearance39.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance39.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance39.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn20.Header.Appearance = Appearance39
        UltraGridColumn20.Header.VisiblePosition = 19
        UltraGridColumn20.RowLayoutColumnInfo.LabelPosition = Infragistics.Win.UltraWinGrid.LabelPosition.None
        UltraGridColumn20.RowLayoutColumnInfo.OriginX = 5
        UltraGridColumn20.RowLayoutColumnInfo.OriginY = 4
        UltraGridColumn20.RowLayoutColumnInfo.SpanX = 8
        UltraGridColumn20.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn21.AllowGroupBy = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn21.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn21.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[False]
        Appearance40.ForeColor = System.Drawing.Color.Gray
        Appearance40.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance40.TextVAlignAsString = "Middle"
        UltraGridColumn21.CellAppearance = Appearance40
        Appearance41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance41.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance41.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn21.Header.Appearance = Appearance41
        UltraGridColumn21.Header.Caption = ""
        UltraGridColumn21.Header.VisiblePosition = 20
        UltraGridColumn21.RowLayoutColumnInfo.OriginX = 11
        UltraGridColumn21.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn21.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(50, 22)
        UltraGridColumn21.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn21.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn21.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Disabled
        UltraGridColumn22.AllowGroupBy = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn22.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn22.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[False]
        Appearance42.ForeColor = System.Drawing.Color.Gray
        Appearance42.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance42.TextVAlignAsString = "Middle"
        UltraGridColumn22.CellAppearance = Appearance42
        Appearance43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance43.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance43.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn22.Header.Appearance = Appearance43
        UltraGridColumn22.Header.Caption = ""
        UltraGridColumn22.Header.VisiblePosition = 21
        UltraGridColumn22.RowLayoutColumnInfo.OriginX = 11
        UltraGridColumn22.RowLayoutColumnInfo.OriginY = 3
        UltraGridColumn22.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(50, 22)
        UltraGridColumn22.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn22.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn22.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Disabled
        UltraGridColumn23.AllowGroupBy = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn23.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn23.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[False]
        Appearance44.ForeColor = System.Drawing.Color.Gray
        Appearance44.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance44.TextVAlignAsString = "Middle"
        UltraGridColumn23.CellAppearance = Appearance44
        Appearance45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance45.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance45.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn23.Header.Appearance = Appearance45
        UltraGridColumn23.Header.Caption = ""
        UltraGridColumn23.Header.VisiblePosition = 22
        UltraGridColumn23.RowLayoutColumnInfo.OriginX = 12
        UltraGridColumn23.RowLayoutColumnInfo.OriginY = 1
        UltraGridColumn23.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(50, 20)
        UltraGridColumn23.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn23.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn23.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Disabled
        Appearance46.FontData.SizeInPoints = 12.0!
        Appearance46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance46.TextHAlignAsString = "Center"
        Appearance46.TextVAlignAsString = "Middle"
        UltraGridColumn24.CellAppearance = Appearance46
        Appearance47.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance47.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance47.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn24.Header.Appearance = Appearance47
        UltraGridColumn24.Header.VisiblePosition = 23
        UltraGridColumn24.RowLayoutColumnInfo.OriginX = 7
        UltraGridColumn24.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn24.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(50, 40)
        UltraGridColumn24.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn24.RowLayoutColumnInfo.SpanY = 2
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24})
        UltraGridBand1.IndentationGroupByRow = 25
        UltraGridBand1.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.ColumnLayout
        Me.IxleZaGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.IxleZaGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.IxleZaGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.IxleZaGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Me.IxleZaGrid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.IxleZaGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.IxleZaGrid1.DisplayLayout.Override.AllowRowLayoutCellSizing = CType(1, Infragistics.Win.UltraWinGrid.RowLayoutSizing)
        Me.IxleZaGrid1.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = CType(1, Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing)
        Me.IxleZaGrid1.DisplayLayout.Override.AllowRowLayoutLabelSizing = CType(2, Infragistics.Win.UltraWinGrid.RowLayoutSizing)
        Me.IxleZaGrid1.DisplayLayout.Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.None
        Me.IxleZaGrid1.DisplayLayout.Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.None
        Me.IxleZaGrid1.DisplayLayout.Override.BorderStyleSummaryValue = CType(2, Infragistics.Win.UIElementBorderStyle)
        Me.IxleZaGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.IxleZaGrid1.DisplayLayout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        Me.IxleZaGrid1.DisplayLayout.Override.CellPadding = 0
        Me.IxleZaGrid1.DisplayLayout.Override.CellSpacing = 0
        Me.IxleZaGrid1.DisplayLayout.Override.FilterComparisonStyle = CType(1, Infragistics.Win.UltraWinGrid.FilterComparisonStyle)
        Me.IxleZaGrid1.DisplayLayout.Override.FilterComparisonType = Infragistics.Win.UltraWinGrid.FilterComparisonType.CaseSensitive
        Me.IxleZaGrid1.DisplayLayout.Override.FilterEvaluationTrigger = Infragistics.Win.UltraWinGrid.FilterEvaluationTrigger.OnCellValueChange
        Me.IxleZaGrid1.DisplayLayout.Override.FilterOperatorDefaultValue = CType(15, Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue)
        Me.IxleZaGrid1.DisplayLayout.Override.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.None
        Me.IxleZaGrid1.DisplayLayout.Override.GroupBySummaryDisplayStyle = Infragistics.Win.UltraWinGrid.GroupBySummaryDisplayStyle.SummaryCells
        Appearance48.ForeColor = System.Drawing.Color.White
        Appearance48.TextHAlignAsString = "Right"
        Me.IxleZaGrid1.DisplayLayout.Override.GroupBySummaryValueAppearance = Appearance48
        Me.IxleZaGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.IxleZaGrid1.DisplayLayout.Override.NullText = ""
        Me.IxleZaGrid1.DisplayLayout.Override.RowFilterAction = CType(3, Infragistics.Win.UltraWinGrid.RowFilterAction)
        Me.IxleZaGrid1.DisplayLayout.Override.RowFilterMode = Infragistics.Win.UltraWinGrid.RowFilterMode.AllRowsInBand
        Me.IxleZaGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.IxleZaGrid1.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
        Me.IxleZaGrid1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        Me.IxleZaGrid1.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.IxleZaGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.IxleZaGrid1.DisplayLayout.UseFixedHeaders = True
        Me.IxleZaGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.IxleZaGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IxleZaGrid1.HoldSelection = True
        Me.IxleZaGrid1.iAdapter1 = Nothing
        Me.IxleZaGrid1.iAdapter2 = Nothing
        Me.IxleZaGrid1.iChildColumn = ""
        Me.IxleZaGrid1.iDataSet = Nothing
        Me.IxleZaGrid1.iParentColumn = ""
        Me.IxleZaGrid1.iQryLevel1 = ""
        Me.IxleZaGrid1.iQryLevel2 = ""
        Me.IxleZaGrid1.IsSuspended = False
        Me.IxleZaGrid1.Location = New System.Drawing.Point(0, 10)
        Me.IxleZaGrid1.Name = "IxleZaGrid1"
        Me.IxleZaGrid1.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.IxleZaGrid1.Pager = PagingInfo1
        Me.IxleZaGrid1.PagerEnabled = False
        Me.IxleZaGrid1.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.None
        Me.IxleZaGrid1.RowIndicatorCondition_Black = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Blue = -1
        Me.IxleZaGrid1.RowIndicatorCondition_BlueDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_BlueLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Gray = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GrayDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GrayLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Green = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GreenLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Red = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedCrimson = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_White = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Yelow = -1
        Me.IxleZaGrid1.RowIndicatorCondition_YelowDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_YelowLight = -1
        Me.IxleZaGrid1.RowIndicatorEnabled = False
        Me.IxleZaGrid1.RowIndicatorFieldData = ""
        Me.IxleZaGrid1.SetDataReadOnly = True
        Me.IxleZaGrid1.Size = New System.Drawing.Size(851, 468)
        Me.IxleZaGrid1.StyleSetName = "gridstyle1"
        Me.IxleZaGrid1.TabIndex = 0
        Me.IxleZaGrid1.Text = "IxleZaGrid1"
        Me.IxleZaGrid1.ViewAddButton = False
        '
        '_ctlTecDocGrid_Toolbars_Dock_Area_Right
        '
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1092, 43)
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Right.Name = "_ctlTecDocGrid_Toolbars_Dock_Area_Right"
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 500)
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlTecDocGrid_Toolbars_Dock_Area_Top
        '
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Top.Name = "_ctlTecDocGrid_Toolbars_Dock_Area_Top"
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1092, 43)
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlTecDocGrid_Toolbars_Dock_Area_Bottom
        '
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 543)
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Bottom.Name = "_ctlTecDocGrid_Toolbars_Dock_Area_Bottom"
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1092, 0)
        Me._ctlTecDocGrid_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'lblProgress
        '
        Me.lblProgress.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance49.BackColor = System.Drawing.Color.White
        Appearance49.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance49.FontData.BoldAsString = "False"
        Appearance49.FontData.SizeInPoints = 9.0!
        Appearance49.ForeColor = System.Drawing.Color.DimGray
        Appearance49.Image = My.Resources.Resources.refresh_32_c
        Appearance49.TextHAlignAsString = "Center"
        Appearance49.TextVAlignAsString = "Middle"
        Me.lblProgress.Appearance = Appearance49
        Me.lblProgress.AutoTranslate = True
        Me.lblProgress.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.lblProgress.ImageSize = New System.Drawing.Size(32, 32)
        Me.lblProgress.Location = New System.Drawing.Point(274, 199)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Padding = New System.Drawing.Size(10, 0)
        Me.lblProgress.Size = New System.Drawing.Size(286, 57)
        Me.lblProgress.TabIndex = 10
        Me.lblProgress.Text = "Probíhá doplnění podrobností..."
        Me.lblProgress.Visible = False
        '
        'pnFilterOther
        '
        Me.pnFilterOther.BackColor = System.Drawing.Color.White
        Me.pnFilterOther.Controls.Add(Me.Panel7)
        Me.pnFilterOther.Controls.Add(Me.Panel6)
        Me.pnFilterOther.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnFilterOther.Location = New System.Drawing.Point(0, 0)
        Me.pnFilterOther.Name = "pnFilterOther"
        Me.pnFilterOther.Padding = New System.Windows.Forms.Padding(1)
        Me.pnFilterOther.Size = New System.Drawing.Size(235, 121)
        Me.pnFilterOther.TabIndex = 17
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.Controls.Add(Me.optFilterItems_WithConnection_OnStock)
        Me.Panel7.Controls.Add(Me.optFilterItems_WithConnection)
        Me.Panel7.Controls.Add(Me.optFilterItems_All)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(1, 1)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel7.Size = New System.Drawing.Size(233, 93)
        Me.Panel7.TabIndex = 1
        '
        'optFilterItems_WithConnection_OnStock
        '
        Me.optFilterItems_WithConnection_OnStock.AutoTranslate = True
        Me.optFilterItems_WithConnection_OnStock.Dock = System.Windows.Forms.DockStyle.Top
        Me.optFilterItems_WithConnection_OnStock.Location = New System.Drawing.Point(10, 58)
        Me.optFilterItems_WithConnection_OnStock.Name = "optFilterItems_WithConnection_OnStock"
        Me.optFilterItems_WithConnection_OnStock.Size = New System.Drawing.Size(213, 24)
        Me.optFilterItems_WithConnection_OnStock.TabIndex = 2
        Me.optFilterItems_WithConnection_OnStock.Tag = "<LS:10#>"
        Me.optFilterItems_WithConnection_OnStock.Text = "Pouze položky s vazbou a na skladě"
        Me.optFilterItems_WithConnection_OnStock.UseVisualStyleBackColor = True
        '
        'optFilterItems_WithConnection
        '
        Me.optFilterItems_WithConnection.AutoTranslate = True
        Me.optFilterItems_WithConnection.Dock = System.Windows.Forms.DockStyle.Top
        Me.optFilterItems_WithConnection.Location = New System.Drawing.Point(10, 34)
        Me.optFilterItems_WithConnection.Name = "optFilterItems_WithConnection"
        Me.optFilterItems_WithConnection.Size = New System.Drawing.Size(213, 24)
        Me.optFilterItems_WithConnection.TabIndex = 1
        Me.optFilterItems_WithConnection.Tag = "<LS:9#>"
        Me.optFilterItems_WithConnection.Text = "Pouze položky s vazbou"
        Me.optFilterItems_WithConnection.UseVisualStyleBackColor = True
        '
        'optFilterItems_All
        '
        Me.optFilterItems_All.AutoTranslate = True
        Me.optFilterItems_All.Checked = True
        Me.optFilterItems_All.Dock = System.Windows.Forms.DockStyle.Top
        Me.optFilterItems_All.Location = New System.Drawing.Point(10, 10)
        Me.optFilterItems_All.Name = "optFilterItems_All"
        Me.optFilterItems_All.Size = New System.Drawing.Size(213, 24)
        Me.optFilterItems_All.TabIndex = 0
        Me.optFilterItems_All.TabStop = True
        Me.optFilterItems_All.Tag = "<LS:8#>"
        Me.optFilterItems_All.Text = "Všechny položky"
        Me.optFilterItems_All.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.btnApplyFilterOther)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(1, 94)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel6.Size = New System.Drawing.Size(233, 26)
        Me.Panel6.TabIndex = 0
        '
        'btnApplyFilterOther
        '
        Me.btnApplyFilterOther.AutoTranslate = True
        Me.btnApplyFilterOther.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnApplyFilterOther.Location = New System.Drawing.Point(174, 2)
        Me.btnApplyFilterOther.Name = "btnApplyFilterOther"
        Me.btnApplyFilterOther.Size = New System.Drawing.Size(57, 22)
        Me.btnApplyFilterOther.TabIndex = 1
        Me.btnApplyFilterOther.Tag = "<LS:11#>"
        Me.btnApplyFilterOther.Text = "Použít"
        '
        'pnFilterName
        '
        Me.pnFilterName.BackColor = System.Drawing.Color.White
        Me.pnFilterName.Controls.Add(Me.lstFilterName)
        Me.pnFilterName.Controls.Add(Me.Panel5)
        Me.pnFilterName.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnFilterName.Location = New System.Drawing.Point(0, 121)
        Me.pnFilterName.Name = "pnFilterName"
        Me.pnFilterName.Padding = New System.Windows.Forms.Padding(1)
        Me.pnFilterName.Size = New System.Drawing.Size(235, 192)
        Me.pnFilterName.TabIndex = 16
        '
        'lstFilterName
        '
        Me.lstFilterName.AutoTranslate = True
        Me.lstFilterName.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstFilterName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstFilterName.ItemSettings.DefaultImage = My.Resources.Resources.Filter_Active_16
        Me.lstFilterName.Location = New System.Drawing.Point(1, 1)
        Me.lstFilterName.MainColumn.Text = "Název"
        Me.lstFilterName.Name = "lstFilterName"
        Me.lstFilterName.Size = New System.Drawing.Size(233, 164)
        UltraListViewSubItemColumn1.Key = "SubItemColumn 0"
        UltraListViewSubItemColumn1.Text = "Položky"
        UltraListViewSubItemColumn1.VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstFilterName.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1})
        Me.lstFilterName.TabIndex = 17
        Me.lstFilterName.Text = "UltraListView1"
        Me.lstFilterName.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstFilterName.ViewSettingsDetails.AutoFitColumns = CType(2, Infragistics.Win.UltraWinListView.AutoFitColumns)
        Me.lstFilterName.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Me.lstFilterName.ViewSettingsDetails.ColumnHeaderStyle = CType(3, Infragistics.Win.HeaderStyle)
        Me.lstFilterName.ViewSettingsDetails.FullRowSelect = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.Controls.Add(Me.btnFilterNames_UnCheckAll)
        Me.Panel5.Controls.Add(Me.btnFilterNames_CheckAll)
        Me.Panel5.Controls.Add(Me.btnApplyFilterName)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(1, 165)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel5.Size = New System.Drawing.Size(233, 26)
        Me.Panel5.TabIndex = 0
        '
        'btnFilterNames_UnCheckAll
        '
        Appearance50.FontData.BoldAsString = "True"
        Appearance50.FontData.Name = "Tahoma"
        Appearance50.FontData.SizeInPoints = 10.0!
        Me.btnFilterNames_UnCheckAll.Appearance = Appearance50
        Me.btnFilterNames_UnCheckAll.AutoTranslate = True
        Me.btnFilterNames_UnCheckAll.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnFilterNames_UnCheckAll.Location = New System.Drawing.Point(27, 2)
        Me.btnFilterNames_UnCheckAll.Name = "btnFilterNames_UnCheckAll"
        Me.btnFilterNames_UnCheckAll.Size = New System.Drawing.Size(25, 22)
        Me.btnFilterNames_UnCheckAll.TabIndex = 5
        Me.btnFilterNames_UnCheckAll.Text = "-"
        '
        'btnFilterNames_CheckAll
        '
        Appearance51.FontData.BoldAsString = "True"
        Appearance51.FontData.Name = "Tahoma"
        Appearance51.FontData.SizeInPoints = 10.0!
        Me.btnFilterNames_CheckAll.Appearance = Appearance51
        Me.btnFilterNames_CheckAll.AutoTranslate = True
        Me.btnFilterNames_CheckAll.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnFilterNames_CheckAll.Location = New System.Drawing.Point(2, 2)
        Me.btnFilterNames_CheckAll.Name = "btnFilterNames_CheckAll"
        Me.btnFilterNames_CheckAll.Size = New System.Drawing.Size(25, 22)
        Me.btnFilterNames_CheckAll.TabIndex = 4
        Me.btnFilterNames_CheckAll.Text = "+"
        '
        'btnApplyFilterName
        '
        Me.btnApplyFilterName.AutoTranslate = True
        Me.btnApplyFilterName.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnApplyFilterName.Location = New System.Drawing.Point(174, 2)
        Me.btnApplyFilterName.Name = "btnApplyFilterName"
        Me.btnApplyFilterName.Size = New System.Drawing.Size(57, 22)
        Me.btnApplyFilterName.TabIndex = 1
        Me.btnApplyFilterName.Tag = "<LS:11#>"
        Me.btnApplyFilterName.Text = "Použít"
        '
        'pnFilterBrands
        '
        Me.pnFilterBrands.BackColor = System.Drawing.Color.White
        Me.pnFilterBrands.Controls.Add(Me.lstFilterBrands)
        Me.pnFilterBrands.Controls.Add(Me.Panel4)
        Me.pnFilterBrands.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnFilterBrands.Location = New System.Drawing.Point(0, 321)
        Me.pnFilterBrands.Name = "pnFilterBrands"
        Me.pnFilterBrands.Padding = New System.Windows.Forms.Padding(1)
        Me.pnFilterBrands.Size = New System.Drawing.Size(235, 179)
        Me.pnFilterBrands.TabIndex = 15
        '
        'lstFilterBrands
        '
        Me.lstFilterBrands.AutoTranslate = True
        Me.lstFilterBrands.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstFilterBrands.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstFilterBrands.ItemSettings.DefaultImage = My.Resources.Resources.Filter_Active_16
        Me.lstFilterBrands.Location = New System.Drawing.Point(1, 1)
        Me.lstFilterBrands.MainColumn.Text = "Značka"
        Me.lstFilterBrands.Name = "lstFilterBrands"
        Me.lstFilterBrands.Size = New System.Drawing.Size(233, 151)
        UltraListViewSubItemColumn2.Key = "SubItemColumn 0"
        UltraListViewSubItemColumn2.Text = "Položky"
        UltraListViewSubItemColumn2.VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstFilterBrands.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn2})
        Me.lstFilterBrands.TabIndex = 17
        Me.lstFilterBrands.Text = "UltraListView1"
        Me.lstFilterBrands.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstFilterBrands.ViewSettingsDetails.AutoFitColumns = CType(2, Infragistics.Win.UltraWinListView.AutoFitColumns)
        Me.lstFilterBrands.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Me.lstFilterBrands.ViewSettingsDetails.ColumnHeaderStyle = CType(3, Infragistics.Win.HeaderStyle)
        Me.lstFilterBrands.ViewSettingsDetails.FullRowSelect = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.Controls.Add(Me.btnFilterBrands_UnCheckAll)
        Me.Panel4.Controls.Add(Me.btnFilterBrands_CheckAll)
        Me.Panel4.Controls.Add(Me.btnApplyFilterBrand)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(1, 152)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel4.Size = New System.Drawing.Size(233, 26)
        Me.Panel4.TabIndex = 0
        '
        'btnFilterBrands_UnCheckAll
        '
        Appearance52.FontData.BoldAsString = "True"
        Appearance52.FontData.Name = "Tahoma"
        Appearance52.FontData.SizeInPoints = 10.0!
        Me.btnFilterBrands_UnCheckAll.Appearance = Appearance52
        Me.btnFilterBrands_UnCheckAll.AutoTranslate = True
        Me.btnFilterBrands_UnCheckAll.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnFilterBrands_UnCheckAll.Location = New System.Drawing.Point(27, 2)
        Me.btnFilterBrands_UnCheckAll.Name = "btnFilterBrands_UnCheckAll"
        Me.btnFilterBrands_UnCheckAll.Size = New System.Drawing.Size(25, 22)
        Me.btnFilterBrands_UnCheckAll.TabIndex = 3
        Me.btnFilterBrands_UnCheckAll.Text = "-"
        '
        'btnFilterBrands_CheckAll
        '
        Appearance53.FontData.BoldAsString = "True"
        Appearance53.FontData.Name = "Tahoma"
        Appearance53.FontData.SizeInPoints = 10.0!
        Me.btnFilterBrands_CheckAll.Appearance = Appearance53
        Me.btnFilterBrands_CheckAll.AutoTranslate = True
        Me.btnFilterBrands_CheckAll.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnFilterBrands_CheckAll.Location = New System.Drawing.Point(2, 2)
        Me.btnFilterBrands_CheckAll.Name = "btnFilterBrands_CheckAll"
        Me.btnFilterBrands_CheckAll.Size = New System.Drawing.Size(25, 22)
        Me.btnFilterBrands_CheckAll.TabIndex = 2
        Me.btnFilterBrands_CheckAll.Text = "+"
        '
        'btnApplyFilterBrand
        '
        Me.btnApplyFilterBrand.AutoTranslate = True
        Me.btnApplyFilterBrand.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnApplyFilterBrand.Location = New System.Drawing.Point(174, 2)
        Me.btnApplyFilterBrand.Name = "btnApplyFilterBrand"
        Me.btnApplyFilterBrand.Size = New System.Drawing.Size(57, 22)
        Me.btnApplyFilterBrand.TabIndex = 1
        Me.btnApplyFilterBrand.Tag = "<LS:11#>"
        Me.btnApplyFilterBrand.Text = "Použít"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pnFilterBrands)
        Me.Panel1.Controls.Add(Me.UltraSplitter1)
        Me.Panel1.Controls.Add(Me.pnFilterName)
        Me.Panel1.Controls.Add(Me.pnFilterOther)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(857, 43)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(235, 500)
        Me.Panel1.TabIndex = 18
        '
        'UltraSplitter1
        '
        Me.UltraSplitter1.BackColor = System.Drawing.SystemColors.Control
        Me.UltraSplitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraSplitter1.Location = New System.Drawing.Point(0, 313)
        Me.UltraSplitter1.Name = "UltraSplitter1"
        Me.UltraSplitter1.RestoreExtent = 155
        Me.UltraSplitter1.Size = New System.Drawing.Size(235, 8)
        Me.UltraSplitter1.TabIndex = 18
        '
        'UltraSplitter2
        '
        Me.UltraSplitter2.BackColor = System.Drawing.SystemColors.Control
        Me.UltraSplitter2.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraSplitter2.Location = New System.Drawing.Point(851, 43)
        Me.UltraSplitter2.Name = "UltraSplitter2"
        Me.UltraSplitter2.RestoreExtent = 235
        Me.UltraSplitter2.Size = New System.Drawing.Size(6, 500)
        Me.UltraSplitter2.TabIndex = 19
        '
        'pnGrid
        '
        Me.pnGrid.Controls.Add(Me.btnStopLoaders)
        Me.pnGrid.Controls.Add(Me.lblProgress)
        Me.pnGrid.Controls.Add(Me.IxleZaGrid1)
        Me.pnGrid.Controls.Add(Me.AxGridInfo1)
        Me.pnGrid.Controls.Add(Me.pgShow)
        Me.pnGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnGrid.Location = New System.Drawing.Point(0, 43)
        Me.pnGrid.Name = "pnGrid"
        Me.pnGrid.Size = New System.Drawing.Size(851, 500)
        Me.pnGrid.TabIndex = 24
        '
        'btnStopLoaders
        '
        Me.btnStopLoaders.AutoTranslate = True
        Me.btnStopLoaders.Location = New System.Drawing.Point(473, 408)
        Me.btnStopLoaders.Name = "btnStopLoaders"
        Me.btnStopLoaders.Size = New System.Drawing.Size(75, 23)
        Me.btnStopLoaders.TabIndex = 1
        Me.btnStopLoaders.Text = "Zastavit"
        Me.btnStopLoaders.Visible = False
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.IxleZaGrid1
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 478)
        Me.AxGridInfo1.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Size = New System.Drawing.Size(851, 22)
        Me.AxGridInfo1.TabIndex = 2
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = False
        Me.AxGridInfo1.ViewTimer = False
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        'pgShow
        '
        Appearance54.BackColor = System.Drawing.Color.Silver
        Appearance54.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance54.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Me.pgShow.Appearance = Appearance54
        Me.pgShow.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.pgShow.Dock = System.Windows.Forms.DockStyle.Top
        Appearance55.BackColor = System.Drawing.Color.LimeGreen
        Appearance55.BackColor2 = System.Drawing.Color.Aquamarine
        Appearance55.BackGradientStyle = CType(16, Infragistics.Win.GradientStyle)
        Me.pgShow.FillAppearance = Appearance55
        Me.pgShow.Location = New System.Drawing.Point(0, 0)
        Me.pgShow.Name = "pgShow"
        Me.pgShow.Size = New System.Drawing.Size(851, 10)
        Me.pgShow.TabIndex = 12
        Me.pgShow.Text = "[Formatted]"
        Me.pgShow.TextVisible = False
        Me.pgShow.UseAppStyling = False
        Me.pgShow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraControlContainerEditor1
        '
        Me.UltraControlContainerEditor1.ContainingControl = Me
        Me.UltraControlContainerEditor1.Name = "UltraControlContainerEditor1"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        PopupMenuTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        LabelTool1.InstanceProps.IsFirstInGroup = True
        StateButtonTool1.Checked = True
        StateButtonTool2.InstanceProps.IsFirstInGroup = True
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, ButtonTool1, ButtonTool2, ButtonTool3, LabelTool1, StateButtonTool1, StateButtonTool2, ButtonTool4, ButtonTool5})
        UltraToolbar1.Settings.ToolDisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        UltraToolbar1.Settings.UseLargeImages = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Text = "Toool"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = CType(1, Infragistics.Win.UltraWinToolbars.GrabHandleStyle)
        Appearance56.Image = My.Resources.Resources.Save_Move_Up1
        ButtonTool6.SharedPropsInternal.AppearancesLarge.Appearance = Appearance56
        Appearance57.Image = My.Resources.Resources.Save_Move_Up
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance57
        ButtonTool6.SharedPropsInternal.Caption = "Export"
        ButtonTool6.SharedPropsInternal.DisplayStyle = CType(1, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        ButtonTool7.SharedPropsInternal.Caption = "Zobrazit všechny detaily"
        Appearance58.Image = My.Resources.Resources.Copy1
        ButtonTool8.SharedPropsInternal.AppearancesLarge.Appearance = Appearance58
        Appearance59.Image = My.Resources.Resources.Copy
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance59
        ButtonTool8.SharedPropsInternal.Caption = "Kopírovat číslo do schránky"
        ButtonTool8.SharedPropsInternal.DisplayStyle = CType(1, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        Appearance60.Image = My.Resources.Resources.stop_32
        PopupMenuTool2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance60
        Appearance61.Image = My.Resources.Resources.stop_32
        PopupMenuTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance61
        PopupMenuTool2.SharedPropsInternal.Caption = "Možnosti"
        PopupMenuTool2.SharedPropsInternal.DisplayStyle = CType(1, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        StateButtonTool3.Checked = True
        StateButtonTool3.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9, ButtonTool10, ButtonTool11, StateButtonTool3, ButtonTool12})
        Appearance62.Image = My.Resources.Resources.Window_Zoom_In
        ButtonTool13.SharedPropsInternal.AppearancesLarge.Appearance = Appearance62
        Appearance63.Image = My.Resources.Resources.win_zoomin
        ButtonTool13.SharedPropsInternal.AppearancesSmall.Appearance = Appearance63
        ButtonTool13.SharedPropsInternal.Caption = "Automatická šířka sloupců"
        ButtonTool13.SharedPropsInternal.DisplayStyle = CType(1, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        Appearance64.Image = My.Resources.Resources.Window_Zoom_Out
        ButtonTool14.SharedPropsInternal.AppearancesLarge.Appearance = Appearance64
        Appearance65.Image = My.Resources.Resources.win_zoomout
        ButtonTool14.SharedPropsInternal.AppearancesSmall.Appearance = Appearance65
        ButtonTool14.SharedPropsInternal.Caption = "Přizpůsobit šířku sloupců obrazovce"
        ButtonTool14.SharedPropsInternal.DisplayStyle = CType(1, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        Appearance66.Image = My.Resources.Resources.win_leftpane1
        StateButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance66
        StateButtonTool4.SharedPropsInternal.Caption = "Panel hledání"
        StateButtonTool4.SharedPropsInternal.DisplayStyle = CType(3, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        Appearance67.Image = My.Resources.Resources.Window_Right_Pane
        StateButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance67
        StateButtonTool5.SharedPropsInternal.Caption = "Panel filtrů"
        StateButtonTool5.SharedPropsInternal.DisplayStyle = CType(3, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        Appearance68.Image = My.Resources.Resources.Email_Move_Up1
        ButtonTool15.SharedPropsInternal.AppearancesLarge.Appearance = Appearance68
        Appearance69.Image = My.Resources.Resources.Email_Move_Up
        ButtonTool15.SharedPropsInternal.AppearancesSmall.Appearance = Appearance69
        ButtonTool15.SharedPropsInternal.Caption = "Odeslat položku emailem"
        ButtonTool15.SharedPropsInternal.DisplayStyle = CType(1, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        LabelTool2.SharedPropsInternal.Spring = True
        StateButtonTool6.Checked = True
        StateButtonTool6.SharedPropsInternal.Caption = "Zobrazit PC"
        StateButtonTool6.SharedPropsInternal.DisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        StateButtonTool7.SharedPropsInternal.Caption = "Zobrazit RC"
        StateButtonTool7.SharedPropsInternal.DisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, PopupMenuTool2, ButtonTool13, ButtonTool14, StateButtonTool4, StateButtonTool5, ButtonTool15, LabelTool2, StateButtonTool6, StateButtonTool7})
        '
        'ctlTecDocGrid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnGrid)
        Me.Controls.Add(Me.UltraSplitter2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me._ctlTecDocGrid_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._ctlTecDocGrid_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._ctlTecDocGrid_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._ctlTecDocGrid_Toolbars_Dock_Area_Top)
        Me.Name = "ctlTecDocGrid"
        Me.Size = New System.Drawing.Size(1092, 543)
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnFilterOther.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.pnFilterName.ResumeLayout(False)
        CType(Me.lstFilterName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.pnFilterBrands.ResumeLayout(False)
        CType(Me.lstFilterBrands, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.pnGrid.ResumeLayout(False)
        CType(Me.UltraControlContainerEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
