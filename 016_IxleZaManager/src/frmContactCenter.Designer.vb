Partial Class frmContactCenter
    Inherits Ixleza.Controls.IForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab43 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmContactCenter))
        Dim UltraTab16 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab29 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab44 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab30 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab31 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab17 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab32 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab33 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab34 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab35 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab36 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab37 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab38 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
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
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab48 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab45 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab15 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlCrossSearchInterface1 = New IxleZa.Cross.ctlCrossSearchInterface()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl29 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.AX_Manager_Kosik1 = New AX_Manager_Kosik()
        Me.UltraTabPageControl28 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.tbSearch = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage8 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl30 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.wpnPoptavky = New System.Windows.Forms.Panel()
        Me.UltraTabPageControl31 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.wpnNabidky = New System.Windows.Forms.Panel()
        Me.UltraTabPageControl32 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.wpnObjednavky = New System.Windows.Forms.Panel()
        Me.UltraTabPageControl33 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.wpnVydejky = New System.Windows.Forms.Panel()
        Me.UltraTabPageControl34 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.wpnDoklady = New System.Windows.Forms.Panel()
        Me.UltraTabPageControl35 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.wpnNaklisty = New System.Windows.Forms.Panel()
        Me.UltraTabPageControl36 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.wpnReklamace = New System.Windows.Forms.Panel()
        Me.UltraTabPageControl37 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.wpnZpetlisty = New System.Windows.Forms.Panel()
        Me.UltraTabPageControl38 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.wpnObchpripady = New System.Windows.Forms.Panel()
        Me.UltraTabPageControl39 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.wpnCRM = New System.Windows.Forms.Panel()
        Me.UltraTabPageControl40 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.wpnDokumenty = New System.Windows.Forms.Panel()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlPhoneLine1 = New Core.ctlPhoneLine()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnLastCalls = New System.Windows.Forms.Panel()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnMissedCalls = New System.Windows.Forms.Panel()
        Me.UltraTabPageControl23 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.AX_Kontakty_Telefony_Full1 = New Ixleza.Partneri.AX_Kontakty_Telefony_Full()
        Me.UltraTabPageControl24 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl27 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Kontakty_Vystrahy1 = New Ixleza.Partneri.ctlVystraha()
        Me.UltraTabPageControl25 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnContent = New System.Windows.Forms.Panel()
        Me.tbbBottmWorkplace = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage7 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtHledat = New Ixleza.Tecdoc.ctlCarSearch()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.btnKatalog = New Ixleza.Controls.NButton(Me.components)
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnFullText = New Ixleza.Controls.NButton(Me.components)
        Me.pnSearchCriteria = New System.Windows.Forms.Panel()
        Me.CboHledatKde = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboHledatJak = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.btnHide = New Ixleza.Controls.IStandardButton()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.btnCross = New Ixleza.Controls.NButton(Me.components)
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.btnMinicross = New Ixleza.Controls.NButton(Me.components)
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.btnTecDoc = New Ixleza.Controls.NButton(Me.components)
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.btnOECenik = New Ixleza.Controls.NButton(Me.components)
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.btnHistory = New Ixleza.Controls.NButton(Me.components)
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.pnPartner_OtherInfo = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.tbPhones_Customer = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.CtlPartnerSellInfo1 = New ctlPartnerSellInfo()
        Me.CtlPartnerCreditInfo1 = New ctlPartnerCreditInfo()
        Me.AX_Zakaznik1 = New Ixleza.Partneri.ctlPartner()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.FilesDokumenty = New Core.FilesView()
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl26 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.pnMinimized = New System.Windows.Forms.Panel()
        Me.btnKartaMinimized = New Ixleza.Controls.NButton(Me.components)
        Me.lblMinimizedPaymentType = New Ixleza.Controls.ILabel()
        Me.MenuSplitterV3 = New Ixleza.Controls.MenuSplitterV()
        Me.lblMinimizedPriceLevel = New Ixleza.Controls.ILabel()
        Me.MenuSplitterV2 = New Ixleza.Controls.MenuSplitterV()
        Me.lblMinimizedPartner = New Ixleza.Controls.ILabel()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl11.SuspendLayout()
        Me.UltraTabPageControl29.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.UltraTabPageControl28.SuspendLayout()
        Me.Panel16.SuspendLayout()
        CType(Me.tbSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbSearch.SuspendLayout()
        Me.UltraTabPageControl30.SuspendLayout()
        Me.UltraTabPageControl31.SuspendLayout()
        Me.UltraTabPageControl32.SuspendLayout()
        Me.UltraTabPageControl33.SuspendLayout()
        Me.UltraTabPageControl34.SuspendLayout()
        Me.UltraTabPageControl35.SuspendLayout()
        Me.UltraTabPageControl36.SuspendLayout()
        Me.UltraTabPageControl37.SuspendLayout()
        Me.UltraTabPageControl38.SuspendLayout()
        Me.UltraTabPageControl39.SuspendLayout()
        Me.UltraTabPageControl40.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.UltraTabPageControl23.SuspendLayout()
        Me.UltraTabPageControl27.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnContent.SuspendLayout()
        CType(Me.tbbBottmWorkplace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbbBottmWorkplace.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnSearchCriteria.SuspendLayout()
        CType(Me.CboHledatKde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboHledatJak, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.pnPartner_OtherInfo.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPhones_Customer.SuspendLayout()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnMinimized.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.Controls.Add(Me.CtlCrossSearchInterface1)
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(1190, 268)
        '
        'CtlCrossSearchInterface1
        '
        Me.CtlCrossSearchInterface1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlCrossSearchInterface1.Location = New System.Drawing.Point(0, 0)
        Me.CtlCrossSearchInterface1.Name = "CtlCrossSearchInterface1"
        Me.CtlCrossSearchInterface1.Size = New System.Drawing.Size(1190, 268)
        Me.CtlCrossSearchInterface1.TabIndex = 0
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(1190, 268)
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(1190, 268)
        '
        'UltraTabPageControl29
        '
        Me.UltraTabPageControl29.Controls.Add(Me.Panel17)
        Me.UltraTabPageControl29.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl29.Name = "UltraTabPageControl29"
        Me.UltraTabPageControl29.Size = New System.Drawing.Size(1192, 299)
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel17.Controls.Add(Me.AX_Manager_Kosik1)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel17.Location = New System.Drawing.Point(0, 0)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(1192, 299)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel17, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel17.TabIndex = 0
        '
        'AX_Manager_Kosik1
        '
        Me.AX_Manager_Kosik1.BackColor = System.Drawing.Color.White
        Me.AX_Manager_Kosik1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Manager_Kosik1.IDDoprava = -1
        Me.AX_Manager_Kosik1.IDObjednatel = -1
        Me.AX_Manager_Kosik1.IDPartner = 0
        Me.AX_Manager_Kosik1.IDPrijemce = -1
        Me.AX_Manager_Kosik1.IsInitialized = False
        Me.AX_Manager_Kosik1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Manager_Kosik1.Name = "AX_Manager_Kosik1"
        Me.AX_Manager_Kosik1.ProductListInterface = Core.Settings.User.ConatactCenter.EProductListInterface.Compact
        Me.AX_Manager_Kosik1.Size = New System.Drawing.Size(1192, 299)
        Me.AX_Manager_Kosik1.TabIndex = 0
        '
        'UltraTabPageControl28
        '
        Me.UltraTabPageControl28.Controls.Add(Me.Panel16)
        Me.UltraTabPageControl28.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl28.Name = "UltraTabPageControl28"
        Me.UltraTabPageControl28.Size = New System.Drawing.Size(1192, 299)
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel16.Controls.Add(Me.tbSearch)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel16.Location = New System.Drawing.Point(0, 0)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Panel16.Size = New System.Drawing.Size(1192, 299)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel16, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel16.TabIndex = 1
        '
        'tbSearch
        '
        Me.tbSearch.AccessibleName = ""
        Appearance1.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance1.BorderColor = System.Drawing.Color.Transparent
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.Name = "Tahoma"
        Me.tbSearch.ActiveTabAppearance = Appearance1
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BorderColor = System.Drawing.Color.Transparent
        Appearance2.BorderColor2 = System.Drawing.Color.Transparent
        Me.tbSearch.Appearance = Appearance2
        Me.tbSearch.AutoTranslate = True
        Appearance3.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance3.BorderColor = System.Drawing.Color.Transparent
        Me.tbSearch.ClientAreaAppearance = Appearance3
        Me.tbSearch.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbSearch.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.tbSearch.Controls.Add(Me.UltraTabPageControl1)
        Me.tbSearch.Controls.Add(Me.UltraTabPageControl3)
        Me.tbSearch.Controls.Add(Me.UltraTabPageControl11)
        Me.tbSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbSearch.Location = New System.Drawing.Point(0, 5)
        Me.tbSearch.Name = "tbSearch"
        Me.tbSearch.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbSearch.ShowTabListButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbSearch.Size = New System.Drawing.Size(1192, 289)
        Me.tbSearch.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.tbSearch.TabIndex = 342
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        UltraTab43.Appearance = Appearance4
        UltraTab43.Key = "Cross"
        UltraTab43.TabPage = Me.UltraTabPageControl11
        UltraTab43.Tag = "<LS:369#>"
        UltraTab43.Text = "Cross"
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        UltraTab16.Appearance = Appearance5
        UltraTab16.Key = "Katalog"
        UltraTab16.TabPage = Me.UltraTabPageControl1
        UltraTab16.Tag = "<LS:370#>"
        UltraTab16.Text = "Katalog produktů"
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        UltraTab29.Appearance = Appearance6
        UltraTab29.Key = "Vlastnosti"
        UltraTab29.TabPage = Me.UltraTabPageControl3
        UltraTab29.Tag = "<LS:371#>"
        UltraTab29.Text = "Technické vlastnosti"
        Me.tbSearch.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab43, UltraTab16, UltraTab29})
        Me.tbSearch.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(1190, 268)
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(701, 285)
        '
        'UltraTabSharedControlsPage8
        '
        Me.UltraTabSharedControlsPage8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage8.Name = "UltraTabSharedControlsPage8"
        Me.UltraTabSharedControlsPage8.Size = New System.Drawing.Size(1192, 299)
        '
        'UltraTabPageControl30
        '
        Me.UltraTabPageControl30.Controls.Add(Me.wpnPoptavky)
        Me.UltraTabPageControl30.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl30.Name = "UltraTabPageControl30"
        Me.UltraTabPageControl30.Size = New System.Drawing.Size(1192, 299)
        '
        'wpnPoptavky
        '
        Me.wpnPoptavky.BackColor = System.Drawing.Color.WhiteSmoke
        Me.wpnPoptavky.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wpnPoptavky.Location = New System.Drawing.Point(0, 0)
        Me.wpnPoptavky.Name = "wpnPoptavky"
        Me.wpnPoptavky.Size = New System.Drawing.Size(1192, 299)
        Me.InboxControlStyler1.SetStyleSettings(Me.wpnPoptavky, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.wpnPoptavky.TabIndex = 1
        '
        'UltraTabPageControl31
        '
        Me.UltraTabPageControl31.Controls.Add(Me.wpnNabidky)
        Me.UltraTabPageControl31.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl31.Name = "UltraTabPageControl31"
        Me.UltraTabPageControl31.Size = New System.Drawing.Size(1192, 299)
        '
        'wpnNabidky
        '
        Me.wpnNabidky.BackColor = System.Drawing.Color.WhiteSmoke
        Me.wpnNabidky.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wpnNabidky.Location = New System.Drawing.Point(0, 0)
        Me.wpnNabidky.Name = "wpnNabidky"
        Me.wpnNabidky.Size = New System.Drawing.Size(1192, 299)
        Me.InboxControlStyler1.SetStyleSettings(Me.wpnNabidky, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.wpnNabidky.TabIndex = 2
        '
        'UltraTabPageControl32
        '
        Me.UltraTabPageControl32.Controls.Add(Me.wpnObjednavky)
        Me.UltraTabPageControl32.Location = New System.Drawing.Point(0, 29)
        Me.UltraTabPageControl32.Name = "UltraTabPageControl32"
        Me.UltraTabPageControl32.Size = New System.Drawing.Size(1192, 299)
        '
        'wpnObjednavky
        '
        Me.wpnObjednavky.BackColor = System.Drawing.Color.WhiteSmoke
        Me.wpnObjednavky.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wpnObjednavky.Location = New System.Drawing.Point(0, 0)
        Me.wpnObjednavky.Name = "wpnObjednavky"
        Me.wpnObjednavky.Size = New System.Drawing.Size(1192, 299)
        Me.InboxControlStyler1.SetStyleSettings(Me.wpnObjednavky, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.wpnObjednavky.TabIndex = 2
        '
        'UltraTabPageControl33
        '
        Me.UltraTabPageControl33.Controls.Add(Me.wpnVydejky)
        Me.UltraTabPageControl33.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl33.Name = "UltraTabPageControl33"
        Me.UltraTabPageControl33.Size = New System.Drawing.Size(1192, 299)
        '
        'wpnVydejky
        '
        Me.wpnVydejky.BackColor = System.Drawing.Color.WhiteSmoke
        Me.wpnVydejky.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wpnVydejky.Location = New System.Drawing.Point(0, 0)
        Me.wpnVydejky.Name = "wpnVydejky"
        Me.wpnVydejky.Size = New System.Drawing.Size(1192, 299)
        Me.InboxControlStyler1.SetStyleSettings(Me.wpnVydejky, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.wpnVydejky.TabIndex = 2
        '
        'UltraTabPageControl34
        '
        Me.UltraTabPageControl34.Controls.Add(Me.wpnDoklady)
        Me.UltraTabPageControl34.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl34.Name = "UltraTabPageControl34"
        Me.UltraTabPageControl34.Size = New System.Drawing.Size(1192, 299)
        '
        'wpnDoklady
        '
        Me.wpnDoklady.BackColor = System.Drawing.Color.WhiteSmoke
        Me.wpnDoklady.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wpnDoklady.Location = New System.Drawing.Point(0, 0)
        Me.wpnDoklady.Name = "wpnDoklady"
        Me.wpnDoklady.Size = New System.Drawing.Size(1192, 299)
        Me.InboxControlStyler1.SetStyleSettings(Me.wpnDoklady, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.wpnDoklady.TabIndex = 2
        '
        'UltraTabPageControl35
        '
        Me.UltraTabPageControl35.Controls.Add(Me.wpnNaklisty)
        Me.UltraTabPageControl35.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl35.Name = "UltraTabPageControl35"
        Me.UltraTabPageControl35.Size = New System.Drawing.Size(1192, 299)
        '
        'wpnNaklisty
        '
        Me.wpnNaklisty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.wpnNaklisty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wpnNaklisty.Location = New System.Drawing.Point(0, 0)
        Me.wpnNaklisty.Name = "wpnNaklisty"
        Me.wpnNaklisty.Size = New System.Drawing.Size(1192, 299)
        Me.InboxControlStyler1.SetStyleSettings(Me.wpnNaklisty, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.wpnNaklisty.TabIndex = 2
        '
        'UltraTabPageControl36
        '
        Me.UltraTabPageControl36.Controls.Add(Me.wpnReklamace)
        Me.UltraTabPageControl36.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl36.Name = "UltraTabPageControl36"
        Me.UltraTabPageControl36.Size = New System.Drawing.Size(1192, 299)
        '
        'wpnReklamace
        '
        Me.wpnReklamace.BackColor = System.Drawing.Color.WhiteSmoke
        Me.wpnReklamace.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wpnReklamace.Location = New System.Drawing.Point(0, 0)
        Me.wpnReklamace.Name = "wpnReklamace"
        Me.wpnReklamace.Size = New System.Drawing.Size(1192, 299)
        Me.InboxControlStyler1.SetStyleSettings(Me.wpnReklamace, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.wpnReklamace.TabIndex = 2
        '
        'UltraTabPageControl37
        '
        Me.UltraTabPageControl37.Controls.Add(Me.wpnZpetlisty)
        Me.UltraTabPageControl37.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl37.Name = "UltraTabPageControl37"
        Me.UltraTabPageControl37.Size = New System.Drawing.Size(1192, 299)
        '
        'wpnZpetlisty
        '
        Me.wpnZpetlisty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.wpnZpetlisty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wpnZpetlisty.Location = New System.Drawing.Point(0, 0)
        Me.wpnZpetlisty.Name = "wpnZpetlisty"
        Me.wpnZpetlisty.Size = New System.Drawing.Size(1192, 299)
        Me.InboxControlStyler1.SetStyleSettings(Me.wpnZpetlisty, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.wpnZpetlisty.TabIndex = 2
        '
        'UltraTabPageControl38
        '
        Me.UltraTabPageControl38.Controls.Add(Me.wpnObchpripady)
        Me.UltraTabPageControl38.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl38.Name = "UltraTabPageControl38"
        Me.UltraTabPageControl38.Size = New System.Drawing.Size(1192, 299)
        '
        'wpnObchpripady
        '
        Me.wpnObchpripady.BackColor = System.Drawing.Color.WhiteSmoke
        Me.wpnObchpripady.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wpnObchpripady.Location = New System.Drawing.Point(0, 0)
        Me.wpnObchpripady.Name = "wpnObchpripady"
        Me.wpnObchpripady.Size = New System.Drawing.Size(1192, 299)
        Me.InboxControlStyler1.SetStyleSettings(Me.wpnObchpripady, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.wpnObchpripady.TabIndex = 2
        '
        'UltraTabPageControl39
        '
        Me.UltraTabPageControl39.Controls.Add(Me.wpnCRM)
        Me.UltraTabPageControl39.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl39.Name = "UltraTabPageControl39"
        Me.UltraTabPageControl39.Size = New System.Drawing.Size(1192, 299)
        '
        'wpnCRM
        '
        Me.wpnCRM.BackColor = System.Drawing.Color.WhiteSmoke
        Me.wpnCRM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wpnCRM.Location = New System.Drawing.Point(0, 0)
        Me.wpnCRM.Name = "wpnCRM"
        Me.wpnCRM.Size = New System.Drawing.Size(1192, 299)
        Me.InboxControlStyler1.SetStyleSettings(Me.wpnCRM, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.wpnCRM.TabIndex = 2
        '
        'UltraTabPageControl40
        '
        Me.UltraTabPageControl40.Controls.Add(Me.wpnDokumenty)
        Me.UltraTabPageControl40.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl40.Name = "UltraTabPageControl40"
        Me.UltraTabPageControl40.Size = New System.Drawing.Size(1192, 299)
        '
        'wpnDokumenty
        '
        Me.wpnDokumenty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.wpnDokumenty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wpnDokumenty.Location = New System.Drawing.Point(0, 0)
        Me.wpnDokumenty.Name = "wpnDokumenty"
        Me.wpnDokumenty.Size = New System.Drawing.Size(1192, 299)
        Me.InboxControlStyler1.SetStyleSettings(Me.wpnDokumenty, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.wpnDokumenty.TabIndex = 2
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.CtlPhoneLine1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(517, 231)
        '
        'CtlPhoneLine1
        '
        Me.CtlPhoneLine1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPhoneLine1.Location = New System.Drawing.Point(0, 0)
        Me.CtlPhoneLine1.Name = "CtlPhoneLine1"
        Me.CtlPhoneLine1.Size = New System.Drawing.Size(517, 231)
        Me.CtlPhoneLine1.TabIndex = 341
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.pnLastCalls)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(517, 231)
        '
        'pnLastCalls
        '
        Me.pnLastCalls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnLastCalls.Location = New System.Drawing.Point(0, 0)
        Me.pnLastCalls.Name = "pnLastCalls"
        Me.pnLastCalls.Size = New System.Drawing.Size(517, 231)
        Me.InboxControlStyler1.SetStyleSettings(Me.pnLastCalls, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.pnLastCalls.TabIndex = 0
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.pnMissedCalls)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(517, 231)
        '
        'pnMissedCalls
        '
        Me.pnMissedCalls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnMissedCalls.Location = New System.Drawing.Point(0, 0)
        Me.pnMissedCalls.Name = "pnMissedCalls"
        Me.pnMissedCalls.Size = New System.Drawing.Size(517, 231)
        Me.InboxControlStyler1.SetStyleSettings(Me.pnMissedCalls, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.pnMissedCalls.TabIndex = 1
        '
        'UltraTabPageControl23
        '
        Me.UltraTabPageControl23.Controls.Add(Me.AX_Kontakty_Telefony_Full1)
        Me.UltraTabPageControl23.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl23.Name = "UltraTabPageControl23"
        Me.UltraTabPageControl23.Size = New System.Drawing.Size(517, 231)
        '
        'AX_Kontakty_Telefony_Full1
        '
        Me.AX_Kontakty_Telefony_Full1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Kontakty_Telefony_Full1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Kontakty_Telefony_Full1.Name = "AX_Kontakty_Telefony_Full1"
        Me.AX_Kontakty_Telefony_Full1.Size = New System.Drawing.Size(517, 231)
        Me.AX_Kontakty_Telefony_Full1.TabIndex = 0
        '
        'UltraTabPageControl24
        '
        Me.UltraTabPageControl24.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl24.Name = "UltraTabPageControl24"
        Me.UltraTabPageControl24.Size = New System.Drawing.Size(517, 231)
        '
        'UltraTabPageControl27
        '
        Me.UltraTabPageControl27.Controls.Add(Me.Kontakty_Vystrahy1)
        Me.UltraTabPageControl27.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl27.Name = "UltraTabPageControl27"
        Me.UltraTabPageControl27.Size = New System.Drawing.Size(517, 231)
        '
        'Kontakty_Vystrahy1
        '
        Me.Kontakty_Vystrahy1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Kontakty_Vystrahy1.Location = New System.Drawing.Point(0, 0)
        Me.Kontakty_Vystrahy1.Name = "Kontakty_Vystrahy1"
        Me.Kontakty_Vystrahy1.Size = New System.Drawing.Size(517, 231)
        Me.Kontakty_Vystrahy1.TabIndex = 0
        '
        'UltraTabPageControl25
        '
        Me.UltraTabPageControl25.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl25.Name = "UltraTabPageControl25"
        Me.UltraTabPageControl25.Size = New System.Drawing.Size(948, 198)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel1.Controls.Add(Me.pnContent)
        Me.Panel1.Controls.Add(Me.pnPartner_OtherInfo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 38)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1192, 667)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel1.TabIndex = 1
        '
        'pnContent
        '
        Me.pnContent.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnContent.Controls.Add(Me.tbbBottmWorkplace)
        Me.pnContent.Controls.Add(Me.Panel15)
        Me.pnContent.Controls.Add(Me.Panel14)
        Me.pnContent.Controls.Add(Me.Panel4)
        Me.pnContent.Controls.Add(Me.Panel6)
        Me.pnContent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnContent.Location = New System.Drawing.Point(0, 270)
        Me.pnContent.Name = "pnContent"
        Me.pnContent.Size = New System.Drawing.Size(1192, 397)
        Me.InboxControlStyler1.SetStyleSettings(Me.pnContent, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.pnContent.TabIndex = 351
        '
        'tbbBottmWorkplace
        '
        Me.tbbBottmWorkplace.AccessibleName = ""
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance7.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.BorderColor = System.Drawing.Color.Transparent
        Appearance7.FontData.BoldAsString = "False"
        Appearance7.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tbbBottmWorkplace.ActiveTabAppearance = Appearance7
        Appearance8.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance8.BorderColor = System.Drawing.Color.Transparent
        Appearance8.BorderColor2 = System.Drawing.Color.Transparent
        Appearance8.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance8.FontData.SizeInPoints = 10.0!
        Appearance8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.tbbBottmWorkplace.Appearance = Appearance8
        Me.tbbBottmWorkplace.AutoTranslate = True
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance9.BorderColor = System.Drawing.Color.Transparent
        Appearance9.BorderColor2 = System.Drawing.Color.Transparent
        Me.tbbBottmWorkplace.ClientAreaAppearance = Appearance9
        Me.tbbBottmWorkplace.Controls.Add(Me.UltraTabSharedControlsPage7)
        Me.tbbBottmWorkplace.Controls.Add(Me.UltraTabSharedControlsPage8)
        Me.tbbBottmWorkplace.Controls.Add(Me.UltraTabPageControl28)
        Me.tbbBottmWorkplace.Controls.Add(Me.UltraTabPageControl29)
        Me.tbbBottmWorkplace.Controls.Add(Me.UltraTabPageControl30)
        Me.tbbBottmWorkplace.Controls.Add(Me.UltraTabPageControl31)
        Me.tbbBottmWorkplace.Controls.Add(Me.UltraTabPageControl32)
        Me.tbbBottmWorkplace.Controls.Add(Me.UltraTabPageControl33)
        Me.tbbBottmWorkplace.Controls.Add(Me.UltraTabPageControl34)
        Me.tbbBottmWorkplace.Controls.Add(Me.UltraTabPageControl35)
        Me.tbbBottmWorkplace.Controls.Add(Me.UltraTabPageControl36)
        Me.tbbBottmWorkplace.Controls.Add(Me.UltraTabPageControl37)
        Me.tbbBottmWorkplace.Controls.Add(Me.UltraTabPageControl38)
        Me.tbbBottmWorkplace.Controls.Add(Me.UltraTabPageControl39)
        Me.tbbBottmWorkplace.Controls.Add(Me.UltraTabPageControl40)
        Me.tbbBottmWorkplace.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbbBottmWorkplace.Location = New System.Drawing.Point(0, 69)
        Me.tbbBottmWorkplace.Name = "tbbBottmWorkplace"
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance10.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance10.ForeColor = System.Drawing.Color.White
        Appearance10.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tbbBottmWorkplace.SelectedTabAppearance = Appearance10
        Me.tbbBottmWorkplace.SharedControlsPage = Me.UltraTabSharedControlsPage7
        Me.tbbBottmWorkplace.Size = New System.Drawing.Size(1192, 328)
        Me.tbbBottmWorkplace.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(5)
        Me.tbbBottmWorkplace.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(10)
        Me.tbbBottmWorkplace.Style = CType(5, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance11.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.tbbBottmWorkplace.TabHeaderAreaAppearance = Appearance11
        Me.tbbBottmWorkplace.TabIndex = 457
        Me.tbbBottmWorkplace.TabPadding = New System.Drawing.Size(0, 1)
        Me.tbbBottmWorkplace.TabPageMargins.Bottom = 0
        Me.tbbBottmWorkplace.TabPageMargins.Left = 0
        Me.tbbBottmWorkplace.TabPageMargins.Right = 0
        Me.tbbBottmWorkplace.TabPageMargins.Top = 5
        Appearance12.BorderColor = System.Drawing.Color.Transparent
        Appearance12.Image = My.Resources.Resources.shopping_cart__1_
        UltraTab44.Appearance = Appearance12
        UltraTab44.Key = "Kosik"
        UltraTab44.TabPage = Me.UltraTabPageControl29
        UltraTab44.Text = "Košík"
        UltraTab30.Key = "Hledani"
        UltraTab30.TabPage = Me.UltraTabPageControl28
        UltraTab30.Text = "Hledání"
        UltraTab31.Key = "NIC"
        UltraTab31.TabPage = Me.UltraTabSharedControlsPage8
        UltraTab31.Text = "--"
        UltraTab31.Visible = False
        UltraTab7.Key = "Poptavky"
        UltraTab7.TabPage = Me.UltraTabPageControl30
        UltraTab7.Text = "Poptávky"
        UltraTab7.Visible = False
        UltraTab8.Key = "Nabidky"
        UltraTab8.TabPage = Me.UltraTabPageControl31
        UltraTab8.Text = "Nabídky"
        UltraTab8.Visible = False
        UltraTab5.Key = "Objednavky"
        UltraTab5.TabPage = Me.UltraTabPageControl32
        UltraTab5.Text = "Objednávky"
        UltraTab17.Key = "Vydejky"
        UltraTab17.TabPage = Me.UltraTabPageControl33
        UltraTab17.Text = "Výdejky"
        UltraTab32.Key = "Doklady"
        UltraTab32.TabPage = Me.UltraTabPageControl34
        UltraTab32.Text = "Doklady"
        UltraTab33.Key = "Naklisty"
        UltraTab33.TabPage = Me.UltraTabPageControl35
        UltraTab33.Text = "Nák. listy"
        UltraTab34.Key = "Reklamace"
        UltraTab34.TabPage = Me.UltraTabPageControl36
        UltraTab34.Text = "Reklamace"
        UltraTab35.Key = "Zpetlisty"
        UltraTab35.TabPage = Me.UltraTabPageControl37
        UltraTab35.Text = "Zpět. listy"
        UltraTab36.Key = "Obchopripady"
        UltraTab36.TabPage = Me.UltraTabPageControl38
        UltraTab36.Text = "Obchodní případy"
        UltraTab36.Visible = False
        UltraTab37.Key = "Crm"
        UltraTab37.TabPage = Me.UltraTabPageControl39
        UltraTab37.Text = "CRM"
        UltraTab38.Key = "Dokumenty"
        UltraTab38.TabPage = Me.UltraTabPageControl40
        UltraTab38.Text = "Dokumenty"
        Me.tbbBottmWorkplace.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab44, UltraTab30, UltraTab31, UltraTab7, UltraTab8, UltraTab5, UltraTab17, UltraTab32, UltraTab33, UltraTab34, UltraTab35, UltraTab36, UltraTab37, UltraTab38})
        Me.tbbBottmWorkplace.UseAppStyling = False
        Me.tbbBottmWorkplace.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbbBottmWorkplace.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage7
        '
        Me.UltraTabSharedControlsPage7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage7.Name = "UltraTabSharedControlsPage7"
        Me.UltraTabSharedControlsPage7.Size = New System.Drawing.Size(1192, 299)
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.Location = New System.Drawing.Point(0, 62)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(1192, 7)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel15, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel15.TabIndex = 350
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.DimGray
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.Location = New System.Drawing.Point(0, 61)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(1192, 1)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel14, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel14.TabIndex = 349
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Panel4.Controls.Add(Me.Panel2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 1)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.Panel4.Size = New System.Drawing.Size(1192, 60)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel4, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel4.TabIndex = 347
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtHledat)
        Me.Panel2.Controls.Add(Me.Panel12)
        Me.Panel2.Controls.Add(Me.btnKatalog)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Controls.Add(Me.btnFullText)
        Me.Panel2.Controls.Add(Me.pnSearchCriteria)
        Me.Panel2.Controls.Add(Me.btnHide)
        Me.Panel2.Controls.Add(Me.Panel11)
        Me.Panel2.Controls.Add(Me.btnCross)
        Me.Panel2.Controls.Add(Me.Panel10)
        Me.Panel2.Controls.Add(Me.btnMinicross)
        Me.Panel2.Controls.Add(Me.Panel8)
        Me.Panel2.Controls.Add(Me.btnTecDoc)
        Me.Panel2.Controls.Add(Me.Panel7)
        Me.Panel2.Controls.Add(Me.btnOECenik)
        Me.Panel2.Controls.Add(Me.Panel13)
        Me.Panel2.Controls.Add(Me.btnHistory)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(5, 10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1182, 40)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel2, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel2.TabIndex = 352
        '
        'txtHledat
        '
        Me.txtHledat.AccessibleDescription = ""
        Me.txtHledat.AccessibleName = ""
        Me.txtHledat.BorderColor = System.Drawing.Color.Gray
        Me.txtHledat.BorderColor2 = System.Drawing.Color.Gray
        Me.txtHledat.BorderColor3DBase = System.Drawing.Color.Empty
        Me.txtHledat.BorderStyle = Infragistics.Win.UIElementBorderStyle.TwoColor
        Me.txtHledat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHledat.HeightAdded = 80
        Me.txtHledat.Location = New System.Drawing.Point(183, 0)
        Me.txtHledat.Margin = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.txtHledat.Name = "txtHledat"
        Me.txtHledat.Size = New System.Drawing.Size(501, 40)
        Me.txtHledat.TabIndex = 0
        '
        'Panel12
        '
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel12.Location = New System.Drawing.Point(684, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(5, 40)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel12, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel12.TabIndex = 358
        '
        'btnKatalog
        '
        Appearance13.BackColor = System.Drawing.Color.LightGray
        Appearance13.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance13.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance13.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance13.BorderColor = System.Drawing.Color.DarkGray
        Appearance13.FontData.BoldAsString = "False"
        Appearance13.TextHAlignAsString = "Center"
        Appearance13.TextVAlignAsString = "Middle"
        Me.btnKatalog.Appearance = Appearance13
        Me.btnKatalog.AutoTranslate = True
        Me.btnKatalog.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnKatalog.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnKatalog.Checked = False
        Me.btnKatalog.Dock = System.Windows.Forms.DockStyle.Right
        Appearance14.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance14.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance14.ForeColor = System.Drawing.Color.White
        Me.btnKatalog.HotTrackAppearance = Appearance14
        Me.btnKatalog.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnKatalog.Location = New System.Drawing.Point(689, 0)
        Me.btnKatalog.Name = "btnKatalog"
        Me.btnKatalog.Size = New System.Drawing.Size(70, 40)
        Me.btnKatalog.TabIndex = 350
        Me.btnKatalog.Text = "Katalog (Enter)"
        Me.btnKatalog.UseAppStyling = False
        Me.btnKatalog.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnKatalog.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel5
        '
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel5.Location = New System.Drawing.Point(759, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(5, 40)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel5, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel5.TabIndex = 362
        '
        'btnFullText
        '
        Appearance15.BackColor = System.Drawing.Color.LightGray
        Appearance15.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance15.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance15.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance15.BorderColor = System.Drawing.Color.DarkGray
        Appearance15.FontData.BoldAsString = "False"
        Appearance15.TextHAlignAsString = "Center"
        Appearance15.TextVAlignAsString = "Middle"
        Me.btnFullText.Appearance = Appearance15
        Me.btnFullText.AutoTranslate = True
        Me.btnFullText.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnFullText.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnFullText.Checked = False
        Me.btnFullText.Dock = System.Windows.Forms.DockStyle.Right
        Appearance16.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance16.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance16.ForeColor = System.Drawing.Color.White
        Me.btnFullText.HotTrackAppearance = Appearance16
        Me.btnFullText.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnFullText.Location = New System.Drawing.Point(764, 0)
        Me.btnFullText.Name = "btnFullText"
        Me.btnFullText.Size = New System.Drawing.Size(70, 40)
        Me.btnFullText.TabIndex = 361
        Me.btnFullText.Text = "Full-text (F5)"
        Me.btnFullText.UseAppStyling = False
        Me.btnFullText.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnFullText.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'pnSearchCriteria
        '
        Me.pnSearchCriteria.BackColor = System.Drawing.Color.Transparent
        Me.pnSearchCriteria.Controls.Add(Me.CboHledatKde)
        Me.pnSearchCriteria.Controls.Add(Me.cboHledatJak)
        Me.pnSearchCriteria.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnSearchCriteria.Location = New System.Drawing.Point(38, 0)
        Me.pnSearchCriteria.Name = "pnSearchCriteria"
        Me.pnSearchCriteria.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.pnSearchCriteria.Size = New System.Drawing.Size(145, 40)
        Me.InboxControlStyler1.SetStyleSettings(Me.pnSearchCriteria, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.pnSearchCriteria.TabIndex = 344
        '
        'CboHledatKde
        '
        Me.CboHledatKde.AccessibleDescription = "Editors_Admin"
        Me.CboHledatKde.AccessibleName = "Editors_Admin"
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Appearance17.BorderColor = System.Drawing.Color.Transparent
        Appearance17.ForeColor = System.Drawing.Color.White
        Me.CboHledatKde.Appearance = Appearance17
        Me.CboHledatKde.BackColor = System.Drawing.Color.Transparent
        Me.CboHledatKde.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Appearance18.ForeColor = System.Drawing.Color.White
        Me.CboHledatKde.ButtonAppearance = Appearance18
        Me.CboHledatKde.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CboHledatKde.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.CboHledatKde.Dock = System.Windows.Forms.DockStyle.Top
        Me.CboHledatKde.DropDownButtonAlignment = Infragistics.Win.ButtonAlignment.Right
        Me.CboHledatKde.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboHledatKde.Location = New System.Drawing.Point(5, 0)
        Me.CboHledatKde.Name = "CboHledatKde"
        Me.CboHledatKde.Size = New System.Drawing.Size(135, 19)
        Me.CboHledatKde.TabIndex = 343
        Me.CboHledatKde.TabStop = False
        Me.CboHledatKde.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboHledatJak
        '
        Me.cboHledatJak.AccessibleDescription = "Editors_Admin"
        Me.cboHledatJak.AccessibleName = "Editors_Admin"
        Appearance19.BackColor = System.Drawing.Color.Transparent
        Appearance19.BorderColor = System.Drawing.Color.Transparent
        Appearance19.ForeColor = System.Drawing.Color.White
        Me.cboHledatJak.Appearance = Appearance19
        Me.cboHledatJak.BackColor = System.Drawing.Color.Transparent
        Me.cboHledatJak.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Appearance20.ForeColor = System.Drawing.Color.White
        Me.cboHledatJak.ButtonAppearance = Appearance20
        Me.cboHledatJak.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.cboHledatJak.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboHledatJak.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.cboHledatJak.DropDownButtonAlignment = Infragistics.Win.ButtonAlignment.Right
        Me.cboHledatJak.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboHledatJak.Location = New System.Drawing.Point(5, 21)
        Me.cboHledatJak.Name = "cboHledatJak"
        Me.cboHledatJak.Size = New System.Drawing.Size(135, 19)
        Me.cboHledatJak.TabIndex = 342
        Me.cboHledatJak.TabStop = False
        Me.cboHledatJak.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnHide
        '
        Appearance21.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        Appearance21.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance21.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance21.TextHAlignAsString = "Center"
        Appearance21.TextVAlignAsString = "Middle"
        Me.btnHide.Appearance = Appearance21
        Me.btnHide.AutoTranslate = True
        Me.btnHide.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnHide.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnHide.Font = New System.Drawing.Font("Webdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnHide.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnHide.Location = New System.Drawing.Point(0, 0)
        Me.btnHide.Name = "btnHide"
        Me.btnHide.ShowFocusRect = False
        Me.btnHide.ShowOutline = False
        Me.btnHide.Size = New System.Drawing.Size(38, 40)
        Me.btnHide.TabIndex = 1
        Me.btnHide.TabStop = False
        Me.btnHide.UseAppStyling = False
        Me.btnHide.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel11
        '
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel11.Location = New System.Drawing.Point(834, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(5, 40)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel11, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel11.TabIndex = 357
        '
        'btnCross
        '
        Appearance22.BackColor = System.Drawing.Color.LightGray
        Appearance22.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance22.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance22.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance22.BorderColor = System.Drawing.Color.DarkGray
        Appearance22.FontData.BoldAsString = "False"
        Appearance22.TextHAlignAsString = "Center"
        Appearance22.TextVAlignAsString = "Middle"
        Me.btnCross.Appearance = Appearance22
        Me.btnCross.AutoTranslate = True
        Me.btnCross.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnCross.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnCross.Checked = False
        Me.btnCross.Dock = System.Windows.Forms.DockStyle.Right
        Appearance23.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance23.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance23.ForeColor = System.Drawing.Color.White
        Me.btnCross.HotTrackAppearance = Appearance23
        Me.btnCross.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnCross.Location = New System.Drawing.Point(839, 0)
        Me.btnCross.Name = "btnCross"
        Me.btnCross.Size = New System.Drawing.Size(70, 40)
        Me.btnCross.TabIndex = 355
        Me.btnCross.Text = "Cross   (F6)"
        Me.btnCross.UseAppStyling = False
        Me.btnCross.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnCross.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel10
        '
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel10.Location = New System.Drawing.Point(909, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(5, 40)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel10, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel10.TabIndex = 356
        '
        'btnMinicross
        '
        Appearance24.BackColor = System.Drawing.Color.LightGray
        Appearance24.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance24.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance24.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance24.BorderColor = System.Drawing.Color.DarkGray
        Appearance24.FontData.BoldAsString = "False"
        Appearance24.TextHAlignAsString = "Center"
        Appearance24.TextVAlignAsString = "Middle"
        Me.btnMinicross.Appearance = Appearance24
        Me.btnMinicross.AutoTranslate = True
        Me.btnMinicross.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnMinicross.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnMinicross.Checked = False
        Me.btnMinicross.Dock = System.Windows.Forms.DockStyle.Right
        Appearance25.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance25.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance25.ForeColor = System.Drawing.Color.White
        Me.btnMinicross.HotTrackAppearance = Appearance25
        Me.btnMinicross.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnMinicross.Location = New System.Drawing.Point(914, 0)
        Me.btnMinicross.Name = "btnMinicross"
        Me.btnMinicross.Size = New System.Drawing.Size(70, 40)
        Me.btnMinicross.TabIndex = 354
        Me.btnMinicross.Text = "Minicross (F7)"
        Me.btnMinicross.UseAppStyling = False
        Me.btnMinicross.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnMinicross.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel8
        '
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel8.Location = New System.Drawing.Point(984, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(5, 40)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel8, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel8.TabIndex = 353
        '
        'btnTecDoc
        '
        Appearance26.BackColor = System.Drawing.Color.LightGray
        Appearance26.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance26.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance26.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance26.BorderColor = System.Drawing.Color.DarkGray
        Appearance26.FontData.BoldAsString = "False"
        Appearance26.TextHAlignAsString = "Center"
        Appearance26.TextVAlignAsString = "Middle"
        Me.btnTecDoc.Appearance = Appearance26
        Me.btnTecDoc.AutoTranslate = True
        Me.btnTecDoc.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnTecDoc.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnTecDoc.Checked = False
        Me.btnTecDoc.Dock = System.Windows.Forms.DockStyle.Right
        Appearance27.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance27.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance27.ForeColor = System.Drawing.Color.White
        Me.btnTecDoc.HotTrackAppearance = Appearance27
        Me.btnTecDoc.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnTecDoc.Location = New System.Drawing.Point(989, 0)
        Me.btnTecDoc.Name = "btnTecDoc"
        Me.btnTecDoc.Size = New System.Drawing.Size(70, 40)
        Me.btnTecDoc.TabIndex = 351
        Me.btnTecDoc.Text = "TecDoc (F8)"
        Me.btnTecDoc.UseAppStyling = False
        Me.btnTecDoc.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnTecDoc.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Panel9)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel7.Location = New System.Drawing.Point(1059, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(5, 40)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel7, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel7.TabIndex = 352
        '
        'Panel9
        '
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(5, 40)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel9, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel9.TabIndex = 353
        '
        'btnOECenik
        '
        Appearance28.BackColor = System.Drawing.Color.LightGray
        Appearance28.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance28.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance28.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance28.BorderColor = System.Drawing.Color.DarkGray
        Appearance28.FontData.BoldAsString = "False"
        Appearance28.TextHAlignAsString = "Center"
        Appearance28.TextVAlignAsString = "Middle"
        Me.btnOECenik.Appearance = Appearance28
        Me.btnOECenik.AutoTranslate = True
        Me.btnOECenik.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnOECenik.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnOECenik.Checked = False
        Me.btnOECenik.Dock = System.Windows.Forms.DockStyle.Right
        Appearance29.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance29.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance29.ForeColor = System.Drawing.Color.White
        Me.btnOECenik.HotTrackAppearance = Appearance29
        Me.btnOECenik.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnOECenik.Location = New System.Drawing.Point(1064, 0)
        Me.btnOECenik.Name = "btnOECenik"
        Me.btnOECenik.Size = New System.Drawing.Size(70, 40)
        Me.btnOECenik.TabIndex = 7
        Me.btnOECenik.Text = "Ceník OE (F9)"
        Me.btnOECenik.UseAppStyling = False
        Me.btnOECenik.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnOECenik.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel13
        '
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel13.Location = New System.Drawing.Point(1134, 0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(5, 40)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel13, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel13.TabIndex = 360
        '
        'btnHistory
        '
        Appearance30.BackColor = System.Drawing.Color.LightGray
        Appearance30.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance30.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance30.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance30.BorderColor = System.Drawing.Color.DarkGray
        Appearance30.FontData.BoldAsString = "False"
        Appearance30.Image = CType(resources.GetObject("Appearance30.Image"), Object)
        Appearance30.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance30.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance30.TextHAlignAsString = "Center"
        Appearance30.TextVAlignAsString = "Middle"
        Me.btnHistory.Appearance = Appearance30
        Me.btnHistory.AutoTranslate = False
        Me.btnHistory.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnHistory.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnHistory.Checked = False
        Me.btnHistory.Dock = System.Windows.Forms.DockStyle.Right
        Appearance31.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance31.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance31.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance31.ForeColor = System.Drawing.Color.White
        Me.btnHistory.HotTrackAppearance = Appearance31
        Me.btnHistory.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnHistory.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnHistory.Location = New System.Drawing.Point(1139, 0)
        Me.btnHistory.Name = "btnHistory"
        Me.btnHistory.Size = New System.Drawing.Size(43, 40)
        Me.btnHistory.TabIndex = 359
        Me.btnHistory.Text = " "
        Me.btnHistory.UseAppStyling = False
        Me.btnHistory.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnHistory.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.DimGray
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1192, 1)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel6, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel6.TabIndex = 348
        '
        'pnPartner_OtherInfo
        '
        Me.pnPartner_OtherInfo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnPartner_OtherInfo.Controls.Add(Me.Panel3)
        Me.pnPartner_OtherInfo.Controls.Add(Me.CtlPartnerSellInfo1)
        Me.pnPartner_OtherInfo.Controls.Add(Me.CtlPartnerCreditInfo1)
        Me.pnPartner_OtherInfo.Controls.Add(Me.AX_Zakaznik1)
        Me.pnPartner_OtherInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnPartner_OtherInfo.Location = New System.Drawing.Point(0, 0)
        Me.pnPartner_OtherInfo.Name = "pnPartner_OtherInfo"
        Me.pnPartner_OtherInfo.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.pnPartner_OtherInfo.Size = New System.Drawing.Size(1192, 270)
        Me.InboxControlStyler1.SetStyleSettings(Me.pnPartner_OtherInfo, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.pnPartner_OtherInfo.TabIndex = 341
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.tbPhones_Customer)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(659, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel3.Size = New System.Drawing.Size(523, 270)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel3, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel3.TabIndex = 340
        '
        'tbPhones_Customer
        '
        Me.tbPhones_Customer.AccessibleName = ""
        Appearance32.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance32.BackColor2 = System.Drawing.Color.White
        Appearance32.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance32.BorderColor = System.Drawing.Color.DarkGray
        Appearance32.FontData.BoldAsString = "True"
        Appearance32.FontData.Name = "Tahoma"
        Me.tbPhones_Customer.ActiveTabAppearance = Appearance32
        Appearance33.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance33.BorderColor = System.Drawing.Color.Silver
        Me.tbPhones_Customer.Appearance = Appearance33
        Me.tbPhones_Customer.AutoTranslate = True
        Appearance34.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance34.BorderColor = System.Drawing.Color.DarkGray
        Me.tbPhones_Customer.ClientAreaAppearance = Appearance34
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl2)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl5)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl6)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl23)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl24)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl27)
        Me.tbPhones_Customer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbPhones_Customer.Location = New System.Drawing.Point(2, 2)
        Me.tbPhones_Customer.Name = "tbPhones_Customer"
        Me.tbPhones_Customer.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tbPhones_Customer.Size = New System.Drawing.Size(519, 266)
        Me.tbPhones_Customer.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance35.BackColor = System.Drawing.SystemColors.Control
        Me.tbPhones_Customer.TabHeaderAreaAppearance = Appearance35
        Me.tbPhones_Customer.TabIndex = 341
        Me.tbPhones_Customer.TabPadding = New System.Drawing.Size(2, 8)
        UltraTab3.Key = "LineState"
        UltraTab3.TabPage = Me.UltraTabPageControl2
        UltraTab3.Tag = "<LS:352#>"
        UltraTab3.Text = "Stav linek"
        UltraTab4.Key = "LineLastCalls"
        UltraTab4.TabPage = Me.UltraTabPageControl6
        UltraTab4.Tag = "<LS:353#>"
        UltraTab4.Text = "Poslední hovory"
        UltraTab6.Key = "LineMissedCalls"
        UltraTab6.TabPage = Me.UltraTabPageControl5
        UltraTab6.Tag = "<LS:354#>"
        UltraTab6.Text = "Zmeškané hovory"
        UltraTab48.Key = "Kontakty"
        UltraTab48.TabPage = Me.UltraTabPageControl23
        UltraTab48.Tag = "<LS:355#>"
        UltraTab48.Text = "Kontakty"
        UltraTab45.Key = "Osoby"
        UltraTab45.TabPage = Me.UltraTabPageControl24
        UltraTab45.Tag = "<LS:356#>"
        UltraTab45.Text = "Osoby"
        UltraTab45.Visible = False
        Appearance36.Image = CType(resources.GetObject("Appearance36.Image"), Object)
        UltraTab15.Appearance = Appearance36
        UltraTab15.Key = "Vystrahy"
        UltraTab15.TabPage = Me.UltraTabPageControl27
        UltraTab15.Text = "Výstrahy"
        UltraTab15.Visible = False
        Me.tbPhones_Customer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab4, UltraTab6, UltraTab48, UltraTab45, UltraTab15})
        Me.tbPhones_Customer.TabStop = False
        Me.tbPhones_Customer.UseAppStyling = False
        Me.tbPhones_Customer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPhones_Customer.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(517, 231)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'CtlPartnerSellInfo1
        '
        Me.CtlPartnerSellInfo1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CtlPartnerSellInfo1.Dock = System.Windows.Forms.DockStyle.Left
        Me.CtlPartnerSellInfo1.Location = New System.Drawing.Point(535, 0)
        Me.CtlPartnerSellInfo1.Name = "CtlPartnerSellInfo1"
        Me.CtlPartnerSellInfo1.Padding = New System.Windows.Forms.Padding(2, 5, 5, 5)
        Me.CtlPartnerSellInfo1.Size = New System.Drawing.Size(124, 270)
        Me.CtlPartnerSellInfo1.TabIndex = 2
        '
        'CtlPartnerCreditInfo1
        '
        Me.CtlPartnerCreditInfo1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CtlPartnerCreditInfo1.Dock = System.Windows.Forms.DockStyle.Left
        Me.CtlPartnerCreditInfo1.Location = New System.Drawing.Point(420, 0)
        Me.CtlPartnerCreditInfo1.Name = "CtlPartnerCreditInfo1"
        Me.CtlPartnerCreditInfo1.Padding = New System.Windows.Forms.Padding(5)
        Me.CtlPartnerCreditInfo1.Size = New System.Drawing.Size(115, 270)
        Me.CtlPartnerCreditInfo1.TabIndex = 1
        '
        'AX_Zakaznik1
        '
        Me.AX_Zakaznik1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.AX_Zakaznik1.Dock = System.Windows.Forms.DockStyle.Left
        Me.AX_Zakaznik1.HledanyText = ""
        Me.AX_Zakaznik1.HoldSearchHistory = False
        Me.AX_Zakaznik1.IDKontakt = -1
        Me.AX_Zakaznik1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Zakaznik1.Name = "AX_Zakaznik1"
        Me.AX_Zakaznik1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.AX_Zakaznik1.Popisek_NazevFirmy = "Název :"
        Me.AX_Zakaznik1.Size = New System.Drawing.Size(420, 270)
        Me.AX_Zakaznik1.TabIndex = 0
        Me.AX_Zakaznik1.ToolsVisible = True
        Me.AX_Zakaznik1.ViewAddButton = True
        Me.AX_Zakaznik1.ViewAdresa = True
        Me.AX_Zakaznik1.ViewBankUcty = True
        Me.AX_Zakaznik1.ViewClearButton = True
        Me.AX_Zakaznik1.ViewDopravy = True
        Me.AX_Zakaznik1.ViewFormyUhrady = True
        Me.AX_Zakaznik1.ViewHledani = True
        Me.AX_Zakaznik1.ViewIcoDic = True
        Me.AX_Zakaznik1.ViewLokace = False
        Me.AX_Zakaznik1.ViewMena = False
        Me.AX_Zakaznik1.ViewMesto = True
        Me.AX_Zakaznik1.ViewNazev = True
        Me.AX_Zakaznik1.ViewPrijemce = True
        Me.AX_Zakaznik1.ViewProvozovny = True
        Me.AX_Zakaznik1.ViewStat = True
        Me.AX_Zakaznik1.ViewVystrahy = True
        Me.AX_Zakaznik1.ViewZkratka = True
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.FilesDokumenty)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(447, 270)
        '
        'FilesDokumenty
        '
        Me.FilesDokumenty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FilesDokumenty.IDDokument = -1
        Me.FilesDokumenty.IDTypDokumentu = CType(-1, Core.IO.Files.Enums.AttachDocType)
        Me.FilesDokumenty.Location = New System.Drawing.Point(0, 0)
        Me.FilesDokumenty.Name = "FilesDokumenty"
        Me.FilesDokumenty.Size = New System.Drawing.Size(447, 270)
        Me.FilesDokumenty.TabIndex = 4
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(447, 270)
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(447, 270)
        '
        'UltraTabPageControl26
        '
        Me.UltraTabPageControl26.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl26.Name = "UltraTabPageControl26"
        Me.UltraTabPageControl26.Size = New System.Drawing.Size(948, 198)
        '
        'pnMinimized
        '
        Me.pnMinimized.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnMinimized.Controls.Add(Me.btnKartaMinimized)
        Me.pnMinimized.Controls.Add(Me.lblMinimizedPaymentType)
        Me.pnMinimized.Controls.Add(Me.MenuSplitterV3)
        Me.pnMinimized.Controls.Add(Me.lblMinimizedPriceLevel)
        Me.pnMinimized.Controls.Add(Me.MenuSplitterV2)
        Me.pnMinimized.Controls.Add(Me.lblMinimizedPartner)
        Me.pnMinimized.Controls.Add(Me.ILabel1)
        Me.pnMinimized.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnMinimized.Location = New System.Drawing.Point(0, 10)
        Me.pnMinimized.Name = "pnMinimized"
        Me.pnMinimized.Padding = New System.Windows.Forms.Padding(10, 0, 0, 4)
        Me.pnMinimized.Size = New System.Drawing.Size(1192, 28)
        Me.InboxControlStyler1.SetStyleSettings(Me.pnMinimized, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.pnMinimized.TabIndex = 3
        Me.pnMinimized.Visible = False
        '
        'btnKartaMinimized
        '
        Appearance37.BackColor = System.Drawing.Color.LightGray
        Appearance37.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance37.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance37.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance37.BorderColor = System.Drawing.Color.DarkGray
        Appearance37.FontData.BoldAsString = "False"
        Appearance37.TextHAlignAsString = "Center"
        Appearance37.TextVAlignAsString = "Middle"
        Me.btnKartaMinimized.Appearance = Appearance37
        Me.btnKartaMinimized.AutoTranslate = True
        Me.btnKartaMinimized.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnKartaMinimized.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnKartaMinimized.Checked = False
        Me.btnKartaMinimized.Dock = System.Windows.Forms.DockStyle.Left
        Appearance38.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance38.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance38.ForeColor = System.Drawing.Color.White
        Me.btnKartaMinimized.HotTrackAppearance = Appearance38
        Me.btnKartaMinimized.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnKartaMinimized.Location = New System.Drawing.Point(343, 0)
        Me.btnKartaMinimized.Name = "btnKartaMinimized"
        Me.btnKartaMinimized.Size = New System.Drawing.Size(60, 24)
        Me.btnKartaMinimized.TabIndex = 351
        Me.btnKartaMinimized.Text = "Karta"
        Me.btnKartaMinimized.UseAppStyling = False
        Me.btnKartaMinimized.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnKartaMinimized.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnKartaMinimized.Visible = False
        '
        'lblMinimizedPaymentType
        '
        Appearance39.FontData.BoldAsString = "False"
        Appearance39.FontData.SizeInPoints = 9.0!
        Appearance39.ForeColor = System.Drawing.Color.DimGray
        Appearance39.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance39.TextHAlignAsString = "Left"
        Appearance39.TextVAlignAsString = "Middle"
        Me.lblMinimizedPaymentType.Appearance = Appearance39
        Me.lblMinimizedPaymentType.AutoSize = True
        Me.lblMinimizedPaymentType.AutoTranslate = True
        Me.lblMinimizedPaymentType.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMinimizedPaymentType.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblMinimizedPaymentType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblMinimizedPaymentType.ForeColor = System.Drawing.Color.Gray
        Me.lblMinimizedPaymentType.Location = New System.Drawing.Point(216, 0)
        Me.lblMinimizedPaymentType.Name = "lblMinimizedPaymentType"
        Me.lblMinimizedPaymentType.Padding = New System.Drawing.Size(5, 0)
        Me.lblMinimizedPaymentType.Size = New System.Drawing.Size(127, 24)
        Me.lblMinimizedPaymentType.TabIndex = 239
        Me.lblMinimizedPaymentType.Tag = ""
        Me.lblMinimizedPaymentType.Text = "Převodním příkazem"
        Me.lblMinimizedPaymentType.WrapText = False
        '
        'MenuSplitterV3
        '
        Me.MenuSplitterV3.BackColor = System.Drawing.Color.Transparent
        Me.MenuSplitterV3.Dock = System.Windows.Forms.DockStyle.Left
        Me.MenuSplitterV3.Location = New System.Drawing.Point(214, 0)
        Me.MenuSplitterV3.Name = "MenuSplitterV3"
        Me.MenuSplitterV3.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.MenuSplitterV3.PaddingBottom = 4
        Me.MenuSplitterV3.PaddingTop = 4
        Me.MenuSplitterV3.PanelColor1 = System.Drawing.Color.WhiteSmoke
        Me.MenuSplitterV3.PanelColor2 = System.Drawing.Color.Silver
        Me.MenuSplitterV3.Size = New System.Drawing.Size(2, 24)
        Me.MenuSplitterV3.TabIndex = 238
        '
        'lblMinimizedPriceLevel
        '
        Appearance40.FontData.BoldAsString = "False"
        Appearance40.FontData.SizeInPoints = 9.0!
        Appearance40.ForeColor = System.Drawing.Color.DimGray
        Appearance40.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance40.TextHAlignAsString = "Left"
        Appearance40.TextVAlignAsString = "Middle"
        Me.lblMinimizedPriceLevel.Appearance = Appearance40
        Me.lblMinimizedPriceLevel.AutoSize = True
        Me.lblMinimizedPriceLevel.AutoTranslate = True
        Me.lblMinimizedPriceLevel.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMinimizedPriceLevel.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblMinimizedPriceLevel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblMinimizedPriceLevel.ForeColor = System.Drawing.Color.Gray
        Me.lblMinimizedPriceLevel.Location = New System.Drawing.Point(174, 0)
        Me.lblMinimizedPriceLevel.Name = "lblMinimizedPriceLevel"
        Me.lblMinimizedPriceLevel.Padding = New System.Drawing.Size(5, 0)
        Me.lblMinimizedPriceLevel.Size = New System.Drawing.Size(40, 24)
        Me.lblMinimizedPriceLevel.TabIndex = 237
        Me.lblMinimizedPriceLevel.Tag = ""
        Me.lblMinimizedPriceLevel.Text = "OC1"
        Me.lblMinimizedPriceLevel.WrapText = False
        '
        'MenuSplitterV2
        '
        Me.MenuSplitterV2.BackColor = System.Drawing.Color.Transparent
        Me.MenuSplitterV2.Dock = System.Windows.Forms.DockStyle.Left
        Me.MenuSplitterV2.Location = New System.Drawing.Point(172, 0)
        Me.MenuSplitterV2.Name = "MenuSplitterV2"
        Me.MenuSplitterV2.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.MenuSplitterV2.PaddingBottom = 4
        Me.MenuSplitterV2.PaddingTop = 4
        Me.MenuSplitterV2.PanelColor1 = System.Drawing.Color.WhiteSmoke
        Me.MenuSplitterV2.PanelColor2 = System.Drawing.Color.Silver
        Me.MenuSplitterV2.Size = New System.Drawing.Size(2, 24)
        Me.MenuSplitterV2.TabIndex = 235
        '
        'lblMinimizedPartner
        '
        Appearance41.FontData.BoldAsString = "True"
        Appearance41.FontData.SizeInPoints = 9.0!
        Appearance41.ForeColor = System.Drawing.Color.Black
        Appearance41.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance41.TextHAlignAsString = "Left"
        Appearance41.TextVAlignAsString = "Middle"
        Me.lblMinimizedPartner.Appearance = Appearance41
        Me.lblMinimizedPartner.AutoSize = True
        Me.lblMinimizedPartner.AutoTranslate = True
        Me.lblMinimizedPartner.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMinimizedPartner.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblMinimizedPartner.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblMinimizedPartner.ForeColor = System.Drawing.Color.Gray
        Me.lblMinimizedPartner.Location = New System.Drawing.Point(71, 0)
        Me.lblMinimizedPartner.Name = "lblMinimizedPartner"
        Me.lblMinimizedPartner.Padding = New System.Drawing.Size(5, 0)
        Me.lblMinimizedPartner.Size = New System.Drawing.Size(101, 24)
        Me.lblMinimizedPartner.TabIndex = 234
        Me.lblMinimizedPartner.Tag = ""
        Me.lblMinimizedPartner.Text = "Jan Novák"
        Me.lblMinimizedPartner.WrapText = False
        '
        'ILabel1
        '
        Appearance42.FontData.BoldAsString = "False"
        Appearance42.FontData.SizeInPoints = 9.0!
        Appearance42.ForeColor = System.Drawing.Color.Black
        Appearance42.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance42.TextHAlignAsString = "Left"
        Appearance42.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance42
        Me.ILabel1.AutoSize = True
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ILabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel1.ForeColor = System.Drawing.Color.Gray
        Me.ILabel1.Location = New System.Drawing.Point(10, 0)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(61, 24)
        Me.ILabel1.TabIndex = 232
        Me.ILabel1.Tag = "<LS:344#>"
        Me.ILabel1.Text = "Zákazník :"
        Me.ILabel1.WrapText = False
        '
        'UltraLabel1
        '
        Appearance43.BackColor = System.Drawing.Color.White
        Appearance43.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraLabel1.Appearance = Appearance43
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(1192, 10)
        Me.UltraLabel1.TabIndex = 2
        Me.UltraLabel1.UseAppStyling = False
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frmContactCenter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1192, 705)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnMinimized)
        Me.Controls.Add(Me.UltraLabel1)
        Me.KeyPreview = True
        Me.Name = "frmContactCenter"
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Tag = "<LS:343#>"
        Me.Text = "Kontaktní centrum (Manager)"
        Me.UltraTabPageControl11.ResumeLayout(False)
        Me.UltraTabPageControl29.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.UltraTabPageControl28.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        CType(Me.tbSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbSearch.ResumeLayout(False)
        Me.UltraTabPageControl30.ResumeLayout(False)
        Me.UltraTabPageControl31.ResumeLayout(False)
        Me.UltraTabPageControl32.ResumeLayout(False)
        Me.UltraTabPageControl33.ResumeLayout(False)
        Me.UltraTabPageControl34.ResumeLayout(False)
        Me.UltraTabPageControl35.ResumeLayout(False)
        Me.UltraTabPageControl36.ResumeLayout(False)
        Me.UltraTabPageControl37.ResumeLayout(False)
        Me.UltraTabPageControl38.ResumeLayout(False)
        Me.UltraTabPageControl39.ResumeLayout(False)
        Me.UltraTabPageControl40.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl23.ResumeLayout(False)
        Me.UltraTabPageControl27.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.pnContent.ResumeLayout(False)
        CType(Me.tbbBottmWorkplace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbbBottmWorkplace.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.pnSearchCriteria.ResumeLayout(False)
        Me.pnSearchCriteria.PerformLayout()
        CType(Me.CboHledatKde, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboHledatJak, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.pnPartner_OtherInfo.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPhones_Customer.ResumeLayout(False)
        Me.UltraTabPageControl7.ResumeLayout(False)
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnMinimized.ResumeLayout(False)
        Me.pnMinimized.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
