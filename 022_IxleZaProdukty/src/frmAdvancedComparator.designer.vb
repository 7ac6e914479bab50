Partial Class frmAdvancedComparator
    Inherits Ixleza.Controls.IForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAdvancedComparator))
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("1T")
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("1M")
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("3M")
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("6M")
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("12M")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Nazev")
        Dim UltraListViewSubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("ID")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn3 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Nazev")
        Dim UltraListViewSubItemColumn4 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("ID")
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn9 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Nazev")
        Dim UltraListViewSubItemColumn10 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("ID")
        Dim UltraListViewSubItemColumn11 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Skupina")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn5 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Nazev")
        Dim UltraListViewSubItemColumn6 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("ID")
        Dim UltraListViewSubItemColumn7 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Skupina")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim Export As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Columns As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Columns")
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Export1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim Export2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim KartaSkupiny As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KartaSkupiny")
        Dim Columns1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Columns")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.chkOmezitZnacku = New Ixleza.Controls.IStandardCheckBox
        Me.cboZnacka = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtKodDo = New Ixleza.Controls.ITextEditor
        Me.txtKodOd = New Ixleza.Controls.ITextEditor
        Me.chkOmezitSkupinuKodu = New Ixleza.Controls.IStandardCheckBox
        Me.chkOmezitNazev = New Ixleza.Controls.IStandardCheckBox
        Me.cboNazvy = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkViewLastDateInOut = New Ixleza.Controls.IStandardCheckBox
        Me.nmMaxRows = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.chkOmezitPocetZaznamu = New Ixleza.Controls.IStandardCheckBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.optStavySkladu_Skupina = New Ixleza.Controls.IStandardOption
        Me.optStavySkladu_Vse = New Ixleza.Controls.IStandardOption
        Me.chkStavySkladu_OmezitNaSklad = New Ixleza.Controls.IStandardCheckBox
        Me.cboSkladZustatky = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkStavySkladu = New Ixleza.Controls.IStandardCheckBox
        Me.chkOmezitSortiment = New Ixleza.Controls.IStandardCheckBox
        Me.chkOmezitPodSkupinu = New Ixleza.Controls.IStandardCheckBox
        Me.cboProduktSkupiny = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboProduktPodskupiny = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkOmezitSkupinu = New Ixleza.Controls.IStandardCheckBox
        Me.cboSortimenty = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.OptMinMax_Vse = New Ixleza.Controls.IStandardOption
        Me.OptMinMax_Skupina = New Ixleza.Controls.IStandardOption
        Me.chkViewArchiv = New Ixleza.Controls.IStandardCheckBox
        Me.chk_MinMax_OmezitSklad = New Ixleza.Controls.IStandardCheckBox
        Me.cboSkladMinMax = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkMinMax = New Ixleza.Controls.IStandardCheckBox
        Me.cboSklad = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboStredisko = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkObratkovost_Sklad = New Ixleza.Controls.IStandardCheckBox
        Me.chkObratkovost_Stredisko = New Ixleza.Controls.IStandardCheckBox
        Me.cboRegionalniCenik = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.dtObratyDo = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.dtObratyOd = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.chkShodneKartyDodavatel = New Ixleza.Controls.IStandardCheckBox
        Me.chkVsechnyProdukty = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.lblPrimarniDodavatel = New Ixleza.Controls.ILabel
        Me.btnRemovePrimaryDodavatel = New Ixleza.Controls.IStandardButton
        Me.btnAddPrimaryDodavatel = New Ixleza.Controls.IStandardButton
        Me.lstDodavatele_Vybrani = New Ixleza.Controls.IListView
        Me.btnRemoveAllDodavatel = New Ixleza.Controls.IStandardButton
        Me.btnRemoveDodavatel = New Ixleza.Controls.IStandardButton
        Me.btnAddDodavatel = New Ixleza.Controls.IStandardButton
        Me.lstDodavatele = New Ixleza.Controls.IListView
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.chkShodneKartyKonkurence = New Ixleza.Controls.IStandardCheckBox
        Me.lstKonkurence_Vybrana = New Ixleza.Controls.IListView
        Me.btnKonkurenceRemoveAll = New Ixleza.Controls.IStandardButton
        Me.btnKonkurenceRemove = New Ixleza.Controls.IStandardButton
        Me.btnKonkurenceAdd = New Ixleza.Controls.IStandardButton
        Me.lstKonkurence = New Ixleza.Controls.IListView
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox5 = New Ixleza.Controls.IGroupBox
        Me.pnResults = New System.Windows.Forms.Panel
        Me.GrdResult = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.AxGridInfo1 = New Core.AXGridInfo
        Me._pnResults_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._pnResults_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._pnResults_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._pnResults_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.pnSizeExceed = New System.Windows.Forms.Panel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.BtnPrev = New Ixleza.Controls.IStandardButton
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.BtnNext = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.chkOmezitZnacku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboZnacka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKodDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKodOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOmezitSkupinuKodu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOmezitNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNazvy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkViewLastDateInOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMaxRows, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOmezitPocetZaznamu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.chkStavySkladu_OmezitNaSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSkladZustatky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkStavySkladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOmezitSortiment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOmezitPodSkupinu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboProduktSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboProduktPodskupiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOmezitSkupinu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSortimenty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkViewArchiv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_MinMax_OmezitSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSkladMinMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMinMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkObratkovost_Sklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkObratkovost_Stredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRegionalniCenik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtObratyDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtObratyOd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.chkShodneKartyDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVsechnyProdukty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstDodavatele_Vybrani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstDodavatele, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.chkShodneKartyKonkurence, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstKonkurence_Vybrana, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstKonkurence, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        Me.pnResults.SuspendLayout()
        CType(Me.GrdResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.pnSizeExceed.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.chkOmezitZnacku)
        Me.UltraTabPageControl4.Controls.Add(Me.cboZnacka)
        Me.UltraTabPageControl4.Controls.Add(Me.Label1)
        Me.UltraTabPageControl4.Controls.Add(Me.txtKodDo)
        Me.UltraTabPageControl4.Controls.Add(Me.txtKodOd)
        Me.UltraTabPageControl4.Controls.Add(Me.chkOmezitSkupinuKodu)
        Me.UltraTabPageControl4.Controls.Add(Me.chkOmezitNazev)
        Me.UltraTabPageControl4.Controls.Add(Me.cboNazvy)
        Me.UltraTabPageControl4.Controls.Add(Me.chkViewLastDateInOut)
        Me.UltraTabPageControl4.Controls.Add(Me.nmMaxRows)
        Me.UltraTabPageControl4.Controls.Add(Me.chkOmezitPocetZaznamu)
        Me.UltraTabPageControl4.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl4.Controls.Add(Me.chkStavySkladu_OmezitNaSklad)
        Me.UltraTabPageControl4.Controls.Add(Me.cboSkladZustatky)
        Me.UltraTabPageControl4.Controls.Add(Me.chkStavySkladu)
        Me.UltraTabPageControl4.Controls.Add(Me.chkOmezitSortiment)
        Me.UltraTabPageControl4.Controls.Add(Me.chkOmezitPodSkupinu)
        Me.UltraTabPageControl4.Controls.Add(Me.cboProduktSkupiny)
        Me.UltraTabPageControl4.Controls.Add(Me.cboProduktPodskupiny)
        Me.UltraTabPageControl4.Controls.Add(Me.chkOmezitSkupinu)
        Me.UltraTabPageControl4.Controls.Add(Me.cboSortimenty)
        Me.UltraTabPageControl4.Controls.Add(Me.OptMinMax_Vse)
        Me.UltraTabPageControl4.Controls.Add(Me.OptMinMax_Skupina)
        Me.UltraTabPageControl4.Controls.Add(Me.chkViewArchiv)
        Me.UltraTabPageControl4.Controls.Add(Me.chk_MinMax_OmezitSklad)
        Me.UltraTabPageControl4.Controls.Add(Me.cboSkladMinMax)
        Me.UltraTabPageControl4.Controls.Add(Me.chkMinMax)
        Me.UltraTabPageControl4.Controls.Add(Me.cboSklad)
        Me.UltraTabPageControl4.Controls.Add(Me.cboStredisko)
        Me.UltraTabPageControl4.Controls.Add(Me.chkObratkovost_Sklad)
        Me.UltraTabPageControl4.Controls.Add(Me.chkObratkovost_Stredisko)
        Me.UltraTabPageControl4.Controls.Add(Me.cboRegionalniCenik)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl4.Controls.Add(Me.dtObratyDo)
        Me.UltraTabPageControl4.Controls.Add(Me.dtObratyOd)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(982, 493)
        '
        'chkOmezitZnacku
        '
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.chkOmezitZnacku.Appearance = Appearance1
        Me.chkOmezitZnacku.AutoTranslate = True
        Me.chkOmezitZnacku.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkOmezitZnacku.Location = New System.Drawing.Point(83, 367)
        Me.chkOmezitZnacku.Name = "chkOmezitZnacku"
        Me.chkOmezitZnacku.Size = New System.Drawing.Size(301, 20)
        Me.chkOmezitZnacku.TabIndex = 241
        Me.chkOmezitZnacku.Tag = "<LS:20#>"
        Me.chkOmezitZnacku.Text = "Omezit výběr na vybranou značku"
        '
        'cboZnacka
        '
        Me.cboZnacka.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.cboZnacka.Location = New System.Drawing.Point(395, 366)
        Me.cboZnacka.Name = "cboZnacka"
        Me.cboZnacka.Size = New System.Drawing.Size(386, 21)
        Me.cboZnacka.TabIndex = 240
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(576, 341)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 22)
        Me.Label1.TabIndex = 239
        Me.Label1.Tag = "<LS:30#>"
        Me.Label1.Text = "do:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtKodDo
        '
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Me.txtKodDo.Appearance = Appearance44
        Me.txtKodDo.AutoSize = False
        Me.txtKodDo.AutoTranslate = True
        Me.txtKodDo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtKodDo.Location = New System.Drawing.Point(615, 341)
        Me.txtKodDo.MaxLength = 150
        Me.txtKodDo.Name = "txtKodDo"
        Me.txtKodDo.Size = New System.Drawing.Size(166, 22)
        Me.txtKodDo.TabIndex = 238
        '
        'txtKodOd
        '
        Appearance40.BorderColor = System.Drawing.Color.Silver
        Me.txtKodOd.Appearance = Appearance40
        Me.txtKodOd.AutoSize = False
        Me.txtKodOd.AutoTranslate = True
        Me.txtKodOd.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtKodOd.Location = New System.Drawing.Point(395, 341)
        Me.txtKodOd.MaxLength = 150
        Me.txtKodOd.Name = "txtKodOd"
        Me.txtKodOd.Size = New System.Drawing.Size(175, 22)
        Me.txtKodOd.TabIndex = 237
        '
        'chkOmezitSkupinuKodu
        '
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.chkOmezitSkupinuKodu.Appearance = Appearance4
        Me.chkOmezitSkupinuKodu.AutoTranslate = True
        Me.chkOmezitSkupinuKodu.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkOmezitSkupinuKodu.Location = New System.Drawing.Point(83, 342)
        Me.chkOmezitSkupinuKodu.Name = "chkOmezitSkupinuKodu"
        Me.chkOmezitSkupinuKodu.Size = New System.Drawing.Size(301, 20)
        Me.chkOmezitSkupinuKodu.TabIndex = 51
        Me.chkOmezitSkupinuKodu.Tag = "<LS:19#>"
        Me.chkOmezitSkupinuKodu.Text = "Omezit výběr na skupinu kódů od"
        '
        'chkOmezitNazev
        '
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.chkOmezitNazev.Appearance = Appearance5
        Me.chkOmezitNazev.AutoTranslate = True
        Me.chkOmezitNazev.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkOmezitNazev.Location = New System.Drawing.Point(83, 319)
        Me.chkOmezitNazev.Name = "chkOmezitNazev"
        Me.chkOmezitNazev.Size = New System.Drawing.Size(301, 20)
        Me.chkOmezitNazev.TabIndex = 50
        Me.chkOmezitNazev.Tag = "<LS:18#>"
        Me.chkOmezitNazev.Text = "Omezit výběr na vybraný název"
        '
        'cboNazvy
        '
        Me.cboNazvy.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.cboNazvy.Location = New System.Drawing.Point(395, 317)
        Me.cboNazvy.Name = "cboNazvy"
        Me.cboNazvy.Size = New System.Drawing.Size(386, 21)
        Me.cboNazvy.TabIndex = 49
        '
        'chkViewLastDateInOut
        '
        Me.chkViewLastDateInOut.AutoTranslate = True
        Me.chkViewLastDateInOut.Location = New System.Drawing.Point(790, 72)
        Me.chkViewLastDateInOut.Name = "chkViewLastDateInOut"
        Me.chkViewLastDateInOut.Size = New System.Drawing.Size(272, 21)
        Me.chkViewLastDateInOut.TabIndex = 48
        Me.chkViewLastDateInOut.Tag = "<LS:28#>"
        Me.chkViewLastDateInOut.Text = "Zobrazit datum posledního nákupu a prodeje"
        Me.chkViewLastDateInOut.Visible = False
        '
        'nmMaxRows
        '
        Me.nmMaxRows.Location = New System.Drawing.Point(395, 390)
        Me.nmMaxRows.MaskInput = "nnnnnnn"
        Me.nmMaxRows.MaxValue = 5000000
        Me.nmMaxRows.MinValue = 0
        Me.nmMaxRows.Name = "nmMaxRows"
        Me.nmMaxRows.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmMaxRows.Size = New System.Drawing.Size(100, 21)
        Me.nmMaxRows.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmMaxRows.TabIndex = 47
        Me.nmMaxRows.Value = 100000
        '
        'chkOmezitPocetZaznamu
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.chkOmezitPocetZaznamu.Appearance = Appearance6
        Me.chkOmezitPocetZaznamu.AutoTranslate = True
        Me.chkOmezitPocetZaznamu.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkOmezitPocetZaznamu.Location = New System.Drawing.Point(83, 391)
        Me.chkOmezitPocetZaznamu.Name = "chkOmezitPocetZaznamu"
        Me.chkOmezitPocetZaznamu.Size = New System.Drawing.Size(301, 20)
        Me.chkOmezitPocetZaznamu.TabIndex = 46
        Me.chkOmezitPocetZaznamu.Tag = "<LS:21#>"
        Me.chkOmezitPocetZaznamu.Text = "Omezit maximální počet nalezených záznamů"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.optStavySkladu_Skupina)
        Me.Panel2.Controls.Add(Me.optStavySkladu_Vse)
        Me.Panel2.Location = New System.Drawing.Point(395, 169)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(250, 20)
        Me.Panel2.TabIndex = 45
        '
        'optStavySkladu_Skupina
        '
        Me.optStavySkladu_Skupina.AutoTranslate = True
        Me.optStavySkladu_Skupina.Checked = True
        Me.optStavySkladu_Skupina.Location = New System.Drawing.Point(0, 0)
        Me.optStavySkladu_Skupina.Name = "optStavySkladu_Skupina"
        Me.optStavySkladu_Skupina.Size = New System.Drawing.Size(104, 20)
        Me.optStavySkladu_Skupina.TabIndex = 43
        Me.optStavySkladu_Skupina.TabStop = True
        Me.optStavySkladu_Skupina.Tag = "<LS:11#>"
        Me.optStavySkladu_Skupina.Text = "pro skupinu"
        Me.optStavySkladu_Skupina.UseVisualStyleBackColor = True
        '
        'optStavySkladu_Vse
        '
        Me.optStavySkladu_Vse.AutoTranslate = True
        Me.optStavySkladu_Vse.Location = New System.Drawing.Point(110, 0)
        Me.optStavySkladu_Vse.Name = "optStavySkladu_Vse"
        Me.optStavySkladu_Vse.Size = New System.Drawing.Size(140, 20)
        Me.optStavySkladu_Vse.TabIndex = 44
        Me.optStavySkladu_Vse.Tag = "<LS:12#>"
        Me.optStavySkladu_Vse.Text = "pro skupinu a produkty"
        Me.optStavySkladu_Vse.UseVisualStyleBackColor = True
        '
        'chkStavySkladu_OmezitNaSklad
        '
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.chkStavySkladu_OmezitNaSklad.Appearance = Appearance7
        Me.chkStavySkladu_OmezitNaSklad.AutoTranslate = True
        Me.chkStavySkladu_OmezitNaSklad.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkStavySkladu_OmezitNaSklad.Location = New System.Drawing.Point(83, 195)
        Me.chkStavySkladu_OmezitNaSklad.Name = "chkStavySkladu_OmezitNaSklad"
        Me.chkStavySkladu_OmezitNaSklad.Size = New System.Drawing.Size(301, 20)
        Me.chkStavySkladu_OmezitNaSklad.TabIndex = 42
        Me.chkStavySkladu_OmezitNaSklad.Tag = "<LS:13#>"
        Me.chkStavySkladu_OmezitNaSklad.Text = "Omezit stavy skladu pouze na sklad"
        '
        'cboSkladZustatky
        '
        Me.cboSkladZustatky.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboSkladZustatky.Location = New System.Drawing.Point(395, 194)
        Me.cboSkladZustatky.Name = "cboSkladZustatky"
        Me.cboSkladZustatky.Size = New System.Drawing.Size(386, 21)
        Me.cboSkladZustatky.TabIndex = 41
        '
        'chkStavySkladu
        '
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.chkStavySkladu.Appearance = Appearance8
        Me.chkStavySkladu.AutoTranslate = True
        Me.chkStavySkladu.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkStavySkladu.Location = New System.Drawing.Point(83, 169)
        Me.chkStavySkladu.Name = "chkStavySkladu"
        Me.chkStavySkladu.Size = New System.Drawing.Size(301, 20)
        Me.chkStavySkladu.TabIndex = 40
        Me.chkStavySkladu.Tag = "<LS:10#>"
        Me.chkStavySkladu.Text = "Zobrazit stavy skladu"
        '
        'chkOmezitSortiment
        '
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.chkOmezitSortiment.Appearance = Appearance9
        Me.chkOmezitSortiment.AutoTranslate = True
        Me.chkOmezitSortiment.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkOmezitSortiment.Location = New System.Drawing.Point(83, 295)
        Me.chkOmezitSortiment.Name = "chkOmezitSortiment"
        Me.chkOmezitSortiment.Size = New System.Drawing.Size(301, 20)
        Me.chkOmezitSortiment.TabIndex = 39
        Me.chkOmezitSortiment.Tag = "<LS:17#>"
        Me.chkOmezitSortiment.Text = "Omezit výběr na vybraný sortiment"
        '
        'chkOmezitPodSkupinu
        '
        Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.chkOmezitPodSkupinu.Appearance = Appearance10
        Me.chkOmezitPodSkupinu.AutoTranslate = True
        Me.chkOmezitPodSkupinu.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkOmezitPodSkupinu.Location = New System.Drawing.Point(83, 271)
        Me.chkOmezitPodSkupinu.Name = "chkOmezitPodSkupinu"
        Me.chkOmezitPodSkupinu.Size = New System.Drawing.Size(301, 20)
        Me.chkOmezitPodSkupinu.TabIndex = 38
        Me.chkOmezitPodSkupinu.Tag = "<LS:16#>"
        Me.chkOmezitPodSkupinu.Text = "Omezit výběr na vybranou produktovou podskupinu"
        '
        'cboProduktSkupiny
        '
        Me.cboProduktSkupiny.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.cboProduktSkupiny.Location = New System.Drawing.Point(395, 245)
        Me.cboProduktSkupiny.Name = "cboProduktSkupiny"
        Me.cboProduktSkupiny.Size = New System.Drawing.Size(386, 21)
        Me.cboProduktSkupiny.TabIndex = 37
        '
        'cboProduktPodskupiny
        '
        Me.cboProduktPodskupiny.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.cboProduktPodskupiny.Location = New System.Drawing.Point(395, 269)
        Me.cboProduktPodskupiny.Name = "cboProduktPodskupiny"
        Me.cboProduktPodskupiny.Size = New System.Drawing.Size(386, 21)
        Me.cboProduktPodskupiny.TabIndex = 36
        '
        'chkOmezitSkupinu
        '
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.chkOmezitSkupinu.Appearance = Appearance11
        Me.chkOmezitSkupinu.AutoTranslate = True
        Me.chkOmezitSkupinu.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkOmezitSkupinu.Location = New System.Drawing.Point(83, 245)
        Me.chkOmezitSkupinu.Name = "chkOmezitSkupinu"
        Me.chkOmezitSkupinu.Size = New System.Drawing.Size(301, 20)
        Me.chkOmezitSkupinu.TabIndex = 35
        Me.chkOmezitSkupinu.Tag = "<LS:15#>"
        Me.chkOmezitSkupinu.Text = "Omezit výběr na vybranou produktovou skupinu"
        '
        'cboSortimenty
        '
        Me.cboSortimenty.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.cboSortimenty.Location = New System.Drawing.Point(395, 293)
        Me.cboSortimenty.Name = "cboSortimenty"
        Me.cboSortimenty.Size = New System.Drawing.Size(386, 21)
        Me.cboSortimenty.TabIndex = 34
        '
        'OptMinMax_Vse
        '
        Me.OptMinMax_Vse.AutoTranslate = True
        Me.OptMinMax_Vse.Location = New System.Drawing.Point(505, 120)
        Me.OptMinMax_Vse.Name = "OptMinMax_Vse"
        Me.OptMinMax_Vse.Size = New System.Drawing.Size(140, 20)
        Me.OptMinMax_Vse.TabIndex = 33
        Me.OptMinMax_Vse.Tag = "<LS:8#>"
        Me.OptMinMax_Vse.Text = "pro skupinu a produkty"
        Me.OptMinMax_Vse.UseVisualStyleBackColor = True
        '
        'OptMinMax_Skupina
        '
        Me.OptMinMax_Skupina.AutoTranslate = True
        Me.OptMinMax_Skupina.Checked = True
        Me.OptMinMax_Skupina.Location = New System.Drawing.Point(395, 120)
        Me.OptMinMax_Skupina.Name = "OptMinMax_Skupina"
        Me.OptMinMax_Skupina.Size = New System.Drawing.Size(104, 20)
        Me.OptMinMax_Skupina.TabIndex = 32
        Me.OptMinMax_Skupina.TabStop = True
        Me.OptMinMax_Skupina.Tag = "<LS:7#>"
        Me.OptMinMax_Skupina.Text = "pro skupinu"
        Me.OptMinMax_Skupina.UseVisualStyleBackColor = True
        '
        'chkViewArchiv
        '
        Appearance12.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Appearance12.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.chkViewArchiv.Appearance = Appearance12
        Me.chkViewArchiv.AutoTranslate = True
        Me.chkViewArchiv.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkViewArchiv.Location = New System.Drawing.Point(83, 221)
        Me.chkViewArchiv.Name = "chkViewArchiv"
        Me.chkViewArchiv.Size = New System.Drawing.Size(301, 20)
        Me.chkViewArchiv.TabIndex = 31
        Me.chkViewArchiv.Tag = "<LS:14#>"
        Me.chkViewArchiv.Text = "Zobrazit archivované karty skupin"
        '
        'chk_MinMax_OmezitSklad
        '
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.chk_MinMax_OmezitSklad.Appearance = Appearance13
        Me.chk_MinMax_OmezitSklad.AutoTranslate = True
        Me.chk_MinMax_OmezitSklad.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_MinMax_OmezitSklad.Location = New System.Drawing.Point(83, 146)
        Me.chk_MinMax_OmezitSklad.Name = "chk_MinMax_OmezitSklad"
        Me.chk_MinMax_OmezitSklad.Size = New System.Drawing.Size(301, 20)
        Me.chk_MinMax_OmezitSklad.TabIndex = 30
        Me.chk_MinMax_OmezitSklad.Tag = "<LS:9#>"
        Me.chk_MinMax_OmezitSklad.Text = "Omezit minimum a maximum na sklad"
        '
        'cboSkladMinMax
        '
        Me.cboSkladMinMax.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboSkladMinMax.Location = New System.Drawing.Point(395, 145)
        Me.cboSkladMinMax.Name = "cboSkladMinMax"
        Me.cboSkladMinMax.Size = New System.Drawing.Size(386, 21)
        Me.cboSkladMinMax.TabIndex = 29
        '
        'chkMinMax
        '
        Appearance14.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        Appearance14.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.chkMinMax.Appearance = Appearance14
        Me.chkMinMax.AutoTranslate = True
        Me.chkMinMax.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMinMax.Location = New System.Drawing.Point(83, 120)
        Me.chkMinMax.Name = "chkMinMax"
        Me.chkMinMax.Size = New System.Drawing.Size(301, 20)
        Me.chkMinMax.TabIndex = 28
        Me.chkMinMax.Tag = "<LS:6#>"
        Me.chkMinMax.Text = "Zahrnout minimum a maximum "
        '
        'cboSklad
        '
        Me.cboSklad.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboSklad.Location = New System.Drawing.Point(395, 71)
        Me.cboSklad.Name = "cboSklad"
        Me.cboSklad.Size = New System.Drawing.Size(386, 21)
        Me.cboSklad.TabIndex = 27
        '
        'cboStredisko
        '
        Me.cboStredisko.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboStredisko.Location = New System.Drawing.Point(395, 47)
        Me.cboStredisko.Name = "cboStredisko"
        Me.cboStredisko.Size = New System.Drawing.Size(386, 21)
        Me.cboStredisko.TabIndex = 26
        '
        'chkObratkovost_Sklad
        '
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.chkObratkovost_Sklad.Appearance = Appearance15
        Me.chkObratkovost_Sklad.AutoTranslate = True
        Me.chkObratkovost_Sklad.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkObratkovost_Sklad.Location = New System.Drawing.Point(57, 70)
        Me.chkObratkovost_Sklad.Name = "chkObratkovost_Sklad"
        Me.chkObratkovost_Sklad.Size = New System.Drawing.Size(327, 20)
        Me.chkObratkovost_Sklad.TabIndex = 25
        Me.chkObratkovost_Sklad.Tag = "<LS:4#>"
        Me.chkObratkovost_Sklad.Text = "Omezit výpočet obrátkovosti na vybraný sklad"
        '
        'chkObratkovost_Stredisko
        '
        Appearance16.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        Appearance16.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.chkObratkovost_Stredisko.Appearance = Appearance16
        Me.chkObratkovost_Stredisko.AutoTranslate = True
        Me.chkObratkovost_Stredisko.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkObratkovost_Stredisko.Location = New System.Drawing.Point(83, 47)
        Me.chkObratkovost_Stredisko.Name = "chkObratkovost_Stredisko"
        Me.chkObratkovost_Stredisko.Size = New System.Drawing.Size(301, 20)
        Me.chkObratkovost_Stredisko.TabIndex = 24
        Me.chkObratkovost_Stredisko.Tag = "<LS:3#>"
        Me.chkObratkovost_Stredisko.Text = "Omezit výpočet obrátkovosti na vybrané středisko"
        '
        'cboRegionalniCenik
        '
        Me.cboRegionalniCenik.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboRegionalniCenik.Location = New System.Drawing.Point(395, 95)
        Me.cboRegionalniCenik.Name = "cboRegionalniCenik"
        Me.cboRegionalniCenik.Size = New System.Drawing.Size(386, 21)
        Me.cboRegionalniCenik.TabIndex = 18
        '
        'UltraLabel8
        '
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Appearance17.FontData.Name = "Tahoma"
        Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Appearance17.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance17
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.Location = New System.Drawing.Point(83, 95)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(301, 21)
        Me.UltraLabel8.TabIndex = 17
        Me.UltraLabel8.Tag = "<LS:5#>"
        Me.UltraLabel8.Text = "Regionální ceník pro srovnání :"
        '
        'dtObratyDo
        '
        EditorButton5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        EditorButton5.Key = "1T"
        EditorButton5.Text = "1T"
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        EditorButton1.Key = "1M"
        EditorButton1.Text = "1M"
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        EditorButton2.Key = "3M"
        EditorButton2.Text = "3M"
        EditorButton3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        EditorButton3.Key = "6M"
        EditorButton3.Text = "6M"
        EditorButton4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        EditorButton4.Key = "12M"
        EditorButton4.Text = "12M"
        Me.dtObratyDo.ButtonsRight.Add(EditorButton5)
        Me.dtObratyDo.ButtonsRight.Add(EditorButton1)
        Me.dtObratyDo.ButtonsRight.Add(EditorButton2)
        Me.dtObratyDo.ButtonsRight.Add(EditorButton3)
        Me.dtObratyDo.ButtonsRight.Add(EditorButton4)
        Me.dtObratyDo.DateTime = New Date(2010, 3, 17, 0, 0, 0, 0)
        Me.dtObratyDo.Location = New System.Drawing.Point(545, 23)
        Me.dtObratyDo.Name = "dtObratyDo"
        Me.dtObratyDo.Nullable = False
        Me.dtObratyDo.Size = New System.Drawing.Size(236, 21)
        Me.dtObratyDo.TabIndex = 16
        Me.dtObratyDo.Value = New Date(2010, 3, 17, 0, 0, 0, 0)
        '
        'dtObratyOd
        '
        Me.dtObratyOd.DateTime = New Date(2010, 3, 17, 0, 0, 0, 0)
        Me.dtObratyOd.Location = New System.Drawing.Point(395, 23)
        Me.dtObratyOd.Name = "dtObratyOd"
        Me.dtObratyOd.Nullable = False
        Me.dtObratyOd.Size = New System.Drawing.Size(100, 21)
        Me.dtObratyOd.TabIndex = 15
        Me.dtObratyOd.Value = New Date(2010, 3, 17, 0, 0, 0, 0)
        '
        'UltraLabel6
        '
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Appearance18.FontData.Name = "Tahoma"
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance18
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.Location = New System.Drawing.Point(501, 23)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(38, 20)
        Me.UltraLabel6.TabIndex = 14
        Me.UltraLabel6.Tag = "<LS:29#>"
        Me.UltraLabel6.Text = "do :"
        '
        'UltraLabel5
        '
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Appearance22.FontData.Name = "Tahoma"
        Appearance22.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        Appearance22.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance22
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(83, 23)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(301, 21)
        Me.UltraLabel5.TabIndex = 13
        Me.UltraLabel5.Tag = "<LS:2#>"
        Me.UltraLabel5.Text = "Datum pro výpočet obrátkovosti od :"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.chkShodneKartyDodavatel)
        Me.UltraTabPageControl1.Controls.Add(Me.chkVsechnyProdukty)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl1.Controls.Add(Me.lblPrimarniDodavatel)
        Me.UltraTabPageControl1.Controls.Add(Me.btnRemovePrimaryDodavatel)
        Me.UltraTabPageControl1.Controls.Add(Me.btnAddPrimaryDodavatel)
        Me.UltraTabPageControl1.Controls.Add(Me.lstDodavatele_Vybrani)
        Me.UltraTabPageControl1.Controls.Add(Me.btnRemoveAllDodavatel)
        Me.UltraTabPageControl1.Controls.Add(Me.btnRemoveDodavatel)
        Me.UltraTabPageControl1.Controls.Add(Me.btnAddDodavatel)
        Me.UltraTabPageControl1.Controls.Add(Me.lstDodavatele)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Padding = New System.Windows.Forms.Padding(15)
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(982, 493)
        '
        'chkShodneKartyDodavatel
        '
        Appearance19.TextHAlignAsString = "Left"
        Appearance19.TextVAlignAsString = "Top"
        Me.chkShodneKartyDodavatel.Appearance = Appearance19
        Me.chkShodneKartyDodavatel.AutoTranslate = True
        Me.chkShodneKartyDodavatel.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkShodneKartyDodavatel.Checked = True
        Me.chkShodneKartyDodavatel.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShodneKartyDodavatel.Location = New System.Drawing.Point(515, 287)
        Me.chkShodneKartyDodavatel.Name = "chkShodneKartyDodavatel"
        Me.chkShodneKartyDodavatel.Size = New System.Drawing.Size(418, 35)
        Me.chkShodneKartyDodavatel.TabIndex = 26
        Me.chkShodneKartyDodavatel.Tag = ""
        Me.chkShodneKartyDodavatel.Text = "Zobrazit jen karty primárního dodavatele shodné s některým z ostatních dodavatelů"
        '
        'chkVsechnyProdukty
        '
        Appearance28.TextHAlignAsString = "Left"
        Appearance28.TextVAlignAsString = "Middle"
        Me.chkVsechnyProdukty.Appearance = Appearance28
        Me.chkVsechnyProdukty.AutoTranslate = True
        Me.chkVsechnyProdukty.Location = New System.Drawing.Point(516, 44)
        Me.chkVsechnyProdukty.Name = "chkVsechnyProdukty"
        Me.chkVsechnyProdukty.Size = New System.Drawing.Size(418, 20)
        Me.chkVsechnyProdukty.TabIndex = 25
        Me.chkVsechnyProdukty.Tag = "<LS:32#>"
        Me.chkVsechnyProdukty.Text = "Bez primárního dodavatele (všechny karty skupin v systému)"
        '
        'UltraLabel2
        '
        Appearance29.BackColor = System.Drawing.Color.Transparent
        Appearance29.FontData.BoldAsString = "False"
        Appearance29.FontData.Name = "Tahoma"
        Appearance29.Image = My.Resources.Resources.Info_16
        Appearance29.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance29.TextVAlignAsString = "Top"
        Me.UltraLabel2.Appearance = Appearance29
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Location = New System.Drawing.Point(515, 328)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(416, 79)
        Me.UltraLabel2.TabIndex = 13
        Me.UltraLabel2.Tag = "<LS:34#>"
        Me.UltraLabel2.Text = resources.GetString("UltraLabel2.Text")
        '
        'lblPrimarniDodavatel
        '
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.FontData.Name = "Tahoma"
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblPrimarniDodavatel.Appearance = Appearance20
        Me.lblPrimarniDodavatel.AutoTranslate = True
        Me.lblPrimarniDodavatel.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.lblPrimarniDodavatel.Location = New System.Drawing.Point(516, 15)
        Me.lblPrimarniDodavatel.Name = "lblPrimarniDodavatel"
        Me.lblPrimarniDodavatel.Size = New System.Drawing.Size(418, 23)
        Me.lblPrimarniDodavatel.TabIndex = 12
        Me.lblPrimarniDodavatel.WrapText = False
        '
        'btnRemovePrimaryDodavatel
        '
        Me.btnRemovePrimaryDodavatel.AutoTranslate = True
        Me.btnRemovePrimaryDodavatel.Location = New System.Drawing.Point(474, 15)
        Me.btnRemovePrimaryDodavatel.Name = "btnRemovePrimaryDodavatel"
        Me.btnRemovePrimaryDodavatel.Size = New System.Drawing.Size(36, 23)
        Me.btnRemovePrimaryDodavatel.TabIndex = 10
        Me.btnRemovePrimaryDodavatel.Text = "<"
        '
        'btnAddPrimaryDodavatel
        '
        Me.btnAddPrimaryDodavatel.AutoTranslate = True
        Me.btnAddPrimaryDodavatel.Location = New System.Drawing.Point(435, 15)
        Me.btnAddPrimaryDodavatel.Name = "btnAddPrimaryDodavatel"
        Me.btnAddPrimaryDodavatel.Size = New System.Drawing.Size(36, 23)
        Me.btnAddPrimaryDodavatel.TabIndex = 9
        Me.btnAddPrimaryDodavatel.Text = ">"
        '
        'lstDodavatele_Vybrani
        '
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.lstDodavatele_Vybrani.Appearance = Appearance2
        Me.lstDodavatele_Vybrani.AutoTranslate = True
        Me.lstDodavatele_Vybrani.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.lstDodavatele_Vybrani.ItemSettings.HideSelection = False
        Me.lstDodavatele_Vybrani.Location = New System.Drawing.Point(515, 70)
        Me.lstDodavatele_Vybrani.MainColumn.Key = "Zkratka"
        Me.lstDodavatele_Vybrani.MainColumn.Text = "Zkratka"
        Me.lstDodavatele_Vybrani.MainColumn.VisiblePositionInDetailsView = 0
        Me.lstDodavatele_Vybrani.MainColumn.Width = 100
        Me.lstDodavatele_Vybrani.Name = "lstDodavatele_Vybrani"
        Me.lstDodavatele_Vybrani.Size = New System.Drawing.Size(418, 211)
        UltraListViewSubItemColumn1.Key = "Nazev"
        UltraListViewSubItemColumn1.Text = "Název dodavatele"
        UltraListViewSubItemColumn1.VisiblePositionInDetailsView = 1
        UltraListViewSubItemColumn1.Width = 250
        UltraListViewSubItemColumn2.Key = "ID"
        UltraListViewSubItemColumn2.VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.[False]
        UltraListViewSubItemColumn2.VisiblePositionInDetailsView = 2
        Me.lstDodavatele_Vybrani.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1, UltraListViewSubItemColumn2})
        Me.lstDodavatele_Vybrani.TabIndex = 6
        Me.lstDodavatele_Vybrani.Tag = ""
        Me.lstDodavatele_Vybrani.Text = "UltraListView1"
        Me.lstDodavatele_Vybrani.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstDodavatele_Vybrani.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstDodavatele_Vybrani.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.None
        Me.lstDodavatele_Vybrani.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.Standard
        Me.lstDodavatele_Vybrani.ViewSettingsDetails.FullRowSelect = True
        '
        'btnRemoveAllDodavatel
        '
        Me.btnRemoveAllDodavatel.AutoTranslate = True
        Me.btnRemoveAllDodavatel.Location = New System.Drawing.Point(434, 258)
        Me.btnRemoveAllDodavatel.Name = "btnRemoveAllDodavatel"
        Me.btnRemoveAllDodavatel.Size = New System.Drawing.Size(75, 23)
        Me.btnRemoveAllDodavatel.TabIndex = 5
        Me.btnRemoveAllDodavatel.Text = "<<<"
        '
        'btnRemoveDodavatel
        '
        Me.btnRemoveDodavatel.AutoTranslate = True
        Me.btnRemoveDodavatel.Location = New System.Drawing.Point(434, 229)
        Me.btnRemoveDodavatel.Name = "btnRemoveDodavatel"
        Me.btnRemoveDodavatel.Size = New System.Drawing.Size(75, 23)
        Me.btnRemoveDodavatel.TabIndex = 4
        Me.btnRemoveDodavatel.Text = "<"
        '
        'btnAddDodavatel
        '
        Me.btnAddDodavatel.AutoTranslate = True
        Me.btnAddDodavatel.Location = New System.Drawing.Point(434, 70)
        Me.btnAddDodavatel.Name = "btnAddDodavatel"
        Me.btnAddDodavatel.Size = New System.Drawing.Size(75, 23)
        Me.btnAddDodavatel.TabIndex = 2
        Me.btnAddDodavatel.Text = ">"
        '
        'lstDodavatele
        '
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.lstDodavatele.Appearance = Appearance3
        Me.lstDodavatele.AutoTranslate = True
        Me.lstDodavatele.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.lstDodavatele.Dock = System.Windows.Forms.DockStyle.Left
        Me.lstDodavatele.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstDodavatele.ItemSettings.HideSelection = False
        Me.lstDodavatele.Location = New System.Drawing.Point(15, 15)
        Me.lstDodavatele.MainColumn.Key = "Zkratka"
        Me.lstDodavatele.MainColumn.Text = "Zkratka"
        Me.lstDodavatele.MainColumn.VisiblePositionInDetailsView = 0
        Me.lstDodavatele.MainColumn.Width = 100
        Me.lstDodavatele.Name = "lstDodavatele"
        Me.lstDodavatele.Size = New System.Drawing.Size(414, 463)
        UltraListViewSubItemColumn9.Key = "Nazev"
        UltraListViewSubItemColumn9.Text = "Název dodavatele"
        UltraListViewSubItemColumn9.VisiblePositionInDetailsView = 1
        UltraListViewSubItemColumn9.Width = 250
        UltraListViewSubItemColumn10.Key = "ID"
        UltraListViewSubItemColumn10.VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.[False]
        UltraListViewSubItemColumn10.VisiblePositionInDetailsView = 2
        Me.lstDodavatele.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn9, UltraListViewSubItemColumn10})
        Me.lstDodavatele.TabIndex = 0
        Me.lstDodavatele.Tag = ""
        Me.lstDodavatele.Text = "UltraListView1"
        Me.lstDodavatele.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstDodavatele.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstDodavatele.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.None
        Me.lstDodavatele.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.Standard
        Me.lstDodavatele.ViewSettingsDetails.FullRowSelect = True
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.chkShodneKartyKonkurence)
        Me.UltraTabPageControl2.Controls.Add(Me.lstKonkurence_Vybrana)
        Me.UltraTabPageControl2.Controls.Add(Me.btnKonkurenceRemoveAll)
        Me.UltraTabPageControl2.Controls.Add(Me.btnKonkurenceRemove)
        Me.UltraTabPageControl2.Controls.Add(Me.btnKonkurenceAdd)
        Me.UltraTabPageControl2.Controls.Add(Me.lstKonkurence)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Padding = New System.Windows.Forms.Padding(15)
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(982, 493)
        '
        'chkShodneKartyKonkurence
        '
        Appearance23.TextHAlignAsString = "Left"
        Appearance23.TextVAlignAsString = "Top"
        Me.chkShodneKartyKonkurence.Appearance = Appearance23
        Me.chkShodneKartyKonkurence.AutoTranslate = True
        Me.chkShodneKartyKonkurence.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkShodneKartyKonkurence.Checked = True
        Me.chkShodneKartyKonkurence.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShodneKartyKonkurence.Location = New System.Drawing.Point(518, 287)
        Me.chkShodneKartyKonkurence.Name = "chkShodneKartyKonkurence"
        Me.chkShodneKartyKonkurence.Size = New System.Drawing.Size(414, 35)
        Me.chkShodneKartyKonkurence.TabIndex = 27
        Me.chkShodneKartyKonkurence.Tag = ""
        Me.chkShodneKartyKonkurence.Text = "Zobrazit jen karty primárního dodavatele shodné s některým z konkurenčních dodavat" & _
            "elů"
        '
        'lstKonkurence_Vybrana
        '
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Me.lstKonkurence_Vybrana.Appearance = Appearance24
        Me.lstKonkurence_Vybrana.AutoTranslate = True
        Me.lstKonkurence_Vybrana.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.lstKonkurence_Vybrana.ItemSettings.HideSelection = False
        Me.lstKonkurence_Vybrana.Location = New System.Drawing.Point(518, 16)
        Me.lstKonkurence_Vybrana.MainColumn.Key = "Zkratka"
        Me.lstKonkurence_Vybrana.MainColumn.Text = "Zkratka"
        Me.lstKonkurence_Vybrana.MainColumn.VisiblePositionInDetailsView = 0
        Me.lstKonkurence_Vybrana.MainColumn.Width = 100
        Me.lstKonkurence_Vybrana.Name = "lstKonkurence_Vybrana"
        Me.lstKonkurence_Vybrana.Size = New System.Drawing.Size(414, 265)
        UltraListViewSubItemColumn3.Key = "Nazev"
        UltraListViewSubItemColumn3.Text = "Název konkurence"
        UltraListViewSubItemColumn3.VisiblePositionInDetailsView = 1
        UltraListViewSubItemColumn3.Width = 250
        UltraListViewSubItemColumn4.Key = "ID"
        UltraListViewSubItemColumn4.VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.[False]
        UltraListViewSubItemColumn4.VisiblePositionInDetailsView = 3
        UltraListViewSubItemColumn11.Key = "Skupina"
        UltraListViewSubItemColumn11.Text = "Skupina cen"
        UltraListViewSubItemColumn11.VisiblePositionInDetailsView = 2
        Me.lstKonkurence_Vybrana.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn3, UltraListViewSubItemColumn4, UltraListViewSubItemColumn11})
        Me.lstKonkurence_Vybrana.TabIndex = 10
        Me.lstKonkurence_Vybrana.Tag = ""
        Me.lstKonkurence_Vybrana.Text = "UltraListView1"
        Me.lstKonkurence_Vybrana.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstKonkurence_Vybrana.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstKonkurence_Vybrana.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.None
        Me.lstKonkurence_Vybrana.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.Standard
        Me.lstKonkurence_Vybrana.ViewSettingsDetails.FullRowSelect = True
        '
        'btnKonkurenceRemoveAll
        '
        Me.btnKonkurenceRemoveAll.AutoTranslate = True
        Me.btnKonkurenceRemoveAll.Location = New System.Drawing.Point(436, 257)
        Me.btnKonkurenceRemoveAll.Name = "btnKonkurenceRemoveAll"
        Me.btnKonkurenceRemoveAll.Size = New System.Drawing.Size(75, 23)
        Me.btnKonkurenceRemoveAll.TabIndex = 9
        Me.btnKonkurenceRemoveAll.Text = "<<<"
        '
        'btnKonkurenceRemove
        '
        Me.btnKonkurenceRemove.AutoTranslate = True
        Me.btnKonkurenceRemove.Location = New System.Drawing.Point(436, 228)
        Me.btnKonkurenceRemove.Name = "btnKonkurenceRemove"
        Me.btnKonkurenceRemove.Size = New System.Drawing.Size(75, 23)
        Me.btnKonkurenceRemove.TabIndex = 8
        Me.btnKonkurenceRemove.Text = "<"
        '
        'btnKonkurenceAdd
        '
        Me.btnKonkurenceAdd.AutoTranslate = True
        Me.btnKonkurenceAdd.Location = New System.Drawing.Point(436, 15)
        Me.btnKonkurenceAdd.Name = "btnKonkurenceAdd"
        Me.btnKonkurenceAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnKonkurenceAdd.TabIndex = 7
        Me.btnKonkurenceAdd.Text = ">"
        '
        'lstKonkurence
        '
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Me.lstKonkurence.Appearance = Appearance21
        Me.lstKonkurence.AutoTranslate = True
        Me.lstKonkurence.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.lstKonkurence.Dock = System.Windows.Forms.DockStyle.Left
        Me.lstKonkurence.ItemSettings.HideSelection = False
        Me.lstKonkurence.Location = New System.Drawing.Point(15, 15)
        Me.lstKonkurence.MainColumn.Key = "Zkratka"
        Me.lstKonkurence.MainColumn.Text = "Zkratka"
        Me.lstKonkurence.MainColumn.VisiblePositionInDetailsView = 0
        Me.lstKonkurence.MainColumn.Width = 100
        Me.lstKonkurence.Name = "lstKonkurence"
        Me.lstKonkurence.Size = New System.Drawing.Size(414, 463)
        UltraListViewSubItemColumn5.Key = "Nazev"
        UltraListViewSubItemColumn5.Text = "Název konkurence"
        UltraListViewSubItemColumn5.VisiblePositionInDetailsView = 1
        UltraListViewSubItemColumn5.Width = 250
        UltraListViewSubItemColumn6.Key = "ID"
        UltraListViewSubItemColumn6.VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.[False]
        UltraListViewSubItemColumn6.VisiblePositionInDetailsView = 3
        UltraListViewSubItemColumn7.Key = "Skupina"
        UltraListViewSubItemColumn7.Text = "Skupina cen"
        UltraListViewSubItemColumn7.VisiblePositionInDetailsView = 2
        Me.lstKonkurence.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn5, UltraListViewSubItemColumn6, UltraListViewSubItemColumn7})
        Me.lstKonkurence.TabIndex = 1
        Me.lstKonkurence.Tag = ""
        Me.lstKonkurence.Text = "UltraListView1"
        Me.lstKonkurence.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstKonkurence.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstKonkurence.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.None
        Me.lstKonkurence.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.Standard
        Me.lstKonkurence.ViewSettingsDetails.FullRowSelect = True
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGroupBox5)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(982, 493)
        '
        'UltraGroupBox5
        '
        Appearance25.BackColor = System.Drawing.Color.White
        Appearance25.BackColor2 = System.Drawing.Color.White
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBox5.Appearance = Appearance25
        Me.UltraGroupBox5.AutoTranslate = True
        Me.UltraGroupBox5.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.MonthCalendar
        Appearance26.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance26.BackColor2 = System.Drawing.Color.WhiteSmoke
        Me.UltraGroupBox5.ContentAreaAppearance = Appearance26
        Me.UltraGroupBox5.ContentPadding.Top = 3
        Me.UltraGroupBox5.Controls.Add(Me.pnResults)
        Me.UltraGroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox5.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(982, 493)
        Me.UltraGroupBox5.TabIndex = 411
        '
        'pnResults
        '
        Me.pnResults.Controls.Add(Me.GrdResult)
        Me.pnResults.Controls.Add(Me.AxGridInfo1)
        Me.pnResults.Controls.Add(Me._pnResults_Toolbars_Dock_Area_Left)
        Me.pnResults.Controls.Add(Me._pnResults_Toolbars_Dock_Area_Right)
        Me.pnResults.Controls.Add(Me._pnResults_Toolbars_Dock_Area_Bottom)
        Me.pnResults.Controls.Add(Me._pnResults_Toolbars_Dock_Area_Top)
        Me.pnResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnResults.Location = New System.Drawing.Point(3, 6)
        Me.pnResults.Name = "pnResults"
        Me.pnResults.Size = New System.Drawing.Size(976, 484)
        Me.pnResults.TabIndex = 240
        '
        'GrdResult
        '
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.GrdResult, "mnPopUp")
        Me.GrdResult.Cursor = System.Windows.Forms.Cursors.Default
        Appearance27.BackColor = System.Drawing.Color.White
        Appearance27.FontData.Name = "Tahoma"
        Me.GrdResult.DisplayLayout.Appearance = Appearance27
        Me.GrdResult.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.GrdResult.DisplayLayout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.None
        Me.GrdResult.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.GrdResult.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.None
        Me.GrdResult.DisplayLayout.Override.AllowRowLayoutColMoving = Infragistics.Win.Layout.GridBagLayoutAllowMoving.None
        Me.GrdResult.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.GrdResult.DisplayLayout.Override.AllowRowLayoutLabelSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.None
        Me.GrdResult.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.GrdResult.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None
        Me.GrdResult.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.UnderlineSolid
        Me.GrdResult.DisplayLayout.Override.BorderStyleRowSelector = Infragistics.Win.UIElementBorderStyle.None
        Me.GrdResult.DisplayLayout.Override.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.GrdResult.DisplayLayout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.[False]
        Me.GrdResult.DisplayLayout.Override.CellPadding = 0
        Me.GrdResult.DisplayLayout.Override.CellSpacing = 0
        Me.GrdResult.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance42.BackColor = System.Drawing.Color.Gainsboro
        Appearance42.BorderColor = System.Drawing.Color.Gainsboro
        Appearance42.BorderColor2 = System.Drawing.Color.Transparent
        Appearance42.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance42.FontData.BoldAsString = "False"
        Appearance42.FontData.ItalicAsString = "False"
        Appearance42.FontData.Name = "Tahoma"
        Appearance42.ForeColor = System.Drawing.Color.Black
        Me.GrdResult.DisplayLayout.Override.HeaderAppearance = Appearance42
        Me.GrdResult.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.Standard
        Appearance45.BackColor = System.Drawing.Color.Azure
        Appearance45.BackColor2 = System.Drawing.Color.AliceBlue
        Appearance45.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance45.BorderColor = System.Drawing.Color.PaleTurquoise
        Appearance45.BorderColor2 = System.Drawing.Color.Transparent
        Appearance45.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.GrdResult.DisplayLayout.Override.HotTrackRowAppearance = Appearance45
        Appearance38.BackColor = System.Drawing.Color.White
        Appearance38.BorderColor = System.Drawing.Color.White
        Appearance38.BorderColor2 = System.Drawing.Color.Transparent
        Appearance38.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.GrdResult.DisplayLayout.Override.RowAppearance = Appearance38
        Appearance43.BackColor = System.Drawing.Color.White
        Appearance43.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.GrdResult.DisplayLayout.Override.RowSelectorAppearance = Appearance43
        Me.GrdResult.DisplayLayout.Override.RowSelectorStyle = Infragistics.Win.HeaderStyle.WindowsVista
        Me.GrdResult.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
        Me.GrdResult.DisplayLayout.Override.RowSpacingAfter = 0
        Me.GrdResult.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance46.BackColor = System.Drawing.Color.LightCyan
        Appearance46.BackColor2 = System.Drawing.Color.LightBlue
        Appearance46.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance46.BorderColor = System.Drawing.Color.DeepSkyBlue
        Appearance46.BorderColor2 = System.Drawing.Color.White
        Appearance46.BorderColor3DBase = System.Drawing.Color.White
        Appearance46.FontData.Name = "Tahoma"
        Appearance46.ForeColor = System.Drawing.Color.Black
        Me.GrdResult.DisplayLayout.Override.SelectedRowAppearance = Appearance46
        Me.GrdResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdResult.Location = New System.Drawing.Point(0, 30)
        Me.GrdResult.Name = "GrdResult"
        Me.GrdResult.Size = New System.Drawing.Size(976, 432)
        Me.GrdResult.TabIndex = 239
        Me.GrdResult.Tag = ""
        Me.GrdResult.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.GrdResult
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 462)
        Me.AxGridInfo1.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Size = New System.Drawing.Size(976, 22)
        Me.AxGridInfo1.TabIndex = 244
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = False
        Me.AxGridInfo1.ViewTimer = False
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        '_pnResults_Toolbars_Dock_Area_Left
        '
        Me._pnResults_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnResults_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._pnResults_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._pnResults_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnResults_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 30)
        Me._pnResults_Toolbars_Dock_Area_Left.Name = "_pnResults_Toolbars_Dock_Area_Left"
        Me._pnResults_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 454)
        Me._pnResults_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Appearance39.BackColor = System.Drawing.Color.White
        Appearance39.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.UltraToolbarsManager1.Appearance = Appearance39
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.pnResults
        Appearance41.BackColor = System.Drawing.Color.White
        Appearance41.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.UltraToolbarsManager1.MenuSettings.Appearance = Appearance41
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.VisualStudio2005
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        Columns.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Export, Columns})
        UltraToolbar1.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Appearance30.ForeColor = System.Drawing.Color.Black
        Me.UltraToolbarsManager1.ToolbarSettings.Appearance = Appearance30
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Appearance31.ForeColor = System.Drawing.Color.Black
        Me.UltraToolbarsManager1.ToolbarSettings.ToolAppearance = Appearance31
        Appearance32.Image = My.Resources.Resources.Save_Move_Up
        Export1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance32
        Export1.SharedPropsInternal.Caption = "Export"
        Export1.SharedPropsInternal.Tag = "<LS:893#>"
        PopupMenuTool1.SharedPropsInternal.Caption = "mnPopUp"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Export2})
        KartaSkupiny.SharedPropsInternal.Caption = "Karta skupiny"
        KartaSkupiny.SharedPropsInternal.Tag = "<LS:894#>"
        Columns1.SharedPropsInternal.Caption = "Vybrat sloupce"
        Columns1.SharedPropsInternal.Tag = "<LS:895#>"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Export1, PopupMenuTool1, KartaSkupiny, Columns1})
        '
        '_pnResults_Toolbars_Dock_Area_Right
        '
        Me._pnResults_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnResults_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._pnResults_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._pnResults_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnResults_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(976, 30)
        Me._pnResults_Toolbars_Dock_Area_Right.Name = "_pnResults_Toolbars_Dock_Area_Right"
        Me._pnResults_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 454)
        Me._pnResults_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_pnResults_Toolbars_Dock_Area_Bottom
        '
        Me._pnResults_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnResults_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._pnResults_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._pnResults_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnResults_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 484)
        Me._pnResults_Toolbars_Dock_Area_Bottom.Name = "_pnResults_Toolbars_Dock_Area_Bottom"
        Me._pnResults_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(976, 0)
        Me._pnResults_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_pnResults_Toolbars_Dock_Area_Top
        '
        Me._pnResults_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnResults_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._pnResults_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._pnResults_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnResults_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._pnResults_Toolbars_Dock_Area_Top.Name = "_pnResults_Toolbars_Dock_Area_Top"
        Me._pnResults_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(976, 30)
        Me._pnResults_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.UltraTabControl1)
        Me.Panel1.Controls.Add(Me.pnSizeExceed)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(982, 561)
        Me.Panel1.TabIndex = 0
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.AutoTranslate = True
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(982, 493)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.UltraTabControl1.TabIndex = 0
        UltraTab1.Key = "Zakladni"
        UltraTab1.TabPage = Me.UltraTabPageControl4
        UltraTab1.Tag = "<LS:31#>"
        UltraTab1.Text = "Základní nastavení"
        UltraTab2.Key = "Dodavatele"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Tag = "<LS:33#>"
        UltraTab2.Text = "Výběr dodavatelů"
        UltraTab3.Key = "Konkurence"
        UltraTab3.TabPage = Me.UltraTabPageControl2
        UltraTab3.Tag = "<LS:35#>"
        UltraTab3.Text = "Výběr konkurence"
        UltraTab4.Key = "Vysledky"
        UltraTab4.TabPage = Me.UltraTabPageControl3
        UltraTab4.Tag = "<LS:36#>"
        UltraTab4.Text = "Výsledky srovnání"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(982, 493)
        '
        'pnSizeExceed
        '
        Me.pnSizeExceed.Controls.Add(Me.UltraLabel3)
        Me.pnSizeExceed.Controls.Add(Me.UltraLabel1)
        Me.pnSizeExceed.Controls.Add(Me.PictureBox1)
        Me.pnSizeExceed.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnSizeExceed.Location = New System.Drawing.Point(0, 493)
        Me.pnSizeExceed.Name = "pnSizeExceed"
        Me.pnSizeExceed.Size = New System.Drawing.Size(982, 68)
        Me.pnSizeExceed.TabIndex = 1
        Me.pnSizeExceed.Visible = False
        '
        'UltraLabel3
        '
        Appearance33.BackColor = System.Drawing.Color.Transparent
        Appearance33.FontData.Name = "Tahoma"
        Appearance33.FontData.SizeInPoints = 10.0!
        Appearance33.ForeColor = System.Drawing.Color.Gray
        Appearance33.TextHAlignAsString = "Left"
        Appearance33.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance33
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel3.Location = New System.Drawing.Point(71, 30)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(911, 30)
        Me.UltraLabel3.TabIndex = 19
        Me.UltraLabel3.Tag = "<LS:23#>"
        Me.UltraLabel3.Text = "Odeberte z výběru některé volby nebo nastavení (například snižte počet srovnávaný" & _
            "ch dodavatelů)."
        '
        'UltraLabel1
        '
        Appearance34.BackColor = System.Drawing.Color.Transparent
        Appearance34.FontData.Name = "Tahoma"
        Appearance34.FontData.SizeInPoints = 14.0!
        Appearance34.TextHAlignAsString = "Left"
        Appearance34.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance34
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(71, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(911, 30)
        Me.UltraLabel1.TabIndex = 18
        Me.UltraLabel1.Tag = "<LS:22#>"
        Me.UltraLabel1.Text = "Překročena maximální velikost výběrového dotazu"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.BtnPrev)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnNext)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 596)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(982, 44)
        Me.Panel6.TabIndex = 429
        '
        'BtnPrev
        '
        Me.BtnPrev.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance35.Image = My.Resources.Resources.GoLeft_16
        Me.BtnPrev.Appearance = Appearance35
        Me.BtnPrev.AutoTranslate = True
        Me.BtnPrev.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.BtnPrev.ForeColor = System.Drawing.Color.Black
        Me.BtnPrev.Location = New System.Drawing.Point(666, 9)
        Me.BtnPrev.Name = "BtnPrev"
        Me.BtnPrev.ShowOutline = False
        Me.BtnPrev.Size = New System.Drawing.Size(72, 25)
        Me.BtnPrev.TabIndex = 349
        Me.BtnPrev.Tag = "<LS:24#>"
        Me.BtnPrev.Text = "Zpět"
        '
        'UltraLabel7
        '
        Appearance36.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance36.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UltraLabel7.Appearance = Appearance36
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(982, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnNext
        '
        Me.BtnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance37.Image = My.Resources.Resources.GoRight_16
        Me.BtnNext.Appearance = Appearance37
        Me.BtnNext.AutoTranslate = True
        Me.BtnNext.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.BtnNext.ForeColor = System.Drawing.Color.Black
        Me.BtnNext.Location = New System.Drawing.Point(744, 9)
        Me.BtnNext.Name = "BtnNext"
        Me.BtnNext.ShowOutline = False
        Me.BtnNext.Size = New System.Drawing.Size(72, 25)
        Me.BtnNext.TabIndex = 348
        Me.BtnNext.Tag = "<LS:25#>"
        Me.BtnNext.Text = "Další"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(900, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 277
        Me.BtnStorno.Tag = "<LS:27#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance47.Image = My.Resources.Resources.GoRightEnd_16
        Me.BtnOK.Appearance = Appearance47
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(822, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 276
        Me.BtnOK.Tag = "<LS:26#>"
        Me.BtnOK.Text = "Dokončit"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = My.Resources.Resources.Warning_48
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(71, 68)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2015, 7, 1, 17, 14, 5, 640)
        Me.IFormMainBar1.DateTo = New Date(2015, 7, 1, 17, 14, 5, 640)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.Begin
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
        Me.IFormMainBar1.Size = New System.Drawing.Size(982, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.CurrentDate
        Me.IFormMainBar1.TabIndex = 431
        Me.IFormMainBar1.Text = "Advanced Comparator 1.0"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'frmAdvancedComparator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(982, 640)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.KeyPreview = True
        Me.Name = "frmAdvancedComparator"
        Me.Tag = "<LS:1#>"
        Me.Text = "Advanced Comparator 1.0"
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        CType(Me.chkOmezitZnacku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboZnacka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKodDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKodOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOmezitSkupinuKodu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOmezitNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNazvy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkViewLastDateInOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMaxRows, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOmezitPocetZaznamu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.chkStavySkladu_OmezitNaSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSkladZustatky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkStavySkladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOmezitSortiment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOmezitPodSkupinu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboProduktSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboProduktPodskupiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOmezitSkupinu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSortimenty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkViewArchiv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_MinMax_OmezitSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSkladMinMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMinMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkObratkovost_Sklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkObratkovost_Stredisko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRegionalniCenik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtObratyDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtObratyOd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.chkShodneKartyDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVsechnyProdukty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstDodavatele_Vybrani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstDodavatele, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.chkShodneKartyKonkurence, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstKonkurence_Vybrana, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstKonkurence, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.pnResults.ResumeLayout(False)
        CType(Me.GrdResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.pnSizeExceed.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
