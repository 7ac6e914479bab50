<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditGroupEndPrice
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Set")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Edit_Skupina_Fill_Panel = New System.Windows.Forms.Panel
        Me.chkZamekMarze = New Ixleza.Controls.IStandardCheckBox
        Me.nmMarze = New Ixleza.Controls.INumericEditor
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.lblMena1 = New Ixleza.Controls.ILabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.nm_Pultova_Cena = New Ixleza.Controls.INumericEditor
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.ILabel6 = New Ixleza.Controls.ILabel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.lblArea = New Ixleza.Controls.ILabel
        Me.lblMena2 = New Ixleza.Controls.ILabel
        Me.ILabel8 = New Ixleza.Controls.ILabel
        Me.pnNakup = New System.Windows.Forms.Panel
        Me.lblKurzLabel = New Ixleza.Controls.ILabel
        Me.lblKurz = New Ixleza.Controls.ILabel
        Me.ILabel5 = New Ixleza.Controls.ILabel
        Me.lblMena5 = New Ixleza.Controls.ILabel
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.lblPosledniNakup = New Ixleza.Controls.ILabel
        Me.lblCena_Cenikova = New Ixleza.Controls.ILabel
        Me.lblMena4 = New Ixleza.Controls.ILabel
        Me.ILabel9 = New Ixleza.Controls.ILabel
        Me.lblMena3 = New Ixleza.Controls.ILabel
        Me.ILabel11 = New Ixleza.Controls.ILabel
        Me.lblSkladovaCena = New Ixleza.Controls.ILabel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.ILabel7 = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.lblEditace_Zpusob = New Ixleza.Controls.ILabel
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.lblEditace_Uzivatel = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.lblEditace_Datum = New Ixleza.Controls.ILabel
        Me.Edit_Skupina_Fill_Panel.SuspendLayout()
        CType(Me.chkZamekMarze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMarze, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.nm_Pultova_Cena, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.pnNakup.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Edit_Skupina_Fill_Panel
        '
        Me.Edit_Skupina_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.Panel4)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.pnNakup)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.Panel3)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.Panel5)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.Panel1)
        Me.Edit_Skupina_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Edit_Skupina_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Edit_Skupina_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Edit_Skupina_Fill_Panel.Name = "Edit_Skupina_Fill_Panel"
        Me.Edit_Skupina_Fill_Panel.Size = New System.Drawing.Size(447, 422)
        Me.Edit_Skupina_Fill_Panel.TabIndex = 1
        '
        'chkZamekMarze
        '
        Me.chkZamekMarze.AutoTranslate = True
        Me.chkZamekMarze.Location = New System.Drawing.Point(347, 40)
        Me.chkZamekMarze.Name = "chkZamekMarze"
        Me.chkZamekMarze.Size = New System.Drawing.Size(82, 19)
        Me.chkZamekMarze.TabIndex = 395
        Me.chkZamekMarze.Text = "Zamknout"
        '
        'nmMarze
        '
        Me.nmMarze.AcceptNegative = False
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.nmMarze.Appearance = Appearance1
        Me.nmMarze.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmMarze.FormatString = "####0.00"
        Me.nmMarze.IsCurrencyEditor = False
        Me.nmMarze.Location = New System.Drawing.Point(251, 40)
        Me.nmMarze.MaskInput = "nnnn.nn"
        Me.nmMarze.MaxValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.nmMarze.MinValue = New Decimal(New Integer() {2000, 0, 0, -2147483648})
        Me.nmMarze.Name = "nmMarze"
        Me.nmMarze.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmMarze.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmMarze.Size = New System.Drawing.Size(90, 19)
        Me.nmMarze.SpinIncrement = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nmMarze.TabIndex = 0
        '
        'UltraLabel7
        '
        Appearance27.TextHAlignAsString = "Right"
        Me.UltraLabel7.Appearance = Appearance27
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.Location = New System.Drawing.Point(29, 42)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(171, 18)
        Me.UltraLabel7.TabIndex = 393
        Me.UltraLabel7.Tag = ""
        Me.UltraLabel7.Text = "Marže k pultové ceně (%) :"
        '
        'lblMena1
        '
        Appearance24.TextHAlignAsString = "Left"
        Me.lblMena1.Appearance = Appearance24
        Me.lblMena1.AutoTranslate = False
        Me.lblMena1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena1.Location = New System.Drawing.Point(347, 61)
        Me.lblMena1.Name = "lblMena1"
        Me.lblMena1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena1.Size = New System.Drawing.Size(44, 19)
        Me.lblMena1.TabIndex = 375
        Me.lblMena1.Text = "---"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 378)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(447, 44)
        Me.Panel1.TabIndex = 367
        '
        'UltraLabel2
        '
        Appearance26.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance26.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel2.Appearance = Appearance26
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(447, 1)
        Me.UltraLabel2.TabIndex = 8
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(363, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 22
        Me.BtnStorno.Tag = "<LS:345#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance25.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance25
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(285, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 21
        Me.BtnOK.Tag = "<LS:344#>"
        Me.BtnOK.Text = "Uložit"
        '
        'nm_Pultova_Cena
        '
        Me.nm_Pultova_Cena.AcceptNegative = False
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.nm_Pultova_Cena.Appearance = Appearance23
        Me.nm_Pultova_Cena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance20.Image = My.Resources.Wizard
        Appearance20.ImageHAlign = Infragistics.Win.HAlign.Center
        EditorButton1.Appearance = Appearance20
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        EditorButton1.Key = "Set"
        Me.nm_Pultova_Cena.ButtonsLeft.Add(EditorButton1)
        Me.nm_Pultova_Cena.FormatString = "# ### ##0.00"
        Me.nm_Pultova_Cena.IsCurrencyEditor = True
        Me.nm_Pultova_Cena.Location = New System.Drawing.Point(206, 61)
        Me.nm_Pultova_Cena.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_Pultova_Cena.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_Pultova_Cena.MaskInput = "nnnnnnnn.nn"
        Me.nm_Pultova_Cena.Name = "nm_Pultova_Cena"
        Me.nm_Pultova_Cena.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Pultova_Cena.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Pultova_Cena.Size = New System.Drawing.Size(135, 19)
        Me.nm_Pultova_Cena.TabIndex = 1
        '
        'Label3
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance8
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(30, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(171, 18)
        Me.Label3.TabIndex = 47
        Me.Label3.Tag = "<LS:337#>"
        Me.Label3.Text = "Pultová cena položky :"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.ILabel6)
        Me.Panel3.Controls.Add(Me.UltraLabel7)
        Me.Panel3.Controls.Add(Me.chkZamekMarze)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.nmMarze)
        Me.Panel3.Controls.Add(Me.nm_Pultova_Cena)
        Me.Panel3.Controls.Add(Me.lblMena1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 33)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(447, 99)
        Me.Panel3.TabIndex = 402
        '
        'ILabel6
        '
        Appearance6.BackColor = System.Drawing.Color.Gainsboro
        Appearance6.TextVAlignAsString = "Middle"
        Me.ILabel6.Appearance = Appearance6
        Me.ILabel6.AutoTranslate = True
        Me.ILabel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel6.Location = New System.Drawing.Point(0, 0)
        Me.ILabel6.Name = "ILabel6"
        Me.ILabel6.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel6.Size = New System.Drawing.Size(447, 20)
        Me.ILabel6.TabIndex = 396
        Me.ILabel6.Text = "Prodejní cena"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.lblArea)
        Me.Panel5.Controls.Add(Me.lblMena2)
        Me.Panel5.Controls.Add(Me.ILabel8)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(447, 33)
        Me.Panel5.TabIndex = 403
        '
        'lblArea
        '
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.FontData.Name = "Tahoma"
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblArea.Appearance = Appearance7
        Me.lblArea.AutoTranslate = False
        Me.lblArea.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblArea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblArea.Location = New System.Drawing.Point(206, 0)
        Me.lblArea.Name = "lblArea"
        Me.lblArea.Padding = New System.Drawing.Size(5, 0)
        Me.lblArea.Size = New System.Drawing.Size(241, 33)
        Me.lblArea.TabIndex = 380
        Me.lblArea.Text = "Label14"
        '
        'lblMena2
        '
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.FontData.SizeInPoints = 10.0!
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance4.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance4.TextHAlignAsString = "Center"
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblMena2.Appearance = Appearance4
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
        'ILabel8
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.ILabel8.Appearance = Appearance5
        Me.ILabel8.AutoTranslate = True
        Me.ILabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel8.Dock = System.Windows.Forms.DockStyle.Left
        Me.ILabel8.Location = New System.Drawing.Point(0, 0)
        Me.ILabel8.Name = "ILabel8"
        Me.ILabel8.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel8.Size = New System.Drawing.Size(162, 33)
        Me.ILabel8.TabIndex = 379
        Me.ILabel8.Tag = "<LS:336#>"
        Me.ILabel8.Text = "Regionální ceník :"
        '
        'pnNakup
        '
        Me.pnNakup.Controls.Add(Me.lblKurzLabel)
        Me.pnNakup.Controls.Add(Me.lblKurz)
        Me.pnNakup.Controls.Add(Me.ILabel5)
        Me.pnNakup.Controls.Add(Me.lblMena5)
        Me.pnNakup.Controls.Add(Me.ILabel2)
        Me.pnNakup.Controls.Add(Me.lblPosledniNakup)
        Me.pnNakup.Controls.Add(Me.lblCena_Cenikova)
        Me.pnNakup.Controls.Add(Me.lblMena4)
        Me.pnNakup.Controls.Add(Me.ILabel9)
        Me.pnNakup.Controls.Add(Me.lblMena3)
        Me.pnNakup.Controls.Add(Me.ILabel11)
        Me.pnNakup.Controls.Add(Me.lblSkladovaCena)
        Me.pnNakup.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnNakup.Location = New System.Drawing.Point(0, 132)
        Me.pnNakup.Name = "pnNakup"
        Me.pnNakup.Size = New System.Drawing.Size(447, 131)
        Me.pnNakup.TabIndex = 404
        '
        'lblKurzLabel
        '
        Appearance21.TextHAlignAsString = "Right"
        Me.lblKurzLabel.Appearance = Appearance21
        Me.lblKurzLabel.AutoTranslate = True
        Me.lblKurzLabel.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKurzLabel.Location = New System.Drawing.Point(39, 98)
        Me.lblKurzLabel.Name = "lblKurzLabel"
        Me.lblKurzLabel.Size = New System.Drawing.Size(162, 14)
        Me.lblKurzLabel.TabIndex = 385
        Me.lblKurzLabel.Tag = ""
        Me.lblKurzLabel.Text = "Použitý kurz:"
        '
        'lblKurz
        '
        Appearance14.FontData.BoldAsString = "False"
        Appearance14.FontData.Name = "Tahoma"
        Appearance14.TextHAlignAsString = "Right"
        Me.lblKurz.Appearance = Appearance14
        Me.lblKurz.AutoTranslate = False
        Me.lblKurz.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKurz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblKurz.Location = New System.Drawing.Point(207, 98)
        Me.lblKurz.Name = "lblKurz"
        Me.lblKurz.Size = New System.Drawing.Size(135, 19)
        Me.lblKurz.TabIndex = 386
        Me.lblKurz.Text = "lblKurz"
        '
        'ILabel5
        '
        Appearance2.BackColor = System.Drawing.Color.Gainsboro
        Appearance2.TextVAlignAsString = "Middle"
        Me.ILabel5.Appearance = Appearance2
        Me.ILabel5.AutoTranslate = True
        Me.ILabel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel5.Location = New System.Drawing.Point(0, 0)
        Me.ILabel5.Name = "ILabel5"
        Me.ILabel5.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel5.Size = New System.Drawing.Size(447, 20)
        Me.ILabel5.TabIndex = 384
        Me.ILabel5.Text = "Nákupní cena"
        '
        'lblMena5
        '
        Appearance3.TextHAlignAsString = "Left"
        Me.lblMena5.Appearance = Appearance3
        Me.lblMena5.AutoTranslate = False
        Me.lblMena5.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena5.Location = New System.Drawing.Point(348, 73)
        Me.lblMena5.Name = "lblMena5"
        Me.lblMena5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena5.Size = New System.Drawing.Size(44, 19)
        Me.lblMena5.TabIndex = 383
        Me.lblMena5.Text = "---"
        '
        'ILabel2
        '
        Appearance9.TextHAlignAsString = "Right"
        Me.ILabel2.Appearance = Appearance9
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel2.Location = New System.Drawing.Point(39, 73)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(162, 14)
        Me.ILabel2.TabIndex = 381
        Me.ILabel2.Tag = "<LS:335#>"
        Me.ILabel2.Text = "Poslední nákupní cena :"
        '
        'lblPosledniNakup
        '
        Appearance12.FontData.BoldAsString = "False"
        Appearance12.FontData.Name = "Tahoma"
        Appearance12.TextHAlignAsString = "Right"
        Me.lblPosledniNakup.Appearance = Appearance12
        Me.lblPosledniNakup.AutoTranslate = False
        Me.lblPosledniNakup.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPosledniNakup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPosledniNakup.Location = New System.Drawing.Point(207, 73)
        Me.lblPosledniNakup.Name = "lblPosledniNakup"
        Me.lblPosledniNakup.Size = New System.Drawing.Size(135, 19)
        Me.lblPosledniNakup.TabIndex = 382
        Me.lblPosledniNakup.Text = "ILabel3"
        '
        'lblCena_Cenikova
        '
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.FontData.Name = "Tahoma"
        Appearance17.TextHAlignAsString = "Right"
        Me.lblCena_Cenikova.Appearance = Appearance17
        Me.lblCena_Cenikova.AutoTranslate = False
        Me.lblCena_Cenikova.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCena_Cenikova.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCena_Cenikova.Location = New System.Drawing.Point(207, 35)
        Me.lblCena_Cenikova.Name = "lblCena_Cenikova"
        Me.lblCena_Cenikova.Size = New System.Drawing.Size(135, 19)
        Me.lblCena_Cenikova.TabIndex = 374
        Me.lblCena_Cenikova.Text = "0"
        '
        'lblMena4
        '
        Appearance28.TextHAlignAsString = "Left"
        Me.lblMena4.Appearance = Appearance28
        Me.lblMena4.AutoTranslate = False
        Me.lblMena4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena4.Location = New System.Drawing.Point(348, 54)
        Me.lblMena4.Name = "lblMena4"
        Me.lblMena4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena4.Size = New System.Drawing.Size(44, 19)
        Me.lblMena4.TabIndex = 373
        Me.lblMena4.Text = "---"
        '
        'ILabel9
        '
        Appearance29.TextHAlignAsString = "Right"
        Me.ILabel9.Appearance = Appearance29
        Me.ILabel9.AutoTranslate = True
        Me.ILabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel9.Location = New System.Drawing.Point(39, 35)
        Me.ILabel9.Name = "ILabel9"
        Me.ILabel9.Size = New System.Drawing.Size(162, 19)
        Me.ILabel9.TabIndex = 372
        Me.ILabel9.Tag = ""
        Me.ILabel9.Text = "Nákupní cena :"
        '
        'lblMena3
        '
        Appearance30.TextHAlignAsString = "Left"
        Me.lblMena3.Appearance = Appearance30
        Me.lblMena3.AutoTranslate = False
        Me.lblMena3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena3.Location = New System.Drawing.Point(348, 35)
        Me.lblMena3.Name = "lblMena3"
        Me.lblMena3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena3.Size = New System.Drawing.Size(44, 19)
        Me.lblMena3.TabIndex = 370
        Me.lblMena3.Text = "---"
        '
        'ILabel11
        '
        Appearance31.TextHAlignAsString = "Right"
        Me.ILabel11.Appearance = Appearance31
        Me.ILabel11.AutoTranslate = True
        Me.ILabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel11.Location = New System.Drawing.Point(39, 54)
        Me.ILabel11.Name = "ILabel11"
        Me.ILabel11.Size = New System.Drawing.Size(162, 14)
        Me.ILabel11.TabIndex = 368
        Me.ILabel11.Tag = "<LS:334#>"
        Me.ILabel11.Text = "Skladová cena :"
        '
        'lblSkladovaCena
        '
        Appearance15.FontData.BoldAsString = "False"
        Appearance15.FontData.Name = "Tahoma"
        Appearance15.TextHAlignAsString = "Right"
        Me.lblSkladovaCena.Appearance = Appearance15
        Me.lblSkladovaCena.AutoTranslate = False
        Me.lblSkladovaCena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSkladovaCena.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSkladovaCena.Location = New System.Drawing.Point(207, 54)
        Me.lblSkladovaCena.Name = "lblSkladovaCena"
        Me.lblSkladovaCena.Size = New System.Drawing.Size(135, 19)
        Me.lblSkladovaCena.TabIndex = 369
        Me.lblSkladovaCena.Text = "Label14"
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
        Me.Panel4.Location = New System.Drawing.Point(0, 263)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(447, 115)
        Me.Panel4.TabIndex = 405
        '
        'ILabel7
        '
        Appearance10.BackColor = System.Drawing.Color.Gainsboro
        Appearance10.TextVAlignAsString = "Middle"
        Me.ILabel7.Appearance = Appearance10
        Me.ILabel7.AutoTranslate = True
        Me.ILabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel7.Location = New System.Drawing.Point(0, 0)
        Me.ILabel7.Name = "ILabel7"
        Me.ILabel7.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel7.Size = New System.Drawing.Size(447, 20)
        Me.ILabel7.TabIndex = 397
        Me.ILabel7.Text = "Informace o změnách"
        '
        'UltraLabel8
        '
        Appearance19.TextHAlignAsString = "Right"
        Me.UltraLabel8.Appearance = Appearance19
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Location = New System.Drawing.Point(38, 75)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(162, 19)
        Me.UltraLabel8.TabIndex = 388
        Me.UltraLabel8.Tag = "<LS:343#>"
        Me.UltraLabel8.Text = "Poslední úprava (způsob) :"
        '
        'lblEditace_Zpusob
        '
        Appearance16.FontData.BoldAsString = "True"
        Appearance16.FontData.Name = "Tahoma"
        Appearance16.TextHAlignAsString = "Left"
        Me.lblEditace_Zpusob.Appearance = Appearance16
        Me.lblEditace_Zpusob.AutoTranslate = False
        Me.lblEditace_Zpusob.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblEditace_Zpusob.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblEditace_Zpusob.Location = New System.Drawing.Point(206, 75)
        Me.lblEditace_Zpusob.Name = "lblEditace_Zpusob"
        Me.lblEditace_Zpusob.Size = New System.Drawing.Size(198, 19)
        Me.lblEditace_Zpusob.TabIndex = 389
        Me.lblEditace_Zpusob.Text = "Label14"
        '
        'UltraLabel6
        '
        Appearance18.TextHAlignAsString = "Right"
        Me.UltraLabel6.Appearance = Appearance18
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Location = New System.Drawing.Point(38, 55)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(162, 19)
        Me.UltraLabel6.TabIndex = 386
        Me.UltraLabel6.Tag = "<LS:342#>"
        Me.UltraLabel6.Text = "Poslední úprava (uživatel) :"
        '
        'lblEditace_Uzivatel
        '
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.FontData.Name = "Tahoma"
        Appearance11.TextHAlignAsString = "Left"
        Me.lblEditace_Uzivatel.Appearance = Appearance11
        Me.lblEditace_Uzivatel.AutoTranslate = False
        Me.lblEditace_Uzivatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblEditace_Uzivatel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblEditace_Uzivatel.Location = New System.Drawing.Point(206, 55)
        Me.lblEditace_Uzivatel.Name = "lblEditace_Uzivatel"
        Me.lblEditace_Uzivatel.Size = New System.Drawing.Size(198, 19)
        Me.lblEditace_Uzivatel.TabIndex = 387
        Me.lblEditace_Uzivatel.Text = "Label14"
        '
        'UltraLabel3
        '
        Appearance22.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance22
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Location = New System.Drawing.Point(38, 36)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(162, 19)
        Me.UltraLabel3.TabIndex = 384
        Me.UltraLabel3.Tag = "<LS:341#>"
        Me.UltraLabel3.Text = "Poslední úprava (datum) :"
        '
        'lblEditace_Datum
        '
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.FontData.Name = "Tahoma"
        Appearance13.TextHAlignAsString = "Left"
        Me.lblEditace_Datum.Appearance = Appearance13
        Me.lblEditace_Datum.AutoTranslate = False
        Me.lblEditace_Datum.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblEditace_Datum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblEditace_Datum.Location = New System.Drawing.Point(206, 36)
        Me.lblEditace_Datum.Name = "lblEditace_Datum"
        Me.lblEditace_Datum.Size = New System.Drawing.Size(198, 19)
        Me.lblEditace_Datum.TabIndex = 385
        Me.lblEditace_Datum.Text = "Label14"
        '
        'frmEditGroupEndPrice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(447, 422)
        Me.Controls.Add(Me.Edit_Skupina_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEditGroupEndPrice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Upravit ceny"
        Me.Edit_Skupina_Fill_Panel.ResumeLayout(False)
        CType(Me.chkZamekMarze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMarze, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.nm_Pultova_Cena, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.pnNakup.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Edit_Skupina_Fill_Panel As System.Windows.Forms.Panel
    Public WithEvents lblMena1 As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents nm_Pultova_Cena As Ixleza.Controls.INumericEditor
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents chkZamekMarze As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents nmMarze As Ixleza.Controls.INumericEditor
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ILabel6 As Ixleza.Controls.ILabel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents lblArea As Ixleza.Controls.ILabel
    Public WithEvents lblMena2 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel8 As Ixleza.Controls.ILabel
    Friend WithEvents pnNakup As System.Windows.Forms.Panel
    Friend WithEvents lblKurzLabel As Ixleza.Controls.ILabel
    Friend WithEvents lblKurz As Ixleza.Controls.ILabel
    Friend WithEvents ILabel5 As Ixleza.Controls.ILabel
    Public WithEvents lblMena5 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents lblPosledniNakup As Ixleza.Controls.ILabel
    Friend WithEvents lblCena_Cenikova As Ixleza.Controls.ILabel
    Public WithEvents lblMena4 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel9 As Ixleza.Controls.ILabel
    Public WithEvents lblMena3 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel11 As Ixleza.Controls.ILabel
    Friend WithEvents lblSkladovaCena As Ixleza.Controls.ILabel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ILabel7 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents lblEditace_Zpusob As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents lblEditace_Uzivatel As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents lblEditace_Datum As Ixleza.Controls.ILabel
End Class
