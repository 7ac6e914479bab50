<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmFiltrSkupin
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFiltrSkupin))
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.chkIgnoredPriceGeneration = New Ixleza.Controls.IStandardCheckBox()
        Me.chkIndivSorting = New Ixleza.Controls.IStandardCheckBox()
        Me.chkArchived = New Ixleza.Controls.IStandardCheckBox()
        Me.chkImages = New Ixleza.Controls.IStandardCheckBox()
        Me.optImagesShow = New Ixleza.Controls.IStandardOption()
        Me.optImagesHide = New Ixleza.Controls.IStandardOption()
        Me.chkProducts = New Ixleza.Controls.IStandardCheckBox()
        Me.optProductsHide = New Ixleza.Controls.IStandardOption()
        Me.optProductsShow = New Ixleza.Controls.IStandardOption()
        Me.chkCode = New Ixleza.Controls.IStandardCheckBox()
        Me.TxtCodeFrom = New Ixleza.Controls.ITextEditor()
        Me.txtCodeTo = New Ixleza.Controls.ITextEditor()
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.chkFilterEnabled = New Ixleza.Controls.IStandardCheckBox()
        Me.optArchivedHide = New Ixleza.Controls.IStandardOption()
        Me.optArchivedShow = New Ixleza.Controls.IStandardOption()
        Me.optIndivSortHide = New Ixleza.Controls.IStandardOption()
        Me.optIndivSortShow = New Ixleza.Controls.IStandardOption()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.optNenulovyStavHide = New Ixleza.Controls.IStandardOption()
        Me.optNenulovyStavView = New Ixleza.Controls.IStandardOption()
        Me.chkKartySeZustatkem = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.lblMena4 = New Ixleza.Controls.ILabel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.lblMena3 = New Ixleza.Controls.ILabel()
        Me.lblMena2 = New Ixleza.Controls.ILabel()
        Me.lblMena1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.txtMOCDo = New Ixleza.Controls.ITextEditor()
        Me.txtMOCOd = New Ixleza.Controls.ITextEditor()
        Me.chkMOC = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.txtNakCenaDo = New Ixleza.Controls.ITextEditor()
        Me.txtNakCenaOd = New Ixleza.Controls.ITextEditor()
        Me.chkNakCena = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.txtMarzeDo = New Ixleza.Controls.ITextEditor()
        Me.txtMarzeOd = New Ixleza.Controls.ITextEditor()
        Me.chkMarze = New Ixleza.Controls.IStandardCheckBox()
        Me.chkIdentifikator = New Ixleza.Controls.IStandardCheckBox()
        Me.txtIdentifC = New Ixleza.Controls.ITextEditor()
        Me.txtIdentifB = New Ixleza.Controls.ITextEditor()
        Me.txtIdentifA = New Ixleza.Controls.ITextEditor()
        Me.chkIdentifAny = New Ixleza.Controls.IStandardCheckBox()
        Me.chkPriceLock = New Ixleza.Controls.IStandardCheckBox()
        Me.optPriceLockWiew = New Ixleza.Controls.IStandardOption()
        Me.optPriceLockHide = New Ixleza.Controls.IStandardOption()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.chkTecDocLock = New Ixleza.Controls.IStandardCheckBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.optTecDocHide = New Ixleza.Controls.IStandardOption()
        Me.optTecDocView = New Ixleza.Controls.IStandardOption()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.optNotSetHide = New Ixleza.Controls.IStandardOption()
        Me.optNotSetShow = New Ixleza.Controls.IStandardOption()
        Me.chkMOCNotSet = New Ixleza.Controls.IStandardCheckBox()
        CType(Me.chkIgnoredPriceGeneration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIndivSorting, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkArchived, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkProducts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCodeFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodeTo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.chkFilterEnabled, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.chkKartySeZustatkem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMOCDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMOCOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMOC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNakCenaDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNakCenaOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNakCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMarzeDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMarzeOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMarze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIdentifikator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdentifC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdentifB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdentifA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIdentifAny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPriceLock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.chkTecDocLock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.chkMOCNotSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkIgnoredPriceGeneration
        '
        Me.chkIgnoredPriceGeneration.AutoTranslate = True
        Me.chkIgnoredPriceGeneration.Location = New System.Drawing.Point(33, 109)
        Me.chkIgnoredPriceGeneration.Name = "chkIgnoredPriceGeneration"
        Me.chkIgnoredPriceGeneration.Size = New System.Drawing.Size(517, 22)
        Me.chkIgnoredPriceGeneration.TabIndex = 1
        Me.chkIgnoredPriceGeneration.Tag = "<LS:451#>"
        Me.chkIgnoredPriceGeneration.Text = "Zobrazit jen karty, u kterých je nastaveno nepřepisování cen při vytváření nebo im" &
    "portu ceníku"
        '
        'chkIndivSorting
        '
        Me.chkIndivSorting.AutoTranslate = True
        Me.chkIndivSorting.Location = New System.Drawing.Point(33, 137)
        Me.chkIndivSorting.Name = "chkIndivSorting"
        Me.chkIndivSorting.Size = New System.Drawing.Size(161, 22)
        Me.chkIndivSorting.TabIndex = 2
        Me.chkIndivSorting.Tag = "<LS:452#>"
        Me.chkIndivSorting.Text = "Individuální priorita"
        '
        'chkArchived
        '
        Me.chkArchived.AutoTranslate = True
        Me.chkArchived.Location = New System.Drawing.Point(33, 165)
        Me.chkArchived.Name = "chkArchived"
        Me.chkArchived.Size = New System.Drawing.Size(161, 22)
        Me.chkArchived.TabIndex = 3
        Me.chkArchived.Tag = "<LS:453#>"
        Me.chkArchived.Text = "Archivované karty"
        '
        'chkImages
        '
        Me.chkImages.AutoTranslate = True
        Me.chkImages.Location = New System.Drawing.Point(33, 193)
        Me.chkImages.Name = "chkImages"
        Me.chkImages.Size = New System.Drawing.Size(161, 22)
        Me.chkImages.TabIndex = 4
        Me.chkImages.Tag = "<LS:454#>"
        Me.chkImages.Text = "Karty obsahující fotografii"
        '
        'optImagesShow
        '
        Me.optImagesShow.AutoTranslate = True
        Me.optImagesShow.Checked = True
        Me.optImagesShow.Dock = System.Windows.Forms.DockStyle.Left
        Me.optImagesShow.Location = New System.Drawing.Point(0, 0)
        Me.optImagesShow.Name = "optImagesShow"
        Me.optImagesShow.Size = New System.Drawing.Size(190, 24)
        Me.optImagesShow.TabIndex = 5
        Me.optImagesShow.TabStop = True
        Me.optImagesShow.Tag = "<LS:459#>"
        Me.optImagesShow.Text = "Zobrazit"
        Me.optImagesShow.UseVisualStyleBackColor = True
        '
        'optImagesHide
        '
        Me.optImagesHide.AutoTranslate = True
        Me.optImagesHide.Dock = System.Windows.Forms.DockStyle.Left
        Me.optImagesHide.Location = New System.Drawing.Point(190, 0)
        Me.optImagesHide.Name = "optImagesHide"
        Me.optImagesHide.Size = New System.Drawing.Size(190, 24)
        Me.optImagesHide.TabIndex = 6
        Me.optImagesHide.Tag = "<LS:463#>"
        Me.optImagesHide.Text = "Nezobrazovat"
        Me.optImagesHide.UseVisualStyleBackColor = True
        '
        'chkProducts
        '
        Me.chkProducts.AutoTranslate = True
        Me.chkProducts.Location = New System.Drawing.Point(33, 221)
        Me.chkProducts.Name = "chkProducts"
        Me.chkProducts.Size = New System.Drawing.Size(161, 22)
        Me.chkProducts.TabIndex = 7
        Me.chkProducts.Tag = "<LS:455#>"
        Me.chkProducts.Text = "Karty obsahující produkty"
        '
        'optProductsHide
        '
        Me.optProductsHide.AutoTranslate = True
        Me.optProductsHide.Dock = System.Windows.Forms.DockStyle.Left
        Me.optProductsHide.Location = New System.Drawing.Point(190, 0)
        Me.optProductsHide.Name = "optProductsHide"
        Me.optProductsHide.Size = New System.Drawing.Size(190, 24)
        Me.optProductsHide.TabIndex = 9
        Me.optProductsHide.Tag = "<LS:464#>"
        Me.optProductsHide.Text = "Nezobrazovat"
        Me.optProductsHide.UseVisualStyleBackColor = True
        '
        'optProductsShow
        '
        Me.optProductsShow.AutoTranslate = True
        Me.optProductsShow.Checked = True
        Me.optProductsShow.Dock = System.Windows.Forms.DockStyle.Left
        Me.optProductsShow.Location = New System.Drawing.Point(0, 0)
        Me.optProductsShow.Name = "optProductsShow"
        Me.optProductsShow.Size = New System.Drawing.Size(190, 24)
        Me.optProductsShow.TabIndex = 8
        Me.optProductsShow.TabStop = True
        Me.optProductsShow.Tag = "<LS:460#>"
        Me.optProductsShow.Text = "Zobrazit"
        Me.optProductsShow.UseVisualStyleBackColor = True
        '
        'chkCode
        '
        Me.chkCode.AutoTranslate = True
        Me.chkCode.Location = New System.Drawing.Point(33, 250)
        Me.chkCode.Name = "chkCode"
        Me.chkCode.Size = New System.Drawing.Size(161, 22)
        Me.chkCode.TabIndex = 10
        Me.chkCode.Tag = "<LS:456#>"
        Me.chkCode.Text = "Karty od kódu :"
        '
        'TxtCodeFrom
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.TxtCodeFrom.Appearance = Appearance1
        Me.TxtCodeFrom.AutoTranslate = True
        Me.TxtCodeFrom.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtCodeFrom.Location = New System.Drawing.Point(296, 253)
        Me.TxtCodeFrom.Name = "TxtCodeFrom"
        Me.TxtCodeFrom.Size = New System.Drawing.Size(127, 19)
        Me.TxtCodeFrom.TabIndex = 11
        '
        'txtCodeTo
        '
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.txtCodeTo.Appearance = Appearance12
        Me.txtCodeTo.AutoTranslate = True
        Me.txtCodeTo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtCodeTo.Location = New System.Drawing.Point(487, 253)
        Me.txtCodeTo.Name = "txtCodeTo"
        Me.txtCodeTo.Size = New System.Drawing.Size(127, 19)
        Me.txtCodeTo.TabIndex = 12
        '
        'Label9
        '
        Appearance18.TextHAlignAsString = "Right"
        Me.Label9.Appearance = Appearance18
        Me.Label9.AutoTranslate = True
        Me.Label9.Location = New System.Drawing.Point(429, 253)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 19)
        Me.Label9.TabIndex = 273
        Me.Label9.Tag = "<LS:465#>"
        Me.Label9.Text = "do :"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 540)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(650, 44)
        Me.Panel6.TabIndex = 427
        '
        'UltraLabel7
        '
        Appearance23.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance23.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraLabel7.Appearance = Appearance23
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(650, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnOK
        '
        Me.BtnOK.AccessibleDescription = "Editors"
        Me.BtnOK.AccessibleName = "Editors"
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnOK.Location = New System.Drawing.Point(490, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 274
        Me.BtnOK.Tag = "<LS:466#>"
        Me.BtnOK.Text = "OK"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(568, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 273
        Me.BtnStorno.Tag = "<LS:467#>"
        Me.BtnStorno.Text = "Storno"
        '
        'chkFilterEnabled
        '
        Me.chkFilterEnabled.AutoTranslate = True
        Me.chkFilterEnabled.Location = New System.Drawing.Point(12, 81)
        Me.chkFilterEnabled.Name = "chkFilterEnabled"
        Me.chkFilterEnabled.Size = New System.Drawing.Size(517, 22)
        Me.chkFilterEnabled.TabIndex = 428
        Me.chkFilterEnabled.Tag = "<LS:450#>"
        Me.chkFilterEnabled.Text = "Zapnout filtr výběru"
        '
        'optArchivedHide
        '
        Me.optArchivedHide.AutoTranslate = True
        Me.optArchivedHide.Dock = System.Windows.Forms.DockStyle.Left
        Me.optArchivedHide.Location = New System.Drawing.Point(190, 0)
        Me.optArchivedHide.Name = "optArchivedHide"
        Me.optArchivedHide.Size = New System.Drawing.Size(190, 24)
        Me.optArchivedHide.TabIndex = 430
        Me.optArchivedHide.Tag = "<LS:462#>"
        Me.optArchivedHide.Text = "Nezobrazovat"
        Me.optArchivedHide.UseVisualStyleBackColor = True
        '
        'optArchivedShow
        '
        Me.optArchivedShow.AutoTranslate = True
        Me.optArchivedShow.Checked = True
        Me.optArchivedShow.Dock = System.Windows.Forms.DockStyle.Left
        Me.optArchivedShow.Location = New System.Drawing.Point(0, 0)
        Me.optArchivedShow.Name = "optArchivedShow"
        Me.optArchivedShow.Size = New System.Drawing.Size(190, 24)
        Me.optArchivedShow.TabIndex = 429
        Me.optArchivedShow.TabStop = True
        Me.optArchivedShow.Tag = "<LS:458#>"
        Me.optArchivedShow.Text = "Zobrazit"
        Me.optArchivedShow.UseVisualStyleBackColor = True
        '
        'optIndivSortHide
        '
        Me.optIndivSortHide.AutoTranslate = True
        Me.optIndivSortHide.Dock = System.Windows.Forms.DockStyle.Left
        Me.optIndivSortHide.Location = New System.Drawing.Point(190, 0)
        Me.optIndivSortHide.Name = "optIndivSortHide"
        Me.optIndivSortHide.Size = New System.Drawing.Size(190, 24)
        Me.optIndivSortHide.TabIndex = 432
        Me.optIndivSortHide.Tag = "<LS:461#>"
        Me.optIndivSortHide.Text = "Nezobrazovat"
        Me.optIndivSortHide.UseVisualStyleBackColor = True
        '
        'optIndivSortShow
        '
        Me.optIndivSortShow.AutoTranslate = True
        Me.optIndivSortShow.Checked = True
        Me.optIndivSortShow.Dock = System.Windows.Forms.DockStyle.Left
        Me.optIndivSortShow.Location = New System.Drawing.Point(0, 0)
        Me.optIndivSortShow.Name = "optIndivSortShow"
        Me.optIndivSortShow.Size = New System.Drawing.Size(190, 24)
        Me.optIndivSortShow.TabIndex = 431
        Me.optIndivSortShow.TabStop = True
        Me.optIndivSortShow.Tag = "<LS:457#>"
        Me.optIndivSortShow.Text = "Zobrazit"
        Me.optIndivSortShow.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.optIndivSortHide)
        Me.Panel1.Controls.Add(Me.optIndivSortShow)
        Me.Panel1.Location = New System.Drawing.Point(296, 135)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(318, 24)
        Me.Panel1.TabIndex = 433
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.optArchivedHide)
        Me.Panel2.Controls.Add(Me.optArchivedShow)
        Me.Panel2.Location = New System.Drawing.Point(296, 165)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(318, 24)
        Me.Panel2.TabIndex = 434
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.optImagesHide)
        Me.Panel3.Controls.Add(Me.optImagesShow)
        Me.Panel3.Location = New System.Drawing.Point(296, 195)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(318, 24)
        Me.Panel3.TabIndex = 435
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.optProductsHide)
        Me.Panel4.Controls.Add(Me.optProductsShow)
        Me.Panel4.Location = New System.Drawing.Point(296, 225)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(318, 24)
        Me.Panel4.TabIndex = 434
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.optNenulovyStavHide)
        Me.Panel5.Controls.Add(Me.optNenulovyStavView)
        Me.Panel5.Location = New System.Drawing.Point(296, 395)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(318, 24)
        Me.Panel5.TabIndex = 475
        '
        'optNenulovyStavHide
        '
        Me.optNenulovyStavHide.AutoTranslate = True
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
        Me.optNenulovyStavView.AutoTranslate = True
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
        'chkKartySeZustatkem
        '
        Appearance19.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chkKartySeZustatkem.Appearance = Appearance19
        Me.chkKartySeZustatkem.AutoTranslate = True
        Me.chkKartySeZustatkem.Location = New System.Drawing.Point(33, 395)
        Me.chkKartySeZustatkem.Name = "chkKartySeZustatkem"
        Me.chkKartySeZustatkem.Size = New System.Drawing.Size(257, 22)
        Me.chkKartySeZustatkem.TabIndex = 474
        Me.chkKartySeZustatkem.Tag = "<LS:320#>"
        Me.chkKartySeZustatkem.Text = "Karty s nenulovým stavem"
        '
        'UltraLabel5
        '
        Appearance20.TextHAlignAsString = "Left"
        Appearance20.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance20
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(588, 317)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(28, 19)
        Me.UltraLabel5.TabIndex = 473
        Me.UltraLabel5.Tag = "<LS:315#>"
        Me.UltraLabel5.Text = "%"
        '
        'lblMena4
        '
        Appearance21.TextHAlignAsString = "Left"
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblMena4.Appearance = Appearance21
        Me.lblMena4.AutoTranslate = True
        Me.lblMena4.Location = New System.Drawing.Point(587, 338)
        Me.lblMena4.Name = "lblMena4"
        Me.lblMena4.Size = New System.Drawing.Size(28, 19)
        Me.lblMena4.TabIndex = 471
        Me.lblMena4.Tag = "<LS:316#>"
        Me.lblMena4.Text = "do :"
        '
        'UltraLabel4
        '
        Appearance24.TextHAlignAsString = "Left"
        Appearance24.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance24
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Location = New System.Drawing.Point(400, 316)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(28, 19)
        Me.UltraLabel4.TabIndex = 472
        Me.UltraLabel4.Tag = "<LS:309#>"
        Me.UltraLabel4.Text = "%"
        '
        'lblMena3
        '
        Appearance25.TextHAlignAsString = "Left"
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblMena3.Appearance = Appearance25
        Me.lblMena3.AutoTranslate = True
        Me.lblMena3.Location = New System.Drawing.Point(587, 298)
        Me.lblMena3.Name = "lblMena3"
        Me.lblMena3.Size = New System.Drawing.Size(28, 19)
        Me.lblMena3.TabIndex = 470
        Me.lblMena3.Tag = "<LS:314#>"
        Me.lblMena3.Text = "do :"
        '
        'lblMena2
        '
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblMena2.Appearance = Appearance2
        Me.lblMena2.AutoTranslate = True
        Me.lblMena2.Location = New System.Drawing.Point(399, 337)
        Me.lblMena2.Name = "lblMena2"
        Me.lblMena2.Size = New System.Drawing.Size(28, 19)
        Me.lblMena2.TabIndex = 469
        Me.lblMena2.Tag = "<LS:310#>"
        Me.lblMena2.Text = "do :"
        '
        'lblMena1
        '
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblMena1.Appearance = Appearance3
        Me.lblMena1.AutoTranslate = True
        Me.lblMena1.Location = New System.Drawing.Point(399, 295)
        Me.lblMena1.Name = "lblMena1"
        Me.lblMena1.Size = New System.Drawing.Size(28, 19)
        Me.lblMena1.TabIndex = 468
        Me.lblMena1.Tag = "<LS:308#>"
        Me.lblMena1.Text = "do :"
        '
        'UltraLabel3
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance4
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(429, 338)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(52, 19)
        Me.UltraLabel3.TabIndex = 467
        Me.UltraLabel3.Tag = "<LS:313#>"
        Me.UltraLabel3.Text = "do :"
        '
        'txtMOCDo
        '
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.txtMOCDo.Appearance = Appearance5
        Me.txtMOCDo.AutoTranslate = True
        Me.txtMOCDo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtMOCDo.Location = New System.Drawing.Point(487, 338)
        Me.txtMOCDo.Name = "txtMOCDo"
        Me.txtMOCDo.Size = New System.Drawing.Size(98, 19)
        Me.txtMOCDo.TabIndex = 466
        '
        'txtMOCOd
        '
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.txtMOCOd.Appearance = Appearance6
        Me.txtMOCOd.AutoTranslate = True
        Me.txtMOCOd.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtMOCOd.Location = New System.Drawing.Point(296, 337)
        Me.txtMOCOd.Name = "txtMOCOd"
        Me.txtMOCOd.Size = New System.Drawing.Size(98, 19)
        Me.txtMOCOd.TabIndex = 465
        '
        'chkMOC
        '
        Appearance7.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chkMOC.Appearance = Appearance7
        Me.chkMOC.AutoTranslate = True
        Me.chkMOC.Location = New System.Drawing.Point(33, 334)
        Me.chkMOC.Name = "chkMOC"
        Me.chkMOC.Size = New System.Drawing.Size(257, 22)
        Me.chkMOC.TabIndex = 464
        Me.chkMOC.Tag = ""
        Me.chkMOC.Text = "MOC od :"
        '
        'UltraLabel2
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance8
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Location = New System.Drawing.Point(429, 296)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(52, 19)
        Me.UltraLabel2.TabIndex = 463
        Me.UltraLabel2.Tag = "<LS:311#>"
        Me.UltraLabel2.Text = "do :"
        '
        'txtNakCenaDo
        '
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.txtNakCenaDo.Appearance = Appearance9
        Me.txtNakCenaDo.AutoTranslate = True
        Me.txtNakCenaDo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtNakCenaDo.Location = New System.Drawing.Point(487, 296)
        Me.txtNakCenaDo.Name = "txtNakCenaDo"
        Me.txtNakCenaDo.Size = New System.Drawing.Size(98, 19)
        Me.txtNakCenaDo.TabIndex = 462
        '
        'txtNakCenaOd
        '
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.txtNakCenaOd.Appearance = Appearance10
        Me.txtNakCenaOd.AutoTranslate = True
        Me.txtNakCenaOd.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtNakCenaOd.Location = New System.Drawing.Point(296, 295)
        Me.txtNakCenaOd.Name = "txtNakCenaOd"
        Me.txtNakCenaOd.Size = New System.Drawing.Size(98, 19)
        Me.txtNakCenaOd.TabIndex = 461
        '
        'chkNakCena
        '
        Appearance11.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chkNakCena.Appearance = Appearance11
        Me.chkNakCena.AutoTranslate = True
        Me.chkNakCena.Location = New System.Drawing.Point(33, 292)
        Me.chkNakCena.Name = "chkNakCena"
        Me.chkNakCena.Size = New System.Drawing.Size(257, 22)
        Me.chkNakCena.TabIndex = 460
        Me.chkNakCena.Tag = "<LS:305#>"
        Me.chkNakCena.Text = "Nákupní cena od :"
        '
        'UltraLabel1
        '
        Appearance13.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance13
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(429, 317)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(52, 19)
        Me.UltraLabel1.TabIndex = 459
        Me.UltraLabel1.Tag = "<LS:312#>"
        Me.UltraLabel1.Text = "do :"
        '
        'txtMarzeDo
        '
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Me.txtMarzeDo.Appearance = Appearance14
        Me.txtMarzeDo.AutoTranslate = True
        Me.txtMarzeDo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtMarzeDo.Location = New System.Drawing.Point(487, 317)
        Me.txtMarzeDo.Name = "txtMarzeDo"
        Me.txtMarzeDo.Size = New System.Drawing.Size(98, 19)
        Me.txtMarzeDo.TabIndex = 458
        '
        'txtMarzeOd
        '
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Me.txtMarzeOd.Appearance = Appearance15
        Me.txtMarzeOd.AutoTranslate = True
        Me.txtMarzeOd.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtMarzeOd.Location = New System.Drawing.Point(296, 316)
        Me.txtMarzeOd.Name = "txtMarzeOd"
        Me.txtMarzeOd.Size = New System.Drawing.Size(98, 19)
        Me.txtMarzeOd.TabIndex = 457
        '
        'chkMarze
        '
        Appearance16.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chkMarze.Appearance = Appearance16
        Me.chkMarze.AutoTranslate = True
        Me.chkMarze.Location = New System.Drawing.Point(33, 313)
        Me.chkMarze.Name = "chkMarze"
        Me.chkMarze.Size = New System.Drawing.Size(257, 22)
        Me.chkMarze.TabIndex = 456
        Me.chkMarze.Tag = "<LS:306#>"
        Me.chkMarze.Text = "Marže od :"
        '
        'chkIdentifikator
        '
        Appearance17.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chkIdentifikator.Appearance = Appearance17
        Me.chkIdentifikator.AutoTranslate = True
        Me.chkIdentifikator.Location = New System.Drawing.Point(33, 423)
        Me.chkIdentifikator.Name = "chkIdentifikator"
        Me.chkIdentifikator.Size = New System.Drawing.Size(257, 22)
        Me.chkIdentifikator.TabIndex = 476
        Me.chkIdentifikator.Tag = ""
        Me.chkIdentifikator.Text = "Identifikátor :"
        '
        'txtIdentifC
        '
        Me.txtIdentifC.AccessibleDescription = "Editors"
        Me.txtIdentifC.AccessibleName = "Editors"
        Appearance26.BackColor = System.Drawing.Color.White
        Appearance26.BackColor2 = System.Drawing.Color.White
        Appearance26.FontData.BoldAsString = "True"
        Appearance26.TextHAlignAsString = "Center"
        Me.txtIdentifC.Appearance = Appearance26
        Me.txtIdentifC.AutoSize = False
        Me.txtIdentifC.AutoTranslate = True
        Me.txtIdentifC.BackColor = System.Drawing.Color.White
        Me.txtIdentifC.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtIdentifC.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.txtIdentifC.Location = New System.Drawing.Point(396, 423)
        Me.txtIdentifC.MaxLength = 3
        Me.txtIdentifC.Name = "txtIdentifC"
        Me.txtIdentifC.Size = New System.Drawing.Size(48, 22)
        Me.txtIdentifC.TabIndex = 479
        Me.txtIdentifC.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtIdentifB
        '
        Me.txtIdentifB.AccessibleDescription = "Editors"
        Me.txtIdentifB.AccessibleName = "Editors"
        Appearance27.BackColor = System.Drawing.Color.White
        Appearance27.BackColor2 = System.Drawing.Color.White
        Appearance27.FontData.BoldAsString = "True"
        Appearance27.TextHAlignAsString = "Center"
        Me.txtIdentifB.Appearance = Appearance27
        Me.txtIdentifB.AutoSize = False
        Me.txtIdentifB.AutoTranslate = True
        Me.txtIdentifB.BackColor = System.Drawing.Color.White
        Me.txtIdentifB.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtIdentifB.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.txtIdentifB.Location = New System.Drawing.Point(346, 423)
        Me.txtIdentifB.MaxLength = 3
        Me.txtIdentifB.Name = "txtIdentifB"
        Me.txtIdentifB.Size = New System.Drawing.Size(48, 22)
        Me.txtIdentifB.TabIndex = 478
        Me.txtIdentifB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtIdentifA
        '
        Me.txtIdentifA.AccessibleDescription = "Editors"
        Me.txtIdentifA.AccessibleName = "Editors"
        Appearance28.BackColor = System.Drawing.Color.White
        Appearance28.BackColor2 = System.Drawing.Color.White
        Appearance28.FontData.BoldAsString = "True"
        Appearance28.TextHAlignAsString = "Center"
        Me.txtIdentifA.Appearance = Appearance28
        Me.txtIdentifA.AutoSize = False
        Me.txtIdentifA.AutoTranslate = True
        Me.txtIdentifA.BackColor = System.Drawing.Color.White
        Me.txtIdentifA.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtIdentifA.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.txtIdentifA.Location = New System.Drawing.Point(296, 423)
        Me.txtIdentifA.MaxLength = 3
        Me.txtIdentifA.Name = "txtIdentifA"
        Me.txtIdentifA.Size = New System.Drawing.Size(48, 22)
        Me.txtIdentifA.TabIndex = 477
        Me.txtIdentifA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkIdentifAny
        '
        Me.chkIdentifAny.AutoTranslate = True
        Me.chkIdentifAny.Location = New System.Drawing.Point(450, 423)
        Me.chkIdentifAny.Name = "chkIdentifAny"
        Me.chkIdentifAny.Size = New System.Drawing.Size(164, 22)
        Me.chkIdentifAny.TabIndex = 480
        Me.chkIdentifAny.Text = "Jakýkoli identifikátor"
        '
        'chkPriceLock
        '
        Me.chkPriceLock.AutoTranslate = True
        Me.chkPriceLock.Location = New System.Drawing.Point(33, 460)
        Me.chkPriceLock.Name = "chkPriceLock"
        Me.chkPriceLock.Size = New System.Drawing.Size(257, 20)
        Me.chkPriceLock.TabIndex = 481
        Me.chkPriceLock.Text = "Karty se zámkem na cenu (ANO)"
        '
        'optPriceLockWiew
        '
        Me.optPriceLockWiew.AutoTranslate = True
        Me.optPriceLockWiew.Checked = True
        Me.optPriceLockWiew.Location = New System.Drawing.Point(0, 3)
        Me.optPriceLockWiew.Name = "optPriceLockWiew"
        Me.optPriceLockWiew.Size = New System.Drawing.Size(190, 24)
        Me.optPriceLockWiew.TabIndex = 482
        Me.optPriceLockWiew.TabStop = True
        Me.optPriceLockWiew.Text = "Zobrazit"
        Me.optPriceLockWiew.UseVisualStyleBackColor = True
        '
        'optPriceLockHide
        '
        Me.optPriceLockHide.AutoTranslate = True
        Me.optPriceLockHide.Location = New System.Drawing.Point(190, 3)
        Me.optPriceLockHide.Name = "optPriceLockHide"
        Me.optPriceLockHide.Size = New System.Drawing.Size(190, 24)
        Me.optPriceLockHide.TabIndex = 483
        Me.optPriceLockHide.TabStop = True
        Me.optPriceLockHide.Text = "Nezobrazovat"
        Me.optPriceLockHide.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.optPriceLockWiew)
        Me.Panel7.Controls.Add(Me.optPriceLockHide)
        Me.Panel7.Location = New System.Drawing.Point(296, 454)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(320, 30)
        Me.Panel7.TabIndex = 484
        '
        'chkTecDocLock
        '
        Me.chkTecDocLock.AutoTranslate = True
        Me.chkTecDocLock.Location = New System.Drawing.Point(33, 491)
        Me.chkTecDocLock.Name = "chkTecDocLock"
        Me.chkTecDocLock.Size = New System.Drawing.Size(257, 20)
        Me.chkTecDocLock.TabIndex = 485
        Me.chkTecDocLock.Text = "Karty ze zámkem na TecDoc (ANO)"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.optTecDocHide)
        Me.Panel8.Controls.Add(Me.optTecDocView)
        Me.Panel8.Location = New System.Drawing.Point(296, 490)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(318, 24)
        Me.Panel8.TabIndex = 486
        '
        'optTecDocHide
        '
        Me.optTecDocHide.AutoTranslate = True
        Me.optTecDocHide.Location = New System.Drawing.Point(190, 4)
        Me.optTecDocHide.Name = "optTecDocHide"
        Me.optTecDocHide.Size = New System.Drawing.Size(190, 24)
        Me.optTecDocHide.TabIndex = 1
        Me.optTecDocHide.TabStop = True
        Me.optTecDocHide.Text = "Nezobrazovat"
        Me.optTecDocHide.UseVisualStyleBackColor = True
        '
        'optTecDocView
        '
        Me.optTecDocView.AutoTranslate = True
        Me.optTecDocView.Checked = True
        Me.optTecDocView.Location = New System.Drawing.Point(3, 4)
        Me.optTecDocView.Name = "optTecDocView"
        Me.optTecDocView.Size = New System.Drawing.Size(190, 24)
        Me.optTecDocView.TabIndex = 0
        Me.optTecDocView.TabStop = True
        Me.optTecDocView.Text = "Zobrazit"
        Me.optTecDocView.UseVisualStyleBackColor = True
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 6, 16, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 6, 16, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DefaultSearchOptions = CType(0, Ixleza.Controls.SearchOptions)
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Filter_Active1
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(650, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.CurrentYear
        Me.ICaptionEditForm1.TabIndex = 487
        Me.ICaptionEditForm1.Text = "Filtr výběru"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.optNotSetHide)
        Me.Panel9.Controls.Add(Me.optNotSetShow)
        Me.Panel9.Location = New System.Drawing.Point(296, 358)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(318, 24)
        Me.Panel9.TabIndex = 488
        '
        'optNotSetHide
        '
        Me.optNotSetHide.AutoTranslate = True
        Me.optNotSetHide.Dock = System.Windows.Forms.DockStyle.Left
        Me.optNotSetHide.Location = New System.Drawing.Point(190, 0)
        Me.optNotSetHide.Name = "optNotSetHide"
        Me.optNotSetHide.Size = New System.Drawing.Size(129, 24)
        Me.optNotSetHide.TabIndex = 430
        Me.optNotSetHide.Tag = "<LS:322#>"
        Me.optNotSetHide.Text = "Nezobrazovat"
        Me.optNotSetHide.UseVisualStyleBackColor = True
        '
        'optNotSetShow
        '
        Me.optNotSetShow.AutoTranslate = True
        Me.optNotSetShow.Checked = True
        Me.optNotSetShow.Dock = System.Windows.Forms.DockStyle.Left
        Me.optNotSetShow.Location = New System.Drawing.Point(0, 0)
        Me.optNotSetShow.Name = "optNotSetShow"
        Me.optNotSetShow.Size = New System.Drawing.Size(190, 24)
        Me.optNotSetShow.TabIndex = 429
        Me.optNotSetShow.TabStop = True
        Me.optNotSetShow.Tag = "<LS:321#>"
        Me.optNotSetShow.Text = "Zobrazit"
        Me.optNotSetShow.UseVisualStyleBackColor = True
        '
        'chkMOCNotSet
        '
        Appearance22.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chkMOCNotSet.Appearance = Appearance22
        Me.chkMOCNotSet.AutoTranslate = True
        Me.chkMOCNotSet.Location = New System.Drawing.Point(33, 360)
        Me.chkMOCNotSet.Name = "chkMOCNotSet"
        Me.chkMOCNotSet.Size = New System.Drawing.Size(257, 22)
        Me.chkMOCNotSet.TabIndex = 489
        Me.chkMOCNotSet.Tag = ""
        Me.chkMOCNotSet.Text = "Karty kde MOC není nastavena"
        '
        'frmFiltrSkupin
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(650, 584)
        Me.Controls.Add(Me.chkMOCNotSet)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.chkTecDocLock)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.chkPriceLock)
        Me.Controls.Add(Me.chkIdentifAny)
        Me.Controls.Add(Me.txtIdentifC)
        Me.Controls.Add(Me.txtIdentifB)
        Me.Controls.Add(Me.txtIdentifA)
        Me.Controls.Add(Me.chkIdentifikator)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.chkKartySeZustatkem)
        Me.Controls.Add(Me.UltraLabel5)
        Me.Controls.Add(Me.lblMena4)
        Me.Controls.Add(Me.UltraLabel4)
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
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.chkFilterEnabled)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtCodeTo)
        Me.Controls.Add(Me.TxtCodeFrom)
        Me.Controls.Add(Me.chkCode)
        Me.Controls.Add(Me.chkProducts)
        Me.Controls.Add(Me.chkImages)
        Me.Controls.Add(Me.chkArchived)
        Me.Controls.Add(Me.chkIndivSorting)
        Me.Controls.Add(Me.chkIgnoredPriceGeneration)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFiltrSkupin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:449#>"
        Me.Text = "Filtr výběru skupin produktů"
        CType(Me.chkIgnoredPriceGeneration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIndivSorting, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkArchived, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkProducts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCodeFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodeTo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.chkFilterEnabled, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.chkKartySeZustatkem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMOCDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMOCOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMOC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNakCenaDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNakCenaOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNakCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMarzeDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMarzeOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMarze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIdentifikator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdentifC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdentifB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdentifA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIdentifAny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPriceLock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        CType(Me.chkTecDocLock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        CType(Me.chkMOCNotSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkIgnoredPriceGeneration As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkIndivSorting As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkArchived As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkImages As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents optImagesShow As Ixleza.Controls.IStandardOption
    Friend WithEvents optImagesHide As Ixleza.Controls.IStandardOption
    Friend WithEvents chkProducts As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents optProductsHide As Ixleza.Controls.IStandardOption
    Friend WithEvents optProductsShow As Ixleza.Controls.IStandardOption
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
    Friend WithEvents optIndivSortHide As Ixleza.Controls.IStandardOption
    Friend WithEvents optIndivSortShow As Ixleza.Controls.IStandardOption
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents optNenulovyStavHide As Ixleza.Controls.IStandardOption
    Friend WithEvents optNenulovyStavView As Ixleza.Controls.IStandardOption
    Friend WithEvents chkKartySeZustatkem As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena3 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena2 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents txtMOCDo As Ixleza.Controls.ITextEditor
    Friend WithEvents txtMOCOd As Ixleza.Controls.ITextEditor
    Friend WithEvents chkMOC As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents txtNakCenaDo As Ixleza.Controls.ITextEditor
    Friend WithEvents txtNakCenaOd As Ixleza.Controls.ITextEditor
    Friend WithEvents chkNakCena As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents txtMarzeDo As Ixleza.Controls.ITextEditor
    Friend WithEvents txtMarzeOd As Ixleza.Controls.ITextEditor
    Friend WithEvents chkMarze As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkIdentifikator As Ixleza.Controls.IStandardCheckBox
    Private WithEvents txtIdentifC As Ixleza.Controls.ITextEditor
    Private WithEvents txtIdentifB As Ixleza.Controls.ITextEditor
    Private WithEvents txtIdentifA As Ixleza.Controls.ITextEditor
    Friend WithEvents chkIdentifAny As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkPriceLock As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents optPriceLockWiew As Ixleza.Controls.IStandardOption
    Friend WithEvents optPriceLockHide As Ixleza.Controls.IStandardOption
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents chkTecDocLock As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents optTecDocHide As Ixleza.Controls.IStandardOption
    Friend WithEvents optTecDocView As Ixleza.Controls.IStandardOption
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents optNotSetHide As Ixleza.Controls.IStandardOption
    Friend WithEvents optNotSetShow As Ixleza.Controls.IStandardOption
    Friend WithEvents chkMOCNotSet As Ixleza.Controls.IStandardCheckBox
End Class
