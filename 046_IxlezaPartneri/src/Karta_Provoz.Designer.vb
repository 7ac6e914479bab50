Partial Class Karta_Provoz
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents chkGEIS_D12 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Public WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents chkGEIS_TelAvizo As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkGEIS_SMSAvizo As Infragistics.Win.UltraWinEditors.UltraCheckEditor

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Public WithEvents Label36 As Ixleza.Controls.ILabel
    Public WithEvents TxtNazevFirmy As Ixleza.Controls.ITextEditor
    Public WithEvents TxtUlice As Ixleza.Controls.ITextEditor
    Public WithEvents TxtPsc As Ixleza.Controls.ITextEditor
    Public WithEvents TxtKraj As Ixleza.Controls.ITextEditor
    Public WithEvents TxtPoznamky1 As Ixleza.Controls.ITextEditor
    Friend WithEvents AX_Kontakty_Telefony1 As Ixleza.Partneri.AX_Kontakty_Telefony
    Friend WithEvents Synaptic_Kontakty_Osoby1 As Ixleza.Partneri.Synaptic_Kontakty_Osoby
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents TxtStaniceUrceni As Ixleza.Controls.ITextEditor
    Public WithEvents Label7 As Ixleza.Controls.ILabel
    Public WithEvents BtnTisk As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents chkNaklListyNaEmail As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkFakturyNaEmail As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents cboNaklListyNaEmail As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboFakturyNaEmail As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraButton1 As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraButton2 As Ixleza.Controls.IStandardButton
    Friend WithEvents Karta_Provoz_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Public WithEvents btnInternet As Ixleza.Controls.IStandardButton
    Friend WithEvents btnCeny As Ixleza.Controls.NButton
    Public WithEvents ChkIndivPrices As Ixleza.Controls.IStandardCheckBox
    Public WithEvents ILabel1 As Ixleza.Controls.ILabel
    Public WithEvents TxtPoznamka2 As Ixleza.Controls.ITextEditor
    Public WithEvents ILabel2 As Ixleza.Controls.ILabel
    Public WithEvents TxtZkratka As Ixleza.Controls.ITextEditor
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Public WithEvents TxtStat As Ixleza.Controls.ITextEditor
    Public WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Public WithEvents txtMesto As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel12 As Ixleza.Controls.ILabel
    Friend WithEvents cboSkupinaObjednavek As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents BtnInfo As Ixleza.Controls.IStandardButton
    Public WithEvents CboDoprava As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents tbPhones_Customer As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl24 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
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
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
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
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Karta_Provoz))
        Me.UltraTabPageControl24 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.TxtZkratka = New Ixleza.Controls.ITextEditor()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.TxtPoznamka2 = New Ixleza.Controls.ITextEditor()
        Me.ChkIndivPrices = New Ixleza.Controls.IStandardCheckBox()
        Me.btnCeny = New Ixleza.Controls.NButton(Me.components)
        Me.UltraLabel12 = New Ixleza.Controls.ILabel()
        Me.Label36 = New Ixleza.Controls.ILabel()
        Me.cboSkupinaObjednavek = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.TxtUlice = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.txtMesto = New Ixleza.Controls.ITextEditor()
        Me.TxtPoznamky1 = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel10 = New Ixleza.Controls.ILabel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.TxtKraj = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.TxtStat = New Ixleza.Controls.ITextEditor()
        Me.TxtNazevFirmy = New Ixleza.Controls.ITextEditor()
        Me.TxtPsc = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.chkGEIS_D12 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ILabel3 = New Ixleza.Controls.ILabel()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.CboDoprava = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.TxtStaniceUrceni = New Ixleza.Controls.ITextEditor()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.AX_Kontakty_Telefony1 = New Ixleza.Partneri.AX_Kontakty_Telefony()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Synaptic_Kontakty_Osoby1 = New Ixleza.Partneri.Synaptic_Kontakty_Osoby()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnTisk = New Ixleza.Controls.IStandardButton()
        Me.chkNaklListyNaEmail = New Ixleza.Controls.IStandardCheckBox()
        Me.chkFakturyNaEmail = New Ixleza.Controls.IStandardCheckBox()
        Me.cboNaklListyNaEmail = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboFakturyNaEmail = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraButton1 = New Ixleza.Controls.IStandardButton()
        Me.UltraButton2 = New Ixleza.Controls.IStandardButton()
        Me.Karta_Provoz_Fill_Panel = New System.Windows.Forms.Panel()
        Me.tbPhones_Customer = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.BtnInfo = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.btnInternet = New Ixleza.Controls.IStandardButton()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.chkGEIS_SMSAvizo = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkGEIS_TelAvizo = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraTabPageControl24.SuspendLayout()
        CType(Me.TxtZkratka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamka2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkIndivPrices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSkupinaObjednavek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUlice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMesto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamky1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKraj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtStat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNazevFirmy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPsc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.chkGEIS_D12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDoprava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtStaniceUrceni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.chkNaklListyNaEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFakturyNaEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNaklListyNaEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFakturyNaEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Karta_Provoz_Fill_Panel.SuspendLayout()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPhones_Customer.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.chkGEIS_SMSAvizo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGEIS_TelAvizo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl24
        '
        Me.UltraTabPageControl24.Controls.Add(Me.ILabel2)
        Me.UltraTabPageControl24.Controls.Add(Me.TxtZkratka)
        Me.UltraTabPageControl24.Controls.Add(Me.ILabel1)
        Me.UltraTabPageControl24.Controls.Add(Me.TxtPoznamka2)
        Me.UltraTabPageControl24.Controls.Add(Me.ChkIndivPrices)
        Me.UltraTabPageControl24.Controls.Add(Me.btnCeny)
        Me.UltraTabPageControl24.Controls.Add(Me.UltraLabel12)
        Me.UltraTabPageControl24.Controls.Add(Me.Label36)
        Me.UltraTabPageControl24.Controls.Add(Me.cboSkupinaObjednavek)
        Me.UltraTabPageControl24.Controls.Add(Me.TxtUlice)
        Me.UltraTabPageControl24.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl24.Controls.Add(Me.txtMesto)
        Me.UltraTabPageControl24.Controls.Add(Me.TxtPoznamky1)
        Me.UltraTabPageControl24.Controls.Add(Me.UltraLabel10)
        Me.UltraTabPageControl24.Controls.Add(Me.UltraLabel7)
        Me.UltraTabPageControl24.Controls.Add(Me.TxtKraj)
        Me.UltraTabPageControl24.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl24.Controls.Add(Me.TxtStat)
        Me.UltraTabPageControl24.Controls.Add(Me.TxtNazevFirmy)
        Me.UltraTabPageControl24.Controls.Add(Me.TxtPsc)
        Me.UltraTabPageControl24.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl24.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl24.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl24.Name = "UltraTabPageControl24"
        Me.UltraTabPageControl24.Size = New System.Drawing.Size(601, 366)
        '
        'ILabel2
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance1
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel2.Location = New System.Drawing.Point(26, 36)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel2.Size = New System.Drawing.Size(166, 17)
        Me.ILabel2.TabIndex = 421
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Zkratka :"
        '
        'TxtZkratka
        '
        Me.TxtZkratka.AcceptsReturn = True
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.TxtZkratka.Appearance = Appearance2
        Me.TxtZkratka.AutoTranslate = True
        Me.TxtZkratka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtZkratka.Location = New System.Drawing.Point(192, 35)
        Me.TxtZkratka.Multiline = True
        Me.TxtZkratka.Name = "TxtZkratka"
        Me.TxtZkratka.Size = New System.Drawing.Size(380, 19)
        Me.TxtZkratka.TabIndex = 420
        '
        'ILabel1
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance3
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel1.Location = New System.Drawing.Point(26, 239)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel1.Size = New System.Drawing.Size(166, 18)
        Me.ILabel1.TabIndex = 419
        Me.ILabel1.Tag = "<LS:663#>"
        Me.ILabel1.Text = "Poznámka 2 :"
        '
        'TxtPoznamka2
        '
        Me.TxtPoznamka2.AcceptsReturn = True
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Me.TxtPoznamka2.Appearance = Appearance4
        Me.TxtPoznamka2.AutoTranslate = True
        Me.TxtPoznamka2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka2.Location = New System.Drawing.Point(192, 240)
        Me.TxtPoznamka2.Multiline = True
        Me.TxtPoznamka2.Name = "TxtPoznamka2"
        Me.TxtPoznamka2.Size = New System.Drawing.Size(380, 40)
        Me.TxtPoznamka2.TabIndex = 418
        Me.TxtPoznamka2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ChkIndivPrices
        '
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.ChkIndivPrices.Appearance = Appearance5
        Me.ChkIndivPrices.AutoTranslate = True
        Me.ChkIndivPrices.BackColor = System.Drawing.Color.Transparent
        Me.ChkIndivPrices.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkIndivPrices.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkIndivPrices.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkIndivPrices.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ChkIndivPrices.Location = New System.Drawing.Point(192, 318)
        Me.ChkIndivPrices.Name = "ChkIndivPrices"
        Me.ChkIndivPrices.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkIndivPrices.Size = New System.Drawing.Size(237, 29)
        Me.ChkIndivPrices.TabIndex = 417
        Me.ChkIndivPrices.TabStop = False
        Me.ChkIndivPrices.Tag = ""
        Me.ChkIndivPrices.Text = "Samostatné nastavení cen a slev"
        '
        'btnCeny
        '
        Appearance6.BackColor = System.Drawing.Color.LightGray
        Appearance6.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance6.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance6.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance6.BorderColor = System.Drawing.Color.DarkGray
        Appearance6.FontData.BoldAsString = "False"
        Appearance6.Image = My.Resources.price_16
        Appearance6.TextHAlignAsString = "Center"
        Appearance6.TextVAlignAsString = "Middle"
        Me.btnCeny.Appearance = Appearance6
        Me.btnCeny.AutoTranslate = True
        Me.btnCeny.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnCeny.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.btnCeny.Checked = False
        Appearance7.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance7.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance7.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance7.ForeColor = System.Drawing.Color.White
        Me.btnCeny.HotTrackAppearance = Appearance7
        Me.btnCeny.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnCeny.Location = New System.Drawing.Point(435, 318)
        Me.btnCeny.Name = "btnCeny"
        Me.btnCeny.Size = New System.Drawing.Size(137, 29)
        Me.btnCeny.TabIndex = 416
        Me.btnCeny.Text = "Ceny & slevy"
        Me.btnCeny.UseAppStyling = False
        Me.btnCeny.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnCeny.UseMnemonic = False
        Me.btnCeny.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel12
        '
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance8
        Me.UltraLabel12.AutoTranslate = True
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel12.Location = New System.Drawing.Point(12, 289)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel12.Size = New System.Drawing.Size(174, 19)
        Me.UltraLabel12.TabIndex = 352
        Me.UltraLabel12.Tag = "<LS:777#>"
        Me.UltraLabel12.Text = "Skupina pro objednávky :"
        '
        'Label36
        '
        Appearance9.TextHAlignAsString = "Right"
        Me.Label36.Appearance = Appearance9
        Me.Label36.AutoTranslate = True
        Me.Label36.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(12, 13)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(180, 20)
        Me.Label36.TabIndex = 163
        Me.Label36.Tag = "<LS:657#>"
        Me.Label36.Text = "Název provozovny :"
        '
        'cboSkupinaObjednavek
        '
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.cboSkupinaObjednavek.Appearance = Appearance10
        Me.cboSkupinaObjednavek.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.cboSkupinaObjednavek.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboSkupinaObjednavek.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboSkupinaObjednavek.Location = New System.Drawing.Point(192, 288)
        Me.cboSkupinaObjednavek.MaxLength = 10
        Me.cboSkupinaObjednavek.Name = "cboSkupinaObjednavek"
        Me.cboSkupinaObjednavek.NullText = "(základní)"
        Appearance11.FontData.ItalicAsString = "False"
        Appearance11.ForeColor = System.Drawing.Color.DarkGray
        Me.cboSkupinaObjednavek.NullTextAppearance = Appearance11
        Me.cboSkupinaObjednavek.Size = New System.Drawing.Size(128, 19)
        Me.cboSkupinaObjednavek.TabIndex = 7
        '
        'TxtUlice
        '
        Me.TxtUlice.AcceptsReturn = True
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.TxtUlice.Appearance = Appearance12
        Me.TxtUlice.AutoTranslate = True
        Me.TxtUlice.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtUlice.Location = New System.Drawing.Point(192, 58)
        Me.TxtUlice.Multiline = True
        Me.TxtUlice.Name = "TxtUlice"
        Me.TxtUlice.Size = New System.Drawing.Size(380, 20)
        Me.TxtUlice.TabIndex = 1
        '
        'UltraLabel3
        '
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance13
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(26, 168)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(166, 18)
        Me.UltraLabel3.TabIndex = 350
        Me.UltraLabel3.Tag = "<LS:663#>"
        Me.UltraLabel3.Text = "Poznámka :"
        '
        'txtMesto
        '
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Me.txtMesto.Appearance = Appearance14
        Me.txtMesto.AutoTranslate = True
        Me.txtMesto.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance15.TextHAlignAsString = "Center"
        EditorButton1.Appearance = Appearance15
        EditorButton1.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        EditorButton1.Key = "Get"
        EditorButton1.Text = "..."
        EditorButton1.Width = 20
        Me.txtMesto.ButtonsRight.Add(EditorButton1)
        Me.txtMesto.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtMesto.Location = New System.Drawing.Point(192, 102)
        Me.txtMesto.MaxLength = 80
        Me.txtMesto.Name = "txtMesto"
        Me.txtMesto.Size = New System.Drawing.Size(380, 19)
        Me.txtMesto.TabIndex = 3
        Me.txtMesto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtPoznamky1
        '
        Me.TxtPoznamky1.AcceptsReturn = True
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Me.TxtPoznamky1.Appearance = Appearance16
        Me.TxtPoznamky1.AutoTranslate = True
        Me.TxtPoznamky1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamky1.Location = New System.Drawing.Point(192, 169)
        Me.TxtPoznamky1.Multiline = True
        Me.TxtPoznamky1.Name = "TxtPoznamky1"
        Me.TxtPoznamky1.Size = New System.Drawing.Size(380, 68)
        Me.TxtPoznamky1.TabIndex = 6
        Me.TxtPoznamky1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel10
        '
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance17
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel10.Location = New System.Drawing.Point(26, 146)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel10.Size = New System.Drawing.Size(166, 18)
        Me.UltraLabel10.TabIndex = 137
        Me.UltraLabel10.Tag = "<LS:662#>"
        Me.UltraLabel10.Text = "Stát :"
        '
        'UltraLabel7
        '
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance18
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel7.Location = New System.Drawing.Point(26, 123)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel7.Size = New System.Drawing.Size(166, 20)
        Me.UltraLabel7.TabIndex = 136
        Me.UltraLabel7.Tag = "<LS:661#>"
        Me.UltraLabel7.Text = "Kraj :"
        '
        'TxtKraj
        '
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Me.TxtKraj.Appearance = Appearance19
        Me.TxtKraj.AutoTranslate = True
        Me.TxtKraj.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtKraj.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKraj.Location = New System.Drawing.Point(192, 124)
        Me.TxtKraj.MaxLength = 30
        Me.TxtKraj.Name = "TxtKraj"
        Me.TxtKraj.Size = New System.Drawing.Size(380, 19)
        Me.TxtKraj.TabIndex = 4
        Me.TxtKraj.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel5
        '
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance20
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel5.Location = New System.Drawing.Point(26, 80)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel5.Size = New System.Drawing.Size(166, 18)
        Me.UltraLabel5.TabIndex = 138
        Me.UltraLabel5.Tag = "<LS:659#>"
        Me.UltraLabel5.Text = "PSČ :"
        '
        'TxtStat
        '
        Appearance21.BackColor = System.Drawing.Color.White
        Appearance21.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance21.BackColorDisabled = System.Drawing.Color.White
        Appearance21.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Me.TxtStat.Appearance = Appearance21
        Me.TxtStat.AutoTranslate = True
        Me.TxtStat.BackColor = System.Drawing.Color.White
        Me.TxtStat.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance22.TextHAlignAsString = "Center"
        EditorButton2.Appearance = Appearance22
        EditorButton2.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        EditorButton2.Key = "Get"
        EditorButton2.Text = "..."
        EditorButton2.Width = 20
        Me.TxtStat.ButtonsRight.Add(EditorButton2)
        Me.TxtStat.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtStat.Location = New System.Drawing.Point(192, 146)
        Me.TxtStat.MaxLength = 255
        Me.TxtStat.Name = "TxtStat"
        Me.TxtStat.ReadOnly = True
        Me.TxtStat.Size = New System.Drawing.Size(380, 19)
        Me.TxtStat.TabIndex = 5
        Me.TxtStat.TabStop = False
        Me.TxtStat.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtNazevFirmy
        '
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.TxtNazevFirmy.Appearance = Appearance23
        Me.TxtNazevFirmy.AutoTranslate = True
        Me.TxtNazevFirmy.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtNazevFirmy.Location = New System.Drawing.Point(192, 13)
        Me.TxtNazevFirmy.Name = "TxtNazevFirmy"
        Me.TxtNazevFirmy.Size = New System.Drawing.Size(380, 19)
        Me.TxtNazevFirmy.TabIndex = 0
        '
        'TxtPsc
        '
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Me.TxtPsc.Appearance = Appearance24
        Me.TxtPsc.AutoTranslate = True
        Me.TxtPsc.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance25.TextHAlignAsString = "Center"
        EditorButton3.Appearance = Appearance25
        EditorButton3.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        EditorButton3.Key = "Get"
        EditorButton3.Text = "..."
        EditorButton3.Width = 20
        Me.TxtPsc.ButtonsRight.Add(EditorButton3)
        Me.TxtPsc.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtPsc.Location = New System.Drawing.Point(192, 80)
        Me.TxtPsc.MaxLength = 15
        Me.TxtPsc.Name = "TxtPsc"
        Me.TxtPsc.Size = New System.Drawing.Size(98, 19)
        Me.TxtPsc.TabIndex = 2
        Me.TxtPsc.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance26
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel4.Location = New System.Drawing.Point(26, 102)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel4.Size = New System.Drawing.Size(166, 18)
        Me.UltraLabel4.TabIndex = 139
        Me.UltraLabel4.Tag = "<LS:660#>"
        Me.UltraLabel4.Text = "Město :"
        '
        'UltraLabel2
        '
        Appearance27.TextHAlignAsString = "Right"
        Appearance27.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance27
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(26, 59)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(166, 17)
        Me.UltraLabel2.TabIndex = 140
        Me.UltraLabel2.Tag = "<LS:658#>"
        Me.UltraLabel2.Text = "Ulice :"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.chkGEIS_TelAvizo)
        Me.UltraTabPageControl3.Controls.Add(Me.chkGEIS_SMSAvizo)
        Me.UltraTabPageControl3.Controls.Add(Me.chkGEIS_D12)
        Me.UltraTabPageControl3.Controls.Add(Me.ILabel3)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl3.Controls.Add(Me.CboDoprava)
        Me.UltraTabPageControl3.Controls.Add(Me.Label7)
        Me.UltraTabPageControl3.Controls.Add(Me.TxtStaniceUrceni)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(601, 366)
        '
        'chkGEIS_D12
        '
        Me.chkGEIS_D12.Location = New System.Drawing.Point(172, 61)
        Me.chkGEIS_D12.Name = "chkGEIS_D12"
        Me.chkGEIS_D12.Size = New System.Drawing.Size(175, 20)
        Me.chkGEIS_D12.TabIndex = 317
        Me.chkGEIS_D12.Text = "Doručení do 12. hodin (D12)"
        '
        'ILabel3
        '
        Appearance28.TextHAlignAsString = "Right"
        Me.ILabel3.Appearance = Appearance28
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel3.Location = New System.Drawing.Point(22, 63)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel3.Size = New System.Drawing.Size(144, 18)
        Me.ILabel3.TabIndex = 316
        Me.ILabel3.Tag = ""
        Me.ILabel3.Text = "GEIS doplňkové služby :"
        '
        'UltraLabel8
        '
        Appearance29.TextHAlignAsString = "Right"
        Me.UltraLabel8.Appearance = Appearance29
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel8.Location = New System.Drawing.Point(22, 18)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel8.Size = New System.Drawing.Size(144, 18)
        Me.UltraLabel8.TabIndex = 315
        Me.UltraLabel8.Tag = "<LS:1000#>"
        Me.UltraLabel8.Text = "Doprava:"
        '
        'CboDoprava
        '
        Me.CboDoprava.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Me.CboDoprava.Appearance = Appearance30
        Me.CboDoprava.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDoprava.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.CboDoprava.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboDoprava.Location = New System.Drawing.Point(172, 18)
        Me.CboDoprava.Name = "CboDoprava"
        Me.CboDoprava.Size = New System.Drawing.Size(392, 19)
        Me.CboDoprava.TabIndex = 0
        '
        'Label7
        '
        Appearance31.TextHAlignAsString = "Right"
        Me.Label7.Appearance = Appearance31
        Me.Label7.AutoTranslate = True
        Me.Label7.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(22, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(144, 18)
        Me.Label7.TabIndex = 312
        Me.Label7.Tag = "<LS:669#>"
        Me.Label7.Text = "Stanice určení (ČD) :"
        '
        'TxtStaniceUrceni
        '
        Me.TxtStaniceUrceni.AutoTranslate = True
        Me.TxtStaniceUrceni.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtStaniceUrceni.Location = New System.Drawing.Point(172, 40)
        Me.TxtStaniceUrceni.Name = "TxtStaniceUrceni"
        Me.TxtStaniceUrceni.Size = New System.Drawing.Size(392, 19)
        Me.TxtStaniceUrceni.TabIndex = 1
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.AX_Kontakty_Telefony1)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(601, 366)
        '
        'AX_Kontakty_Telefony1
        '
        Me.AX_Kontakty_Telefony1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Kontakty_Telefony1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Kontakty_Telefony1.Name = "AX_Kontakty_Telefony1"
        Me.AX_Kontakty_Telefony1.Size = New System.Drawing.Size(601, 366)
        Me.AX_Kontakty_Telefony1.TabIndex = 213
        Me.AX_Kontakty_Telefony1.Tag = 0
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.Synaptic_Kontakty_Osoby1)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(601, 366)
        '
        'Synaptic_Kontakty_Osoby1
        '
        Me.Synaptic_Kontakty_Osoby1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Kontakty_Osoby1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Kontakty_Osoby1.Name = "Synaptic_Kontakty_Osoby1"
        Me.Synaptic_Kontakty_Osoby1.Size = New System.Drawing.Size(601, 366)
        Me.Synaptic_Kontakty_Osoby1.TabIndex = 29
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(581, 250)
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(581, 250)
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(409, 173)
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(409, 173)
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(531, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 2
        Me.BtnStorno.Tag = "<LS:668#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance32.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance32
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(453, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 1
        Me.BtnOK.Tag = "<LS:667#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnTisk
        '
        Me.BtnTisk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance33.Image = My.Resources.PrinterBlue_16
        Appearance33.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnTisk.Appearance = Appearance33
        Me.BtnTisk.AutoTranslate = True
        Me.BtnTisk.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnTisk.ForeColor = System.Drawing.Color.Black
        Me.BtnTisk.Location = New System.Drawing.Point(375, 10)
        Me.BtnTisk.Name = "BtnTisk"
        Me.BtnTisk.Size = New System.Drawing.Size(72, 25)
        Me.BtnTisk.TabIndex = 0
        Me.BtnTisk.TabStop = False
        Me.BtnTisk.Tag = "<LS:666#>"
        Me.BtnTisk.Text = "Tisk"
        '
        'chkNaklListyNaEmail
        '
        Me.chkNaklListyNaEmail.AutoTranslate = True
        Me.chkNaklListyNaEmail.Location = New System.Drawing.Point(13, 48)
        Me.chkNaklListyNaEmail.Name = "chkNaklListyNaEmail"
        Me.chkNaklListyNaEmail.Size = New System.Drawing.Size(200, 17)
        Me.chkNaklListyNaEmail.TabIndex = 235
        Me.chkNaklListyNaEmail.Text = "Zasílat informace o zásilce na email :"
        '
        'chkFakturyNaEmail
        '
        Me.chkFakturyNaEmail.AutoTranslate = True
        Me.chkFakturyNaEmail.Location = New System.Drawing.Point(13, 13)
        Me.chkFakturyNaEmail.Name = "chkFakturyNaEmail"
        Me.chkFakturyNaEmail.Size = New System.Drawing.Size(215, 17)
        Me.chkFakturyNaEmail.TabIndex = 234
        Me.chkFakturyNaEmail.Text = "Zasílat kopie vydaných faktur na email :"
        '
        'cboNaklListyNaEmail
        '
        Me.cboNaklListyNaEmail.Location = New System.Drawing.Point(252, 48)
        Me.cboNaklListyNaEmail.Name = "cboNaklListyNaEmail"
        Me.cboNaklListyNaEmail.Size = New System.Drawing.Size(188, 21)
        Me.cboNaklListyNaEmail.TabIndex = 233
        '
        'cboFakturyNaEmail
        '
        Me.cboFakturyNaEmail.Location = New System.Drawing.Point(252, 13)
        Me.cboFakturyNaEmail.Name = "cboFakturyNaEmail"
        Me.cboFakturyNaEmail.Size = New System.Drawing.Size(188, 21)
        Me.cboFakturyNaEmail.TabIndex = 232
        '
        'UltraButton1
        '
        Me.UltraButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraButton1.AutoTranslate = True
        Me.UltraButton1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.UltraButton1.Location = New System.Drawing.Point(365, 234)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(82, 28)
        Me.UltraButton1.TabIndex = 229
        Me.UltraButton1.Text = "Zavřít"
        '
        'UltraButton2
        '
        Me.UltraButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraButton2.AutoTranslate = True
        Me.UltraButton2.ImageSize = New System.Drawing.Size(12, 12)
        Me.UltraButton2.Location = New System.Drawing.Point(277, 234)
        Me.UltraButton2.Name = "UltraButton2"
        Me.UltraButton2.Size = New System.Drawing.Size(82, 28)
        Me.UltraButton2.TabIndex = 228
        Me.UltraButton2.Text = "Uložit"
        '
        'Karta_Provoz_Fill_Panel
        '
        Me.Karta_Provoz_Fill_Panel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Karta_Provoz_Fill_Panel.Controls.Add(Me.tbPhones_Customer)
        Me.Karta_Provoz_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Karta_Provoz_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Karta_Provoz_Fill_Panel.Location = New System.Drawing.Point(0, 35)
        Me.Karta_Provoz_Fill_Panel.Name = "Karta_Provoz_Fill_Panel"
        Me.Karta_Provoz_Fill_Panel.Padding = New System.Windows.Forms.Padding(5)
        Me.Karta_Provoz_Fill_Panel.Size = New System.Drawing.Size(613, 411)
        Me.Karta_Provoz_Fill_Panel.TabIndex = 0
        '
        'tbPhones_Customer
        '
        Me.tbPhones_Customer.AccessibleName = ""
        Appearance34.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance34.BackColor2 = System.Drawing.Color.White
        Appearance34.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance34.BorderColor = System.Drawing.Color.DarkGray
        Appearance34.FontData.BoldAsString = "True"
        Appearance34.FontData.Name = "Tahoma"
        Me.tbPhones_Customer.ActiveTabAppearance = Appearance34
        Appearance35.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Me.tbPhones_Customer.Appearance = Appearance35
        Me.tbPhones_Customer.AutoTranslate = True
        Appearance36.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance36.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance36.BorderColor = System.Drawing.Color.DarkGray
        Me.tbPhones_Customer.ClientAreaAppearance = Appearance36
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl24)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl3)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl5)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl6)
        Me.tbPhones_Customer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbPhones_Customer.Location = New System.Drawing.Point(5, 5)
        Me.tbPhones_Customer.Name = "tbPhones_Customer"
        Me.tbPhones_Customer.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbPhones_Customer.Size = New System.Drawing.Size(603, 401)
        Me.tbPhones_Customer.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance37.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbPhones_Customer.TabHeaderAreaAppearance = Appearance37
        Me.tbPhones_Customer.TabIndex = 0
        Me.tbPhones_Customer.TabPadding = New System.Drawing.Size(2, 8)
        UltraTab1.Key = "Default"
        UltraTab1.TabPage = Me.UltraTabPageControl24
        UltraTab1.Text = "Obecné"
        UltraTab2.Key = "Doprava"
        UltraTab2.TabPage = Me.UltraTabPageControl3
        UltraTab2.Text = "Nastavení dopravy"
        UltraTab3.Key = "Kontakty"
        UltraTab3.TabPage = Me.UltraTabPageControl5
        UltraTab3.Text = "Kontaktní informace"
        UltraTab4.Key = "Osoby"
        UltraTab4.TabPage = Me.UltraTabPageControl6
        UltraTab4.Text = "Osoby na provozovně"
        Me.tbPhones_Customer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        Me.tbPhones_Customer.UseAppStyling = False
        Me.tbPhones_Customer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPhones_Customer.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(601, 366)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.Controls.Add(Me.BtnInfo)
        Me.Panel8.Controls.Add(Me.BtnTisk)
        Me.Panel8.Controls.Add(Me.UltraLabel6)
        Me.Panel8.Controls.Add(Me.btnInternet)
        Me.Panel8.Controls.Add(Me.BtnStorno)
        Me.Panel8.Controls.Add(Me.BtnOK)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel8.Location = New System.Drawing.Point(0, 446)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(613, 44)
        Me.Panel8.TabIndex = 367
        '
        'BtnInfo
        '
        Me.BtnInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance38.Image = My.Resources.Document_Information1
        Appearance38.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnInfo.Appearance = Appearance38
        Me.BtnInfo.AutoTranslate = True
        Me.BtnInfo.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnInfo.ForeColor = System.Drawing.Color.Black
        Me.BtnInfo.Location = New System.Drawing.Point(12, 10)
        Me.BtnInfo.Name = "BtnInfo"
        Me.BtnInfo.Size = New System.Drawing.Size(90, 25)
        Me.BtnInfo.TabIndex = 4
        Me.BtnInfo.TabStop = False
        Me.BtnInfo.Tag = "<LS:792#>"
        Me.BtnInfo.Text = "O Kartě..."
        '
        'UltraLabel6
        '
        Appearance39.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance39.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance39.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel6.Appearance = Appearance39
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel6.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(613, 1)
        Me.UltraLabel6.TabIndex = 9
        Me.UltraLabel6.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnInternet
        '
        Me.btnInternet.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance40.Image = My.Resources.Internet_Settings
        Appearance40.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance40.TextHAlignAsString = "Center"
        Me.btnInternet.Appearance = Appearance40
        Me.btnInternet.AutoTranslate = True
        Me.btnInternet.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnInternet.ForeColor = System.Drawing.Color.Black
        Me.btnInternet.Location = New System.Drawing.Point(106, 10)
        Me.btnInternet.Name = "btnInternet"
        Me.btnInternet.Size = New System.Drawing.Size(80, 25)
        Me.btnInternet.TabIndex = 3
        Me.btnInternet.TabStop = False
        Me.btnInternet.Tag = "<LS:665#>"
        Me.btnInternet.Text = "Internet"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 4, 28, 13, 48, 2, 882)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 4, 28, 13, 48, 2, 884)
        Me.ICaptionEditForm1.DefaultSearchOptions = CType(0, Ixleza.Controls.SearchOptions)
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.Business_Partners_Blue_Female_Blue_Male
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(613, 35)
        Me.ICaptionEditForm1.StartDateRange = CType(1, Ixleza.Controls.IFormMainBar.StartDateRanges)
        Me.ICaptionEditForm1.TabIndex = 371
        Me.ICaptionEditForm1.Text = "Provozovna partnera"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'chkGEIS_SMSAvizo
        '
        Me.chkGEIS_SMSAvizo.Location = New System.Drawing.Point(172, 87)
        Me.chkGEIS_SMSAvizo.Name = "chkGEIS_SMSAvizo"
        Me.chkGEIS_SMSAvizo.Size = New System.Drawing.Size(175, 20)
        Me.chkGEIS_SMSAvizo.TabIndex = 318
        Me.chkGEIS_SMSAvizo.Text = "SMS avízo"
        '
        'chkGEIS_TelAvizo
        '
        Me.chkGEIS_TelAvizo.Location = New System.Drawing.Point(172, 113)
        Me.chkGEIS_TelAvizo.Name = "chkGEIS_TelAvizo"
        Me.chkGEIS_TelAvizo.Size = New System.Drawing.Size(175, 20)
        Me.chkGEIS_TelAvizo.TabIndex = 319
        Me.chkGEIS_TelAvizo.Text = "Telefonické avízo"
        '
        'Karta_Provoz
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(613, 490)
        Me.Controls.Add(Me.Karta_Provoz_Fill_Panel)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "Karta_Provoz"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Provozovna"
        Me.UltraTabPageControl24.ResumeLayout(False)
        Me.UltraTabPageControl24.PerformLayout()
        CType(Me.TxtZkratka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamka2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkIndivPrices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSkupinaObjednavek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUlice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMesto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamky1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKraj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtStat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNazevFirmy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPsc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        CType(Me.chkGEIS_D12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDoprava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtStaniceUrceni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.chkNaklListyNaEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFakturyNaEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNaklListyNaEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFakturyNaEmail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Karta_Provoz_Fill_Panel.ResumeLayout(False)
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPhones_Customer.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        CType(Me.chkGEIS_SMSAvizo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGEIS_TelAvizo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
