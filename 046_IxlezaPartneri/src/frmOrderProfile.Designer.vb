<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOrderProfile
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
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim bezne As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim skladove As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim SkladoveVyrobce As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim osobni As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.utpBasic = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.utpSecurity = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.utpInformations = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.tbDefault = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkOsobni = New Ixleza.Controls.IStandardCheckBox()
        Me.chkSkladoveVyrobce = New Ixleza.Controls.IStandardCheckBox()
        Me.chkIntradenni = New Ixleza.Controls.IStandardCheckBox()
        Me.chkSkladove = New Ixleza.Controls.IStandardCheckBox()
        Me.chkBezne = New Ixleza.Controls.IStandardCheckBox()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH()
        Me.txtNazevProfilu = New Ixleza.Controls.ITextEditor()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.CtlOrderConfigStandard1 = New Ixleza.Partneri.ctlOrderConfigStandard()
        Me.CtlOrderConfigStock1 = New Ixleza.Partneri.ctlOrderConfigStock()
        Me.CtlOrderConfigIntraday1 = New Ixleza.Partneri.ctlOrderConfigIntraday()
        Me.CtlOrderConfigStockProducent1 = New Ixleza.Partneri.ctlOrderConfigStockProducent()
        Me.CtlOrderConfigPersonalFast1 = New Ixleza.Partneri.ctlOrderConfigPersonalFast()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.utpBasic.SuspendLayout()
        Me.utpSecurity.SuspendLayout()
        Me.utpInformations.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.tbDefault, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDefault.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.chkOsobni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSkladoveVyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIntradenni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSkladove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBezne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNazevProfilu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.ILabel1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(740, 275)
        '
        'ILabel1
        '
        Appearance13.TextHAlignAsString = "Center"
        Appearance13.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance13
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ILabel1.Location = New System.Drawing.Point(0, 0)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(740, 275)
        Me.ILabel1.TabIndex = 0
        Me.ILabel1.Text = "S aktuálním nastavením objednávek není dostupné žádné další nastavení. Další možno" & _
            "sti nastavení se zobrazí při nastavení voleb individuální konfigurace objednávek" &
            "."
        '
        'utpBasic
        '
        Me.utpBasic.Controls.Add(Me.CtlOrderConfigStandard1)
        Me.utpBasic.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpBasic.Name = "utpBasic"
        Me.utpBasic.Size = New System.Drawing.Size(740, 275)
        '
        'utpSecurity
        '
        Me.utpSecurity.Controls.Add(Me.CtlOrderConfigIntraday1)
        Me.utpSecurity.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpSecurity.Name = "utpSecurity"
        Me.utpSecurity.Size = New System.Drawing.Size(740, 275)
        '
        'utpInformations
        '
        Me.utpInformations.Controls.Add(Me.CtlOrderConfigStock1)
        Me.utpInformations.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpInformations.Name = "utpInformations"
        Me.utpInformations.Size = New System.Drawing.Size(740, 275)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.CtlOrderConfigStockProducent1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(740, 275)
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.CtlOrderConfigPersonalFast1)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(740, 275)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.tbDefault)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 220)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(752, 320)
        Me.Panel2.TabIndex = 10008
        '
        'tbDefault
        '
        Me.tbDefault.AccessibleName = ""
        Appearance9.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance9.BackColor2 = System.Drawing.Color.White
        Appearance9.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance9.BorderColor = System.Drawing.Color.DarkGray
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.FontData.Name = "Tahoma"
        Me.tbDefault.ActiveTabAppearance = Appearance9
        Appearance2.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.tbDefault.Appearance = Appearance2
        Me.tbDefault.AutoTranslate = True
        Appearance3.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance3.BorderColor = System.Drawing.Color.DarkGray
        Me.tbDefault.ClientAreaAppearance = Appearance3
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
        Me.tbDefault.Size = New System.Drawing.Size(742, 310)
        Me.tbDefault.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDefault.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDefault.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbDefault.TabHeaderAreaAppearance = Appearance7
        Me.tbDefault.TabIndex = 417
        Me.tbDefault.TabPadding = New System.Drawing.Size(2, 8)
        UltraTab1.Key = "Infotab"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Nastavení"
        bezne.Key = "Bezne"
        bezne.TabPage = Me.utpBasic
        bezne.Text = "Běžné objednávky"
        UltraTab2.Key = "Intradenni"
        UltraTab2.TabPage = Me.utpSecurity
        UltraTab2.Text = "Denní objednávky"
        skladove.Key = "Skladove"
        skladove.TabPage = Me.utpInformations
        skladove.Text = "Skladové objednávky"
        SkladoveVyrobce.Key = "SkladoveVyrobce"
        SkladoveVyrobce.TabPage = Me.UltraTabPageControl2
        SkladoveVyrobce.Text = "Skladové (výrobce)"
        osobni.Key = "Osobni"
        osobni.TabPage = Me.UltraTabPageControl3
        osobni.Text = "Osobní odběr"
        Me.tbDefault.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, bezne, UltraTab2, skladove, SkladoveVyrobce, osobni})
        Me.tbDefault.UseAppStyling = False
        Me.tbDefault.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Me.tbDefault.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(740, 275)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.ILabel2)
        Me.Panel1.Controls.Add(Me.txtNazevProfilu)
        Me.Panel1.Controls.Add(Me.chkOsobni)
        Me.Panel1.Controls.Add(Me.chkSkladoveVyrobce)
        Me.Panel1.Controls.Add(Me.chkIntradenni)
        Me.Panel1.Controls.Add(Me.chkSkladove)
        Me.Panel1.Controls.Add(Me.chkBezne)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(752, 176)
        Me.Panel1.TabIndex = 10007
        '
        'chkOsobni
        '
        Me.chkOsobni.AutoTranslate = True
        Me.chkOsobni.Location = New System.Drawing.Point(29, 135)
        Me.chkOsobni.Name = "chkOsobni"
        Me.chkOsobni.Size = New System.Drawing.Size(262, 20)
        Me.chkOsobni.TabIndex = 10008
        Me.chkOsobni.Text = "Povolit objednávky pro osobní odběr"
        '
        'chkSkladoveVyrobce
        '
        Me.chkSkladoveVyrobce.AutoTranslate = True
        Me.chkSkladoveVyrobce.Location = New System.Drawing.Point(29, 115)
        Me.chkSkladoveVyrobce.Name = "chkSkladoveVyrobce"
        Me.chkSkladoveVyrobce.Size = New System.Drawing.Size(484, 20)
        Me.chkSkladoveVyrobce.TabIndex = 10007
        Me.chkSkladoveVyrobce.Text = "Povolit skladové objednávky k výrobci"
        '
        'chkIntradenni
        '
        Me.chkIntradenni.AutoTranslate = True
        Me.chkIntradenni.Location = New System.Drawing.Point(29, 75)
        Me.chkIntradenni.Name = "chkIntradenni"
        Me.chkIntradenni.Size = New System.Drawing.Size(484, 20)
        Me.chkIntradenni.TabIndex = 4
        Me.chkIntradenni.Text = "Povolit intradenní objednávky"
        '
        'chkSkladove
        '
        Me.chkSkladove.AutoTranslate = True
        Me.chkSkladove.Location = New System.Drawing.Point(29, 95)
        Me.chkSkladove.Name = "chkSkladove"
        Me.chkSkladove.Size = New System.Drawing.Size(484, 20)
        Me.chkSkladove.TabIndex = 3
        Me.chkSkladove.Text = "Povolit skladové objednávky"
        '
        'chkBezne
        '
        Me.chkBezne.AutoTranslate = True
        Me.chkBezne.Location = New System.Drawing.Point(29, 55)
        Me.chkBezne.Name = "chkBezne"
        Me.chkBezne.Size = New System.Drawing.Size(484, 20)
        Me.chkBezne.TabIndex = 2
        Me.chkBezne.Text = "Povolit běžné objednávky"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Profil režimu objednávek"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.down_32_c
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(752, 42)
        Me.ICaptionEditForm1.TabIndex = 10009
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuSplitterH1.Location = New System.Drawing.Point(0, 218)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(752, 2)
        Me.MenuSplitterH1.TabIndex = 10010
        '
        'txtNazevProfilu
        '
        Me.txtNazevProfilu.AutoTranslate = True
        Me.txtNazevProfilu.Location = New System.Drawing.Point(125, 19)
        Me.txtNazevProfilu.MaxLength = 80
        Me.txtNazevProfilu.Name = "txtNazevProfilu"
        Me.txtNazevProfilu.Size = New System.Drawing.Size(313, 21)
        Me.txtNazevProfilu.TabIndex = 10009
        '
        'ILabel2
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance1
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(29, 19)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(90, 21)
        Me.ILabel2.TabIndex = 10010
        Me.ILabel2.Text = "Název profilu"
        '
        'CtlOrderConfigStandard1
        '
        Me.CtlOrderConfigStandard1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlOrderConfigStandard1.Location = New System.Drawing.Point(0, 0)
        Me.CtlOrderConfigStandard1.Name = "CtlOrderConfigStandard1"
        Me.CtlOrderConfigStandard1.Size = New System.Drawing.Size(740, 275)
        Me.CtlOrderConfigStandard1.TabIndex = 0
        '
        'CtlOrderConfigStock1
        '
        Me.CtlOrderConfigStock1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlOrderConfigStock1.Location = New System.Drawing.Point(0, 0)
        Me.CtlOrderConfigStock1.Name = "CtlOrderConfigStock1"
        Me.CtlOrderConfigStock1.Size = New System.Drawing.Size(740, 275)
        Me.CtlOrderConfigStock1.TabIndex = 0
        '
        'CtlOrderConfigIntraday1
        '
        Me.CtlOrderConfigIntraday1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlOrderConfigIntraday1.Location = New System.Drawing.Point(0, 0)
        Me.CtlOrderConfigIntraday1.Name = "CtlOrderConfigIntraday1"
        Me.CtlOrderConfigIntraday1.Size = New System.Drawing.Size(740, 275)
        Me.CtlOrderConfigIntraday1.TabIndex = 0
        '
        'CtlOrderConfigStockProducent1
        '
        Me.CtlOrderConfigStockProducent1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlOrderConfigStockProducent1.Location = New System.Drawing.Point(0, 0)
        Me.CtlOrderConfigStockProducent1.Name = "CtlOrderConfigStockProducent1"
        Me.CtlOrderConfigStockProducent1.Size = New System.Drawing.Size(740, 275)
        Me.CtlOrderConfigStockProducent1.TabIndex = 0
        '
        'CtlOrderConfigPersonalFast1
        '
        Me.CtlOrderConfigPersonalFast1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlOrderConfigPersonalFast1.Location = New System.Drawing.Point(0, 0)
        Me.CtlOrderConfigPersonalFast1.Name = "CtlOrderConfigPersonalFast1"
        Me.CtlOrderConfigPersonalFast1.Size = New System.Drawing.Size(740, 275)
        Me.CtlOrderConfigPersonalFast1.TabIndex = 0
        '
        'frmOrderProfile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(752, 584)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.MenuSplitterH1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "frmOrderProfile"
        Me.Text = "Profil režimu objednávek"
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
        Me.Panel2.ResumeLayout(False)
        CType(Me.tbDefault, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDefault.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.chkOsobni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSkladoveVyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIntradenni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSkladove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBezne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNazevProfilu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents tbDefault As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents utpBasic As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlOrderConfigStandard1 As Ixleza.Partneri.ctlOrderConfigStandard
    Friend WithEvents utpInformations As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlOrderConfigStock1 As Ixleza.Partneri.ctlOrderConfigStock
    Friend WithEvents utpSecurity As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlOrderConfigIntraday1 As Ixleza.Partneri.ctlOrderConfigIntraday
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlOrderConfigStockProducent1 As Ixleza.Partneri.ctlOrderConfigStockProducent
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlOrderConfigPersonalFast1 As Ixleza.Partneri.ctlOrderConfigPersonalFast
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkOsobni As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkSkladoveVyrobce As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkIntradenni As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkSkladove As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkBezne As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents txtNazevProfilu As Ixleza.Controls.ITextEditor
End Class
