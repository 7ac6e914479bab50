<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tisk_Dobropis
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tisk_Dobropis))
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
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.BtnNahledProUcetnictvi = New Ixleza.Controls.IStandardButton()
        Me.cboDokumentProUcetnictvi = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkNetisDokladProUcetnictvi = New Ixleza.Controls.IStandardCheckBox()
        Me.cboTiskarnaProUcetnictvi = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.BtnSettingProUcetnictvi = New Ixleza.Controls.IStandardButton()
        Me.nm_KopieProUcetnictvi = New Ixleza.Controls.INumericEditor()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.CboDokument = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ChkNetiskDoklad = New Ixleza.Controls.IStandardCheckBox()
        Me.CboTiskarna = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.BtnSeting = New Ixleza.Controls.IStandardButton()
        Me.BtnNahled = New Ixleza.Controls.IStandardButton()
        Me.nm_Kopie = New Ixleza.Controls.INumericEditor()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnTisk = New Ixleza.Controls.IStandardButton()
        Me.CboDocPrijmovyDoklad = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboDocAdresniStitek = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ChkStitek = New Ixleza.Controls.IStandardCheckBox()
        Me.Tisk_Dobropis_Fill_Panel = New System.Windows.Forms.Panel()
        Me.ChkPoklDoklad = New Ixleza.Controls.IStandardCheckBox()
        Me.lblPokladnaInfo = New Ixleza.Controls.ILabel()
        Me.optPrevodniPrikaz = New Ixleza.Controls.IStandardOption()
        Me.UltraPictureBox2 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.UltraLabel9 = New Ixleza.Controls.ILabel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.optUhradaRozvoz = New Ixleza.Controls.IStandardOption()
        Me.cboRidic = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.optUhradaPokladna = New Ixleza.Controls.IStandardOption()
        Me.UltraComboEditor1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraCheckEditor1 = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraComboEditor2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraButton1 = New Ixleza.Controls.IStandardButton()
        Me.UltraButton2 = New Ixleza.Controls.IStandardButton()
        Me.UltraCurrencyEditor1 = New Ixleza.Controls.INumericEditor()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel10 = New Ixleza.Controls.ILabel()
        Me.IxlezaCaption1 = New Core.IxlezaCaption()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.chkSendByEmail = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.tbPhones_Customer = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txtEmailObsah = New Ixleza.Controls.ITextEditor()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PrintEmailAttachment1 = New Core.PrintEmailAttachment()
        Me.txtEmailAdress = New Ixleza.Controls.ITextEditor()
        CType(Me.cboDokumentProUcetnictvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNetisDokladProUcetnictvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTiskarnaProUcetnictvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_KopieProUcetnictvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkNetiskDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDocPrijmovyDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDocAdresniStitek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkStitek, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tisk_Dobropis_Fill_Panel.SuspendLayout()
        CType(Me.ChkPoklDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRidic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraComboEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCheckEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraComboEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCurrencyEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.chkSendByEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPhones_Customer.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.txtEmailObsah, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.txtEmailAdress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnNahledProUcetnictvi
        '
        Appearance1.Image = resources.GetObject("Appearance1.Image")
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnNahledProUcetnictvi.Appearance = Appearance1
        Me.BtnNahledProUcetnictvi.AutoTranslate = True
        Me.BtnNahledProUcetnictvi.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnNahledProUcetnictvi.ImageSize = New System.Drawing.Size(32, 32)
        Me.BtnNahledProUcetnictvi.Location = New System.Drawing.Point(534, 90)
        Me.BtnNahledProUcetnictvi.Name = "BtnNahledProUcetnictvi"
        Me.BtnNahledProUcetnictvi.ShowOutline = False
        Me.BtnNahledProUcetnictvi.Size = New System.Drawing.Size(88, 41)
        Me.BtnNahledProUcetnictvi.TabIndex = 336
        Me.BtnNahledProUcetnictvi.Tag = "<LS:55#>"
        Me.BtnNahledProUcetnictvi.Text = "Náhled"
        '
        'cboDokumentProUcetnictvi
        '
        Me.cboDokumentProUcetnictvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.cboDokumentProUcetnictvi.ButtonStyle = CType(11, Infragistics.Win.UIElementButtonStyle)
        Me.cboDokumentProUcetnictvi.DisplayMember = "default"
        Me.cboDokumentProUcetnictvi.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDokumentProUcetnictvi.Location = New System.Drawing.Point(103, 89)
        Me.cboDokumentProUcetnictvi.Name = "cboDokumentProUcetnictvi"
        Me.cboDokumentProUcetnictvi.Size = New System.Drawing.Size(355, 19)
        Me.cboDokumentProUcetnictvi.TabIndex = 251
        Me.cboDokumentProUcetnictvi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkNetisDokladProUcetnictvi
        '
        Me.chkNetisDokladProUcetnictvi.AutoTranslate = True
        Me.chkNetisDokladProUcetnictvi.BackColor = System.Drawing.Color.Transparent
        Me.chkNetisDokladProUcetnictvi.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkNetisDokladProUcetnictvi.Location = New System.Drawing.Point(103, 135)
        Me.chkNetisDokladProUcetnictvi.Name = "chkNetisDokladProUcetnictvi"
        Me.chkNetisDokladProUcetnictvi.Size = New System.Drawing.Size(421, 16)
        Me.chkNetisDokladProUcetnictvi.TabIndex = 336
        Me.chkNetisDokladProUcetnictvi.Tag = "<LS:52#>"
        Me.chkNetisDokladProUcetnictvi.Text = "Netisknout doklad"
        '
        'cboTiskarnaProUcetnictvi
        '
        Me.cboTiskarnaProUcetnictvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.cboTiskarnaProUcetnictvi.ButtonStyle = CType(11, Infragistics.Win.UIElementButtonStyle)
        Me.cboTiskarnaProUcetnictvi.DisplayMember = "default"
        Me.cboTiskarnaProUcetnictvi.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboTiskarnaProUcetnictvi.Location = New System.Drawing.Point(103, 111)
        Me.cboTiskarnaProUcetnictvi.Name = "cboTiskarnaProUcetnictvi"
        Me.cboTiskarnaProUcetnictvi.Size = New System.Drawing.Size(307, 19)
        Me.cboTiskarnaProUcetnictvi.TabIndex = 250
        Me.cboTiskarnaProUcetnictvi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnSettingProUcetnictvi
        '
        Me.BtnSettingProUcetnictvi.AutoTranslate = True
        Me.BtnSettingProUcetnictvi.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnSettingProUcetnictvi.Location = New System.Drawing.Point(464, 88)
        Me.BtnSettingProUcetnictvi.Name = "BtnSettingProUcetnictvi"
        Me.BtnSettingProUcetnictvi.ShowOutline = False
        Me.BtnSettingProUcetnictvi.Size = New System.Drawing.Size(64, 20)
        Me.BtnSettingProUcetnictvi.TabIndex = 334
        Me.BtnSettingProUcetnictvi.Tag = "<LS:53#>"
        Me.BtnSettingProUcetnictvi.Text = "Nastavení"
        '
        'nm_KopieProUcetnictvi
        '
        Me.nm_KopieProUcetnictvi.AcceptNegative = False
        Me.nm_KopieProUcetnictvi.AutoRound = False
        Me.nm_KopieProUcetnictvi.AutoSize = False
        Me.nm_KopieProUcetnictvi.AutoTranslate = True
        Me.nm_KopieProUcetnictvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_KopieProUcetnictvi.FormatString = "#0"
        Me.nm_KopieProUcetnictvi.IsCurrencyEditor = False
        Me.nm_KopieProUcetnictvi.Location = New System.Drawing.Point(464, 110)
        Me.nm_KopieProUcetnictvi.MaskInput = "nnnn"
        Me.nm_KopieProUcetnictvi.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nm_KopieProUcetnictvi.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_KopieProUcetnictvi.Name = "nm_KopieProUcetnictvi"
        Me.nm_KopieProUcetnictvi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_KopieProUcetnictvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_KopieProUcetnictvi.Size = New System.Drawing.Size(64, 20)
        Me.nm_KopieProUcetnictvi.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_KopieProUcetnictvi.TabIndex = 333
        Me.nm_KopieProUcetnictvi.Value = 1.0R
        '
        'UltraLabel1
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance2
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(23, 113)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(78, 18)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Tag = "<LS:51#>"
        Me.UltraLabel1.Text = "Tiskárna :"
        '
        'UltraLabel2
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance3
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Location = New System.Drawing.Point(23, 91)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(78, 18)
        Me.UltraLabel2.TabIndex = 1
        Me.UltraLabel2.Tag = "<LS:50#>"
        Me.UltraLabel2.Text = "Tiskopis :"
        '
        'UltraLabel3
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance4
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(402, 111)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(56, 20)
        Me.UltraLabel3.TabIndex = 2
        Me.UltraLabel3.Tag = "<LS:54#>"
        Me.UltraLabel3.Text = "Kopie :"
        '
        'CboDokument
        '
        Me.CboDokument.DisplayMember = "default"
        Me.CboDokument.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDokument.Location = New System.Drawing.Point(103, 21)
        Me.CboDokument.Name = "CboDokument"
        Me.CboDokument.Size = New System.Drawing.Size(355, 21)
        Me.CboDokument.TabIndex = 251
        '
        'ChkNetiskDoklad
        '
        Me.ChkNetiskDoklad.AutoTranslate = True
        Me.ChkNetiskDoklad.BackColor = System.Drawing.Color.Transparent
        Me.ChkNetiskDoklad.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkNetiskDoklad.Location = New System.Drawing.Point(103, 67)
        Me.ChkNetiskDoklad.Name = "ChkNetiskDoklad"
        Me.ChkNetiskDoklad.Size = New System.Drawing.Size(421, 16)
        Me.ChkNetiskDoklad.TabIndex = 336
        Me.ChkNetiskDoklad.Tag = "<LS:45#>"
        Me.ChkNetiskDoklad.Text = "Netisknout doklad"
        '
        'CboTiskarna
        '
        Me.CboTiskarna.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboTiskarna.ButtonStyle = CType(11, Infragistics.Win.UIElementButtonStyle)
        Me.CboTiskarna.DisplayMember = "default"
        Me.CboTiskarna.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTiskarna.Location = New System.Drawing.Point(103, 43)
        Me.CboTiskarna.Name = "CboTiskarna"
        Me.CboTiskarna.Size = New System.Drawing.Size(307, 19)
        Me.CboTiskarna.TabIndex = 250
        Me.CboTiskarna.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnSeting
        '
        Me.BtnSeting.AutoTranslate = True
        Me.BtnSeting.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnSeting.Location = New System.Drawing.Point(464, 20)
        Me.BtnSeting.Name = "BtnSeting"
        Me.BtnSeting.ShowOutline = False
        Me.BtnSeting.Size = New System.Drawing.Size(64, 20)
        Me.BtnSeting.TabIndex = 334
        Me.BtnSeting.Tag = "<LS:46#>"
        Me.BtnSeting.Text = "Nastavení"
        '
        'BtnNahled
        '
        Appearance5.Image = resources.GetObject("Appearance5.Image")
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnNahled.Appearance = Appearance5
        Me.BtnNahled.AutoTranslate = True
        Me.BtnNahled.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnNahled.ImageSize = New System.Drawing.Size(32, 32)
        Me.BtnNahled.Location = New System.Drawing.Point(534, 22)
        Me.BtnNahled.Name = "BtnNahled"
        Me.BtnNahled.ShowOutline = False
        Me.BtnNahled.Size = New System.Drawing.Size(88, 40)
        Me.BtnNahled.TabIndex = 279
        Me.BtnNahled.Tag = "<LS:48#>"
        Me.BtnNahled.Text = "Náhled"
        '
        'nm_Kopie
        '
        Me.nm_Kopie.AcceptNegative = False
        Me.nm_Kopie.AutoRound = False
        Me.nm_Kopie.AutoSize = False
        Me.nm_Kopie.AutoTranslate = True
        Me.nm_Kopie.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Kopie.FormatString = "#0"
        Me.nm_Kopie.IsCurrencyEditor = False
        Me.nm_Kopie.Location = New System.Drawing.Point(464, 42)
        Me.nm_Kopie.MaskInput = "nnnn"
        Me.nm_Kopie.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nm_Kopie.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_Kopie.Name = "nm_Kopie"
        Me.nm_Kopie.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Kopie.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kopie.Size = New System.Drawing.Size(64, 20)
        Me.nm_Kopie.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_Kopie.TabIndex = 333
        Me.nm_Kopie.Value = 1.0R
        '
        'Label1
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance6
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(23, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<LS:44#>"
        Me.Label1.Text = "Tiskárna :"
        '
        'Label2
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance7
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(23, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Tag = "<LS:43#>"
        Me.Label2.Text = "Tiskopis :"
        '
        'Label3
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance8
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(402, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = "<LS:47#>"
        Me.Label3.Text = "Kopie :"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(570, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 280
        Me.BtnStorno.Tag = "<LS:66#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnTisk
        '
        Me.BtnTisk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.Image = resources.GetObject("Appearance9.Image")
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnTisk.Appearance = Appearance9
        Me.BtnTisk.AutoTranslate = True
        Me.BtnTisk.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnTisk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnTisk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BtnTisk.Location = New System.Drawing.Point(492, 10)
        Me.BtnTisk.Name = "BtnTisk"
        Me.BtnTisk.ShowOutline = False
        Me.BtnTisk.Size = New System.Drawing.Size(72, 25)
        Me.BtnTisk.TabIndex = 281
        Me.BtnTisk.Tag = "<LS:65#>"
        Me.BtnTisk.Text = "Tisk"
        '
        'CboDocPrijmovyDoklad
        '
        Me.CboDocPrijmovyDoklad.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDocPrijmovyDoklad.Location = New System.Drawing.Point(402, 479)
        Me.CboDocPrijmovyDoklad.Name = "CboDocPrijmovyDoklad"
        Me.CboDocPrijmovyDoklad.Size = New System.Drawing.Size(217, 21)
        Me.CboDocPrijmovyDoklad.TabIndex = 254
        '
        'CboDocAdresniStitek
        '
        Me.CboDocAdresniStitek.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboDocAdresniStitek.ButtonStyle = CType(11, Infragistics.Win.UIElementButtonStyle)
        Me.CboDocAdresniStitek.DisplayMember = "default"
        Me.CboDocAdresniStitek.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDocAdresniStitek.Location = New System.Drawing.Point(195, 173)
        Me.CboDocAdresniStitek.Name = "CboDocAdresniStitek"
        Me.CboDocAdresniStitek.Size = New System.Drawing.Size(424, 19)
        Me.CboDocAdresniStitek.TabIndex = 252
        Me.CboDocAdresniStitek.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ChkStitek
        '
        Appearance10.TextHAlignAsString = "Right"
        Me.ChkStitek.Appearance = Appearance10
        Me.ChkStitek.AutoTranslate = True
        Me.ChkStitek.BackColor = System.Drawing.Color.Transparent
        Me.ChkStitek.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkStitek.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkStitek.Location = New System.Drawing.Point(29, 173)
        Me.ChkStitek.Name = "ChkStitek"
        Me.ChkStitek.Size = New System.Drawing.Size(164, 20)
        Me.ChkStitek.TabIndex = 1
        Me.ChkStitek.Tag = "<LS:63#>"
        Me.ChkStitek.Text = "Vytisknout adresní štítek"
        '
        'Tisk_Dobropis_Fill_Panel
        '
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.ILabel1)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.chkSendByEmail)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.tbPhones_Customer)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.ChkPoklDoklad)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.CboDocPrijmovyDoklad)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.ChkStitek)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.BtnNahledProUcetnictvi)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.CboDokument)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.CboDocAdresniStitek)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.cboDokumentProUcetnictvi)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.chkNetisDokladProUcetnictvi)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.lblPokladnaInfo)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.cboTiskarnaProUcetnictvi)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.ChkNetiskDoklad)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.BtnSettingProUcetnictvi)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.optPrevodniPrikaz)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.nm_KopieProUcetnictvi)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.CboTiskarna)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.UltraPictureBox2)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.UltraLabel2)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.BtnSeting)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.UltraLabel3)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.UltraPictureBox1)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.BtnNahled)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.UltraLabel9)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.nm_Kopie)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.UltraLabel7)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.Label1)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.UltraLabel8)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.Label2)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.Label3)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.optUhradaRozvoz)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.cboRidic)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.optUhradaPokladna)
        Me.Tisk_Dobropis_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tisk_Dobropis_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tisk_Dobropis_Fill_Panel.Location = New System.Drawing.Point(0, 48)
        Me.Tisk_Dobropis_Fill_Panel.Name = "Tisk_Dobropis_Fill_Panel"
        Me.Tisk_Dobropis_Fill_Panel.Size = New System.Drawing.Size(651, 544)
        Me.Tisk_Dobropis_Fill_Panel.TabIndex = 0
        '
        'ChkPoklDoklad
        '
        Me.ChkPoklDoklad.AutoTranslate = True
        Me.ChkPoklDoklad.BackColor = System.Drawing.Color.Transparent
        Me.ChkPoklDoklad.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkPoklDoklad.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkPoklDoklad.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.ChkPoklDoklad.Location = New System.Drawing.Point(380, 480)
        Me.ChkPoklDoklad.Name = "ChkPoklDoklad"
        Me.ChkPoklDoklad.Size = New System.Drawing.Size(19, 16)
        Me.ChkPoklDoklad.TabIndex = 10014
        Me.ChkPoklDoklad.Tag = ""
        '
        'lblPokladnaInfo
        '
        Appearance11.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Appearance11.BorderColor = System.Drawing.Color.Gold
        Appearance11.Image = My.Resources.Info_161
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance11.TextHAlignAsString = "Center"
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblPokladnaInfo.Appearance = Appearance11
        Me.lblPokladnaInfo.AutoTranslate = True
        Me.lblPokladnaInfo.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.lblPokladnaInfo.Location = New System.Drawing.Point(136, 423)
        Me.lblPokladnaInfo.Name = "lblPokladnaInfo"
        Me.lblPokladnaInfo.Size = New System.Drawing.Size(481, 21)
        Me.lblPokladnaInfo.TabIndex = 379
        Me.lblPokladnaInfo.Text = "Doklad je uhrazen. Finanční operace jsou blokovány."
        Me.lblPokladnaInfo.Visible = False
        '
        'optPrevodniPrikaz
        '
        Me.optPrevodniPrikaz.AutoTranslate = True
        Me.optPrevodniPrikaz.Location = New System.Drawing.Point(136, 454)
        Me.optPrevodniPrikaz.Name = "optPrevodniPrikaz"
        Me.optPrevodniPrikaz.Size = New System.Drawing.Size(481, 19)
        Me.optPrevodniPrikaz.TabIndex = 378
        Me.optPrevodniPrikaz.TabStop = True
        Me.optPrevodniPrikaz.Text = "Převodní příkaz/dobírka (nezapisovat úhradu)"
        Me.optPrevodniPrikaz.UseVisualStyleBackColor = True
        '
        'UltraPictureBox2
        '
        Me.UltraPictureBox2.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox2.Image = resources.GetObject("UltraPictureBox2.Image")
        Me.UltraPictureBox2.Location = New System.Drawing.Point(17, 453)
        Me.UltraPictureBox2.Name = "UltraPictureBox2"
        Me.UltraPictureBox2.Size = New System.Drawing.Size(69, 72)
        Me.UltraPictureBox2.TabIndex = 377
        '
        'UltraPictureBox1
        '
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.Image = resources.GetObject("UltraPictureBox1.Image")
        Me.UltraPictureBox1.Location = New System.Drawing.Point(54, 239)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Size = New System.Drawing.Size(68, 48)
        Me.UltraPictureBox1.TabIndex = 376
        '
        'UltraLabel9
        '
        Appearance14.BackColor = System.Drawing.Color.Gray
        Appearance14.BackColor2 = System.Drawing.Color.Silver
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UltraLabel9.Appearance = Appearance14
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.Location = New System.Drawing.Point(17, 408)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(601, 1)
        Me.UltraLabel9.TabIndex = 375
        '
        'UltraLabel7
        '
        Appearance15.BackColor = System.Drawing.Color.Gray
        Appearance15.BackColor2 = System.Drawing.Color.Silver
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UltraLabel7.Appearance = Appearance15
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.Location = New System.Drawing.Point(18, 213)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(601, 1)
        Me.UltraLabel7.TabIndex = 374
        '
        'UltraLabel8
        '
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance16
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.Location = New System.Drawing.Point(314, 505)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(82, 21)
        Me.UltraLabel8.TabIndex = 370
        Me.UltraLabel8.Text = "Rozvozce :"
        '
        'optUhradaRozvoz
        '
        Me.optUhradaRozvoz.AutoTranslate = True
        Me.optUhradaRozvoz.Location = New System.Drawing.Point(136, 505)
        Me.optUhradaRozvoz.Name = "optUhradaRozvoz"
        Me.optUhradaRozvoz.Size = New System.Drawing.Size(172, 21)
        Me.optUhradaRozvoz.TabIndex = 373
        Me.optUhradaRozvoz.TabStop = True
        Me.optUhradaRozvoz.Text = "Doklad na rozvoz"
        Me.optUhradaRozvoz.UseVisualStyleBackColor = True
        '
        'cboRidic
        '
        Me.cboRidic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboRidic.Location = New System.Drawing.Point(402, 505)
        Me.cboRidic.Name = "cboRidic"
        Me.cboRidic.Size = New System.Drawing.Size(217, 21)
        Me.cboRidic.TabIndex = 369
        '
        'optUhradaPokladna
        '
        Me.optUhradaPokladna.AutoTranslate = True
        Me.optUhradaPokladna.Location = New System.Drawing.Point(136, 480)
        Me.optUhradaPokladna.Name = "optUhradaPokladna"
        Me.optUhradaPokladna.Size = New System.Drawing.Size(242, 19)
        Me.optUhradaPokladna.TabIndex = 371
        Me.optUhradaPokladna.TabStop = True
        Me.optUhradaPokladna.Text = "Zapsat úhradu do pokladny (pokladní doklad)"
        Me.optUhradaPokladna.UseVisualStyleBackColor = True
        '
        'UltraComboEditor1
        '
        Me.UltraComboEditor1.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.UltraComboEditor1.ButtonStyle = CType(11, Infragistics.Win.UIElementButtonStyle)
        Me.UltraComboEditor1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.UltraComboEditor1.Location = New System.Drawing.Point(85, 19)
        Me.UltraComboEditor1.Name = "UltraComboEditor1"
        Me.UltraComboEditor1.Size = New System.Drawing.Size(258, 19)
        Me.UltraComboEditor1.TabIndex = 251
        Me.UltraComboEditor1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraCheckEditor1
        '
        Me.UltraCheckEditor1.AutoTranslate = True
        Me.UltraCheckEditor1.Location = New System.Drawing.Point(85, 65)
        Me.UltraCheckEditor1.Name = "UltraCheckEditor1"
        Me.UltraCheckEditor1.Size = New System.Drawing.Size(324, 16)
        Me.UltraCheckEditor1.TabIndex = 336
        Me.UltraCheckEditor1.Text = "Netisknout doklad"
        '
        'UltraComboEditor2
        '
        Me.UltraComboEditor2.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.UltraComboEditor2.ButtonStyle = CType(11, Infragistics.Win.UIElementButtonStyle)
        Me.UltraComboEditor2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.UltraComboEditor2.Location = New System.Drawing.Point(85, 41)
        Me.UltraComboEditor2.Name = "UltraComboEditor2"
        Me.UltraComboEditor2.Size = New System.Drawing.Size(210, 19)
        Me.UltraComboEditor2.TabIndex = 250
        Me.UltraComboEditor2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton1
        '
        Me.UltraButton1.AutoTranslate = True
        Me.UltraButton1.Location = New System.Drawing.Point(345, 19)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.ShowOutline = False
        Me.UltraButton1.Size = New System.Drawing.Size(64, 20)
        Me.UltraButton1.TabIndex = 334
        Me.UltraButton1.Text = "Nastavení"
        '
        'UltraButton2
        '
        Me.UltraButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance26.Image = resources.GetObject("Appearance26.Image")
        Appearance26.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.UltraButton2.Appearance = Appearance26
        Me.UltraButton2.AutoTranslate = True
        Me.UltraButton2.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.UltraButton2.Location = New System.Drawing.Point(412, 21)
        Me.UltraButton2.Name = "UltraButton2"
        Me.UltraButton2.ShowOutline = False
        Me.UltraButton2.Size = New System.Drawing.Size(88, 40)
        Me.UltraButton2.TabIndex = 279
        Me.UltraButton2.Text = "Náhled"
        '
        'UltraCurrencyEditor1
        '
        Me.UltraCurrencyEditor1.AcceptNegative = False
        Me.UltraCurrencyEditor1.AutoRound = False
        Me.UltraCurrencyEditor1.AutoSize = False
        Me.UltraCurrencyEditor1.AutoTranslate = True
        Me.UltraCurrencyEditor1.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.UltraCurrencyEditor1.FormatString = "#0"
        Me.UltraCurrencyEditor1.IsCurrencyEditor = False
        Me.UltraCurrencyEditor1.Location = New System.Drawing.Point(345, 41)
        Me.UltraCurrencyEditor1.MaskInput = "nnnn"
        Me.UltraCurrencyEditor1.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.UltraCurrencyEditor1.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UltraCurrencyEditor1.Name = "UltraCurrencyEditor1"
        Me.UltraCurrencyEditor1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.UltraCurrencyEditor1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraCurrencyEditor1.Size = New System.Drawing.Size(64, 20)
        Me.UltraCurrencyEditor1.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.UltraCurrencyEditor1.TabIndex = 333
        Me.UltraCurrencyEditor1.Value = 1.0R
        '
        'UltraLabel4
        '
        Appearance17.TextHAlignAsString = "Right"
        Me.UltraLabel4.Appearance = Appearance17
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Location = New System.Drawing.Point(5, 43)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(78, 18)
        Me.UltraLabel4.TabIndex = 0
        Me.UltraLabel4.Text = "Tiskárna :"
        '
        'UltraLabel5
        '
        Appearance18.TextHAlignAsString = "Right"
        Me.UltraLabel5.Appearance = Appearance18
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(5, 21)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(78, 18)
        Me.UltraLabel5.TabIndex = 1
        Me.UltraLabel5.Text = "Tiskopis :"
        '
        'UltraLabel6
        '
        Appearance19.TextHAlignAsString = "Right"
        Me.UltraLabel6.Appearance = Appearance19
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.Location = New System.Drawing.Point(299, 41)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(44, 20)
        Me.UltraLabel6.TabIndex = 2
        Me.UltraLabel6.Text = "Kopie :"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel10)
        Me.Panel6.Controls.Add(Me.BtnTisk)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 592)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(651, 44)
        Me.Panel6.TabIndex = 431
        '
        'UltraLabel10
        '
        Appearance20.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance20.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance20.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel10.Appearance = Appearance20
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel10.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(651, 1)
        Me.UltraLabel10.TabIndex = 8
        Me.UltraLabel10.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel10.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.AutoTranslate = True
        Me.IxlezaCaption1.Caption = "Tisk dobropisu"
        Me.IxlezaCaption1.DateFrom = New Date(2016, 5, 31, 12, 38, 5, 610)
        Me.IxlezaCaption1.DateFromChecked = False
        Me.IxlezaCaption1.DateTo = New Date(2016, 5, 31, 12, 38, 5, 610)
        Me.IxlezaCaption1.DateToChecked = False
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.Obsahuje
        Me.IxlezaCaption1.Description = "Tisk dobropisu na tiskárnu nebo přes fiskální paměť"
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = My.Resources.printer_32
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(651, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.Dnes
        Me.IxlezaCaption1.TabIndex = 432
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum.Top5000
        Me.IxlezaCaption1.ViewBackButtonControl = False
        Me.IxlezaCaption1.ViewCaption = True
        Me.IxlezaCaption1.ViewDate = False
        Me.IxlezaCaption1.ViewDateCheck = False
        Me.IxlezaCaption1.ViewFormControlButtons = False
        Me.IxlezaCaption1.ViewGridLayout = False
        Me.IxlezaCaption1.ViewImage = True
        Me.IxlezaCaption1.ViewRefreshButton = False
        Me.IxlezaCaption1.ViewSearch = False
        Me.IxlezaCaption1.ViewSearchOptions = False
        Me.IxlezaCaption1.ViewTopSelect = False
        '
        'ILabel1
        '
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance21
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(19, 223)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(110, 23)
        Me.ILabel1.TabIndex = 10017
        Me.ILabel1.Text = "Odelat emailem"
        '
        'chkSendByEmail
        '
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Appearance12.BorderColor = System.Drawing.Color.Transparent
        Appearance12.BorderColor2 = System.Drawing.Color.Transparent
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer))
        Appearance12.Image = resources.GetObject("Appearance12.Image")
        Appearance12.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance12.TextHAlignAsString = "Right"
        Me.chkSendByEmail.Appearance = Appearance12
        Me.chkSendByEmail.BackColor = System.Drawing.Color.Transparent
        Me.chkSendByEmail.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkSendByEmail.ButtonStyle = CType(24, Infragistics.Win.UIElementButtonStyle)
        Appearance13.BorderColor = System.Drawing.Color.Transparent
        Appearance13.Image = resources.GetObject("Appearance13.Image")
        Me.chkSendByEmail.CheckedAppearance = Appearance13
        Me.chkSendByEmail.Location = New System.Drawing.Point(138, 226)
        Me.chkSendByEmail.Name = "chkSendByEmail"
        Me.chkSendByEmail.Size = New System.Drawing.Size(32, 21)
        Me.chkSendByEmail.Style = CType(1, Infragistics.Win.EditCheckStyle)
        Me.chkSendByEmail.TabIndex = 10016
        Me.chkSendByEmail.TabStop = False
        Me.chkSendByEmail.UseAppStyling = False
        Me.chkSendByEmail.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.chkSendByEmail.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tbPhones_Customer
        '
        Me.tbPhones_Customer.AccessibleName = ""
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance22.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance22.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.BorderColor = System.Drawing.Color.Transparent
        Appearance22.FontData.BoldAsString = "False"
        Appearance22.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tbPhones_Customer.ActiveTabAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance23.BorderColor = System.Drawing.Color.Transparent
        Appearance23.BorderColor2 = System.Drawing.Color.Transparent
        Appearance23.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance23.FontData.SizeInPoints = 10.0!
        Appearance23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.tbPhones_Customer.Appearance = Appearance23
        Me.tbPhones_Customer.AutoTranslate = True
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance24.BorderColor = System.Drawing.Color.Transparent
        Appearance24.BorderColor2 = System.Drawing.Color.Transparent
        Me.tbPhones_Customer.ClientAreaAppearance = Appearance24
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl6)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl8)
        Me.tbPhones_Customer.Location = New System.Drawing.Point(135, 223)
        Me.tbPhones_Customer.Name = "tbPhones_Customer"
        Appearance25.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance25.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance25.ForeColor = System.Drawing.Color.White
        Appearance25.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tbPhones_Customer.SelectedTabAppearance = Appearance25
        Me.tbPhones_Customer.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbPhones_Customer.Size = New System.Drawing.Size(483, 148)
        Me.tbPhones_Customer.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(10)
        Me.tbPhones_Customer.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(45)
        Me.tbPhones_Customer.Style = CType(5, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance27.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.tbPhones_Customer.TabHeaderAreaAppearance = Appearance27
        Me.tbPhones_Customer.TabIndex = 10015
        Me.tbPhones_Customer.TabPadding = New System.Drawing.Size(0, 2)
        Me.tbPhones_Customer.TabPageMargins.Bottom = 0
        Me.tbPhones_Customer.TabPageMargins.Left = 0
        Me.tbPhones_Customer.TabPageMargins.Right = 0
        Me.tbPhones_Customer.TabPageMargins.Top = 5
        Appearance28.BorderColor = System.Drawing.Color.Transparent
        UltraTab1.Appearance = Appearance28
        UltraTab1.Key = "Reklamace"
        UltraTab1.TabPage = Me.UltraTabPageControl8
        UltraTab1.Text = "Přílohy emailu"
        UltraTab2.Key = "Spolehlivost"
        UltraTab2.TabPage = Me.UltraTabPageControl6
        UltraTab2.Text = "Zpráva příjemci emailu"
        UltraTab3.TabPage = Me.UltraTabSharedControlsPage4
        UltraTab3.Text = "tab1"
        UltraTab3.Visible = False
        Me.tbPhones_Customer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.tbPhones_Customer.UseAppStyling = False
        Me.tbPhones_Customer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPhones_Customer.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(483, 117)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(483, 117)
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(483, 117)
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.txtEmailObsah)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Panel3.Size = New System.Drawing.Size(483, 117)
        Me.Panel3.TabIndex = 1
        '
        'txtEmailObsah
        '
        Me.txtEmailObsah.AcceptsReturn = True
        Me.txtEmailObsah.AlwaysInEditMode = True
        Me.txtEmailObsah.AutoTranslate = True
        Me.txtEmailObsah.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEmailObsah.Location = New System.Drawing.Point(0, 5)
        Me.txtEmailObsah.Multiline = True
        Me.txtEmailObsah.Name = "txtEmailObsah"
        Me.txtEmailObsah.NullText = "Obsah zprávy"
        Appearance29.FontData.ItalicAsString = "True"
        Appearance29.ForeColor = System.Drawing.Color.Gray
        Me.txtEmailObsah.NullTextAppearance = Appearance29
        Me.txtEmailObsah.Size = New System.Drawing.Size(483, 107)
        Me.txtEmailObsah.TabIndex = 371
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(0, 31)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(483, 117)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.PrintEmailAttachment1)
        Me.Panel2.Controls.Add(Me.txtEmailAdress)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Panel2.Size = New System.Drawing.Size(483, 117)
        Me.Panel2.TabIndex = 0
        '
        'PrintEmailAttachment1
        '
        Me.PrintEmailAttachment1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PrintEmailAttachment1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrintEmailAttachment1.Location = New System.Drawing.Point(0, 26)
        Me.PrintEmailAttachment1.Name = "PrintEmailAttachment1"
        Me.PrintEmailAttachment1.SendApsi = False
        Me.PrintEmailAttachment1.SendEDI = False
        Me.PrintEmailAttachment1.SendItems = False
        Me.PrintEmailAttachment1.SendItemsFormat = Core.NETCore.Exporting.DataExporter.ExportType.API_format_Sloupce
        Me.PrintEmailAttachment1.SendPDF = False
        Me.PrintEmailAttachment1.Size = New System.Drawing.Size(483, 86)
        Me.PrintEmailAttachment1.TabIndex = 370
        '
        'txtEmailAdress
        '
        Me.txtEmailAdress.AutoTranslate = True
        Me.txtEmailAdress.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtEmailAdress.Location = New System.Drawing.Point(0, 5)
        Me.txtEmailAdress.Name = "txtEmailAdress"
        Me.txtEmailAdress.NullText = "Emailová adresa"
        Appearance30.FontData.ItalicAsString = "True"
        Appearance30.ForeColor = System.Drawing.Color.Gray
        Me.txtEmailAdress.NullTextAppearance = Appearance30
        Me.txtEmailAdress.Size = New System.Drawing.Size(483, 21)
        Me.txtEmailAdress.TabIndex = 355
        '
        'Tisk_Dobropis
        '
        Me.AcceptButton = Me.BtnTisk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(651, 636)
        Me.Controls.Add(Me.Tisk_Dobropis_Fill_Panel)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Tisk_Dobropis"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Tisk"
        CType(Me.cboDokumentProUcetnictvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNetisDokladProUcetnictvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTiskarnaProUcetnictvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_KopieProUcetnictvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkNetiskDoklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDocPrijmovyDoklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDocAdresniStitek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkStitek, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tisk_Dobropis_Fill_Panel.ResumeLayout(False)
        Me.Tisk_Dobropis_Fill_Panel.PerformLayout()
        CType(Me.ChkPoklDoklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRidic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraComboEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCheckEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraComboEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCurrencyEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.chkSendByEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPhones_Customer.ResumeLayout(False)
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.txtEmailObsah, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.txtEmailAdress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblPokladnaInfo As Ixleza.Controls.ILabel
    Friend WithEvents optPrevodniPrikaz As Ixleza.Controls.IStandardOption
    Friend WithEvents UltraPictureBox2 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents optUhradaRozvoz As Ixleza.Controls.IStandardOption
    Friend WithEvents cboRidic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents optUhradaPokladna As Ixleza.Controls.IStandardOption
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents CboTiskarna As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboDokument As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents nm_Kopie As Ixleza.Controls.INumericEditor
    Friend WithEvents BtnTisk As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnNahled As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnSeting As Ixleza.Controls.IStandardButton
    Friend WithEvents CboDocPrijmovyDoklad As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboDocAdresniStitek As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ChkStitek As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Tisk_Dobropis_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents cboDokumentProUcetnictvi As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkNetisDokladProUcetnictvi As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents cboTiskarnaProUcetnictvi As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BtnSettingProUcetnictvi As Ixleza.Controls.IStandardButton
    Friend WithEvents nm_KopieProUcetnictvi As Ixleza.Controls.INumericEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents BtnNahledProUcetnictvi As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraComboEditor1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraCheckEditor1 As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraComboEditor2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraButton1 As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraButton2 As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraCurrencyEditor1 As Ixleza.Controls.INumericEditor
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
    Friend WithEvents ChkPoklDoklad As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ChkNetiskDoklad As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents chkSendByEmail As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents tbPhones_Customer As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txtEmailObsah As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PrintEmailAttachment1 As Core.PrintEmailAttachment
    Friend WithEvents txtEmailAdress As Ixleza.Controls.ITextEditor
End Class
