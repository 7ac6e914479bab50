Partial Class Tisk_Paragon
    Inherits Ixleza.Controls.IForm

    'Od Windows Form Designer se vyžaduje následující postup
    'Postup je možné provést pomocí Windows Form Designeru.  
    'Nelze to provést pomocí editoru kódu.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("set")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("set")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("set")
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tisk_Paragon))
        Me.chkFillRecHeader = New Ixleza.Controls.ISwitch()
        Me.chkPrintViaFM = New Ixleza.Controls.ISwitch()
        Me.chkDontPrintDokument = New Ixleza.Controls.IStandardCheckBox()
        Me.BtnNahled = New Ixleza.Controls.IStandardButton()
        Me.CboTiskarna = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.nm_Kopie = New Ixleza.Controls.INumericEditor()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.CboDokument = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.chkDontPrintDocumentProUcetnictvi = New Ixleza.Controls.IStandardCheckBox()
        Me.BtnNahledProUcetnictvi = New Ixleza.Controls.IStandardButton()
        Me.cboTiskarnaProUcetnictvi = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.mn_kopieProUcetnictvi = New Ixleza.Controls.INumericEditor()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.cboDokumentProUcetnictvi = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnTisk = New Ixleza.Controls.IStandardButton()
        Me.Tisk_Paragon_Fill_Panel = New System.Windows.Forms.Panel()
        Me.chkPrintSimpleInvoiceAsInvoice = New Ixleza.Controls.IStandardCheckBox()
        Me.MenuSplitterH4 = New Ixleza.Controls.MenuSplitterH()
        Me.MenuSplitterH3 = New Ixleza.Controls.MenuSplitterH()
        Me.MenuSplitterH2 = New Ixleza.Controls.MenuSplitterH()
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH()
        Me.BtnNahledDodaciList = New Ixleza.Controls.IStandardButton()
        Me.CboDocDodaciList = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel12 = New Ixleza.Controls.ILabel()
        Me.cboTiskarnaDodaciListy = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.nm_kopieDodaciListy = New Ixleza.Controls.INumericEditor()
        Me.UltraLabel13 = New Ixleza.Controls.ILabel()
        Me.ChkDodList = New Ixleza.Controls.IStandardCheckBox()
        Me.PrintEmailAttachment1 = New Core.PrintEmailAttachment()
        Me.lblPokladnaInfo = New Ixleza.Controls.ILabel()
        Me.UltraPictureBox2 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.OptKarta = New Ixleza.Controls.IStandardOption()
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.txtEmailAdress = New Ixleza.Controls.ITextEditor()
        Me.optUhradaRozvoz = New Ixleza.Controls.IStandardOption()
        Me.cboRidic = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.optUhradaPokladna = New Ixleza.Controls.IStandardOption()
        Me.chkSendByEmail = New Ixleza.Controls.IStandardCheckBox()
        Me.chkPrintName2 = New Ixleza.Controls.ISwitch()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel11 = New Ixleza.Controls.ILabel()
        Me.lblCelkemsDPH = New Ixleza.Controls.ILabel()
        Me.lblMena = New Ixleza.Controls.ILabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnJenUhradit = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.InfoLabel1 = New Core.InfoLabel()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.btnFMConfig = New Ixleza.Controls.NButton(Me.components)
        CType(Me.chkFillRecHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintViaFM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDontPrintDokument, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDontPrintDocumentProUcetnictvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTiskarnaProUcetnictvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mn_kopieProUcetnictvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDokumentProUcetnictvi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tisk_Paragon_Fill_Panel.SuspendLayout()
        CType(Me.chkPrintSimpleInvoiceAsInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDocDodaciList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTiskarnaDodaciListy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_kopieDodaciListy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkDodList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailAdress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRidic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSendByEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintName2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkFillRecHeader
        '
        Appearance34.BackColor = System.Drawing.Color.Transparent
        Appearance34.BorderColor = System.Drawing.Color.Transparent
        Appearance34.Image = CType(resources.GetObject("Appearance34.Image"), Object)
        Appearance34.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Me.chkFillRecHeader.Appearance = Appearance34
        Me.chkFillRecHeader.BackColor = System.Drawing.Color.Transparent
        Me.chkFillRecHeader.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkFillRecHeader.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.chkFillRecHeader.Checked = True
        Appearance35.BackColor = System.Drawing.Color.Transparent
        Appearance35.BorderColor = System.Drawing.Color.Transparent
        Appearance35.Image = CType(resources.GetObject("Appearance35.Image"), Object)
        Appearance35.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Me.chkFillRecHeader.CheckedAppearance = Appearance35
        Me.chkFillRecHeader.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFillRecHeader.Location = New System.Drawing.Point(333, 10)
        Me.chkFillRecHeader.Name = "chkFillRecHeader"
        Me.chkFillRecHeader.Size = New System.Drawing.Size(188, 20)
        Me.chkFillRecHeader.Style = Infragistics.Win.EditCheckStyle.Switch
        Me.chkFillRecHeader.TabIndex = 1
        Me.chkFillRecHeader.Tag = "<LS:132#>"
        Me.chkFillRecHeader.Text = "Tisknout odběratele"
        Me.chkFillRecHeader.UseAppStyling = False
        Me.chkFillRecHeader.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkPrintViaFM
        '
        Appearance36.BackColor = System.Drawing.Color.Transparent
        Appearance36.BorderColor = System.Drawing.Color.Transparent
        Appearance36.Image = CType(resources.GetObject("Appearance36.Image"), Object)
        Appearance36.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Me.chkPrintViaFM.Appearance = Appearance36
        Me.chkPrintViaFM.BackColor = System.Drawing.Color.Transparent
        Me.chkPrintViaFM.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkPrintViaFM.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Appearance37.BackColor = System.Drawing.Color.Transparent
        Appearance37.BorderColor = System.Drawing.Color.Transparent
        Appearance37.Image = CType(resources.GetObject("Appearance37.Image"), Object)
        Appearance37.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Me.chkPrintViaFM.CheckedAppearance = Appearance37
        Me.chkPrintViaFM.Location = New System.Drawing.Point(143, 10)
        Me.chkPrintViaFM.Name = "chkPrintViaFM"
        Me.chkPrintViaFM.Size = New System.Drawing.Size(188, 20)
        Me.chkPrintViaFM.Style = Infragistics.Win.EditCheckStyle.Switch
        Me.chkPrintViaFM.TabIndex = 0
        Me.chkPrintViaFM.Tag = ""
        Me.chkPrintViaFM.Text = "Tisknout přes FM"
        Me.chkPrintViaFM.UseAppStyling = False
        Me.chkPrintViaFM.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkDontPrintDokument
        '
        Me.chkDontPrintDokument.AutoTranslate = True
        Me.chkDontPrintDokument.BackColor = System.Drawing.Color.Transparent
        Me.chkDontPrintDokument.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkDontPrintDokument.Location = New System.Drawing.Point(145, 89)
        Me.chkDontPrintDokument.Name = "chkDontPrintDokument"
        Me.chkDontPrintDokument.Size = New System.Drawing.Size(209, 20)
        Me.chkDontPrintDokument.TabIndex = 336
        Me.chkDontPrintDokument.Tag = "<LS:130#>"
        Me.chkDontPrintDokument.Text = "Netisknout doklad"
        '
        'BtnNahled
        '
        Appearance38.Image = CType(resources.GetObject("Appearance38.Image"), Object)
        Appearance38.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.BtnNahled.Appearance = Appearance38
        Me.BtnNahled.AutoTranslate = True
        Me.BtnNahled.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnNahled.ImageSize = New System.Drawing.Size(32, 32)
        Me.BtnNahled.Location = New System.Drawing.Point(608, 44)
        Me.BtnNahled.Name = "BtnNahled"
        Me.BtnNahled.ShowOutline = False
        Me.BtnNahled.Size = New System.Drawing.Size(88, 43)
        Me.BtnNahled.TabIndex = 6
        Me.BtnNahled.Tag = "<LS:136#>"
        Me.BtnNahled.Text = "Náhled"
        '
        'CboTiskarna
        '
        Me.CboTiskarna.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboTiskarna.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboTiskarna.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTiskarna.Location = New System.Drawing.Point(145, 66)
        Me.CboTiskarna.MaxDropDownItems = 16
        Me.CboTiskarna.Name = "CboTiskarna"
        Me.CboTiskarna.Size = New System.Drawing.Size(321, 19)
        Me.CboTiskarna.TabIndex = 4
        Me.CboTiskarna.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Kopie
        '
        Me.nm_Kopie.AcceptNegative = False
        Me.nm_Kopie.AutoRound = False
        Me.nm_Kopie.AutoSize = False
        Me.nm_Kopie.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Kopie.FormatString = "#0"
        Me.nm_Kopie.IsCurrencyEditor = False
        Me.nm_Kopie.Location = New System.Drawing.Point(528, 66)
        Me.nm_Kopie.MaskInput = "nnnn"
        Me.nm_Kopie.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nm_Kopie.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_Kopie.Name = "nm_Kopie"
        Me.nm_Kopie.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.nm_Kopie.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kopie.Size = New System.Drawing.Size(64, 20)
        Me.nm_Kopie.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_Kopie.TabIndex = 5
        Me.nm_Kopie.Value = CType(1.0R, Object)
        '
        'Label2
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance9
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(14, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(127, 19)
        Me.Label2.TabIndex = 1
        Me.Label2.Tag = "<LS:128#>"
        Me.Label2.Text = "Tiskopis :"
        '
        'Label1
        '
        Appearance40.BackColor = System.Drawing.Color.Transparent
        Appearance40.TextHAlignAsString = "Right"
        Appearance40.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance40
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(15, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(127, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<LS:129#>"
        Me.Label1.Text = "Tiskárna :"
        '
        'CboDokument
        '
        Me.CboDokument.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance41.Image = My.Resources.Resources.Options_16
        Appearance41.ImageHAlign = Infragistics.Win.HAlign.Center
        EditorButton1.Appearance = Appearance41
        EditorButton1.Key = "set"
        Me.CboDokument.ButtonsRight.Add(EditorButton1)
        Me.CboDokument.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboDokument.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDokument.Location = New System.Drawing.Point(145, 44)
        Me.CboDokument.MaxDropDownItems = 16
        Me.CboDokument.Name = "CboDokument"
        Me.CboDokument.Size = New System.Drawing.Size(447, 19)
        Me.CboDokument.TabIndex = 3
        Me.CboDokument.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label3
        '
        Appearance42.BackColor = System.Drawing.Color.Transparent
        Appearance42.TextHAlignAsString = "Right"
        Appearance42.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance42
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(466, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 21)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = "<LS:134#>"
        Me.Label3.Text = "Kopie :"
        '
        'chkDontPrintDocumentProUcetnictvi
        '
        Me.chkDontPrintDocumentProUcetnictvi.AutoTranslate = True
        Me.chkDontPrintDocumentProUcetnictvi.BackColor = System.Drawing.Color.Transparent
        Me.chkDontPrintDocumentProUcetnictvi.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkDontPrintDocumentProUcetnictvi.Location = New System.Drawing.Point(145, 161)
        Me.chkDontPrintDocumentProUcetnictvi.Name = "chkDontPrintDocumentProUcetnictvi"
        Me.chkDontPrintDocumentProUcetnictvi.Size = New System.Drawing.Size(324, 20)
        Me.chkDontPrintDocumentProUcetnictvi.TabIndex = 11
        Me.chkDontPrintDocumentProUcetnictvi.Tag = "<LS:141#>"
        Me.chkDontPrintDocumentProUcetnictvi.Text = "Netisknout doklad"
        '
        'BtnNahledProUcetnictvi
        '
        Appearance43.Image = CType(resources.GetObject("Appearance42.Image"), Object)
        Appearance43.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.BtnNahledProUcetnictvi.Appearance = Appearance43
        Me.BtnNahledProUcetnictvi.AutoTranslate = True
        Me.BtnNahledProUcetnictvi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnNahledProUcetnictvi.ImageSize = New System.Drawing.Size(32, 32)
        Me.BtnNahledProUcetnictvi.Location = New System.Drawing.Point(608, 113)
        Me.BtnNahledProUcetnictvi.Name = "BtnNahledProUcetnictvi"
        Me.BtnNahledProUcetnictvi.ShowOutline = False
        Me.BtnNahledProUcetnictvi.Size = New System.Drawing.Size(88, 42)
        Me.BtnNahledProUcetnictvi.TabIndex = 10
        Me.BtnNahledProUcetnictvi.Tag = "<LS:144#>"
        Me.BtnNahledProUcetnictvi.Text = "Náhled"
        '
        'cboTiskarnaProUcetnictvi
        '
        Me.cboTiskarnaProUcetnictvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboTiskarnaProUcetnictvi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboTiskarnaProUcetnictvi.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboTiskarnaProUcetnictvi.Location = New System.Drawing.Point(145, 136)
        Me.cboTiskarnaProUcetnictvi.MaxDropDownItems = 16
        Me.cboTiskarnaProUcetnictvi.Name = "cboTiskarnaProUcetnictvi"
        Me.cboTiskarnaProUcetnictvi.Size = New System.Drawing.Size(324, 19)
        Me.cboTiskarnaProUcetnictvi.TabIndex = 8
        Me.cboTiskarnaProUcetnictvi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'mn_kopieProUcetnictvi
        '
        Me.mn_kopieProUcetnictvi.AcceptNegative = False
        Me.mn_kopieProUcetnictvi.AutoRound = False
        Me.mn_kopieProUcetnictvi.AutoSize = False
        Me.mn_kopieProUcetnictvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.mn_kopieProUcetnictvi.FormatString = "#0"
        Me.mn_kopieProUcetnictvi.IsCurrencyEditor = False
        Me.mn_kopieProUcetnictvi.Location = New System.Drawing.Point(528, 136)
        Me.mn_kopieProUcetnictvi.MaskInput = "nnnn"
        Me.mn_kopieProUcetnictvi.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.mn_kopieProUcetnictvi.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.mn_kopieProUcetnictvi.Name = "mn_kopieProUcetnictvi"
        Me.mn_kopieProUcetnictvi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.mn_kopieProUcetnictvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.mn_kopieProUcetnictvi.Size = New System.Drawing.Size(64, 20)
        Me.mn_kopieProUcetnictvi.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.mn_kopieProUcetnictvi.TabIndex = 9
        Me.mn_kopieProUcetnictvi.Value = CType(1.0R, Object)
        '
        'UltraLabel1
        '
        Appearance44.BackColor = System.Drawing.Color.Transparent
        Appearance44.TextHAlignAsString = "Right"
        Appearance44.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance44
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(16, 136)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(127, 20)
        Me.UltraLabel1.TabIndex = 336
        Me.UltraLabel1.Tag = "<LS:140#>"
        Me.UltraLabel1.Text = "Tiskárna :"
        '
        'UltraLabel3
        '
        Appearance45.BackColor = System.Drawing.Color.Transparent
        Appearance45.TextHAlignAsString = "Right"
        Appearance45.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance45
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(16, 113)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(127, 19)
        Me.UltraLabel3.TabIndex = 337
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Tiskopis (účetnictví):"
        '
        'UltraLabel2
        '
        Appearance46.BackColor = System.Drawing.Color.Transparent
        Appearance46.TextHAlignAsString = "Right"
        Appearance46.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance46
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Location = New System.Drawing.Point(469, 136)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(52, 20)
        Me.UltraLabel2.TabIndex = 338
        Me.UltraLabel2.Tag = "<LS:142#>"
        Me.UltraLabel2.Text = "Kopie :"
        '
        'cboDokumentProUcetnictvi
        '
        Me.cboDokumentProUcetnictvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance2.Image = My.Resources.Resources.Options_16
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        EditorButton2.Appearance = Appearance2
        EditorButton2.Key = "set"
        Me.cboDokumentProUcetnictvi.ButtonsRight.Add(EditorButton2)
        Me.cboDokumentProUcetnictvi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboDokumentProUcetnictvi.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDokumentProUcetnictvi.Location = New System.Drawing.Point(145, 114)
        Me.cboDokumentProUcetnictvi.MaxDropDownItems = 16
        Me.cboDokumentProUcetnictvi.Name = "cboDokumentProUcetnictvi"
        Me.cboDokumentProUcetnictvi.Size = New System.Drawing.Size(447, 19)
        Me.cboDokumentProUcetnictvi.TabIndex = 7
        Me.cboDokumentProUcetnictvi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnStorno.Location = New System.Drawing.Point(266, 5)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(105, 33)
        Me.BtnStorno.TabIndex = 2
        Me.BtnStorno.Tag = "<LS:146#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnTisk
        '
        Appearance47.Image = My.Resources.Resources.printer_16
        Appearance47.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.BtnTisk.Appearance = Appearance47
        Me.BtnTisk.AutoTranslate = True
        Me.BtnTisk.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnTisk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnTisk.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnTisk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BtnTisk.Location = New System.Drawing.Point(11, 5)
        Me.BtnTisk.Name = "BtnTisk"
        Me.BtnTisk.ShowOutline = False
        Me.BtnTisk.Size = New System.Drawing.Size(125, 33)
        Me.BtnTisk.TabIndex = 0
        Me.BtnTisk.Tag = ""
        Me.BtnTisk.Text = "Tisknout a uhradit"
        '
        'Tisk_Paragon_Fill_Panel
        '
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.chkPrintSimpleInvoiceAsInvoice)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.MenuSplitterH4)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.MenuSplitterH3)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.MenuSplitterH2)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.MenuSplitterH1)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.BtnNahledDodaciList)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.CboDocDodaciList)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.UltraLabel12)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.cboTiskarnaDodaciListy)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.nm_kopieDodaciListy)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.UltraLabel13)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.ChkDodList)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.PrintEmailAttachment1)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.lblPokladnaInfo)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.UltraPictureBox2)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.OptKarta)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.UltraPictureBox1)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.UltraLabel5)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.txtEmailAdress)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.optUhradaRozvoz)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.cboRidic)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.optUhradaPokladna)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.chkSendByEmail)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.Label2)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.chkPrintViaFM)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.Label3)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.UltraLabel3)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.CboDokument)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.BtnNahled)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.chkPrintName2)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.CboTiskarna)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.UltraLabel2)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.cboTiskarnaProUcetnictvi)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.Label1)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.mn_kopieProUcetnictvi)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.chkDontPrintDocumentProUcetnictvi)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.chkDontPrintDokument)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.chkFillRecHeader)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.nm_Kopie)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.cboDokumentProUcetnictvi)
        Me.Tisk_Paragon_Fill_Panel.Controls.Add(Me.BtnNahledProUcetnictvi)
        Me.Tisk_Paragon_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tisk_Paragon_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tisk_Paragon_Fill_Panel.Location = New System.Drawing.Point(0, 64)
        Me.Tisk_Paragon_Fill_Panel.Name = "Tisk_Paragon_Fill_Panel"
        Me.Tisk_Paragon_Fill_Panel.Padding = New System.Windows.Forms.Padding(5)
        Me.Tisk_Paragon_Fill_Panel.Size = New System.Drawing.Size(732, 564)
        Me.Tisk_Paragon_Fill_Panel.TabIndex = 1
        '
        'chkPrintSimpleInvoiceAsInvoice
        '
        Me.chkPrintSimpleInvoiceAsInvoice.AutoTranslate = True
        Me.chkPrintSimpleInvoiceAsInvoice.BackColor = System.Drawing.Color.Transparent
        Me.chkPrintSimpleInvoiceAsInvoice.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkPrintSimpleInvoiceAsInvoice.Location = New System.Drawing.Point(377, 89)
        Me.chkPrintSimpleInvoiceAsInvoice.Name = "chkPrintSimpleInvoiceAsInvoice"
        Me.chkPrintSimpleInvoiceAsInvoice.Size = New System.Drawing.Size(209, 20)
        Me.chkPrintSimpleInvoiceAsInvoice.TabIndex = 379
        Me.chkPrintSimpleInvoiceAsInvoice.Tag = ""
        Me.chkPrintSimpleInvoiceAsInvoice.Text = "Tisknout jako fakturu"
        '
        'MenuSplitterH4
        '
        Me.MenuSplitterH4.Location = New System.Drawing.Point(14, 424)
        Me.MenuSplitterH4.Name = "MenuSplitterH4"
        Me.MenuSplitterH4.PaddingLeft = 0
        Me.MenuSplitterH4.PaddingRight = 0
        Me.MenuSplitterH4.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH4.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH4.Size = New System.Drawing.Size(696, 2)
        Me.MenuSplitterH4.TabIndex = 378
        '
        'MenuSplitterH3
        '
        Me.MenuSplitterH3.Location = New System.Drawing.Point(15, 272)
        Me.MenuSplitterH3.Name = "MenuSplitterH3"
        Me.MenuSplitterH3.PaddingLeft = 0
        Me.MenuSplitterH3.PaddingRight = 0
        Me.MenuSplitterH3.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH3.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH3.Size = New System.Drawing.Size(696, 2)
        Me.MenuSplitterH3.TabIndex = 377
        '
        'MenuSplitterH2
        '
        Me.MenuSplitterH2.Location = New System.Drawing.Point(15, 187)
        Me.MenuSplitterH2.Name = "MenuSplitterH2"
        Me.MenuSplitterH2.PaddingLeft = 0
        Me.MenuSplitterH2.PaddingRight = 0
        Me.MenuSplitterH2.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH2.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH2.Size = New System.Drawing.Size(696, 2)
        Me.MenuSplitterH2.TabIndex = 376
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Location = New System.Drawing.Point(16, 36)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(695, 2)
        Me.MenuSplitterH1.TabIndex = 375
        '
        'BtnNahledDodaciList
        '
        Appearance48.Image = CType(resources.GetObject("Appearance47.Image"), Object)
        Appearance48.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.BtnNahledDodaciList.Appearance = Appearance48
        Me.BtnNahledDodaciList.AutoTranslate = True
        Me.BtnNahledDodaciList.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnNahledDodaciList.ImageSize = New System.Drawing.Size(32, 32)
        Me.BtnNahledDodaciList.Location = New System.Drawing.Point(608, 221)
        Me.BtnNahledDodaciList.Name = "BtnNahledDodaciList"
        Me.BtnNahledDodaciList.ShowOutline = False
        Me.BtnNahledDodaciList.Size = New System.Drawing.Size(88, 42)
        Me.BtnNahledDodaciList.TabIndex = 16
        Me.BtnNahledDodaciList.Tag = "<LS:144#>"
        Me.BtnNahledDodaciList.Text = "Náhled"
        '
        'CboDocDodaciList
        '
        Me.CboDocDodaciList.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance49.Image = My.Resources.Resources.Options_16
        Appearance49.ImageHAlign = Infragistics.Win.HAlign.Center
        EditorButton3.Appearance = Appearance49
        EditorButton3.Key = "set"
        Me.CboDocDodaciList.ButtonsRight.Add(EditorButton3)
        Me.CboDocDodaciList.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboDocDodaciList.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDocDodaciList.Location = New System.Drawing.Point(145, 221)
        Me.CboDocDodaciList.MaxDropDownItems = 16
        Me.CboDocDodaciList.Name = "CboDocDodaciList"
        Me.CboDocDodaciList.Size = New System.Drawing.Size(450, 19)
        Me.CboDocDodaciList.TabIndex = 13
        Me.CboDocDodaciList.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel12
        '
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance10
        Me.UltraLabel12.AutoTranslate = True
        Me.UltraLabel12.Location = New System.Drawing.Point(469, 243)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(52, 20)
        Me.UltraLabel12.TabIndex = 374
        Me.UltraLabel12.Tag = "<LS:142#>"
        Me.UltraLabel12.Text = "Kopie :"
        '
        'cboTiskarnaDodaciListy
        '
        Me.cboTiskarnaDodaciListy.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboTiskarnaDodaciListy.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboTiskarnaDodaciListy.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboTiskarnaDodaciListy.Location = New System.Drawing.Point(145, 243)
        Me.cboTiskarnaDodaciListy.MaxDropDownItems = 16
        Me.cboTiskarnaDodaciListy.Name = "cboTiskarnaDodaciListy"
        Me.cboTiskarnaDodaciListy.Size = New System.Drawing.Size(210, 19)
        Me.cboTiskarnaDodaciListy.TabIndex = 14
        Me.cboTiskarnaDodaciListy.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_kopieDodaciListy
        '
        Me.nm_kopieDodaciListy.AcceptNegative = False
        Me.nm_kopieDodaciListy.AutoRound = False
        Me.nm_kopieDodaciListy.AutoSize = False
        Me.nm_kopieDodaciListy.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_kopieDodaciListy.FormatString = "#0"
        Me.nm_kopieDodaciListy.IsCurrencyEditor = False
        Me.nm_kopieDodaciListy.Location = New System.Drawing.Point(528, 243)
        Me.nm_kopieDodaciListy.MaskInput = "nnnn"
        Me.nm_kopieDodaciListy.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nm_kopieDodaciListy.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_kopieDodaciListy.Name = "nm_kopieDodaciListy"
        Me.nm_kopieDodaciListy.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.nm_kopieDodaciListy.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_kopieDodaciListy.Size = New System.Drawing.Size(67, 20)
        Me.nm_kopieDodaciListy.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_kopieDodaciListy.TabIndex = 15
        Me.nm_kopieDodaciListy.Value = CType(1.0R, Object)
        '
        'UltraLabel13
        '
        Appearance50.BackColor = System.Drawing.Color.Transparent
        Appearance50.TextHAlignAsString = "Right"
        Appearance50.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance50
        Me.UltraLabel13.AutoTranslate = True
        Me.UltraLabel13.Location = New System.Drawing.Point(15, 243)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(127, 19)
        Me.UltraLabel13.TabIndex = 373
        Me.UltraLabel13.Tag = "<LS:140#>"
        Me.UltraLabel13.Text = "Tiskárna :"
        '
        'ChkDodList
        '
        Appearance51.TextHAlignAsString = "Right"
        Me.ChkDodList.Appearance = Appearance51
        Me.ChkDodList.AutoSize = True
        Me.ChkDodList.AutoTranslate = True
        Me.ChkDodList.BackColor = System.Drawing.Color.Transparent
        Me.ChkDodList.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkDodList.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.ChkDodList.Location = New System.Drawing.Point(145, 198)
        Me.ChkDodList.Name = "ChkDodList"
        Me.ChkDodList.Size = New System.Drawing.Size(234, 17)
        Me.ChkDodList.TabIndex = 12
        Me.ChkDodList.Tag = ""
        Me.ChkDodList.Text = "Vytisknout dodací list k daňovému dokladu"
        '
        'PrintEmailAttachment1
        '
        Me.PrintEmailAttachment1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PrintEmailAttachment1.Location = New System.Drawing.Point(145, 331)
        Me.PrintEmailAttachment1.Name = "PrintEmailAttachment1"
        Me.PrintEmailAttachment1.SendApsi = False
        Me.PrintEmailAttachment1.SendEDI = False
        Me.PrintEmailAttachment1.SendItems = False
        Me.PrintEmailAttachment1.SendItemsFormat = Core.NETCore.Exporting.DataExporter.ExportType.HTML
        Me.PrintEmailAttachment1.SendPDF = False
        Me.PrintEmailAttachment1.Size = New System.Drawing.Size(551, 93)
        Me.PrintEmailAttachment1.TabIndex = 22
        '
        'lblPokladnaInfo
        '
        Appearance52.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Appearance52.BorderColor = System.Drawing.Color.Gold
        Appearance52.Image = My.Resources.Resources.Info_161
        Appearance52.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance52.TextHAlignAsString = "Center"
        Appearance52.TextVAlignAsString = "Middle"
        Me.lblPokladnaInfo.Appearance = Appearance52
        Me.lblPokladnaInfo.AutoTranslate = True
        Me.lblPokladnaInfo.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.lblPokladnaInfo.Location = New System.Drawing.Point(145, 432)
        Me.lblPokladnaInfo.Name = "lblPokladnaInfo"
        Me.lblPokladnaInfo.Size = New System.Drawing.Size(551, 21)
        Me.lblPokladnaInfo.TabIndex = 367
        Me.lblPokladnaInfo.Text = "Doklad je uhrazen. Finanční operace jsou blokovány."
        Me.lblPokladnaInfo.Visible = False
        '
        'UltraPictureBox2
        '
        Me.UltraPictureBox2.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox2.Image = CType(resources.GetObject("UltraPictureBox2.Image"), Object)
        Me.UltraPictureBox2.Location = New System.Drawing.Point(27, 432)
        Me.UltraPictureBox2.Name = "UltraPictureBox2"
        Me.UltraPictureBox2.Size = New System.Drawing.Size(69, 49)
        Me.UltraPictureBox2.TabIndex = 354
        '
        'OptKarta
        '
        Me.OptKarta.AutoTranslate = True
        Me.OptKarta.Location = New System.Drawing.Point(143, 486)
        Me.OptKarta.Name = "OptKarta"
        Me.OptKarta.Size = New System.Drawing.Size(173, 24)
        Me.OptKarta.TabIndex = 24
        Me.OptKarta.TabStop = True
        Me.OptKarta.Text = "PLATEBNÍ KARTA"
        Me.OptKarta.UseVisualStyleBackColor = True
        '
        'UltraPictureBox1
        '
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(27, 281)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Size = New System.Drawing.Size(68, 47)
        Me.UltraPictureBox1.TabIndex = 353
        '
        'UltraLabel5
        '
        Appearance53.TextHAlignAsString = "Right"
        Appearance53.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance53
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(313, 517)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(91, 21)
        Me.UltraLabel5.TabIndex = 4
        Me.UltraLabel5.Text = "Rozvozce :"
        '
        'txtEmailAdress
        '
        Me.txtEmailAdress.AutoTranslate = True
        Me.txtEmailAdress.Location = New System.Drawing.Point(145, 307)
        Me.txtEmailAdress.Name = "txtEmailAdress"
        Me.txtEmailAdress.NullText = "Emailová adresa"
        Appearance54.FontData.ItalicAsString = "True"
        Appearance54.ForeColor = System.Drawing.Color.Gray
        Me.txtEmailAdress.NullTextAppearance = Appearance54
        Me.txtEmailAdress.Size = New System.Drawing.Size(551, 21)
        Me.txtEmailAdress.TabIndex = 18
        '
        'optUhradaRozvoz
        '
        Me.optUhradaRozvoz.AutoTranslate = True
        Me.optUhradaRozvoz.Location = New System.Drawing.Point(143, 513)
        Me.optUhradaRozvoz.Name = "optUhradaRozvoz"
        Me.optUhradaRozvoz.Size = New System.Drawing.Size(172, 24)
        Me.optUhradaRozvoz.TabIndex = 25
        Me.optUhradaRozvoz.TabStop = True
        Me.optUhradaRozvoz.Text = "ROZVOZ"
        Me.optUhradaRozvoz.UseVisualStyleBackColor = True
        '
        'cboRidic
        '
        Me.cboRidic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboRidic.Location = New System.Drawing.Point(410, 517)
        Me.cboRidic.Name = "cboRidic"
        Me.cboRidic.Size = New System.Drawing.Size(172, 21)
        Me.cboRidic.TabIndex = 26
        '
        'optUhradaPokladna
        '
        Me.optUhradaPokladna.AutoTranslate = True
        Me.optUhradaPokladna.Location = New System.Drawing.Point(143, 459)
        Me.optUhradaPokladna.Name = "optUhradaPokladna"
        Me.optUhradaPokladna.Size = New System.Drawing.Size(173, 24)
        Me.optUhradaPokladna.TabIndex = 23
        Me.optUhradaPokladna.TabStop = True
        Me.optUhradaPokladna.Text = "ÚHRADA V HOTOVOSTI"
        Me.optUhradaPokladna.UseVisualStyleBackColor = True
        '
        'chkSendByEmail
        '
        Appearance55.TextHAlignAsString = "Left"
        Appearance55.TextVAlignAsString = "Middle"
        Me.chkSendByEmail.Appearance = Appearance55
        Me.chkSendByEmail.AutoTranslate = True
        Me.chkSendByEmail.Location = New System.Drawing.Point(145, 281)
        Me.chkSendByEmail.Name = "chkSendByEmail"
        Me.chkSendByEmail.Size = New System.Drawing.Size(551, 21)
        Me.chkSendByEmail.TabIndex = 17
        Me.chkSendByEmail.Tag = ""
        Me.chkSendByEmail.Text = "Odeslat tento dokument emailem (PDF)"
        '
        'chkPrintName2
        '
        Appearance56.BackColor = System.Drawing.Color.Transparent
        Appearance56.BorderColor = System.Drawing.Color.Transparent
        Appearance56.Image = CType(resources.GetObject("Appearance54.Image"), Object)
        Appearance56.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Me.chkPrintName2.Appearance = Appearance56
        Me.chkPrintName2.BackColor = System.Drawing.Color.Transparent
        Me.chkPrintName2.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkPrintName2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.chkPrintName2.Checked = True
        Appearance57.BackColor = System.Drawing.Color.Transparent
        Appearance57.BorderColor = System.Drawing.Color.Transparent
        Appearance57.Image = CType(resources.GetObject("Appearance55.Image"), Object)
        Appearance57.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Me.chkPrintName2.CheckedAppearance = Appearance57
        Me.chkPrintName2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrintName2.Location = New System.Drawing.Point(523, 10)
        Me.chkPrintName2.Name = "chkPrintName2"
        Me.chkPrintName2.Size = New System.Drawing.Size(188, 20)
        Me.chkPrintName2.Style = Infragistics.Win.EditCheckStyle.Switch
        Me.chkPrintName2.TabIndex = 2
        Me.chkPrintName2.Tag = ""
        Me.chkPrintName2.Text = "Tisknout název 2"
        Me.chkPrintName2.UseAppStyling = False
        Me.chkPrintName2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel11)
        Me.Panel6.Controls.Add(Me.lblCelkemsDPH)
        Me.Panel6.Controls.Add(Me.lblMena)
        Me.Panel6.Controls.Add(Me.Panel2)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 628)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(732, 44)
        Me.Panel6.TabIndex = 0
        '
        'UltraLabel11
        '
        Appearance58.TextHAlignAsString = "Left"
        Appearance58.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance58
        Me.UltraLabel11.AutoSize = True
        Me.UltraLabel11.AutoTranslate = True
        Me.UltraLabel11.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel11.Location = New System.Drawing.Point(72, 1)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Padding = New System.Drawing.Size(2, 0)
        Me.UltraLabel11.Size = New System.Drawing.Size(97, 43)
        Me.UltraLabel11.TabIndex = 354
        Me.UltraLabel11.Tag = ""
        Me.UltraLabel11.Text = "Celkem k úhradě:"
        '
        'lblCelkemsDPH
        '
        Appearance59.FontData.BoldAsString = "True"
        Appearance59.FontData.Name = "Tahoma"
        Appearance59.FontData.SizeInPoints = 14.0!
        Appearance59.TextHAlignAsString = "Right"
        Appearance59.TextVAlignAsString = "Middle"
        Me.lblCelkemsDPH.Appearance = Appearance59
        Me.lblCelkemsDPH.AutoSize = True
        Me.lblCelkemsDPH.AutoTranslate = True
        Me.lblCelkemsDPH.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCelkemsDPH.Location = New System.Drawing.Point(169, 1)
        Me.lblCelkemsDPH.Name = "lblCelkemsDPH"
        Me.lblCelkemsDPH.Padding = New System.Drawing.Size(2, 0)
        Me.lblCelkemsDPH.Size = New System.Drawing.Size(138, 43)
        Me.lblCelkemsDPH.TabIndex = 355
        Me.lblCelkemsDPH.Text = "0 000 000.00 "
        '
        'lblMena
        '
        Appearance60.FontData.BoldAsString = "True"
        Appearance60.FontData.Name = "Tahoma"
        Appearance60.FontData.SizeInPoints = 14.0!
        Appearance60.TextHAlignAsString = "Right"
        Appearance60.TextVAlignAsString = "Middle"
        Me.lblMena.Appearance = Appearance60
        Me.lblMena.AutoSize = True
        Me.lblMena.AutoTranslate = True
        Me.lblMena.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMena.Location = New System.Drawing.Point(307, 1)
        Me.lblMena.Name = "lblMena"
        Me.lblMena.Padding = New System.Drawing.Size(2, 0)
        Me.lblMena.Size = New System.Drawing.Size(49, 43)
        Me.lblMena.TabIndex = 356
        Me.lblMena.Text = "CZK"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.BtnTisk)
        Me.Panel2.Controls.Add(Me.btnJenUhradit)
        Me.Panel2.Controls.Add(Me.BtnStorno)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(356, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(376, 43)
        Me.Panel2.TabIndex = 352
        '
        'btnJenUhradit
        '
        Appearance61.Image = My.Resources.Resources.Certificate_Security_Check
        Appearance61.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.btnJenUhradit.Appearance = Appearance61
        Me.btnJenUhradit.AutoTranslate = True
        Me.btnJenUhradit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnJenUhradit.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnJenUhradit.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnJenUhradit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnJenUhradit.Location = New System.Drawing.Point(136, 5)
        Me.btnJenUhradit.Name = "btnJenUhradit"
        Me.btnJenUhradit.ShowOutline = False
        Me.btnJenUhradit.Size = New System.Drawing.Size(130, 33)
        Me.btnJenUhradit.TabIndex = 1
        Me.btnJenUhradit.Tag = ""
        Me.btnJenUhradit.Text = "Pouze uhradit"
        '
        'UltraLabel7
        '
        Appearance63.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance63.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraLabel7.Appearance = Appearance63
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(732, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.[Default]
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 42)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(732, 22)
        Me.InfoLabel1.TabIndex = 432
        Me.InfoLabel1.UnlockButton = False
        Me.InfoLabel1.Visible = False
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Tisk paragonu"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.printer_32
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(732, 42)
        Me.ICaptionEditForm1.TabIndex = 434
        '
        'btnFMConfig
        '
        Appearance11.BackColor = System.Drawing.Color.LightGray
        Appearance11.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance11.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Rounded3
        Appearance11.BorderColor = System.Drawing.Color.DarkGray
        Appearance11.FontData.BoldAsString = "False"
        Appearance11.TextHAlignAsString = "Center"
        Appearance11.TextVAlignAsString = "Middle"
        Me.btnFMConfig.Appearance = Appearance11
        Me.btnFMConfig.AutoTranslate = True
        Me.btnFMConfig.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnFMConfig.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnFMConfig.Checked = False
        Appearance5.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance5.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance5.ForeColor = System.Drawing.Color.White
        Me.btnFMConfig.HotTrackAppearance = Appearance5
        Me.btnFMConfig.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnFMConfig.Location = New System.Drawing.Point(621, 6)
        Me.btnFMConfig.Name = "btnFMConfig"
        Me.btnFMConfig.Size = New System.Drawing.Size(105, 29)
        Me.btnFMConfig.TabIndex = 7
        Me.btnFMConfig.Text = "Konfigurovat FM"
        Me.btnFMConfig.UseAppStyling = False
        Me.btnFMConfig.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnFMConfig.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Tisk_Paragon
        '
        Me.AcceptButton = Me.BtnTisk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(732, 672)
        Me.Controls.Add(Me.btnFMConfig)
        Me.Controls.Add(Me.Tisk_Paragon_Fill_Panel)
        Me.Controls.Add(Me.InfoLabel1)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Tisk_Paragon"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:126#>"
        Me.Text = "Tisk paragonu"
        CType(Me.chkFillRecHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintViaFM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDontPrintDokument, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDontPrintDocumentProUcetnictvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTiskarnaProUcetnictvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mn_kopieProUcetnictvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDokumentProUcetnictvi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tisk_Paragon_Fill_Panel.ResumeLayout(False)
        Me.Tisk_Paragon_Fill_Panel.PerformLayout()
        CType(Me.chkPrintSimpleInvoiceAsInvoice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDocDodaciList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTiskarnaDodaciListy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_kopieDodaciListy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkDodList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailAdress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRidic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSendByEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintName2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
