Partial Class frmAkce
    Inherits Ixleza.Controls.IForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton4 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Tab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Tab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Tab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Tab23 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Tab24 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Tab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Tab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.cboPageLink = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ILabel3 = New Ixleza.Controls.ILabel
        Me.txtAdresaProkliku = New Ixleza.Controls.ITextEditor
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.chkMaloobchod = New Ixleza.Controls.IStandardCheckBox
        Me.chkShowAll = New Ixleza.Controls.IStandardCheckBox
        Me.chkDoNotShowRightSideIfMainPage = New Ixleza.Controls.IStandardCheckBox
        Me.chkShow_AtRightBanners = New Ixleza.Controls.IStandardCheckBox
        Me.chkShow_SliderContent = New Ixleza.Controls.IStandardCheckBox
        Me.rbShowProds = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.chkShowProds = New Ixleza.Controls.IStandardCheckBox
        Me.cboSklad = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkDoVyprodani = New Ixleza.Controls.IStandardCheckBox
        Me.UltraPanel3 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.chkVzdyAkcniCena = New Ixleza.Controls.IStandardCheckBox
        Me.btnHTML = New Ixleza.Controls.IStandardButton
        Me.chkShow_LoginPage = New Ixleza.Controls.IStandardCheckBox
        Me.chkShow_Katalog = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.chkShow_WelcomePage = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.UltraPanel2 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.ChkPotvritOdberatele = New Ixleza.Controls.IStandardCheckBox
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.chkDisableMinProfit = New Ixleza.Controls.IStandardCheckBox
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.cboTypCilovaSkupina = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboTypAkce = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.TxtPopis = New Ixleza.Controls.ITextEditor
        Me.TxtNazev = New Ixleza.Controls.ITextEditor
        Me.DT_Od = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.DT_Do = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl23 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.pnImageLarge = New System.Windows.Forms.Panel
        Me.picbox_Image = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me._pnImageLarge_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.components = New System.ComponentModel.Container
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.components.Add(Me.UltraToolbarsManager1)
        Me._pnImageLarge_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._pnImageLarge_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._pnImageLarge_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraTabPageControl24 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.pnImageSmall = New System.Windows.Forms.Panel
        Me.picbox_smallimage = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me._pnImageSmall_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager2 = New Ixleza.Controls.IToolbar
        Me.components.Add(Me.UltraToolbarsManager2)
        Me.picbox_slider = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me._pnImageSmall_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._pnImageSmall_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._pnImageSmall_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel1_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager3 = New Ixleza.Controls.IToolbar
        Me.components.Add(Me.UltraToolbarsManager3)
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.Add_ProduktAkce_Fill_Panel = New System.Windows.Forms.Panel
        Me.tbPhones_Customer = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel6_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.ClientArea_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.cboDorvoniaZobrazeniKde = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lblDorvoniaZobrazit = New Ixleza.Controls.ILabel
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.CenoveAkcePolozky1 = New IxleZa.Produkty.CenoveAkcePolozky
        Me.CtlSPECPolozky1 = New IxleZa.Produkty.ctlSPECPolozky
        Me.CenoveAkcePolozkyZaBodyKarty1 = New IxleZa.Produkty.CenoveAkcePolozkyZaBodyKarty
        Me.CenoveAkcePolozkyZaBodySkupiny1 = New IxleZa.Produkty.CenoveAkcePolozkyZaBodySkupiny
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.cboPageLink, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresaProkliku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMaloobchod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDoNotShowRightSideIfMainPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShow_AtRightBanners, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShow_SliderContent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbShowProds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowProds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDoVyprodani, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanel3.ClientArea.SuspendLayout()
        Me.UltraPanel3.SuspendLayout()
        CType(Me.chkVzdyAkcniCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShow_LoginPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShow_Katalog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShow_WelcomePage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanel2.ClientArea.SuspendLayout()
        Me.UltraPanel2.SuspendLayout()
        CType(Me.ChkPotvritOdberatele, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        CType(Me.chkDisableMinProfit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTypCilovaSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTypAkce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Od, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Do, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl23.SuspendLayout()
        Me.pnImageLarge.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl24.SuspendLayout()
        Me.pnImageSmall.SuspendLayout()
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel1_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel1_Fill_Panel.SuspendLayout()
        CType(Me.UltraToolbarsManager3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Add_ProduktAkce_Fill_Panel.SuspendLayout()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPhones_Customer.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel6_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel6_Fill_Panel.SuspendLayout()
        Me.ClientArea_Fill_Panel.ClientArea.SuspendLayout()
        Me.ClientArea_Fill_Panel.SuspendLayout()
        CType(Me.cboDorvoniaZobrazeniKde, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.cboPageLink)
        Me.UltraTabPageControl5.Controls.Add(Me.ILabel3)
        Me.UltraTabPageControl5.Controls.Add(Me.txtAdresaProkliku)
        Me.UltraTabPageControl5.Controls.Add(Me.ILabel2)
        Me.UltraTabPageControl5.Controls.Add(Me.chkMaloobchod)
        Me.UltraTabPageControl5.Controls.Add(Me.chkShowAll)
        Me.UltraTabPageControl5.Controls.Add(Me.chkDoNotShowRightSideIfMainPage)
        Me.UltraTabPageControl5.Controls.Add(Me.chkShow_AtRightBanners)
        Me.UltraTabPageControl5.Controls.Add(Me.chkShow_SliderContent)
        Me.UltraTabPageControl5.Controls.Add(Me.rbShowProds)
        Me.UltraTabPageControl5.Controls.Add(Me.chkShowProds)
        Me.UltraTabPageControl5.Controls.Add(Me.cboSklad)
        Me.UltraTabPageControl5.Controls.Add(Me.chkDoVyprodani)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraPanel3)
        Me.UltraTabPageControl5.Controls.Add(Me.btnHTML)
        Me.UltraTabPageControl5.Controls.Add(Me.chkShow_LoginPage)
        Me.UltraTabPageControl5.Controls.Add(Me.chkShow_Katalog)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl5.Controls.Add(Me.chkShow_WelcomePage)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraPanel2)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraPanel1)
        Me.UltraTabPageControl5.Controls.Add(Me.Label1)
        Me.UltraTabPageControl5.Controls.Add(Me.Label4)
        Me.UltraTabPageControl5.Controls.Add(Me.cboTypCilovaSkupina)
        Me.UltraTabPageControl5.Controls.Add(Me.cboTypAkce)
        Me.UltraTabPageControl5.Controls.Add(Me.Label3)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl5.Controls.Add(Me.TxtPopis)
        Me.UltraTabPageControl5.Controls.Add(Me.TxtNazev)
        Me.UltraTabPageControl5.Controls.Add(Me.DT_Od)
        Me.UltraTabPageControl5.Controls.Add(Me.DT_Do)
        Me.UltraTabPageControl5.Controls.Add(Me.Label2)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(967, 524)
        '
        'cboPageLink
        '
        Me.cboPageLink.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboPageLink.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboPageLink.Location = New System.Drawing.Point(591, 413)
        Me.cboPageLink.Name = "cboPageLink"
        Me.cboPageLink.Size = New System.Drawing.Size(361, 21)
        Me.cboPageLink.TabIndex = 323
        '
        'ILabel3
        '
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance9
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.Location = New System.Drawing.Point(593, 391)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(231, 20)
        Me.ILabel3.TabIndex = 322
        Me.ILabel3.Tag = "<LS:46#>"
        Me.ILabel3.Text = "Adresa prokliku :"
        '
        'txtAdresaProkliku
        '
        Me.txtAdresaProkliku.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAdresaProkliku.AutoTranslate = True
        Me.txtAdresaProkliku.Location = New System.Drawing.Point(592, 488)
        Me.txtAdresaProkliku.Name = "txtAdresaProkliku"
        Me.txtAdresaProkliku.Size = New System.Drawing.Size(360, 21)
        Me.txtAdresaProkliku.TabIndex = 321
        '
        'ILabel2
        '
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance13
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(591, 466)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(231, 20)
        Me.ILabel2.TabIndex = 320
        Me.ILabel2.Tag = "<LS:46#>"
        Me.ILabel2.Text = "Adresa prokliku pro maloobchodní banner :"
        '
        'chkMaloobchod
        '
        Me.chkMaloobchod.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkMaloobchod.AutoTranslate = True
        Me.chkMaloobchod.Location = New System.Drawing.Point(592, 444)
        Me.chkMaloobchod.Name = "chkMaloobchod"
        Me.chkMaloobchod.Size = New System.Drawing.Size(360, 18)
        Me.chkMaloobchod.TabIndex = 319
        Me.chkMaloobchod.Tag = ""
        Me.chkMaloobchod.Text = "Maloobchod"
        '
        'chkShowAll
        '
        Me.chkShowAll.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkShowAll.AutoTranslate = True
        Me.chkShowAll.Location = New System.Drawing.Point(169, 216)
        Me.chkShowAll.Name = "chkShowAll"
        Me.chkShowAll.Size = New System.Drawing.Size(401, 18)
        Me.chkShowAll.TabIndex = 318
        Me.chkShowAll.Tag = ""
        Me.chkShowAll.Text = "Zobrazit všude"
        '
        'chkDoNotShowRightSideIfMainPage
        '
        Me.chkDoNotShowRightSideIfMainPage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDoNotShowRightSideIfMainPage.AutoTranslate = True
        Me.chkDoNotShowRightSideIfMainPage.Location = New System.Drawing.Point(190, 437)
        Me.chkDoNotShowRightSideIfMainPage.Name = "chkDoNotShowRightSideIfMainPage"
        Me.chkDoNotShowRightSideIfMainPage.Size = New System.Drawing.Size(304, 27)
        Me.chkDoNotShowRightSideIfMainPage.TabIndex = 316
        Me.chkDoNotShowRightSideIfMainPage.Tag = ""
        Me.chkDoNotShowRightSideIfMainPage.Text = "Nezobrazovat napravo, pokud je zobrazeno na domovské, katalogové nebo přihlašovac" & _
            "í stránce"
        '
        'chkShow_AtRightBanners
        '
        Me.chkShow_AtRightBanners.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkShow_AtRightBanners.AutoTranslate = True
        Me.chkShow_AtRightBanners.Location = New System.Drawing.Point(169, 413)
        Me.chkShow_AtRightBanners.Name = "chkShow_AtRightBanners"
        Me.chkShow_AtRightBanners.Size = New System.Drawing.Size(401, 18)
        Me.chkShow_AtRightBanners.TabIndex = 315
        Me.chkShow_AtRightBanners.Tag = ""
        Me.chkShow_AtRightBanners.Text = "Zobrazit napravo - jako banner (na všech stránkách)"
        '
        'chkShow_SliderContent
        '
        Me.chkShow_SliderContent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkShow_SliderContent.AutoTranslate = True
        Me.chkShow_SliderContent.Location = New System.Drawing.Point(169, 389)
        Me.chkShow_SliderContent.Name = "chkShow_SliderContent"
        Me.chkShow_SliderContent.Size = New System.Drawing.Size(401, 18)
        Me.chkShow_SliderContent.TabIndex = 314
        Me.chkShow_SliderContent.Tag = ""
        Me.chkShow_SliderContent.Text = "Zobrazit jako položku posuvníku - slider"
        '
        'rbShowProds
        '
        Appearance33.BackColorDisabled = System.Drawing.Color.WhiteSmoke
        Me.rbShowProds.Appearance = Appearance33
        Me.rbShowProds.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        ValueListItem1.DataValue = "Default Item"
        ValueListItem1.DisplayText = "Jako dlaždice (3 položky)"
        ValueListItem2.DataValue = "ValueListItem1"
        ValueListItem2.DisplayText = "Jako položkz posuvníku - carousel (10 položek)"
        Me.rbShowProds.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.rbShowProds.Location = New System.Drawing.Point(190, 345)
        Me.rbShowProds.Name = "rbShowProds"
        Me.rbShowProds.Size = New System.Drawing.Size(346, 38)
        Me.rbShowProds.TabIndex = 313
        '
        'chkShowProds
        '
        Me.chkShowProds.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkShowProds.AutoTranslate = True
        Me.chkShowProds.Location = New System.Drawing.Point(169, 321)
        Me.chkShowProds.Name = "chkShowProds"
        Me.chkShowProds.Size = New System.Drawing.Size(401, 18)
        Me.chkShowProds.TabIndex = 312
        Me.chkShowProds.Tag = ""
        Me.chkShowProds.Text = "Zobrazit v náhledu produkty"
        '
        'cboSklad
        '
        Me.cboSklad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboSklad.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboSklad.Location = New System.Drawing.Point(169, 176)
        Me.cboSklad.Name = "cboSklad"
        Me.cboSklad.Size = New System.Drawing.Size(401, 21)
        Me.cboSklad.TabIndex = 311
        '
        'chkDoVyprodani
        '
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.chkDoVyprodani.Appearance = Appearance15
        Me.chkDoVyprodani.AutoTranslate = True
        Me.chkDoVyprodani.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDoVyprodani.Location = New System.Drawing.Point(-1, 176)
        Me.chkDoVyprodani.Name = "chkDoVyprodani"
        Me.chkDoVyprodani.Size = New System.Drawing.Size(166, 21)
        Me.chkDoVyprodani.TabIndex = 279
        Me.chkDoVyprodani.Tag = ""
        Me.chkDoVyprodani.Text = "Do vyprodání zásob"
        '
        'UltraPanel3
        '
        Me.UltraPanel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance17.BorderColor = System.Drawing.Color.Gold
        Appearance17.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.UltraPanel3.Appearance = Appearance17
        Me.UltraPanel3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        '
        'UltraPanel3.ClientArea
        '
        Me.UltraPanel3.ClientArea.Controls.Add(Me.UltraLabel8)
        Me.UltraPanel3.ClientArea.Controls.Add(Me.chkVzdyAkcniCena)
        Me.UltraPanel3.Location = New System.Drawing.Point(591, 301)
        Me.UltraPanel3.Name = "UltraPanel3"
        Me.UltraPanel3.Size = New System.Drawing.Size(360, 80)
        Me.UltraPanel3.TabIndex = 310
        '
        'UltraLabel8
        '
        Appearance18.Image = My.Resources.Resources.Info_16
        Appearance18.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance18.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance18.TextHAlignAsString = "Left"
        Appearance18.TextVAlignAsString = "Top"
        Me.UltraLabel8.Appearance = Appearance18
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel8.Location = New System.Drawing.Point(0, 18)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Padding = New System.Drawing.Size(5, 5)
        Me.UltraLabel8.Size = New System.Drawing.Size(356, 58)
        Me.UltraLabel8.TabIndex = 295
        Me.UltraLabel8.Tag = ""
        Me.UltraLabel8.Text = "Zapnutí této volby zajistí, že zákazník dostane akční cenu i v případě, že by měl " & _
            "danou položku levněji mimo tuto akci."
        '
        'chkVzdyAkcniCena
        '
        Me.chkVzdyAkcniCena.AutoTranslate = True
        Me.chkVzdyAkcniCena.Dock = System.Windows.Forms.DockStyle.Top
        Me.chkVzdyAkcniCena.Location = New System.Drawing.Point(0, 0)
        Me.chkVzdyAkcniCena.Name = "chkVzdyAkcniCena"
        Me.chkVzdyAkcniCena.Size = New System.Drawing.Size(356, 18)
        Me.chkVzdyAkcniCena.TabIndex = 279
        Me.chkVzdyAkcniCena.Tag = ""
        Me.chkVzdyAkcniCena.Text = "Vždy použít akční cenu"
        '
        'btnHTML
        '
        Appearance20.Image = My.Resources.Resources.Object_Component_Document
        Me.btnHTML.Appearance = Appearance20
        Me.btnHTML.AutoTranslate = True
        Me.btnHTML.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnHTML.Location = New System.Drawing.Point(169, 478)
        Me.btnHTML.Name = "btnHTML"
        Me.btnHTML.Size = New System.Drawing.Size(171, 50)
        Me.btnHTML.TabIndex = 309
        Me.btnHTML.Text = "Upravit HTML obsah"
        '
        'chkShow_LoginPage
        '
        Me.chkShow_LoginPage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkShow_LoginPage.AutoTranslate = True
        Me.chkShow_LoginPage.Location = New System.Drawing.Point(169, 288)
        Me.chkShow_LoginPage.Name = "chkShow_LoginPage"
        Me.chkShow_LoginPage.Size = New System.Drawing.Size(401, 18)
        Me.chkShow_LoginPage.TabIndex = 308
        Me.chkShow_LoginPage.Tag = ""
        Me.chkShow_LoginPage.Text = "Zobrazit na přihlašovací stránce"
        '
        'chkShow_Katalog
        '
        Me.chkShow_Katalog.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkShow_Katalog.AutoTranslate = True
        Me.chkShow_Katalog.Location = New System.Drawing.Point(169, 264)
        Me.chkShow_Katalog.Name = "chkShow_Katalog"
        Me.chkShow_Katalog.Size = New System.Drawing.Size(401, 18)
        Me.chkShow_Katalog.TabIndex = 306
        Me.chkShow_Katalog.Tag = ""
        Me.chkShow_Katalog.Text = "Zobrazit na stránce katalogu"
        '
        'UltraLabel6
        '
        Appearance26.TextHAlignAsString = "Right"
        Me.UltraLabel6.Appearance = Appearance26
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.Location = New System.Drawing.Point(12, 215)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(151, 18)
        Me.UltraLabel6.TabIndex = 305
        Me.UltraLabel6.Tag = ""
        Me.UltraLabel6.Text = "Zobrazit kde:"
        '
        'chkShow_WelcomePage
        '
        Me.chkShow_WelcomePage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkShow_WelcomePage.AutoTranslate = True
        Me.chkShow_WelcomePage.Location = New System.Drawing.Point(169, 240)
        Me.chkShow_WelcomePage.Name = "chkShow_WelcomePage"
        Me.chkShow_WelcomePage.Size = New System.Drawing.Size(401, 18)
        Me.chkShow_WelcomePage.TabIndex = 303
        Me.chkShow_WelcomePage.Tag = ""
        Me.chkShow_WelcomePage.Text = "Zobrazit na domovské stránce"
        '
        'UltraLabel4
        '
        Appearance49.TextHAlignAsString = "Right"
        Appearance49.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance49
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Location = New System.Drawing.Point(14, 152)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(151, 20)
        Me.UltraLabel4.TabIndex = 297
        Me.UltraLabel4.Text = "Cílová skupina:"
        '
        'UltraPanel2
        '
        Me.UltraPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance57.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance57.BorderColor = System.Drawing.Color.Gold
        Appearance57.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.UltraPanel2.Appearance = Appearance57
        Me.UltraPanel2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        '
        'UltraPanel2.ClientArea
        '
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraLabel2)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.ChkPotvritOdberatele)
        Me.UltraPanel2.Location = New System.Drawing.Point(591, 129)
        Me.UltraPanel2.Name = "UltraPanel2"
        Me.UltraPanel2.Size = New System.Drawing.Size(360, 80)
        Me.UltraPanel2.TabIndex = 296
        '
        'UltraLabel2
        '
        Appearance2.Image = My.Resources.Resources.Info_16
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Top"
        Me.UltraLabel2.Appearance = Appearance2
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 18)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Padding = New System.Drawing.Size(5, 5)
        Me.UltraLabel2.Size = New System.Drawing.Size(356, 58)
        Me.UltraLabel2.TabIndex = 295
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Tato akce a ceny u položek v této akci budou platné pouze u zákazníků, kterým bud" & _
            "e tato akce manuálně povolena. Ostatní zákazníci dostanou standardní platné ceny" & _
            "."
        '
        'ChkPotvritOdberatele
        '
        Me.ChkPotvritOdberatele.AutoTranslate = True
        Me.ChkPotvritOdberatele.Dock = System.Windows.Forms.DockStyle.Top
        Me.ChkPotvritOdberatele.Location = New System.Drawing.Point(0, 0)
        Me.ChkPotvritOdberatele.Name = "ChkPotvritOdberatele"
        Me.ChkPotvritOdberatele.Size = New System.Drawing.Size(356, 18)
        Me.ChkPotvritOdberatele.TabIndex = 279
        Me.ChkPotvritOdberatele.Tag = "<LS:50#>"
        Me.ChkPotvritOdberatele.Text = "Vyžaduje povolení v kartě odběratele"
        '
        'UltraPanel1
        '
        Me.UltraPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance40.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance40.BorderColor = System.Drawing.Color.Gold
        Appearance40.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.UltraPanel1.Appearance = Appearance40
        Me.UltraPanel1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraLabel3)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.chkDisableMinProfit)
        Me.UltraPanel1.Location = New System.Drawing.Point(591, 215)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(360, 80)
        Me.UltraPanel1.TabIndex = 295
        '
        'UltraLabel3
        '
        Appearance42.Image = My.Resources.Resources.Info_16
        Appearance42.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance42.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance42.TextHAlignAsString = "Left"
        Appearance42.TextVAlignAsString = "Top"
        Me.UltraLabel3.Appearance = Appearance42
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel3.Location = New System.Drawing.Point(0, 18)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Padding = New System.Drawing.Size(5, 5)
        Me.UltraLabel3.Size = New System.Drawing.Size(356, 58)
        Me.UltraLabel3.TabIndex = 295
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Zapnutí této volby umožňuje prodat zboží v akci pod minimální marži i pod nákupní " & _
            "cenu."
        '
        'chkDisableMinProfit
        '
        Me.chkDisableMinProfit.AutoTranslate = True
        Me.chkDisableMinProfit.Dock = System.Windows.Forms.DockStyle.Top
        Me.chkDisableMinProfit.Location = New System.Drawing.Point(0, 0)
        Me.chkDisableMinProfit.Name = "chkDisableMinProfit"
        Me.chkDisableMinProfit.Size = New System.Drawing.Size(356, 18)
        Me.chkDisableMinProfit.TabIndex = 279
        Me.chkDisableMinProfit.Tag = ""
        Me.chkDisableMinProfit.Text = "Vypnout ochranu minimální marže"
        '
        'Label1
        '
        Appearance37.TextHAlignAsString = "Right"
        Appearance37.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance37
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(12, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(151, 21)
        Me.Label1.TabIndex = 273
        Me.Label1.Tag = "<LS:45#>"
        Me.Label1.Text = "Název akce :"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance36.TextHAlignAsString = "Right"
        Appearance36.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = Appearance36
        Me.Label4.AutoTranslate = True
        Me.Label4.Location = New System.Drawing.Point(763, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 20)
        Me.Label4.TabIndex = 278
        Me.Label4.Tag = ""
        Me.Label4.Text = "Platnost do:"
        '
        'cboTypCilovaSkupina
        '
        Me.cboTypCilovaSkupina.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboTypCilovaSkupina.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboTypCilovaSkupina.Location = New System.Drawing.Point(169, 152)
        Me.cboTypCilovaSkupina.Name = "cboTypCilovaSkupina"
        Me.cboTypCilovaSkupina.Size = New System.Drawing.Size(401, 21)
        Me.cboTypCilovaSkupina.TabIndex = 291
        '
        'cboTypAkce
        '
        Me.cboTypAkce.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboTypAkce.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboTypAkce.Location = New System.Drawing.Point(169, 128)
        Me.cboTypAkce.Name = "cboTypAkce"
        Me.cboTypAkce.Size = New System.Drawing.Size(401, 21)
        Me.cboTypAkce.TabIndex = 290
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance35.TextHAlignAsString = "Right"
        Appearance35.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance35
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(573, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 20)
        Me.Label3.TabIndex = 277
        Me.Label3.Tag = ""
        Me.Label3.Text = "Platnost od:"
        '
        'UltraLabel1
        '
        Appearance39.TextHAlignAsString = "Right"
        Appearance39.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance39
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(14, 128)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(151, 20)
        Me.UltraLabel1.TabIndex = 288
        Me.UltraLabel1.Text = "Typ akce :"
        '
        'TxtPopis
        '
        Me.TxtPopis.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPopis.AutoTranslate = True
        Me.TxtPopis.Location = New System.Drawing.Point(169, 43)
        Me.TxtPopis.Multiline = True
        Me.TxtPopis.Name = "TxtPopis"
        Me.TxtPopis.Size = New System.Drawing.Size(782, 82)
        Me.TxtPopis.TabIndex = 276
        '
        'TxtNazev
        '
        Me.TxtNazev.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNazev.AutoTranslate = True
        Me.TxtNazev.Location = New System.Drawing.Point(169, 19)
        Me.TxtNazev.Name = "TxtNazev"
        Me.TxtNazev.Size = New System.Drawing.Size(401, 21)
        Me.TxtNazev.TabIndex = 274
        '
        'DT_Od
        '
        Me.DT_Od.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DT_Od.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.DT_Od.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaCalendarCombo
        Me.DT_Od.DateButtons.Add(DateButton3)
        Me.DT_Od.Location = New System.Drawing.Point(669, 19)
        Me.DT_Od.Name = "DT_Od"
        Me.DT_Od.NonAutoSizeHeight = 23
        Me.DT_Od.Size = New System.Drawing.Size(92, 21)
        Me.DT_Od.TabIndex = 286
        Me.DT_Od.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'DT_Do
        '
        Me.DT_Do.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DT_Do.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.DT_Do.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaCalendarCombo
        Me.DT_Do.DateButtons.Add(DateButton4)
        Me.DT_Do.Location = New System.Drawing.Point(859, 19)
        Me.DT_Do.Name = "DT_Do"
        Me.DT_Do.NonAutoSizeHeight = 23
        Me.DT_Do.Size = New System.Drawing.Size(92, 21)
        Me.DT_Do.TabIndex = 287
        Me.DT_Do.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Label2
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance8
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(12, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(151, 20)
        Me.Label2.TabIndex = 275
        Me.Label2.Tag = "<LS:46#>"
        Me.Label2.Text = "Popis :"
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.CenoveAkcePolozky1)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(967, 524)
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.CenoveAkcePolozkyZaBodySkupiny1)
        Me.UltraTabPageControl3.Controls.Add(Me.CenoveAkcePolozkyZaBodyKarty1)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(967, 524)
        '
        'UltraTabPageControl23
        '
        Me.UltraTabPageControl23.Controls.Add(Me.pnImageLarge)
        Me.UltraTabPageControl23.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl23.Name = "UltraTabPageControl23"
        Me.UltraTabPageControl23.Size = New System.Drawing.Size(967, 524)
        '
        'pnImageLarge
        '
        Me.pnImageLarge.Controls.Add(Me.picbox_Image)
        Me.pnImageLarge.Controls.Add(Me._pnImageLarge_Toolbars_Dock_Area_Left)
        Me.pnImageLarge.Controls.Add(Me._pnImageLarge_Toolbars_Dock_Area_Right)
        Me.pnImageLarge.Controls.Add(Me._pnImageLarge_Toolbars_Dock_Area_Bottom)
        Me.pnImageLarge.Controls.Add(Me._pnImageLarge_Toolbars_Dock_Area_Top)
        Me.pnImageLarge.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnImageLarge.Location = New System.Drawing.Point(0, 0)
        Me.pnImageLarge.Name = "pnImageLarge"
        Me.pnImageLarge.Size = New System.Drawing.Size(967, 524)
        Me.pnImageLarge.TabIndex = 0
        '
        'picbox_Image
        '
        Me.picbox_Image.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.picbox_Image, "PopupMenuTool1")
        Me.picbox_Image.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picbox_Image.Location = New System.Drawing.Point(0, 25)
        Me.picbox_Image.Name = "picbox_Image"
        Me.picbox_Image.Size = New System.Drawing.Size(967, 499)
        Me.picbox_Image.TabIndex = 4
        '
        '_pnImageLarge_Toolbars_Dock_Area_Left
        '
        Me._pnImageLarge_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnImageLarge_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._pnImageLarge_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._pnImageLarge_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnImageLarge_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._pnImageLarge_Toolbars_Dock_Area_Left.Name = "_pnImageLarge_Toolbars_Dock_Area_Left"
        Me._pnImageLarge_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 499)
        Me._pnImageLarge_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.pnImageLarge
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2})
        UltraToolbar1.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Settings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        UltraToolbar1.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnly
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance7.Image = My.Resources.Resources.Folder_open_16
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ButtonTool3.SharedPropsInternal.Caption = "Importovat"
        PopupMenuTool1.SharedPropsInternal.Caption = "PopupMenuTool1"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, ButtonTool5})
        Appearance6.Image = My.Resources.Resources.Delete
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        ButtonTool6.SharedPropsInternal.Caption = "Odstranit"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, PopupMenuTool1, ButtonTool6})
        '
        '_pnImageLarge_Toolbars_Dock_Area_Right
        '
        Me._pnImageLarge_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnImageLarge_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._pnImageLarge_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._pnImageLarge_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnImageLarge_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(967, 25)
        Me._pnImageLarge_Toolbars_Dock_Area_Right.Name = "_pnImageLarge_Toolbars_Dock_Area_Right"
        Me._pnImageLarge_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 499)
        Me._pnImageLarge_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_pnImageLarge_Toolbars_Dock_Area_Bottom
        '
        Me._pnImageLarge_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnImageLarge_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._pnImageLarge_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._pnImageLarge_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnImageLarge_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 524)
        Me._pnImageLarge_Toolbars_Dock_Area_Bottom.Name = "_pnImageLarge_Toolbars_Dock_Area_Bottom"
        Me._pnImageLarge_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(967, 0)
        Me._pnImageLarge_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_pnImageLarge_Toolbars_Dock_Area_Top
        '
        Me._pnImageLarge_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnImageLarge_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._pnImageLarge_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._pnImageLarge_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnImageLarge_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._pnImageLarge_Toolbars_Dock_Area_Top.Name = "_pnImageLarge_Toolbars_Dock_Area_Top"
        Me._pnImageLarge_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(967, 25)
        Me._pnImageLarge_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraTabPageControl24
        '
        Me.UltraTabPageControl24.Controls.Add(Me.pnImageSmall)
        Me.UltraTabPageControl24.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl24.Name = "UltraTabPageControl24"
        Me.UltraTabPageControl24.Size = New System.Drawing.Size(967, 524)
        '
        'pnImageSmall
        '
        Me.pnImageSmall.Controls.Add(Me.picbox_smallimage)
        Me.pnImageSmall.Controls.Add(Me._pnImageSmall_Toolbars_Dock_Area_Left)
        Me.pnImageSmall.Controls.Add(Me._pnImageSmall_Toolbars_Dock_Area_Right)
        Me.pnImageSmall.Controls.Add(Me._pnImageSmall_Toolbars_Dock_Area_Bottom)
        Me.pnImageSmall.Controls.Add(Me._pnImageSmall_Toolbars_Dock_Area_Top)
        Me.pnImageSmall.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnImageSmall.Location = New System.Drawing.Point(0, 0)
        Me.pnImageSmall.Name = "pnImageSmall"
        Me.pnImageSmall.Size = New System.Drawing.Size(967, 524)
        Me.pnImageSmall.TabIndex = 0
        '
        'picbox_smallimage
        '
        Me.picbox_smallimage.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraToolbarsManager2.SetContextMenuUltra(Me.picbox_smallimage, "PopupMenuTool1")
        Me.picbox_smallimage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picbox_smallimage.Location = New System.Drawing.Point(0, 25)
        Me.picbox_smallimage.Name = "picbox_smallimage"
        Me.picbox_smallimage.Size = New System.Drawing.Size(967, 499)
        Me.picbox_smallimage.TabIndex = 4
        '
        '_pnImageSmall_Toolbars_Dock_Area_Left
        '
        Me._pnImageSmall_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnImageSmall_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._pnImageSmall_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._pnImageSmall_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnImageSmall_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._pnImageSmall_Toolbars_Dock_Area_Left.Name = "_pnImageSmall_Toolbars_Dock_Area_Left"
        Me._pnImageSmall_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 499)
        Me._pnImageSmall_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager2
        '
        'UltraToolbarsManager2
        '
        Me.UltraToolbarsManager2.AutoTranslate = True
        Me.UltraToolbarsManager2.DesignerFlags = 1
        Me.UltraToolbarsManager2.DockWithinContainer = Me.pnImageSmall
        Me.UltraToolbarsManager2.ShowFullMenusDelay = 500
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 0
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7, ButtonTool8})
        UltraToolbar2.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar2.Settings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar2.Settings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar2.Settings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar2.Settings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar2.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar2.Settings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar2.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar2.Settings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        UltraToolbar2.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnly
        UltraToolbar2.Text = "UltraToolbar1"
        Me.UltraToolbarsManager2.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar2})
        Appearance4.Image = My.Resources.Resources.Folder_open_16
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool9.SharedPropsInternal.Caption = "Importovat"
        PopupMenuTool3.SharedPropsInternal.Caption = "PopupMenuTool1"
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool10, ButtonTool11})
        Appearance5.Image = My.Resources.Resources.Delete
        ButtonTool12.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool12.SharedPropsInternal.Caption = "Odstranit"
        Me.UltraToolbarsManager2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9, PopupMenuTool3, ButtonTool12})
        '
        'picbox_slider
        '
        Me.picbox_slider.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance41.BorderColor = System.Drawing.Color.Silver
        Me.picbox_slider.Appearance = Appearance41
        Me.picbox_slider.BackColor = System.Drawing.Color.White
        Me.picbox_slider.BorderShadowColor = System.Drawing.Color.Silver
        Me.picbox_slider.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraToolbarsManager2.SetContextMenuUltra(Me.picbox_slider, "PopupMenuTool1")
        Me.picbox_slider.Location = New System.Drawing.Point(130, 99)
        Me.picbox_slider.Name = "picbox_slider"
        Me.picbox_slider.Size = New System.Drawing.Size(707, 300)
        Me.picbox_slider.TabIndex = 5
        Me.picbox_slider.UseAppStyling = False
        Me.picbox_slider.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_pnImageSmall_Toolbars_Dock_Area_Right
        '
        Me._pnImageSmall_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnImageSmall_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._pnImageSmall_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._pnImageSmall_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnImageSmall_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(967, 25)
        Me._pnImageSmall_Toolbars_Dock_Area_Right.Name = "_pnImageSmall_Toolbars_Dock_Area_Right"
        Me._pnImageSmall_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 499)
        Me._pnImageSmall_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager2
        '
        '_pnImageSmall_Toolbars_Dock_Area_Bottom
        '
        Me._pnImageSmall_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnImageSmall_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._pnImageSmall_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._pnImageSmall_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnImageSmall_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 524)
        Me._pnImageSmall_Toolbars_Dock_Area_Bottom.Name = "_pnImageSmall_Toolbars_Dock_Area_Bottom"
        Me._pnImageSmall_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(967, 0)
        Me._pnImageSmall_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager2
        '
        '_pnImageSmall_Toolbars_Dock_Area_Top
        '
        Me._pnImageSmall_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnImageSmall_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._pnImageSmall_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._pnImageSmall_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnImageSmall_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._pnImageSmall_Toolbars_Dock_Area_Top.Name = "_pnImageSmall_Toolbars_Dock_Area_Top"
        Me._pnImageSmall_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(967, 25)
        Me._pnImageSmall_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager2
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(967, 524)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel1_Fill_Panel)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Left)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Right)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Bottom)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Top)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(967, 524)
        Me.Panel1.TabIndex = 0
        '
        'Panel1_Fill_Panel
        '
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.Panel2)
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.picbox_slider)
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.ILabel1)
        Me.Panel1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Fill_Panel.Location = New System.Drawing.Point(0, 25)
        Me.Panel1_Fill_Panel.Name = "Panel1_Fill_Panel"
        Me.Panel1_Fill_Panel.Size = New System.Drawing.Size(967, 499)
        Me.Panel1_Fill_Panel.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightGray
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 35)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(967, 1)
        Me.Panel2.TabIndex = 7
        '
        'ILabel1
        '
        Appearance44.BackColor = System.Drawing.Color.Ivory
        Appearance44.FontData.SizeInPoints = 12.0!
        Appearance44.ForeColor = System.Drawing.Color.Gray
        Appearance44.Image = My.Resources.Resources.Info_24
        Appearance44.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance44
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel1.ImageSize = New System.Drawing.Size(24, 24)
        Me.ILabel1.Location = New System.Drawing.Point(0, 0)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Padding = New System.Drawing.Size(10, 5)
        Me.ILabel1.Size = New System.Drawing.Size(967, 35)
        Me.ILabel1.TabIndex = 6
        Me.ILabel1.Text = "INFO: Pro optimální zobrazení musí mít obrázek velikost 707 x 300 px."
        '
        '_Panel1_Toolbars_Dock_Area_Left
        '
        Me._Panel1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
        Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 499)
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager3
        '
        'UltraToolbarsManager3
        '
        Me.UltraToolbarsManager3.AutoTranslate = True
        Me.UltraToolbarsManager3.DesignerFlags = 1
        Me.UltraToolbarsManager3.DockWithinContainer = Me.Panel1
        Me.UltraToolbarsManager3.ShowFullMenusDelay = 500
        UltraToolbar3.DockedColumn = 0
        UltraToolbar3.DockedRow = 0
        UltraToolbar3.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool13, ButtonTool14})
        UltraToolbar3.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar3.Settings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar3.Settings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar3.Settings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar3.Settings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar3.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar3.Settings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar3.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar3.Settings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        UltraToolbar3.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnly
        UltraToolbar3.Text = "UltraToolbar1"
        Me.UltraToolbarsManager3.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar3})
        Appearance43.Image = My.Resources.Resources.Folder_open_16
        ButtonTool15.SharedPropsInternal.AppearancesSmall.Appearance = Appearance43
        ButtonTool15.SharedPropsInternal.Caption = "Importovat"
        PopupMenuTool2.SharedPropsInternal.Caption = "PopupMenuTool1"
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool16, ButtonTool17})
        Appearance38.Image = My.Resources.Resources.Delete
        ButtonTool18.SharedPropsInternal.AppearancesSmall.Appearance = Appearance38
        ButtonTool18.SharedPropsInternal.Caption = "Odstranit"
        Me.UltraToolbarsManager3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool15, PopupMenuTool2, ButtonTool18})
        '
        '_Panel1_Toolbars_Dock_Area_Right
        '
        Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(967, 25)
        Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
        Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 499)
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager3
        '
        '_Panel1_Toolbars_Dock_Area_Bottom
        '
        Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 524)
        Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
        Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(967, 0)
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager3
        '
        '_Panel1_Toolbars_Dock_Area_Top
        '
        Me._Panel1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel1_Toolbars_Dock_Area_Top.Name = "_Panel1_Toolbars_Dock_Area_Top"
        Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(967, 25)
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager3
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.CtlSPECPolozky1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(967, 524)
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(898, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 272
        Me.BtnStorno.Tag = "<LS:52#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnOK.Location = New System.Drawing.Point(820, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 271
        Me.BtnOK.Tag = "<LS:51#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Add_ProduktAkce_Fill_Panel
        '
        Me.Add_ProduktAkce_Fill_Panel.Controls.Add(Me.tbPhones_Customer)
        Me.Add_ProduktAkce_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_ProduktAkce_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_ProduktAkce_Fill_Panel.Location = New System.Drawing.Point(0, 42)
        Me.Add_ProduktAkce_Fill_Panel.Name = "Add_ProduktAkce_Fill_Panel"
        Me.Add_ProduktAkce_Fill_Panel.Padding = New System.Windows.Forms.Padding(5)
        Me.Add_ProduktAkce_Fill_Panel.Size = New System.Drawing.Size(979, 569)
        Me.Add_ProduktAkce_Fill_Panel.TabIndex = 0
        '
        'tbPhones_Customer
        '
        Me.tbPhones_Customer.AccessibleName = ""
        Appearance22.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance22.BackColor2 = System.Drawing.Color.White
        Appearance22.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance22.BorderColor = System.Drawing.Color.DarkGray
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.FontData.Name = "Tahoma"
        Me.tbPhones_Customer.ActiveTabAppearance = Appearance22
        Appearance24.BackColor = System.Drawing.SystemColors.Control
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Me.tbPhones_Customer.Appearance = Appearance24
        Me.tbPhones_Customer.AutoTranslate = True
        Appearance27.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance27.BorderColor = System.Drawing.Color.DarkGray
        Me.tbPhones_Customer.ClientAreaAppearance = Appearance27
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl5)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl7)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl23)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl24)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl1)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl2)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl3)
        Me.tbPhones_Customer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbPhones_Customer.Location = New System.Drawing.Point(5, 5)
        Me.tbPhones_Customer.Name = "tbPhones_Customer"
        Me.tbPhones_Customer.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbPhones_Customer.Size = New System.Drawing.Size(969, 559)
        Me.tbPhones_Customer.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2010Ribbon
        Appearance10.BackColor = System.Drawing.SystemColors.Control
        Me.tbPhones_Customer.TabHeaderAreaAppearance = Appearance10
        Me.tbPhones_Customer.TabIndex = 413
        Me.tbPhones_Customer.TabPadding = New System.Drawing.Size(2, 8)
        Tab5.Key = "Default"
        Tab5.TabPage = Me.UltraTabPageControl5
        Tab5.Text = "Obecné"
        Tab7.Key = "ItemsPrice"
        Tab7.TabPage = Me.UltraTabPageControl7
        Tab7.Text = "Akční ceny"
        Tab3.Key = "ItemsPoints"
        Tab3.TabPage = Me.UltraTabPageControl3
        Tab3.Text = "Akční body"
        Tab23.Key = "ImgBase"
        Tab23.TabPage = Me.UltraTabPageControl23
        Tab23.Text = "Obrázek"
        Tab24.Key = "ImgPreview"
        Tab24.TabPage = Me.UltraTabPageControl24
        Tab24.Text = "Obrázek (náhled)"
        Tab2.Key = "ImgSlider"
        Tab2.TabPage = Me.UltraTabPageControl2
        Tab2.Text = "Obrázek pro slider"
        Tab1.Key = "SpecItems"
        Tab1.TabPage = Me.UltraTabPageControl1
        Tab1.Text = "Podmíněné položky"
        Me.tbPhones_Customer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {Tab5, Tab7, Tab3, Tab23, Tab24, Tab2, Tab1})
        Me.tbPhones_Customer.UseAppStyling = False
        Me.tbPhones_Customer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPhones_Customer.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(967, 524)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.Panel6_Fill_Panel)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 611)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(979, 44)
        Me.Panel6.TabIndex = 430
        '
        'Panel6_Fill_Panel
        '
        Me.Panel6_Fill_Panel.ClientArea.Controls.Add(Me.ClientArea_Fill_Panel)
        Me.Panel6_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel6_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Panel6_Fill_Panel.Name = "Panel6_Fill_Panel"
        Me.Panel6_Fill_Panel.Size = New System.Drawing.Size(979, 44)
        Me.Panel6_Fill_Panel.TabIndex = 0
        '
        'ClientArea_Fill_Panel
        '
        Me.ClientArea_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel7)
        Me.ClientArea_Fill_Panel.ClientArea.Controls.Add(Me.BtnStorno)
        Me.ClientArea_Fill_Panel.ClientArea.Controls.Add(Me.BtnOK)
        Me.ClientArea_Fill_Panel.ClientArea.Controls.Add(Me.cboDorvoniaZobrazeniKde)
        Me.ClientArea_Fill_Panel.ClientArea.Controls.Add(Me.lblDorvoniaZobrazit)
        Me.ClientArea_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ClientArea_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientArea_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.ClientArea_Fill_Panel.Name = "ClientArea_Fill_Panel"
        Me.ClientArea_Fill_Panel.Size = New System.Drawing.Size(979, 44)
        Me.ClientArea_Fill_Panel.TabIndex = 0
        '
        'UltraLabel7
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel7.Appearance = Appearance1
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(979, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboDorvoniaZobrazeniKde
        '
        Me.cboDorvoniaZobrazeniKde.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDorvoniaZobrazeniKde.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDorvoniaZobrazeniKde.Location = New System.Drawing.Point(162, 11)
        Me.cboDorvoniaZobrazeniKde.Name = "cboDorvoniaZobrazeniKde"
        Me.cboDorvoniaZobrazeniKde.Size = New System.Drawing.Size(401, 21)
        Me.cboDorvoniaZobrazeniKde.TabIndex = 293
        Me.cboDorvoniaZobrazeniKde.Visible = False
        '
        'lblDorvoniaZobrazit
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblDorvoniaZobrazit.Appearance = Appearance3
        Me.lblDorvoniaZobrazit.AutoTranslate = True
        Me.lblDorvoniaZobrazit.Location = New System.Drawing.Point(7, 11)
        Me.lblDorvoniaZobrazit.Name = "lblDorvoniaZobrazit"
        Me.lblDorvoniaZobrazit.Size = New System.Drawing.Size(151, 20)
        Me.lblDorvoniaZobrazit.TabIndex = 292
        Me.lblDorvoniaZobrazit.Text = "Zobrazit :"
        Me.lblDorvoniaZobrazit.Visible = False
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "AKCE"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Favorite_32_C
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(979, 42)
        Me.ICaptionEditForm1.TabIndex = 431
        '
        'CenoveAkcePolozky1
        '
        Me.CenoveAkcePolozky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CenoveAkcePolozky1.Location = New System.Drawing.Point(0, 0)
        Me.CenoveAkcePolozky1.Name = "CenoveAkcePolozky1"
        Me.CenoveAkcePolozky1.Size = New System.Drawing.Size(967, 524)
        Me.CenoveAkcePolozky1.TabIndex = 288
        '
        'CtlSPECPolozky1
        '
        Me.CtlSPECPolozky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlSPECPolozky1.Location = New System.Drawing.Point(0, 0)
        Me.CtlSPECPolozky1.Name = "CtlSPECPolozky1"
        Me.CtlSPECPolozky1.Size = New System.Drawing.Size(967, 524)
        Me.CtlSPECPolozky1.TabIndex = 0
        '
        'CenoveAkcePolozkyZaBodyKarty1
        '
        Me.CenoveAkcePolozkyZaBodyKarty1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CenoveAkcePolozkyZaBodyKarty1.Location = New System.Drawing.Point(0, 0)
        Me.CenoveAkcePolozkyZaBodyKarty1.Name = "CenoveAkcePolozkyZaBodyKarty1"
        Me.CenoveAkcePolozkyZaBodyKarty1.Size = New System.Drawing.Size(967, 264)
        Me.CenoveAkcePolozkyZaBodyKarty1.TabIndex = 0
        '
        'CenoveAkcePolozkyZaBodySkupiny1
        '
        Me.CenoveAkcePolozkyZaBodySkupiny1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CenoveAkcePolozkyZaBodySkupiny1.Location = New System.Drawing.Point(0, 264)
        Me.CenoveAkcePolozkyZaBodySkupiny1.Name = "CenoveAkcePolozkyZaBodySkupiny1"
        Me.CenoveAkcePolozkyZaBodySkupiny1.Size = New System.Drawing.Size(967, 260)
        Me.CenoveAkcePolozkyZaBodySkupiny1.TabIndex = 1
        '
        'frmAkce
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(979, 655)
        Me.Controls.Add(Me.Add_ProduktAkce_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "frmAkce"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Cenová akce na produkty"
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.cboPageLink, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresaProkliku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMaloobchod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDoNotShowRightSideIfMainPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShow_AtRightBanners, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShow_SliderContent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbShowProds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowProds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDoVyprodani, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanel3.ClientArea.ResumeLayout(False)
        Me.UltraPanel3.ResumeLayout(False)
        CType(Me.chkVzdyAkcniCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShow_LoginPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShow_Katalog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShow_WelcomePage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanel2.ClientArea.ResumeLayout(False)
        Me.UltraPanel2.ResumeLayout(False)
        CType(Me.ChkPotvritOdberatele, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        CType(Me.chkDisableMinProfit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTypCilovaSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTypAkce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Od, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Do, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl23.ResumeLayout(False)
        Me.pnImageLarge.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl24.ResumeLayout(False)
        Me.pnImageSmall.ResumeLayout(False)
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraToolbarsManager3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Add_ProduktAkce_Fill_Panel.ResumeLayout(False)
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPhones_Customer.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel6_Fill_Panel.ResumeLayout(False)
        Me.ClientArea_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.ClientArea_Fill_Panel.ClientArea.PerformLayout()
        Me.ClientArea_Fill_Panel.ResumeLayout(False)
        CType(Me.cboDorvoniaZobrazeniKde, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
