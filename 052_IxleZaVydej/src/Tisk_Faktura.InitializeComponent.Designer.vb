Partial Class Tisk_Faktura
    Inherits Ixleza.Controls.IForm

#Region "Windows Form Designer generated code"
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Button11 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Set")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Button12 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Set")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tisk_Faktura))
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Tab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Tab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Tab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.PrintEmailAttachment1 = New Core.PrintEmailAttachment
        Me.txtEmailAdress = New Ixleza.Controls.ITextEditor
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.txtEmailObsah = New Ixleza.Controls.ITextEditor
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.ChkFakturasPoukazkou = New Ixleza.Controls.IStandardCheckBox
        Me.ChkPoukazka = New Ixleza.Controls.IStandardCheckBox
        Me.cboDokumentProUcetnictvi = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CboPoukazka = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CboDokument = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Chk_NakList = New Ixleza.Controls.IStandardCheckBox
        Me.ChkStitek = New Ixleza.Controls.IStandardCheckBox
        Me.CboDocDodaciList = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkNetisDokladProUcetnictvi = New Ixleza.Controls.IStandardCheckBox
        Me.CboDocAdresniStitek = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ChkNetiskDoklad = New Ixleza.Controls.IStandardCheckBox
        Me.ChkDodList = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.CboDocPrijmovyDoklad = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.BtnNahledProUcetnictvi = New Ixleza.Controls.IStandardButton
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.cboTiskarnaProUcetnictvi = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.BtnNahled = New Ixleza.Controls.IStandardButton
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.nm_Kopie = New Ixleza.Controls.INumericEditor
        Me.nm_KopieProUcetnictvi = New Ixleza.Controls.INumericEditor
        Me.CboTiskarna = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnTisk = New Ixleza.Controls.IStandardButton
        Me.Tisk_Faktura_Fill_Panel = New System.Windows.Forms.Panel
        Me.ChkPoklDoklad = New Ixleza.Controls.IStandardCheckBox
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.chkSendByEmail = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.tbPhones_Customer = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel11 = New Ixleza.Controls.ILabel
        Me.lblCelkemsDPH = New Ixleza.Controls.ILabel
        Me.lblMena = New Ixleza.Controls.ILabel
        Me.lblPokladnaInfo = New Ixleza.Controls.ILabel
        Me.optPrevodniPrikaz = New Ixleza.Controls.IStandardOption
        Me.UltraPictureBox2 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UltraLabel9 = New Ixleza.Controls.ILabel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.optUhradaRozvoz = New Ixleza.Controls.IStandardOption
        Me.cboRidic = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.optUhradaPokladna = New Ixleza.Controls.IStandardOption
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl19 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.UltraTabPageControl8.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.txtEmailAdress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.txtEmailObsah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkFakturasPoukazkou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkPoukazka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDokumentProUcetnictvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboPoukazka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chk_NakList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkStitek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDocDodaciList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNetisDokladProUcetnictvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDocAdresniStitek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkNetiskDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkDodList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDocPrijmovyDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTiskarnaProUcetnictvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_KopieProUcetnictvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tisk_Faktura_Fill_Panel.SuspendLayout()
        CType(Me.ChkPoklDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSendByEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPhones_Customer.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.cboRidic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.UltraTabPageControl19.SuspendLayout()
        Me.SuspendLayout()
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
        Me.PrintEmailAttachment1.SendItemsFormat = Core.NETCore.Exporting.DataExporter.ExportType.XML_PDF1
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
        Appearance80.FontData.ItalicAsString = "True"
        Appearance80.ForeColor = System.Drawing.Color.Gray
        Me.txtEmailAdress.NullTextAppearance = Appearance80
        Me.txtEmailAdress.Size = New System.Drawing.Size(483, 21)
        Me.txtEmailAdress.TabIndex = 355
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
        Appearance81.FontData.ItalicAsString = "True"
        Appearance81.ForeColor = System.Drawing.Color.Gray
        Me.txtEmailObsah.NullTextAppearance = Appearance81
        Me.txtEmailObsah.Size = New System.Drawing.Size(483, 107)
        Me.txtEmailObsah.TabIndex = 371
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(483, 117)
        '
        'ChkFakturasPoukazkou
        '
        Appearance82.TextHAlignAsString = "Right"
        Me.ChkFakturasPoukazkou.Appearance = Appearance82
        Me.ChkFakturasPoukazkou.AutoTranslate = True
        Me.ChkFakturasPoukazkou.BackColor = System.Drawing.Color.Transparent
        Me.ChkFakturasPoukazkou.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkFakturasPoukazkou.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkFakturasPoukazkou.Enabled = False
        Me.ChkFakturasPoukazkou.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.ChkFakturasPoukazkou.Location = New System.Drawing.Point(18, 236)
        Me.ChkFakturasPoukazkou.Name = "ChkFakturasPoukazkou"
        Me.ChkFakturasPoukazkou.Size = New System.Drawing.Size(205, 20)
        Me.ChkFakturasPoukazkou.TabIndex = 259
        Me.ChkFakturasPoukazkou.Tag = "<LS:84#>"
        Me.ChkFakturasPoukazkou.Text = "Vytisknout fakturu s poukázkou"
        '
        'ChkPoukazka
        '
        Appearance79.TextHAlignAsString = "Right"
        Me.ChkPoukazka.Appearance = Appearance79
        Me.ChkPoukazka.AutoTranslate = True
        Me.ChkPoukazka.BackColor = System.Drawing.Color.Transparent
        Me.ChkPoukazka.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkPoukazka.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkPoukazka.Enabled = False
        Me.ChkPoukazka.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.ChkPoukazka.Location = New System.Drawing.Point(18, 215)
        Me.ChkPoukazka.Name = "ChkPoukazka"
        Me.ChkPoukazka.Size = New System.Drawing.Size(205, 19)
        Me.ChkPoukazka.TabIndex = 257
        Me.ChkPoukazka.Tag = "<LS:83#>"
        Me.ChkPoukazka.Text = "Vytisknout poštovní poukázku"
        '
        'cboDokumentProUcetnictvi
        '
        Appearance77.BorderColor = System.Drawing.Color.Silver
        Me.cboDokumentProUcetnictvi.Appearance = Appearance77
        Me.cboDokumentProUcetnictvi.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Appearance3.Image = My.Resources.Resources.Options_16
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Button11.Appearance = Appearance3
        Button11.Key = "Set"
        Me.cboDokumentProUcetnictvi.ButtonsRight.Add(Button11)
        Me.cboDokumentProUcetnictvi.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboDokumentProUcetnictvi.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboDokumentProUcetnictvi.Location = New System.Drawing.Point(97, 80)
        Me.cboDokumentProUcetnictvi.MaxDropDownItems = 16
        Me.cboDokumentProUcetnictvi.Name = "cboDokumentProUcetnictvi"
        Me.cboDokumentProUcetnictvi.Size = New System.Drawing.Size(431, 19)
        Me.cboDokumentProUcetnictvi.TabIndex = 251
        Me.cboDokumentProUcetnictvi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboPoukazka
        '
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.CboPoukazka.Appearance = Appearance2
        Me.CboPoukazka.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.CboPoukazka.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.CboPoukazka.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboPoukazka.Enabled = False
        Me.CboPoukazka.Location = New System.Drawing.Point(229, 215)
        Me.CboPoukazka.Name = "CboPoukazka"
        Me.CboPoukazka.Size = New System.Drawing.Size(393, 19)
        Me.CboPoukazka.TabIndex = 258
        Me.CboPoukazka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboDokument
        '
        Appearance72.BorderColor = System.Drawing.Color.Silver
        Me.CboDokument.Appearance = Appearance72
        Me.CboDokument.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Appearance1.Image = My.Resources.Resources.Options_16
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Button12.Appearance = Appearance1
        Button12.Key = "Set"
        Me.CboDokument.ButtonsRight.Add(Button12)
        Me.CboDokument.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.CboDokument.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboDokument.Location = New System.Drawing.Point(97, 14)
        Me.CboDokument.MaxDropDownItems = 16
        Me.CboDokument.Name = "CboDokument"
        Me.CboDokument.Size = New System.Drawing.Size(431, 19)
        Me.CboDokument.TabIndex = 251
        Me.CboDokument.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Chk_NakList
        '
        Appearance78.TextHAlignAsString = "Right"
        Me.Chk_NakList.Appearance = Appearance78
        Me.Chk_NakList.AutoTranslate = True
        Me.Chk_NakList.BackColor = System.Drawing.Color.Transparent
        Me.Chk_NakList.BackColorInternal = System.Drawing.Color.Transparent
        Me.Chk_NakList.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chk_NakList.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.Chk_NakList.Location = New System.Drawing.Point(18, 194)
        Me.Chk_NakList.Name = "Chk_NakList"
        Me.Chk_NakList.Size = New System.Drawing.Size(205, 20)
        Me.Chk_NakList.TabIndex = 0
        Me.Chk_NakList.Tag = "<LS:82#>"
        Me.Chk_NakList.Text = "Vystavit a vytisknout nákladový list"
        '
        'ChkStitek
        '
        Appearance85.TextHAlignAsString = "Right"
        Me.ChkStitek.Appearance = Appearance85
        Me.ChkStitek.AutoTranslate = True
        Me.ChkStitek.BackColor = System.Drawing.Color.Transparent
        Me.ChkStitek.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkStitek.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkStitek.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.ChkStitek.Location = New System.Drawing.Point(18, 152)
        Me.ChkStitek.Name = "ChkStitek"
        Me.ChkStitek.Size = New System.Drawing.Size(205, 19)
        Me.ChkStitek.TabIndex = 1
        Me.ChkStitek.Tag = "<LS:79#>"
        Me.ChkStitek.Text = "Vytisknout adresní štítek"
        '
        'CboDocDodaciList
        '
        Appearance76.BorderColor = System.Drawing.Color.Silver
        Me.CboDocDodaciList.Appearance = Appearance76
        Me.CboDocDodaciList.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.CboDocDodaciList.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.CboDocDodaciList.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboDocDodaciList.Location = New System.Drawing.Point(229, 173)
        Me.CboDocDodaciList.Name = "CboDocDodaciList"
        Me.CboDocDodaciList.Size = New System.Drawing.Size(393, 19)
        Me.CboDocDodaciList.TabIndex = 256
        Me.CboDocDodaciList.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkNetisDokladProUcetnictvi
        '
        Me.chkNetisDokladProUcetnictvi.AutoTranslate = True
        Me.chkNetisDokladProUcetnictvi.BackColor = System.Drawing.Color.Transparent
        Me.chkNetisDokladProUcetnictvi.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkNetisDokladProUcetnictvi.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.chkNetisDokladProUcetnictvi.Location = New System.Drawing.Point(97, 127)
        Me.chkNetisDokladProUcetnictvi.Name = "chkNetisDokladProUcetnictvi"
        Me.chkNetisDokladProUcetnictvi.Size = New System.Drawing.Size(324, 16)
        Me.chkNetisDokladProUcetnictvi.TabIndex = 335
        Me.chkNetisDokladProUcetnictvi.Tag = ""
        Me.chkNetisDokladProUcetnictvi.Text = "Netisknout kopii pro účetnictví"
        '
        'CboDocAdresniStitek
        '
        Appearance73.BorderColor = System.Drawing.Color.Silver
        Me.CboDocAdresniStitek.Appearance = Appearance73
        Me.CboDocAdresniStitek.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.CboDocAdresniStitek.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.CboDocAdresniStitek.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboDocAdresniStitek.Location = New System.Drawing.Point(229, 152)
        Me.CboDocAdresniStitek.Name = "CboDocAdresniStitek"
        Me.CboDocAdresniStitek.Size = New System.Drawing.Size(393, 19)
        Me.CboDocAdresniStitek.TabIndex = 252
        Me.CboDocAdresniStitek.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ChkNetiskDoklad
        '
        Me.ChkNetiskDoklad.AutoTranslate = True
        Me.ChkNetiskDoklad.BackColor = System.Drawing.Color.Transparent
        Me.ChkNetiskDoklad.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkNetiskDoklad.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.ChkNetiskDoklad.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.ChkNetiskDoklad.Location = New System.Drawing.Point(97, 61)
        Me.ChkNetiskDoklad.Name = "ChkNetiskDoklad"
        Me.ChkNetiskDoklad.Size = New System.Drawing.Size(324, 16)
        Me.ChkNetiskDoklad.TabIndex = 335
        Me.ChkNetiskDoklad.Tag = ""
        Me.ChkNetiskDoklad.Text = "Netisknout kopii pro odběratele"
        '
        'ChkDodList
        '
        Appearance75.TextHAlignAsString = "Right"
        Me.ChkDodList.Appearance = Appearance75
        Me.ChkDodList.AutoTranslate = True
        Me.ChkDodList.BackColor = System.Drawing.Color.Transparent
        Me.ChkDodList.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkDodList.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkDodList.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.ChkDodList.Location = New System.Drawing.Point(18, 173)
        Me.ChkDodList.Name = "ChkDodList"
        Me.ChkDodList.Size = New System.Drawing.Size(205, 19)
        Me.ChkDodList.TabIndex = 255
        Me.ChkDodList.Tag = "<LS:81#>"
        Me.ChkDodList.Text = "Vytisknout dodací listy "
        '
        'UltraLabel1
        '
        Appearance71.BackColor = System.Drawing.Color.Transparent
        Appearance71.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance71
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(17, 104)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(78, 18)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Tag = "<LS:76#>"
        Me.UltraLabel1.Text = "Tiskárna :"
        '
        'Label1
        '
        Appearance23.BackColor = System.Drawing.Color.Transparent
        Appearance23.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance23
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(17, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<LS:71#>"
        Me.Label1.Text = "Tiskárna :"
        '
        'CboDocPrijmovyDoklad
        '
        Appearance74.BorderColor = System.Drawing.Color.Silver
        Me.CboDocPrijmovyDoklad.Appearance = Appearance74
        Me.CboDocPrijmovyDoklad.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.CboDocPrijmovyDoklad.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.CboDocPrijmovyDoklad.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboDocPrijmovyDoklad.Location = New System.Drawing.Point(405, 496)
        Me.CboDocPrijmovyDoklad.Name = "CboDocPrijmovyDoklad"
        Me.CboDocPrijmovyDoklad.Size = New System.Drawing.Size(215, 19)
        Me.CboDocPrijmovyDoklad.TabIndex = 254
        Me.CboDocPrijmovyDoklad.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnNahledProUcetnictvi
        '
        Appearance100.Image = resources.GetObject("Appearance18.Image")
        Appearance100.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnNahledProUcetnictvi.Appearance = Appearance100
        Me.BtnNahledProUcetnictvi.AutoTranslate = True
        Me.BtnNahledProUcetnictvi.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnNahledProUcetnictvi.ImageSize = New System.Drawing.Size(32, 32)
        Me.BtnNahledProUcetnictvi.Location = New System.Drawing.Point(534, 81)
        Me.BtnNahledProUcetnictvi.Name = "BtnNahledProUcetnictvi"
        Me.BtnNahledProUcetnictvi.ShowOutline = False
        Me.BtnNahledProUcetnictvi.Size = New System.Drawing.Size(88, 41)
        Me.BtnNahledProUcetnictvi.TabIndex = 279
        Me.BtnNahledProUcetnictvi.Tag = "<LS:78#>"
        Me.BtnNahledProUcetnictvi.Text = "Náhled"
        '
        'Label2
        '
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Appearance21.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance21
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(17, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Tag = "<LS:70#>"
        Me.Label2.Text = "Tiskopis :"
        '
        'cboTiskarnaProUcetnictvi
        '
        Appearance53.BorderColor = System.Drawing.Color.Silver
        Me.cboTiskarnaProUcetnictvi.Appearance = Appearance53
        Me.cboTiskarnaProUcetnictvi.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.cboTiskarnaProUcetnictvi.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboTiskarnaProUcetnictvi.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboTiskarnaProUcetnictvi.Location = New System.Drawing.Point(97, 102)
        Me.cboTiskarnaProUcetnictvi.MaxDropDownItems = 16
        Me.cboTiskarnaProUcetnictvi.Name = "cboTiskarnaProUcetnictvi"
        Me.cboTiskarnaProUcetnictvi.Size = New System.Drawing.Size(324, 19)
        Me.cboTiskarnaProUcetnictvi.TabIndex = 250
        Me.cboTiskarnaProUcetnictvi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnNahled
        '
        Appearance101.Image = resources.GetObject("Appearance21.Image")
        Appearance101.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnNahled.Appearance = Appearance101
        Me.BtnNahled.AutoTranslate = True
        Me.BtnNahled.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnNahled.ImageSize = New System.Drawing.Size(32, 32)
        Me.BtnNahled.Location = New System.Drawing.Point(534, 13)
        Me.BtnNahled.Name = "BtnNahled"
        Me.BtnNahled.ShowOutline = False
        Me.BtnNahled.Size = New System.Drawing.Size(88, 42)
        Me.BtnNahled.TabIndex = 279
        Me.BtnNahled.Tag = "<LS:74#>"
        Me.BtnNahled.Text = "Náhled"
        '
        'UltraLabel2
        '
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Appearance22.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance22
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Location = New System.Drawing.Point(405, 102)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(57, 20)
        Me.UltraLabel2.TabIndex = 2
        Me.UltraLabel2.Tag = "<LS:77#>"
        Me.UltraLabel2.Text = "Kopie :"
        '
        'nm_Kopie
        '
        Me.nm_Kopie.AcceptNegative = False
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Me.nm_Kopie.Appearance = Appearance4
        Me.nm_Kopie.AutoRound = False
        Me.nm_Kopie.AutoTranslate = True
        Me.nm_Kopie.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Kopie.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.nm_Kopie.FormatString = "#0"
        Me.nm_Kopie.IsCurrencyEditor = False
        Me.nm_Kopie.Location = New System.Drawing.Point(468, 36)
        Me.nm_Kopie.MaskInput = "nnnn"
        Me.nm_Kopie.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nm_Kopie.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_Kopie.Name = "nm_Kopie"
        Me.nm_Kopie.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Kopie.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kopie.Size = New System.Drawing.Size(60, 19)
        Me.nm_Kopie.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.nm_Kopie.TabIndex = 333
        Me.nm_Kopie.Value = 1.0R
        '
        'nm_KopieProUcetnictvi
        '
        Me.nm_KopieProUcetnictvi.AcceptNegative = False
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.nm_KopieProUcetnictvi.Appearance = Appearance5
        Me.nm_KopieProUcetnictvi.AutoRound = False
        Me.nm_KopieProUcetnictvi.AutoTranslate = True
        Me.nm_KopieProUcetnictvi.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.nm_KopieProUcetnictvi.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.nm_KopieProUcetnictvi.FormatString = "#0"
        Me.nm_KopieProUcetnictvi.IsCurrencyEditor = False
        Me.nm_KopieProUcetnictvi.Location = New System.Drawing.Point(468, 102)
        Me.nm_KopieProUcetnictvi.MaskInput = "nnnn"
        Me.nm_KopieProUcetnictvi.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nm_KopieProUcetnictvi.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_KopieProUcetnictvi.Name = "nm_KopieProUcetnictvi"
        Me.nm_KopieProUcetnictvi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_KopieProUcetnictvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_KopieProUcetnictvi.Size = New System.Drawing.Size(60, 19)
        Me.nm_KopieProUcetnictvi.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.nm_KopieProUcetnictvi.TabIndex = 333
        Me.nm_KopieProUcetnictvi.Value = 1.0R
        '
        'CboTiskarna
        '
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.CboTiskarna.Appearance = Appearance6
        Me.CboTiskarna.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.CboTiskarna.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.CboTiskarna.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboTiskarna.Location = New System.Drawing.Point(97, 36)
        Me.CboTiskarna.MaxDropDownItems = 16
        Me.CboTiskarna.Name = "CboTiskarna"
        Me.CboTiskarna.Size = New System.Drawing.Size(324, 19)
        Me.CboTiskarna.TabIndex = 250
        Me.CboTiskarna.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance7
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(17, 82)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(78, 18)
        Me.UltraLabel3.TabIndex = 1
        Me.UltraLabel3.Tag = "<LS:75#>"
        Me.UltraLabel3.Text = "Tiskopis :"
        '
        'Label3
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance8
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(405, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = "<LS:73#>"
        Me.Label3.Text = "Kopie :"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(562, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 280
        Me.BtnStorno.Tag = "<LS:86#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnTisk
        '
        Me.BtnTisk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance26.Image = resources.GetObject("Appearance28.Image")
        Appearance26.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnTisk.Appearance = Appearance26
        Me.BtnTisk.AutoTranslate = True
        Me.BtnTisk.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnTisk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BtnTisk.Location = New System.Drawing.Point(484, 9)
        Me.BtnTisk.Name = "BtnTisk"
        Me.BtnTisk.ShowOutline = False
        Me.BtnTisk.Size = New System.Drawing.Size(72, 25)
        Me.BtnTisk.TabIndex = 281
        Me.BtnTisk.Tag = "<LS:85#>"
        Me.BtnTisk.Text = "Tisk"
        '
        'Tisk_Faktura_Fill_Panel
        '
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.ChkPoklDoklad)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.ILabel1)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.chkSendByEmail)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.tbPhones_Customer)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.Panel1)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.lblPokladnaInfo)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.optPrevodniPrikaz)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.Label2)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.UltraPictureBox2)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.UltraPictureBox1)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.CboDocDodaciList)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.UltraLabel9)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.ChkFakturasPoukazkou)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.UltraLabel4)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.chkNetisDokladProUcetnictvi)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.UltraLabel5)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.ChkPoukazka)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.nm_Kopie)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.optUhradaRozvoz)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.BtnNahled)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.cboRidic)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.ChkStitek)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.cboDokumentProUcetnictvi)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.optUhradaPokladna)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.CboDocAdresniStitek)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.Label1)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.nm_KopieProUcetnictvi)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.CboDocPrijmovyDoklad)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.CboDokument)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.cboTiskarnaProUcetnictvi)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.ChkDodList)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.BtnNahledProUcetnictvi)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.Chk_NakList)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.UltraLabel3)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.CboPoukazka)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.CboTiskarna)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.ChkNetiskDoklad)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.UltraLabel2)
        Me.Tisk_Faktura_Fill_Panel.Controls.Add(Me.Label3)
        Me.Tisk_Faktura_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tisk_Faktura_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tisk_Faktura_Fill_Panel.Location = New System.Drawing.Point(0, 35)
        Me.Tisk_Faktura_Fill_Panel.Name = "Tisk_Faktura_Fill_Panel"
        Me.Tisk_Faktura_Fill_Panel.Padding = New System.Windows.Forms.Padding(15)
        Me.Tisk_Faktura_Fill_Panel.Size = New System.Drawing.Size(644, 633)
        Me.Tisk_Faktura_Fill_Panel.TabIndex = 0
        '
        'ChkPoklDoklad
        '
        Me.ChkPoklDoklad.AutoTranslate = True
        Me.ChkPoklDoklad.BackColor = System.Drawing.Color.Transparent
        Me.ChkPoklDoklad.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkPoklDoklad.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkPoklDoklad.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.ChkPoklDoklad.Location = New System.Drawing.Point(383, 498)
        Me.ChkPoklDoklad.Name = "ChkPoklDoklad"
        Me.ChkPoklDoklad.Size = New System.Drawing.Size(19, 16)
        Me.ChkPoklDoklad.TabIndex = 10013
        Me.ChkPoklDoklad.Tag = ""
        '
        'ILabel1
        '
        Appearance83.TextHAlignAsString = "Right"
        Appearance83.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance83
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(21, 273)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(110, 23)
        Me.ILabel1.TabIndex = 10012
        Me.ILabel1.Text = "Odelat emailem"
        '
        'chkSendByEmail
        '
        Appearance35.BackColor = System.Drawing.Color.Transparent
        Appearance35.BorderColor = System.Drawing.Color.Transparent
        Appearance35.BorderColor2 = System.Drawing.Color.Transparent
        Appearance35.FontData.BoldAsString = "True"
        Appearance35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer))
        Appearance35.Image = resources.GetObject("Appearance30.Image")
        Appearance35.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance35.TextHAlignAsString = "Right"
        Me.chkSendByEmail.Appearance = Appearance35
        Me.chkSendByEmail.BackColor = System.Drawing.Color.Transparent
        Me.chkSendByEmail.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkSendByEmail.ButtonStyle = CType(24, Infragistics.Win.UIElementButtonStyle)
        Appearance45.BorderColor = System.Drawing.Color.Transparent
        Appearance45.Image = resources.GetObject("Appearance31.Image")
        Me.chkSendByEmail.CheckedAppearance = Appearance45
        Me.chkSendByEmail.Location = New System.Drawing.Point(140, 276)
        Me.chkSendByEmail.Name = "chkSendByEmail"
        Me.chkSendByEmail.Size = New System.Drawing.Size(32, 21)
        Me.chkSendByEmail.Style = CType(1, Infragistics.Win.EditCheckStyle)
        Me.chkSendByEmail.TabIndex = 10011
        Me.chkSendByEmail.TabStop = False
        Me.chkSendByEmail.UseAppStyling = False
        Me.chkSendByEmail.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.chkSendByEmail.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tbPhones_Customer
        '
        Me.tbPhones_Customer.AccessibleName = ""
        Appearance36.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance36.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance36.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance36.BorderColor = System.Drawing.Color.Transparent
        Appearance36.FontData.BoldAsString = "False"
        Appearance36.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tbPhones_Customer.ActiveTabAppearance = Appearance36
        Appearance37.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance37.BorderColor = System.Drawing.Color.Transparent
        Appearance37.BorderColor2 = System.Drawing.Color.Transparent
        Appearance37.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance37.FontData.SizeInPoints = 10.0!
        Appearance37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.tbPhones_Customer.Appearance = Appearance37
        Me.tbPhones_Customer.AutoTranslate = True
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance38.BorderColor = System.Drawing.Color.Transparent
        Appearance38.BorderColor2 = System.Drawing.Color.Transparent
        Me.tbPhones_Customer.ClientAreaAppearance = Appearance38
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl6)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl8)
        Me.tbPhones_Customer.Location = New System.Drawing.Point(137, 273)
        Me.tbPhones_Customer.Name = "tbPhones_Customer"
        Appearance39.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance39.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance39.ForeColor = System.Drawing.Color.White
        Appearance39.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tbPhones_Customer.SelectedTabAppearance = Appearance39
        Me.tbPhones_Customer.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbPhones_Customer.Size = New System.Drawing.Size(483, 148)
        Me.tbPhones_Customer.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(10)
        Me.tbPhones_Customer.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(45)
        Me.tbPhones_Customer.Style = CType(5, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance40.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.tbPhones_Customer.TabHeaderAreaAppearance = Appearance40
        Me.tbPhones_Customer.TabIndex = 456
        Me.tbPhones_Customer.TabPadding = New System.Drawing.Size(0, 2)
        Me.tbPhones_Customer.TabPageMargins.Bottom = 0
        Me.tbPhones_Customer.TabPageMargins.Left = 0
        Me.tbPhones_Customer.TabPageMargins.Right = 0
        Me.tbPhones_Customer.TabPageMargins.Top = 5
        Appearance41.BorderColor = System.Drawing.Color.Transparent
        Tab1.Appearance = Appearance41
        Tab1.Key = "Reklamace"
        Tab1.TabPage = Me.UltraTabPageControl8
        Tab1.Text = "Přílohy emailu"
        Tab2.Key = "Spolehlivost"
        Tab2.TabPage = Me.UltraTabPageControl6
        Tab2.Text = "Zpráva příjemci emailu"
        Tab3.TabPage = Me.UltraTabSharedControlsPage4
        Tab3.Text = "tab1"
        Tab3.Visible = False
        Me.tbPhones_Customer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {Tab1, Tab2, Tab3})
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
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraLabel11)
        Me.Panel1.Controls.Add(Me.lblCelkemsDPH)
        Me.Panel1.Controls.Add(Me.lblMena)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(15, 571)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.Panel1.Size = New System.Drawing.Size(614, 47)
        Me.Panel1.TabIndex = 369
        '
        'UltraLabel11
        '
        Appearance42.TextHAlignAsString = "Left"
        Appearance42.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance42
        Me.UltraLabel11.AutoSize = True
        Me.UltraLabel11.AutoTranslate = True
        Me.UltraLabel11.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel11.Location = New System.Drawing.Point(325, 0)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Padding = New System.Drawing.Size(2, 0)
        Me.UltraLabel11.Size = New System.Drawing.Size(97, 47)
        Me.UltraLabel11.TabIndex = 347
        Me.UltraLabel11.Tag = ""
        Me.UltraLabel11.Text = "Celkem k úhradě:"
        '
        'lblCelkemsDPH
        '
        Appearance43.FontData.BoldAsString = "True"
        Appearance43.FontData.Name = "Tahoma"
        Appearance43.FontData.SizeInPoints = 14.0!
        Appearance43.TextHAlignAsString = "Right"
        Appearance43.TextVAlignAsString = "Middle"
        Me.lblCelkemsDPH.Appearance = Appearance43
        Me.lblCelkemsDPH.AutoSize = True
        Me.lblCelkemsDPH.AutoTranslate = True
        Me.lblCelkemsDPH.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCelkemsDPH.Location = New System.Drawing.Point(422, 0)
        Me.lblCelkemsDPH.Name = "lblCelkemsDPH"
        Me.lblCelkemsDPH.Padding = New System.Drawing.Size(2, 0)
        Me.lblCelkemsDPH.Size = New System.Drawing.Size(138, 47)
        Me.lblCelkemsDPH.TabIndex = 348
        Me.lblCelkemsDPH.Text = "0 000 000.00 "
        '
        'lblMena
        '
        Appearance29.FontData.BoldAsString = "True"
        Appearance29.FontData.Name = "Tahoma"
        Appearance29.FontData.SizeInPoints = 14.0!
        Appearance29.TextHAlignAsString = "Right"
        Appearance29.TextVAlignAsString = "Middle"
        Me.lblMena.Appearance = Appearance29
        Me.lblMena.AutoSize = True
        Me.lblMena.AutoTranslate = True
        Me.lblMena.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMena.Location = New System.Drawing.Point(560, 0)
        Me.lblMena.Name = "lblMena"
        Me.lblMena.Padding = New System.Drawing.Size(2, 0)
        Me.lblMena.Size = New System.Drawing.Size(49, 47)
        Me.lblMena.TabIndex = 349
        Me.lblMena.Text = "CZK"
        '
        'lblPokladnaInfo
        '
        Appearance9.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Appearance9.BorderColor = System.Drawing.Color.Gold
        Appearance9.Image = My.Resources.Resources.Info_161
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance9.TextHAlignAsString = "Center"
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblPokladnaInfo.Appearance = Appearance9
        Me.lblPokladnaInfo.AutoTranslate = True
        Me.lblPokladnaInfo.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.lblPokladnaInfo.Location = New System.Drawing.Point(139, 442)
        Me.lblPokladnaInfo.Name = "lblPokladnaInfo"
        Me.lblPokladnaInfo.Size = New System.Drawing.Size(481, 21)
        Me.lblPokladnaInfo.TabIndex = 366
        Me.lblPokladnaInfo.Text = "Doklad je uhrazen. Finanční operace jsou blokovány."
        Me.lblPokladnaInfo.Visible = False
        '
        'optPrevodniPrikaz
        '
        Me.optPrevodniPrikaz.AutoTranslate = True
        Me.optPrevodniPrikaz.Location = New System.Drawing.Point(139, 470)
        Me.optPrevodniPrikaz.Name = "optPrevodniPrikaz"
        Me.optPrevodniPrikaz.Size = New System.Drawing.Size(481, 19)
        Me.optPrevodniPrikaz.TabIndex = 365
        Me.optPrevodniPrikaz.TabStop = True
        Me.optPrevodniPrikaz.Text = "Převodní příkaz/dobírka (nezapisovat úhradu)"
        Me.optPrevodniPrikaz.UseVisualStyleBackColor = True
        '
        'UltraPictureBox2
        '
        Me.UltraPictureBox2.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox2.Image = resources.GetObject("UltraPictureBox2.Image")
        Me.UltraPictureBox2.Location = New System.Drawing.Point(20, 442)
        Me.UltraPictureBox2.Name = "UltraPictureBox2"
        Me.UltraPictureBox2.Size = New System.Drawing.Size(69, 47)
        Me.UltraPictureBox2.TabIndex = 364
        '
        'UltraPictureBox1
        '
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.Image = resources.GetObject("UltraPictureBox1.Image")
        Me.UltraPictureBox1.Location = New System.Drawing.Point(21, 302)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Size = New System.Drawing.Size(110, 48)
        Me.UltraPictureBox1.TabIndex = 363
        '
        'UltraLabel9
        '
        Appearance44.BackColor = System.Drawing.Color.Gray
        Appearance44.BackColor2 = System.Drawing.Color.Silver
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UltraLabel9.Appearance = Appearance44
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.Location = New System.Drawing.Point(20, 430)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(601, 1)
        Me.UltraLabel9.TabIndex = 362
        '
        'UltraLabel4
        '
        Appearance84.BackColor = System.Drawing.Color.Gray
        Appearance84.BackColor2 = System.Drawing.Color.Silver
        Appearance84.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UltraLabel4.Appearance = Appearance84
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Location = New System.Drawing.Point(21, 263)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(601, 1)
        Me.UltraLabel4.TabIndex = 361
        '
        'UltraLabel5
        '
        Appearance46.TextHAlignAsString = "Right"
        Appearance46.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance46
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(317, 521)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(82, 21)
        Me.UltraLabel5.TabIndex = 357
        Me.UltraLabel5.Text = "Rozvozce :"
        '
        'optUhradaRozvoz
        '
        Me.optUhradaRozvoz.AutoTranslate = True
        Me.optUhradaRozvoz.Location = New System.Drawing.Point(139, 521)
        Me.optUhradaRozvoz.Name = "optUhradaRozvoz"
        Me.optUhradaRozvoz.Size = New System.Drawing.Size(172, 21)
        Me.optUhradaRozvoz.TabIndex = 360
        Me.optUhradaRozvoz.TabStop = True
        Me.optUhradaRozvoz.Text = "Doklad na rozvoz"
        Me.optUhradaRozvoz.UseVisualStyleBackColor = True
        '
        'cboRidic
        '
        Me.cboRidic.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboRidic.Location = New System.Drawing.Point(405, 521)
        Me.cboRidic.Name = "cboRidic"
        Me.cboRidic.Size = New System.Drawing.Size(216, 21)
        Me.cboRidic.TabIndex = 356
        '
        'optUhradaPokladna
        '
        Me.optUhradaPokladna.AutoTranslate = True
        Me.optUhradaPokladna.Location = New System.Drawing.Point(139, 496)
        Me.optUhradaPokladna.Name = "optUhradaPokladna"
        Me.optUhradaPokladna.Size = New System.Drawing.Size(260, 19)
        Me.optUhradaPokladna.TabIndex = 358
        Me.optUhradaPokladna.TabStop = True
        Me.optUhradaPokladna.Text = "Zapsat úhradu do pokladny (pokladní doklad)"
        Me.optUhradaPokladna.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnTisk)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 668)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(644, 44)
        Me.Panel6.TabIndex = 429
        '
        'UltraLabel7
        '
        Appearance60.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance60.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance60
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(644, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl19
        '
        Me.UltraTabPageControl19.Controls.Add(Me.TextBox2)
        Me.UltraTabPageControl19.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl19.Name = "UltraTabPageControl19"
        Me.UltraTabPageControl19.Size = New System.Drawing.Size(449, 410)
        '
        'TextBox2
        '
        Me.TextBox2.AcceptsReturn = True
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox2.Location = New System.Drawing.Point(0, 0)
        Me.TextBox2.MaxLength = 500
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox2.Size = New System.Drawing.Size(449, 410)
        Me.TextBox2.TabIndex = 198
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 5, 1, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 5, 1, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.OnlyThisStatement
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.Resources.printer_32
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(644, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Month
        Me.ICaptionEditForm1.TabIndex = 433
        Me.ICaptionEditForm1.Text = "Tisk faktury"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'Tisk_Faktura
        '
        Me.AcceptButton = Me.BtnTisk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(644, 712)
        Me.Controls.Add(Me.Tisk_Faktura_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Tisk_Faktura"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:67#>"
        Me.Text = "Tisk"
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.txtEmailAdress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.txtEmailObsah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkFakturasPoukazkou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkPoukazka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDokumentProUcetnictvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboPoukazka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chk_NakList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkStitek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDocDodaciList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNetisDokladProUcetnictvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDocAdresniStitek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkNetiskDoklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkDodList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDocPrijmovyDoklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTiskarnaProUcetnictvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_KopieProUcetnictvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tisk_Faktura_Fill_Panel.ResumeLayout(False)
        Me.Tisk_Faktura_Fill_Panel.PerformLayout()
        CType(Me.ChkPoklDoklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSendByEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPhones_Customer.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.cboRidic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.UltraTabPageControl19.ResumeLayout(False)
        Me.UltraTabPageControl19.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
