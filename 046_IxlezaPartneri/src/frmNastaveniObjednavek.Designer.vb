<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNastaveniObjednavek
    Inherits Ixleza.Controls.NForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Profily")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNastaveniObjednavek))
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.utpBasic = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlOrderConfigStandard1 = New Ixleza.Partneri.ctlOrderConfigStandard()
        Me.utpSecurity = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlOrderConfigIntraday1 = New Ixleza.Partneri.ctlOrderConfigIntraday()
        Me.utpInformations = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlOrderConfigStock1 = New Ixleza.Partneri.ctlOrderConfigStock()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlOrderConfigStockProducent1 = New Ixleza.Partneri.ctlOrderConfigStockProducent()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlOrderConfigPersonalFast1 = New Ixleza.Partneri.ctlOrderConfigPersonalFast()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cboProfil = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.optProfile = New Ixleza.Controls.IStandardOption()
        Me.chkOsobni = New Ixleza.Controls.IStandardCheckBox()
        Me.chkSkladoveVyrobce = New Ixleza.Controls.IStandardCheckBox()
        Me.MenuSplitterH2 = New Ixleza.Controls.MenuSplitterH()
        Me.cboProvozovna = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.IButton1 = New Ixleza.Controls.IStandardButton()
        Me.chkIntradenni = New Ixleza.Controls.IStandardCheckBox()
        Me.chkSkladove = New Ixleza.Controls.IStandardCheckBox()
        Me.chkBezne = New Ixleza.Controls.IStandardCheckBox()
        Me.OptCustom = New Ixleza.Controls.IStandardOption()
        Me.OprStandard = New Ixleza.Controls.IStandardOption()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.tbDefault = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.utpBasic.SuspendLayout()
        Me.utpSecurity.SuspendLayout()
        Me.utpInformations.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.cboProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOsobni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSkladoveVyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboProvozovna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIntradenni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSkladove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBezne, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.tbDefault, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDefault.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.ILabel1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(800, 327)
        '
        'ILabel1
        '
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance1
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ILabel1.Location = New System.Drawing.Point(0, 0)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(800, 327)
        Me.ILabel1.TabIndex = 0
        Me.ILabel1.Text = "S aktuálním nastavením objednávek není dostupné žádné další nastavení. Další možn" & _
    "osti nastavení se zobrazí při nastavení voleb individuální konfigurace objednáve" & _
    "k."
        '
        'utpBasic
        '
        Me.utpBasic.Controls.Add(Me.CtlOrderConfigStandard1)
        Me.utpBasic.Location = New System.Drawing.Point(1, 34)
        Me.utpBasic.Name = "utpBasic"
        Me.utpBasic.Size = New System.Drawing.Size(800, 327)
        '
        'CtlOrderConfigStandard1
        '
        Me.CtlOrderConfigStandard1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlOrderConfigStandard1.Location = New System.Drawing.Point(0, 0)
        Me.CtlOrderConfigStandard1.Name = "CtlOrderConfigStandard1"
        Me.CtlOrderConfigStandard1.Size = New System.Drawing.Size(800, 327)
        Me.CtlOrderConfigStandard1.TabIndex = 0
        '
        'utpSecurity
        '
        Me.utpSecurity.Controls.Add(Me.CtlOrderConfigIntraday1)
        Me.utpSecurity.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpSecurity.Name = "utpSecurity"
        Me.utpSecurity.Size = New System.Drawing.Size(800, 364)
        '
        'CtlOrderConfigIntraday1
        '
        Me.CtlOrderConfigIntraday1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlOrderConfigIntraday1.Location = New System.Drawing.Point(0, 0)
        Me.CtlOrderConfigIntraday1.Name = "CtlOrderConfigIntraday1"
        Me.CtlOrderConfigIntraday1.Size = New System.Drawing.Size(800, 364)
        Me.CtlOrderConfigIntraday1.TabIndex = 0
        '
        'utpInformations
        '
        Me.utpInformations.Controls.Add(Me.CtlOrderConfigStock1)
        Me.utpInformations.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpInformations.Name = "utpInformations"
        Me.utpInformations.Size = New System.Drawing.Size(800, 364)
        '
        'CtlOrderConfigStock1
        '
        Me.CtlOrderConfigStock1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlOrderConfigStock1.Location = New System.Drawing.Point(0, 0)
        Me.CtlOrderConfigStock1.Name = "CtlOrderConfigStock1"
        Me.CtlOrderConfigStock1.Size = New System.Drawing.Size(800, 364)
        Me.CtlOrderConfigStock1.TabIndex = 0
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.CtlOrderConfigStockProducent1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(800, 364)
        '
        'CtlOrderConfigStockProducent1
        '
        Me.CtlOrderConfigStockProducent1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlOrderConfigStockProducent1.Location = New System.Drawing.Point(0, 0)
        Me.CtlOrderConfigStockProducent1.Name = "CtlOrderConfigStockProducent1"
        Me.CtlOrderConfigStockProducent1.Size = New System.Drawing.Size(800, 364)
        Me.CtlOrderConfigStockProducent1.TabIndex = 0
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.CtlOrderConfigPersonalFast1)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(800, 364)
        '
        'CtlOrderConfigPersonalFast1
        '
        Me.CtlOrderConfigPersonalFast1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlOrderConfigPersonalFast1.Location = New System.Drawing.Point(0, 0)
        Me.CtlOrderConfigPersonalFast1.Name = "CtlOrderConfigPersonalFast1"
        Me.CtlOrderConfigPersonalFast1.Size = New System.Drawing.Size(800, 364)
        Me.CtlOrderConfigPersonalFast1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.cboProfil)
        Me.Panel1.Controls.Add(Me.ILabel2)
        Me.Panel1.Controls.Add(Me.optProfile)
        Me.Panel1.Controls.Add(Me.chkOsobni)
        Me.Panel1.Controls.Add(Me.chkSkladoveVyrobce)
        Me.Panel1.Controls.Add(Me.MenuSplitterH2)
        Me.Panel1.Controls.Add(Me.cboProvozovna)
        Me.Panel1.Controls.Add(Me.IButton1)
        Me.Panel1.Controls.Add(Me.chkIntradenni)
        Me.Panel1.Controls.Add(Me.chkSkladove)
        Me.Panel1.Controls.Add(Me.chkBezne)
        Me.Panel1.Controls.Add(Me.OptCustom)
        Me.Panel1.Controls.Add(Me.OprStandard)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(812, 237)
        Me.Panel1.TabIndex = 10003
        '
        'cboProfil
        '
        Me.cboProfil.AutoSize = False
        Appearance4.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance4.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.Image = My.Resources.Resources.Ciselnik_16
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance4.TextHAlignAsString = "Center"
        EditorButton1.Appearance = Appearance4
        EditorButton1.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        EditorButton1.Key = "Profily"
        EditorButton1.Text = "Profily"
        EditorButton1.Width = 70
        Me.cboProfil.ButtonsRight.Add(EditorButton1)
        Me.cboProfil.DropDownButtonAlignment = Infragistics.Win.ButtonAlignment.Right
        Me.cboProfil.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboProfil.Location = New System.Drawing.Point(402, 74)
        Me.cboProfil.MaxDropDownItems = 20
        Me.cboProfil.Name = "cboProfil"
        Me.cboProfil.Size = New System.Drawing.Size(385, 24)
        Me.cboProfil.TabIndex = 10010
        Me.cboProfil.TabStop = False
        Me.cboProfil.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel2
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance2
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(296, 74)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(100, 24)
        Me.ILabel2.TabIndex = 10011
        Me.ILabel2.Text = "Profil"
        '
        'optProfile
        '
        Me.optProfile.AutoTranslate = True
        Me.optProfile.Location = New System.Drawing.Point(26, 74)
        Me.optProfile.Name = "optProfile"
        Me.optProfile.Size = New System.Drawing.Size(308, 24)
        Me.optProfile.TabIndex = 10009
        Me.optProfile.TabStop = True
        Me.optProfile.Text = "Individuální nastavení podle profilu"
        Me.optProfile.UseVisualStyleBackColor = True
        '
        'chkOsobni
        '
        Me.chkOsobni.AutoTranslate = True
        Me.chkOsobni.Location = New System.Drawing.Point(50, 203)
        Me.chkOsobni.Name = "chkOsobni"
        Me.chkOsobni.Size = New System.Drawing.Size(262, 20)
        Me.chkOsobni.TabIndex = 10008
        Me.chkOsobni.Text = "Povolit objednávky pro osobní odběr"
        '
        'chkSkladoveVyrobce
        '
        Me.chkSkladoveVyrobce.AutoTranslate = True
        Me.chkSkladoveVyrobce.Location = New System.Drawing.Point(50, 183)
        Me.chkSkladoveVyrobce.Name = "chkSkladoveVyrobce"
        Me.chkSkladoveVyrobce.Size = New System.Drawing.Size(484, 20)
        Me.chkSkladoveVyrobce.TabIndex = 10007
        Me.chkSkladoveVyrobce.Text = "Povolit skladové objednávky k výrobci"
        '
        'MenuSplitterH2
        '
        Me.MenuSplitterH2.Location = New System.Drawing.Point(26, 41)
        Me.MenuSplitterH2.Name = "MenuSplitterH2"
        Me.MenuSplitterH2.PaddingLeft = 0
        Me.MenuSplitterH2.PaddingRight = 0
        Me.MenuSplitterH2.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH2.PanelColor2 = System.Drawing.Color.LightGray
        Me.MenuSplitterH2.Size = New System.Drawing.Size(761, 2)
        Me.MenuSplitterH2.TabIndex = 10006
        '
        'cboProvozovna
        '
        Me.cboProvozovna.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboProvozovna.Location = New System.Drawing.Point(26, 12)
        Me.cboProvozovna.MaxDropDownItems = 20
        Me.cboProvozovna.Name = "cboProvozovna"
        Me.cboProvozovna.Size = New System.Drawing.Size(761, 21)
        Me.cboProvozovna.TabIndex = 6
        Me.cboProvozovna.TabStop = False
        '
        'IButton1
        '
        Me.IButton1.AutoTranslate = True
        Me.IButton1.Location = New System.Drawing.Point(712, 200)
        Me.IButton1.Name = "IButton1"
        Me.IButton1.Size = New System.Drawing.Size(75, 23)
        Me.IButton1.TabIndex = 5
        Me.IButton1.Text = "Test"
        Me.IButton1.Visible = False
        '
        'chkIntradenni
        '
        Me.chkIntradenni.AutoTranslate = True
        Me.chkIntradenni.Location = New System.Drawing.Point(50, 143)
        Me.chkIntradenni.Name = "chkIntradenni"
        Me.chkIntradenni.Size = New System.Drawing.Size(484, 20)
        Me.chkIntradenni.TabIndex = 4
        Me.chkIntradenni.Text = "Povolit intradenní objednávky"
        '
        'chkSkladove
        '
        Me.chkSkladove.AutoTranslate = True
        Me.chkSkladove.Location = New System.Drawing.Point(50, 163)
        Me.chkSkladove.Name = "chkSkladove"
        Me.chkSkladove.Size = New System.Drawing.Size(484, 20)
        Me.chkSkladove.TabIndex = 3
        Me.chkSkladove.Text = "Povolit skladové objednávky"
        '
        'chkBezne
        '
        Me.chkBezne.AutoTranslate = True
        Me.chkBezne.Location = New System.Drawing.Point(50, 123)
        Me.chkBezne.Name = "chkBezne"
        Me.chkBezne.Size = New System.Drawing.Size(484, 20)
        Me.chkBezne.TabIndex = 2
        Me.chkBezne.Text = "Povolit běžné objednávky"
        '
        'OptCustom
        '
        Me.OptCustom.AutoTranslate = True
        Me.OptCustom.Location = New System.Drawing.Point(26, 97)
        Me.OptCustom.Name = "OptCustom"
        Me.OptCustom.Size = New System.Drawing.Size(508, 24)
        Me.OptCustom.TabIndex = 1
        Me.OptCustom.TabStop = True
        Me.OptCustom.Text = "Individuální nastavení zpracování objednávek"
        Me.OptCustom.UseVisualStyleBackColor = True
        '
        'OprStandard
        '
        Me.OprStandard.AutoTranslate = True
        Me.OprStandard.Location = New System.Drawing.Point(26, 51)
        Me.OprStandard.Name = "OprStandard"
        Me.OprStandard.Size = New System.Drawing.Size(761, 24)
        Me.OprStandard.TabIndex = 0
        Me.OprStandard.TabStop = True
        Me.OprStandard.Text = "Standardní zpracování objednávek"
        Me.OprStandard.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.tbDefault)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 274)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(812, 372)
        Me.Panel2.TabIndex = 10004
        '
        'tbDefault
        '
        Me.tbDefault.AccessibleName = ""
        Appearance5.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance5.BackColor2 = System.Drawing.Color.White
        Appearance5.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance5.BorderColor = System.Drawing.Color.DarkGray
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.FontData.Name = "Tahoma"
        Me.tbDefault.ActiveTabAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.tbDefault.Appearance = Appearance6
        Me.tbDefault.AutoTranslate = True
        Appearance7.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance7.BorderColor = System.Drawing.Color.DarkGray
        Me.tbDefault.ClientAreaAppearance = Appearance7
        Me.tbDefault.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbDefault.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbDefault.Controls.Add(Me.utpBasic)
        Me.tbDefault.Controls.Add(Me.utpInformations)
        Me.tbDefault.Controls.Add(Me.utpSecurity)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl1)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl2)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl3)
        Me.tbDefault.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbDefault.Location = New System.Drawing.Point(5, 5)
        Me.tbDefault.Name = "tbDefault"
        Me.tbDefault.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbDefault.Size = New System.Drawing.Size(802, 362)
        Me.tbDefault.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDefault.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDefault.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbDefault.TabHeaderAreaAppearance = Appearance3
        Me.tbDefault.TabIndex = 417
        Me.tbDefault.TabPadding = New System.Drawing.Size(2, 8)
        UltraTab1.Key = "Infotab"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Nastavení"
        UltraTab2.Key = "Bezne"
        UltraTab2.TabPage = Me.utpBasic
        UltraTab2.Text = "Běžné objednávky"
        UltraTab3.Key = "Intradenni"
        UltraTab3.TabPage = Me.utpSecurity
        UltraTab3.Text = "Denní objednávky"
        UltraTab4.Key = "Skladove"
        UltraTab4.TabPage = Me.utpInformations
        UltraTab4.Text = "Skladové objednávky"
        UltraTab5.Key = "SkladoveVyrobce"
        UltraTab5.TabPage = Me.UltraTabPageControl2
        UltraTab5.Text = "Skladové (výrobce)"
        UltraTab6.Key = "Osobni"
        UltraTab6.TabPage = Me.UltraTabPageControl3
        UltraTab6.Text = "Osobní odběr"
        Me.tbDefault.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6})
        Me.tbDefault.UseAppStyling = False
        Me.tbDefault.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbDefault.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(800, 327)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuSplitterH1.Location = New System.Drawing.Point(0, 272)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(812, 2)
        Me.MenuSplitterH1.TabIndex = 10005
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 4, 30, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 4, 30, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.CisloDokladu
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.Resources.down_32_c
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(812, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Month
        Me.ICaptionEditForm1.TabIndex = 10006
        Me.ICaptionEditForm1.Text = "Nastavení režimu objednávek"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'frmNastaveniObjednavek
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(812, 690)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.MenuSplitterH1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmNastaveniObjednavek"
        Me.Text = "Nastavení objednávek"
        Me.Controls.SetChildIndex(Me.ICaptionEditForm1, 0)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.MenuSplitterH1, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.utpBasic.ResumeLayout(False)
        Me.utpSecurity.ResumeLayout(False)
        Me.utpInformations.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.cboProfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOsobni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSkladoveVyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboProvozovna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIntradenni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSkladove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBezne, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.tbDefault, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDefault.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents OptCustom As Ixleza.Controls.IStandardOption
    Friend WithEvents OprStandard As Ixleza.Controls.IStandardOption
    Friend WithEvents chkIntradenni As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkSkladove As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkBezne As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents tbDefault As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents utpBasic As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents utpInformations As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents utpSecurity As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents CtlOrderConfigStandard1 As Ixleza.Partneri.ctlOrderConfigStandard
    Friend WithEvents CtlOrderConfigIntraday1 As Ixleza.Partneri.ctlOrderConfigIntraday
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents IButton1 As Ixleza.Controls.IStandardButton
    Friend WithEvents cboProvozovna As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents MenuSplitterH2 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents chkOsobni As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkSkladoveVyrobce As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlOrderConfigStock1 As Ixleza.Partneri.ctlOrderConfigStock
    Friend WithEvents CtlOrderConfigStockProducent1 As Ixleza.Partneri.ctlOrderConfigStockProducent
    Friend WithEvents CtlOrderConfigPersonalFast1 As Ixleza.Partneri.ctlOrderConfigPersonalFast
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents cboProfil As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents optProfile As Ixleza.Controls.IStandardOption
End Class
