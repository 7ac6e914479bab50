Partial Class Add_Cenik_Polozka
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena As Ixleza.Controls.ILabel
    Friend WithEvents txtPrefix As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents txtZnacka As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents TxtCiziKod As Ixleza.Controls.ITextEditor
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents nmMinOdber As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents txtNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Private components As System.ComponentModel.IContainer
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Cena As Ixleza.Controls.INumericEditor

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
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
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.nm_Cena = New Ixleza.Controls.INumericEditor()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.lblMena = New Ixleza.Controls.ILabel()
        Me.txtPrefix = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.txtZnacka = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.TxtCiziKod = New Ixleza.Controls.ITextEditor()
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.nmMinOdber = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.txtNazev = New Ixleza.Controls.ITextEditor()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        CType(Me.nm_Cena, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.txtPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZnacka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCiziKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMinOdber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(498, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:253#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(420, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:252#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Label1
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance2
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(193, 99)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(156, 33)
        Me.Label1.TabIndex = 262
        Me.Label1.Tag = "<LS:251#>"
        Me.Label1.Text = "Cena položky za MJ :"
        '
        'nm_Cena
        '
        Me.nm_Cena.AcceptNegative = False
        Appearance3.FontData.SizeInPoints = 14.0!
        Me.nm_Cena.Appearance = Appearance3
        Me.nm_Cena.AutoSize = False
        Me.nm_Cena.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Cena.FormatString = "## ### ##0.000"
        Me.nm_Cena.IsCurrencyEditor = False
        Me.nm_Cena.Location = New System.Drawing.Point(351, 99)
        Me.nm_Cena.MaskInput = "nnnnnnnn.nnn"
        Me.nm_Cena.Name = "nm_Cena"
        Me.nm_Cena.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_Cena.PromptChar = " "c
        Me.nm_Cena.Size = New System.Drawing.Size(153, 33)
        Me.nm_Cena.TabIndex = 4
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.UltraLabel2)
        Me.Panel2.Controls.Add(Me.BtnStorno)
        Me.Panel2.Controls.Add(Me.BtnOK)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 188)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(580, 44)
        Me.Panel2.TabIndex = 6
        '
        'UltraLabel2
        '
        Appearance4.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance4.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel2.Appearance = Appearance4
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(580, 1)
        Me.UltraLabel2.TabIndex = 9
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena
        '
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblMena.Appearance = Appearance5
        Me.lblMena.AutoTranslate = True
        Me.lblMena.Location = New System.Drawing.Point(510, 99)
        Me.lblMena.Name = "lblMena"
        Me.lblMena.Size = New System.Drawing.Size(59, 33)
        Me.lblMena.TabIndex = 373
        Me.lblMena.Text = "---"
        '
        'txtPrefix
        '
        Appearance6.FontData.SizeInPoints = 14.0!
        Me.txtPrefix.Appearance = Appearance6
        Me.txtPrefix.AutoSize = False
        Me.txtPrefix.AutoTranslate = True
        Me.txtPrefix.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.txtPrefix.Location = New System.Drawing.Point(13, 31)
        Me.txtPrefix.MaxLength = 3
        Me.txtPrefix.Name = "txtPrefix"
        Me.txtPrefix.Size = New System.Drawing.Size(62, 33)
        Me.txtPrefix.TabIndex = 0
        Me.txtPrefix.Text = "BBB"
        '
        'UltraLabel3
        '
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance7
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(13, 14)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(62, 16)
        Me.UltraLabel3.TabIndex = 379
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Prefix:"
        '
        'txtZnacka
        '
        Appearance8.FontData.SizeInPoints = 14.0!
        Me.txtZnacka.Appearance = Appearance8
        Me.txtZnacka.AutoSize = False
        Me.txtZnacka.AutoTranslate = True
        Me.txtZnacka.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.txtZnacka.Location = New System.Drawing.Point(297, 31)
        Me.txtZnacka.Name = "txtZnacka"
        Me.txtZnacka.Size = New System.Drawing.Size(271, 33)
        Me.txtZnacka.TabIndex = 2
        '
        'UltraLabel1
        '
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance9
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(297, 14)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(271, 16)
        Me.UltraLabel1.TabIndex = 378
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Výrobce/značka (u dodavatele):"
        '
        'TxtCiziKod
        '
        Appearance10.FontData.SizeInPoints = 14.0!
        Me.TxtCiziKod.Appearance = Appearance10
        Me.TxtCiziKod.AutoSize = False
        Me.TxtCiziKod.AutoTranslate = True
        Me.TxtCiziKod.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtCiziKod.Location = New System.Drawing.Point(77, 31)
        Me.TxtCiziKod.Name = "TxtCiziKod"
        Me.TxtCiziKod.Size = New System.Drawing.Size(218, 33)
        Me.TxtCiziKod.TabIndex = 1
        Me.TxtCiziKod.Text = "000000 0000"
        '
        'Label9
        '
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.TextVAlignAsString = "Middle"
        Me.Label9.Appearance = Appearance11
        Me.Label9.AutoTranslate = True
        Me.Label9.Location = New System.Drawing.Point(77, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(218, 16)
        Me.Label9.TabIndex = 377
        Me.Label9.Tag = ""
        Me.Label9.Text = "Objednací číslo:"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DarkGray
        Me.Panel1.Location = New System.Drawing.Point(14, 92)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(555, 1)
        Me.Panel1.TabIndex = 488
        '
        'nmMinOdber
        '
        Me.nmMinOdber.FormatString = "#0.00"
        Me.nmMinOdber.Location = New System.Drawing.Point(351, 135)
        Me.nmMinOdber.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmMinOdber.MaskInput = "nnnnn.n"
        Me.nmMinOdber.MaxValue = 100000
        Me.nmMinOdber.MinValue = 0
        Me.nmMinOdber.Name = "nmMinOdber"
        Me.nmMinOdber.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmMinOdber.PromptChar = " "c
        Me.nmMinOdber.Size = New System.Drawing.Size(82, 21)
        Me.nmMinOdber.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmMinOdber.SpinIncrement = 1
        Me.nmMinOdber.TabIndex = 5
        '
        'UltraLabel5
        '
        Appearance12.TextHAlignAsString = "Right"
        Me.UltraLabel5.Appearance = Appearance12
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(164, 139)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(181, 16)
        Me.UltraLabel5.TabIndex = 490
        Me.UltraLabel5.Tag = ""
        Me.UltraLabel5.Text = "Minimální odběrové množství:"
        '
        'txtNazev
        '
        Me.txtNazev.AutoTranslate = True
        Me.txtNazev.Location = New System.Drawing.Point(77, 66)
        Me.txtNazev.MaxLength = 300
        Me.txtNazev.Name = "txtNazev"
        Me.txtNazev.Size = New System.Drawing.Size(491, 21)
        Me.txtNazev.TabIndex = 3
        '
        'ILabel1
        '
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance13
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(13, 66)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(62, 21)
        Me.ILabel1.TabIndex = 492
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Název:"
        '
        'Add_Cenik_Polozka
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(580, 232)
        Me.Controls.Add(Me.ILabel1)
        Me.Controls.Add(Me.txtNazev)
        Me.Controls.Add(Me.nmMinOdber)
        Me.Controls.Add(Me.UltraLabel5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtPrefix)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.txtZnacka)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.TxtCiziKod)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lblMena)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.nm_Cena)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Add_Cenik_Polozka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Položka ceníku"
        CType(Me.nm_Cena, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.txtPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZnacka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCiziKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMinOdber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
