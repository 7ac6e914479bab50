Partial Class Karta_Skupiny
    Inherits Ixleza.Controls.IForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Karta_Skupiny))
        Dim PageInfo3 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.grdNahrady = New Core.IxleZaGrid
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.UltraTabPageControl17 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.txtEshop = New Ixleza.Controls.ITextEditor
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.btnHTMLDesc = New Ixleza.Controls.NButton(Me.components)
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.UltraTabPageControl19 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.CtlCrossSearchInterfaceParts1 = New IxleZa.Cross.ctlCrossSearchInterfaceParts
        Me.UltraTabPageControl20 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.UltraTabPageControl21 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.CtlMeziskupinySpojeni1 = New Core.ctlMeziskupinySpojeni
        Me.UltraTabPageControl22 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.UltraTabPageControl25 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.UltraTabPageControl26 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.lblMena = New Ixleza.Controls.ILabel
        Me.ILabel7 = New Ixleza.Controls.ILabel
        Me.nmSpotrebniDan = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.ILabel6 = New Ixleza.Controls.ILabel
        Me.Label9 = New Ixleza.Controls.ILabel
        Me.ILabel5 = New Ixleza.Controls.ILabel
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.txtZemePuvodu = New Ixleza.Controls.ITextEditor
        Me.txtCelniSazebnik = New Ixleza.Controls.ITextEditor
        Me.UltraLabel12889 = New Ixleza.Controls.ILabel
        Me.nm_Vaha = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Ucet_Zaklad = New Core.NETCore.Accounting.GUI.AX_Predkontace
        Me.chkIndivPredkontace = New Ixleza.Controls.IStandardCheckBox
        Me.Cbo_SazbaDPH = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.ILabel8 = New Ixleza.Controls.ILabel
        Me.CtlBarCode1 = New Core.NETCore.Hardware.GUI.ctlBarCode
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl18 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Label23 = New Ixleza.Controls.ILabel
        Me.nmQuantityMJ = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Label22 = New Ixleza.Controls.ILabel
        Me.ILabel4 = New Ixleza.Controls.ILabel
        Me.Cbo_MJednotka_Nakupni = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label20 = New Ixleza.Controls.ILabel
        Me.ChkIndicCenyExtra = New Ixleza.Controls.IStandardCheckBox
        Me.chkUseSystemName = New Ixleza.Controls.IStandardCheckBox
        Me.chkSkrytEshop = New Ixleza.Controls.IStandardCheckBox
        Me.chkPocitatCenu = New Ixleza.Controls.IStandardCheckBox
        Me.Cbo_MJednotka_Zakladni = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ChkVyrobniCisla = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.chkProdatJakoSadu = New Ixleza.Controls.IStandardCheckBox
        Me.Cbo_MJednotka_Prodejni = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.nmMinOrder = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.chbIsInXmlFeed = New Ixleza.Controls.IStandardCheckBox
        Me.chkExportCenikProdukty = New Ixleza.Controls.IStandardCheckBox
        Me.chkExportCenikSkupin = New Ixleza.Controls.IStandardCheckBox
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.nmBodovaHodnotaNakup = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.ILabel10 = New Ixleza.Controls.ILabel
        Me.ILabel9 = New Ixleza.Controls.ILabel
        Me.UltraLabel23 = New Ixleza.Controls.ILabel
        Me.UltraLabel19 = New Ixleza.Controls.ILabel
        Me.chkIndivBodovaHodnota = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel21 = New Ixleza.Controls.ILabel
        Me.nmBodovaHodnotaDobropis = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel22 = New Ixleza.Controls.ILabel
        Me.nmBodovaHodnotaFaktura = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnArchivace = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.Label8 = New Ixleza.Controls.ILabel
        Me.Label16 = New Ixleza.Controls.ILabel
        Me.TxtNazev = New Ixleza.Controls.ITextEditor
        Me.TxtKodZbozi = New Ixleza.Controls.ITextEditor
        Me.Karta_Skupiny_Fill_Panel = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.tbMain = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.TxtPopis = New Core.ITextBoxTranslatable
        Me.TxtNazev3 = New Core.ITextBoxTranslatable
        Me.txtNazev2 = New Core.ITextBoxTranslatable
        Me.DTVyprodej = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.chkVyprodej = New Ixleza.Controls.IStandardCheckBox
        Me.ILabel3 = New Ixleza.Controls.ILabel
        Me.txtProductQuality = New Ixleza.Controls.ITextEditor
        Me.lblManager = New Ixleza.Controls.ILabel
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.DTNovinkaDo = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.chkNovinka = New Ixleza.Controls.IStandardCheckBox
        Me.MenuSplitterV1 = New Ixleza.Controls.MenuSplitterV
        Me.AX_Obrazky1 = New Core.ImageViewProducts
        Me.txtIdentifC = New Ixleza.Controls.ITextEditor
        Me.txtIdentifB = New Ixleza.Controls.ITextEditor
        Me.UltraLabel11 = New Ixleza.Controls.ILabel
        Me.txtIdentifA = New Ixleza.Controls.ITextEditor
        Me.UltraLabel15 = New Ixleza.Controls.ILabel
        Me.txtOECislo = New Ixleza.Controls.ITextEditor
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.txtTecDocBrandID = New Ixleza.Controls.ITextEditor
        Me.txtTecDocBrand = New Ixleza.Controls.ITextEditor
        Me.txtTecDocNumber = New Ixleza.Controls.ITextEditor
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.chkUzamknoutTecDoc = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.lblZarazaniNazvu = New Ixleza.Controls.ILabel
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.UltraLabel9 = New Ixleza.Controls.ILabel
        Me.lblZavedl = New Ixleza.Controls.ILabel
        Me.UltraDropDownButton1 = New Ixleza.Controls.IStandardDropdownButton
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.btnPrilohy = New Ixleza.Controls.IStandardButton
        Me.btnCopy = New Ixleza.Controls.IStandardButton
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me._Panel2_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel2_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel2_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel2_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.ICheckBox1 = New Ixleza.Controls.IStandardCheckBox
        Me.btnTecDoc = New Ixleza.Controls.NButton(Me.components)
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.NButton1 = New Ixleza.Controls.NButton(Me.components)
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel
        Me.CtlCenySkupin1 = New ctlCenySkupin
        Me.ctlProdukty = New ctlSublistProdukty
        Me.CtlReplacing1 = New ctlReplacing
        Me.CtlSubGroups1 = New ctlCopies
        Me.Vlastnosti_Technicke1 = New Vlastnosti_Technicke
        Me.CtlEshopStructure1 = New ctlEshopStructure
        Me.AX_VazbyTecDoc1 = New AX_VazbyTecDoc
        Me.CtlVazaneProdukty1 = New ctlVazaneProdukty
        Me.Kusovnik1 = New ctlKusovnik
        Me.CtlSkupinaEAN1 = New ctlSkupinaEAN
        Me.CtlOEList1 = New ctlOEList
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.UltraTabPageControl5.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.grdNahrady, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl9.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.UltraTabPageControl11.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.UltraTabPageControl17.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel19.SuspendLayout()
        CType(Me.txtEshop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel20.SuspendLayout()
        Me.UltraTabPageControl19.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.UltraTabPageControl20.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.UltraTabPageControl21.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.UltraTabPageControl22.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.UltraTabPageControl25.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.UltraTabPageControl26.SuspendLayout()
        Me.Panel18.SuspendLayout()
        CType(Me.nmSpotrebniDan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZemePuvodu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCelniSazebnik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Vaha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIndivPredkontace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cbo_SazbaDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.UltraTabPageControl18.SuspendLayout()
        Me.Panel12.SuspendLayout()
        CType(Me.nmQuantityMJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cbo_MJednotka_Nakupni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkIndicCenyExtra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUseSystemName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSkrytEshop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPocitatCenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cbo_MJednotka_Zakladni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkVyrobniCisla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkProdatJakoSadu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cbo_MJednotka_Prodejni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMinOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chbIsInXmlFeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExportCenikProdukty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExportCenikSkupin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel21.SuspendLayout()
        CType(Me.nmBodovaHodnotaNakup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIndivBodovaHodnota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmBodovaHodnotaDobropis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmBodovaHodnotaFaktura, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKodZbozi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Karta_Skupiny_Fill_Panel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.tbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbMain.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.TxtPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNazev3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNazev2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTVyprodej, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVyprodej, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProductQuality, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTNovinkaDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNovinka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdentifC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdentifB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdentifA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOECislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTecDocBrandID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTecDocBrand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTecDocNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUzamknoutTecDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.ICheckBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.Panel5)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(0, 31)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(1103, 339)
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.Controls.Add(Me.ctlProdukty)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1103, 339)
        Me.Panel5.TabIndex = 0
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.Panel7)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(1103, 339)
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel7.Controls.Add(Me.CtlCenySkupin1)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1103, 339)
        Me.Panel7.TabIndex = 1
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.Panel8)
        Me.UltraTabPageControl7.Controls.Add(Me.grdNahrady)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(1103, 339)
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.Controls.Add(Me.CtlReplacing1)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1103, 339)
        Me.Panel8.TabIndex = 308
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
        Me.grdNahrady.InfoPanelForeColor = System.Drawing.Color.Gray
        Me.grdNahrady.iParentColumn = ""
        Me.grdNahrady.iQryFind = ""
        Me.grdNahrady.iQryLevel1 = ""
        Me.grdNahrady.iQryLevel2 = ""
        Me.grdNahrady.IsSuspended = False
        Me.grdNahrady.Location = New System.Drawing.Point(0, 0)
        Me.grdNahrady.Name = "grdNahrady"
        Me.grdNahrady.NoItemsLabel = "Žádné položky ke zobrazení"
        PageInfo3.ColumnForCount = "ID"
        PageInfo3.ColumnSortOver = "Kod_Zbozi"
        PageInfo3.CurrentPageIndex = 1
        PageInfo3.PageSize = 10000
        PageInfo3.Rows = 0
        Me.grdNahrady.Pager = PageInfo3
        Me.grdNahrady.PagerEnabled = False
        Me.grdNahrady.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.PIContinuous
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
        Me.grdNahrady.Size = New System.Drawing.Size(1103, 339)
        Me.grdNahrady.StyleSetName = "gridstyle1"
        Me.grdNahrady.TabIndex = 307
        Me.grdNahrady.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChange
        Me.grdNahrady.ViewAddButton = False
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(1103, 339)
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.Panel9)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(1103, 339)
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel9.Controls.Add(Me.CtlSubGroups1)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1103, 339)
        Me.Panel9.TabIndex = 1
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.Controls.Add(Me.Panel10)
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(1103, 339)
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel10.Controls.Add(Me.Vlastnosti_Technicke1)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(0, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(1103, 339)
        Me.Panel10.TabIndex = 1
        '
        'UltraTabPageControl17
        '
        Me.UltraTabPageControl17.Controls.Add(Me.Panel11)
        Me.UltraTabPageControl17.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl17.Name = "UltraTabPageControl17"
        Me.UltraTabPageControl17.Size = New System.Drawing.Size(1103, 339)
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel11.Controls.Add(Me.Panel19)
        Me.Panel11.Controls.Add(Me.Splitter1)
        Me.Panel11.Controls.Add(Me.CtlEshopStructure1)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(0, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(1103, 339)
        Me.Panel11.TabIndex = 1
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.txtEshop)
        Me.Panel19.Controls.Add(Me.Label5)
        Me.Panel19.Controls.Add(Me.Panel20)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel19.Location = New System.Drawing.Point(335, 0)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel19.Size = New System.Drawing.Size(768, 339)
        Me.Panel19.TabIndex = 321
        '
        'txtEshop
        '
        Me.txtEshop.AlwaysInEditMode = True
        Me.txtEshop.AutoSize = False
        Me.txtEshop.AutoTranslate = True
        Me.txtEshop.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.txtEshop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEshop.Location = New System.Drawing.Point(5, 34)
        Me.txtEshop.MaxLength = 500
        Me.txtEshop.Multiline = True
        Me.txtEshop.Name = "txtEshop"
        Me.txtEshop.Size = New System.Drawing.Size(558, 300)
        Me.txtEshop.TabIndex = 321
        Me.txtEshop.UseAppStyling = False
        Me.txtEshop.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label5
        '
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.Label5.Appearance = Appearance1
        Me.Label5.AutoTranslate = True
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(5, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Padding = New System.Drawing.Size(5, 0)
        Me.Label5.Size = New System.Drawing.Size(558, 29)
        Me.Label5.TabIndex = 318
        Me.Label5.Tag = "<LS:492#>"
        Me.Label5.Text = "Popis pro eshop :"
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.btnHTMLDesc)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel20.Location = New System.Drawing.Point(563, 5)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(200, 329)
        Me.Panel20.TabIndex = 322
        '
        'btnHTMLDesc
        '
        Appearance2.BackColor = System.Drawing.Color.LightGray
        Appearance2.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance2.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance2.BorderColor = System.Drawing.Color.DarkGray
        Appearance2.FontData.BoldAsString = "False"
        Appearance2.Image = Global.IxleZa.Produkty.My.Resources.Resources.Object_Component_Document
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        Me.btnHTMLDesc.Appearance = Appearance2
        Me.btnHTMLDesc.AutoTranslate = True
        Me.btnHTMLDesc.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.btnHTMLDesc.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.btnHTMLDesc.Checked = False
        Appearance3.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance3.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance3.ForeColor = System.Drawing.Color.White
        Me.btnHTMLDesc.HotTrackAppearance = Appearance3
        Me.btnHTMLDesc.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnHTMLDesc.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnHTMLDesc.Location = New System.Drawing.Point(18, 13)
        Me.btnHTMLDesc.Name = "btnHTMLDesc"
        Me.btnHTMLDesc.Size = New System.Drawing.Size(165, 54)
        Me.btnHTMLDesc.TabIndex = 7
        Me.btnHTMLDesc.Text = "HTML popis produktu"
        Me.btnHTMLDesc.UseAppStyling = False
        Me.btnHTMLDesc.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnHTMLDesc.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(332, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 339)
        Me.Splitter1.TabIndex = 320
        Me.Splitter1.TabStop = False
        '
        'UltraTabPageControl19
        '
        Me.UltraTabPageControl19.Controls.Add(Me.Panel13)
        Me.UltraTabPageControl19.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl19.Name = "UltraTabPageControl19"
        Me.UltraTabPageControl19.Size = New System.Drawing.Size(1103, 339)
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel13.Controls.Add(Me.CtlCrossSearchInterfaceParts1)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Location = New System.Drawing.Point(0, 0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(1103, 339)
        Me.Panel13.TabIndex = 1
        '
        'CtlCrossSearchInterfaceParts1
        '
        Me.CtlCrossSearchInterfaceParts1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlCrossSearchInterfaceParts1.IDCelek = -1
        Me.CtlCrossSearchInterfaceParts1.IDTypCelku = IxleZa.Cross.ctlCrossSearchInterfaceParts.crs_TypKarty.Produktova
        Me.CtlCrossSearchInterfaceParts1.IsInitialized = False
        Me.CtlCrossSearchInterfaceParts1.Location = New System.Drawing.Point(0, 0)
        Me.CtlCrossSearchInterfaceParts1.Name = "CtlCrossSearchInterfaceParts1"
        Me.CtlCrossSearchInterfaceParts1.Size = New System.Drawing.Size(1103, 339)
        Me.CtlCrossSearchInterfaceParts1.TabIndex = 0
        Me.CtlCrossSearchInterfaceParts1.WievToBasketButtons = False
        '
        'UltraTabPageControl20
        '
        Me.UltraTabPageControl20.Controls.Add(Me.Panel14)
        Me.UltraTabPageControl20.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl20.Name = "UltraTabPageControl20"
        Me.UltraTabPageControl20.Size = New System.Drawing.Size(1103, 339)
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel14.Controls.Add(Me.AX_VazbyTecDoc1)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel14.Location = New System.Drawing.Point(0, 0)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(1103, 339)
        Me.Panel14.TabIndex = 1
        '
        'UltraTabPageControl21
        '
        Me.UltraTabPageControl21.Controls.Add(Me.Panel15)
        Me.UltraTabPageControl21.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl21.Name = "UltraTabPageControl21"
        Me.UltraTabPageControl21.Size = New System.Drawing.Size(1103, 339)
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel15.Controls.Add(Me.CtlMeziskupinySpojeni1)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel15.Location = New System.Drawing.Point(0, 0)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(1103, 339)
        Me.Panel15.TabIndex = 1
        '
        'CtlMeziskupinySpojeni1
        '
        Me.CtlMeziskupinySpojeni1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlMeziskupinySpojeni1.Location = New System.Drawing.Point(0, 0)
        Me.CtlMeziskupinySpojeni1.Name = "CtlMeziskupinySpojeni1"
        Me.CtlMeziskupinySpojeni1.Size = New System.Drawing.Size(1103, 339)
        Me.CtlMeziskupinySpojeni1.TabIndex = 0
        '
        'UltraTabPageControl22
        '
        Me.UltraTabPageControl22.Controls.Add(Me.Panel16)
        Me.UltraTabPageControl22.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl22.Name = "UltraTabPageControl22"
        Me.UltraTabPageControl22.Size = New System.Drawing.Size(1103, 339)
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel16.Controls.Add(Me.CtlVazaneProdukty1)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel16.Location = New System.Drawing.Point(0, 0)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(1103, 339)
        Me.Panel16.TabIndex = 1
        '
        'UltraTabPageControl25
        '
        Me.UltraTabPageControl25.Controls.Add(Me.Panel17)
        Me.UltraTabPageControl25.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl25.Name = "UltraTabPageControl25"
        Me.UltraTabPageControl25.Size = New System.Drawing.Size(1103, 339)
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel17.Controls.Add(Me.Kusovnik1)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel17.Location = New System.Drawing.Point(0, 0)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(1103, 339)
        Me.Panel17.TabIndex = 1
        '
        'UltraTabPageControl26
        '
        Me.UltraTabPageControl26.Controls.Add(Me.Panel18)
        Me.UltraTabPageControl26.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl26.Name = "UltraTabPageControl26"
        Me.UltraTabPageControl26.Size = New System.Drawing.Size(1103, 339)
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel18.Controls.Add(Me.lblMena)
        Me.Panel18.Controls.Add(Me.ILabel7)
        Me.Panel18.Controls.Add(Me.nmSpotrebniDan)
        Me.Panel18.Controls.Add(Me.ILabel6)
        Me.Panel18.Controls.Add(Me.Label9)
        Me.Panel18.Controls.Add(Me.ILabel5)
        Me.Panel18.Controls.Add(Me.Label1)
        Me.Panel18.Controls.Add(Me.txtZemePuvodu)
        Me.Panel18.Controls.Add(Me.txtCelniSazebnik)
        Me.Panel18.Controls.Add(Me.UltraLabel12889)
        Me.Panel18.Controls.Add(Me.nm_Vaha)
        Me.Panel18.Controls.Add(Me.Ucet_Zaklad)
        Me.Panel18.Controls.Add(Me.chkIndivPredkontace)
        Me.Panel18.Controls.Add(Me.Cbo_SazbaDPH)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel18.Location = New System.Drawing.Point(0, 0)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(1103, 339)
        Me.Panel18.TabIndex = 1
        '
        'lblMena
        '
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblMena.Appearance = Appearance4
        Me.lblMena.AutoTranslate = False
        Me.lblMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblMena.ForeColor = System.Drawing.Color.Gray
        Me.lblMena.Location = New System.Drawing.Point(329, 107)
        Me.lblMena.Name = "lblMena"
        Me.lblMena.Size = New System.Drawing.Size(48, 20)
        Me.lblMena.TabIndex = 10056
        Me.lblMena.Tag = ""
        Me.lblMena.Text = "Kg/MJ"
        '
        'ILabel7
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ILabel7.Appearance = Appearance5
        Me.ILabel7.AutoTranslate = True
        Me.ILabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel7.Location = New System.Drawing.Point(29, 107)
        Me.ILabel7.Name = "ILabel7"
        Me.ILabel7.Size = New System.Drawing.Size(168, 19)
        Me.ILabel7.TabIndex = 10054
        Me.ILabel7.Tag = ""
        Me.ILabel7.Text = "Spotřební daň:"
        '
        'nmSpotrebniDan
        '
        Me.nmSpotrebniDan.AccessibleName = "Editors"
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.nmSpotrebniDan.Appearance = Appearance6
        Me.nmSpotrebniDan.BorderStyle = Infragistics.Win.UIElementBorderStyle.Default
        Me.nmSpotrebniDan.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nmSpotrebniDan.FormatString = "#0.0000"
        Me.nmSpotrebniDan.Location = New System.Drawing.Point(200, 107)
        Me.nmSpotrebniDan.MaskInput = "nnnn.nnnn"
        Me.nmSpotrebniDan.Name = "nmSpotrebniDan"
        Me.nmSpotrebniDan.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmSpotrebniDan.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmSpotrebniDan.Size = New System.Drawing.Size(123, 19)
        Me.nmSpotrebniDan.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmSpotrebniDan.TabIndex = 10055
        Me.nmSpotrebniDan.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel6
        '
        Appearance7.ForeColor = System.Drawing.Color.Black
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance7.TextVAlignAsString = "Middle"
        Me.ILabel6.Appearance = Appearance7
        Me.ILabel6.AutoTranslate = True
        Me.ILabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel6.ForeColor = System.Drawing.Color.Gray
        Me.ILabel6.Location = New System.Drawing.Point(329, 38)
        Me.ILabel6.Name = "ILabel6"
        Me.ILabel6.Size = New System.Drawing.Size(48, 20)
        Me.ILabel6.TabIndex = 10053
        Me.ILabel6.Tag = ""
        Me.ILabel6.Text = "Kg/MJ"
        '
        'Label9
        '
        Appearance8.FontData.ItalicAsString = "False"
        Appearance8.ForeColor = System.Drawing.Color.Black
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance8.TextVAlignAsString = "Middle"
        Me.Label9.Appearance = Appearance8
        Me.Label9.AutoTranslate = True
        Me.Label9.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(13, 17)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(181, 19)
        Me.Label9.TabIndex = 260
        Me.Label9.Tag = "<LS:481#>"
        Me.Label9.Text = "Sazba DPH :"
        '
        'ILabel5
        '
        Appearance9.ForeColor = System.Drawing.Color.Black
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance9.TextVAlignAsString = "Middle"
        Me.ILabel5.Appearance = Appearance9
        Me.ILabel5.AutoTranslate = True
        Me.ILabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel5.ForeColor = System.Drawing.Color.Gray
        Me.ILabel5.Location = New System.Drawing.Point(53, 81)
        Me.ILabel5.Name = "ILabel5"
        Me.ILabel5.Size = New System.Drawing.Size(144, 20)
        Me.ILabel5.TabIndex = 10052
        Me.ILabel5.Tag = ""
        Me.ILabel5.Text = "Země původu:"
        '
        'Label1
        '
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.Label1.Appearance = Appearance10
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(29, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(168, 19)
        Me.Label1.TabIndex = 10047
        Me.Label1.Tag = ""
        Me.Label1.Text = "Váha produktu:"
        '
        'txtZemePuvodu
        '
        Me.txtZemePuvodu.AccessibleDescription = "Editors"
        Me.txtZemePuvodu.AccessibleName = "Editors"
        Appearance11.BackColor = System.Drawing.Color.White
        Appearance11.BackColor2 = System.Drawing.Color.White
        Me.txtZemePuvodu.Appearance = Appearance11
        Me.txtZemePuvodu.AutoSize = False
        Me.txtZemePuvodu.AutoTranslate = True
        Me.txtZemePuvodu.BackColor = System.Drawing.Color.White
        Me.txtZemePuvodu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Default
        Me.txtZemePuvodu.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Flat
        Me.txtZemePuvodu.Location = New System.Drawing.Point(200, 81)
        Me.txtZemePuvodu.MaximumSize = New System.Drawing.Size(470, 0)
        Me.txtZemePuvodu.MaxLength = 15
        Me.txtZemePuvodu.Name = "txtZemePuvodu"
        Me.txtZemePuvodu.Size = New System.Drawing.Size(45, 20)
        Me.txtZemePuvodu.TabIndex = 10051
        Me.txtZemePuvodu.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtCelniSazebnik
        '
        Me.txtCelniSazebnik.AccessibleDescription = "Editors"
        Me.txtCelniSazebnik.AccessibleName = "Editors"
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.BackColor2 = System.Drawing.Color.White
        Me.txtCelniSazebnik.Appearance = Appearance12
        Me.txtCelniSazebnik.AutoSize = False
        Me.txtCelniSazebnik.AutoTranslate = True
        Me.txtCelniSazebnik.BackColor = System.Drawing.Color.White
        Me.txtCelniSazebnik.BorderStyle = Infragistics.Win.UIElementBorderStyle.Default
        Me.txtCelniSazebnik.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Flat
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub
End Class
