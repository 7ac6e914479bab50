<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFiltrProduktu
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
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.chkIgnoredPriceGeneration = New Ixleza.Controls.IStandardCheckBox
        Me.chkArchived = New Ixleza.Controls.IStandardCheckBox
        Me.chkImages = New Ixleza.Controls.IStandardCheckBox
        Me.optImagesShow = New Ixleza.Controls.IStandardOption
        Me.optImagesHide = New Ixleza.Controls.IStandardOption
        Me.chkCode = New Ixleza.Controls.IStandardCheckBox
        Me.TxtCodeFrom = New Ixleza.Controls.ITextEditor
        Me.txtCodeTo = New Ixleza.Controls.ITextEditor
        Me.Label9 = New Ixleza.Controls.ILabel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.chkFilterEnabled = New Ixleza.Controls.IStandardCheckBox
        Me.optArchivedHide = New Ixleza.Controls.IStandardOption
        Me.optArchivedShow = New Ixleza.Controls.IStandardOption
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.txtMarzeDo = New Ixleza.Controls.ITextEditor
        Me.txtMarzeOd = New Ixleza.Controls.ITextEditor
        Me.chkMarze = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.txtNakCenaDo = New Ixleza.Controls.ITextEditor
        Me.txtNakCenaOd = New Ixleza.Controls.ITextEditor
        Me.chkNakCena = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.txtMOCDo = New Ixleza.Controls.ITextEditor
        Me.txtMOCOd = New Ixleza.Controls.ITextEditor
        Me.chkMOC = New Ixleza.Controls.IStandardCheckBox
        Me.lblMena1 = New Ixleza.Controls.ILabel
        Me.lblMena2 = New Ixleza.Controls.ILabel
        Me.lblMena3 = New Ixleza.Controls.ILabel
        Me.lblMena4 = New Ixleza.Controls.ILabel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.chkKartySeZustatkem = New Ixleza.Controls.IStandardCheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.optNenulovyStavHide = New Ixleza.Controls.IStandardOption
        Me.optNenulovyStavView = New Ixleza.Controls.IStandardOption
        Me.cboRegionalniCenik = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkJenVybranyRegionalniCenik = New Ixleza.Controls.IStandardCheckBox
        Me.txtDodavatel = New Ixleza.Controls.ITextEditor
        Me.chkDodavatel = New Ixleza.Controls.IStandardCheckBox
        Me.txtZnacka = New Ixleza.Controls.ITextEditor
        Me.chkZnacka = New Ixleza.Controls.IStandardCheckBox
        Me.AxCaption1 = New Core.AXCaption
        CType(Me.chkIgnoredPriceGeneration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkArchived, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCodeFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodeTo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.chkFilterEnabled, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.txtMarzeDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMarzeOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMarze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNakCenaDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNakCenaOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNakCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMOCDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMOCOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMOC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkKartySeZustatkem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.cboRegionalniCenik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkJenVybranyRegionalniCenik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZnacka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkZnacka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkIgnoredPriceGeneration
        '
        Appearance5.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chkIgnoredPriceGeneration.Appearance = Appearance5
        Me.chkIgnoredPriceGeneration.Location = New System.Drawing.Point(33, 109)
        Me.chkIgnoredPriceGeneration.Name = "chkIgnoredPriceGeneration"
        Me.chkIgnoredPriceGeneration.Size = New System.Drawing.Size(581, 22)
        Me.chkIgnoredPriceGeneration.TabIndex = 1
        Me.chkIgnoredPriceGeneration.Tag = "<LS:296#>"
        Me.chkIgnoredPriceGeneration.Text = "Zobrazit jen karty, u kterých je nastaveno nepřepisování cen při vytváření nebo im" & _
            "portu ceníku"
        '
        'chkArchived
        '
        Appearance11.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chkArchived.Appearance = Appearance11
        Me.chkArchived.Location = New System.Drawing.Point(33, 129)
        Me.chkArchived.Name = "chkArchived"
        Me.chkArchived.Size = New System.Drawing.Size(257, 22)
        Me.chkArchived.TabIndex = 3
        Me.chkArchived.Tag = "<LS:297#>"
        Me.chkArchived.Text = "Archivované karty"
        '
        'chkImages
        '
        Appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chkImages.Appearance = Appearance9
        Me.chkImages.Location = New System.Drawing.Point(33, 150)
        Me.chkImages.Name = "chkImages"
        Me.chkImages.Size = New System.Drawing.Size(257, 22)
        Me.chkImages.TabIndex = 4
        Me.chkImages.Tag = "<LS:298#>"
        Me.chkImages.Text = "Karty obsahující fotografii"
        '
        'optImagesShow
        '
        Me.optImagesShow.Checked = True
        Me.optImagesShow.Dock = System.Windows.Forms.DockStyle.Left
        Me.optImagesShow.Location = New System.Drawing.Point(0, 0)
        Me.optImagesShow.Name = "optImagesShow"
        Me.optImagesShow.Size = New System.Drawing.Size(190, 24)
        Me.optImagesShow.TabIndex = 5
        Me.optImagesShow.TabStop = True
        Me.optImagesShow.Tag = "<LS:300#>"
        Me.optImagesShow.Text = "Zobrazit"
        Me.optImagesShow.UseVisualStyleBackColor = True
        '
        'optImagesHide
        '
        Me.optImagesHide.Dock = System.Windows.Forms.DockStyle.Left
        Me.optImagesHide.Location = New System.Drawing.Point(190, 0)
        Me.optImagesHide.Name = "optImagesHide"
        Me.optImagesHide.Size = New System.Drawing.Size(190, 24)
        Me.optImagesHide.TabIndex = 6
        Me.optImagesHide.Tag = "<LS:302#>"
        Me.optImagesHide.Text = "Nezobrazovat"
        Me.optImagesHide.UseVisualStyleBackColor = True
        '
        'chkCode
        '
        Appearance3.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chkCode.Appearance = Appearance3
        Me.chkCode.Location = New System.Drawing.Point(33, 182)
        Me.chkCode.Name = "chkCode"
        Me.chkCode.Size = New System.Drawing.Size(257, 22)
        Me.chkCode.TabIndex = 10
        Me.chkCode.Tag = "<LS:303#>"
        Me.chkCode.Text = "Karty od kódu :"
        '
        'TxtCodeFrom
        '
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Me.TxtCodeFrom.Appearance = Appearance16
        Me.TxtCodeFrom.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtCodeFrom.Location = New System.Drawing.Point(296, 185)
        Me.TxtCodeFrom.Name = "TxtCodeFrom"
        Me.TxtCodeFrom.Size = New System.Drawing.Size(127, 19)
        Me.TxtCodeFrom.TabIndex = 11
        '
        'txtCodeTo
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.txtCodeTo.Appearance = Appearance1
        Me.txtCodeTo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtCodeTo.Location = New System.Drawing.Point(487, 185)
        Me.txtCodeTo.Name = "txtCodeTo"
        Me.txtCodeTo.Size = New System.Drawing.Size(127, 19)
        Me.txtCodeTo.TabIndex = 12
        '
        'Label9
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label9.Appearance = Appearance6
        Me.Label9.Location = New System.Drawing.Point(429, 185)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 19)
        Me.Label9.TabIndex = 273
        Me.Label9.Tag = "<LS:304#>"
        Me.Label9.Text = "do :"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 413)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(637, 44)
        Me.Panel6.TabIndex = 427
        '
        'UltraLabel7
        '
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Appearance2.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance2.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraLabel7.Appearance = Appearance2
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(637, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.TextRenderingMode = Infragistics.Win.TextRenderingMode.Default
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnOK
        '
        Me.BtnOK.AccessibleDescription = "Editors"
        Me.BtnOK.AccessibleName = "Editors"
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnOK.Location = New System.Drawing.Point(477, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 274
        Me.BtnOK.Tag = "<LS:323#>"
        Me.BtnOK.Text = "OK"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(555, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 273
        Me.BtnStorno.Tag = "<LS:324#>"
        Me.BtnStorno.Text = "Storno"
        '
        'chkFilterEnabled
        '
        Appearance4.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chkFilterEnabled.Appearance = Appearance4
        Me.chkFilterEnabled.Location = New System.Drawing.Point(12, 81)
        Me.chkFilterEnabled.Name = "chkFilterEnabled"
        Me.chkFilterEnabled.Size = New System.Drawing.Size(517, 22)
        Me.chkFilterEnabled.TabIndex = 428
        Me.chkFilterEnabled.Tag = "<LS:295#>"
        Me.chkFilterEnabled.Text = "Zapnout filtr výběru"
        '
        'optArchivedHide
        '
        Me.optArchivedHide.Dock = System.Windows.Forms.DockStyle.Left
        Me.optArchivedHide.Location = New System.Drawing.Point(190, 0)
        Me.optArchivedHide.Name = "optArchivedHide"
        Me.optArchivedHide.Size = New System.Drawing.Size(190, 24)
        Me.optArchivedHide.TabIndex = 430
        Me.optArchivedHide.Tag = "<LS:301#>"
        Me.optArchivedHide.Text = "Nezobrazovat"
        Me.optArchivedHide.UseVisualStyleBackColor = True
        '
        'optArchivedShow
        '
        Me.optArchivedShow.Checked = True
        Me.optArchivedShow.Dock = System.Windows.Forms.DockStyle.Left
        Me.optArchivedShow.Location = New System.Drawing.Point(0, 0)
        Me.optArchivedShow.Name = "optArchivedShow"
        Me.optArchivedShow.Size = New System.Drawing.Size(190, 24)
        Me.optArchivedShow.TabIndex = 429
        Me.optArchivedShow.TabStop = True
        Me.optArchivedShow.Tag = "<LS:299#>"
        Me.optArchivedShow.Text = "Zobrazit"
        Me.optArchivedShow.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.optArchivedHide)
        Me.Panel2.Controls.Add(Me.optArchivedShow)
        Me.Panel2.Location = New System.Drawing.Point(296, 129)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(318, 24)
        Me.Panel2.TabIndex = 434
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.optImagesHide)
        Me.Panel3.Controls.Add(Me.optImagesShow)
        Me.Panel3.Location = New System.Drawing.Point(296, 152)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(318, 24)
        Me.Panel3.TabIndex = 435
        '
        'UltraLabel1
        '
        Appearance42.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance42
        Me.UltraLabel1.Location = New System.Drawing.Point(429, 239)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(52, 19)
        Me.UltraLabel1.TabIndex = 439
        Me.UltraLabel1.Tag = "<LS:312#>"
        Me.UltraLabel1.Text = "do :"
        '
        'txtMarzeDo
        '
        Appearance41.BorderColor = System.Drawing.Color.Silver
        Me.txtMarzeDo.Appearance = Appearance41
        Me.txtMarzeDo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtMarzeDo.Location = New System.Drawing.Point(487, 239)
        Me.txtMarzeDo.Name = "txtMarzeDo"
        Me.txtMarzeDo.Size = New System.Drawing.Size(98, 19)
        Me.txtMarzeDo.TabIndex = 438
        '
        'txtMarzeOd
        '
        Appearance40.BorderColor = System.Drawing.Color.Silver
        Me.txtMarzeOd.Appearance = Appearance40
        Me.txtMarzeOd.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtMarzeOd.Location = New System.Drawing.Point(296, 238)
        Me.txtMarzeOd.Name = "txtMarzeOd"
        Me.txtMarzeOd.Size = New System.Drawing.Size(98, 19)
        Me.txtMarzeOd.TabIndex = 437
        '
        'chkMarze
        '
        Appearance39.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chkMarze.Appearance = Appearance39
        Me.chkMarze.Location = New System.Drawing.Point(33, 235)
        Me.chkMarze.Name = "chkMarze"
        Me.chkMarze.Size = New System.Drawing.Size(257, 22)
        Me.chkMarze.TabIndex = 436
        Me.chkMarze.Tag = "<LS:306#>"
        Me.chkMarze.Text = "Maže od :"
        '
        'UltraLabel2
        '
        Appearance38.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance38
        Me.UltraLabel2.Location = New System.Drawing.Point(429, 218)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(52, 19)
        Me.UltraLabel2.TabIndex = 443
        Me.UltraLabel2.Tag = "<LS:311#>"
        Me.UltraLabel2.Text = "do :"
        '
        'txtNakCenaDo
        '
        Appearance37.BorderColor = System.Drawing.Color.Silver
        Me.txtNakCenaDo.Appearance = Appearance37
        Me.txtNakCenaDo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtNakCenaDo.Location = New System.Drawing.Point(487, 218)
        Me.txtNakCenaDo.Name = "txtNakCenaDo"
        Me.txtNakCenaDo.Size = New System.Drawing.Size(98, 19)
        Me.txtNakCenaDo.TabIndex = 442
        '
        'txtNakCenaOd
        '
        Appearance36.BorderColor = System.Drawing.Color.Silver
        Me.txtNakCenaOd.Appearance = Appearance36
        Me.txtNakCenaOd.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtNakCenaOd.Location = New System.Drawing.Point(296, 217)
        Me.txtNakCenaOd.Name = "txtNakCenaOd"
        Me.txtNakCenaOd.Size = New System.Drawing.Size(98, 19)
        Me.txtNakCenaOd.TabIndex = 441
        '
        'chkNakCena
        '
        Appearance35.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chkNakCena.Appearance = Appearance35
        Me.chkNakCena.Location = New System.Drawing.Point(33, 214)
        Me.chkNakCena.Name = "chkNakCena"
        Me.chkNakCena.Size = New System.Drawing.Size(257, 22)
        Me.chkNakCena.TabIndex = 440
        Me.chkNakCena.Tag = "<LS:305#>"
        Me.chkNakCena.Text = "Nákupní cena od :"
        '
        'UltraLabel3
        '
        Appearance34.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance34
        Me.UltraLabel3.Location = New System.Drawing.Point(429, 260)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(52, 19)
        Me.UltraLabel3.TabIndex = 447
        Me.UltraLabel3.Tag = "<LS:313#>"
        Me.UltraLabel3.Text = "do :"
        '
        'txtMOCDo
        '
        Appearance33.BorderColor = System.Drawing.Color.Silver
        Me.txtMOCDo.Appearance = Appearance33
        Me.txtMOCDo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtMOCDo.Location = New System.Drawing.Point(487, 260)
        Me.txtMOCDo.Name = "txtMOCDo"
        Me.txtMOCDo.Size = New System.Drawing.Size(98, 19)
        Me.txtMOCDo.TabIndex = 446
        '
        'txtMOCOd
        '
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Me.txtMOCOd.Appearance = Appearance32
        Me.txtMOCOd.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtMOCOd.Location = New System.Drawing.Point(296, 259)
        Me.txtMOCOd.Name = "txtMOCOd"
        Me.txtMOCOd.Size = New System.Drawing.Size(98, 19)
        Me.txtMOCOd.TabIndex = 445
        '
        'chkMOC
        '
        Appearance31.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chkMOC.Appearance = Appearance31
        Me.chkMOC.Location = New System.Drawing.Point(33, 256)
        Me.chkMOC.Name = "chkMOC"
        Me.chkMOC.Size = New System.Drawing.Size(257, 22)
        Me.chkMOC.TabIndex = 444
        Me.chkMOC.Tag = "<LS:307#>"
        Me.chkMOC.Text = "MOC od :"
        '
        'lblMena1
        '
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblMena1.Appearance = Appearance8
        Me.lblMena1.Location = New System.Drawing.Point(399, 217)
        Me.lblMena1.Name = "lblMena1"
        Me.lblMena1.Size = New System.Drawing.Size(28, 19)
        Me.lblMena1.TabIndex = 448
        Me.lblMena1.Tag = "<LS:308#>"
        Me.lblMena1.Text = "do :"
        '
        'lblMena2
        '
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblMena2.Appearance = Appearance7
        Me.lblMena2.Location = New System.Drawing.Point(399, 259)
        Me.lblMena2.Name = "lblMena2"
        Me.lblMena2.Size = New System.Drawing.Size(28, 19)
        Me.lblMena2.TabIndex = 449
        Me.lblMena2.Tag = "<LS:310#>"
        Me.lblMena2.Text = "do :"
        '
        'lblMena3
        '
        Appearance12.TextHAlignAsString = "Left"
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblMena3.Appearance = Appearance12
        Me.lblMena3.Location = New System.Drawing.Point(587, 220)
        Me.lblMena3.Name = "lblMena3"
        Me.lblMena3.Size = New System.Drawing.Size(28, 19)
        Me.lblMena3.TabIndex = 450
        Me.lblMena3.Tag = "<LS:314#>"
        Me.lblMena3.Text = "do :"
        '
        'lblMena4
        '
        Appearance27.TextHAlignAsString = "Left"
        Appearance27.TextVAlignAsString = "Middle"
        Me.lblMena4.Appearance = Appearance27
        Me.lblMena4.Location = New System.Drawing.Point(587, 260)
        Me.lblMena4.Name = "lblMena4"
        Me.lblMena4.Size = New System.Drawing.Size(28, 19)
        Me.lblMena4.TabIndex = 451
        Me.lblMena4.Tag = "<LS:316#>"
        Me.lblMena4.Text = "do :"
        '
        'UltraLabel4
        '
        Appearance14.TextHAlignAsString = "Left"
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance14
        Me.UltraLabel4.Location = New System.Drawing.Point(400, 238)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(28, 19)
        Me.UltraLabel4.TabIndex = 452
        Me.UltraLabel4.Tag = "<LS:309#>"
        Me.UltraLabel4.Text = "%"
        '
        'UltraLabel5
        '
        Appearance17.TextHAlignAsString = "Left"
        Appearance17.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance17
        Me.UltraLabel5.Location = New System.Drawing.Point(588, 239)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(28, 19)
        Me.UltraLabel5.TabIndex = 453
        Me.UltraLabel5.Tag = "<LS:315#>"
        Me.UltraLabel5.Text = "%"
        '
        'chkKartySeZustatkem
        '
        Appearance15.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chkKartySeZustatkem.Appearance = Appearance15
        Me.chkKartySeZustatkem.Location = New System.Drawing.Point(34, 373)
        Me.chkKartySeZustatkem.Name = "chkKartySeZustatkem"
        Me.chkKartySeZustatkem.Size = New System.Drawing.Size(257, 22)
        Me.chkKartySeZustatkem.TabIndex = 454
        Me.chkKartySeZustatkem.Tag = "<LS:320#>"
        Me.chkKartySeZustatkem.Text = "Karty s nenulovým stavem"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.optNenulovyStavHide)
        Me.Panel1.Controls.Add(Me.optNenulovyStavView)
        Me.Panel1.Location = New System.Drawing.Point(297, 373)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(318, 24)
        Me.Panel1.TabIndex = 455
        '
        'optNenulovyStavHide
        '
        Me.optNenulovyStavHide.Dock = System.Windows.Forms.DockStyle.Left
        Me.optNenulovyStavHide.Location = New System.Drawing.Point(190, 0)
        Me.optNenulovyStavHide.Name = "optNenulovyStavHide"
        Me.optNenulovyStavHide.Size = New System.Drawing.Size(129, 24)
        Me.optNenulovyStavHide.TabIndex = 430
        Me.optNenulovyStavHide.Tag = "<LS:322#>"
        Me.optNenulovyStavHide.Text = "Nezobrazovat"
        Me.optNenulovyStavHide.UseVisualStyleBackColor = True
        '
        'optNenulovyStavView
        '
        Me.optNenulovyStavView.Checked = True
        Me.optNenulovyStavView.Dock = System.Windows.Forms.DockStyle.Left
        Me.optNenulovyStavView.Location = New System.Drawing.Point(0, 0)
        Me.optNenulovyStavView.Name = "optNenulovyStavView"
        Me.optNenulovyStavView.Size = New System.Drawing.Size(190, 24)
        Me.optNenulovyStavView.TabIndex = 429
        Me.optNenulovyStavView.TabStop = True
        Me.optNenulovyStavView.Tag = "<LS:321#>"
        Me.optNenulovyStavView.Text = "Zobrazit"
        Me.optNenulovyStavView.UseVisualStyleBackColor = True
        '
        'cboRegionalniCenik
        '
        Appearance29.BorderColor = System.Drawing.Color.Silver
        Me.cboRegionalniCenik.Appearance = Appearance29
        Me.cboRegionalniCenik.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboRegionalniCenik.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboRegionalniCenik.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderless
        Me.cboRegionalniCenik.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboRegionalniCenik.Location = New System.Drawing.Point(296, 280)
        Me.cboRegionalniCenik.Name = "cboRegionalniCenik"
        Me.cboRegionalniCenik.Size = New System.Drawing.Size(318, 19)
        Me.cboRegionalniCenik.TabIndex = 457
        Me.cboRegionalniCenik.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkJenVybranyRegionalniCenik
        '
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chkJenVybranyRegionalniCenik.Appearance = Appearance10
        Me.chkJenVybranyRegionalniCenik.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkJenVybranyRegionalniCenik.Location = New System.Drawing.Point(12, 280)
        Me.chkJenVybranyRegionalniCenik.Name = "chkJenVybranyRegionalniCenik"
        Me.chkJenVybranyRegionalniCenik.Size = New System.Drawing.Size(280, 19)
        Me.chkJenVybranyRegionalniCenik.TabIndex = 456
        Me.chkJenVybranyRegionalniCenik.Tag = "<LS:317#>"
        Me.chkJenVybranyRegionalniCenik.Text = "Jen vybraný regionální ceník"
        '
        'txtDodavatel
        '
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.txtDodavatel.Appearance = Appearance13
        Me.txtDodavatel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtDodavatel.Location = New System.Drawing.Point(296, 338)
        Me.txtDodavatel.Name = "txtDodavatel"
        Me.txtDodavatel.Size = New System.Drawing.Size(318, 19)
        Me.txtDodavatel.TabIndex = 459
        '
        'chkDodavatel
        '
        Appearance30.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chkDodavatel.Appearance = Appearance30
        Me.chkDodavatel.Location = New System.Drawing.Point(33, 335)
        Me.chkDodavatel.Name = "chkDodavatel"
        Me.chkDodavatel.Size = New System.Drawing.Size(257, 22)
        Me.chkDodavatel.TabIndex = 458
        Me.chkDodavatel.Tag = "<LS:319#>"
        Me.chkDodavatel.Text = "Dodavatel (zkratka/název) :"
        '
        'txtZnacka
        '
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.txtZnacka.Appearance = Appearance18
        Me.txtZnacka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtZnacka.Location = New System.Drawing.Point(296, 317)
        Me.txtZnacka.Name = "txtZnacka"
        Me.txtZnacka.Size = New System.Drawing.Size(318, 19)
        Me.txtZnacka.TabIndex = 461
        '
        'chkZnacka
        '
        Appearance19.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chkZnacka.Appearance = Appearance19
        Me.chkZnacka.Location = New System.Drawing.Point(33, 314)
        Me.chkZnacka.Name = "chkZnacka"
        Me.chkZnacka.Size = New System.Drawing.Size(257, 22)
        Me.chkZnacka.TabIndex = 460
        Me.chkZnacka.Tag = "<LS:318#>"
        Me.chkZnacka.Text = "Výrobce/značka :"
        '
        'AxCaption1
        '
        Me.AxCaption1.BackColor = System.Drawing.Color.White
        Me.AxCaption1.Caption = "Filtr výběru"
        Me.AxCaption1.Description = "Filtr výběru umožňuje omezit zobrazení dat dle definovaných krutériíí."
        Me.AxCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxCaption1.Image = My.Resources.Resources.Filter_Active_Configuration
        Me.AxCaption1.Location = New System.Drawing.Point(0, 0)
        Me.AxCaption1.Name = "AxCaption1"
        Me.AxCaption1.Size = New System.Drawing.Size(637, 60)
        Me.AxCaption1.TabIndex = 0
        '
        'frmFiltrProduktu
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(637, 457)
        Me.Controls.Add(Me.txtZnacka)
        Me.Controls.Add(Me.chkZnacka)
        Me.Controls.Add(Me.txtDodavatel)
        Me.Controls.Add(Me.chkDodavatel)
        Me.Controls.Add(Me.cboRegionalniCenik)
        Me.Controls.Add(Me.chkJenVybranyRegionalniCenik)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.chkKartySeZustatkem)
        Me.Controls.Add(Me.UltraLabel5)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.lblMena4)
        Me.Controls.Add(Me.lblMena3)
        Me.Controls.Add(Me.lblMena2)
        Me.Controls.Add(Me.lblMena1)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.txtMOCDo)
        Me.Controls.Add(Me.txtMOCOd)
        Me.Controls.Add(Me.chkMOC)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.txtNakCenaDo)
        Me.Controls.Add(Me.txtNakCenaOd)
        Me.Controls.Add(Me.chkNakCena)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.txtMarzeDo)
        Me.Controls.Add(Me.txtMarzeOd)
        Me.Controls.Add(Me.chkMarze)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.chkFilterEnabled)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtCodeTo)
        Me.Controls.Add(Me.TxtCodeFrom)
        Me.Controls.Add(Me.chkCode)
        Me.Controls.Add(Me.chkImages)
        Me.Controls.Add(Me.chkArchived)
        Me.Controls.Add(Me.chkIgnoredPriceGeneration)
        Me.Controls.Add(Me.AxCaption1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFiltrProduktu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:294#>"
        Me.Text = "Filtr výběru produktů"
        CType(Me.chkIgnoredPriceGeneration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkArchived, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCodeFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodeTo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.chkFilterEnabled, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.txtMarzeDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMarzeOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMarze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNakCenaDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNakCenaOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNakCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMOCDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMOCOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMOC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkKartySeZustatkem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.cboRegionalniCenik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkJenVybranyRegionalniCenik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZnacka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkZnacka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AxCaption1 As Core.AXCaption
    Friend WithEvents chkIgnoredPriceGeneration As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkArchived As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkImages As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents optImagesShow As Ixleza.Controls.IStandardOption
    Friend WithEvents optImagesHide As Ixleza.Controls.IStandardOption
    Friend WithEvents chkCode As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents TxtCodeFrom As Ixleza.Controls.ITextEditor
    Friend WithEvents txtCodeTo As Ixleza.Controls.ITextEditor
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents chkFilterEnabled As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents optArchivedHide As Ixleza.Controls.IStandardOption
    Friend WithEvents optArchivedShow As Ixleza.Controls.IStandardOption
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents txtMarzeDo As Ixleza.Controls.ITextEditor
    Friend WithEvents txtMarzeOd As Ixleza.Controls.ITextEditor
    Friend WithEvents chkMarze As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents txtNakCenaDo As Ixleza.Controls.ITextEditor
    Friend WithEvents txtNakCenaOd As Ixleza.Controls.ITextEditor
    Friend WithEvents chkNakCena As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents txtMOCDo As Ixleza.Controls.ITextEditor
    Friend WithEvents txtMOCOd As Ixleza.Controls.ITextEditor
    Friend WithEvents chkMOC As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents lblMena1 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena2 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena3 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents chkKartySeZustatkem As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents optNenulovyStavHide As Ixleza.Controls.IStandardOption
    Friend WithEvents optNenulovyStavView As Ixleza.Controls.IStandardOption
    Friend WithEvents cboRegionalniCenik As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkJenVybranyRegionalniCenik As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents txtDodavatel As Ixleza.Controls.ITextEditor
    Friend WithEvents chkDodavatel As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents txtZnacka As Ixleza.Controls.ITextEditor
    Friend WithEvents chkZnacka As Ixleza.Controls.IStandardCheckBox
End Class
