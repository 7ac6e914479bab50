Partial Class FrmNastaveniDodavatele
    Inherits Ixleza.Controls.IForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmNastaveniDodavatele))
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("tool")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Nástroje")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Nástroje")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_CopySeting")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_CopySeting")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Generate")
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab12 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem7 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem8 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem9 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem10 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem11 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem12 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.chkHideWhsOnEshop = New Ixleza.Controls.IStandardCheckBox
        Me.ICheckBox1 = New Ixleza.Controls.IStandardCheckBox
        Me.chkPreferovany = New Ixleza.Controls.IStandardCheckBox
        Me.ILabel4 = New Ixleza.Controls.ILabel
        Me.nmDodaniHodiny = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.chkBackOrder = New Ixleza.Controls.IStandardCheckBox
        Me.ILabel3 = New Ixleza.Controls.ILabel
        Me.nmDodaniDny = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.nmSnizeniCeny = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.btnSlucovaniSkladu = New Ixleza.Controls.NButton(Me.components)
        Me.chkCrossFromBarCode = New Ixleza.Controls.IStandardCheckBox
        Me.nmBarCodeEnd = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel11 = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.nmLhutaNaVraceni = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.nmBarCodeStart = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.UltraLabel16 = New Ixleza.Controls.ILabel
        Me.UltraLabel155589 = New Ixleza.Controls.ILabel
        Me.nmCenikProcenta = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.cboSkladEshop = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkPouzivatVyrobce = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.chkPouzivatPrefix = New Ixleza.Controls.IStandardCheckBox
        Me.nmIDOtherIS = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel21 = New Ixleza.Controls.ILabel
        Me.cboMenaCeniku = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.chkUseDefaultImportType = New Ixleza.Controls.IStandardCheckBox
        Me.chkSkrytKdyzNeni = New Ixleza.Controls.IStandardCheckBox
        Me.ChkExportvCeniku = New Ixleza.Controls.IStandardCheckBox
        Me.cboTiskopisZLDodavatele = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboDefaultImpotType = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtZkratka_Eshop = New Ixleza.Controls.ITextEditor
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.mnZauctovani = New System.Windows.Forms.Panel
        Me.UltraButton1 = New Ixleza.Controls.IStandardButton
        Me.btnAktivace = New Ixleza.Controls.IStandardButton
        Me.btnArchivace = New Ixleza.Controls.IStandardButton
        Me.UltraLabel9 = New Ixleza.Controls.ILabel
        Me.btnPrioritaDodavatele = New Ixleza.Controls.IStandardButton
        Me.btnRegCEniky = New Ixleza.Controls.IStandardButton
        Me.BtnHladiny = New Ixleza.Controls.IStandardButton
        Me.BtnKopirovat = New Ixleza.Controls.IStandardButton
        Me.UltraButton5 = New Ixleza.Controls.IStandardButton
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.UltraButton4 = New Ixleza.Controls.IStandardButton
        Me.UltraLabel17 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Synaptic_Kontakty_Ceniky_Polozky1 = New Synaptic_Kontakty_Ceniky_Polozky
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.CtlPriceListEP1 = New ctlPriceListEP
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.CtlCenikOE1 = New ctlCenikOE
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.IxlezaDodaveteleStavSkladu1 = New IxlezaDodaveteleStavSkladu
        Me.UltraTabPageControl23 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.AX_Minicross1 = New ctlMinicross
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.CtlDeliveryTimes1 = New Core.ctlDeliveryTimes
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraLabel14 = New Ixleza.Controls.ILabel
        Me.UltraLabel13 = New Ixleza.Controls.ILabel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnClearProstrednik = New Ixleza.Controls.NButton(Me.components)
        Me.BtnGetProstrednik = New Ixleza.Controls.NButton(Me.components)
        Me.CtlProstrednik = New ctlPartner
        Me.chkTiskCiziCislo = New Ixleza.Controls.IStandardCheckBox
        Me.chkIndivBodovaHodnota = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel25 = New Ixleza.Controls.ILabel
        Me.UltraLabel29 = New Ixleza.Controls.ILabel
        Me.nmBodovaHodnotaDobropis = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel28 = New Ixleza.Controls.ILabel
        Me.nmBodovaHodnotaFaktura = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblMena2 = New Ixleza.Controls.ILabel
        Me.UltraLabel12 = New Ixleza.Controls.ILabel
        Me.lblMena1 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.CtlSupplierStatsPriceTrend1 = New ctlSupplierStatsPriceTrend
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.CtlSuppplierStatsReclamation1 = New ctlSuppplierStatsReclamation
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.CtlSupplierStatsOrderFill1 = New ctlSupplierStatsOrderFill
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.tbDefault = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar
        Me.UltraButton2 = New Ixleza.Controls.IStandardButton
        Me.BrnGetProstrednik = New Ixleza.Controls.NButton(Me.components)
        Me.IFormNavigator1 = New Ixleza.Controls.IFormNavigator
        Me.UltraSplitter1 = New Infragistics.Win.Misc.UltraSplitter
        Me.UltraTabPageControl7.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.chkHideWhsOnEshop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ICheckBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPreferovany, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmDodaniHodiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBackOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmDodaniDny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmSnizeniCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCrossFromBarCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmBarCodeEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmLhutaNaVraceni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmBarCodeStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCenikProcenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSkladEshop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPouzivatVyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPouzivatPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmIDOtherIS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMenaCeniku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUseDefaultImportType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSkrytKdyzNeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkExportvCeniku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTiskopisZLDodavatele, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDefaultImpotType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZkratka_Eshop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.mnZauctovani.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.UltraTabPageControl23.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.UltraTabPageControl9.SuspendLayout()
        CType(Me.chkTiskCiziCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIndivBodovaHodnota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmBodovaHodnotaDobropis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmBodovaHodnotaFaktura, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl10.SuspendLayout()
        Me.UltraTabPageControl11.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.tbDefault, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDefault.SuspendLayout()
        CType(Me.IFormNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.Panel5)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(918, 526)
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.Controls.Add(Me.chkHideWhsOnEshop)
        Me.Panel5.Controls.Add(Me.ICheckBox1)
        Me.Panel5.Controls.Add(Me.chkPreferovany)
        Me.Panel5.Controls.Add(Me.ILabel4)
        Me.Panel5.Controls.Add(Me.nmDodaniHodiny)
        Me.Panel5.Controls.Add(Me.chkBackOrder)
        Me.Panel5.Controls.Add(Me.ILabel3)
        Me.Panel5.Controls.Add(Me.nmDodaniDny)
        Me.Panel5.Controls.Add(Me.ILabel1)
        Me.Panel5.Controls.Add(Me.ILabel2)
        Me.Panel5.Controls.Add(Me.nmSnizeniCeny)
        Me.Panel5.Controls.Add(Me.btnSlucovaniSkladu)
        Me.Panel5.Controls.Add(Me.chkCrossFromBarCode)
        Me.Panel5.Controls.Add(Me.nmBarCodeEnd)
        Me.Panel5.Controls.Add(Me.UltraLabel11)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.nmLhutaNaVraceni)
        Me.Panel5.Controls.Add(Me.Panel7)
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Controls.Add(Me.nmBarCodeStart)
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Controls.Add(Me.UltraLabel10)
        Me.Panel5.Controls.Add(Me.UltraLabel16)
        Me.Panel5.Controls.Add(Me.UltraLabel155589)
        Me.Panel5.Controls.Add(Me.nmCenikProcenta)
        Me.Panel5.Controls.Add(Me.cboSkladEshop)
        Me.Panel5.Controls.Add(Me.chkPouzivatVyrobce)
        Me.Panel5.Controls.Add(Me.UltraLabel4)
        Me.Panel5.Controls.Add(Me.UltraLabel1)
        Me.Panel5.Controls.Add(Me.chkPouzivatPrefix)
        Me.Panel5.Controls.Add(Me.nmIDOtherIS)
        Me.Panel5.Controls.Add(Me.UltraLabel21)
        Me.Panel5.Controls.Add(Me.cboMenaCeniku)
        Me.Panel5.Controls.Add(Me.UltraLabel5)
        Me.Panel5.Controls.Add(Me.chkUseDefaultImportType)
        Me.Panel5.Controls.Add(Me.chkSkrytKdyzNeni)
        Me.Panel5.Controls.Add(Me.ChkExportvCeniku)
        Me.Panel5.Controls.Add(Me.cboTiskopisZLDodavatele)
        Me.Panel5.Controls.Add(Me.cboDefaultImpotType)
        Me.Panel5.Controls.Add(Me.txtZkratka_Eshop)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(918, 526)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel5, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel5.TabIndex = 0
        '
        'chkHideWhsOnEshop
        '
        Me.chkHideWhsOnEshop.AutoTranslate = True
        Me.chkHideWhsOnEshop.Location = New System.Drawing.Point(356, 268)
        Me.chkHideWhsOnEshop.Name = "chkHideWhsOnEshop"
        Me.chkHideWhsOnEshop.Size = New System.Drawing.Size(327, 23)
        Me.chkHideWhsOnEshop.TabIndex = 418
        Me.chkHideWhsOnEshop.Tag = ""
        Me.chkHideWhsOnEshop.Text = "Skrýt stav skladu pro eshop"
        '
        'ICheckBox1
        '
        Me.ICheckBox1.AutoTranslate = True
        Me.ICheckBox1.Location = New System.Drawing.Point(639, 53)
        Me.ICheckBox1.Name = "ICheckBox1"
        Me.ICheckBox1.Size = New System.Drawing.Size(327, 23)
        Me.ICheckBox1.TabIndex = 417
        Me.ICheckBox1.Tag = ""
        Me.ICheckBox1.Text = "Sledovaný dodavatel"
        '
        'chkPreferovany
        '
        Me.chkPreferovany.AutoTranslate = True
        Me.chkPreferovany.Location = New System.Drawing.Point(639, 19)
        Me.chkPreferovany.Name = "chkPreferovany"
        Me.chkPreferovany.Size = New System.Drawing.Size(327, 23)
        Me.chkPreferovany.TabIndex = 416
        Me.chkPreferovany.Tag = ""
        Me.chkPreferovany.Text = "Preferovaný dodavatel"
        '
        'ILabel4
        '
        Appearance46.TextHAlignAsString = "Right"
        Appearance46.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance46
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel4.Location = New System.Drawing.Point(721, 138)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Size = New System.Drawing.Size(51, 19)
        Me.ILabel4.TabIndex = 415
        Me.ILabel4.Tag = ""
        Me.ILabel4.Text = "Hodiny"
        '
        'nmDodaniHodiny
        '
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.nmDodaniHodiny.Appearance = Appearance23
        Me.nmDodaniHodiny.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmDodaniHodiny.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nmDodaniHodiny.FormatString = "#0"
        Me.nmDodaniHodiny.Location = New System.Drawing.Point(778, 138)
        Me.nmDodaniHodiny.MaskInput = "nn"
        Me.nmDodaniHodiny.MaxValue = New Decimal(New Integer() {24, 0, 0, 0})
        Me.nmDodaniHodiny.MinValue = 0
        Me.nmDodaniHodiny.Name = "nmDodaniHodiny"
        Me.nmDodaniHodiny.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.nmDodaniHodiny.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmDodaniHodiny.Size = New System.Drawing.Size(51, 19)
        Me.nmDodaniHodiny.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.nmDodaniHodiny.TabIndex = 414
        '
        'chkBackOrder
        '
        Me.chkBackOrder.AccessibleName = "Editors"
        Appearance25.TextHAlignAsString = "Left"
        Me.chkBackOrder.Appearance = Appearance25
        Me.chkBackOrder.AutoTranslate = True
        Me.chkBackOrder.BackColor = System.Drawing.Color.Transparent
        Me.chkBackOrder.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkBackOrder.Location = New System.Drawing.Point(835, 137)
        Me.chkBackOrder.Name = "chkBackOrder"
        Me.chkBackOrder.Size = New System.Drawing.Size(150, 19)
        Me.chkBackOrder.TabIndex = 413
        Me.chkBackOrder.Tag = ""
        Me.chkBackOrder.Text = "Uchovává ""Back Order"""
        '
        'ILabel3
        '
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance9
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel3.Location = New System.Drawing.Point(438, 137)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(195, 19)
        Me.ILabel3.TabIndex = 411
        Me.ILabel3.Tag = ""
        Me.ILabel3.Text = "Běžná dodací lhůta (dny):"
        '
        'nmDodaniDny
        '
        Appearance66.BorderColor = System.Drawing.Color.Silver
        Me.nmDodaniDny.Appearance = Appearance66
        Me.nmDodaniDny.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmDodaniDny.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nmDodaniDny.FormatString = "#0"
        Me.nmDodaniDny.Location = New System.Drawing.Point(639, 138)
        Me.nmDodaniDny.MaskInput = "nnn"
        Me.nmDodaniDny.MaxValue = 365
        Me.nmDodaniDny.MinValue = 0
        Me.nmDodaniDny.Name = "nmDodaniDny"
        Me.nmDodaniDny.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.nmDodaniDny.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmDodaniDny.Size = New System.Drawing.Size(76, 19)
        Me.nmDodaniDny.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.nmDodaniDny.TabIndex = 412
        '
        'ILabel1
        '
        Appearance48.TextHAlignAsString = "Left"
        Appearance48.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance48
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(438, 63)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(29, 19)
        Me.ILabel1.TabIndex = 410
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "%"
        '
        'ILabel2
        '
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance21
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel2.Location = New System.Drawing.Point(72, 63)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(277, 19)
        Me.ILabel2.TabIndex = 408
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Snížit nákupní ceny při objednávce o:"
        '
        'nmSnizeniCeny
        '
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Me.nmSnizeniCeny.Appearance = Appearance20
        Me.nmSnizeniCeny.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmSnizeniCeny.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nmSnizeniCeny.FormatString = "#0.00"
        Me.nmSnizeniCeny.Location = New System.Drawing.Point(356, 63)
        Me.nmSnizeniCeny.MaskInput = "-nnn.nn"
        Me.nmSnizeniCeny.MaxValue = 365
        Me.nmSnizeniCeny.MinValue = 0
        Me.nmSnizeniCeny.Name = "nmSnizeniCeny"
        Me.nmSnizeniCeny.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmSnizeniCeny.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmSnizeniCeny.Size = New System.Drawing.Size(76, 19)
        Me.nmSnizeniCeny.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.nmSnizeniCeny.TabIndex = 409
        '
        'btnSlucovaniSkladu
        '
        Appearance118.BackColor = System.Drawing.Color.LightGray
        Appearance118.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance118.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance118.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBorder
        Appearance118.BorderColor = System.Drawing.Color.DarkGray
        Appearance118.FontData.BoldAsString = "False"
        Appearance118.Image = My.Resources.Resources.Options_16
        Appearance118.TextHAlignAsString = "Center"
        Appearance118.TextVAlignAsString = "Middle"
        Me.btnSlucovaniSkladu.Appearance = Appearance118
        Me.btnSlucovaniSkladu.AutoTranslate = True
        Me.btnSlucovaniSkladu.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnSlucovaniSkladu.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnSlucovaniSkladu.Checked = False
        Appearance8.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance8.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance8.ForeColor = System.Drawing.Color.White
        Me.btnSlucovaniSkladu.HotTrackAppearance = Appearance8
        Me.btnSlucovaniSkladu.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnSlucovaniSkladu.Location = New System.Drawing.Point(503, 234)
        Me.btnSlucovaniSkladu.Name = "btnSlucovaniSkladu"
        Me.btnSlucovaniSkladu.Size = New System.Drawing.Size(180, 30)
        Me.btnSlucovaniSkladu.TabIndex = 7
        Me.btnSlucovaniSkladu.Text = "Nastavit slučování skladů"
        Me.btnSlucovaniSkladu.UseAppStyling = False
        Me.btnSlucovaniSkladu.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSlucovaniSkladu.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkCrossFromBarCode
        '
        Me.chkCrossFromBarCode.AutoTranslate = True
        Me.chkCrossFromBarCode.Location = New System.Drawing.Point(356, 436)
        Me.chkCrossFromBarCode.Name = "chkCrossFromBarCode"
        Me.chkCrossFromBarCode.Size = New System.Drawing.Size(610, 20)
        Me.chkCrossFromBarCode.TabIndex = 4
        Me.chkCrossFromBarCode.Tag = "<LS:489#>"
        Me.chkCrossFromBarCode.Text = "U tohoto dodavatele používat MiniCROSS pro překlad čárových kódů."
        '
        'nmBarCodeEnd
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.nmBarCodeEnd.Appearance = Appearance1
        Me.nmBarCodeEnd.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmBarCodeEnd.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nmBarCodeEnd.Location = New System.Drawing.Point(356, 481)
        Me.nmBarCodeEnd.MaskInput = "nn"
        Me.nmBarCodeEnd.MaxValue = 30
        Me.nmBarCodeEnd.MinValue = 0
        Me.nmBarCodeEnd.Name = "nmBarCodeEnd"
        Me.nmBarCodeEnd.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmBarCodeEnd.Size = New System.Drawing.Size(65, 19)
        Me.nmBarCodeEnd.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.nmBarCodeEnd.TabIndex = 3
        Me.nmBarCodeEnd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel11
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance2
        Me.UltraLabel11.AutoTranslate = True
        Me.UltraLabel11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel11.Location = New System.Drawing.Point(72, 137)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(277, 19)
        Me.UltraLabel11.TabIndex = 406
        Me.UltraLabel11.Tag = ""
        Me.UltraLabel11.Text = "Lhůta na vrácení zboží (dny):"
        '
        'Label3
        '
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance3
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(41, 481)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(308, 19)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = "<LS:488#>"
        Me.Label3.Text = "Neplatné znaky čárového kódu (od konce) :"
        '
        'nmLhutaNaVraceni
        '
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Me.nmLhutaNaVraceni.Appearance = Appearance4
        Me.nmLhutaNaVraceni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmLhutaNaVraceni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nmLhutaNaVraceni.FormatString = "#0"
        Me.nmLhutaNaVraceni.Location = New System.Drawing.Point(356, 137)
        Me.nmLhutaNaVraceni.MaskInput = "nnn"
        Me.nmLhutaNaVraceni.MaxValue = 365
        Me.nmLhutaNaVraceni.MinValue = 0
        Me.nmLhutaNaVraceni.Name = "nmLhutaNaVraceni"
        Me.nmLhutaNaVraceni.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.nmLhutaNaVraceni.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmLhutaNaVraceni.Size = New System.Drawing.Size(76, 19)
        Me.nmLhutaNaVraceni.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.nmLhutaNaVraceni.TabIndex = 407
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.LightGray
        Me.Panel7.Location = New System.Drawing.Point(41, 300)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(944, 1)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel7, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel7.TabIndex = 405
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.LightGray
        Me.Panel6.Location = New System.Drawing.Point(42, 172)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(944, 1)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel6, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel6.TabIndex = 404
        '
        'nmBarCodeStart
        '
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.nmBarCodeStart.Appearance = Appearance5
        Me.nmBarCodeStart.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmBarCodeStart.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nmBarCodeStart.Location = New System.Drawing.Point(356, 458)
        Me.nmBarCodeStart.MaskInput = "nn"
        Me.nmBarCodeStart.MaxValue = 30
        Me.nmBarCodeStart.MinValue = 0
        Me.nmBarCodeStart.Name = "nmBarCodeStart"
        Me.nmBarCodeStart.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmBarCodeStart.Size = New System.Drawing.Size(65, 19)
        Me.nmBarCodeStart.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.nmBarCodeStart.TabIndex = 1
        Me.nmBarCodeStart.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label2
        '
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance6
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(41, 458)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(308, 19)
        Me.Label2.TabIndex = 0
        Me.Label2.Tag = "<LS:487#>"
        Me.Label2.Text = "Neplatné znaky čárového kódu (ze začátku) :"
        '
        'UltraLabel10
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance7
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.Location = New System.Drawing.Point(54, 209)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(295, 21)
        Me.UltraLabel10.TabIndex = 403
        Me.UltraLabel10.Tag = ""
        Me.UltraLabel10.Text = "Zahrnout v eshopu stav skladu dodavatele do skladu:"
        '
        'UltraLabel16
        '
        Appearance10.TextHAlignAsString = "Left"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel16.Appearance = Appearance10
        Me.UltraLabel16.AutoTranslate = True
        Me.UltraLabel16.Location = New System.Drawing.Point(438, 41)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(29, 19)
        Me.UltraLabel16.TabIndex = 393
        Me.UltraLabel16.Tag = ""
        Me.UltraLabel16.Text = "%"
        '
        'UltraLabel155589
        '
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel155589.Appearance = Appearance11
        Me.UltraLabel155589.AutoTranslate = True
        Me.UltraLabel155589.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel155589.Location = New System.Drawing.Point(72, 41)
        Me.UltraLabel155589.Name = "UltraLabel155589"
        Me.UltraLabel155589.Size = New System.Drawing.Size(277, 19)
        Me.UltraLabel155589.TabIndex = 391
        Me.UltraLabel155589.Tag = ""
        Me.UltraLabel155589.Text = "Při přepočtu navýšit ceník o:"
        '
        'nmCenikProcenta
        '
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Me.nmCenikProcenta.Appearance = Appearance16
        Me.nmCenikProcenta.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmCenikProcenta.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nmCenikProcenta.FormatString = "#0.00"
        Me.nmCenikProcenta.Location = New System.Drawing.Point(356, 41)
        Me.nmCenikProcenta.MaskInput = "-nnn.nn"
        Me.nmCenikProcenta.MaxValue = 365
        Me.nmCenikProcenta.MinValue = -90.0R
        Me.nmCenikProcenta.Name = "nmCenikProcenta"
        Me.nmCenikProcenta.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCenikProcenta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCenikProcenta.Size = New System.Drawing.Size(76, 19)
        Me.nmCenikProcenta.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.nmCenikProcenta.TabIndex = 392
        '
        'cboSkladEshop
        '
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Me.cboSkladEshop.Appearance = Appearance17
        Me.cboSkladEshop.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboSkladEshop.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboSkladEshop.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboSkladEshop.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboSkladEshop.Location = New System.Drawing.Point(356, 211)
        Me.cboSkladEshop.Name = "cboSkladEshop"
        Me.cboSkladEshop.Size = New System.Drawing.Size(327, 19)
        Me.cboSkladEshop.TabIndex = 402
        '
        'chkPouzivatVyrobce
        '
        Me.chkPouzivatVyrobce.AccessibleName = "Editors"
        Appearance18.TextHAlignAsString = "Left"
        Me.chkPouzivatVyrobce.Appearance = Appearance18
        Me.chkPouzivatVyrobce.AutoTranslate = True
        Me.chkPouzivatVyrobce.BackColor = System.Drawing.Color.Transparent
        Me.chkPouzivatVyrobce.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkPouzivatVyrobce.Location = New System.Drawing.Point(356, 90)
        Me.chkPouzivatVyrobce.Name = "chkPouzivatVyrobce"
        Me.chkPouzivatVyrobce.Size = New System.Drawing.Size(327, 21)
        Me.chkPouzivatVyrobce.TabIndex = 390
        Me.chkPouzivatVyrobce.Tag = ""
        Me.chkPouzivatVyrobce.Text = "Dodavatel používá název výrobce (značku)"
        '
        'UltraLabel4
        '
        Appearance19.TextHAlignAsString = "Right"
        Appearance19.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance19
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Location = New System.Drawing.Point(72, 19)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(277, 19)
        Me.UltraLabel4.TabIndex = 0
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Měna nákupního ceníku dodavatele:"
        '
        'UltraLabel1
        '
        Appearance24.ForeColor = System.Drawing.Color.Black
        Appearance24.TextHAlignAsString = "Right"
        Appearance24.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance24
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel1.Location = New System.Drawing.Point(54, 399)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(295, 21)
        Me.UltraLabel1.TabIndex = 389
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "ID Dodavatele pro import dat z jiného IS:"
        '
        'chkPouzivatPrefix
        '
        Me.chkPouzivatPrefix.AccessibleName = "Editors"
        Appearance31.TextHAlignAsString = "Left"
        Me.chkPouzivatPrefix.Appearance = Appearance31
        Me.chkPouzivatPrefix.AutoTranslate = True
        Me.chkPouzivatPrefix.BackColor = System.Drawing.Color.Transparent
        Me.chkPouzivatPrefix.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkPouzivatPrefix.Location = New System.Drawing.Point(356, 111)
        Me.chkPouzivatPrefix.Name = "chkPouzivatPrefix"
        Me.chkPouzivatPrefix.Size = New System.Drawing.Size(327, 21)
        Me.chkPouzivatPrefix.TabIndex = 401
        Me.chkPouzivatPrefix.Tag = ""
        Me.chkPouzivatPrefix.Text = "Dodavatel používá prefix"
        '
        'nmIDOtherIS
        '
        Me.nmIDOtherIS.FormatString = ""
        Me.nmIDOtherIS.Location = New System.Drawing.Point(356, 399)
        Me.nmIDOtherIS.MaskInput = "-nnnnnnnnnnn"
        Me.nmIDOtherIS.MinValue = -2147483647.0R
        Me.nmIDOtherIS.Name = "nmIDOtherIS"
        Me.nmIDOtherIS.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmIDOtherIS.Size = New System.Drawing.Size(95, 21)
        Me.nmIDOtherIS.TabIndex = 388
        '
        'UltraLabel21
        '
        Appearance32.TextHAlignAsString = "Right"
        Appearance32.TextVAlignAsString = "Middle"
        Me.UltraLabel21.Appearance = Appearance32
        Me.UltraLabel21.AutoTranslate = True
        Me.UltraLabel21.Location = New System.Drawing.Point(54, 236)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.Size = New System.Drawing.Size(295, 21)
        Me.UltraLabel21.TabIndex = 369
        Me.UltraLabel21.Tag = ""
        Me.UltraLabel21.Text = "Zkratka dodavatele pro eshop (pokud se zobrazuje):"
        '
        'cboMenaCeniku
        '
        Appearance33.BorderColor = System.Drawing.Color.Silver
        Me.cboMenaCeniku.Appearance = Appearance33
        Me.cboMenaCeniku.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMenaCeniku.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboMenaCeniku.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboMenaCeniku.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboMenaCeniku.Location = New System.Drawing.Point(356, 19)
        Me.cboMenaCeniku.Name = "cboMenaCeniku"
        Me.cboMenaCeniku.Size = New System.Drawing.Size(76, 19)
        Me.cboMenaCeniku.TabIndex = 252
        Me.cboMenaCeniku.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel5
        '
        Appearance34.TextHAlignAsString = "Right"
        Appearance34.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance34
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(54, 346)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(295, 21)
        Me.UltraLabel5.TabIndex = 400
        Me.UltraLabel5.Tag = ""
        Me.UltraLabel5.Text = "Tiskopis pro zpětný list dodavatele:"
        '
        'chkUseDefaultImportType
        '
        Appearance35.TextHAlignAsString = "Right"
        Me.chkUseDefaultImportType.Appearance = Appearance35
        Me.chkUseDefaultImportType.AutoTranslate = True
        Me.chkUseDefaultImportType.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUseDefaultImportType.Location = New System.Drawing.Point(54, 323)
        Me.chkUseDefaultImportType.Name = "chkUseDefaultImportType"
        Me.chkUseDefaultImportType.Size = New System.Drawing.Size(295, 19)
        Me.chkUseDefaultImportType.TabIndex = 0
        Me.chkUseDefaultImportType.Text = "Dodavatel umožňuje import dokladů ze souboru"
        '
        'chkSkrytKdyzNeni
        '
        Me.chkSkrytKdyzNeni.AutoTranslate = True
        Me.chkSkrytKdyzNeni.Location = New System.Drawing.Point(356, 184)
        Me.chkSkrytKdyzNeni.Name = "chkSkrytKdyzNeni"
        Me.chkSkrytKdyzNeni.Size = New System.Drawing.Size(541, 21)
        Me.chkSkrytKdyzNeni.TabIndex = 367
        Me.chkSkrytKdyzNeni.Tag = ""
        Me.chkSkrytKdyzNeni.Text = "Zobrazit v eshopu jen pokud je skladem (pokud je povoleno zobrazení dodavatele)"
        '
        'ChkExportvCeniku
        '
        Me.ChkExportvCeniku.AutoTranslate = True
        Me.ChkExportvCeniku.Location = New System.Drawing.Point(356, 372)
        Me.ChkExportvCeniku.Name = "ChkExportvCeniku"
        Me.ChkExportvCeniku.Size = New System.Drawing.Size(327, 23)
        Me.ChkExportvCeniku.TabIndex = 375
        Me.ChkExportvCeniku.Tag = ""
        Me.ChkExportvCeniku.Text = "Exportovat v ceníku"
        '
        'cboTiskopisZLDodavatele
        '
        Appearance40.BorderColor = System.Drawing.Color.Silver
        Me.cboTiskopisZLDodavatele.Appearance = Appearance40
        Me.cboTiskopisZLDodavatele.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboTiskopisZLDodavatele.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboTiskopisZLDodavatele.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboTiskopisZLDodavatele.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboTiskopisZLDodavatele.Location = New System.Drawing.Point(356, 348)
        Me.cboTiskopisZLDodavatele.Name = "cboTiskopisZLDodavatele"
        Me.cboTiskopisZLDodavatele.Size = New System.Drawing.Size(327, 19)
        Me.cboTiskopisZLDodavatele.TabIndex = 399
        '
        'cboDefaultImpotType
        '
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.cboDefaultImpotType.Appearance = Appearance12
        Me.cboDefaultImpotType.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboDefaultImpotType.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboDefaultImpotType.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboDefaultImpotType.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboDefaultImpotType.Location = New System.Drawing.Point(356, 323)
        Me.cboDefaultImpotType.Name = "cboDefaultImpotType"
        Me.cboDefaultImpotType.Size = New System.Drawing.Size(327, 19)
        Me.cboDefaultImpotType.TabIndex = 1
        '
        'txtZkratka_Eshop
        '
        Me.txtZkratka_Eshop.AutoSize = False
        Me.txtZkratka_Eshop.AutoTranslate = True
        Me.txtZkratka_Eshop.Location = New System.Drawing.Point(356, 236)
        Me.txtZkratka_Eshop.Name = "txtZkratka_Eshop"
        Me.txtZkratka_Eshop.Size = New System.Drawing.Size(134, 21)
        Me.txtZkratka_Eshop.TabIndex = 368
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.mnZauctovani)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(918, 526)
        '
        'mnZauctovani
        '
        Me.mnZauctovani.BackColor = System.Drawing.Color.WhiteSmoke
        Me.mnZauctovani.Controls.Add(Me.UltraButton1)
        Me.mnZauctovani.Controls.Add(Me.btnAktivace)
        Me.mnZauctovani.Controls.Add(Me.btnArchivace)
        Me.mnZauctovani.Controls.Add(Me.UltraLabel9)
        Me.mnZauctovani.Controls.Add(Me.btnPrioritaDodavatele)
        Me.mnZauctovani.Controls.Add(Me.btnRegCEniky)
        Me.mnZauctovani.Controls.Add(Me.BtnHladiny)
        Me.mnZauctovani.Controls.Add(Me.BtnKopirovat)
        Me.mnZauctovani.Controls.Add(Me.UltraButton5)
        Me.mnZauctovani.Controls.Add(Me.UltraLabel7)
        Me.mnZauctovani.Controls.Add(Me.UltraLabel8)
        Me.mnZauctovani.Controls.Add(Me.UltraLabel6)
        Me.mnZauctovani.Controls.Add(Me.UltraButton4)
        Me.mnZauctovani.Controls.Add(Me.UltraLabel17)
        Me.mnZauctovani.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mnZauctovani.Location = New System.Drawing.Point(0, 0)
        Me.mnZauctovani.Name = "mnZauctovani"
        Me.mnZauctovani.Size = New System.Drawing.Size(918, 526)
        Me.InboxControlStyler1.SetStyleSettings(Me.mnZauctovani, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.mnZauctovani.TabIndex = 316
        '
        'UltraButton1
        '
        Appearance13.FontData.BoldAsString = "False"
        Appearance13.FontData.Name = "Tahoma"
        Appearance13.Image = My.Resources.Resources.delete_32
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton1.Appearance = Appearance13
        Me.UltraButton1.AutoTranslate = True
        Me.UltraButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.UltraButton1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton1.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton1.Location = New System.Drawing.Point(19, 276)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton1.Size = New System.Drawing.Size(245, 45)
        Me.UltraButton1.TabIndex = 397
        Me.UltraButton1.Tag = ""
        Me.UltraButton1.Text = "Odstranit neplatné karty produktů"
        '
        'btnAktivace
        '
        Appearance14.FontData.BoldAsString = "False"
        Appearance14.FontData.Name = "Tahoma"
        Appearance14.Image = My.Resources.Resources.ChronoSync_321
        Me.btnAktivace.Appearance = Appearance14
        Me.btnAktivace.AutoTranslate = True
        Me.btnAktivace.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnAktivace.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnAktivace.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnAktivace.Location = New System.Drawing.Point(286, 263)
        Me.btnAktivace.Name = "btnAktivace"
        Me.btnAktivace.Size = New System.Drawing.Size(252, 62)
        Me.btnAktivace.TabIndex = 396
        Me.btnAktivace.Tag = ""
        Me.btnAktivace.Text = "Aktivovat karty dodavatele"
        '
        'btnArchivace
        '
        Appearance15.FontData.BoldAsString = "False"
        Appearance15.FontData.Name = "Tahoma"
        Appearance15.Image = My.Resources.Resources.ChronoSyncGray_321
        Me.btnArchivace.Appearance = Appearance15
        Me.btnArchivace.AutoTranslate = True
        Me.btnArchivace.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnArchivace.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnArchivace.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnArchivace.Location = New System.Drawing.Point(286, 194)
        Me.btnArchivace.Name = "btnArchivace"
        Me.btnArchivace.Size = New System.Drawing.Size(252, 62)
        Me.btnArchivace.TabIndex = 394
        Me.btnArchivace.Tag = ""
        Me.btnArchivace.Text = "Archivovat karty dodavatele"
        '
        'UltraLabel9
        '
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance22
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.Location = New System.Drawing.Point(577, 194)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(124, 31)
        Me.UltraLabel9.TabIndex = 387
        Me.UltraLabel9.Tag = "<LS:476#>"
        Me.UltraLabel9.Text = "Další možnosti :"
        '
        'btnPrioritaDodavatele
        '
        Appearance26.FontData.BoldAsString = "False"
        Appearance26.FontData.Name = "Tahoma"
        Me.btnPrioritaDodavatele.Appearance = Appearance26
        Me.btnPrioritaDodavatele.AutoTranslate = True
        Me.btnPrioritaDodavatele.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnPrioritaDodavatele.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnPrioritaDodavatele.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnPrioritaDodavatele.Location = New System.Drawing.Point(707, 265)
        Me.btnPrioritaDodavatele.Name = "btnPrioritaDodavatele"
        Me.btnPrioritaDodavatele.Size = New System.Drawing.Size(193, 31)
        Me.btnPrioritaDodavatele.TabIndex = 370
        Me.btnPrioritaDodavatele.Tag = "<LS:459#>"
        Me.btnPrioritaDodavatele.Text = "Priorita dodavatelů"
        '
        'btnRegCEniky
        '
        Appearance27.FontData.BoldAsString = "False"
        Appearance27.FontData.Name = "Tahoma"
        Me.btnRegCEniky.Appearance = Appearance27
        Me.btnRegCEniky.AutoTranslate = True
        Me.btnRegCEniky.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnRegCEniky.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnRegCEniky.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnRegCEniky.Location = New System.Drawing.Point(707, 229)
        Me.btnRegCEniky.Name = "btnRegCEniky"
        Me.btnRegCEniky.Size = New System.Drawing.Size(193, 31)
        Me.btnRegCEniky.TabIndex = 360
        Me.btnRegCEniky.Tag = "<LS:478#>"
        Me.btnRegCEniky.Text = "Regionální ceníky (globální)"
        '
        'BtnHladiny
        '
        Appearance28.FontData.BoldAsString = "False"
        Appearance28.FontData.Name = "Tahoma"
        Me.BtnHladiny.Appearance = Appearance28
        Me.BtnHladiny.AutoTranslate = True
        Me.BtnHladiny.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnHladiny.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BtnHladiny.ImageSize = New System.Drawing.Size(32, 32)
        Me.BtnHladiny.Location = New System.Drawing.Point(707, 194)
        Me.BtnHladiny.Name = "BtnHladiny"
        Me.BtnHladiny.Size = New System.Drawing.Size(193, 31)
        Me.BtnHladiny.TabIndex = 356
        Me.BtnHladiny.Tag = "<LS:477#>"
        Me.BtnHladiny.Text = "Cenové hladiny (globální)"
        '
        'BtnKopirovat
        '
        Appearance29.FontData.BoldAsString = "False"
        Appearance29.FontData.Name = "Tahoma"
        Me.BtnKopirovat.Appearance = Appearance29
        Me.BtnKopirovat.AutoTranslate = True
        Me.BtnKopirovat.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnKopirovat.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BtnKopirovat.ImageSize = New System.Drawing.Size(32, 32)
        Me.BtnKopirovat.Location = New System.Drawing.Point(15, 16)
        Me.BtnKopirovat.Name = "BtnKopirovat"
        Me.BtnKopirovat.Size = New System.Drawing.Size(252, 45)
        Me.BtnKopirovat.TabIndex = 350
        Me.BtnKopirovat.Tag = "<LS:470#>"
        Me.BtnKopirovat.Text = "Kopírovat nastavení"
        '
        'UltraButton5
        '
        Appearance30.FontData.BoldAsString = "False"
        Appearance30.FontData.Name = "Tahoma"
        Me.UltraButton5.Appearance = Appearance30
        Me.UltraButton5.AutoTranslate = True
        Me.UltraButton5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.UltraButton5.Enabled = False
        Me.UltraButton5.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton5.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton5.Location = New System.Drawing.Point(15, 132)
        Me.UltraButton5.Name = "UltraButton5"
        Me.UltraButton5.Size = New System.Drawing.Size(252, 45)
        Me.UltraButton5.TabIndex = 354
        Me.UltraButton5.Tag = "<LS:474#>"
        Me.UltraButton5.Text = "Obnovit prodejní ceny"
        '
        'UltraLabel7
        '
        Appearance41.Image = CType(resources.GetObject("Appearance41.Image"), Object)
        Appearance41.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.UltraLabel7.Appearance = Appearance41
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.Enabled = False
        Me.UltraLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel7.Location = New System.Drawing.Point(286, 72)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(332, 45)
        Me.UltraLabel7.TabIndex = 353
        Me.UltraLabel7.Tag = "<LS:473#>"
        Me.UltraLabel7.Text = "Tento nástroj umožňuje vytvořit zálohu pultových a prodejních cen. Doporučuje se p" & _
            "oužití před všemi globálními změnami v prodejních cenách."
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel8
        '
        Appearance42.Image = CType(resources.GetObject("Appearance42.Image"), Object)
        Appearance42.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.UltraLabel8.Appearance = Appearance42
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.Enabled = False
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.Location = New System.Drawing.Point(286, 132)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(332, 45)
        Me.UltraLabel8.TabIndex = 355
        Me.UltraLabel8.Tag = "<LS:475#>"
        Me.UltraLabel8.Text = "Tento nástroj umožňuje obnovit pultové a prodejní ceny z vytvořené zálohy (za pře" & _
            "dpokladu že je záloha k dipozici)."
        Me.UltraLabel8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel6
        '
        Appearance43.Image = CType(resources.GetObject("Appearance43.Image"), Object)
        Appearance43.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.UltraLabel6.Appearance = Appearance43
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(286, 16)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(332, 40)
        Me.UltraLabel6.TabIndex = 351
        Me.UltraLabel6.Tag = "<LS:471#>"
        Me.UltraLabel6.Text = "Tento nástroj umožňuje kopírovat všechna nastavení pro tvorbu cen od jiného dodav" & _
            "atele."
        Me.UltraLabel6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton4
        '
        Appearance44.FontData.BoldAsString = "False"
        Appearance44.FontData.Name = "Tahoma"
        Me.UltraButton4.Appearance = Appearance44
        Me.UltraButton4.AutoTranslate = True
        Me.UltraButton4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.UltraButton4.Enabled = False
        Me.UltraButton4.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton4.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton4.Location = New System.Drawing.Point(15, 72)
        Me.UltraButton4.Name = "UltraButton4"
        Me.UltraButton4.Size = New System.Drawing.Size(252, 45)
        Me.UltraButton4.TabIndex = 352
        Me.UltraButton4.Tag = "<LS:472#>"
        Me.UltraButton4.Text = "Zálohovat prodejní ceny"
        '
        'UltraLabel17
        '
        Appearance45.BackColor = System.Drawing.Color.Cornsilk
        Appearance45.BorderColor = System.Drawing.Color.Orange
        Appearance45.Image = CType(resources.GetObject("Appearance45.Image"), Object)
        Appearance45.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.UltraLabel17.Appearance = Appearance45
        Me.UltraLabel17.AutoTranslate = True
        Me.UltraLabel17.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.UltraLabel17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel17.Location = New System.Drawing.Point(15, 195)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Padding = New System.Drawing.Size(5, 5)
        Me.UltraLabel17.Size = New System.Drawing.Size(252, 129)
        Me.UltraLabel17.TabIndex = 398
        Me.UltraLabel17.Tag = ""
        Me.UltraLabel17.Text = "Tento nástroj odstraní karty produktů tohoto dodavatele, které nemají žádný pohyb " & _
            "a zároveň je dodavatel již nedodává (nejsou v minicrossu)"
        Me.UltraLabel17.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.Synaptic_Kontakty_Ceniky_Polozky1)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(918, 526)
        '
        'Synaptic_Kontakty_Ceniky_Polozky1
        '
        Me.Synaptic_Kontakty_Ceniky_Polozky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Kontakty_Ceniky_Polozky1.IDDodavatel = -1
        Me.Synaptic_Kontakty_Ceniky_Polozky1.Initialized = False
        Me.Synaptic_Kontakty_Ceniky_Polozky1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Kontakty_Ceniky_Polozky1.Name = "Synaptic_Kontakty_Ceniky_Polozky1"
        Me.Synaptic_Kontakty_Ceniky_Polozky1.Size = New System.Drawing.Size(918, 526)
        Me.Synaptic_Kontakty_Ceniky_Polozky1.TabIndex = 207
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.CtlPriceListEP1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(918, 526)
        '
        'CtlPriceListEP1
        '
        Me.CtlPriceListEP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPriceListEP1.IDDodavatel = -1
        Me.CtlPriceListEP1.Initialized = False
        Me.CtlPriceListEP1.Location = New System.Drawing.Point(0, 0)
        Me.CtlPriceListEP1.Name = "CtlPriceListEP1"
        Me.CtlPriceListEP1.Size = New System.Drawing.Size(918, 526)
        Me.CtlPriceListEP1.TabIndex = 0
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.CtlCenikOE1)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(918, 526)
        '
        'CtlCenikOE1
        '
        Me.CtlCenikOE1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlCenikOE1.IDDodavatel = -1
        Me.CtlCenikOE1.Initialized = False
        Me.CtlCenikOE1.Location = New System.Drawing.Point(0, 0)
        Me.CtlCenikOE1.Name = "CtlCenikOE1"
        Me.CtlCenikOE1.Size = New System.Drawing.Size(918, 526)
        Me.CtlCenikOE1.TabIndex = 0
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.IxlezaDodaveteleStavSkladu1)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(918, 526)
        '
        'IxlezaDodaveteleStavSkladu1
        '
        Me.IxlezaDodaveteleStavSkladu1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IxlezaDodaveteleStavSkladu1.Initialized = False
        Me.IxlezaDodaveteleStavSkladu1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaDodaveteleStavSkladu1.Name = "IxlezaDodaveteleStavSkladu1"
        Me.IxlezaDodaveteleStavSkladu1.Size = New System.Drawing.Size(918, 526)
        Me.IxlezaDodaveteleStavSkladu1.TabIndex = 0
        '
        'UltraTabPageControl23
        '
        Me.UltraTabPageControl23.Controls.Add(Me.AX_Minicross1)
        Me.UltraTabPageControl23.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl23.Name = "UltraTabPageControl23"
        Me.UltraTabPageControl23.Size = New System.Drawing.Size(918, 526)
        '
        'AX_Minicross1
        '
        Me.AX_Minicross1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Minicross1.IDDodavatel = -1
        Me.AX_Minicross1.Initialized = False
        Me.AX_Minicross1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Minicross1.Name = "AX_Minicross1"
        Me.AX_Minicross1.Size = New System.Drawing.Size(918, 526)
        Me.AX_Minicross1.TabIndex = 1
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.CtlDeliveryTimes1)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(918, 526)
        '
        'CtlDeliveryTimes1
        '
        Me.CtlDeliveryTimes1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlDeliveryTimes1.Location = New System.Drawing.Point(0, 0)
        Me.CtlDeliveryTimes1.Name = "CtlDeliveryTimes1"
        Me.CtlDeliveryTimes1.Size = New System.Drawing.Size(918, 526)
        Me.CtlDeliveryTimes1.TabIndex = 0
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.UltraLabel14)
        Me.UltraTabPageControl9.Controls.Add(Me.UltraLabel13)
        Me.UltraTabPageControl9.Controls.Add(Me.Panel8)
        Me.UltraTabPageControl9.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl9.Controls.Add(Me.btnClearProstrednik)
        Me.UltraTabPageControl9.Controls.Add(Me.BtnGetProstrednik)
        Me.UltraTabPageControl9.Controls.Add(Me.CtlProstrednik)
        Me.UltraTabPageControl9.Controls.Add(Me.chkTiskCiziCislo)
        Me.UltraTabPageControl9.Controls.Add(Me.chkIndivBodovaHodnota)
        Me.UltraTabPageControl9.Controls.Add(Me.UltraLabel25)
        Me.UltraTabPageControl9.Controls.Add(Me.UltraLabel29)
        Me.UltraTabPageControl9.Controls.Add(Me.nmBodovaHodnotaDobropis)
        Me.UltraTabPageControl9.Controls.Add(Me.UltraLabel28)
        Me.UltraTabPageControl9.Controls.Add(Me.nmBodovaHodnotaFaktura)
        Me.UltraTabPageControl9.Controls.Add(Me.lblMena2)
        Me.UltraTabPageControl9.Controls.Add(Me.UltraLabel12)
        Me.UltraTabPageControl9.Controls.Add(Me.lblMena1)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(918, 526)
        '
        'UltraLabel14
        '
        Appearance36.FontData.BoldAsString = "True"
        Appearance36.TextHAlignAsString = "Left"
        Appearance36.TextVAlignAsString = "Middle"
        Me.UltraLabel14.Appearance = Appearance36
        Me.UltraLabel14.AutoTranslate = True
        Me.UltraLabel14.Location = New System.Drawing.Point(16, 17)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(233, 18)
        Me.UltraLabel14.TabIndex = 408
        Me.UltraLabel14.Tag = ""
        Me.UltraLabel14.Text = "Nákup přes prostředníka"
        '
        'UltraLabel13
        '
        Appearance37.FontData.BoldAsString = "True"
        Appearance37.TextHAlignAsString = "Left"
        Appearance37.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance37
        Me.UltraLabel13.AutoTranslate = True
        Me.UltraLabel13.Location = New System.Drawing.Point(16, 160)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(233, 18)
        Me.UltraLabel13.TabIndex = 407
        Me.UltraLabel13.Tag = ""
        Me.UltraLabel13.Text = "Bonusový systém"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.LightGray
        Me.Panel8.Location = New System.Drawing.Point(16, 180)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(944, 1)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel8, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel8.TabIndex = 406
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LightGray
        Me.Panel3.Location = New System.Drawing.Point(16, 36)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(944, 1)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel3, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel3.TabIndex = 405
        '
        'btnClearProstrednik
        '
        Appearance38.BackColor = System.Drawing.Color.LightGray
        Appearance38.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance38.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBorder
        Appearance38.BorderColor = System.Drawing.Color.DarkGray
        Appearance38.FontData.BoldAsString = "False"
        Appearance38.Image = My.Resources.Resources.close_16_a
        Appearance38.TextHAlignAsString = "Center"
        Appearance38.TextVAlignAsString = "Middle"
        Me.btnClearProstrednik.Appearance = Appearance38
        Me.btnClearProstrednik.AutoTranslate = True
        Me.btnClearProstrednik.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnClearProstrednik.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnClearProstrednik.Checked = False
        Appearance39.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance39.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance39.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance39.ForeColor = System.Drawing.Color.White
        Me.btnClearProstrednik.HotTrackAppearance = Appearance39
        Me.btnClearProstrednik.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnClearProstrednik.Location = New System.Drawing.Point(334, 74)
        Me.btnClearProstrednik.Name = "btnClearProstrednik"
        Me.btnClearProstrednik.Size = New System.Drawing.Size(116, 34)
        Me.btnClearProstrednik.TabIndex = 381
        Me.btnClearProstrednik.Text = "Zrušit"
        Me.btnClearProstrednik.UseAppStyling = False
        Me.btnClearProstrednik.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnClearProstrednik.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnGetProstrednik
        '
        Appearance47.BackColor = System.Drawing.Color.LightGray
        Appearance47.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance47.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBorder
        Appearance47.BorderColor = System.Drawing.Color.DarkGray
        Appearance47.FontData.BoldAsString = "False"
        Appearance47.Image = My.Resources.Resources.serach_field_16c
        Appearance47.TextHAlignAsString = "Center"
        Appearance47.TextVAlignAsString = "Middle"
        Me.BtnGetProstrednik.Appearance = Appearance47
        Me.BtnGetProstrednik.AutoTranslate = True
        Me.BtnGetProstrednik.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.BtnGetProstrednik.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.BtnGetProstrednik.Checked = False
        Appearance49.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance49.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance49.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance49.ForeColor = System.Drawing.Color.White
        Me.BtnGetProstrednik.HotTrackAppearance = Appearance49
        Me.BtnGetProstrednik.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.BtnGetProstrednik.Location = New System.Drawing.Point(136, 74)
        Me.BtnGetProstrednik.Name = "BtnGetProstrednik"
        Me.BtnGetProstrednik.Size = New System.Drawing.Size(192, 34)
        Me.BtnGetProstrednik.TabIndex = 7
        Me.BtnGetProstrednik.Text = "Vybrat prostředníka"
        Me.BtnGetProstrednik.UseAppStyling = False
        Me.BtnGetProstrednik.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.BtnGetProstrednik.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CtlProstrednik
        '
        Me.CtlProstrednik.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CtlProstrednik.HledanyText = ""
        Me.CtlProstrednik.HoldSearchHistory = False
        Me.CtlProstrednik.IDKontakt = -1
        Me.CtlProstrednik.Location = New System.Drawing.Point(30, 42)
        Me.CtlProstrednik.Name = "CtlProstrednik"
        Me.CtlProstrednik.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.CtlProstrednik.Popisek_NazevFirmy = "Prostředník:"
        Me.CtlProstrednik.Size = New System.Drawing.Size(420, 26)
        Me.CtlProstrednik.TabIndex = 379
        Me.CtlProstrednik.ToolsVisible = False
        Me.CtlProstrednik.ViewAddButton = True
        Me.CtlProstrednik.ViewAdresa = False
        Me.CtlProstrednik.ViewBankUcty = False
        Me.CtlProstrednik.ViewClearButton = False
        Me.CtlProstrednik.ViewDopravy = False
        Me.CtlProstrednik.ViewFormyUhrady = False
        Me.CtlProstrednik.ViewHledani = False
        Me.CtlProstrednik.ViewIcoDic = False
        Me.CtlProstrednik.ViewLokace = False
        Me.CtlProstrednik.ViewMena = False
        Me.CtlProstrednik.ViewMesto = False
        Me.CtlProstrednik.ViewNazev = True
        Me.CtlProstrednik.ViewPrijemce = False
        Me.CtlProstrednik.ViewProvozovny = False
        Me.CtlProstrednik.ViewStat = False
        Me.CtlProstrednik.ViewVystrahy = False
        Me.CtlProstrednik.ViewZkratka = False
        '
        'chkTiskCiziCislo
        '
        Appearance50.TextHAlignAsString = "Left"
        Appearance50.TextVAlignAsString = "Middle"
        Me.chkTiskCiziCislo.Appearance = Appearance50
        Me.chkTiskCiziCislo.AutoTranslate = True
        Me.chkTiskCiziCislo.Location = New System.Drawing.Point(136, 261)
        Me.chkTiskCiziCislo.Name = "chkTiskCiziCislo"
        Me.chkTiskCiziCislo.Size = New System.Drawing.Size(430, 23)
        Me.chkTiskCiziCislo.TabIndex = 361
        Me.chkTiskCiziCislo.Tag = "<LS:461#>"
        Me.chkTiskCiziCislo.Text = "Při tisku skladového štítku tisknout kód dodavatele"
        '
        'chkIndivBodovaHodnota
        '
        Me.chkIndivBodovaHodnota.AccessibleName = "Editors"
        Appearance51.TextHAlignAsString = "Left"
        Me.chkIndivBodovaHodnota.Appearance = Appearance51
        Me.chkIndivBodovaHodnota.AutoTranslate = True
        Me.chkIndivBodovaHodnota.BackColor = System.Drawing.Color.Transparent
        Me.chkIndivBodovaHodnota.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkIndivBodovaHodnota.Location = New System.Drawing.Point(136, 187)
        Me.chkIndivBodovaHodnota.Name = "chkIndivBodovaHodnota"
        Me.chkIndivBodovaHodnota.Size = New System.Drawing.Size(430, 18)
        Me.chkIndivBodovaHodnota.TabIndex = 353
        Me.chkIndivBodovaHodnota.Tag = "<LS:463#>"
        Me.chkIndivBodovaHodnota.Text = "Individuální bodová hodnota "
        '
        'UltraLabel25
        '
        Appearance52.ForeColor = System.Drawing.Color.Black
        Appearance52.TextHAlignAsString = "Right"
        Appearance52.TextVAlignAsString = "Middle"
        Me.UltraLabel25.Appearance = Appearance52
        Me.UltraLabel25.AutoTranslate = True
        Me.UltraLabel25.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel25.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel25.Location = New System.Drawing.Point(-2, 211)
        Me.UltraLabel25.Name = "UltraLabel25"
        Me.UltraLabel25.Size = New System.Drawing.Size(132, 17)
        Me.UltraLabel25.TabIndex = 356
        Me.UltraLabel25.Tag = "<LS:464#>"
        Me.UltraLabel25.Text = "Hodnota při prodeji:"
        '
        'UltraLabel29
        '
        Appearance53.TextHAlignAsString = "Left"
        Appearance53.TextVAlignAsString = "Middle"
        Me.UltraLabel29.Appearance = Appearance53
        Me.UltraLabel29.AutoTranslate = True
        Me.UltraLabel29.Location = New System.Drawing.Point(282, 234)
        Me.UltraLabel29.Name = "UltraLabel29"
        Me.UltraLabel29.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel29.TabIndex = 377
        Me.UltraLabel29.Tag = "<LS:1001#>"
        Me.UltraLabel29.Text = "= 1 bod"
        '
        'nmBodovaHodnotaDobropis
        '
        Me.nmBodovaHodnotaDobropis.FormatString = "# ### ##0.00"
        Me.nmBodovaHodnotaDobropis.Location = New System.Drawing.Point(136, 234)
        Me.nmBodovaHodnotaDobropis.MaskInput = "nnnn.nn"
        Me.nmBodovaHodnotaDobropis.MinValue = 0
        Me.nmBodovaHodnotaDobropis.Name = "nmBodovaHodnotaDobropis"
        Me.nmBodovaHodnotaDobropis.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmBodovaHodnotaDobropis.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmBodovaHodnotaDobropis.Size = New System.Drawing.Size(100, 21)
        Me.nmBodovaHodnotaDobropis.TabIndex = 355
        '
        'UltraLabel28
        '
        Appearance54.TextHAlignAsString = "Left"
        Appearance54.TextVAlignAsString = "Middle"
        Me.UltraLabel28.Appearance = Appearance54
        Me.UltraLabel28.AutoTranslate = True
        Me.UltraLabel28.Location = New System.Drawing.Point(282, 211)
        Me.UltraLabel28.Name = "UltraLabel28"
        Me.UltraLabel28.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel28.TabIndex = 376
        Me.UltraLabel28.Tag = "<LS:1001#>"
        Me.UltraLabel28.Text = "= 1 bod"
        '
        'nmBodovaHodnotaFaktura
        '
        Me.nmBodovaHodnotaFaktura.FormatString = "# ### ##0.00"
        Me.nmBodovaHodnotaFaktura.Location = New System.Drawing.Point(136, 211)
        Me.nmBodovaHodnotaFaktura.MaskInput = "nnnn.nn"
        Me.nmBodovaHodnotaFaktura.MinValue = 0
        Me.nmBodovaHodnotaFaktura.Name = "nmBodovaHodnotaFaktura"
        Me.nmBodovaHodnotaFaktura.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmBodovaHodnotaFaktura.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmBodovaHodnotaFaktura.Size = New System.Drawing.Size(100, 21)
        Me.nmBodovaHodnotaFaktura.TabIndex = 354
        '
        'lblMena2
        '
        Appearance55.TextHAlignAsString = "Left"
        Appearance55.TextVAlignAsString = "Middle"
        Me.lblMena2.Appearance = Appearance55
        Me.lblMena2.AutoTranslate = True
        Me.lblMena2.Location = New System.Drawing.Point(242, 234)
        Me.lblMena2.Name = "lblMena2"
        Me.lblMena2.Size = New System.Drawing.Size(39, 21)
        Me.lblMena2.TabIndex = 375
        Me.lblMena2.Tag = ""
        Me.lblMena2.Text = "----"
        '
        'UltraLabel12
        '
        Appearance56.ForeColor = System.Drawing.Color.Black
        Appearance56.TextHAlignAsString = "Right"
        Appearance56.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance56
        Me.UltraLabel12.AutoTranslate = True
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel12.Location = New System.Drawing.Point(-2, 236)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(132, 17)
        Me.UltraLabel12.TabIndex = 357
        Me.UltraLabel12.Tag = "<LS:465#>"
        Me.UltraLabel12.Text = "Hodnota při vrácení:"
        '
        'lblMena1
        '
        Appearance57.TextHAlignAsString = "Left"
        Appearance57.TextVAlignAsString = "Middle"
        Me.lblMena1.Appearance = Appearance57
        Me.lblMena1.AutoTranslate = True
        Me.lblMena1.Location = New System.Drawing.Point(242, 211)
        Me.lblMena1.Name = "lblMena1"
        Me.lblMena1.Size = New System.Drawing.Size(39, 21)
        Me.lblMena1.TabIndex = 374
        Me.lblMena1.Tag = ""
        Me.lblMena1.Text = "----"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.CtlSupplierStatsPriceTrend1)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(918, 526)
        '
        'CtlSupplierStatsPriceTrend1
        '
        Me.CtlSupplierStatsPriceTrend1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CtlSupplierStatsPriceTrend1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlSupplierStatsPriceTrend1.IsInitialized = False
        Me.CtlSupplierStatsPriceTrend1.Location = New System.Drawing.Point(0, 0)
        Me.CtlSupplierStatsPriceTrend1.Margin = New System.Windows.Forms.Padding(0)
        Me.CtlSupplierStatsPriceTrend1.Name = "CtlSupplierStatsPriceTrend1"
        Me.CtlSupplierStatsPriceTrend1.Size = New System.Drawing.Size(918, 526)
        Me.CtlSupplierStatsPriceTrend1.TabIndex = 2
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.Controls.Add(Me.CtlSuppplierStatsReclamation1)
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(918, 526)
        '
        'CtlSuppplierStatsReclamation1
        '
        Me.CtlSuppplierStatsReclamation1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlSuppplierStatsReclamation1.iIDDodavatel = -1
        Me.CtlSuppplierStatsReclamation1.IsInitialized = False
        Me.CtlSuppplierStatsReclamation1.Location = New System.Drawing.Point(0, 0)
        Me.CtlSuppplierStatsReclamation1.Name = "CtlSuppplierStatsReclamation1"
        Me.CtlSuppplierStatsReclamation1.Size = New System.Drawing.Size(918, 526)
        Me.CtlSuppplierStatsReclamation1.TabIndex = 0
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.Controls.Add(Me.CtlSupplierStatsOrderFill1)
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(918, 526)
        '
        'CtlSupplierStatsOrderFill1
        '
        Me.CtlSupplierStatsOrderFill1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlSupplierStatsOrderFill1.IsInitialized = False
        Me.CtlSupplierStatsOrderFill1.Location = New System.Drawing.Point(0, 0)
        Me.CtlSupplierStatsOrderFill1.Name = "CtlSupplierStatsOrderFill1"
        Me.CtlSupplierStatsOrderFill1.Size = New System.Drawing.Size(918, 526)
        Me.CtlSupplierStatsOrderFill1.TabIndex = 0
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardFormatting
        Me.UltraToolbarsManager1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1})
        UltraToolbar1.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Settings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        UltraToolbar1.Text = "tool"
        UltraToolbar1.Visible = False
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        PopupMenuTool2.SharedPropsInternal.Caption = "Nástroje"
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1})
        ButtonTool2.SharedPropsInternal.Caption = "Zkopírovat nastavení jiného dodavatele"
        ButtonTool3.SharedPropsInternal.Caption = "Generovat prodejní ceník"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool2, ButtonTool2, ButtonTool3})
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(757, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 234
        Me.BtnOK.Tag = "<LS:443#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(835, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 235
        Me.BtnStorno.Tag = "<LS:444#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(206, 561)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(918, 44)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel1.TabIndex = 358
        '
        'InboxControlStyler1
        '
        Me.InboxControlStyler1.ApplyAppStyling = Infragistics.Win.AppStyling.Runtime.ApplyAppStyling.Disabled
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.Panel2.Controls.Add(Me.tbDefault)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(206, 35)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(918, 526)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel2, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel2.TabIndex = 360
        '
        'tbDefault
        '
        Me.tbDefault.AccessibleName = ""
        Appearance58.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance58.BackColor2 = System.Drawing.Color.White
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop20Bright
        Appearance58.BorderColor = System.Drawing.Color.DarkGray
        Appearance58.FontData.BoldAsString = "True"
        Appearance58.FontData.Name = "Tahoma"
        Me.tbDefault.ActiveTabAppearance = Appearance58
        Appearance59.BackColor = System.Drawing.SystemColors.Control
        Appearance59.BorderColor = System.Drawing.Color.Silver
        Me.tbDefault.Appearance = Appearance59
        Me.tbDefault.AutoTranslate = False
        Appearance60.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance60.BorderColor = System.Drawing.Color.DarkGray
        Me.tbDefault.ClientAreaAppearance = Appearance60
        Me.tbDefault.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbDefault.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl2)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl5)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl6)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl23)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl4)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl9)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl7)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl8)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl1)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl3)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl10)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl11)
        Me.tbDefault.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbDefault.Location = New System.Drawing.Point(0, 0)
        Me.tbDefault.Name = "tbDefault"
        Me.tbDefault.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbDefault.Size = New System.Drawing.Size(918, 526)
        Me.tbDefault.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDefault.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDefault.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Appearance61.BackColor = System.Drawing.SystemColors.Control
        Me.tbDefault.TabHeaderAreaAppearance = Appearance61
        Me.tbDefault.TabIndex = 359
        Me.tbDefault.TabPadding = New System.Drawing.Size(2, 8)
        UltraTab1.Key = "DF"
        UltraTab1.TabPage = Me.UltraTabPageControl7
        UltraTab1.Text = "Obecné"
        UltraTab2.Key = "TOOL"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Nástroje"
        UltraTab3.Key = "PriceList"
        UltraTab3.TabPage = Me.UltraTabPageControl6
        UltraTab3.Text = "Ceník"
        UltraTab4.Key = "PriceListEP"
        UltraTab4.TabPage = Me.UltraTabPageControl1
        UltraTab4.Text = "Ceník MO"
        UltraTab5.Key = "PriceListOE"
        UltraTab5.TabPage = Me.UltraTabPageControl8
        UltraTab5.Text = "Ceník OE"
        UltraTab6.Key = "SS"
        UltraTab6.TabPage = Me.UltraTabPageControl5
        UltraTab6.Text = "Stavy skladu dodavatele"
        UltraTab7.Key = "MC"
        UltraTab7.TabPage = Me.UltraTabPageControl23
        UltraTab7.Text = "Převodník (minicross)"
        UltraTab8.Key = "DeliveryTimes"
        UltraTab8.TabPage = Me.UltraTabPageControl4
        UltraTab8.Text = "Dodací lhůty"
        UltraTab9.Key = "OtherSet"
        UltraTab9.TabPage = Me.UltraTabPageControl9
        UltraTab9.Text = "Ostatní nastavení"
        UltraTab10.Key = "StatsPrices"
        UltraTab10.TabPage = Me.UltraTabPageControl3
        UltraTab10.Text = "Statistiky"
        UltraTab11.Key = "StatsReclamation"
        UltraTab11.TabPage = Me.UltraTabPageControl10
        UltraTab11.Text = "tab1"
        UltraTab12.Key = "StatsOrders"
        UltraTab12.TabPage = Me.UltraTabPageControl11
        UltraTab12.Text = "StatsOrders"
        Me.tbDefault.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7, UltraTab8, UltraTab9, UltraTab10, UltraTab11, UltraTab12})
        Me.tbDefault.UseAppStyling = False
        Me.tbDefault.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbDefault.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(918, 526)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2015, 9, 17, 10, 20, 36, 261)
        Me.IFormMainBar1.DateTo = New Date(2015, 9, 17, 10, 20, 36, 261)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.Code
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
        Me.IFormMainBar1.Size = New System.Drawing.Size(1124, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Week
        Me.InboxControlStyler1.SetStyleSettings(Me.IFormMainBar1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.IFormMainBar1.TabIndex = 364
        Me.IFormMainBar1.Text = "Dodavatel"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'UltraButton2
        '
        Me.UltraButton2.AutoTranslate = True
        Me.UltraButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.UltraButton2.Location = New System.Drawing.Point(166, 80)
        Me.UltraButton2.Name = "UltraButton2"
        Me.UltraButton2.Size = New System.Drawing.Size(205, 31)
        Me.UltraButton2.TabIndex = 358
        Me.UltraButton2.Text = "Konfigurovat prevodník výrobce/prefix"
        Me.UltraButton2.Visible = False
        '
        'BrnGetProstrednik
        '
        Appearance62.BackColor = System.Drawing.Color.LightGray
        Appearance62.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance62.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBorder
        Appearance62.BorderColor = System.Drawing.Color.DarkGray
        Appearance62.FontData.BoldAsString = "False"
        Appearance62.Image = My.Resources.Resources.serach_field_16c
        Appearance62.TextHAlignAsString = "Center"
        Appearance62.TextVAlignAsString = "Middle"
        Me.BrnGetProstrednik.Appearance = Appearance62
        Me.BrnGetProstrednik.AutoTranslate = True
        Me.BrnGetProstrednik.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.BrnGetProstrednik.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.BrnGetProstrednik.Checked = False
        Appearance63.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance63.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance63.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance63.ForeColor = System.Drawing.Color.White
        Me.BrnGetProstrednik.HotTrackAppearance = Appearance63
        Me.BrnGetProstrednik.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.BrnGetProstrednik.Location = New System.Drawing.Point(136, 99)
        Me.BrnGetProstrednik.Name = "BrnGetProstrednik"
        Me.BrnGetProstrednik.Size = New System.Drawing.Size(192, 34)
        Me.BrnGetProstrednik.TabIndex = 7
        Me.BrnGetProstrednik.Text = "Vybrat prostředníka"
        Me.BrnGetProstrednik.UseAppStyling = False
        Me.BrnGetProstrednik.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.BrnGetProstrednik.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'IFormNavigator1
        '
        Me.IFormNavigator1.AcceptsFocus = Infragistics.Win.DefaultableBoolean.[False]
        Me.IFormNavigator1.AnimationEnabled = False
        Appearance64.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance64.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance64.FontData.Name = "Calibri"
        Appearance64.FontData.SizeInPoints = 10.0!
        Me.IFormNavigator1.Appearance = Appearance64
        Me.IFormNavigator1.AutoTranslate = True
        Me.IFormNavigator1.Dock = System.Windows.Forms.DockStyle.Left
        UltraExplorerBarItem1.Key = "DF"
        UltraExplorerBarItem1.Text = "Nastavení"
        UltraExplorerBarItem2.Key = "TOOL"
        UltraExplorerBarItem2.Text = "Nástroje"
        UltraExplorerBarItem3.Key = "DeliveryTimes"
        UltraExplorerBarItem3.Text = "Dodací lhůty"
        UltraExplorerBarItem4.Key = "OtherSet"
        UltraExplorerBarItem4.Text = "Ostatní"
        UltraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1, UltraExplorerBarItem2, UltraExplorerBarItem3, UltraExplorerBarItem4})
        Appearance67.Image = CType(resources.GetObject("Appearance67.Image"), Object)
        UltraExplorerBarGroup1.Settings.AppearancesSmall.HeaderAppearance = Appearance67
        UltraExplorerBarGroup1.Text = "Dodavatel"
        UltraExplorerBarItem5.Key = "PriceList"
        UltraExplorerBarItem5.Text = "Ceník"
        UltraExplorerBarItem6.Key = "PriceListOE"
        UltraExplorerBarItem6.Text = "Ceník OE"
        UltraExplorerBarItem7.Key = "PriceListEP"
        UltraExplorerBarItem7.Text = "Ceník MOC"
        UltraExplorerBarItem8.Key = "SS"
        UltraExplorerBarItem8.Text = "Stavy skladů"
        UltraExplorerBarItem9.Key = "MC"
        UltraExplorerBarItem9.Text = "Převodník (minicross)"
        UltraExplorerBarGroup2.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem5, UltraExplorerBarItem6, UltraExplorerBarItem7, UltraExplorerBarItem8, UltraExplorerBarItem9})
        Appearance68.Image = CType(resources.GetObject("Appearance68.Image"), Object)
        UltraExplorerBarGroup2.Settings.AppearancesSmall.HeaderAppearance = Appearance68
        UltraExplorerBarGroup2.Text = "Katalogy"
        UltraExplorerBarItem10.Key = "StatsPrices"
        UltraExplorerBarItem10.Text = "Vývoj cen"
        UltraExplorerBarItem11.Key = "StatsOrders"
        UltraExplorerBarItem11.Text = "Spolehlivost dodávek"
        UltraExplorerBarItem12.Key = "StatsReclamation"
        UltraExplorerBarItem12.Text = "Reklamace"
        UltraExplorerBarGroup3.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem10, UltraExplorerBarItem11, UltraExplorerBarItem12})
        Appearance69.Image = CType(resources.GetObject("Appearance69.Image"), Object)
        UltraExplorerBarGroup3.Settings.AppearancesSmall.HeaderAppearance = Appearance69
        UltraExplorerBarGroup3.Text = "Statistiky"
        Me.IFormNavigator1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2, UltraExplorerBarGroup3})
        Me.IFormNavigator1.GroupSettings.AllowDrag = Infragistics.Win.DefaultableBoolean.[False]
        Me.IFormNavigator1.GroupSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.IFormNavigator1.GroupSettings.AllowItemDrop = Infragistics.Win.DefaultableBoolean.[False]
        Me.IFormNavigator1.GroupSettings.AllowItemUncheck = Infragistics.Win.DefaultableBoolean.[False]
        Appearance70.BorderColor = System.Drawing.Color.Transparent
        Appearance70.FontData.BoldAsString = "True"
        Me.IFormNavigator1.GroupSettings.AppearancesLarge.HeaderAppearance = Appearance70
        Appearance71.BorderColor = System.Drawing.Color.Transparent
        Appearance71.BorderColor2 = System.Drawing.Color.Transparent
        Appearance71.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance71.FontData.BoldAsString = "True"
        Appearance71.FontData.UnderlineAsString = "False"
        Me.IFormNavigator1.GroupSettings.AppearancesLarge.HeaderHotTrackAppearance = Appearance71
        Appearance72.BorderColor = System.Drawing.Color.Transparent
        Appearance72.FontData.BoldAsString = "True"
        Me.IFormNavigator1.GroupSettings.AppearancesSmall.HeaderAppearance = Appearance72
        Appearance73.BorderColor = System.Drawing.Color.Transparent
        Appearance73.BorderColor2 = System.Drawing.Color.Transparent
        Appearance73.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance73.FontData.BoldAsString = "True"
        Appearance73.FontData.UnderlineAsString = "False"
        Me.IFormNavigator1.GroupSettings.AppearancesSmall.HeaderHotTrackAppearance = Appearance73
        Appearance74.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.IFormNavigator1.GroupSettings.AppearancesSmall.ItemAreaAppearance = Appearance74
        Me.IFormNavigator1.GroupSettings.BorderStyleItemArea = Infragistics.Win.UIElementBorderStyle.None
        Me.IFormNavigator1.GroupSettings.HeaderButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.IFormNavigator1.GroupSettings.HotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.IFormNavigator1.GroupSettings.ItemAreaInnerMargins.Bottom = 0
        Me.IFormNavigator1.GroupSettings.ItemAreaInnerMargins.Left = 0
        Me.IFormNavigator1.GroupSettings.ItemAreaInnerMargins.Right = 0
        Me.IFormNavigator1.GroupSettings.ItemAreaInnerMargins.Top = 0
        Me.IFormNavigator1.GroupSettings.ItemAreaOuterMargins.Bottom = 0
        Me.IFormNavigator1.GroupSettings.ItemAreaOuterMargins.Left = 0
        Me.IFormNavigator1.GroupSettings.ItemAreaOuterMargins.Right = 0
        Me.IFormNavigator1.GroupSettings.ItemAreaOuterMargins.Top = 0
        Me.IFormNavigator1.GroupSettings.ShowExpansionIndicator = Infragistics.Win.DefaultableBoolean.[False]
        Me.IFormNavigator1.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ListView
        Me.IFormNavigator1.GroupSpacing = 0
        Appearance75.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance75.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance75.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance75.BorderColor3DBase = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance75.FontData.BoldAsString = "False"
        Me.IFormNavigator1.ItemSettings.AppearancesSmall.ActiveAppearance = Appearance75
        Appearance76.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance76.FontData.BoldAsString = "False"
        Me.IFormNavigator1.ItemSettings.AppearancesSmall.Appearance = Appearance76
        Appearance77.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance77.FontData.BoldAsString = "False"
        Me.IFormNavigator1.ItemSettings.AppearancesSmall.CheckedAppearance = Appearance77
        Appearance78.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance78.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance78.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance78.BorderColor3DBase = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance78.FontData.BoldAsString = "False"
        Appearance78.FontData.UnderlineAsString = "False"
        Me.IFormNavigator1.ItemSettings.AppearancesSmall.HotTrackAppearance = Appearance78
        Me.IFormNavigator1.ItemSettings.Height = 35
        Me.IFormNavigator1.ItemSettings.HotTrackBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.IFormNavigator1.ItemSettings.HotTrackStyle = Infragistics.Win.UltraWinExplorerBar.ItemHotTrackStyle.HotColor
        Me.IFormNavigator1.ItemSettings.ReserveImageSpace = Infragistics.Win.DefaultableBoolean.[True]
        Me.IFormNavigator1.ItemSettings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.WithSubItems
        Me.IFormNavigator1.ItemSettings.UseDefaultImage = Infragistics.Win.DefaultableBoolean.[False]
        Me.IFormNavigator1.Location = New System.Drawing.Point(0, 35)
        Me.IFormNavigator1.Margins.Bottom = 0
        Me.IFormNavigator1.Margins.Left = 0
        Me.IFormNavigator1.Margins.Right = 0
        Me.IFormNavigator1.Margins.Top = 0
        Me.IFormNavigator1.Name = "IFormNavigator1"
        Me.IFormNavigator1.Size = New System.Drawing.Size(200, 570)
        Me.IFormNavigator1.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.OutlookCalendar
        Me.IFormNavigator1.TabIndex = 365
        Me.IFormNavigator1.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.IFormNavigator1.UseAppStyling = False
        Me.IFormNavigator1.UseLargeGroupHeaderImages = Infragistics.Win.DefaultableBoolean.[False]
        Me.IFormNavigator1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.IFormNavigator1.ViewStyle = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarViewStyle.Standard
        '
        'UltraSplitter1
        '
        Appearance79.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(237, Byte), Integer))
        Appearance79.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance79.BorderColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.UltraSplitter1.Appearance = Appearance79
        Me.UltraSplitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.UltraSplitter1.Location = New System.Drawing.Point(200, 35)
        Me.UltraSplitter1.Name = "UltraSplitter1"
        Me.UltraSplitter1.RestoreExtent = 0
        Me.UltraSplitter1.Size = New System.Drawing.Size(6, 570)
        Me.UltraSplitter1.TabIndex = 426
        '
        'FrmNastaveniDodavatele
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoTranslate = False
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(1124, 605)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.UltraSplitter1)
        Me.Controls.Add(Me.IFormNavigator1)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1017, 605)
        Me.Name = "FrmNastaveniDodavatele"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[True]))
        Me.Text = "Nastavení dodavatele"
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.chkHideWhsOnEshop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ICheckBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPreferovany, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmDodaniHodiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBackOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmDodaniDny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmSnizeniCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCrossFromBarCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmBarCodeEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmLhutaNaVraceni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmBarCodeStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCenikProcenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSkladEshop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPouzivatVyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPouzivatPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmIDOtherIS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMenaCeniku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUseDefaultImportType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSkrytKdyzNeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkExportvCeniku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTiskopisZLDodavatele, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDefaultImpotType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZkratka_Eshop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.mnZauctovani.ResumeLayout(False)
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl23.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.UltraTabPageControl9.PerformLayout()
        CType(Me.chkTiskCiziCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIndivBodovaHodnota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmBodovaHodnotaDobropis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmBodovaHodnotaFaktura, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl10.ResumeLayout(False)
        Me.UltraTabPageControl11.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.tbDefault, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDefault.ResumeLayout(False)
        CType(Me.IFormNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
