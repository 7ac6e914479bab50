<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tisk_Prijemka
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tisk_Prijemka))
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.BtnSeting = New Ixleza.Controls.IStandardButton()
        Me.Label169546 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.CboDokument = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label2998 = New Ixleza.Controls.ILabel()
        Me.nm_Kopie = New Ixleza.Controls.INumericEditor()
        Me.CboTiskarna = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnTisk = New Ixleza.Controls.IStandardButton()
        Me.BtnNahled = New Ixleza.Controls.IStandardButton()
        Me.Tisk_PrejimProtokol_Fill_Panel = New System.Windows.Forms.Panel()
        Me.lblPocet = New Ixleza.Controls.ILabel()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.txtEmailAdress = New Ixleza.Controls.ITextEditor()
        Me.chkSendByEmail = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.ChkNetiskDoklad = New Ixleza.Controls.IStandardCheckBox()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tisk_PrejimProtokol_Fill_Panel.SuspendLayout()
        CType(Me.txtEmailAdress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSendByEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkNetiskDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnSeting
        '
        Me.BtnSeting.AutoTranslate = True
        Me.BtnSeting.Location = New System.Drawing.Point(498, 23)
        Me.BtnSeting.Name = "BtnSeting"
        Me.BtnSeting.ShowOutline = False
        Me.BtnSeting.Size = New System.Drawing.Size(64, 20)
        Me.BtnSeting.TabIndex = 335
        Me.BtnSeting.Tag = "<LS:59#>"
        Me.BtnSeting.Text = "Nastavení"
        '
        'Label169546
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.Label169546.Appearance = Appearance1
        Me.Label169546.AutoTranslate = True
        Me.Label169546.Location = New System.Drawing.Point(25, 45)
        Me.Label169546.Name = "Label169546"
        Me.Label169546.Size = New System.Drawing.Size(102, 20)
        Me.Label169546.TabIndex = 0
        Me.Label169546.Tag = ""
        Me.Label169546.Text = "Tiskárna"
        '
        'Label3
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance2
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(452, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = "<LS:60#>"
        Me.Label3.Text = "Kopie :"
        '
        'CboDokument
        '
        Me.CboDokument.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboDokument.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPToolbarButton
        Me.CboDokument.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboDokument.Location = New System.Drawing.Point(129, 23)
        Me.CboDokument.Name = "CboDokument"
        Me.CboDokument.Size = New System.Drawing.Size(366, 19)
        Me.CboDokument.TabIndex = 251
        Me.CboDokument.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label2998
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.Label2998.Appearance = Appearance3
        Me.Label2998.AutoTranslate = True
        Me.Label2998.Location = New System.Drawing.Point(25, 23)
        Me.Label2998.Name = "Label2998"
        Me.Label2998.Size = New System.Drawing.Size(102, 20)
        Me.Label2998.TabIndex = 1
        Me.Label2998.Tag = ""
        Me.Label2998.Text = "Tiskopis"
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
        Me.nm_Kopie.Location = New System.Drawing.Point(498, 45)
        Me.nm_Kopie.MaskInput = "nnnn"
        Me.nm_Kopie.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nm_Kopie.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_Kopie.Name = "nm_Kopie"
        Me.nm_Kopie.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Kopie.PromptChar = " "c
        Me.nm_Kopie.Size = New System.Drawing.Size(64, 20)
        Me.nm_Kopie.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_Kopie.TabIndex = 333
        Me.nm_Kopie.Value = 1.0R
        '
        'CboTiskarna
        '
        Me.CboTiskarna.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboTiskarna.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPToolbarButton
        Me.CboTiskarna.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboTiskarna.Location = New System.Drawing.Point(129, 45)
        Me.CboTiskarna.Name = "CboTiskarna"
        Me.CboTiskarna.Size = New System.Drawing.Size(317, 19)
        Me.CboTiskarna.TabIndex = 250
        Me.CboTiskarna.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(489, 209)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 280
        Me.BtnStorno.Tag = "<LS:63#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnTisk
        '
        Me.BtnTisk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.Image = resources.GetObject("Appearance4.Image")
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnTisk.Appearance = Appearance4
        Me.BtnTisk.AutoTranslate = True
        Me.BtnTisk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnTisk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BtnTisk.Location = New System.Drawing.Point(333, 209)
        Me.BtnTisk.Name = "BtnTisk"
        Me.BtnTisk.ShowOutline = False
        Me.BtnTisk.Size = New System.Drawing.Size(72, 25)
        Me.BtnTisk.TabIndex = 281
        Me.BtnTisk.Tag = "<LS:61#>"
        Me.BtnTisk.Text = "Tisk"
        '
        'BtnNahled
        '
        Me.BtnNahled.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.Image = resources.GetObject("Appearance5.Image")
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnNahled.Appearance = Appearance5
        Me.BtnNahled.AutoTranslate = True
        Me.BtnNahled.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnNahled.Location = New System.Drawing.Point(411, 209)
        Me.BtnNahled.Name = "BtnNahled"
        Me.BtnNahled.ShowOutline = False
        Me.BtnNahled.Size = New System.Drawing.Size(72, 25)
        Me.BtnNahled.TabIndex = 279
        Me.BtnNahled.Tag = "<LS:62#>"
        Me.BtnNahled.Text = "Náhled"
        '
        'Tisk_PrejimProtokol_Fill_Panel
        '
        Me.Tisk_PrejimProtokol_Fill_Panel.Controls.Add(Me.ChkNetiskDoklad)
        Me.Tisk_PrejimProtokol_Fill_Panel.Controls.Add(Me.UltraLabel4)
        Me.Tisk_PrejimProtokol_Fill_Panel.Controls.Add(Me.UltraPictureBox1)
        Me.Tisk_PrejimProtokol_Fill_Panel.Controls.Add(Me.txtEmailAdress)
        Me.Tisk_PrejimProtokol_Fill_Panel.Controls.Add(Me.chkSendByEmail)
        Me.Tisk_PrejimProtokol_Fill_Panel.Controls.Add(Me.lblPocet)
        Me.Tisk_PrejimProtokol_Fill_Panel.Controls.Add(Me.ILabel1)
        Me.Tisk_PrejimProtokol_Fill_Panel.Controls.Add(Me.BtnSeting)
        Me.Tisk_PrejimProtokol_Fill_Panel.Controls.Add(Me.Label169546)
        Me.Tisk_PrejimProtokol_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Tisk_PrejimProtokol_Fill_Panel.Controls.Add(Me.Label3)
        Me.Tisk_PrejimProtokol_Fill_Panel.Controls.Add(Me.BtnTisk)
        Me.Tisk_PrejimProtokol_Fill_Panel.Controls.Add(Me.CboDokument)
        Me.Tisk_PrejimProtokol_Fill_Panel.Controls.Add(Me.BtnNahled)
        Me.Tisk_PrejimProtokol_Fill_Panel.Controls.Add(Me.Label2998)
        Me.Tisk_PrejimProtokol_Fill_Panel.Controls.Add(Me.nm_Kopie)
        Me.Tisk_PrejimProtokol_Fill_Panel.Controls.Add(Me.CboTiskarna)
        Me.Tisk_PrejimProtokol_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tisk_PrejimProtokol_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tisk_PrejimProtokol_Fill_Panel.Location = New System.Drawing.Point(0, 35)
        Me.Tisk_PrejimProtokol_Fill_Panel.Name = "Tisk_PrejimProtokol_Fill_Panel"
        Me.Tisk_PrejimProtokol_Fill_Panel.Size = New System.Drawing.Size(571, 246)
        Me.Tisk_PrejimProtokol_Fill_Panel.TabIndex = 0
        '
        'lblPocet
        '
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.TextHAlignAsString = "Left"
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblPocet.Appearance = Appearance6
        Me.lblPocet.AutoTranslate = True
        Me.lblPocet.Location = New System.Drawing.Point(130, 93)
        Me.lblPocet.Name = "lblPocet"
        Me.lblPocet.Size = New System.Drawing.Size(106, 18)
        Me.lblPocet.TabIndex = 337
        Me.lblPocet.Tag = ""
        Me.lblPocet.Text = "0"
        '
        'ILabel1
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance7
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(26, 94)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(102, 18)
        Me.ILabel1.TabIndex = 336
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Počet příjemek"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 6, 13, 11, 17, 16, 522)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 6, 13, 11, 17, 16, 522)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.Contains
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.printer_32
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(571, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Today
        Me.ICaptionEditForm1.TabIndex = 1
        Me.ICaptionEditForm1.Text = "Tisk příjemek"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'txtEmailAdress
        '
        Me.txtEmailAdress.AutoTranslate = True
        Me.txtEmailAdress.Location = New System.Drawing.Point(131, 164)
        Me.txtEmailAdress.Name = "txtEmailAdress"
        Me.txtEmailAdress.NullText = "Emailová adresa"
        Appearance8.FontData.ItalicAsString = "True"
        Appearance8.ForeColor = System.Drawing.Color.Gray
        Me.txtEmailAdress.NullTextAppearance = Appearance8
        Me.txtEmailAdress.Size = New System.Drawing.Size(366, 21)
        Me.txtEmailAdress.TabIndex = 365
        '
        'chkSendByEmail
        '
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextVAlignAsString = "Middle"
        Me.chkSendByEmail.Appearance = Appearance9
        Me.chkSendByEmail.AutoTranslate = True
        Me.chkSendByEmail.Location = New System.Drawing.Point(131, 137)
        Me.chkSendByEmail.Name = "chkSendByEmail"
        Me.chkSendByEmail.Size = New System.Drawing.Size(225, 21)
        Me.chkSendByEmail.TabIndex = 366
        Me.chkSendByEmail.Tag = ""
        Me.chkSendByEmail.Text = "Odeslat tento dokument emailem "
        '
        'UltraPictureBox1
        '
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.Image = resources.GetObject("UltraPictureBox1.Image")
        Me.UltraPictureBox1.Location = New System.Drawing.Point(36, 124)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Size = New System.Drawing.Size(68, 48)
        Me.UltraPictureBox1.TabIndex = 368
        '
        'UltraLabel4
        '
        Appearance10.BackColor = System.Drawing.Color.Gray
        Appearance10.BackColor2 = System.Drawing.Color.Silver
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UltraLabel4.Appearance = Appearance10
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Location = New System.Drawing.Point(12, 121)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(551, 1)
        Me.UltraLabel4.TabIndex = 369
        '
        'ChkNetiskDoklad
        '
        Me.ChkNetiskDoklad.AutoTranslate = True
        Me.ChkNetiskDoklad.BackColor = System.Drawing.Color.Transparent
        Me.ChkNetiskDoklad.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkNetiskDoklad.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.ChkNetiskDoklad.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.ChkNetiskDoklad.Location = New System.Drawing.Point(130, 72)
        Me.ChkNetiskDoklad.Name = "ChkNetiskDoklad"
        Me.ChkNetiskDoklad.Size = New System.Drawing.Size(324, 16)
        Me.ChkNetiskDoklad.TabIndex = 370
        Me.ChkNetiskDoklad.Tag = ""
        Me.ChkNetiskDoklad.Text = "Netisknout příjemku"
        '
        'Tisk_Prijemka
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(571, 281)
        Me.Controls.Add(Me.Tisk_PrejimProtokol_Fill_Panel)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Tisk_Prijemka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:56#>"
        Me.Text = "Tisk"
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tisk_PrejimProtokol_Fill_Panel.ResumeLayout(False)
        Me.Tisk_PrejimProtokol_Fill_Panel.PerformLayout()
        CType(Me.txtEmailAdress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSendByEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkNetiskDoklad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label169546 As Ixleza.Controls.ILabel
    Friend WithEvents Label2998 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents CboTiskarna As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboDokument As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents nm_Kopie As Ixleza.Controls.INumericEditor
    Friend WithEvents BtnTisk As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnNahled As Ixleza.Controls.IStandardButton
    Friend WithEvents Tisk_PrejimProtokol_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents BtnSeting As Ixleza.Controls.IStandardButton

    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents lblPocet As Ixleza.Controls.ILabel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents txtEmailAdress As Ixleza.Controls.ITextEditor
    Friend WithEvents chkSendByEmail As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents ChkNetiskDoklad As Ixleza.Controls.IStandardCheckBox
End Class
