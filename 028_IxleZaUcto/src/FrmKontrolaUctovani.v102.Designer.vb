<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmKontrolaUctovani
    Inherits Ixleza.Controls.IForm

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
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnRefLikvidace = New Ixleza.Controls.IStandardButton()
        Me.chkZauctovani = New Ixleza.Controls.IStandardCheckBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.btnRefDPH = New Ixleza.Controls.IStandardButton()
        Me.chkDPH = New Ixleza.Controls.IStandardCheckBox()
        Me.pnZustatky = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnRefZustatky = New Ixleza.Controls.IStandardButton()
        Me.chkZustatky = New Ixleza.Controls.IStandardCheckBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.UltraSplitter1 = New Infragistics.Win.Misc.UltraSplitter()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ITabControl1 = New Ixleza.Controls.ITabControl()
        Me.ITabControl2 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage5 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Seznam_Doklady1 = New Core.Seznam_Doklady()
        Me.Ucto_Denik_Likvidace1 = New Core.NETCore.Accounting.GUI.Ucto_Denik_Likvidace()
        Me.Ucto_Denik_DPH1 = New Core.NETCore.Accounting.GUI.Ucto_Denik_DPH()
        Me.Ucto_Denik_Zustatky1 = New Core.NETCore.Accounting.GUI.Ucto_Denik_Zustatky()
        Me.Panel2.SuspendLayout()
        CType(Me.chkZauctovani, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.chkDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnZustatky.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.chkZustatky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.ITabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ITabControl1.SuspendLayout()
        CType(Me.ITabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ITabControl2.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnRefLikvidace)
        Me.Panel2.Controls.Add(Me.chkZauctovani)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(550, 34)
        Me.Panel2.TabIndex = 4
        '
        'btnRefLikvidace
        '
        Me.btnRefLikvidace.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefLikvidace.AutoTranslate = True
        Me.btnRefLikvidace.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnRefLikvidace.Enabled = False
        Me.btnRefLikvidace.Location = New System.Drawing.Point(473, 4)
        Me.btnRefLikvidace.Name = "btnRefLikvidace"
        Me.btnRefLikvidace.ShowFocusRect = False
        Me.btnRefLikvidace.ShowOutline = False
        Me.btnRefLikvidace.Size = New System.Drawing.Size(72, 25)
        Me.btnRefLikvidace.TabIndex = 1
        Me.btnRefLikvidace.Tag = "<LS:70#>"
        Me.btnRefLikvidace.Text = "Aktualizovat"
        Me.btnRefLikvidace.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkZauctovani
        '
        Me.chkZauctovani.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkZauctovani.AutoTranslate = True
        Me.chkZauctovani.Checked = True
        Me.chkZauctovani.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkZauctovani.Location = New System.Drawing.Point(3, 6)
        Me.chkZauctovani.Name = "chkZauctovani"
        Me.chkZauctovani.Size = New System.Drawing.Size(455, 20)
        Me.chkZauctovani.TabIndex = 0
        Me.chkZauctovani.Tag = "<LS:69#>"
        Me.chkZauctovani.Text = "Načíst při označení dokladu"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.btnRefDPH)
        Me.Panel7.Controls.Add(Me.chkDPH)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(550, 34)
        Me.Panel7.TabIndex = 4
        '
        'btnRefDPH
        '
        Me.btnRefDPH.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefDPH.AutoTranslate = True
        Me.btnRefDPH.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnRefDPH.Enabled = False
        Me.btnRefDPH.Location = New System.Drawing.Point(473, 4)
        Me.btnRefDPH.Name = "btnRefDPH"
        Me.btnRefDPH.ShowFocusRect = False
        Me.btnRefDPH.ShowOutline = False
        Me.btnRefDPH.Size = New System.Drawing.Size(72, 25)
        Me.btnRefDPH.TabIndex = 1
        Me.btnRefDPH.Text = "Aktualizovat"
        Me.btnRefDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkDPH
        '
        Me.chkDPH.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDPH.AutoTranslate = True
        Me.chkDPH.Location = New System.Drawing.Point(3, 6)
        Me.chkDPH.Name = "chkDPH"
        Me.chkDPH.Size = New System.Drawing.Size(455, 20)
        Me.chkDPH.TabIndex = 0
        Me.chkDPH.Text = "Načíst při označení dokladu"
        '
        'pnZustatky
        '
        Me.pnZustatky.Controls.Add(Me.Ucto_Denik_Zustatky1)
        Me.pnZustatky.Controls.Add(Me.Panel1)
        Me.pnZustatky.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnZustatky.Location = New System.Drawing.Point(0, 0)
        Me.pnZustatky.Name = "pnZustatky"
        Me.pnZustatky.Size = New System.Drawing.Size(550, 251)
        Me.pnZustatky.TabIndex = 315
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.btnRefZustatky)
        Me.Panel1.Controls.Add(Me.chkZustatky)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(550, 34)
        Me.Panel1.TabIndex = 3
        '
        'btnRefZustatky
        '
        Me.btnRefZustatky.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefZustatky.AutoTranslate = True
        Me.btnRefZustatky.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnRefZustatky.Enabled = False
        Me.btnRefZustatky.Location = New System.Drawing.Point(474, 4)
        Me.btnRefZustatky.Name = "btnRefZustatky"
        Me.btnRefZustatky.ShowFocusRect = False
        Me.btnRefZustatky.ShowOutline = False
        Me.btnRefZustatky.Size = New System.Drawing.Size(72, 25)
        Me.btnRefZustatky.TabIndex = 2
        Me.btnRefZustatky.Tag = "<LS:68#>"
        Me.btnRefZustatky.Text = "Aktualizovat"
        Me.btnRefZustatky.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkZustatky
        '
        Me.chkZustatky.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkZustatky.AutoTranslate = True
        Me.chkZustatky.Checked = True
        Me.chkZustatky.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkZustatky.Location = New System.Drawing.Point(4, 6)
        Me.chkZustatky.Name = "chkZustatky"
        Me.chkZustatky.Size = New System.Drawing.Size(456, 20)
        Me.chkZustatky.TabIndex = 1
        Me.chkZustatky.Tag = "<LS:67#>"
        Me.chkZustatky.Text = "Načíst při označení dokladu"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.Controls.Add(Me.SplitContainer1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 321)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1112, 289)
        Me.Panel4.TabIndex = 427
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.LightGray
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.ITabControl1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.ITabControl2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1112, 289)
        Me.SplitContainer1.SplitterDistance = 554
        Me.SplitContainer1.TabIndex = 0
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Kontrola zaúčtování dokladů"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Book_Dictionary_Progress_Green
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(1112, 42)
        Me.ICaptionEditForm1.TabIndex = 428
        '
        'UltraSplitter1
        '
        Me.UltraSplitter1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraSplitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraSplitter1.Location = New System.Drawing.Point(0, 315)
        Me.UltraSplitter1.Name = "UltraSplitter1"
        Me.UltraSplitter1.RestoreExtent = 289
        Me.UltraSplitter1.Size = New System.Drawing.Size(1112, 6)
        Me.UltraSplitter1.TabIndex = 429
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Ucto_Denik_DPH1)
        Me.UltraTabPageControl1.Controls.Add(Me.Panel7)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(550, 251)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Ucto_Denik_Likvidace1)
        Me.UltraTabPageControl2.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(2, 36)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(550, 251)
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(701, 285)
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(550, 251)
        '
        'ITabControl1
        '
        Me.ITabControl1.AccessibleName = ""
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.BackColor2 = System.Drawing.Color.Transparent
        Appearance1.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance1.BorderColor = System.Drawing.Color.Transparent
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.Name = "Tahoma"
        Appearance1.ImageBackground = My.Resources._tab_active_28_B
        Appearance1.ImageBackgroundStyle = CType(3, Infragistics.Win.ImageBackgroundStyle)
        Me.ITabControl1.ActiveTabAppearance = Appearance1
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BorderColor = System.Drawing.Color.Transparent
        Appearance3.ImageBackground = My.Resources._tab_inactive_28_B
        Me.ITabControl1.Appearance = Appearance3
        Me.ITabControl1.AutoTranslate = True
        Appearance4.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance4.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance4.BorderColor = System.Drawing.Color.Transparent
        Appearance4.ImageBackground = My.Resources._tab_content_28
        Appearance4.ImageBackgroundStyle = CType(1, Infragistics.Win.ImageBackgroundStyle)
        Me.ITabControl1.ClientAreaAppearance = Appearance4
        Me.ITabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.ITabControl1.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.ITabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.ITabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.ITabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ITabControl1.Location = New System.Drawing.Point(0, 0)
        Me.ITabControl1.Name = "ITabControl1"
        Appearance5.BorderColor = System.Drawing.Color.Transparent
        Me.ITabControl1.SelectedTabAppearance = Appearance5
        Me.ITabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.ITabControl1.Size = New System.Drawing.Size(554, 289)
        Me.ITabControl1.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.ITabControl1.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.ITabControl1.Style = CType(3, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance6.BackColor = System.Drawing.Color.White
        Me.ITabControl1.TabHeaderAreaAppearance = Appearance6
        Me.ITabControl1.TabIndex = 358
        Me.ITabControl1.TabLayoutStyle = CType(2, Infragistics.Win.UltraWinTabs.TabLayoutStyle)
        Me.ITabControl1.TabPadding = New System.Drawing.Size(2, 7)
        Me.ITabControl1.TabPageMargins.Bottom = 0
        Me.ITabControl1.TabPageMargins.Left = 0
        Me.ITabControl1.TabPageMargins.Right = 0
        Me.ITabControl1.TabPageMargins.Top = 0
        UltraTab2.Key = "Karty"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Zaúčtování dokladu"
        UltraTab3.Key = "NakupCeny"
        UltraTab3.TabPage = Me.UltraTabPageControl1
        UltraTab3.Text = "DPH dokladu"
        Me.ITabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2, UltraTab3})
        Me.ITabControl1.UseAppStyling = False
        Me.ITabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ITabControl2
        '
        Me.ITabControl2.AccessibleName = ""
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.BackColor2 = System.Drawing.Color.Transparent
        Appearance7.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance7.BorderColor = System.Drawing.Color.Transparent
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.FontData.Name = "Tahoma"
        Appearance7.ImageBackground = My.Resources._tab_active_28_B
        Appearance7.ImageBackgroundStyle = CType(3, Infragistics.Win.ImageBackgroundStyle)
        Me.ITabControl2.ActiveTabAppearance = Appearance7
        Appearance8.BackColor = System.Drawing.Color.White
        Appearance8.BorderColor = System.Drawing.Color.Transparent
        Appearance8.ImageBackground = My.Resources._tab_inactive_28_B
        Me.ITabControl2.Appearance = Appearance8
        Me.ITabControl2.AutoTranslate = True
        Appearance9.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance9.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance9.BorderColor = System.Drawing.Color.Transparent
        Appearance9.ImageBackground = My.Resources._tab_content_28
        Appearance9.ImageBackgroundStyle = CType(1, Infragistics.Win.ImageBackgroundStyle)
        Me.ITabControl2.ClientAreaAppearance = Appearance9
        Me.ITabControl2.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.ITabControl2.Controls.Add(Me.UltraTabSharedControlsPage5)
        Me.ITabControl2.Controls.Add(Me.UltraTabPageControl3)
        Me.ITabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ITabControl2.Location = New System.Drawing.Point(0, 0)
        Me.ITabControl2.Name = "ITabControl2"
        Appearance10.BorderColor = System.Drawing.Color.Transparent
        Me.ITabControl2.SelectedTabAppearance = Appearance10
        Me.ITabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage4
        Me.ITabControl2.Size = New System.Drawing.Size(554, 289)
        Me.ITabControl2.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.ITabControl2.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.ITabControl2.Style = CType(3, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance2.BackColor = System.Drawing.Color.White
        Me.ITabControl2.TabHeaderAreaAppearance = Appearance2
        Me.ITabControl2.TabIndex = 359
        Me.ITabControl2.TabLayoutStyle = CType(2, Infragistics.Win.UltraWinTabs.TabLayoutStyle)
        Me.ITabControl2.TabPadding = New System.Drawing.Size(2, 7)
        Me.ITabControl2.TabPageMargins.Bottom = 0
        Me.ITabControl2.TabPageMargins.Left = 0
        Me.ITabControl2.TabPageMargins.Right = 0
        Me.ITabControl2.TabPageMargins.Top = 0
        UltraTab1.Key = "Karty"
        UltraTab1.TabPage = Me.UltraTabPageControl3
        UltraTab1.Text = "Zaúčtování dokladu - zůstatky na účtech"
        Me.ITabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.ITabControl2.UseAppStyling = False
        Me.ITabControl2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(550, 251)
        '
        'UltraTabSharedControlsPage5
        '
        Me.UltraTabSharedControlsPage5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage5.Name = "UltraTabSharedControlsPage5"
        Me.UltraTabSharedControlsPage5.Size = New System.Drawing.Size(701, 285)
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.pnZustatky)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(2, 36)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(550, 251)
        '
        'Seznam_Doklady1
        '
        Me.Seznam_Doklady1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Seznam_Doklady1.IDKontakt = -1
        Me.Seznam_Doklady1.Location = New System.Drawing.Point(0, 42)
        Me.Seznam_Doklady1.Name = "Seznam_Doklady1"
        Me.Seznam_Doklady1.Size = New System.Drawing.Size(1112, 273)
        Me.Seznam_Doklady1.TabIndex = 0
        Me.Seznam_Doklady1.TypFiltruKontaktu = CType(-1, Core.Seznam_Doklady.FiltrKontaktu)
        Me.Seznam_Doklady1.VeiwPrijateDoklady = True
        Me.Seznam_Doklady1.ViewFactoring = True
        Me.Seznam_Doklady1.ViewInterniDoklady = True
        Me.Seznam_Doklady1.ViewPrijateDodaciListy = CType(-1, Core.GrmGetDoklady.ZobrazeniDodacichListu)
        Me.Seznam_Doklady1.ViewStavUhrady = CType(-1, Core.NETCore.Doklady.Vydane.Enums.StavUhrady)
        Me.Seznam_Doklady1.ViewVydaneDoklady = True
        Me.Seznam_Doklady1.ViewZapocty = True
        '
        'Ucto_Denik_Likvidace1
        '
        Me.Ucto_Denik_Likvidace1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ucto_Denik_Likvidace1.Location = New System.Drawing.Point(0, 34)
        Me.Ucto_Denik_Likvidace1.Name = "Ucto_Denik_Likvidace1"
        Me.Ucto_Denik_Likvidace1.Size = New System.Drawing.Size(550, 217)
        Me.Ucto_Denik_Likvidace1.TabIndex = 1
        '
        'Ucto_Denik_DPH1
        '
        Me.Ucto_Denik_DPH1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ucto_Denik_DPH1.Location = New System.Drawing.Point(0, 34)
        Me.Ucto_Denik_DPH1.Name = "Ucto_Denik_DPH1"
        Me.Ucto_Denik_DPH1.Size = New System.Drawing.Size(550, 217)
        Me.Ucto_Denik_DPH1.TabIndex = 3
        '
        'Ucto_Denik_Zustatky1
        '
        Me.Ucto_Denik_Zustatky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ucto_Denik_Zustatky1.Location = New System.Drawing.Point(0, 34)
        Me.Ucto_Denik_Zustatky1.Name = "Ucto_Denik_Zustatky1"
        Me.Ucto_Denik_Zustatky1.Size = New System.Drawing.Size(550, 217)
        Me.Ucto_Denik_Zustatky1.TabIndex = 2
        '
        'FrmKontrolaUctovani
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1112, 610)
        Me.Controls.Add(Me.Seznam_Doklady1)
        Me.Controls.Add(Me.UltraSplitter1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Controls.Add(Me.Panel4)
        Me.Name = "FrmKontrolaUctovani"
        Me.Tag = "<LS:66#>"
        Me.Text = "Kontrola zaúčtování dokladů"
        Me.Panel2.ResumeLayout(False)
        CType(Me.chkZauctovani, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        CType(Me.chkDPH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnZustatky.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.chkZustatky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.ITabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ITabControl1.ResumeLayout(False)
        CType(Me.ITabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ITabControl2.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Ucto_Denik_Zustatky1 As Core.NETCore.Accounting.GUI.Ucto_Denik_Zustatky
    Friend WithEvents pnZustatky As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkZustatky As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents btnRefZustatky As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Ucto_Denik_Likvidace1 As Core.NETCore.Accounting.GUI.Ucto_Denik_Likvidace
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnRefLikvidace As Ixleza.Controls.IStandardButton
    Friend WithEvents chkZauctovani As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Ucto_Denik_DPH1 As Core.NETCore.Accounting.GUI.Ucto_Denik_DPH
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents btnRefDPH As Ixleza.Controls.IStandardButton
    Friend WithEvents chkDPH As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Seznam_Doklady1 As Core.Seznam_Doklady
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents UltraSplitter1 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents ITabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ITabControl2 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage5 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
End Class
