<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddProdukt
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
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.cboRegionalniCenik = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkJenVybranyRegionalniCenik = New Ixleza.Controls.IStandardCheckBox
        Me.lblMenaZakladni = New Ixleza.Controls.ILabel
        Me.chkVypocetCen = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.lblDodavatel = New Ixleza.Controls.ILabel
        Me.lblSkupina = New Ixleza.Controls.ILabel
        Me.lblSkupinaNazev = New Ixleza.Controls.ILabel
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.lblGlobalInfo = New Ixleza.Controls.ILabel
        Me.txtPrefix = New Ixleza.Controls.ITextEditor
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.txtZnacka = New Ixleza.Controls.ITextEditor
        Me.UltraLabel9 = New Ixleza.Controls.ILabel
        Me.TxtCiziKod = New Ixleza.Controls.ITextEditor
        Me.Label9 = New Ixleza.Controls.ILabel
        Me.lblMenaCizi = New Ixleza.Controls.ILabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.nmCenaZakladni = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.nmCenaCizi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.nmKurz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.nmMJvBaleni = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.TxtCiziNazev = New Ixleza.Controls.ITextEditor
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.Panel6.SuspendLayout()
        CType(Me.cboRegionalniCenik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkJenVybranyRegionalniCenik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVypocetCen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZnacka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCiziKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCenaZakladni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCenaCizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmKurz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMJvBaleni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCiziNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 336)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(737, 44)
        Me.Panel6.TabIndex = 10
        '
        'UltraLabel7
        '
        Appearance7.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance7.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraLabel7.Appearance = Appearance7
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(737, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnOK
        '
        Me.BtnOK.AccessibleDescription = "Editors"
        Me.BtnOK.AccessibleName = "Editors"
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnOK.Location = New System.Drawing.Point(577, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:291#>"
        Me.BtnOK.Text = "OK"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(655, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:292#>"
        Me.BtnStorno.Text = "Storno"
        '
        'cboRegionalniCenik
        '
        Appearance48.BorderColor = System.Drawing.Color.Silver
        Me.cboRegionalniCenik.Appearance = Appearance48
        Me.cboRegionalniCenik.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboRegionalniCenik.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cboRegionalniCenik.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboRegionalniCenik.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboRegionalniCenik.Location = New System.Drawing.Point(406, 241)
        Me.cboRegionalniCenik.Name = "cboRegionalniCenik"
        Me.cboRegionalniCenik.Size = New System.Drawing.Size(295, 19)
        Me.cboRegionalniCenik.TabIndex = 8
        Me.cboRegionalniCenik.TabStop = False
        Me.cboRegionalniCenik.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkJenVybranyRegionalniCenik
        '
        Appearance81.TextHAlignAsString = "Right"
        Me.chkJenVybranyRegionalniCenik.Appearance = Appearance81
        Me.chkJenVybranyRegionalniCenik.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkJenVybranyRegionalniCenik.Location = New System.Drawing.Point(218, 241)
        Me.chkJenVybranyRegionalniCenik.Name = "chkJenVybranyRegionalniCenik"
        Me.chkJenVybranyRegionalniCenik.Size = New System.Drawing.Size(184, 19)
        Me.chkJenVybranyRegionalniCenik.TabIndex = 7
        Me.chkJenVybranyRegionalniCenik.TabStop = False
        Me.chkJenVybranyRegionalniCenik.Tag = "<LS:290#>"
        Me.chkJenVybranyRegionalniCenik.Text = "Jen vybraný regionální ceník"
        '
        'lblMenaZakladni
        '
        Appearance82.TextHAlignAsString = "Left"
        Appearance82.TextVAlignAsString = "Middle"
        Me.lblMenaZakladni.Appearance = Appearance82
        Me.lblMenaZakladni.Location = New System.Drawing.Point(518, 95)
        Me.lblMenaZakladni.Name = "lblMenaZakladni"
        Me.lblMenaZakladni.Size = New System.Drawing.Size(48, 20)
        Me.lblMenaZakladni.TabIndex = 460
        Me.lblMenaZakladni.Tag = "<LS:288#>"
        Me.lblMenaZakladni.Text = "do :"
        '
        'chkVypocetCen
        '
        Me.chkVypocetCen.Location = New System.Drawing.Point(407, 217)
        Me.chkVypocetCen.Name = "chkVypocetCen"
        Me.chkVypocetCen.Size = New System.Drawing.Size(294, 22)
        Me.chkVypocetCen.TabIndex = 9
        Me.chkVypocetCen.Tag = ""
        Me.chkVypocetCen.Text = "Přepočítat  maloobchodní a prodejní ceny"
        '
        'UltraLabel3
        '
        Appearance79.TextHAlignAsString = "Right"
        Appearance79.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance79
        Me.UltraLabel3.Location = New System.Drawing.Point(6, 94)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(137, 21)
        Me.UltraLabel3.TabIndex = 468
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Nákupní cena:"
        '
        'UltraLabel4
        '
        Appearance80.TextHAlignAsString = "Right"
        Appearance80.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance80
        Me.UltraLabel4.Location = New System.Drawing.Point(6, 129)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(137, 19)
        Me.UltraLabel4.TabIndex = 469
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Dodavatel:"
        '
        'UltraLabel5
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance3
        Me.UltraLabel5.Location = New System.Drawing.Point(6, 154)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(137, 19)
        Me.UltraLabel5.TabIndex = 470
        Me.UltraLabel5.Tag = ""
        Me.UltraLabel5.Text = "Číslo skupiny (kat. číslo):"
        '
        'lblDodavatel
        '
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.FontData.Name = "Tahoma"
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblDodavatel.Appearance = Appearance4
        Me.lblDodavatel.Location = New System.Drawing.Point(145, 130)
        Me.lblDodavatel.Name = "lblDodavatel"
        Me.lblDodavatel.Size = New System.Drawing.Size(555, 19)
        Me.lblDodavatel.TabIndex = 471
        Me.lblDodavatel.Tag = "<LS:280#>"
        Me.lblDodavatel.Text = "Objednací číslo (minicross) :"
        '
        'lblSkupina
        '
        Appearance31.FontData.BoldAsString = "True"
        Appearance31.FontData.Name = "Tahoma"
        Appearance31.TextHAlignAsString = "Left"
        Appearance31.TextVAlignAsString = "Middle"
        Me.lblSkupina.Appearance = Appearance31
        Me.lblSkupina.Location = New System.Drawing.Point(145, 155)
        Me.lblSkupina.Name = "lblSkupina"
        Me.lblSkupina.Size = New System.Drawing.Size(555, 19)
        Me.lblSkupina.TabIndex = 472
        Me.lblSkupina.Tag = "<LS:282#>"
        Me.lblSkupina.Text = "Objednací číslo (minicross) :"
        '
        'lblSkupinaNazev
        '
        Appearance32.FontData.BoldAsString = "True"
        Appearance32.FontData.Name = "Tahoma"
        Appearance32.TextHAlignAsString = "Left"
        Appearance32.TextVAlignAsString = "Middle"
        Me.lblSkupinaNazev.Appearance = Appearance32
        Me.lblSkupinaNazev.Location = New System.Drawing.Point(145, 180)
        Me.lblSkupinaNazev.Name = "lblSkupinaNazev"
        Me.lblSkupinaNazev.Size = New System.Drawing.Size(555, 19)
        Me.lblSkupinaNazev.TabIndex = 474
        Me.lblSkupinaNazev.Tag = "<LS:284#>"
        Me.lblSkupinaNazev.Text = "Objednací číslo (minicross) :"
        '
        'UltraLabel10
        '
        Appearance33.TextHAlignAsString = "Right"
        Appearance33.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance33
        Me.UltraLabel10.Location = New System.Drawing.Point(6, 179)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(137, 19)
        Me.UltraLabel10.TabIndex = 473
        Me.UltraLabel10.Tag = ""
        Me.UltraLabel10.Text = "Název skupiny:"
        '
        'lblGlobalInfo
        '
        Appearance34.Image = My.Resources.Resources.Info_16
        Appearance34.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance34.TextHAlignAsString = "Left"
        Appearance34.TextVAlignAsString = "Top"
        Me.lblGlobalInfo.Appearance = Appearance34
        Me.lblGlobalInfo.Location = New System.Drawing.Point(407, 266)
        Me.lblGlobalInfo.Name = "lblGlobalInfo"
        Me.lblGlobalInfo.Size = New System.Drawing.Size(293, 47)
        Me.lblGlobalInfo.TabIndex = 477
        Me.lblGlobalInfo.Tag = ""
        Me.lblGlobalInfo.Text = "Dodavatel této položkypoužívá globální cenovou politiku a není potřebné u něj vypo" & _
            "čítávat prodejní ceny"
        '
        'txtPrefix
        '
        Appearance35.FontData.SizeInPoints = 14.0!
        Me.txtPrefix.Appearance = Appearance35
        Me.txtPrefix.AutoSize = False
        Me.txtPrefix.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.txtPrefix.Location = New System.Drawing.Point(145, 28)
        Me.txtPrefix.MaxLength = 3
        Me.txtPrefix.Name = "txtPrefix"
        Me.txtPrefix.Size = New System.Drawing.Size(62, 33)
        Me.txtPrefix.TabIndex = 0
        '
        'UltraLabel8
        '
        Appearance36.TextHAlignAsString = "Left"
        Appearance36.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance36
        Me.UltraLabel8.Location = New System.Drawing.Point(145, 11)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(62, 16)
        Me.UltraLabel8.TabIndex = 483
        Me.UltraLabel8.Tag = ""
        Me.UltraLabel8.Text = "Prefix:"
        '
        'txtZnacka
        '
        Appearance10.FontData.SizeInPoints = 14.0!
        Me.txtZnacka.Appearance = Appearance10
        Me.txtZnacka.AutoSize = False
        Me.txtZnacka.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.txtZnacka.Location = New System.Drawing.Point(429, 28)
        Me.txtZnacka.Name = "txtZnacka"
        Me.txtZnacka.Size = New System.Drawing.Size(271, 33)
        Me.txtZnacka.TabIndex = 2
        '
        'UltraLabel9
        '
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance8
        Me.UltraLabel9.Location = New System.Drawing.Point(429, 11)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(271, 16)
        Me.UltraLabel9.TabIndex = 482
        Me.UltraLabel9.Tag = ""
        Me.UltraLabel9.Text = "Výrobce/značka (u dodavatele):"
        '
        'TxtCiziKod
        '
        Appearance9.FontData.SizeInPoints = 14.0!
        Me.TxtCiziKod.Appearance = Appearance9
        Me.TxtCiziKod.AutoSize = False
        Me.TxtCiziKod.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtCiziKod.Location = New System.Drawing.Point(209, 28)
        Me.TxtCiziKod.Name = "TxtCiziKod"
        Me.TxtCiziKod.Size = New System.Drawing.Size(218, 33)
        Me.TxtCiziKod.TabIndex = 1
        '
        'Label9
        '
        Appearance27.TextHAlignAsString = "Left"
        Appearance27.TextVAlignAsString = "Middle"
        Me.Label9.Appearance = Appearance27
        Me.Label9.Location = New System.Drawing.Point(209, 11)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(218, 16)
        Me.Label9.TabIndex = 481
        Me.Label9.Tag = ""
        Me.Label9.Text = "Objednací číslo:"
        '
        'lblMenaCizi
        '
        Appearance26.TextHAlignAsString = "Left"
        Appearance26.TextVAlignAsString = "Middle"
        Me.lblMenaCizi.Appearance = Appearance26
        Me.lblMenaCizi.Location = New System.Drawing.Point(248, 94)
        Me.lblMenaCizi.Name = "lblMenaCizi"
        Me.lblMenaCizi.Size = New System.Drawing.Size(53, 21)
        Me.lblMenaCizi.TabIndex = 485
        Me.lblMenaCizi.Tag = "<LS:288#>"
        Me.lblMenaCizi.Text = "do :"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DarkGray
        Me.Panel1.Location = New System.Drawing.Point(145, 121)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(555, 1)
        Me.Panel1.TabIndex = 487
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DarkGray
        Me.Panel2.Location = New System.Drawing.Point(145, 205)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(555, 1)
        Me.Panel2.TabIndex = 488
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.DarkGray
        Me.Panel3.Location = New System.Drawing.Point(145, 88)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(555, 1)
        Me.Panel3.TabIndex = 489
        '
        'nmCenaZakladni
        '
        Me.nmCenaZakladni.FormatString = "# ### ##0.00"
        Me.nmCenaZakladni.Location = New System.Drawing.Point(412, 94)
        Me.nmCenaZakladni.MaskInput = "nnnnnnnn.nn"
        Me.nmCenaZakladni.Name = "nmCenaZakladni"
        Me.nmCenaZakladni.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCenaZakladni.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCenaZakladni.Size = New System.Drawing.Size(100, 21)
        Me.nmCenaZakladni.TabIndex = 5
        '
        'nmCenaCizi
        '
        Me.nmCenaCizi.FormatString = "# ### ##0.00"
        Me.nmCenaCizi.Location = New System.Drawing.Point(145, 94)
        Me.nmCenaCizi.MaskInput = "nnnnnnnn.nn"
        Me.nmCenaCizi.Name = "nmCenaCizi"
        Me.nmCenaCizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCenaCizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCenaCizi.Size = New System.Drawing.Size(100, 21)
        Me.nmCenaCizi.TabIndex = 4
        '
        'nmKurz
        '
        Me.nmKurz.FormatString = "#0.0000"
        Me.nmKurz.Location = New System.Drawing.Point(339, 94)
        Me.nmKurz.MaskInput = "nnnn.nnnn"
        Me.nmKurz.Name = "nmKurz"
        Me.nmKurz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmKurz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmKurz.Size = New System.Drawing.Size(71, 21)
        Me.nmKurz.TabIndex = 492
        '
        'nmMJvBaleni
        '
        Me.nmMJvBaleni.FormatString = "# ### ##0.00"
        Me.nmMJvBaleni.Location = New System.Drawing.Point(645, 94)
        Me.nmMJvBaleni.MaskInput = "nnnnnnnn.nn"
        Me.nmMJvBaleni.Name = "nmMJvBaleni"
        Me.nmMJvBaleni.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmMJvBaleni.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmMJvBaleni.Size = New System.Drawing.Size(55, 21)
        Me.nmMJvBaleni.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmMJvBaleni.SpinIncrement = 1.0R
        Me.nmMJvBaleni.TabIndex = 6
        Me.nmMJvBaleni.Value = 1.0R
        '
        'UltraLabel1
        '
        Appearance28.TextHAlignAsString = "Right"
        Appearance28.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance28
        Me.UltraLabel1.Location = New System.Drawing.Point(553, 94)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(86, 21)
        Me.UltraLabel1.TabIndex = 493
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "MJ v balení:"
        '
        'TxtCiziNazev
        '
        Me.TxtCiziNazev.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtCiziNazev.Location = New System.Drawing.Point(145, 64)
        Me.TxtCiziNazev.Name = "TxtCiziNazev"
        Me.TxtCiziNazev.Size = New System.Drawing.Size(555, 19)
        Me.TxtCiziNazev.TabIndex = 3
        '
        'Label1
        '
        Appearance37.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance37
        Me.Label1.Location = New System.Drawing.Point(12, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(131, 16)
        Me.Label1.TabIndex = 495
        Me.Label1.Tag = ""
        Me.Label1.Text = "Název u dodavatele:"
        '
        'UltraLabel2
        '
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance11
        Me.UltraLabel2.Location = New System.Drawing.Point(295, 94)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(43, 21)
        Me.UltraLabel2.TabIndex = 496
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Kurz:"
        '
        'frmAddProdukt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(737, 380)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.TxtCiziNazev)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.nmMJvBaleni)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.nmKurz)
        Me.Controls.Add(Me.nmCenaCizi)
        Me.Controls.Add(Me.nmCenaZakladni)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblMenaCizi)
        Me.Controls.Add(Me.txtPrefix)
        Me.Controls.Add(Me.UltraLabel8)
        Me.Controls.Add(Me.txtZnacka)
        Me.Controls.Add(Me.UltraLabel9)
        Me.Controls.Add(Me.TxtCiziKod)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lblGlobalInfo)
        Me.Controls.Add(Me.lblSkupinaNazev)
        Me.Controls.Add(Me.UltraLabel10)
        Me.Controls.Add(Me.lblSkupina)
        Me.Controls.Add(Me.lblDodavatel)
        Me.Controls.Add(Me.UltraLabel5)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.chkVypocetCen)
        Me.Controls.Add(Me.cboRegionalniCenik)
        Me.Controls.Add(Me.chkJenVybranyRegionalniCenik)
        Me.Controls.Add(Me.lblMenaZakladni)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddProdukt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:293#>"
        Me.Text = "frmAddProdukt"
        Me.Panel6.ResumeLayout(False)
        CType(Me.cboRegionalniCenik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkJenVybranyRegionalniCenik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVypocetCen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZnacka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCiziKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCenaZakladni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCenaCizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmKurz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMJvBaleni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCiziNazev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents cboRegionalniCenik As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkJenVybranyRegionalniCenik As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents lblMenaZakladni As Ixleza.Controls.ILabel
    Friend WithEvents chkVypocetCen As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents lblDodavatel As Ixleza.Controls.ILabel
    Friend WithEvents lblSkupina As Ixleza.Controls.ILabel
    Friend WithEvents lblSkupinaNazev As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Friend WithEvents lblGlobalInfo As Ixleza.Controls.ILabel
    Friend WithEvents txtPrefix As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents txtZnacka As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents TxtCiziKod As Ixleza.Controls.ITextEditor
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents lblMenaCizi As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents nmCenaZakladni As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmCenaCizi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmKurz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmMJvBaleni As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents TxtCiziNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
End Class
