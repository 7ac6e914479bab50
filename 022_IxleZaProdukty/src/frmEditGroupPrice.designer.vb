<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditGroupPrice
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
        Dim UltraLabel2_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraLabel8_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim lblEditace_Zpusob_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraLabel6_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim lblEditace_Uzivatel_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraLabel3_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim lblCena_PosledniNakup_Mena_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraLabel4_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim lblPosledniNakup_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraLabel1_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim lblArea_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim lblMena4_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim lblMena3_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim BtnOK_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim lblEditace_Datum_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim lblMena1_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim lblCena_Cenikova_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraLabel18_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim nmPevnyNakup_Mena_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraLabel12_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim lblSkladovaCena_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim nm_Rabat_Procenta_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ILabel7_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim lblKurzLabel_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim lblKurz_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ILabel5_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim lblCena_SkladovaCena_Mena_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PGPodilLabel2_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PGPodilLabel1_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PGPodil_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PGPodil_FillAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ILabel6_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ILabel3_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim lblMarzeLabel1_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim lblMarze_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim lblMarzeLabel2_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ILabel2_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim lblMOC_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Label6_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim nm_ProdejniCena_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim nm_ProdejniCena_ButtonLeft As New Infragistics.Win.UltraWinEditors.EditorButton("Set")
        Dim nm_ProdejniCena_ButtonLeft_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim nm_Rabat_Castka_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Label5_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Label4_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim lblMena2_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.lblEditace_Zpusob = New Ixleza.Controls.ILabel
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.lblEditace_Uzivatel = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.lblCena_PosledniNakup_Mena = New Ixleza.Controls.ILabel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.lblPosledniNakup = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.lblArea = New Ixleza.Controls.ILabel
        Me.lblMena4 = New Ixleza.Controls.ILabel
        Me.lblMena3 = New Ixleza.Controls.ILabel
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.lblEditace_Datum = New Ixleza.Controls.ILabel
        Me.lblMena1 = New Ixleza.Controls.ILabel
        Me.lblCena_Cenikova = New Ixleza.Controls.ILabel
        Me.UltraLabel18 = New Ixleza.Controls.ILabel
        Me.nmPevnyNakup_Mena = New Ixleza.Controls.ILabel
        Me.UltraLabel12 = New Ixleza.Controls.ILabel
        Me.lblSkladovaCena = New Ixleza.Controls.ILabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.nm_Rabat_Procenta = New Ixleza.Controls.INumericEditor
        Me.Edit_Skupina_Fill_Panel = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.ILabel7 = New Ixleza.Controls.ILabel
        Me.pnNakup = New System.Windows.Forms.Panel
        Me.lblKurzLabel = New Ixleza.Controls.ILabel
        Me.lblKurz = New Ixleza.Controls.ILabel
        Me.ILabel5 = New Ixleza.Controls.ILabel
        Me.lblCena_SkladovaCena_Mena = New Ixleza.Controls.ILabel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.PGPodilLabel2 = New Ixleza.Controls.ILabel
        Me.PGPodilLabel1 = New Ixleza.Controls.ILabel
        Me.PGPodil = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.ILabel6 = New Ixleza.Controls.ILabel
        Me.ILabel3 = New Ixleza.Controls.ILabel
        Me.lblMarzeLabel1 = New Ixleza.Controls.ILabel
        Me.lblMarze = New Ixleza.Controls.ILabel
        Me.lblMarzeLabel2 = New Ixleza.Controls.ILabel
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.lblMOC = New Ixleza.Controls.ILabel
        Me.Label6 = New Ixleza.Controls.ILabel
        Me.nm_ProdejniCena = New Ixleza.Controls.INumericEditor
        Me.nm_Rabat_Castka = New Ixleza.Controls.INumericEditor
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.lblMena2 = New Ixleza.Controls.ILabel
        Me.Panel1.SuspendLayout()
        CType(Me.nm_Rabat_Procenta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Edit_Skupina_Fill_Panel.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pnNakup.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.nm_ProdejniCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Rabat_Castka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraLabel2
        '
        UltraLabel2_Appearance.BackColor = System.Drawing.Color.DeepSkyBlue
        UltraLabel2_Appearance.BackColor2 = System.Drawing.Color.SteelBlue
        UltraLabel2_Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel2.Appearance = UltraLabel2_Appearance
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(417, 1)
        Me.UltraLabel2.TabIndex = 8
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(333, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 22
        Me.BtnStorno.Tag = "<LS:345#>"
        Me.BtnStorno.Text = "Storno"
        '
        'UltraLabel8
        '
        UltraLabel8_Appearance.TextHAlignAsString = "Right"
        UltraLabel8_Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = UltraLabel8_Appearance
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Location = New System.Drawing.Point(39, 72)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(162, 19)
        Me.UltraLabel8.TabIndex = 388
        Me.UltraLabel8.Tag = "<LS:343#>"
        Me.UltraLabel8.Text = "Poslední úprava (způsob) :"
        '
        'lblEditace_Zpusob
        '
        lblEditace_Zpusob_Appearance.FontData.BoldAsString = "True"
        lblEditace_Zpusob_Appearance.FontData.Name = "Tahoma"
        lblEditace_Zpusob_Appearance.TextHAlignAsString = "Left"
        lblEditace_Zpusob_Appearance.TextVAlignAsString = "Middle"
        Me.lblEditace_Zpusob.Appearance = lblEditace_Zpusob_Appearance
        Me.lblEditace_Zpusob.AutoTranslate = False
        Me.lblEditace_Zpusob.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblEditace_Zpusob.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblEditace_Zpusob.Location = New System.Drawing.Point(207, 72)
        Me.lblEditace_Zpusob.Name = "lblEditace_Zpusob"
        Me.lblEditace_Zpusob.Size = New System.Drawing.Size(198, 19)
        Me.lblEditace_Zpusob.TabIndex = 389
        Me.lblEditace_Zpusob.Text = "Label14"
        '
        'UltraLabel6
        '
        UltraLabel6_Appearance.TextHAlignAsString = "Right"
        UltraLabel6_Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = UltraLabel6_Appearance
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Location = New System.Drawing.Point(39, 52)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(162, 19)
        Me.UltraLabel6.TabIndex = 386
        Me.UltraLabel6.Tag = "<LS:342#>"
        Me.UltraLabel6.Text = "Poslední úprava (uživatel) :"
        '
        'lblEditace_Uzivatel
        '
        lblEditace_Uzivatel_Appearance.FontData.BoldAsString = "True"
        lblEditace_Uzivatel_Appearance.FontData.Name = "Tahoma"
        lblEditace_Uzivatel_Appearance.TextHAlignAsString = "Left"
        lblEditace_Uzivatel_Appearance.TextVAlignAsString = "Middle"
        Me.lblEditace_Uzivatel.Appearance = lblEditace_Uzivatel_Appearance
        Me.lblEditace_Uzivatel.AutoTranslate = False
        Me.lblEditace_Uzivatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblEditace_Uzivatel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblEditace_Uzivatel.Location = New System.Drawing.Point(207, 52)
        Me.lblEditace_Uzivatel.Name = "lblEditace_Uzivatel"
        Me.lblEditace_Uzivatel.Size = New System.Drawing.Size(198, 19)
        Me.lblEditace_Uzivatel.TabIndex = 387
        Me.lblEditace_Uzivatel.Text = "Label14"
        '
        'UltraLabel3
        '
        UltraLabel3_Appearance.TextHAlignAsString = "Right"
        UltraLabel3_Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = UltraLabel3_Appearance
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Location = New System.Drawing.Point(39, 33)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(162, 19)
        Me.UltraLabel3.TabIndex = 384
        Me.UltraLabel3.Tag = "<LS:341#>"
        Me.UltraLabel3.Text = "Poslední úprava (datum) :"
        '
        'lblCena_PosledniNakup_Mena
        '
        lblCena_PosledniNakup_Mena_Appearance.TextHAlignAsString = "Left"
        lblCena_PosledniNakup_Mena_Appearance.TextVAlignAsString = "Middle"
        Me.lblCena_PosledniNakup_Mena.Appearance = lblCena_PosledniNakup_Mena_Appearance
        Me.lblCena_PosledniNakup_Mena.AutoTranslate = False
        Me.lblCena_PosledniNakup_Mena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCena_PosledniNakup_Mena.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCena_PosledniNakup_Mena.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCena_PosledniNakup_Mena.Location = New System.Drawing.Point(348, 75)
        Me.lblCena_PosledniNakup_Mena.Name = "lblCena_PosledniNakup_Mena"
        Me.lblCena_PosledniNakup_Mena.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCena_PosledniNakup_Mena.Size = New System.Drawing.Size(44, 19)
        Me.lblCena_PosledniNakup_Mena.TabIndex = 383
        Me.lblCena_PosledniNakup_Mena.Text = "---"
        '
        'UltraLabel4
        '
        UltraLabel4_Appearance.TextHAlignAsString = "Right"
        UltraLabel4_Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = UltraLabel4_Appearance
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Location = New System.Drawing.Point(39, 76)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(162, 14)
        Me.UltraLabel4.TabIndex = 381
        Me.UltraLabel4.Tag = "<LS:335#>"
        Me.UltraLabel4.Text = "Poslední nákupní cena :"
        '
        'lblPosledniNakup
        '
        lblPosledniNakup_Appearance.FontData.BoldAsString = "False"
        lblPosledniNakup_Appearance.FontData.Name = "Tahoma"
        lblPosledniNakup_Appearance.TextHAlignAsString = "Right"
        lblPosledniNakup_Appearance.TextVAlignAsString = "Middle"
        Me.lblPosledniNakup.Appearance = lblPosledniNakup_Appearance
        Me.lblPosledniNakup.AutoTranslate = False
        Me.lblPosledniNakup.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPosledniNakup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPosledniNakup.Location = New System.Drawing.Point(207, 75)
        Me.lblPosledniNakup.Name = "lblPosledniNakup"
        Me.lblPosledniNakup.Size = New System.Drawing.Size(135, 19)
        Me.lblPosledniNakup.TabIndex = 382
        Me.lblPosledniNakup.Text = "lblPosledniNakup"
        '
        'UltraLabel1
        '
        UltraLabel1_Appearance.TextHAlignAsString = "Right"
        UltraLabel1_Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = UltraLabel1_Appearance
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Padding = New System.Drawing.Size(5, 0)
        Me.UltraLabel1.Size = New System.Drawing.Size(162, 33)
        Me.UltraLabel1.TabIndex = 379
        Me.UltraLabel1.Tag = "<LS:336#>"
        Me.UltraLabel1.Text = "Regionální ceník :"
        '
        'lblArea
        '
        lblArea_Appearance.FontData.BoldAsString = "True"
        lblArea_Appearance.FontData.Name = "Tahoma"
        lblArea_Appearance.TextHAlignAsString = "Left"
        lblArea_Appearance.TextVAlignAsString = "Middle"
        Me.lblArea.Appearance = lblArea_Appearance
        Me.lblArea.AutoTranslate = False
        Me.lblArea.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblArea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblArea.Location = New System.Drawing.Point(206, 0)
        Me.lblArea.Name = "lblArea"
        Me.lblArea.Padding = New System.Drawing.Size(5, 0)
        Me.lblArea.Size = New System.Drawing.Size(211, 33)
        Me.lblArea.TabIndex = 380
        Me.lblArea.Text = "Label14"
        '
        'lblMena4
        '
        lblMena4_Appearance.TextHAlignAsString = "Left"
        lblMena4_Appearance.TextVAlignAsString = "Middle"
        Me.lblMena4.Appearance = lblMena4_Appearance
        Me.lblMena4.AutoTranslate = False
        Me.lblMena4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena4.Location = New System.Drawing.Point(348, 100)
        Me.lblMena4.Name = "lblMena4"
        Me.lblMena4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena4.Size = New System.Drawing.Size(44, 19)
        Me.lblMena4.TabIndex = 378
        Me.lblMena4.Text = "---"
        '
        'lblMena3
        '
        lblMena3_Appearance.TextHAlignAsString = "Left"
        lblMena3_Appearance.TextVAlignAsString = "Middle"
        Me.lblMena3.Appearance = lblMena3_Appearance
        Me.lblMena3.AutoTranslate = False
        Me.lblMena3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena3.Location = New System.Drawing.Point(348, 79)
        Me.lblMena3.Name = "lblMena3"
        Me.lblMena3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena3.Size = New System.Drawing.Size(44, 19)
        Me.lblMena3.TabIndex = 377
        Me.lblMena3.Text = "---"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        BtnOK_Appearance.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = BtnOK_Appearance
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(255, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 21
        Me.BtnOK.Tag = "<LS:344#>"
        Me.BtnOK.Text = "Uložit"
        '
        'lblEditace_Datum
        '
        lblEditace_Datum_Appearance.FontData.BoldAsString = "True"
        lblEditace_Datum_Appearance.FontData.Name = "Tahoma"
        lblEditace_Datum_Appearance.TextHAlignAsString = "Left"
        lblEditace_Datum_Appearance.TextVAlignAsString = "Middle"
        Me.lblEditace_Datum.Appearance = lblEditace_Datum_Appearance
        Me.lblEditace_Datum.AutoTranslate = False
        Me.lblEditace_Datum.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblEditace_Datum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblEditace_Datum.Location = New System.Drawing.Point(207, 33)
        Me.lblEditace_Datum.Name = "lblEditace_Datum"
        Me.lblEditace_Datum.Size = New System.Drawing.Size(198, 19)
        Me.lblEditace_Datum.TabIndex = 385
        Me.lblEditace_Datum.Text = "Label14"
        '
        'lblMena1
        '
        lblMena1_Appearance.TextHAlignAsString = "Left"
        lblMena1_Appearance.TextVAlignAsString = "Middle"
        Me.lblMena1.Appearance = lblMena1_Appearance
        Me.lblMena1.AutoTranslate = False
        Me.lblMena1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena1.Location = New System.Drawing.Point(348, 37)
        Me.lblMena1.Name = "lblMena1"
        Me.lblMena1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena1.Size = New System.Drawing.Size(44, 19)
        Me.lblMena1.TabIndex = 375
        Me.lblMena1.Text = "---"
        '
        'lblCena_Cenikova
        '
        lblCena_Cenikova_Appearance.FontData.BoldAsString = "True"
        lblCena_Cenikova_Appearance.FontData.Name = "Tahoma"
        lblCena_Cenikova_Appearance.TextHAlignAsString = "Right"
        lblCena_Cenikova_Appearance.TextVAlignAsString = "Middle"
        Me.lblCena_Cenikova.Appearance = lblCena_Cenikova_Appearance
        Me.lblCena_Cenikova.AutoTranslate = False
        Me.lblCena_Cenikova.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCena_Cenikova.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCena_Cenikova.Location = New System.Drawing.Point(207, 35)
        Me.lblCena_Cenikova.Name = "lblCena_Cenikova"
        Me.lblCena_Cenikova.Size = New System.Drawing.Size(135, 19)
        Me.lblCena_Cenikova.TabIndex = 374
        Me.lblCena_Cenikova.Text = "0"
        '
        'UltraLabel18
        '
        UltraLabel18_Appearance.TextHAlignAsString = "Right"
        UltraLabel18_Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel18.Appearance = UltraLabel18_Appearance
        Me.UltraLabel18.AutoTranslate = True
        Me.UltraLabel18.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel18.Location = New System.Drawing.Point(39, 35)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Size = New System.Drawing.Size(162, 19)
        Me.UltraLabel18.TabIndex = 372
        Me.UltraLabel18.Tag = ""
        Me.UltraLabel18.Text = "Nákupní cena :"
        '
        'nmPevnyNakup_Mena
        '
        nmPevnyNakup_Mena_Appearance.TextHAlignAsString = "Left"
        nmPevnyNakup_Mena_Appearance.TextVAlignAsString = "Middle"
        Me.nmPevnyNakup_Mena.Appearance = nmPevnyNakup_Mena_Appearance
        Me.nmPevnyNakup_Mena.AutoTranslate = False
        Me.nmPevnyNakup_Mena.BackColorInternal = System.Drawing.Color.Transparent
        Me.nmPevnyNakup_Mena.Cursor = System.Windows.Forms.Cursors.Default
        Me.nmPevnyNakup_Mena.ForeColor = System.Drawing.SystemColors.ControlText
        Me.nmPevnyNakup_Mena.Location = New System.Drawing.Point(348, 35)
        Me.nmPevnyNakup_Mena.Name = "nmPevnyNakup_Mena"
        Me.nmPevnyNakup_Mena.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nmPevnyNakup_Mena.Size = New System.Drawing.Size(44, 19)
        Me.nmPevnyNakup_Mena.TabIndex = 370
        Me.nmPevnyNakup_Mena.Text = "---"
        '
        'UltraLabel12
        '
        UltraLabel12_Appearance.TextHAlignAsString = "Right"
        UltraLabel12_Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = UltraLabel12_Appearance
        Me.UltraLabel12.AutoTranslate = True
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Location = New System.Drawing.Point(39, 57)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(162, 14)
        Me.UltraLabel12.TabIndex = 368
        Me.UltraLabel12.Tag = "<LS:334#>"
        Me.UltraLabel12.Text = "Skladová cena :"
        '
        'lblSkladovaCena
        '
        lblSkladovaCena_Appearance.FontData.BoldAsString = "False"
        lblSkladovaCena_Appearance.FontData.Name = "Tahoma"
        lblSkladovaCena_Appearance.TextHAlignAsString = "Right"
        lblSkladovaCena_Appearance.TextVAlignAsString = "Middle"
        Me.lblSkladovaCena.Appearance = lblSkladovaCena_Appearance
        Me.lblSkladovaCena.AutoTranslate = False
        Me.lblSkladovaCena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSkladovaCena.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSkladovaCena.Location = New System.Drawing.Point(207, 54)
        Me.lblSkladovaCena.Name = "lblSkladovaCena"
        Me.lblSkladovaCena.Size = New System.Drawing.Size(135, 19)
        Me.lblSkladovaCena.TabIndex = 369
        Me.lblSkladovaCena.Text = "Label14"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 448)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(417, 44)
        Me.Panel1.TabIndex = 367
        '
        'nm_Rabat_Procenta
        '
        Me.nm_Rabat_Procenta.AcceptNegative = False
        nm_Rabat_Procenta_Appearance.BorderColor = System.Drawing.Color.Silver
        Me.nm_Rabat_Procenta.Appearance = nm_Rabat_Procenta_Appearance
        Me.nm_Rabat_Procenta.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Rabat_Procenta.FormatString = "####0.00"
        Me.nm_Rabat_Procenta.IsCurrencyEditor = False
        Me.nm_Rabat_Procenta.Location = New System.Drawing.Point(253, 58)
        Me.nm_Rabat_Procenta.MaskInput = "nnnn.nn"
        Me.nm_Rabat_Procenta.MaxValue = CType(2000, Decimal)
        Me.nm_Rabat_Procenta.MinValue = CType(-2000, Decimal)
        Me.nm_Rabat_Procenta.Name = "nm_Rabat_Procenta"
        Me.nm_Rabat_Procenta.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Rabat_Procenta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Rabat_Procenta.Size = New System.Drawing.Size(89, 19)
        Me.nm_Rabat_Procenta.SpinIncrement = CType(1, Decimal)
        Me.nm_Rabat_Procenta.TabIndex = 0
        '
        'Edit_Skupina_Fill_Panel
        '
        Me.Edit_Skupina_Fill_Panel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.Panel4)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.pnNakup)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.Panel3)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.Panel1)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.Panel5)
        Me.Edit_Skupina_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Edit_Skupina_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Edit_Skupina_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Edit_Skupina_Fill_Panel.Name = "Edit_Skupina_Fill_Panel"
        Me.Edit_Skupina_Fill_Panel.Size = New System.Drawing.Size(417, 492)
        Me.Edit_Skupina_Fill_Panel.TabIndex = 2
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.ILabel7)
        Me.Panel4.Controls.Add(Me.UltraLabel8)
        Me.Panel4.Controls.Add(Me.lblEditace_Zpusob)
        Me.Panel4.Controls.Add(Me.UltraLabel6)
        Me.Panel4.Controls.Add(Me.lblEditace_Uzivatel)
        Me.Panel4.Controls.Add(Me.UltraLabel3)
        Me.Panel4.Controls.Add(Me.lblEditace_Datum)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 343)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(417, 105)
        Me.Panel4.TabIndex = 398
        '
        'ILabel7
        '
        ILabel7_Appearance.BackColor = System.Drawing.Color.Gainsboro
        ILabel7_Appearance.TextVAlignAsString = "Middle"
        Me.ILabel7.Appearance = ILabel7_Appearance
        Me.ILabel7.AutoTranslate = True
        Me.ILabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel7.Location = New System.Drawing.Point(0, 0)
        Me.ILabel7.Name = "ILabel7"
        Me.ILabel7.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel7.Size = New System.Drawing.Size(417, 20)
        Me.ILabel7.TabIndex = 397
        Me.ILabel7.Text = "Informace o změnách"
        '
        'pnNakup
        '
        Me.pnNakup.Controls.Add(Me.lblKurzLabel)
        Me.pnNakup.Controls.Add(Me.lblKurz)
        Me.pnNakup.Controls.Add(Me.ILabel5)
        Me.pnNakup.Controls.Add(Me.lblCena_PosledniNakup_Mena)
        Me.pnNakup.Controls.Add(Me.UltraLabel4)
        Me.pnNakup.Controls.Add(Me.lblPosledniNakup)
        Me.pnNakup.Controls.Add(Me.lblCena_Cenikova)
        Me.pnNakup.Controls.Add(Me.lblCena_SkladovaCena_Mena)
        Me.pnNakup.Controls.Add(Me.UltraLabel18)
        Me.pnNakup.Controls.Add(Me.nmPevnyNakup_Mena)
        Me.pnNakup.Controls.Add(Me.UltraLabel12)
        Me.pnNakup.Controls.Add(Me.lblSkladovaCena)
        Me.pnNakup.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnNakup.Location = New System.Drawing.Point(0, 212)
        Me.pnNakup.Name = "pnNakup"
        Me.pnNakup.Size = New System.Drawing.Size(417, 131)
        Me.pnNakup.TabIndex = 396
        '
        'lblKurzLabel
        '
        lblKurzLabel_Appearance.TextHAlignAsString = "Right"
        lblKurzLabel_Appearance.TextVAlignAsString = "Middle"
        Me.lblKurzLabel.Appearance = lblKurzLabel_Appearance
        Me.lblKurzLabel.AutoTranslate = True
        Me.lblKurzLabel.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKurzLabel.Location = New System.Drawing.Point(39, 96)
        Me.lblKurzLabel.Name = "lblKurzLabel"
        Me.lblKurzLabel.Size = New System.Drawing.Size(162, 14)
        Me.lblKurzLabel.TabIndex = 385
        Me.lblKurzLabel.Tag = ""
        Me.lblKurzLabel.Text = "Použitý kurz:"
        '
        'lblKurz
        '
        lblKurz_Appearance.FontData.BoldAsString = "False"
        lblKurz_Appearance.FontData.Name = "Tahoma"
        lblKurz_Appearance.TextHAlignAsString = "Right"
        lblKurz_Appearance.TextVAlignAsString = "Middle"
        Me.lblKurz.Appearance = lblKurz_Appearance
        Me.lblKurz.AutoTranslate = False
        Me.lblKurz.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKurz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblKurz.Location = New System.Drawing.Point(207, 96)
        Me.lblKurz.Name = "lblKurz"
        Me.lblKurz.Size = New System.Drawing.Size(135, 19)
        Me.lblKurz.TabIndex = 386
        Me.lblKurz.Text = "lblKurz"
        '
        'ILabel5
        '
        ILabel5_Appearance.BackColor = System.Drawing.Color.Gainsboro
        ILabel5_Appearance.TextVAlignAsString = "Middle"
        Me.ILabel5.Appearance = ILabel5_Appearance
        Me.ILabel5.AutoTranslate = True
        Me.ILabel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel5.Location = New System.Drawing.Point(0, 0)
        Me.ILabel5.Name = "ILabel5"
        Me.ILabel5.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel5.Size = New System.Drawing.Size(417, 20)
        Me.ILabel5.TabIndex = 384
        Me.ILabel5.Text = "Nákupní cena"
        '
        'lblCena_SkladovaCena_Mena
        '
        lblCena_SkladovaCena_Mena_Appearance.TextHAlignAsString = "Left"
        lblCena_SkladovaCena_Mena_Appearance.TextVAlignAsString = "Middle"
        Me.lblCena_SkladovaCena_Mena.Appearance = lblCena_SkladovaCena_Mena_Appearance
        Me.lblCena_SkladovaCena_Mena.AutoTranslate = False
        Me.lblCena_SkladovaCena_Mena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCena_SkladovaCena_Mena.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCena_SkladovaCena_Mena.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCena_SkladovaCena_Mena.Location = New System.Drawing.Point(348, 54)
        Me.lblCena_SkladovaCena_Mena.Name = "lblCena_SkladovaCena_Mena"
        Me.lblCena_SkladovaCena_Mena.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCena_SkladovaCena_Mena.Size = New System.Drawing.Size(44, 19)
        Me.lblCena_SkladovaCena_Mena.TabIndex = 373
        Me.lblCena_SkladovaCena_Mena.Text = "---"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.PGPodilLabel2)
        Me.Panel3.Controls.Add(Me.PGPodilLabel1)
        Me.Panel3.Controls.Add(Me.PGPodil)
        Me.Panel3.Controls.Add(Me.ILabel6)
        Me.Panel3.Controls.Add(Me.ILabel3)
        Me.Panel3.Controls.Add(Me.lblMarzeLabel1)
        Me.Panel3.Controls.Add(Me.lblMarze)
        Me.Panel3.Controls.Add(Me.lblMarzeLabel2)
        Me.Panel3.Controls.Add(Me.ILabel2)
        Me.Panel3.Controls.Add(Me.lblMOC)
        Me.Panel3.Controls.Add(Me.lblMena4)
        Me.Panel3.Controls.Add(Me.lblMena3)
        Me.Panel3.Controls.Add(Me.lblMena1)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.nm_ProdejniCena)
        Me.Panel3.Controls.Add(Me.nm_Rabat_Castka)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.nm_Rabat_Procenta)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 33)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(417, 179)
        Me.Panel3.TabIndex = 397
        '
        'PGPodilLabel2
        '
        PGPodilLabel2_Appearance.TextHAlignAsString = "Left"
        PGPodilLabel2_Appearance.TextVAlignAsString = "Middle"
        Me.PGPodilLabel2.Appearance = PGPodilLabel2_Appearance
        Me.PGPodilLabel2.AutoTranslate = False
        Me.PGPodilLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.PGPodilLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.PGPodilLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PGPodilLabel2.Location = New System.Drawing.Point(328, 150)
        Me.PGPodilLabel2.Name = "PGPodilLabel2"
        Me.PGPodilLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PGPodilLabel2.Size = New System.Drawing.Size(77, 19)
        Me.PGPodilLabel2.TabIndex = 399
        Me.PGPodilLabel2.Text = "Zákazník"
        '
        'PGPodilLabel1
        '
        PGPodilLabel1_Appearance.TextHAlignAsString = "Right"
        PGPodilLabel1_Appearance.TextVAlignAsString = "Middle"
        Me.PGPodilLabel1.Appearance = PGPodilLabel1_Appearance
        Me.PGPodilLabel1.AutoTranslate = False
        Me.PGPodilLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.PGPodilLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PGPodilLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PGPodilLabel1.Location = New System.Drawing.Point(12, 150)
        Me.PGPodilLabel1.Name = "PGPodilLabel1"
        Me.PGPodilLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PGPodilLabel1.Size = New System.Drawing.Size(77, 19)
        Me.PGPodilLabel1.TabIndex = 398
        Me.PGPodilLabel1.Text = "Firma"
        '
        'PGPodil
        '
        PGPodil_Appearance.BackColor = System.Drawing.Color.Gold
        PGPodil_Appearance.BorderColor = System.Drawing.Color.DarkGray
        Me.PGPodil.Appearance = PGPodil_Appearance
        Me.PGPodil.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        PGPodil_FillAppearance.BackColor = System.Drawing.Color.DodgerBlue
        Me.PGPodil.FillAppearance = PGPodil_FillAppearance
        Me.PGPodil.Location = New System.Drawing.Point(95, 155)
        Me.PGPodil.Name = "PGPodil"
        Me.PGPodil.Size = New System.Drawing.Size(227, 10)
        Me.PGPodil.TabIndex = 397
        Me.PGPodil.Text = "[Formatted]"
        Me.PGPodil.TextVisible = False
        Me.PGPodil.UseAppStyling = False
        Me.PGPodil.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.PGPodil.Value = 60
        '
        'ILabel6
        '
        ILabel6_Appearance.BackColor = System.Drawing.Color.Gainsboro
        ILabel6_Appearance.TextVAlignAsString = "Middle"
        Me.ILabel6.Appearance = ILabel6_Appearance
        Me.ILabel6.AutoTranslate = True
        Me.ILabel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel6.Location = New System.Drawing.Point(0, 0)
        Me.ILabel6.Name = "ILabel6"
        Me.ILabel6.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel6.Size = New System.Drawing.Size(417, 20)
        Me.ILabel6.TabIndex = 396
        Me.ILabel6.Text = "Prodejní cena"
        '
        'ILabel3
        '
        ILabel3_Appearance.TextHAlignAsString = "Left"
        ILabel3_Appearance.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = ILabel3_Appearance
        Me.ILabel3.AutoTranslate = False
        Me.ILabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel3.Location = New System.Drawing.Point(348, 58)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel3.Size = New System.Drawing.Size(44, 19)
        Me.ILabel3.TabIndex = 395
        Me.ILabel3.Text = "%"
        '
        'lblMarzeLabel1
        '
        lblMarzeLabel1_Appearance.TextHAlignAsString = "Right"
        lblMarzeLabel1_Appearance.TextVAlignAsString = "Middle"
        Me.lblMarzeLabel1.Appearance = lblMarzeLabel1_Appearance
        Me.lblMarzeLabel1.AutoTranslate = True
        Me.lblMarzeLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMarzeLabel1.Location = New System.Drawing.Point(39, 124)
        Me.lblMarzeLabel1.Name = "lblMarzeLabel1"
        Me.lblMarzeLabel1.Size = New System.Drawing.Size(162, 19)
        Me.lblMarzeLabel1.TabIndex = 393
        Me.lblMarzeLabel1.Tag = ""
        Me.lblMarzeLabel1.Text = "Marže (%):"
        '
        'lblMarze
        '
        lblMarze_Appearance.FontData.BoldAsString = "True"
        lblMarze_Appearance.FontData.Name = "Tahoma"
        lblMarze_Appearance.TextHAlignAsString = "Right"
        lblMarze_Appearance.TextVAlignAsString = "Middle"
        Me.lblMarze.Appearance = lblMarze_Appearance
        Me.lblMarze.AutoTranslate = False
        Me.lblMarze.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMarze.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblMarze.Location = New System.Drawing.Point(207, 123)
        Me.lblMarze.Name = "lblMarze"
        Me.lblMarze.Size = New System.Drawing.Size(135, 20)
        Me.lblMarze.TabIndex = 394
        Me.lblMarze.Text = "ILabel3"
        '
        'lblMarzeLabel2
        '
        lblMarzeLabel2_Appearance.TextHAlignAsString = "Left"
        lblMarzeLabel2_Appearance.TextVAlignAsString = "Middle"
        Me.lblMarzeLabel2.Appearance = lblMarzeLabel2_Appearance
        Me.lblMarzeLabel2.AutoTranslate = False
        Me.lblMarzeLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMarzeLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMarzeLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMarzeLabel2.Location = New System.Drawing.Point(348, 124)
        Me.lblMarzeLabel2.Name = "lblMarzeLabel2"
        Me.lblMarzeLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMarzeLabel2.Size = New System.Drawing.Size(44, 19)
        Me.lblMarzeLabel2.TabIndex = 392
        Me.lblMarzeLabel2.Text = "%"
        '
        'ILabel2
        '
        ILabel2_Appearance.TextHAlignAsString = "Right"
        ILabel2_Appearance.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = ILabel2_Appearance
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel2.Location = New System.Drawing.Point(39, 36)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(162, 14)
        Me.ILabel2.TabIndex = 390
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Pultová cena (MOC)"
        '
        'lblMOC
        '
        lblMOC_Appearance.FontData.BoldAsString = "True"
        lblMOC_Appearance.FontData.Name = "Tahoma"
        lblMOC_Appearance.TextHAlignAsString = "Right"
        lblMOC_Appearance.TextVAlignAsString = "Middle"
        Me.lblMOC.Appearance = lblMOC_Appearance
        Me.lblMOC.AutoTranslate = False
        Me.lblMOC.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblMOC.Location = New System.Drawing.Point(207, 36)
        Me.lblMOC.Name = "lblMOC"
        Me.lblMOC.Size = New System.Drawing.Size(135, 19)
        Me.lblMOC.TabIndex = 391
        Me.lblMOC.Text = "ILabel3"
        '
        'Label6
        '
        Label6_Appearance.TextHAlignAsString = "Right"
        Label6_Appearance.TextVAlignAsString = "Middle"
        Me.Label6.Appearance = Label6_Appearance
        Me.Label6.AutoTranslate = True
        Me.Label6.Location = New System.Drawing.Point(30, 103)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(171, 18)
        Me.Label6.TabIndex = 55
        Me.Label6.Tag = "<LS:340#>"
        Me.Label6.Text = "Požadovaná prodejní cena :"
        '
        'nm_ProdejniCena
        '
        Me.nm_ProdejniCena.AcceptNegative = False
        nm_ProdejniCena_Appearance.BorderColor = System.Drawing.Color.Silver
        Me.nm_ProdejniCena.Appearance = nm_ProdejniCena_Appearance
        Me.nm_ProdejniCena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        nm_ProdejniCena_ButtonLeft_Appearance.Image = My.Resources.Resources.Wizard
        nm_ProdejniCena_ButtonLeft_Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        nm_ProdejniCena_ButtonLeft_Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
        nm_ProdejniCena_ButtonLeft_Appearance.TextHAlignAsString = "Center"
        nm_ProdejniCena_ButtonLeft.Appearance = nm_ProdejniCena_ButtonLeft_Appearance
        nm_ProdejniCena_ButtonLeft.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        nm_ProdejniCena_ButtonLeft.Key = "Set"
        nm_ProdejniCena_ButtonLeft.Visible = False
        Me.nm_ProdejniCena.ButtonsLeft.Add(nm_ProdejniCena_ButtonLeft)
        Me.nm_ProdejniCena.FormatString = "# ### ##0.00"
        Me.nm_ProdejniCena.IsCurrencyEditor = True
        Me.nm_ProdejniCena.Location = New System.Drawing.Point(207, 100)
        Me.nm_ProdejniCena.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_ProdejniCena.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_ProdejniCena.MaskInput = "nnnnnnnn.nn"
        Me.nm_ProdejniCena.Name = "nm_ProdejniCena"
        Me.nm_ProdejniCena.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_ProdejniCena.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_ProdejniCena.Size = New System.Drawing.Size(135, 19)
        Me.nm_ProdejniCena.TabIndex = 2
        '
        'nm_Rabat_Castka
        '
        Me.nm_Rabat_Castka.AcceptNegative = False
        nm_Rabat_Castka_Appearance.BorderColor = System.Drawing.Color.Silver
        Me.nm_Rabat_Castka.Appearance = nm_Rabat_Castka_Appearance
        Me.nm_Rabat_Castka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Rabat_Castka.FormatString = "# ### ##0.00"
        Me.nm_Rabat_Castka.IsCurrencyEditor = True
        Me.nm_Rabat_Castka.Location = New System.Drawing.Point(207, 79)
        Me.nm_Rabat_Castka.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_Rabat_Castka.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_Rabat_Castka.MaskInput = "nnnnnnnn.nn"
        Me.nm_Rabat_Castka.Name = "nm_Rabat_Castka"
        Me.nm_Rabat_Castka.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Rabat_Castka.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Rabat_Castka.Size = New System.Drawing.Size(135, 19)
        Me.nm_Rabat_Castka.TabIndex = 1
        '
        'Label5
        '
        Label5_Appearance.TextHAlignAsString = "Right"
        Label5_Appearance.TextVAlignAsString = "Middle"
        Me.Label5.Appearance = Label5_Appearance
        Me.Label5.AutoTranslate = True
        Me.Label5.Location = New System.Drawing.Point(31, 83)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(171, 18)
        Me.Label5.TabIndex = 50
        Me.Label5.Tag = "<LS:339#>"
        Me.Label5.Text = "Rabat z pultové ceny (částka) :"
        '
        'Label4
        '
        Label4_Appearance.TextHAlignAsString = "Right"
        Label4_Appearance.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = Label4_Appearance
        Me.Label4.AutoTranslate = True
        Me.Label4.Location = New System.Drawing.Point(30, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(171, 18)
        Me.Label4.TabIndex = 23
        Me.Label4.Tag = "<LS:338#>"
        Me.Label4.Text = "Rabat z pultové ceny (%) :"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.lblArea)
        Me.Panel5.Controls.Add(Me.lblMena2)
        Me.Panel5.Controls.Add(Me.UltraLabel1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(417, 33)
        Me.Panel5.TabIndex = 401
        '
        'lblMena2
        '
        lblMena2_Appearance.FontData.BoldAsString = "True"
        lblMena2_Appearance.FontData.SizeInPoints = 10.0!
        lblMena2_Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        lblMena2_Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
        lblMena2_Appearance.TextHAlignAsString = "Center"
        lblMena2_Appearance.TextVAlignAsString = "Middle"
        Me.lblMena2.Appearance = lblMena2_Appearance
        Me.lblMena2.AutoTranslate = False
        Me.lblMena2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena2.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblMena2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena2.Location = New System.Drawing.Point(162, 0)
        Me.lblMena2.Name = "lblMena2"
        Me.lblMena2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena2.Size = New System.Drawing.Size(44, 33)
        Me.lblMena2.TabIndex = 381
        Me.lblMena2.Text = "---"
        '
        'frmEditGroupPrice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(417, 492)
        Me.Controls.Add(Me.Edit_Skupina_Fill_Panel)
        Me.Name = "frmEditGroupPrice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Upravit cenu/slevu"
        Me.Panel1.ResumeLayout(False)
        CType(Me.nm_Rabat_Procenta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Edit_Skupina_Fill_Panel.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.pnNakup.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.nm_ProdejniCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Rabat_Castka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents lblEditace_Zpusob As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents lblEditace_Uzivatel As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Public WithEvents lblCena_PosledniNakup_Mena As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents lblPosledniNakup As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents lblArea As Ixleza.Controls.ILabel
    Public WithEvents lblMena4 As Ixleza.Controls.ILabel
    Public WithEvents lblMena3 As Ixleza.Controls.ILabel
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents lblEditace_Datum As Ixleza.Controls.ILabel
    Public WithEvents lblMena1 As Ixleza.Controls.ILabel
    Friend WithEvents lblCena_Cenikova As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel18 As Ixleza.Controls.ILabel
    Public WithEvents nmPevnyNakup_Mena As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel12 As Ixleza.Controls.ILabel
    Friend WithEvents lblSkladovaCena As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents nm_Rabat_Procenta As Ixleza.Controls.INumericEditor
    Friend WithEvents Edit_Skupina_Fill_Panel As System.Windows.Forms.Panel
    Public WithEvents lblCena_SkladovaCena_Mena As Ixleza.Controls.ILabel
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents nm_ProdejniCena As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Rabat_Castka As Ixleza.Controls.INumericEditor
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents lblMOC As Ixleza.Controls.ILabel
    Friend WithEvents lblMarzeLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents lblMarze As Ixleza.Controls.ILabel
    Public WithEvents lblMarzeLabel2 As Ixleza.Controls.ILabel
    Public WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ILabel7 As Ixleza.Controls.ILabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ILabel6 As Ixleza.Controls.ILabel
    Friend WithEvents pnNakup As System.Windows.Forms.Panel
    Friend WithEvents ILabel5 As Ixleza.Controls.ILabel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Public WithEvents lblMena2 As Ixleza.Controls.ILabel
    Friend WithEvents lblKurzLabel As Ixleza.Controls.ILabel
    Friend WithEvents lblKurz As Ixleza.Controls.ILabel
    Friend WithEvents PGPodil As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Public WithEvents PGPodilLabel2 As Ixleza.Controls.ILabel
    Public WithEvents PGPodilLabel1 As Ixleza.Controls.ILabel
End Class
