<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConcurencyPriceListImport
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
        Dim UltraLabel7_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim txtReport_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel1_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel11_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel3_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel4_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim lblDodavatel_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel5_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel8_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim lblObchodniMena_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim lblCenikovaMena_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel2_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim nm_Kurz_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Label16_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim lblImportInfo_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraProgressBar1_FillAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim BtnStart_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnStop_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConcurencyPriceListImport))
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraGroupBox1 = New Ixleza.Controls.IGroupBox()
        Me.txtReport = New Ixleza.Controls.ITextEditor()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.chkAutoCleneni = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraLabel11 = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.cboCena = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.lblDodavatel = New Ixleza.Controls.ILabel()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.lblObchodniMena = New Ixleza.Controls.ILabel()
        Me.cboKonkurence_Kod = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CtlDataSource1 = New Core.ctlDataSource()
        Me.optNovyCenik = New Ixleza.Controls.IStandardOption()
        Me.lblCenikovaMena = New Ixleza.Controls.ILabel()
        Me.cboKonkurence_Dodavatel = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.OptPonechat = New Ixleza.Controls.IStandardOption()
        Me.nm_Kurz = New Ixleza.Controls.INumericEditor()
        Me.Label16 = New Ixleza.Controls.ILabel()
        Me.lblImportInfo = New Ixleza.Controls.ILabel()
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.BtnStart = New Ixleza.Controls.IStandardButton()
        Me.pnButtons = New System.Windows.Forms.Panel()
        Me.btnStop = New Ixleza.Controls.IStandardButton()
        Me.btnCancel = New Ixleza.Controls.IStandardButton()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.txtReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.chkAutoCleneni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKonkurence_Kod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKonkurence_Dodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraLabel7
        '
        UltraLabel7_Appearance.ForeColor = System.Drawing.Color.Black
        UltraLabel7_Appearance.Image = My.Resources.Resources.Info_16
        UltraLabel7_Appearance.ImageVAlign = Infragistics.Win.VAlign.Top
        UltraLabel7_Appearance.TextHAlignAsString = "Left"
        UltraLabel7_Appearance.TextVAlignAsString = "Top"
        Me.UltraLabel7.Appearance = UltraLabel7_Appearance
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel7.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel7.Location = New System.Drawing.Point(402, 174)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(328, 54)
        Me.UltraLabel7.TabIndex = 380
        Me.UltraLabel7.Tag = "<LS:160#>"
        Me.UltraLabel7.Text = "INFORMACE: Při použití volby 'Nový ceník' budou před importem všechny původní po" & _
            "ložky ceníku odstraněny"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.UltraGroupBox1)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(15)
        Me.Panel1.Size = New System.Drawing.Size(789, 450)
        Me.Panel1.TabIndex = 254
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.AutoTranslate = True
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.VisualStudioLike
        Me.UltraGroupBox1.ContentPadding.Bottom = 5
        Me.UltraGroupBox1.ContentPadding.Left = 5
        Me.UltraGroupBox1.ContentPadding.Right = 5
        Me.UltraGroupBox1.ContentPadding.Top = 15
        Me.UltraGroupBox1.Controls.Add(Me.txtReport)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGroupBox1.Location = New System.Drawing.Point(15, 267)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(759, 168)
        Me.UltraGroupBox1.TabIndex = 341
        Me.UltraGroupBox1.Tag = "<LS:164#>"
        Me.UltraGroupBox1.Text = "Informace:"
        '
        'txtReport
        '
        txtReport_Appearance.BackColor = System.Drawing.Color.Transparent
        txtReport_Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.txtReport.Appearance = txtReport_Appearance
        Me.txtReport.AutoTranslate = True
        Me.txtReport.BackColor = System.Drawing.Color.Transparent
        Me.txtReport.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.txtReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtReport.Location = New System.Drawing.Point(8, 31)
        Me.txtReport.Multiline = True
        Me.txtReport.Name = "txtReport"
        Me.txtReport.ReadOnly = True
        Me.txtReport.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtReport.Size = New System.Drawing.Size(743, 129)
        Me.txtReport.TabIndex = 337
        Me.txtReport.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.UltraLabel1)
        Me.Panel2.Controls.Add(Me.chkAutoCleneni)
        Me.Panel2.Controls.Add(Me.UltraLabel11)
        Me.Panel2.Controls.Add(Me.UltraLabel3)
        Me.Panel2.Controls.Add(Me.cboCena)
        Me.Panel2.Controls.Add(Me.UltraLabel4)
        Me.Panel2.Controls.Add(Me.lblDodavatel)
        Me.Panel2.Controls.Add(Me.UltraLabel5)
        Me.Panel2.Controls.Add(Me.UltraLabel8)
        Me.Panel2.Controls.Add(Me.UltraLabel7)
        Me.Panel2.Controls.Add(Me.lblObchodniMena)
        Me.Panel2.Controls.Add(Me.cboKonkurence_Kod)
        Me.Panel2.Controls.Add(Me.CtlDataSource1)
        Me.Panel2.Controls.Add(Me.optNovyCenik)
        Me.Panel2.Controls.Add(Me.lblCenikovaMena)
        Me.Panel2.Controls.Add(Me.cboKonkurence_Dodavatel)
        Me.Panel2.Controls.Add(Me.UltraLabel2)
        Me.Panel2.Controls.Add(Me.OptPonechat)
        Me.Panel2.Controls.Add(Me.nm_Kurz)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(15, 15)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(759, 252)
        Me.Panel2.TabIndex = 386
        '
        'UltraLabel1
        '
        UltraLabel1_Appearance.ForeColor = System.Drawing.Color.Black
        UltraLabel1_Appearance.TextHAlignAsString = "Right"
        UltraLabel1_Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = UltraLabel1_Appearance
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel1.Location = New System.Drawing.Point(13, 10)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(199, 19)
        Me.UltraLabel1.TabIndex = 361
        Me.UltraLabel1.Tag = "<LS:147#>"
        Me.UltraLabel1.Text = "Partner (konkurenční dodavatel) :"
        '
        'chkAutoCleneni
        '
        Me.chkAutoCleneni.AutoTranslate = True
        Me.chkAutoCleneni.Location = New System.Drawing.Point(575, 109)
        Me.chkAutoCleneni.Name = "chkAutoCleneni"
        Me.chkAutoCleneni.Size = New System.Drawing.Size(155, 19)
        Me.chkAutoCleneni.TabIndex = 385
        Me.chkAutoCleneni.Tag = "<LS:153#>"
        Me.chkAutoCleneni.Text = "Automatické členění"
        '
        'UltraLabel11
        '
        UltraLabel11_Appearance.ForeColor = System.Drawing.Color.Black
        UltraLabel11_Appearance.TextHAlignAsString = "Right"
        UltraLabel11_Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = UltraLabel11_Appearance
        Me.UltraLabel11.AutoTranslate = True
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel11.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel11.Location = New System.Drawing.Point(8, 130)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(204, 19)
        Me.UltraLabel11.TabIndex = 384
        Me.UltraLabel11.Tag = "<LS:156#>"
        Me.UltraLabel11.Text = "Cena (MOC za MJ) :"
        '
        'UltraLabel3
        '
        UltraLabel3_Appearance.ForeColor = System.Drawing.Color.Black
        UltraLabel3_Appearance.TextHAlignAsString = "Right"
        UltraLabel3_Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = UltraLabel3_Appearance
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel3.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel3.Location = New System.Drawing.Point(13, 159)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(204, 19)
        Me.UltraLabel3.TabIndex = 366
        Me.UltraLabel3.Tag = "<LS:157#>"
        Me.UltraLabel3.Text = "Obchodní měna :"
        '
        'cboCena
        '
        Me.cboCena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboCena.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatEdge
        Me.cboCena.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007SquareBorder
        Me.cboCena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboCena.Location = New System.Drawing.Point(218, 130)
        Me.cboCena.Name = "cboCena"
        Me.cboCena.Size = New System.Drawing.Size(512, 19)
        Me.cboCena.TabIndex = 383
        Me.cboCena.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'UltraLabel4
        '
        UltraLabel4_Appearance.ForeColor = System.Drawing.Color.Black
        UltraLabel4_Appearance.TextHAlignAsString = "Right"
        UltraLabel4_Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = UltraLabel4_Appearance
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel4.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel4.Location = New System.Drawing.Point(13, 184)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(204, 19)
        Me.UltraLabel4.TabIndex = 367
        Me.UltraLabel4.Tag = "<LS:158#>"
        Me.UltraLabel4.Text = "Měna konkurenčního ceníku :"
        '
        'lblDodavatel
        '
        lblDodavatel_Appearance.FontData.BoldAsString = "True"
        lblDodavatel_Appearance.FontData.Name = "Tahoma"
        lblDodavatel_Appearance.ForeColor = System.Drawing.Color.Black
        lblDodavatel_Appearance.TextHAlignAsString = "Left"
        lblDodavatel_Appearance.TextVAlignAsString = "Middle"
        Me.lblDodavatel.Appearance = lblDodavatel_Appearance
        Me.lblDodavatel.AutoTranslate = True
        Me.lblDodavatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDodavatel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDodavatel.ForeColor = System.Drawing.Color.Gray
        Me.lblDodavatel.Location = New System.Drawing.Point(218, 10)
        Me.lblDodavatel.Name = "lblDodavatel"
        Me.lblDodavatel.Size = New System.Drawing.Size(368, 19)
        Me.lblDodavatel.TabIndex = 362
        Me.lblDodavatel.Text = "Databáze k importu :"
        '
        'UltraLabel5
        '
        UltraLabel5_Appearance.ForeColor = System.Drawing.Color.Black
        UltraLabel5_Appearance.TextHAlignAsString = "Right"
        UltraLabel5_Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = UltraLabel5_Appearance
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel5.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel5.Location = New System.Drawing.Point(13, 209)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(204, 19)
        Me.UltraLabel5.TabIndex = 368
        Me.UltraLabel5.Tag = "<LS:159#>"
        Me.UltraLabel5.Text = "Kurz pro přepočet :"
        '
        'UltraLabel8
        '
        UltraLabel8_Appearance.ForeColor = System.Drawing.Color.Black
        UltraLabel8_Appearance.TextHAlignAsString = "Right"
        UltraLabel8_Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = UltraLabel8_Appearance
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(13, 39)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(199, 19)
        Me.UltraLabel8.TabIndex = 360
        Me.UltraLabel8.Tag = "<LS:148#>"
        Me.UltraLabel8.Text = "Databáze k importu :"
        '
        'lblObchodniMena
        '
        lblObchodniMena_Appearance.FontData.BoldAsString = "True"
        lblObchodniMena_Appearance.FontData.Name = "Tahoma"
        lblObchodniMena_Appearance.ForeColor = System.Drawing.Color.Black
        lblObchodniMena_Appearance.TextHAlignAsString = "Left"
        lblObchodniMena_Appearance.TextVAlignAsString = "Middle"
        Me.lblObchodniMena.Appearance = lblObchodniMena_Appearance
        Me.lblObchodniMena.AutoTranslate = True
        Me.lblObchodniMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblObchodniMena.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblObchodniMena.ForeColor = System.Drawing.Color.Gray
        Me.lblObchodniMena.Location = New System.Drawing.Point(218, 159)
        Me.lblObchodniMena.Name = "lblObchodniMena"
        Me.lblObchodniMena.Size = New System.Drawing.Size(291, 19)
        Me.lblObchodniMena.TabIndex = 369
        Me.lblObchodniMena.Text = "---"
        '
        'cboKonkurence_Kod
        '
        Me.cboKonkurence_Kod.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboKonkurence_Kod.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatEdge
        Me.cboKonkurence_Kod.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007SquareBorder
        Me.cboKonkurence_Kod.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboKonkurence_Kod.Location = New System.Drawing.Point(218, 88)
        Me.cboKonkurence_Kod.Name = "cboKonkurence_Kod"
        Me.cboKonkurence_Kod.Size = New System.Drawing.Size(512, 19)
        Me.cboKonkurence_Kod.TabIndex = 338
        Me.cboKonkurence_Kod.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'CtlDataSource1
        '
        Me.CtlDataSource1.ImportFileType = Core.ctlDataSource.ImportType.Outlook
        Me.CtlDataSource1.Location = New System.Drawing.Point(218, 39)
        Me.CtlDataSource1.Name = "CtlDataSource1"
        Me.CtlDataSource1.Size = New System.Drawing.Size(512, 21)
        Me.CtlDataSource1.TabIndex = 346
        '
        'optNovyCenik
        '
        Me.optNovyCenik.AutoTranslate = True
        Me.optNovyCenik.BackColor = System.Drawing.Color.Transparent
        Me.optNovyCenik.Location = New System.Drawing.Point(402, 63)
        Me.optNovyCenik.Name = "optNovyCenik"
        Me.optNovyCenik.Size = New System.Drawing.Size(348, 20)
        Me.optNovyCenik.TabIndex = 373
        Me.optNovyCenik.Tag = "<LS:150#>"
        Me.optNovyCenik.Text = "Nový ceník (rychlejší import, odstraní všechny původní položky)"
        Me.optNovyCenik.UseVisualStyleBackColor = False
        '
        'lblCenikovaMena
        '
        lblCenikovaMena_Appearance.FontData.BoldAsString = "True"
        lblCenikovaMena_Appearance.FontData.Name = "Tahoma"
        lblCenikovaMena_Appearance.ForeColor = System.Drawing.Color.Black
        lblCenikovaMena_Appearance.TextHAlignAsString = "Left"
        lblCenikovaMena_Appearance.TextVAlignAsString = "Middle"
        Me.lblCenikovaMena.Appearance = lblCenikovaMena_Appearance
        Me.lblCenikovaMena.AutoTranslate = True
        Me.lblCenikovaMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenikovaMena.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCenikovaMena.ForeColor = System.Drawing.Color.Gray
        Me.lblCenikovaMena.Location = New System.Drawing.Point(218, 184)
        Me.lblCenikovaMena.Name = "lblCenikovaMena"
        Me.lblCenikovaMena.Size = New System.Drawing.Size(291, 19)
        Me.lblCenikovaMena.TabIndex = 370
        Me.lblCenikovaMena.Text = "---"
        '
        'cboKonkurence_Dodavatel
        '
        Me.cboKonkurence_Dodavatel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboKonkurence_Dodavatel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatEdge
        Me.cboKonkurence_Dodavatel.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007SquareBorder
        Me.cboKonkurence_Dodavatel.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboKonkurence_Dodavatel.Location = New System.Drawing.Point(218, 109)
        Me.cboKonkurence_Dodavatel.Name = "cboKonkurence_Dodavatel"
        Me.cboKonkurence_Dodavatel.Size = New System.Drawing.Size(351, 19)
        Me.cboKonkurence_Dodavatel.TabIndex = 340
        Me.cboKonkurence_Dodavatel.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'UltraLabel2
        '
        UltraLabel2_Appearance.ForeColor = System.Drawing.Color.Black
        UltraLabel2_Appearance.TextHAlignAsString = "Right"
        UltraLabel2_Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = UltraLabel2_Appearance
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel2.Location = New System.Drawing.Point(11, 109)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(201, 19)
        Me.UltraLabel2.TabIndex = 345
        Me.UltraLabel2.Tag = "<LS:152#>"
        Me.UltraLabel2.Text = "Členění položky (dodavatel/značka):"
        '
        'OptPonechat
        '
        Me.OptPonechat.AutoTranslate = True
        Me.OptPonechat.BackColor = System.Drawing.Color.Transparent
        Me.OptPonechat.Checked = True
        Me.OptPonechat.Location = New System.Drawing.Point(218, 63)
        Me.OptPonechat.Name = "OptPonechat"
        Me.OptPonechat.Size = New System.Drawing.Size(178, 20)
        Me.OptPonechat.TabIndex = 372
        Me.OptPonechat.TabStop = True
        Me.OptPonechat.Tag = "<LS:149#>"
        Me.OptPonechat.Text = "Aktualizace (pomalejší import)"
        Me.OptPonechat.UseVisualStyleBackColor = False
        '
        'nm_Kurz
        '
        Me.nm_Kurz.AcceptNegative = False
        nm_Kurz_Appearance.BorderColor = System.Drawing.Color.Silver
        Me.nm_Kurz.Appearance = nm_Kurz_Appearance
        Me.nm_Kurz.AutoRound = False
        Me.nm_Kurz.AutoTranslate = True
        Me.nm_Kurz.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Kurz.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatEdge
        Me.nm_Kurz.FormatString = "#0.0000"
        Me.nm_Kurz.IsCurrencyEditor = False
        Me.nm_Kurz.Location = New System.Drawing.Point(218, 209)
        Me.nm_Kurz.MaskInput = "nn.nnnn"
        Me.nm_Kurz.Name = "nm_Kurz"
        Me.nm_Kurz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Kurz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kurz.Size = New System.Drawing.Size(78, 19)
        Me.nm_Kurz.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_Kurz.TabIndex = 371
        Me.nm_Kurz.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'Label16
        '
        Label16_Appearance.ForeColor = System.Drawing.Color.Black
        Label16_Appearance.TextHAlignAsString = "Right"
        Label16_Appearance.TextVAlignAsString = "Middle"
        Me.Label16.Appearance = Label16_Appearance
        Me.Label16.AutoTranslate = True
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(11, 88)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(201, 19)
        Me.Label16.TabIndex = 343
        Me.Label16.Tag = "<LS:151#>"
        Me.Label16.Text = "Kód položky (konkurence) :"
        '
        'lblImportInfo
        '
        Me.lblImportInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        lblImportInfo_Appearance.FontData.BoldAsString = "False"
        lblImportInfo_Appearance.FontData.Name = "Tahoma"
        lblImportInfo_Appearance.FontData.SizeInPoints = 8.0!
        lblImportInfo_Appearance.ForeColor = System.Drawing.Color.Black
        lblImportInfo_Appearance.TextHAlignAsString = "Left"
        lblImportInfo_Appearance.TextVAlignAsString = "Middle"
        Me.lblImportInfo.Appearance = lblImportInfo_Appearance
        Me.lblImportInfo.AutoTranslate = True
        Me.lblImportInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo.Location = New System.Drawing.Point(178, 10)
        Me.lblImportInfo.Name = "lblImportInfo"
        Me.lblImportInfo.Size = New System.Drawing.Size(365, 25)
        Me.lblImportInfo.TabIndex = 344
        Me.lblImportInfo.Text = "..."
        '
        'UltraProgressBar1
        '
        UltraProgressBar1_FillAppearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraProgressBar1_FillAppearance.BackColor2 = System.Drawing.Color.SteelBlue
        UltraProgressBar1_FillAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.DiagonalForward
        Me.UltraProgressBar1.FillAppearance = UltraProgressBar1_FillAppearance
        Me.UltraProgressBar1.Location = New System.Drawing.Point(12, 12)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(160, 21)
        Me.UltraProgressBar1.TabIndex = 337
        Me.UltraProgressBar1.Text = "[Formatted]"
        Me.UltraProgressBar1.Value = 70
        '
        'BtnStart
        '
        Me.BtnStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        BtnStart_Appearance.Image = My.Resources.Resources.GoRight_16
        Me.BtnStart.Appearance = BtnStart_Appearance
        Me.BtnStart.AutoTranslate = True
        Me.BtnStart.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatEdge
        Me.BtnStart.Location = New System.Drawing.Point(549, 10)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(72, 25)
        Me.BtnStart.TabIndex = 345
        Me.BtnStart.Tag = "<LS:161#>"
        Me.BtnStart.Text = "Spustit"
        '
        'pnButtons
        '
        Me.pnButtons.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnButtons.Controls.Add(Me.lblImportInfo)
        Me.pnButtons.Controls.Add(Me.btnStop)
        Me.pnButtons.Controls.Add(Me.UltraProgressBar1)
        Me.pnButtons.Controls.Add(Me.BtnStart)
        Me.pnButtons.Controls.Add(Me.btnCancel)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 485)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(789, 46)
        Me.pnButtons.TabIndex = 253
        '
        'btnStop
        '
        Me.btnStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        btnStop_Appearance.Image = My.Resources.Resources.StopHS1
        Me.btnStop.Appearance = btnStop_Appearance
        Me.btnStop.AutoTranslate = True
        Me.btnStop.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatEdge
        Me.btnStop.Location = New System.Drawing.Point(627, 10)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(72, 25)
        Me.btnStop.TabIndex = 346
        Me.btnStop.Tag = "<LS:162#>"
        Me.btnStop.Text = "Zastavit"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoTranslate = True
        Me.btnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatEdge
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(705, 10)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(72, 25)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Tag = "<LS:163#>"
        Me.btnCancel.Text = "Zavřít"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 1, 22, 14, 47, 44, 569)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 1, 22, 14, 47, 44, 569)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.Simple
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.Resources.import_24
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(24, 24)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(789, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.NoDateFilter
        Me.ICaptionEditForm1.TabIndex = 10005
        Me.ICaptionEditForm1.Text = "Import konkurenčního ceníku"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'frmConcurencyPriceListImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(789, 531)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnButtons)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "frmConcurencyPriceListImport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Konkurenční ceník"
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.txtReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.chkAutoCleneni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKonkurence_Kod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKonkurence_Dodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents optNovyCenik As Ixleza.Controls.IStandardOption
    Friend WithEvents OptPonechat As Ixleza.Controls.IStandardOption
    Friend WithEvents nm_Kurz As Ixleza.Controls.INumericEditor
    Friend WithEvents lblCenikovaMena As Ixleza.Controls.ILabel
    Friend WithEvents lblObchodniMena As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents lblDodavatel As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents CtlDataSource1 As Core.ctlDataSource
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents cboKonkurence_Dodavatel As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboKonkurence_Kod As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraGroupBox1 As Ixleza.Controls.IGroupBox
    Friend WithEvents lblImportInfo As Ixleza.Controls.ILabel
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents BtnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents pnButtons As System.Windows.Forms.Panel
    Friend WithEvents btnStop As Ixleza.Controls.IStandardButton
    Friend WithEvents btnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel11 As Ixleza.Controls.ILabel
    Friend WithEvents cboCena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtReport As Ixleza.Controls.ITextEditor
    Friend WithEvents chkAutoCleneni As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
End Class
