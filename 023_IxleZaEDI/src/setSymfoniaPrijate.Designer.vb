<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class setSymfoniaPrijate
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
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.btnSelectFolder = New Ixleza.Controls.IStandardButton
        Me.txtDefaultFolder = New Ixleza.Controls.ITextEditor
        Me.UltraGroupBox1 = New Ixleza.Controls.IGroupBox
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.CboZoakrouh_Celkem = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label27 = New Ixleza.Controls.ILabel
        Me.CboZoakrouh_Celkem_Typ = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraGroupBox2 = New Ixleza.Controls.IGroupBox
        Me.txtMAPodstavaZah = New Ixleza.Controls.ITextEditor
        Me.ILabel4 = New Ixleza.Controls.ILabel
        Me.txtMAVat = New Ixleza.Controls.ITextEditor
        Me.txtMAPodstava = New Ixleza.Controls.ITextEditor
        Me.txtWNValuta = New Ixleza.Controls.ITextEditor
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.ILabel3 = New Ixleza.Controls.ILabel
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.txtWN = New Ixleza.Controls.ITextEditor
        Me.UltraGroupBox3 = New Ixleza.Controls.IGroupBox
        Me.IGroupBox1 = New Ixleza.Controls.IGroupBox
        Me.ILabel11 = New Ixleza.Controls.ILabel
        Me.txtTrescOpis = New Ixleza.Controls.ITextEditor
        Me.ILabel5 = New Ixleza.Controls.ILabel
        Me.txtWNWntNT = New Ixleza.Controls.ITextEditor
        Me.ILabel6 = New Ixleza.Controls.ILabel
        Me.txtWNWntBT = New Ixleza.Controls.ITextEditor
        Me.ILabel7 = New Ixleza.Controls.ILabel
        Me.txtMAWntNT = New Ixleza.Controls.ITextEditor
        Me.ILabel8 = New Ixleza.Controls.ILabel
        Me.txtMAWntBT = New Ixleza.Controls.ITextEditor
        Me.Panel6.SuspendLayout()
        CType(Me.txtDefaultFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.CboZoakrouh_Celkem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboZoakrouh_Celkem_Typ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.txtMAPodstavaZah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMAVat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMAPodstava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWNValuta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.IGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox1.SuspendLayout()
        CType(Me.txtTrescOpis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWNWntNT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWNWntBT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMAWntNT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMAWntBT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 505)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(526, 44)
        Me.Panel6.TabIndex = 430
        '
        'UltraLabel7
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraLabel7.Appearance = Appearance1
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(526, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(444, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 34
        Me.BtnStorno.Tag = ""
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(366, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 33
        Me.BtnOK.Tag = ""
        Me.BtnOK.Text = "Uložit"
        '
        'btnSelectFolder
        '
        Me.btnSelectFolder.AutoTranslate = True
        Me.btnSelectFolder.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.btnSelectFolder.Location = New System.Drawing.Point(390, 19)
        Me.btnSelectFolder.Name = "btnSelectFolder"
        Me.btnSelectFolder.ShowOutline = False
        Me.btnSelectFolder.Size = New System.Drawing.Size(72, 25)
        Me.btnSelectFolder.TabIndex = 465
        Me.btnSelectFolder.Tag = ""
        Me.btnSelectFolder.Text = "Vybrat"
        '
        'txtDefaultFolder
        '
        Me.txtDefaultFolder.AutoTranslate = True
        Me.txtDefaultFolder.Location = New System.Drawing.Point(14, 21)
        Me.txtDefaultFolder.MaxLength = 65535
        Me.txtDefaultFolder.Name = "txtDefaultFolder"
        Me.txtDefaultFolder.Size = New System.Drawing.Size(364, 21)
        Me.txtDefaultFolder.TabIndex = 467
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.AutoTranslate = True
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox1.Controls.Add(Me.CboZoakrouh_Celkem)
        Me.UltraGroupBox1.Controls.Add(Me.Label27)
        Me.UltraGroupBox1.Controls.Add(Me.CboZoakrouh_Celkem_Typ)
        Me.UltraGroupBox1.Enabled = False
        Me.UltraGroupBox1.Location = New System.Drawing.Point(7, 352)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(509, 84)
        Me.UltraGroupBox1.TabIndex = 468
        Me.UltraGroupBox1.Tag = ""
        Me.UltraGroupBox1.Text = "Zaokrouhlování částek"
        '
        'UltraLabel2
        '
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Appearance14.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance14
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Location = New System.Drawing.Point(4, 48)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(100, 18)
        Me.UltraLabel2.TabIndex = 221
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Typ zaokrouhlení :"
        '
        'CboZoakrouh_Celkem
        '
        Me.CboZoakrouh_Celkem.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Opaque
        Me.CboZoakrouh_Celkem.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboZoakrouh_Celkem.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ComboBox
        Me.CboZoakrouh_Celkem.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboZoakrouh_Celkem.Location = New System.Drawing.Point(111, 27)
        Me.CboZoakrouh_Celkem.Name = "CboZoakrouh_Celkem"
        Me.CboZoakrouh_Celkem.Size = New System.Drawing.Size(182, 19)
        Me.CboZoakrouh_Celkem.TabIndex = 218
        '
        'Label27
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.TextHAlignAsString = "Right"
        Me.Label27.Appearance = Appearance8
        Me.Label27.AutoTranslate = True
        Me.Label27.Location = New System.Drawing.Point(4, 27)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(100, 18)
        Me.Label27.TabIndex = 118
        Me.Label27.Tag = ""
        Me.Label27.Text = "Styl zaokrouhlení :"
        '
        'CboZoakrouh_Celkem_Typ
        '
        Me.CboZoakrouh_Celkem_Typ.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Opaque
        Me.CboZoakrouh_Celkem_Typ.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboZoakrouh_Celkem_Typ.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ComboBox
        Me.CboZoakrouh_Celkem_Typ.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboZoakrouh_Celkem_Typ.Location = New System.Drawing.Point(111, 48)
        Me.CboZoakrouh_Celkem_Typ.Name = "CboZoakrouh_Celkem_Typ"
        Me.CboZoakrouh_Celkem_Typ.Size = New System.Drawing.Size(182, 19)
        Me.CboZoakrouh_Celkem_Typ.TabIndex = 220
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.AutoTranslate = True
        Me.UltraGroupBox2.Controls.Add(Me.ILabel8)
        Me.UltraGroupBox2.Controls.Add(Me.txtMAWntBT)
        Me.UltraGroupBox2.Controls.Add(Me.ILabel7)
        Me.UltraGroupBox2.Controls.Add(Me.txtMAWntNT)
        Me.UltraGroupBox2.Controls.Add(Me.ILabel6)
        Me.UltraGroupBox2.Controls.Add(Me.txtWNWntBT)
        Me.UltraGroupBox2.Controls.Add(Me.ILabel5)
        Me.UltraGroupBox2.Controls.Add(Me.txtWNWntNT)
        Me.UltraGroupBox2.Controls.Add(Me.txtMAPodstavaZah)
        Me.UltraGroupBox2.Controls.Add(Me.ILabel4)
        Me.UltraGroupBox2.Controls.Add(Me.txtMAVat)
        Me.UltraGroupBox2.Controls.Add(Me.txtMAPodstava)
        Me.UltraGroupBox2.Controls.Add(Me.txtWNValuta)
        Me.UltraGroupBox2.Controls.Add(Me.ILabel2)
        Me.UltraGroupBox2.Controls.Add(Me.ILabel1)
        Me.UltraGroupBox2.Controls.Add(Me.ILabel3)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox2.Controls.Add(Me.txtWN)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(8, 12)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(509, 276)
        Me.UltraGroupBox2.TabIndex = 469
        Me.UltraGroupBox2.Tag = ""
        Me.UltraGroupBox2.Text = "Symfonia účetní konta "
        '
        'txtMAPodstavaZah
        '
        Me.txtMAPodstavaZah.AutoTranslate = True
        Me.txtMAPodstavaZah.Location = New System.Drawing.Point(288, 106)
        Me.txtMAPodstavaZah.MaxLength = 10
        Me.txtMAPodstavaZah.Name = "txtMAPodstavaZah"
        Me.txtMAPodstavaZah.Size = New System.Drawing.Size(100, 21)
        Me.txtMAPodstavaZah.TabIndex = 462
        '
        'ILabel4
        '
        Me.ILabel4.AutoSize = True
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.Location = New System.Drawing.Point(13, 110)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Size = New System.Drawing.Size(264, 14)
        Me.ILabel4.TabIndex = 461
        Me.ILabel4.Text = "Konto podstawa sprzedaż (MA) zagranicna(Brutto) :"
        '
        'txtMAVat
        '
        Me.txtMAVat.AutoTranslate = True
        Me.txtMAVat.Location = New System.Drawing.Point(288, 133)
        Me.txtMAVat.MaxLength = 10
        Me.txtMAVat.Name = "txtMAVat"
        Me.txtMAVat.Size = New System.Drawing.Size(100, 21)
        Me.txtMAVat.TabIndex = 460
        '
        'txtMAPodstava
        '
        Me.txtMAPodstava.AutoTranslate = True
        Me.txtMAPodstava.Location = New System.Drawing.Point(288, 79)
        Me.txtMAPodstava.MaxLength = 10
        Me.txtMAPodstava.Name = "txtMAPodstava"
        Me.txtMAPodstava.Size = New System.Drawing.Size(100, 21)
        Me.txtMAPodstava.TabIndex = 459
        '
        'txtWNValuta
        '
        Me.txtWNValuta.AutoTranslate = True
        Me.txtWNValuta.Location = New System.Drawing.Point(288, 52)
        Me.txtWNValuta.MaxLength = 10
        Me.txtWNValuta.Name = "txtWNValuta"
        Me.txtWNValuta.Size = New System.Drawing.Size(100, 21)
        Me.txtWNValuta.TabIndex = 458
        '
        'ILabel2
        '
        Me.ILabel2.AutoSize = True
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(135, 137)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(141, 14)
        Me.ILabel2.TabIndex = 457
        Me.ILabel2.Text = "Konto VAT sprzedaż (MA) :"
        '
        'ILabel1
        '
        Me.ILabel1.AutoSize = True
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(71, 83)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(206, 14)
        Me.ILabel1.TabIndex = 456
        Me.ILabel1.Text = "Konto podstawa sprzedaż (MA)(Brutto) :"
        '
        'ILabel3
        '
        Me.ILabel3.AutoSize = True
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.Location = New System.Drawing.Point(40, 56)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(238, 14)
        Me.ILabel3.TabIndex = 455
        Me.ILabel3.Text = "Konto razem sprzedaż WALUTA (WN)(Netto) :"
        '
        'UltraLabel6
        '
        Me.UltraLabel6.AutoSize = True
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.Location = New System.Drawing.Point(90, 29)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(187, 14)
        Me.UltraLabel6.TabIndex = 452
        Me.UltraLabel6.Text = "Konto razem sprzedaż (WN)(Netto) :"
        '
        'txtWN
        '
        Me.txtWN.AutoTranslate = True
        Me.txtWN.Location = New System.Drawing.Point(288, 25)
        Me.txtWN.MaxLength = 10
        Me.txtWN.Name = "txtWN"
        Me.txtWN.Size = New System.Drawing.Size(100, 21)
        Me.txtWN.TabIndex = 453
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.AutoTranslate = True
        Me.UltraGroupBox3.Controls.Add(Me.btnSelectFolder)
        Me.UltraGroupBox3.Controls.Add(Me.txtDefaultFolder)
        Me.UltraGroupBox3.Enabled = False
        Me.UltraGroupBox3.Location = New System.Drawing.Point(7, 442)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(509, 52)
        Me.UltraGroupBox3.TabIndex = 470
        Me.UltraGroupBox3.Tag = ""
        Me.UltraGroupBox3.Text = "Složka pro export "
        '
        'IGroupBox1
        '
        Me.IGroupBox1.AutoTranslate = True
        Me.IGroupBox1.Controls.Add(Me.ILabel11)
        Me.IGroupBox1.Controls.Add(Me.txtTrescOpis)
        Me.IGroupBox1.Location = New System.Drawing.Point(8, 289)
        Me.IGroupBox1.Name = "IGroupBox1"
        Me.IGroupBox1.Size = New System.Drawing.Size(509, 52)
        Me.IGroupBox1.TabIndex = 471
        Me.IGroupBox1.Tag = ""
        Me.IGroupBox1.Text = "Exportni retezce"
        '
        'ILabel11
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.TextHAlignAsString = "Right"
        Me.ILabel11.Appearance = Appearance9
        Me.ILabel11.AutoTranslate = True
        Me.ILabel11.Location = New System.Drawing.Point(59, 22)
        Me.ILabel11.Name = "ILabel11"
        Me.ILabel11.Size = New System.Drawing.Size(208, 18)
        Me.ILabel11.TabIndex = 222
        Me.ILabel11.Tag = ""
        Me.ILabel11.Text = "TrescDokumentu, OpisZapisu text : "
        '
        'txtTrescOpis
        '
        Me.txtTrescOpis.AutoTranslate = True
        Me.txtTrescOpis.Location = New System.Drawing.Point(284, 19)
        Me.txtTrescOpis.MaxLength = 65535
        Me.txtTrescOpis.Name = "txtTrescOpis"
        Me.txtTrescOpis.Size = New System.Drawing.Size(213, 21)
        Me.txtTrescOpis.TabIndex = 467
        '
        'ILabel5
        '
        Me.ILabel5.AutoSize = True
        Me.ILabel5.AutoTranslate = True
        Me.ILabel5.Location = New System.Drawing.Point(90, 164)
        Me.ILabel5.Name = "ILabel5"
        Me.ILabel5.Size = New System.Drawing.Size(78, 14)
        Me.ILabel5.TabIndex = 463
        Me.ILabel5.Text = "*(WN1) Netto :"
        '
        'txtWNWntNT
        '
        Me.txtWNWntNT.AutoTranslate = True
        Me.txtWNWntNT.Location = New System.Drawing.Point(288, 160)
        Me.txtWNWntNT.MaxLength = 10
        Me.txtWNWntNT.Name = "txtWNWntNT"
        Me.txtWNWntNT.Size = New System.Drawing.Size(100, 21)
        Me.txtWNWntNT.TabIndex = 464
        '
        'ILabel6
        '
        Me.ILabel6.AutoSize = True
        Me.ILabel6.AutoTranslate = True
        Me.ILabel6.Location = New System.Drawing.Point(90, 191)
        Me.ILabel6.Name = "ILabel6"
        Me.ILabel6.Size = New System.Drawing.Size(81, 14)
        Me.ILabel6.TabIndex = 465
        Me.ILabel6.Text = "*(WN2) Brutto :"
        '
        'txtWNWntBT
        '
        Me.txtWNWntBT.AutoTranslate = True
        Me.txtWNWntBT.Location = New System.Drawing.Point(288, 187)
        Me.txtWNWntBT.MaxLength = 10
        Me.txtWNWntBT.Name = "txtWNWntBT"
        Me.txtWNWntBT.Size = New System.Drawing.Size(100, 21)
        Me.txtWNWntBT.TabIndex = 466
        '
        'ILabel7
        '
        Me.ILabel7.AutoSize = True
        Me.ILabel7.AutoTranslate = True
        Me.ILabel7.Location = New System.Drawing.Point(90, 218)
        Me.ILabel7.Name = "ILabel7"
        Me.ILabel7.Size = New System.Drawing.Size(79, 14)
        Me.ILabel7.TabIndex = 467
        Me.ILabel7.Text = "* (MA1) Netto :"
        '
        'txtMAWntNT
        '
        Me.txtMAWntNT.AutoTranslate = True
        Me.txtMAWntNT.Location = New System.Drawing.Point(288, 214)
        Me.txtMAWntNT.MaxLength = 10
        Me.txtMAWntNT.Name = "txtMAWntNT"
        Me.txtMAWntNT.Size = New System.Drawing.Size(100, 21)
        Me.txtMAWntNT.TabIndex = 468
        '
        'ILabel8
        '
        Me.ILabel8.AutoSize = True
        Me.ILabel8.AutoTranslate = True
        Me.ILabel8.Location = New System.Drawing.Point(91, 245)
        Me.ILabel8.Name = "ILabel8"
        Me.ILabel8.Size = New System.Drawing.Size(79, 14)
        Me.ILabel8.TabIndex = 469
        Me.ILabel8.Text = "*(MA2) Brutto :"
        '
        'txtMAWntBT
        '
        Me.txtMAWntBT.AutoTranslate = True
        Me.txtMAWntBT.Location = New System.Drawing.Point(288, 241)
        Me.txtMAWntBT.MaxLength = 10
        Me.txtMAWntBT.Name = "txtMAWntBT"
        Me.txtMAWntBT.Size = New System.Drawing.Size(100, 21)
        Me.txtMAWntBT.TabIndex = 470
        '
        'setSymfoniaPrijate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(526, 549)
        Me.Controls.Add(Me.IGroupBox1)
        Me.Controls.Add(Me.UltraGroupBox3)
        Me.Controls.Add(Me.UltraGroupBox2)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.Panel6)
        Me.Name = "setSymfoniaPrijate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Nastavení exportu Symfonia"
        Me.Panel6.ResumeLayout(False)
        CType(Me.txtDefaultFolder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.CboZoakrouh_Celkem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboZoakrouh_Celkem_Typ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.txtMAPodstavaZah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMAVat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMAPodstava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWNValuta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.IGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox1.ResumeLayout(False)
        Me.IGroupBox1.PerformLayout()
        CType(Me.txtTrescOpis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWNWntNT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWNWntBT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMAWntNT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMAWntBT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents btnSelectFolder As Ixleza.Controls.IStandardButton
    Friend WithEvents txtDefaultFolder As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraGroupBox1 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Public WithEvents CboZoakrouh_Celkem As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label27 As Ixleza.Controls.ILabel
    Public WithEvents CboZoakrouh_Celkem_Typ As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraGroupBox2 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraGroupBox3 As Ixleza.Controls.IGroupBox
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents txtWN As Ixleza.Controls.ITextEditor
    Friend WithEvents txtMAVat As Ixleza.Controls.ITextEditor
    Friend WithEvents txtMAPodstava As Ixleza.Controls.ITextEditor
    Friend WithEvents txtWNValuta As Ixleza.Controls.ITextEditor
    Friend WithEvents txtMAPodstavaZah As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents IGroupBox1 As Ixleza.Controls.IGroupBox
    Friend WithEvents ILabel11 As Ixleza.Controls.ILabel
    Friend WithEvents txtTrescOpis As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel8 As Ixleza.Controls.ILabel
    Friend WithEvents txtMAWntBT As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel7 As Ixleza.Controls.ILabel
    Friend WithEvents txtMAWntNT As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel6 As Ixleza.Controls.ILabel
    Friend WithEvents txtWNWntBT As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel5 As Ixleza.Controls.ILabel
    Friend WithEvents txtWNWntNT As Ixleza.Controls.ITextEditor
End Class
