<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class setPohoda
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
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.txtUcetniJednotka = New Ixleza.Controls.ITextEditor
        Me.UltraLabel9 = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.txtPredkontace = New Ixleza.Controls.ITextEditor
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.btnSelectFolder = New Ixleza.Controls.IStandardButton
        Me.txtDefaultFolder = New Ixleza.Controls.ITextEditor
        Me.UltraGroupBox1 = New Ixleza.Controls.IGroupBox
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.CboZoakrouh_Celkem = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label27 = New Ixleza.Controls.ILabel
        Me.CboZoakrouh_Celkem_Typ = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraGroupBox2 = New Ixleza.Controls.IGroupBox
        Me.ILabel5 = New Ixleza.Controls.ILabel
        Me.txtCleneniZahranici = New Ixleza.Controls.ITextEditor
        Me.ILabel4 = New Ixleza.Controls.ILabel
        Me.ILabel3 = New Ixleza.Controls.ILabel
        Me.txtCleneniTuzemsko = New Ixleza.Controls.ITextEditor
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.txtExSysName = New Ixleza.Controls.ITextEditor
        Me.chkParagonJakoFaktura = New Ixleza.Controls.IStandardCheckBox
        Me.UltraGroupBox3 = New Ixleza.Controls.IGroupBox
        Me.gbVerze = New Ixleza.Controls.IGroupBox
        Me.chkVerze2 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chkVerze1 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.ILabel6 = New Ixleza.Controls.ILabel
        Me.ILabel7 = New Ixleza.Controls.ILabel
        Me.ILabel8 = New Ixleza.Controls.ILabel
        Me.txtCleneniKVZahranici = New Ixleza.Controls.ITextEditor
        Me.ILabel9 = New Ixleza.Controls.ILabel
        Me.txtCleneniKVTuzemsko = New Ixleza.Controls.ITextEditor
        Me.txtText = New Ixleza.Controls.ITextEditor
        Me.ILabel10 = New Ixleza.Controls.ILabel
        Me.Panel6.SuspendLayout()
        CType(Me.txtUcetniJednotka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPredkontace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDefaultFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.CboZoakrouh_Celkem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboZoakrouh_Celkem_Typ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.txtCleneniZahranici, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCleneniTuzemsko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExSysName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkParagonJakoFaktura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.gbVerze, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbVerze.SuspendLayout()
        CType(Me.chkVerze2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVerze1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCleneniKVZahranici, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCleneniKVTuzemsko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtText, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 561)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(505, 44)
        Me.Panel6.TabIndex = 430
        '
        'UltraLabel7
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraLabel7.Appearance = Appearance1
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(505, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(423, 9)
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
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(345, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 33
        Me.BtnOK.Tag = ""
        Me.BtnOK.Text = "Uložit"
        '
        'UltraLabel10
        '
        Me.UltraLabel10.AutoSize = True
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.Location = New System.Drawing.Point(220, 53)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(81, 14)
        Me.UltraLabel10.TabIndex = 457
        Me.UltraLabel10.Text = "IČO: 12345678"
        '
        'txtUcetniJednotka
        '
        Me.txtUcetniJednotka.AutoTranslate = True
        Me.txtUcetniJednotka.Location = New System.Drawing.Point(111, 49)
        Me.txtUcetniJednotka.MaxLength = 8
        Me.txtUcetniJednotka.Name = "txtUcetniJednotka"
        Me.txtUcetniJednotka.Size = New System.Drawing.Size(100, 21)
        Me.txtUcetniJednotka.TabIndex = 456
        '
        'UltraLabel9
        '
        Me.UltraLabel9.AutoSize = True
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.Location = New System.Drawing.Point(16, 52)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(88, 14)
        Me.UltraLabel9.TabIndex = 455
        Me.UltraLabel9.Text = "Učetní jednotka :"
        '
        'UltraLabel8
        '
        Me.UltraLabel8.AutoSize = True
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.Location = New System.Drawing.Point(221, 29)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(118, 14)
        Me.UltraLabel8.TabIndex = 454
        Me.UltraLabel8.Text = "Zkratka - 3Fv, 2Fp atd."
        '
        'txtPredkontace
        '
        Me.txtPredkontace.AutoTranslate = True
        Me.txtPredkontace.Location = New System.Drawing.Point(111, 25)
        Me.txtPredkontace.MaxLength = 10
        Me.txtPredkontace.Name = "txtPredkontace"
        Me.txtPredkontace.Size = New System.Drawing.Size(100, 21)
        Me.txtPredkontace.TabIndex = 453
        '
        'UltraLabel6
        '
        Me.UltraLabel6.AutoSize = True
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.Location = New System.Drawing.Point(31, 28)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(74, 14)
        Me.UltraLabel6.TabIndex = 452
        Me.UltraLabel6.Text = "Předkontace :"
        '
        'btnSelectFolder
        '
        Me.btnSelectFolder.AutoTranslate = True
        Me.btnSelectFolder.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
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
        Me.UltraGroupBox1.Location = New System.Drawing.Point(10, 387)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(485, 84)
        Me.UltraGroupBox1.TabIndex = 468
        Me.UltraGroupBox1.Tag = ""
        Me.UltraGroupBox1.Text = "Zaokrouhlování částek"
        '
        'UltraLabel2
        '
        Appearance36.BackColor = System.Drawing.Color.Transparent
        Appearance36.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance36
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
        Me.CboZoakrouh_Celkem.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.CboZoakrouh_Celkem.BorderStyle = Infragistics.Win.UIElementBorderStyle.WindowsVista
        Me.CboZoakrouh_Celkem.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboZoakrouh_Celkem.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboZoakrouh_Celkem.Location = New System.Drawing.Point(111, 27)
        Me.CboZoakrouh_Celkem.Name = "CboZoakrouh_Celkem"
        Me.CboZoakrouh_Celkem.Size = New System.Drawing.Size(182, 19)
        Me.CboZoakrouh_Celkem.TabIndex = 218
        '
        'Label27
        '
        Appearance77.BackColor = System.Drawing.Color.Transparent
        Appearance77.TextHAlignAsString = "Right"
        Me.Label27.Appearance = Appearance77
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
        Me.CboZoakrouh_Celkem_Typ.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.CboZoakrouh_Celkem_Typ.BorderStyle = Infragistics.Win.UIElementBorderStyle.WindowsVista
        Me.CboZoakrouh_Celkem_Typ.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboZoakrouh_Celkem_Typ.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboZoakrouh_Celkem_Typ.Location = New System.Drawing.Point(111, 48)
        Me.CboZoakrouh_Celkem_Typ.Name = "CboZoakrouh_Celkem_Typ"
        Me.CboZoakrouh_Celkem_Typ.Size = New System.Drawing.Size(182, 19)
        Me.CboZoakrouh_Celkem_Typ.TabIndex = 220
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.AutoTranslate = True
        Me.UltraGroupBox2.Controls.Add(Me.txtText)
        Me.UltraGroupBox2.Controls.Add(Me.ILabel10)
        Me.UltraGroupBox2.Controls.Add(Me.ILabel8)
        Me.UltraGroupBox2.Controls.Add(Me.txtCleneniKVZahranici)
        Me.UltraGroupBox2.Controls.Add(Me.ILabel9)
        Me.UltraGroupBox2.Controls.Add(Me.txtCleneniKVTuzemsko)
        Me.UltraGroupBox2.Controls.Add(Me.ILabel7)
        Me.UltraGroupBox2.Controls.Add(Me.ILabel6)
        Me.UltraGroupBox2.Controls.Add(Me.ILabel5)
        Me.UltraGroupBox2.Controls.Add(Me.txtCleneniZahranici)
        Me.UltraGroupBox2.Controls.Add(Me.ILabel4)
        Me.UltraGroupBox2.Controls.Add(Me.ILabel3)
        Me.UltraGroupBox2.Controls.Add(Me.txtCleneniTuzemsko)
        Me.UltraGroupBox2.Controls.Add(Me.ILabel2)
        Me.UltraGroupBox2.Controls.Add(Me.ILabel1)
        Me.UltraGroupBox2.Controls.Add(Me.txtExSysName)
        Me.UltraGroupBox2.Controls.Add(Me.chkParagonJakoFaktura)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel8)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox2.Controls.Add(Me.txtPredkontace)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel9)
        Me.UltraGroupBox2.Controls.Add(Me.txtUcetniJednotka)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel10)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(10, 106)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(485, 275)
        Me.UltraGroupBox2.TabIndex = 469
        Me.UltraGroupBox2.Tag = ""
        Me.UltraGroupBox2.Text = "Stormware Pohoda"
        '
        'ILabel5
        '
        Me.ILabel5.AutoSize = True
        Me.ILabel5.AutoTranslate = True
        Me.ILabel5.Location = New System.Drawing.Point(263, 106)
        Me.ILabel5.Name = "ILabel5"
        Me.ILabel5.Size = New System.Drawing.Size(51, 14)
        Me.ILabel5.TabIndex = 479
        Me.ILabel5.Text = "Zahraničí"
        '
        'txtCleneniZahranici
        '
        Me.txtCleneniZahranici.AutoTranslate = True
        Me.txtCleneniZahranici.Location = New System.Drawing.Point(241, 126)
        Me.txtCleneniZahranici.MaxLength = 10
        Me.txtCleneniZahranici.Name = "txtCleneniZahranici"
        Me.txtCleneniZahranici.Size = New System.Drawing.Size(100, 21)
        Me.txtCleneniZahranici.TabIndex = 478
        '
        'ILabel4
        '
        Me.ILabel4.AutoSize = True
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.Location = New System.Drawing.Point(132, 106)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Size = New System.Drawing.Size(56, 14)
        Me.ILabel4.TabIndex = 477
        Me.ILabel4.Text = "Tuzemsko"
        '
        'ILabel3
        '
        Me.ILabel3.AutoSize = True
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.Location = New System.Drawing.Point(29, 106)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(76, 14)
        Me.ILabel3.TabIndex = 475
        Me.ILabel3.Text = "Členění DPH :"
        '
        'txtCleneniTuzemsko
        '
        Me.txtCleneniTuzemsko.AutoTranslate = True
        Me.txtCleneniTuzemsko.Location = New System.Drawing.Point(111, 126)
        Me.txtCleneniTuzemsko.MaxLength = 10
        Me.txtCleneniTuzemsko.Name = "txtCleneniTuzemsko"
        Me.txtCleneniTuzemsko.Size = New System.Drawing.Size(100, 21)
        Me.txtCleneniTuzemsko.TabIndex = 476
        '
        'ILabel2
        '
        Me.ILabel2.AutoSize = True
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(220, 77)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(254, 14)
        Me.ILabel2.TabIndex = 474
        Me.ILabel2.Text = "Používaný při exportech s extID (exSystemName) "
        '
        'ILabel1
        '
        Me.ILabel1.AutoSize = True
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(42, 77)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(62, 14)
        Me.ILabel1.TabIndex = 472
        Me.ILabel1.Text = "SysName  :"
        '
        'txtExSysName
        '
        Me.txtExSysName.AutoTranslate = True
        Me.txtExSysName.Location = New System.Drawing.Point(111, 73)
        Me.txtExSysName.MaxLength = 8
        Me.txtExSysName.Name = "txtExSysName"
        Me.txtExSysName.Size = New System.Drawing.Size(100, 21)
        Me.txtExSysName.TabIndex = 473
        '
        'chkParagonJakoFaktura
        '
        Me.chkParagonJakoFaktura.AutoTranslate = True
        Me.chkParagonJakoFaktura.Location = New System.Drawing.Point(111, 249)
        Me.chkParagonJakoFaktura.Name = "chkParagonJakoFaktura"
        Me.chkParagonJakoFaktura.Size = New System.Drawing.Size(337, 20)
        Me.chkParagonJakoFaktura.TabIndex = 471
        Me.chkParagonJakoFaktura.Text = "Exportovat paragon mezi fakturami"
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.AutoTranslate = True
        Me.UltraGroupBox3.Controls.Add(Me.btnSelectFolder)
        Me.UltraGroupBox3.Controls.Add(Me.txtDefaultFolder)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(10, 477)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(485, 52)
        Me.UltraGroupBox3.TabIndex = 470
        Me.UltraGroupBox3.Tag = ""
        Me.UltraGroupBox3.Text = "Složka pro export "
        '
        'gbVerze
        '
        Me.gbVerze.AutoTranslate = True
        Me.gbVerze.Controls.Add(Me.chkVerze2)
        Me.gbVerze.Controls.Add(Me.chkVerze1)
        Me.gbVerze.Location = New System.Drawing.Point(10, 12)
        Me.gbVerze.Name = "gbVerze"
        Me.gbVerze.Size = New System.Drawing.Size(485, 89)
        Me.gbVerze.TabIndex = 471
        Me.gbVerze.Tag = ""
        Me.gbVerze.Text = "Verze exportu"
        '
        'chkVerze2
        '
        Me.chkVerze2.Location = New System.Drawing.Point(28, 50)
        Me.chkVerze2.Name = "chkVerze2"
        Me.chkVerze2.Size = New System.Drawing.Size(428, 24)
        Me.chkVerze2.TabIndex = 1
        Me.chkVerze2.Text = "Verze 2.0 (Položkově, jsou rozlišené různé sazby DPH)"
        '
        'chkVerze1
        '
        Me.chkVerze1.Location = New System.Drawing.Point(28, 25)
        Me.chkVerze1.Name = "chkVerze1"
        Me.chkVerze1.Size = New System.Drawing.Size(163, 19)
        Me.chkVerze1.TabIndex = 0
        Me.chkVerze1.Text = "Verze 1.0 (Souhrné faktury)"
        '
        'ILabel6
        '
        Me.ILabel6.AutoSize = True
        Me.ILabel6.AutoTranslate = True
        Me.ILabel6.Location = New System.Drawing.Point(13, 164)
        Me.ILabel6.Name = "ILabel6"
        Me.ILabel6.Size = New System.Drawing.Size(94, 14)
        Me.ILabel6.TabIndex = 480
        Me.ILabel6.Text = "Členění KV DPH :"
        '
        'ILabel7
        '
        Me.ILabel7.AutoSize = True
        Me.ILabel7.AutoTranslate = True
        Me.ILabel7.Location = New System.Drawing.Point(16, 188)
        Me.ILabel7.Name = "ILabel7"
        Me.ILabel7.Size = New System.Drawing.Size(91, 14)
        Me.ILabel7.TabIndex = 482
        Me.ILabel7.Text = "(pouze SK verze)"
        '
        'ILabel8
        '
        Me.ILabel8.AutoSize = True
        Me.ILabel8.AutoTranslate = True
        Me.ILabel8.Location = New System.Drawing.Point(264, 164)
        Me.ILabel8.Name = "ILabel8"
        Me.ILabel8.Size = New System.Drawing.Size(51, 14)
        Me.ILabel8.TabIndex = 486
        Me.ILabel8.Text = "Zahraničí"
        '
        'txtCleneniKVZahranici
        '
        Me.txtCleneniKVZahranici.AutoTranslate = True
        Me.txtCleneniKVZahranici.Location = New System.Drawing.Point(241, 184)
        Me.txtCleneniKVZahranici.MaxLength = 10
        Me.txtCleneniKVZahranici.Name = "txtCleneniKVZahranici"
        Me.txtCleneniKVZahranici.Size = New System.Drawing.Size(100, 21)
        Me.txtCleneniKVZahranici.TabIndex = 485
        '
        'ILabel9
        '
        Me.ILabel9.AutoSize = True
        Me.ILabel9.AutoTranslate = True
        Me.ILabel9.Location = New System.Drawing.Point(132, 164)
        Me.ILabel9.Name = "ILabel9"
        Me.ILabel9.Size = New System.Drawing.Size(56, 14)
        Me.ILabel9.TabIndex = 484
        Me.ILabel9.Text = "Tuzemsko"
        '
        'txtCleneniKVTuzemsko
        '
        Me.txtCleneniKVTuzemsko.AutoTranslate = True
        Me.txtCleneniKVTuzemsko.Location = New System.Drawing.Point(111, 184)
        Me.txtCleneniKVTuzemsko.MaxLength = 10
        Me.txtCleneniKVTuzemsko.Name = "txtCleneniKVTuzemsko"
        Me.txtCleneniKVTuzemsko.Size = New System.Drawing.Size(100, 21)
        Me.txtCleneniKVTuzemsko.TabIndex = 483
        '
        'txtText
        '
        Me.txtText.AutoTranslate = True
        Me.txtText.Location = New System.Drawing.Point(111, 219)
        Me.txtText.MaxLength = 65535
        Me.txtText.Name = "txtText"
        Me.txtText.Size = New System.Drawing.Size(351, 21)
        Me.txtText.TabIndex = 488
        '
        'ILabel10
        '
        Me.ILabel10.AutoSize = True
        Me.ILabel10.AutoTranslate = True
        Me.ILabel10.Location = New System.Drawing.Point(28, 223)
        Me.ILabel10.Name = "ILabel10"
        Me.ILabel10.Size = New System.Drawing.Size(75, 14)
        Me.ILabel10.TabIndex = 487
        Me.ILabel10.Text = "Text dokaldu : "
        '
        'setPohoda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(505, 605)
        Me.Controls.Add(Me.gbVerze)
        Me.Controls.Add(Me.UltraGroupBox3)
        Me.Controls.Add(Me.UltraGroupBox2)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.Panel6)
        Me.Name = "setPohoda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Nastavení exportu Stormware Pohoda"
        Me.Panel6.ResumeLayout(False)
        CType(Me.txtUcetniJednotka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPredkontace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDefaultFolder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.CboZoakrouh_Celkem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboZoakrouh_Celkem_Typ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.txtCleneniZahranici, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCleneniTuzemsko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExSysName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkParagonJakoFaktura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.gbVerze, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbVerze.ResumeLayout(False)
        CType(Me.chkVerze2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVerze1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCleneniKVZahranici, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCleneniKVTuzemsko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtText, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Friend WithEvents txtUcetniJednotka As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents txtPredkontace As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents btnSelectFolder As Ixleza.Controls.IStandardButton
    Friend WithEvents txtDefaultFolder As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraGroupBox1 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Public WithEvents CboZoakrouh_Celkem As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label27 As Ixleza.Controls.ILabel
    Public WithEvents CboZoakrouh_Celkem_Typ As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraGroupBox2 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraGroupBox3 As Ixleza.Controls.IGroupBox
    Friend WithEvents chkParagonJakoFaktura As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents gbVerze As Ixleza.Controls.IGroupBox
    Friend WithEvents chkVerze2 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkVerze1 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents txtExSysName As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel5 As Ixleza.Controls.ILabel
    Friend WithEvents txtCleneniZahranici As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents txtCleneniTuzemsko As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel7 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel6 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel8 As Ixleza.Controls.ILabel
    Friend WithEvents txtCleneniKVZahranici As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel9 As Ixleza.Controls.ILabel
    Friend WithEvents txtCleneniKVTuzemsko As Ixleza.Controls.ITextEditor
    Friend WithEvents txtText As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel10 As Ixleza.Controls.ILabel
End Class
