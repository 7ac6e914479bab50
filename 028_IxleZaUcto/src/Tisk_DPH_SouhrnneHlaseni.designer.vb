Imports Infragistics.Win.UltraWinToolbars
Imports Core.Setting


Partial Class Tisk_DPH_SouhrnneHlaseni
    Inherits Ixleza.Controls.NFormPrint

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
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tisk_DPH_SouhrnneHlaseni))
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Label23 = New Ixleza.Controls.ILabel()
        Me.TxtStat = New Ixleza.Controls.ITextEditor()
        Me.Label22 = New Ixleza.Controls.ILabel()
        Me.TxtPSC = New Ixleza.Controls.ITextEditor()
        Me.Label21 = New Ixleza.Controls.ILabel()
        Me.TxtUlice = New Ixleza.Controls.ITextEditor()
        Me.Label20 = New Ixleza.Controls.ILabel()
        Me.TxtMesto = New Ixleza.Controls.ITextEditor()
        Me.Label12 = New Ixleza.Controls.ILabel()
        Me.Label11 = New Ixleza.Controls.ILabel()
        Me.TxtFO_Titul = New Ixleza.Controls.ITextEditor()
        Me.TxtFO_Jmeno = New Ixleza.Controls.ITextEditor()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.TxtFO_Prijmeni = New Ixleza.Controls.ITextEditor()
        Me.Label8 = New Ixleza.Controls.ILabel()
        Me.TxtPO_Nazev3 = New Ixleza.Controls.ITextEditor()
        Me.TxtPO_Nazev2 = New Ixleza.Controls.ITextEditor()
        Me.Label17 = New Ixleza.Controls.ILabel()
        Me.TxtPO_Nazev1 = New Ixleza.Controls.ITextEditor()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.BtnCisMesto = New Ixleza.Controls.IStandardButton()
        Me.CboOkec = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label28 = New Ixleza.Controls.ILabel()
        Me.Label26 = New Ixleza.Controls.ILabel()
        Me.Label25 = New Ixleza.Controls.ILabel()
        Me.Label24 = New Ixleza.Controls.ILabel()
        Me.TxtNazevFU = New Ixleza.Controls.ITextEditor()
        Me.Label13 = New Ixleza.Controls.ILabel()
        Me.Label19 = New Ixleza.Controls.ILabel()
        Me.TxtTelefon = New Ixleza.Controls.ITextEditor()
        Me.Label18 = New Ixleza.Controls.ILabel()
        Me.TxtSestavil = New Ixleza.Controls.ITextEditor()
        Me.TxtOpravnenaOsoba_Prijmeni = New Ixleza.Controls.ITextEditor()
        Me.Label15 = New Ixleza.Controls.ILabel()
        Me.TxtOpravnenaOsoba_Pozice = New Ixleza.Controls.ITextEditor()
        Me.Label14 = New Ixleza.Controls.ILabel()
        Me.TxtOpravnenaOsoba_Jmeno = New Ixleza.Controls.ITextEditor()
        Me.optCtvrtleti = New Ixleza.Controls.IStandardOption()
        Me.optMesic = New Ixleza.Controls.IStandardOption()
        Me.cboMesic = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboRok = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboCtvrtleti = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.CboDokument = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.nm_Kopie = New Ixleza.Controls.INumericEditor()
        Me.CboTiskarna = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.BtnSeting = New Ixleza.Controls.IStandardButton()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.UltraTabControl3 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Tisk_DPH_SouhrnneHlaseni_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.MenuSplitterH2 = New Ixleza.Controls.MenuSplitterH()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.TxtStat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPSC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUlice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMesto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFO_Titul, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFO_Jmeno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFO_Prijmeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPO_Nazev3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPO_Nazev2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPO_Nazev1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.CboOkec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNazevFU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTelefon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSestavil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtOpravnenaOsoba_Prijmeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtOpravnenaOsoba_Pozice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtOpravnenaOsoba_Jmeno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboCtvrtleti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl3.SuspendLayout()
        Me.Tisk_DPH_SouhrnneHlaseni_Fill_Panel.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.Label23)
        Me.UltraTabPageControl4.Controls.Add(Me.TxtStat)
        Me.UltraTabPageControl4.Controls.Add(Me.Label22)
        Me.UltraTabPageControl4.Controls.Add(Me.TxtPSC)
        Me.UltraTabPageControl4.Controls.Add(Me.Label21)
        Me.UltraTabPageControl4.Controls.Add(Me.TxtUlice)
        Me.UltraTabPageControl4.Controls.Add(Me.Label20)
        Me.UltraTabPageControl4.Controls.Add(Me.TxtMesto)
        Me.UltraTabPageControl4.Controls.Add(Me.Label12)
        Me.UltraTabPageControl4.Controls.Add(Me.Label11)
        Me.UltraTabPageControl4.Controls.Add(Me.TxtFO_Titul)
        Me.UltraTabPageControl4.Controls.Add(Me.TxtFO_Jmeno)
        Me.UltraTabPageControl4.Controls.Add(Me.Label5)
        Me.UltraTabPageControl4.Controls.Add(Me.TxtFO_Prijmeni)
        Me.UltraTabPageControl4.Controls.Add(Me.Label8)
        Me.UltraTabPageControl4.Controls.Add(Me.TxtPO_Nazev3)
        Me.UltraTabPageControl4.Controls.Add(Me.TxtPO_Nazev2)
        Me.UltraTabPageControl4.Controls.Add(Me.Label17)
        Me.UltraTabPageControl4.Controls.Add(Me.TxtPO_Nazev1)
        Me.UltraTabPageControl4.Controls.Add(Me.Label4)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(495, 268)
        '
        'Label23
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label23.Appearance = Appearance1
        Me.Label23.AutoTranslate = True
        Me.Label23.Location = New System.Drawing.Point(4, 236)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(164, 20)
        Me.Label23.TabIndex = 297
        Me.Label23.Tag = "<LS:207#>"
        Me.Label23.Text = "Stát :"
        '
        'TxtStat
        '
        Me.TxtStat.AutoTranslate = True
        Me.TxtStat.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtStat.Location = New System.Drawing.Point(170, 236)
        Me.TxtStat.Name = "TxtStat"
        Me.TxtStat.Size = New System.Drawing.Size(302, 19)
        Me.TxtStat.TabIndex = 296
        '
        'Label22
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label22.Appearance = Appearance2
        Me.Label22.AutoTranslate = True
        Me.Label22.Location = New System.Drawing.Point(4, 214)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(164, 20)
        Me.Label22.TabIndex = 295
        Me.Label22.Tag = "<LS:206#>"
        Me.Label22.Text = "PSČ :"
        '
        'TxtPSC
        '
        Me.TxtPSC.AutoTranslate = True
        Me.TxtPSC.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtPSC.Location = New System.Drawing.Point(170, 214)
        Me.TxtPSC.Name = "TxtPSC"
        Me.TxtPSC.Size = New System.Drawing.Size(78, 19)
        Me.TxtPSC.TabIndex = 294
        '
        'Label21
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label21.Appearance = Appearance3
        Me.Label21.AutoTranslate = True
        Me.Label21.Location = New System.Drawing.Point(4, 192)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(164, 20)
        Me.Label21.TabIndex = 293
        Me.Label21.Tag = "<LS:205#>"
        Me.Label21.Text = "Ulice :"
        '
        'TxtUlice
        '
        Me.TxtUlice.AutoTranslate = True
        Me.TxtUlice.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtUlice.Location = New System.Drawing.Point(170, 192)
        Me.TxtUlice.Name = "TxtUlice"
        Me.TxtUlice.Size = New System.Drawing.Size(302, 19)
        Me.TxtUlice.TabIndex = 292
        '
        'Label20
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label20.Appearance = Appearance4
        Me.Label20.AutoTranslate = True
        Me.Label20.Location = New System.Drawing.Point(4, 170)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(164, 20)
        Me.Label20.TabIndex = 291
        Me.Label20.Tag = "<LS:204#>"
        Me.Label20.Text = "Město :"
        '
        'TxtMesto
        '
        Me.TxtMesto.AutoTranslate = True
        Me.TxtMesto.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtMesto.Location = New System.Drawing.Point(170, 170)
        Me.TxtMesto.Name = "TxtMesto"
        Me.TxtMesto.Size = New System.Drawing.Size(302, 19)
        Me.TxtMesto.TabIndex = 290
        '
        'Label12
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label12.Appearance = Appearance5
        Me.Label12.AutoTranslate = True
        Me.Label12.Location = New System.Drawing.Point(4, 132)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(164, 20)
        Me.Label12.TabIndex = 281
        Me.Label12.Tag = "<LS:203#>"
        Me.Label12.Text = "Titul :"
        '
        'Label11
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label11.Appearance = Appearance6
        Me.Label11.AutoTranslate = True
        Me.Label11.Location = New System.Drawing.Point(4, 110)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(164, 20)
        Me.Label11.TabIndex = 280
        Me.Label11.Tag = "<LS:225#>"
        Me.Label11.Text = "Jméno :"
        '
        'TxtFO_Titul
        '
        Me.TxtFO_Titul.AutoTranslate = True
        Me.TxtFO_Titul.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtFO_Titul.Location = New System.Drawing.Point(170, 132)
        Me.TxtFO_Titul.Name = "TxtFO_Titul"
        Me.TxtFO_Titul.Size = New System.Drawing.Size(76, 19)
        Me.TxtFO_Titul.TabIndex = 279
        '
        'TxtFO_Jmeno
        '
        Me.TxtFO_Jmeno.AutoTranslate = True
        Me.TxtFO_Jmeno.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtFO_Jmeno.Location = New System.Drawing.Point(170, 110)
        Me.TxtFO_Jmeno.Name = "TxtFO_Jmeno"
        Me.TxtFO_Jmeno.Size = New System.Drawing.Size(302, 19)
        Me.TxtFO_Jmeno.TabIndex = 278
        '
        'Label5
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance7
        Me.Label5.AutoTranslate = True
        Me.Label5.Location = New System.Drawing.Point(64, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 20)
        Me.Label5.TabIndex = 277
        Me.Label5.Tag = "<LS:202#>"
        Me.Label5.Text = "Příjmení :"
        '
        'TxtFO_Prijmeni
        '
        Me.TxtFO_Prijmeni.AutoTranslate = True
        Me.TxtFO_Prijmeni.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtFO_Prijmeni.Location = New System.Drawing.Point(170, 88)
        Me.TxtFO_Prijmeni.Name = "TxtFO_Prijmeni"
        Me.TxtFO_Prijmeni.Size = New System.Drawing.Size(302, 19)
        Me.TxtFO_Prijmeni.TabIndex = 3
        '
        'Label8
        '
        Appearance8.TextHAlignAsString = "Left"
        Me.Label8.Appearance = Appearance8
        Me.Label8.AutoTranslate = True
        Me.Label8.Location = New System.Drawing.Point(4, 88)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 20)
        Me.Label8.TabIndex = 275
        Me.Label8.Tag = "<LS:201#>"
        Me.Label8.Text = "F. osoba"
        '
        'TxtPO_Nazev3
        '
        Me.TxtPO_Nazev3.AutoTranslate = True
        Me.TxtPO_Nazev3.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtPO_Nazev3.Location = New System.Drawing.Point(170, 50)
        Me.TxtPO_Nazev3.Name = "TxtPO_Nazev3"
        Me.TxtPO_Nazev3.Size = New System.Drawing.Size(302, 19)
        Me.TxtPO_Nazev3.TabIndex = 2
        '
        'TxtPO_Nazev2
        '
        Me.TxtPO_Nazev2.AutoTranslate = True
        Me.TxtPO_Nazev2.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtPO_Nazev2.Location = New System.Drawing.Point(170, 28)
        Me.TxtPO_Nazev2.Name = "TxtPO_Nazev2"
        Me.TxtPO_Nazev2.Size = New System.Drawing.Size(302, 19)
        Me.TxtPO_Nazev2.TabIndex = 1
        '
        'Label17
        '
        Appearance9.TextHAlignAsString = "Right"
        Me.Label17.Appearance = Appearance9
        Me.Label17.AutoTranslate = True
        Me.Label17.Location = New System.Drawing.Point(64, 6)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(104, 20)
        Me.Label17.TabIndex = 272
        Me.Label17.Tag = "<LS:200#>"
        Me.Label17.Text = "Obchodní jméno :"
        '
        'TxtPO_Nazev1
        '
        Me.TxtPO_Nazev1.AutoTranslate = True
        Me.TxtPO_Nazev1.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtPO_Nazev1.Location = New System.Drawing.Point(170, 6)
        Me.TxtPO_Nazev1.Name = "TxtPO_Nazev1"
        Me.TxtPO_Nazev1.Size = New System.Drawing.Size(302, 19)
        Me.TxtPO_Nazev1.TabIndex = 0
        '
        'Label4
        '
        Appearance10.TextHAlignAsString = "Left"
        Me.Label4.Appearance = Appearance10
        Me.Label4.AutoTranslate = True
        Me.Label4.Location = New System.Drawing.Point(4, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 20)
        Me.Label4.TabIndex = 262
        Me.Label4.Tag = "<LS:199#>"
        Me.Label4.Text = "P. osoba"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.BtnCisMesto)
        Me.UltraTabPageControl1.Controls.Add(Me.CboOkec)
        Me.UltraTabPageControl1.Controls.Add(Me.Label28)
        Me.UltraTabPageControl1.Controls.Add(Me.Label26)
        Me.UltraTabPageControl1.Controls.Add(Me.Label25)
        Me.UltraTabPageControl1.Controls.Add(Me.Label24)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtNazevFU)
        Me.UltraTabPageControl1.Controls.Add(Me.Label13)
        Me.UltraTabPageControl1.Controls.Add(Me.Label19)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtTelefon)
        Me.UltraTabPageControl1.Controls.Add(Me.Label18)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtSestavil)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtOpravnenaOsoba_Prijmeni)
        Me.UltraTabPageControl1.Controls.Add(Me.Label15)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtOpravnenaOsoba_Pozice)
        Me.UltraTabPageControl1.Controls.Add(Me.Label14)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtOpravnenaOsoba_Jmeno)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(495, 268)
        '
        'BtnCisMesto
        '
        Appearance11.Image = resources.GetObject("Appearance11.Image")
        Me.BtnCisMesto.Appearance = Appearance11
        Me.BtnCisMesto.AutoTranslate = True
        Me.BtnCisMesto.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnCisMesto.ForeColor = System.Drawing.Color.Black
        Me.BtnCisMesto.Location = New System.Drawing.Point(450, 229)
        Me.BtnCisMesto.Name = "BtnCisMesto"
        Me.BtnCisMesto.Size = New System.Drawing.Size(22, 19)
        Me.BtnCisMesto.TabIndex = 318
        Me.BtnCisMesto.TabStop = False
        Me.BtnCisMesto.Visible = False
        '
        'CboOkec
        '
        Me.CboOkec.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboOkec.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPToolbarButton
        Me.CboOkec.Location = New System.Drawing.Point(170, 229)
        Me.CboOkec.Name = "CboOkec"
        Me.CboOkec.Size = New System.Drawing.Size(277, 19)
        Me.CboOkec.TabIndex = 317
        Me.CboOkec.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.CboOkec.Visible = False
        '
        'Label28
        '
        Appearance12.TextHAlignAsString = "Right"
        Me.Label28.Appearance = Appearance12
        Me.Label28.AutoTranslate = True
        Me.Label28.Location = New System.Drawing.Point(8, 229)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(160, 20)
        Me.Label28.TabIndex = 315
        Me.Label28.Tag = ""
        Me.Label28.Text = "Hlavní obchodní činnost :"
        Me.Label28.Visible = False
        '
        'Label26
        '
        Appearance13.TextHAlignAsString = "Right"
        Me.Label26.Appearance = Appearance13
        Me.Label26.AutoTranslate = True
        Me.Label26.Location = New System.Drawing.Point(2, 150)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(164, 20)
        Me.Label26.TabIndex = 296
        Me.Label26.Tag = "<LS:224#>"
        Me.Label26.Text = "Postavení :"
        '
        'Label25
        '
        Appearance14.TextHAlignAsString = "Right"
        Me.Label25.Appearance = Appearance14
        Me.Label25.AutoTranslate = True
        Me.Label25.Location = New System.Drawing.Point(4, 86)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(164, 20)
        Me.Label25.TabIndex = 295
        Me.Label25.Tag = "<LS:211#>"
        Me.Label25.Text = "Příjmení :"
        '
        'Label24
        '
        Appearance15.TextHAlignAsString = "Right"
        Me.Label24.Appearance = Appearance15
        Me.Label24.AutoTranslate = True
        Me.Label24.Location = New System.Drawing.Point(4, 64)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(164, 20)
        Me.Label24.TabIndex = 294
        Me.Label24.Tag = "<LS:210#>"
        Me.Label24.Text = "Jméno :"
        '
        'TxtNazevFU
        '
        Me.TxtNazevFU.AutoTranslate = True
        Me.TxtNazevFU.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtNazevFU.Location = New System.Drawing.Point(170, 4)
        Me.TxtNazevFU.Name = "TxtNazevFU"
        Me.TxtNazevFU.Size = New System.Drawing.Size(302, 19)
        Me.TxtNazevFU.TabIndex = 283
        '
        'Label13
        '
        Appearance16.TextHAlignAsString = "Right"
        Me.Label13.Appearance = Appearance16
        Me.Label13.AutoTranslate = True
        Me.Label13.Location = New System.Drawing.Point(4, 4)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(164, 20)
        Me.Label13.TabIndex = 282
        Me.Label13.Tag = "<LS:208#>"
        Me.Label13.Text = "Finančnímu úřadu :"
        '
        'Label19
        '
        Appearance17.TextHAlignAsString = "Right"
        Me.Label19.Appearance = Appearance17
        Me.Label19.AutoTranslate = True
        Me.Label19.Location = New System.Drawing.Point(2, 194)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(164, 20)
        Me.Label19.TabIndex = 293
        Me.Label19.Tag = "<LS:214#>"
        Me.Label19.Text = "Telefon :"
        '
        'TxtTelefon
        '
        Me.TxtTelefon.AutoTranslate = True
        Me.TxtTelefon.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtTelefon.Location = New System.Drawing.Point(168, 194)
        Me.TxtTelefon.Name = "TxtTelefon"
        Me.TxtTelefon.Size = New System.Drawing.Size(144, 19)
        Me.TxtTelefon.TabIndex = 292
        '
        'Label18
        '
        Appearance18.TextHAlignAsString = "Right"
        Me.Label18.Appearance = Appearance18
        Me.Label18.AutoTranslate = True
        Me.Label18.Location = New System.Drawing.Point(2, 172)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(164, 20)
        Me.Label18.TabIndex = 291
        Me.Label18.Tag = "<LS:213#>"
        Me.Label18.Text = "Hlášení sestavil :"
        '
        'TxtSestavil
        '
        Me.TxtSestavil.AutoTranslate = True
        Me.TxtSestavil.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtSestavil.Location = New System.Drawing.Point(168, 172)
        Me.TxtSestavil.Name = "TxtSestavil"
        Me.TxtSestavil.Size = New System.Drawing.Size(306, 19)
        Me.TxtSestavil.TabIndex = 290
        '
        'TxtOpravnenaOsoba_Prijmeni
        '
        Me.TxtOpravnenaOsoba_Prijmeni.AutoTranslate = True
        Me.TxtOpravnenaOsoba_Prijmeni.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtOpravnenaOsoba_Prijmeni.Location = New System.Drawing.Point(170, 86)
        Me.TxtOpravnenaOsoba_Prijmeni.Name = "TxtOpravnenaOsoba_Prijmeni"
        Me.TxtOpravnenaOsoba_Prijmeni.Size = New System.Drawing.Size(302, 19)
        Me.TxtOpravnenaOsoba_Prijmeni.TabIndex = 288
        '
        'Label15
        '
        Appearance19.TextHAlignAsString = "Left"
        Me.Label15.Appearance = Appearance19
        Me.Label15.AutoTranslate = True
        Me.Label15.Location = New System.Drawing.Point(4, 128)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(470, 20)
        Me.Label15.TabIndex = 287
        Me.Label15.Tag = "<LS:212#>"
        Me.Label15.Text = "U právnické osoby : postavení vzhledem k právnické osobě"
        '
        'TxtOpravnenaOsoba_Pozice
        '
        Me.TxtOpravnenaOsoba_Pozice.AutoTranslate = True
        Me.TxtOpravnenaOsoba_Pozice.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtOpravnenaOsoba_Pozice.Location = New System.Drawing.Point(168, 150)
        Me.TxtOpravnenaOsoba_Pozice.Name = "TxtOpravnenaOsoba_Pozice"
        Me.TxtOpravnenaOsoba_Pozice.Size = New System.Drawing.Size(306, 19)
        Me.TxtOpravnenaOsoba_Pozice.TabIndex = 286
        '
        'Label14
        '
        Appearance20.TextHAlignAsString = "Left"
        Me.Label14.Appearance = Appearance20
        Me.Label14.AutoTranslate = True
        Me.Label14.Location = New System.Drawing.Point(4, 42)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(470, 20)
        Me.Label14.TabIndex = 285
        Me.Label14.Tag = "<LS:209#>"
        Me.Label14.Text = "Osoba oprávněná k podpisu za daňový subjekt :"
        '
        'TxtOpravnenaOsoba_Jmeno
        '
        Me.TxtOpravnenaOsoba_Jmeno.AutoTranslate = True
        Me.TxtOpravnenaOsoba_Jmeno.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtOpravnenaOsoba_Jmeno.Location = New System.Drawing.Point(170, 64)
        Me.TxtOpravnenaOsoba_Jmeno.Name = "TxtOpravnenaOsoba_Jmeno"
        Me.TxtOpravnenaOsoba_Jmeno.Size = New System.Drawing.Size(302, 19)
        Me.TxtOpravnenaOsoba_Jmeno.TabIndex = 284
        '
        'optCtvrtleti
        '
        Me.optCtvrtleti.AutoTranslate = True
        Me.optCtvrtleti.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optCtvrtleti.Checked = True
        Me.optCtvrtleti.Location = New System.Drawing.Point(7, 49)
        Me.optCtvrtleti.Name = "optCtvrtleti"
        Me.optCtvrtleti.Size = New System.Drawing.Size(154, 19)
        Me.optCtvrtleti.TabIndex = 0
        Me.optCtvrtleti.TabStop = True
        Me.optCtvrtleti.Tag = "<LS:197#>"
        Me.optCtvrtleti.Text = "Za čtvrtletí"
        Me.optCtvrtleti.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optCtvrtleti.UseVisualStyleBackColor = True
        '
        'optMesic
        '
        Me.optMesic.AutoTranslate = True
        Me.optMesic.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optMesic.Location = New System.Drawing.Point(7, 74)
        Me.optMesic.Name = "optMesic"
        Me.optMesic.Size = New System.Drawing.Size(154, 19)
        Me.optMesic.TabIndex = 2
        Me.optMesic.Tag = "<LS:198#>"
        Me.optMesic.Text = "Za měsíc"
        Me.optMesic.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optMesic.UseVisualStyleBackColor = True
        '
        'cboMesic
        '
        Me.cboMesic.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMesic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoftExtended
        Me.cboMesic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboMesic.Location = New System.Drawing.Point(163, 74)
        Me.cboMesic.MaxDropDownItems = 16
        Me.cboMesic.Name = "cboMesic"
        Me.cboMesic.Size = New System.Drawing.Size(188, 19)
        Me.cboMesic.TabIndex = 3
        Me.cboMesic.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboRok
        '
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.FontData.SizeInPoints = 24.0!
        Appearance21.TextHAlignAsString = "Center"
        Appearance21.TextVAlignAsString = "Middle"
        Me.CboRok.Appearance = Appearance21
        Me.CboRok.AutoSize = False
        Me.CboRok.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboRok.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoftExtended
        Me.CboRok.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboRok.Location = New System.Drawing.Point(357, 49)
        Me.CboRok.MaxDropDownItems = 16
        Me.CboRok.Name = "CboRok"
        Me.CboRok.Size = New System.Drawing.Size(126, 44)
        Me.CboRok.TabIndex = 4
        Me.CboRok.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboCtvrtleti
        '
        Me.CboCtvrtleti.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboCtvrtleti.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoftExtended
        Me.CboCtvrtleti.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboCtvrtleti.Location = New System.Drawing.Point(163, 49)
        Me.CboCtvrtleti.MaxDropDownItems = 16
        Me.CboCtvrtleti.Name = "CboCtvrtleti"
        Me.CboCtvrtleti.Size = New System.Drawing.Size(188, 19)
        Me.CboCtvrtleti.TabIndex = 1
        Me.CboCtvrtleti.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label2
        '
        Appearance22.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance22
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(83, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Tag = "<LS:217#>"
        Me.Label2.Text = "Tiskopis :"
        '
        'CboDokument
        '
        Me.CboDokument.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboDokument.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPToolbarButton
        Me.CboDokument.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDokument.Location = New System.Drawing.Point(163, 14)
        Me.CboDokument.Name = "CboDokument"
        Me.CboDokument.Size = New System.Drawing.Size(250, 19)
        Me.CboDokument.TabIndex = 251
        Me.CboDokument.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Kopie
        '
        Me.nm_Kopie.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Kopie.FormatString = "#0"
        Me.nm_Kopie.Location = New System.Drawing.Point(419, 39)
        Me.nm_Kopie.MaskInput = "nnnn"
        Me.nm_Kopie.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nm_Kopie.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_Kopie.Name = "nm_Kopie"
        Me.nm_Kopie.PromptChar = " "c
        Me.nm_Kopie.Size = New System.Drawing.Size(64, 19)
        Me.nm_Kopie.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_Kopie.TabIndex = 333
        Me.nm_Kopie.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CboTiskarna
        '
        Me.CboTiskarna.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboTiskarna.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPToolbarButton
        Me.CboTiskarna.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTiskarna.Location = New System.Drawing.Point(163, 38)
        Me.CboTiskarna.Name = "CboTiskarna"
        Me.CboTiskarna.Size = New System.Drawing.Size(204, 19)
        Me.CboTiskarna.TabIndex = 250
        Me.CboTiskarna.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label1
        '
        Appearance23.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance23
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(83, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<LS:218#>"
        Me.Label1.Text = "Tiskárna :"
        '
        'Label3
        '
        Appearance24.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance24
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(373, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = "<LS:220#>"
        Me.Label3.Text = "Kopie :"
        '
        'BtnSeting
        '
        Me.BtnSeting.AutoTranslate = True
        Me.BtnSeting.Location = New System.Drawing.Point(419, 15)
        Me.BtnSeting.Name = "BtnSeting"
        Me.BtnSeting.ShowOutline = False
        Me.BtnSeting.Size = New System.Drawing.Size(64, 20)
        Me.BtnSeting.TabIndex = 335
        Me.BtnSeting.Tag = "<LS:219#>"
        Me.BtnSeting.Text = "Nastavení"
        '
        'Label7
        '
        Me.Label7.AutoTranslate = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Padding = New System.Drawing.Size(5, 5)
        Me.Label7.Size = New System.Drawing.Size(507, 40)
        Me.Label7.TabIndex = 337
        Me.Label7.Tag = "<LS:195#>"
        Me.Label7.Text = "Zde můžete vytisknout sestavu - souhrnné hlášení k dani z přidané hodnoty podle  § 102 zákona č. 235/2004 Sb., o dani z přidané hodnoty"
        '
        'UltraTabControl3
        '
        Me.UltraTabControl3.AutoTranslate = True
        Me.UltraTabControl3.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.UltraTabControl3.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl3.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl3.Location = New System.Drawing.Point(5, 5)
        Me.UltraTabControl3.Name = "UltraTabControl3"
        Me.UltraTabControl3.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.UltraTabControl3.Size = New System.Drawing.Size(497, 289)
        Me.UltraTabControl3.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.UltraTabControl3.TabIndex = 0
        UltraTab1.Key = "POZ"
        UltraTab1.TabPage = Me.UltraTabPageControl4
        UltraTab1.Text = "Daňový subjekt"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "Ostatní"
        Me.UltraTabControl3.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.UltraTabControl3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl3.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(495, 268)
        '
        'Tisk_DPH_SouhrnneHlaseni_Fill_Panel
        '
        Me.Tisk_DPH_SouhrnneHlaseni_Fill_Panel.Controls.Add(Me.Panel4)
        Me.Tisk_DPH_SouhrnneHlaseni_Fill_Panel.Controls.Add(Me.MenuSplitterH2)
        Me.Tisk_DPH_SouhrnneHlaseni_Fill_Panel.Controls.Add(Me.Panel3)
        Me.Tisk_DPH_SouhrnneHlaseni_Fill_Panel.Controls.Add(Me.MenuSplitterH1)
        Me.Tisk_DPH_SouhrnneHlaseni_Fill_Panel.Controls.Add(Me.Panel1)
        Me.Tisk_DPH_SouhrnneHlaseni_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tisk_DPH_SouhrnneHlaseni_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tisk_DPH_SouhrnneHlaseni_Fill_Panel.Location = New System.Drawing.Point(0, 42)
        Me.Tisk_DPH_SouhrnneHlaseni_Fill_Panel.Name = "Tisk_DPH_SouhrnneHlaseni_Fill_Panel"
        Me.Tisk_DPH_SouhrnneHlaseni_Fill_Panel.Size = New System.Drawing.Size(507, 500)
        Me.Tisk_DPH_SouhrnneHlaseni_Fill_Panel.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.UltraTabControl3)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 112)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel4.Size = New System.Drawing.Size(507, 299)
        Me.Panel4.TabIndex = 1
        '
        'MenuSplitterH2
        '
        Me.MenuSplitterH2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuSplitterH2.Location = New System.Drawing.Point(0, 411)
        Me.MenuSplitterH2.Name = "MenuSplitterH2"
        Me.MenuSplitterH2.PaddingLeft = 0
        Me.MenuSplitterH2.PaddingRight = 0
        Me.MenuSplitterH2.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH2.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH2.Size = New System.Drawing.Size(507, 2)
        Me.MenuSplitterH2.TabIndex = 344
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.CboDokument)
        Me.Panel3.Controls.Add(Me.BtnSeting)
        Me.Panel3.Controls.Add(Me.nm_Kopie)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.CboTiskarna)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 413)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(507, 87)
        Me.Panel3.TabIndex = 343
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuSplitterH1.Location = New System.Drawing.Point(0, 110)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(507, 2)
        Me.MenuSplitterH1.TabIndex = 342
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.optCtvrtleti)
        Me.Panel1.Controls.Add(Me.optMesic)
        Me.Panel1.Controls.Add(Me.cboMesic)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.CboRok)
        Me.Panel1.Controls.Add(Me.CboCtvrtleti)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(507, 110)
        Me.Panel1.TabIndex = 0
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ICaptionEditForm1.Text = "DPH"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = "Souhnné hlášení"
        Me.ICaptionEditForm1.Image = My.Resources.printer_32
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(507, 42)
        Me.ICaptionEditForm1.TabIndex = 1
        '
        'Tisk_DPH_SouhrnneHlaseni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(507, 586)
        Me.Controls.Add(Me.Tisk_DPH_SouhrnneHlaseni_Fill_Panel)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Tisk_DPH_SouhrnneHlaseni"
        Me.PreviewButtonVisible = True
        Me.PrintButtonVisible = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Tisk sestav pro DPH"
        Me.Controls.SetChildIndex(Me.ICaptionEditForm1, 0)
        Me.Controls.SetChildIndex(Me.Tisk_DPH_SouhrnneHlaseni_Fill_Panel, 0)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        CType(Me.TxtStat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPSC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUlice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMesto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFO_Titul, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFO_Jmeno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFO_Prijmeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPO_Nazev3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPO_Nazev2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPO_Nazev1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.CboOkec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNazevFU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTelefon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSestavil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtOpravnenaOsoba_Prijmeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtOpravnenaOsoba_Pozice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtOpravnenaOsoba_Jmeno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboCtvrtleti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl3.ResumeLayout(False)
        Me.Tisk_DPH_SouhrnneHlaseni_Fill_Panel.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents CboTiskarna As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboDokument As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents nm_Kopie As Ixleza.Controls.INumericEditor
    Friend WithEvents BtnSeting As Ixleza.Controls.IStandardButton
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Public WithEvents Label1 As Ixleza.Controls.ILabel
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabControl3 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents Label4 As Ixleza.Controls.ILabel
    Public WithEvents Label17 As Ixleza.Controls.ILabel
    Public WithEvents Label5 As Ixleza.Controls.ILabel
    Public WithEvents Label8 As Ixleza.Controls.ILabel
    Public WithEvents Label11 As Ixleza.Controls.ILabel
    Public WithEvents Label12 As Ixleza.Controls.ILabel
    Public WithEvents Label13 As Ixleza.Controls.ILabel
    Public WithEvents Label14 As Ixleza.Controls.ILabel
    Public WithEvents Label15 As Ixleza.Controls.ILabel
    Public WithEvents Label18 As Ixleza.Controls.ILabel
    Public WithEvents Label19 As Ixleza.Controls.ILabel
    Friend WithEvents TxtTelefon As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtSestavil As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtOpravnenaOsoba_Prijmeni As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtOpravnenaOsoba_Pozice As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtOpravnenaOsoba_Jmeno As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtNazevFU As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtFO_Titul As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtFO_Jmeno As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtFO_Prijmeni As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtPO_Nazev3 As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtPO_Nazev2 As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtPO_Nazev1 As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents Label20 As Ixleza.Controls.ILabel
    Public WithEvents Label21 As Ixleza.Controls.ILabel
    Public WithEvents Label22 As Ixleza.Controls.ILabel
    Public WithEvents Label23 As Ixleza.Controls.ILabel
    Friend WithEvents TxtMesto As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtUlice As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtPSC As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtStat As Ixleza.Controls.ITextEditor
    Public WithEvents Label24 As Ixleza.Controls.ILabel
    Public WithEvents Label25 As Ixleza.Controls.ILabel
    Public WithEvents Label26 As Ixleza.Controls.ILabel
    Friend WithEvents CboCtvrtleti As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboRok As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BtnCisMesto As Ixleza.Controls.IStandardButton
    Friend WithEvents CboOkec As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label28 As Ixleza.Controls.ILabel
    Friend WithEvents Tisk_DPH_SouhrnneHlaseni_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents optCtvrtleti As Ixleza.Controls.IStandardOption
    Friend WithEvents optMesic As Ixleza.Controls.IStandardOption
    Friend WithEvents cboMesic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents MenuSplitterH2 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
End Class
