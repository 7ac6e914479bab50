<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEDIConfig
    Inherits Ixleza.Controls.NForm

    'Form reference is requiered by the windows form designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEDIConfig))
        Me.UltraTabPageControl24 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.chkUpdateOffLineStates = New Ixleza.Controls.IStandardCheckBox
        Me.chkOdeslaPodrobneInfo = New Ixleza.Controls.IStandardCheckBox
        Me.cboWsType = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkOnlineWS = New Ixleza.Controls.IStandardCheckBox
        Me.btnConfigurePrefix = New Ixleza.Controls.IStandardButton
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.btnEDIConfig = New Ixleza.Controls.NButton(Me.components)
        Me.btnEDIConfigOther = New Ixleza.Controls.NButton(Me.components)
        Me.MenuSplitterH2 = New Ixleza.Controls.MenuSplitterH
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.cboEdiWSType = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkCislaProduktu = New Ixleza.Controls.IStandardCheckBox
        Me.chkDontUseMinicross = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.txtWEB2Url = New Ixleza.Controls.ITextEditor
        Me.chkUseEDI = New Ixleza.Controls.IStandardCheckBox
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.CtlEDIAutomatedTasks1 = New Ixleza.Partneri.ctlEDIAutomatedTasks
        Me.MenuSplitterH3 = New Ixleza.Controls.MenuSplitterH
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UltraLabel16 = New Ixleza.Controls.ILabel
        Me.UltraLabel15 = New Ixleza.Controls.ILabel
        Me.nmNavyseniProcenta = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ILabel3 = New Ixleza.Controls.ILabel
        Me.UltraComboEditor1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ICheckBox2 = New Ixleza.Controls.IStandardCheckBox
        Me.chkAutoOrderEDI = New Ixleza.Controls.IStandardCheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.tbPhones_Customer = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.UltraTabPageControl24.SuspendLayout()
        CType(Me.chkUpdateOffLineStates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOdeslaPodrobneInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboWsType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOnlineWS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEdiWSType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCislaProduktu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDontUseMinicross, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWEB2Url, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUseEDI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.nmNavyseniProcenta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraComboEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ICheckBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAutoOrderEDI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPhones_Customer.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl24
        '
        Me.UltraTabPageControl24.Controls.Add(Me.chkUpdateOffLineStates)
        Me.UltraTabPageControl24.Controls.Add(Me.chkOdeslaPodrobneInfo)
        Me.UltraTabPageControl24.Controls.Add(Me.cboWsType)
        Me.UltraTabPageControl24.Controls.Add(Me.chkOnlineWS)
        Me.UltraTabPageControl24.Controls.Add(Me.btnConfigurePrefix)
        Me.UltraTabPageControl24.Controls.Add(Me.ILabel2)
        Me.UltraTabPageControl24.Controls.Add(Me.btnEDIConfig)
        Me.UltraTabPageControl24.Controls.Add(Me.btnEDIConfigOther)
        Me.UltraTabPageControl24.Controls.Add(Me.MenuSplitterH2)
        Me.UltraTabPageControl24.Controls.Add(Me.MenuSplitterH1)
        Me.UltraTabPageControl24.Controls.Add(Me.ILabel1)
        Me.UltraTabPageControl24.Controls.Add(Me.cboEdiWSType)
        Me.UltraTabPageControl24.Controls.Add(Me.chkCislaProduktu)
        Me.UltraTabPageControl24.Controls.Add(Me.chkDontUseMinicross)
        Me.UltraTabPageControl24.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl24.Controls.Add(Me.txtWEB2Url)
        Me.UltraTabPageControl24.Controls.Add(Me.chkUseEDI)
        Me.UltraTabPageControl24.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl24.Name = "UltraTabPageControl24"
        Me.UltraTabPageControl24.Size = New System.Drawing.Size(589, 445)
        '
        'chkUpdateOffLineStates
        '
        Appearance24.TextHAlignAsString = "Left"
        Appearance24.TextVAlignAsString = "Middle"
        Me.chkUpdateOffLineStates.Appearance = Appearance24
        Me.chkUpdateOffLineStates.AutoTranslate = True
        Me.chkUpdateOffLineStates.Location = New System.Drawing.Point(190, 391)
        Me.chkUpdateOffLineStates.Name = "chkUpdateOffLineStates"
        Me.chkUpdateOffLineStates.Size = New System.Drawing.Size(190, 20)
        Me.chkUpdateOffLineStates.TabIndex = 473
        Me.chkUpdateOffLineStates.Tag = ""
        Me.chkUpdateOffLineStates.Text = "Aktualizovat OFF-LINE stavy"
        '
        'chkOdeslaPodrobneInfo
        '
        Appearance16.TextHAlignAsString = "Left"
        Appearance16.TextVAlignAsString = "Middle"
        Me.chkOdeslaPodrobneInfo.Appearance = Appearance16
        Me.chkOdeslaPodrobneInfo.AutoTranslate = True
        Me.chkOdeslaPodrobneInfo.BackColor = System.Drawing.Color.Transparent
        Me.chkOdeslaPodrobneInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkOdeslaPodrobneInfo.Location = New System.Drawing.Point(163, 213)
        Me.chkOdeslaPodrobneInfo.Name = "chkOdeslaPodrobneInfo"
        Me.chkOdeslaPodrobneInfo.Size = New System.Drawing.Size(397, 18)
        Me.chkOdeslaPodrobneInfo.TabIndex = 472
        Me.chkOdeslaPodrobneInfo.Tag = ""
        Me.chkOdeslaPodrobneInfo.Text = "Odeslat podrobné informace"
        '
        'cboWsType
        '
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Me.cboWsType.Appearance = Appearance7
        Me.cboWsType.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboWsType.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButton
        Me.cboWsType.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboWsType.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboWsType.Enabled = False
        Me.cboWsType.Location = New System.Drawing.Point(386, 366)
        Me.cboWsType.Name = "cboWsType"
        Me.cboWsType.Size = New System.Drawing.Size(174, 19)
        Me.cboWsType.TabIndex = 471
        '
        'chkOnlineWS
        '
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.chkOnlineWS.Appearance = Appearance4
        Me.chkOnlineWS.AutoTranslate = True
        Me.chkOnlineWS.Location = New System.Drawing.Point(163, 365)
        Me.chkOnlineWS.Name = "chkOnlineWS"
        Me.chkOnlineWS.Size = New System.Drawing.Size(217, 20)
        Me.chkOnlineWS.TabIndex = 470
        Me.chkOnlineWS.Tag = ""
        Me.chkOnlineWS.Text = "ON-LINE dostupnost EDI"
        '
        'btnConfigurePrefix
        '
        Me.btnConfigurePrefix.AutoTranslate = True
        Me.btnConfigurePrefix.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButton
        Me.btnConfigurePrefix.Location = New System.Drawing.Point(386, 391)
        Me.btnConfigurePrefix.Name = "btnConfigurePrefix"
        Me.btnConfigurePrefix.Size = New System.Drawing.Size(174, 38)
        Me.btnConfigurePrefix.TabIndex = 469
        Me.btnConfigurePrefix.Text = "Konfigurovat převodník výrobce/prefix"
        Me.btnConfigurePrefix.Visible = False
        '
        'ILabel2
        '
        Appearance1.Image = My.Resources.Resources.Info_16__2_
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.ILabel2.Appearance = Appearance1
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(163, 305)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(397, 54)
        Me.ILabel2.TabIndex = 468
        Me.ILabel2.Text = "Nastavení pro webové služby dodavatelů, kterí nemají žádné z řešení Ixleza. (toto n" & _
            "astavení může být zároveň platné i pro importy dat jako ceníky, stavy skladu apd" & _
            ".)"
        '
        'btnEDIConfig
        '
        Appearance5.BackColor = System.Drawing.Color.LightGray
        Appearance5.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance5.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance5.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance5.BorderColor = System.Drawing.Color.DarkGray
        Appearance5.FontData.BoldAsString = "False"
        Appearance5.Image = My.Resources.Resources.Keys_32
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextVAlignAsString = "Middle"
        Me.btnEDIConfig.Appearance = Appearance5
        Me.btnEDIConfig.AutoTranslate = True
        Me.btnEDIConfig.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnEDIConfig.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnEDIConfig.Checked = False
        Appearance6.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance6.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance6.ForeColor = System.Drawing.Color.White
        Me.btnEDIConfig.HotTrackAppearance = Appearance6
        Me.btnEDIConfig.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnEDIConfig.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnEDIConfig.Location = New System.Drawing.Point(163, 124)
        Me.btnEDIConfig.Name = "btnEDIConfig"
        Me.btnEDIConfig.Size = New System.Drawing.Size(397, 39)
        Me.btnEDIConfig.TabIndex = 467
        Me.btnEDIConfig.Text = "Přihlašovací údaje pro Ixleza.EDI"
        Me.btnEDIConfig.UseAppStyling = False
        Me.btnEDIConfig.UseHotTracking = Infragistics.Win.DefaultableBoolean.True
        Me.btnEDIConfig.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'btnEDIConfigOther
        '
        Appearance2.BackColor = System.Drawing.Color.LightGray
        Appearance2.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance2.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance2.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance2.BorderColor = System.Drawing.Color.DarkGray
        Appearance2.FontData.BoldAsString = "False"
        Appearance2.Image = My.Resources.Resources.tools_32b
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        Me.btnEDIConfigOther.Appearance = Appearance2
        Me.btnEDIConfigOther.AutoTranslate = True
        Me.btnEDIConfigOther.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnEDIConfigOther.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnEDIConfigOther.Checked = False
        Appearance15.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance15.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance15.ForeColor = System.Drawing.Color.White
        Me.btnEDIConfigOther.HotTrackAppearance = Appearance15
        Me.btnEDIConfigOther.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnEDIConfigOther.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnEDIConfigOther.Location = New System.Drawing.Point(163, 260)
        Me.btnEDIConfigOther.Name = "btnEDIConfigOther"
        Me.btnEDIConfigOther.Size = New System.Drawing.Size(397, 39)
        Me.btnEDIConfigOther.TabIndex = 7
        Me.btnEDIConfigOther.Text = "Konfigurace online služby EDI"
        Me.btnEDIConfigOther.UseAppStyling = False
        Me.btnEDIConfigOther.UseHotTracking = Infragistics.Win.DefaultableBoolean.True
        Me.btnEDIConfigOther.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'MenuSplitterH2
        '
        Me.MenuSplitterH2.Location = New System.Drawing.Point(14, 248)
        Me.MenuSplitterH2.Name = "MenuSplitterH2"
        Me.MenuSplitterH2.PaddingLeft = 0
        Me.MenuSplitterH2.PaddingRight = 0
        Me.MenuSplitterH2.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH2.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH2.Size = New System.Drawing.Size(546, 2)
        Me.MenuSplitterH2.TabIndex = 466
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Location = New System.Drawing.Point(14, 78)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(546, 2)
        Me.MenuSplitterH1.TabIndex = 465
        '
        'ILabel1
        '
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance17
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Enabled = False
        Me.ILabel1.Location = New System.Drawing.Point(14, 37)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(144, 21)
        Me.ILabel1.TabIndex = 463
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "EDI rozhraní:"
        '
        'cboEdiWSType
        '
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.cboEdiWSType.Appearance = Appearance10
        Me.cboEdiWSType.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboEdiWSType.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButton
        Me.cboEdiWSType.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboEdiWSType.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboEdiWSType.Enabled = False
        Me.cboEdiWSType.Location = New System.Drawing.Point(163, 39)
        Me.cboEdiWSType.Name = "cboEdiWSType"
        Me.cboEdiWSType.Size = New System.Drawing.Size(192, 19)
        Me.cboEdiWSType.TabIndex = 462
        '
        'chkCislaProduktu
        '
        Appearance18.TextHAlignAsString = "Left"
        Appearance18.TextVAlignAsString = "Middle"
        Me.chkCislaProduktu.Appearance = Appearance18
        Me.chkCislaProduktu.AutoTranslate = True
        Me.chkCislaProduktu.BackColor = System.Drawing.Color.Transparent
        Me.chkCislaProduktu.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkCislaProduktu.Location = New System.Drawing.Point(163, 191)
        Me.chkCislaProduktu.Name = "chkCislaProduktu"
        Me.chkCislaProduktu.Size = New System.Drawing.Size(397, 18)
        Me.chkCislaProduktu.TabIndex = 460
        Me.chkCislaProduktu.Tag = ""
        Me.chkCislaProduktu.Text = "Použít čísla dodavatele (interní kódy dodavatele)"
        '
        'chkDontUseMinicross
        '
        Me.chkDontUseMinicross.AutoTranslate = True
        Me.chkDontUseMinicross.Location = New System.Drawing.Point(163, 169)
        Me.chkDontUseMinicross.Name = "chkDontUseMinicross"
        Me.chkDontUseMinicross.Size = New System.Drawing.Size(397, 20)
        Me.chkDontUseMinicross.TabIndex = 459
        Me.chkDontUseMinicross.Text = "Při importu položek nepoužívat převodník MiniCROSS"
        '
        'UltraLabel3
        '
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance12
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(13, 94)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(144, 21)
        Me.UltraLabel3.TabIndex = 458
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Adresa URL :"
        '
        'txtWEB2Url
        '
        Me.txtWEB2Url.AutoSize = False
        Me.txtWEB2Url.AutoTranslate = True
        Me.txtWEB2Url.Location = New System.Drawing.Point(163, 94)
        Me.txtWEB2Url.Name = "txtWEB2Url"
        Me.txtWEB2Url.Size = New System.Drawing.Size(397, 21)
        Me.txtWEB2Url.TabIndex = 457
        '
        'chkUseEDI
        '
        Appearance19.TextHAlignAsString = "Left"
        Appearance19.TextVAlignAsString = "Middle"
        Me.chkUseEDI.Appearance = Appearance19
        Me.chkUseEDI.AutoTranslate = True
        Me.chkUseEDI.Location = New System.Drawing.Point(163, 13)
        Me.chkUseEDI.Name = "chkUseEDI"
        Me.chkUseEDI.Size = New System.Drawing.Size(397, 20)
        Me.chkUseEDI.TabIndex = 456
        Me.chkUseEDI.Tag = ""
        Me.chkUseEDI.Text = "Dodavatel podporuje EDI rozhraní"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.CtlEDIAutomatedTasks1)
        Me.UltraTabPageControl1.Controls.Add(Me.MenuSplitterH3)
        Me.UltraTabPageControl1.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(589, 445)
        '
        'CtlEDIAutomatedTasks1
        '
        Me.CtlEDIAutomatedTasks1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlEDIAutomatedTasks1.Location = New System.Drawing.Point(0, 0)
        Me.CtlEDIAutomatedTasks1.Name = "CtlEDIAutomatedTasks1"
        Me.CtlEDIAutomatedTasks1.Size = New System.Drawing.Size(589, 398)
        Me.CtlEDIAutomatedTasks1.TabIndex = 0
        Me.CtlEDIAutomatedTasks1.ViewTaskRunButton = True
        '
        'MenuSplitterH3
        '
        Me.MenuSplitterH3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuSplitterH3.Location = New System.Drawing.Point(0, 398)
        Me.MenuSplitterH3.Name = "MenuSplitterH3"
        Me.MenuSplitterH3.PaddingLeft = 0
        Me.MenuSplitterH3.PaddingRight = 0
        Me.MenuSplitterH3.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH3.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH3.Size = New System.Drawing.Size(589, 2)
        Me.MenuSplitterH3.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.UltraLabel16)
        Me.Panel2.Controls.Add(Me.UltraLabel15)
        Me.Panel2.Controls.Add(Me.nmNavyseniProcenta)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 400)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(589, 45)
        Me.Panel2.TabIndex = 1
        '
        'UltraLabel16
        '
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel16.Appearance = Appearance13
        Me.UltraLabel16.AutoTranslate = True
        Me.UltraLabel16.Location = New System.Drawing.Point(544, 12)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(29, 19)
        Me.UltraLabel16.TabIndex = 396
        Me.UltraLabel16.Tag = ""
        Me.UltraLabel16.Text = "%"
        '
        'UltraLabel15
        '
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = Appearance14
        Me.UltraLabel15.AutoTranslate = True
        Me.UltraLabel15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel15.Location = New System.Drawing.Point(178, 12)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(277, 19)
        Me.UltraLabel15.TabIndex = 394
        Me.UltraLabel15.Tag = ""
        Me.UltraLabel15.Text = "Automatický navýšit nákupní cenu o:"
        '
        'nmNavyseniProcenta
        '
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.nmNavyseniProcenta.Appearance = Appearance9
        Me.nmNavyseniProcenta.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmNavyseniProcenta.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButton
        Me.nmNavyseniProcenta.FormatString = "#0.00"
        Me.nmNavyseniProcenta.Location = New System.Drawing.Point(462, 12)
        Me.nmNavyseniProcenta.MaskInput = "-nnn.nn"
        Me.nmNavyseniProcenta.MaxValue = 365
        Me.nmNavyseniProcenta.MinValue = 0
        Me.nmNavyseniProcenta.Name = "nmNavyseniProcenta"
        Me.nmNavyseniProcenta.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmNavyseniProcenta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmNavyseniProcenta.Size = New System.Drawing.Size(76, 19)
        Me.nmNavyseniProcenta.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmNavyseniProcenta.TabIndex = 395
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.ILabel3)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraComboEditor1)
        Me.UltraTabPageControl2.Controls.Add(Me.ICheckBox2)
        Me.UltraTabPageControl2.Controls.Add(Me.chkAutoOrderEDI)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(589, 445)
        '
        'ILabel3
        '
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance20
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.Enabled = False
        Me.ILabel3.Location = New System.Drawing.Point(17, 159)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(144, 21)
        Me.ILabel3.TabIndex = 465
        Me.ILabel3.Tag = ""
        Me.ILabel3.Text = "Tiskopis objednávky:"
        '
        'UltraComboEditor1
        '
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.UltraComboEditor1.Appearance = Appearance11
        Me.UltraComboEditor1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraComboEditor1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButton
        Me.UltraComboEditor1.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.UltraComboEditor1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.UltraComboEditor1.Enabled = False
        Me.UltraComboEditor1.Location = New System.Drawing.Point(166, 161)
        Me.UltraComboEditor1.Name = "UltraComboEditor1"
        Me.UltraComboEditor1.Size = New System.Drawing.Size(397, 19)
        Me.UltraComboEditor1.TabIndex = 464
        '
        'ICheckBox2
        '
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextVAlignAsString = "Middle"
        Me.ICheckBox2.Appearance = Appearance8
        Me.ICheckBox2.AutoTranslate = True
        Me.ICheckBox2.Location = New System.Drawing.Point(166, 135)
        Me.ICheckBox2.Name = "ICheckBox2"
        Me.ICheckBox2.Size = New System.Drawing.Size(397, 20)
        Me.ICheckBox2.TabIndex = 458
        Me.ICheckBox2.Tag = ""
        Me.ICheckBox2.Text = "Odeslat emailem"
        '
        'chkAutoOrderEDI
        '
        Appearance25.TextHAlignAsString = "Left"
        Appearance25.TextVAlignAsString = "Middle"
        Me.chkAutoOrderEDI.Appearance = Appearance25
        Me.chkAutoOrderEDI.AutoTranslate = True
        Me.chkAutoOrderEDI.Location = New System.Drawing.Point(166, 24)
        Me.chkAutoOrderEDI.Name = "chkAutoOrderEDI"
        Me.chkAutoOrderEDI.Size = New System.Drawing.Size(397, 20)
        Me.chkAutoOrderEDI.TabIndex = 457
        Me.chkAutoOrderEDI.Tag = ""
        Me.chkAutoOrderEDI.Text = "Objednávat automaticky pomocí EDI"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.tbPhones_Customer)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(601, 490)
        Me.Panel1.TabIndex = 10004
        '
        'tbPhones_Customer
        '
        Me.tbPhones_Customer.AccessibleName = ""
        Appearance21.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance21.BackColor2 = System.Drawing.Color.White
        Appearance21.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance21.BorderColor = System.Drawing.Color.DarkGray
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.FontData.Name = "Tahoma"
        Me.tbPhones_Customer.ActiveTabAppearance = Appearance21
        Appearance3.BackColor = System.Drawing.SystemColors.Control
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.tbPhones_Customer.Appearance = Appearance3
        Me.tbPhones_Customer.AutoTranslate = True
        Appearance22.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance22.BorderColor = System.Drawing.Color.DarkGray
        Me.tbPhones_Customer.ClientAreaAppearance = Appearance22
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl24)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl1)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl2)
        Me.tbPhones_Customer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbPhones_Customer.Location = New System.Drawing.Point(5, 5)
        Me.tbPhones_Customer.Name = "tbPhones_Customer"
        Me.tbPhones_Customer.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbPhones_Customer.Size = New System.Drawing.Size(591, 480)
        Me.tbPhones_Customer.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance23.BackColor = System.Drawing.SystemColors.Control
        Me.tbPhones_Customer.TabHeaderAreaAppearance = Appearance23
        Me.tbPhones_Customer.TabIndex = 344
        Me.tbPhones_Customer.TabPadding = New System.Drawing.Size(2, 8)
        UltraTab3.Key = "EdiConfig"
        UltraTab3.TabPage = Me.UltraTabPageControl24
        UltraTab3.Text = "Nastavení EDI"
        UltraTab1.Key = "AutoImport"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Automatický import"
        UltraTab2.Key = "Objednavky"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Automatické objednávky"
        Me.tbPhones_Customer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab1, UltraTab2})
        Me.tbPhones_Customer.UseAppStyling = False
        Me.tbPhones_Customer.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Me.tbPhones_Customer.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(589, 445)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 7, 6, 18, 50, 37, 724)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 7, 6, 18, 50, 37, 724)
        Me.ICaptionEditForm1.DefaultSearchOptions = CType(0, Ixleza.Controls.SearchOptions)
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.Resources.xml_32
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(601, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Day
        Me.ICaptionEditForm1.TabIndex = 10003
        Me.ICaptionEditForm1.Text = "EDI - nastavení"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'frmEDIConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(601, 569)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmEDIConfig"
        Me.Text = "EDI nastavení (automatizace)"
        Me.Controls.SetChildIndex(Me.ICaptionEditForm1, 0)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.UltraTabPageControl24.ResumeLayout(False)
        Me.UltraTabPageControl24.PerformLayout()
        CType(Me.chkUpdateOffLineStates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOdeslaPodrobneInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboWsType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOnlineWS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEdiWSType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCislaProduktu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDontUseMinicross, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWEB2Url, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUseEDI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.nmNavyseniProcenta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.UltraComboEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ICheckBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAutoOrderEDI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPhones_Customer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlEDIAutomatedTasks1 As ctlEDIAutomatedTasks
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tbPhones_Customer As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl24 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents cboEdiWSType As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkCislaProduktu As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkDontUseMinicross As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents txtWEB2Url As Ixleza.Controls.ITextEditor
    Friend WithEvents chkUseEDI As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents btnEDIConfig As Ixleza.Controls.NButton
    Friend WithEvents btnEDIConfigOther As Ixleza.Controls.NButton
    Friend WithEvents MenuSplitterH2 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraComboEditor1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ICheckBox2 As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkAutoOrderEDI As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents MenuSplitterH3 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel16 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel15 As Ixleza.Controls.ILabel
    Friend WithEvents nmNavyseniProcenta As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents btnConfigurePrefix As Ixleza.Controls.IStandardButton
    Friend WithEvents cboWsType As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkOnlineWS As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkOdeslaPodrobneInfo As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkUpdateOffLineStates As Ixleza.Controls.IStandardCheckBox
End Class
