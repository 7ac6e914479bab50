<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddPriplatekSrazka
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.CtlUzivatel1 = New Core.NETCore.Users.GUI.ctlUzivatel
        Me.cboRokPrvni = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lblMena = New Ixleza.Controls.ILabel
        Me.lblZavedl = New Ixleza.Controls.ILabel
        Me.lblDatumZavedeni = New Ixleza.Controls.ILabel
        Me.lblDalsiVyplata = New Ixleza.Controls.ILabel
        Me.cboMesicPrvni = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.Label6 = New Ixleza.Controls.ILabel
        Me.btnCisDruh = New Ixleza.Controls.IStandardButton
        Me.nmCastka = New Ixleza.Controls.ITextEditor
        Me.cboDruhOdmeny = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtPopis = New Ixleza.Controls.ITextEditor
        Me.lblOdmenaPokutaVyse = New Ixleza.Controls.ILabel
        Me.Label48 = New Ixleza.Controls.ILabel
        Me.lblDruh = New Ixleza.Controls.ILabel
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.optSrazka = New Ixleza.Controls.IStandardOption
        Me.optPriplatek = New Ixleza.Controls.IStandardOption
        Me.cboRokPosledni = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboMesicPosledni = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.chkBezKonce = New Ixleza.Controls.IStandardCheckBox
        Me.chkPomerovat = New Ixleza.Controls.IStandardCheckBox
        Me.AddPriplatekSrazka_Fill_Panel = New System.Windows.Forms.Panel
        CType(Me.cboRokPrvni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMesicPrvni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCastka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDruhOdmeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRokPosledni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMesicPosledni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBezKonce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPomerovat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AddPriplatekSrazka_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'CtlUzivatel1
        '
        Me.CtlUzivatel1.Caption = "Osoba :"
        Me.CtlUzivatel1.IDOsoba = -1
        Me.CtlUzivatel1.isReadOnly = False
        Me.CtlUzivatel1.Location = New System.Drawing.Point(69, 12)
        Me.CtlUzivatel1.Name = "CtlUzivatel1"
        Me.CtlUzivatel1.Size = New System.Drawing.Size(515, 22)
        Me.CtlUzivatel1.TabIndex = 465
        Me.CtlUzivatel1.Tag = "<LS:78#>"
        Me.CtlUzivatel1.ViewArchived = False
        Me.CtlUzivatel1.ViewClearButton = True
        Me.CtlUzivatel1.ViewEditButton = True
        Me.CtlUzivatel1.ViewGetButton = True
        Me.CtlUzivatel1.ViewJensPokladnou = False
        Me.CtlUzivatel1.ViewType = Core.NETCore.Users.Enums.UserTypes.Zamestnanec
        '
        'cboRokPrvni
        '
        Me.cboRokPrvni.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.cboRokPrvni.Appearance = Appearance1
        Me.cboRokPrvni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboRokPrvni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cboRokPrvni.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboRokPrvni.Location = New System.Drawing.Point(248, 176)
        Me.cboRokPrvni.MaxDropDownItems = 15
        Me.cboRokPrvni.Name = "cboRokPrvni"
        Me.cboRokPrvni.Size = New System.Drawing.Size(84, 19)
        Me.cboRokPrvni.TabIndex = 464
        Me.cboRokPrvni.Tag = "auto"
        '
        'lblMena
        '
        Appearance2.TextHAlignAsString = "Left"
        Me.lblMena.Appearance = Appearance2
        Me.lblMena.AutoTranslate = True
        Me.lblMena.Location = New System.Drawing.Point(248, 227)
        Me.lblMena.Name = "lblMena"
        Me.lblMena.Size = New System.Drawing.Size(76, 18)
        Me.lblMena.TabIndex = 463
        Me.lblMena.Text = "---"
        '
        'lblZavedl
        '
        Appearance3.TextHAlignAsString = "Left"
        Me.lblZavedl.Appearance = Appearance3
        Me.lblZavedl.AutoTranslate = True
        Me.lblZavedl.Location = New System.Drawing.Point(160, 275)
        Me.lblZavedl.Name = "lblZavedl"
        Me.lblZavedl.Size = New System.Drawing.Size(207, 18)
        Me.lblZavedl.TabIndex = 462
        Me.lblZavedl.Text = "---"
        '
        'lblDatumZavedeni
        '
        Appearance4.TextHAlignAsString = "Left"
        Me.lblDatumZavedeni.Appearance = Appearance4
        Me.lblDatumZavedeni.AutoTranslate = True
        Me.lblDatumZavedeni.Location = New System.Drawing.Point(160, 251)
        Me.lblDatumZavedeni.Name = "lblDatumZavedeni"
        Me.lblDatumZavedeni.Size = New System.Drawing.Size(207, 18)
        Me.lblDatumZavedeni.TabIndex = 461
        Me.lblDatumZavedeni.Text = "---"
        '
        'lblDalsiVyplata
        '
        Appearance5.TextHAlignAsString = "Center"
        Me.lblDalsiVyplata.Appearance = Appearance5
        Me.lblDalsiVyplata.AutoTranslate = True
        Me.lblDalsiVyplata.Location = New System.Drawing.Point(338, 178)
        Me.lblDalsiVyplata.Name = "lblDalsiVyplata"
        Me.lblDalsiVyplata.Size = New System.Drawing.Size(246, 18)
        Me.lblDalsiVyplata.TabIndex = 460
        Me.lblDalsiVyplata.Text = "---"
        '
        'cboMesicPrvni
        '
        Me.cboMesicPrvni.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.cboMesicPrvni.Appearance = Appearance6
        Me.cboMesicPrvni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMesicPrvni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cboMesicPrvni.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboMesicPrvni.Location = New System.Drawing.Point(160, 176)
        Me.cboMesicPrvni.MaxDropDownItems = 15
        Me.cboMesicPrvni.Name = "cboMesicPrvni"
        Me.cboMesicPrvni.Size = New System.Drawing.Size(84, 19)
        Me.cboMesicPrvni.TabIndex = 459
        Me.cboMesicPrvni.Tag = "auto"
        '
        'Label4
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance7
        Me.Label4.AutoTranslate = True
        Me.Label4.Location = New System.Drawing.Point(9, 176)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(145, 18)
        Me.Label4.TabIndex = 458
        Me.Label4.Tag = "<LS:83#>"
        Me.Label4.Text = "První výplata za :"
        '
        'Label2
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance8
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(9, 275)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(145, 18)
        Me.Label2.TabIndex = 457
        Me.Label2.Tag = "<LS:87#>"
        Me.Label2.Text = "Zapsal :"
        '
        'Label6
        '
        Appearance9.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance9
        Me.Label6.AutoTranslate = True
        Me.Label6.Location = New System.Drawing.Point(9, 251)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(145, 18)
        Me.Label6.TabIndex = 456
        Me.Label6.Tag = "<LS:86#>"
        Me.Label6.Text = "Datum zapsání :"
        '
        'btnCisDruh
        '
        Appearance10.Image = My.Resources.Resources.Ciselnik_16
        Me.btnCisDruh.Appearance = Appearance10
        Me.btnCisDruh.AutoTranslate = True
        Me.btnCisDruh.ForeColor = System.Drawing.Color.Black
        Me.btnCisDruh.Location = New System.Drawing.Point(563, 71)
        Me.btnCisDruh.Name = "btnCisDruh"
        Me.btnCisDruh.ShowOutline = False
        Me.btnCisDruh.Size = New System.Drawing.Size(21, 18)
        Me.btnCisDruh.TabIndex = 455
        Me.btnCisDruh.TabStop = False
        Me.btnCisDruh.Tag = "auto"
        '
        'nmCastka
        '
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Appearance11.TextHAlignAsString = "Right"
        Me.nmCastka.Appearance = Appearance11
        Me.nmCastka.AutoTranslate = True
        Me.nmCastka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmCastka.Location = New System.Drawing.Point(160, 226)
        Me.nmCastka.MaxLength = 12
        Me.nmCastka.Name = "nmCastka"
        Me.nmCastka.Size = New System.Drawing.Size(84, 19)
        Me.nmCastka.TabIndex = 450
        Me.nmCastka.Tag = "admin"
        '
        'cboDruhOdmeny
        '
        Me.cboDruhOdmeny.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.cboDruhOdmeny.Appearance = Appearance12
        Me.cboDruhOdmeny.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboDruhOdmeny.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cboDruhOdmeny.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDruhOdmeny.Location = New System.Drawing.Point(160, 70)
        Me.cboDruhOdmeny.MaxDropDownItems = 15
        Me.cboDruhOdmeny.Name = "cboDruhOdmeny"
        Me.cboDruhOdmeny.Size = New System.Drawing.Size(397, 19)
        Me.cboDruhOdmeny.TabIndex = 449
        Me.cboDruhOdmeny.Tag = "auto"
        '
        'txtPopis
        '
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.txtPopis.Appearance = Appearance13
        Me.txtPopis.AutoTranslate = True
        Me.txtPopis.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtPopis.Location = New System.Drawing.Point(160, 94)
        Me.txtPopis.MaxLength = 80
        Me.txtPopis.Multiline = True
        Me.txtPopis.Name = "txtPopis"
        Me.txtPopis.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPopis.Size = New System.Drawing.Size(424, 76)
        Me.txtPopis.TabIndex = 451
        Me.txtPopis.Tag = "auto"
        '
        'lblOdmenaPokutaVyse
        '
        Appearance14.TextHAlignAsString = "Right"
        Me.lblOdmenaPokutaVyse.Appearance = Appearance14
        Me.lblOdmenaPokutaVyse.AutoTranslate = True
        Me.lblOdmenaPokutaVyse.Location = New System.Drawing.Point(9, 226)
        Me.lblOdmenaPokutaVyse.Name = "lblOdmenaPokutaVyse"
        Me.lblOdmenaPokutaVyse.Size = New System.Drawing.Size(145, 18)
        Me.lblOdmenaPokutaVyse.TabIndex = 454
        Me.lblOdmenaPokutaVyse.Tag = "<LS:85#>"
        Me.lblOdmenaPokutaVyse.Text = "Výše příplatku/srážky :"
        '
        'Label48
        '
        Appearance15.TextHAlignAsString = "Right"
        Me.Label48.Appearance = Appearance15
        Me.Label48.AutoTranslate = True
        Me.Label48.Location = New System.Drawing.Point(45, 94)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(109, 19)
        Me.Label48.TabIndex = 453
        Me.Label48.Tag = "<LS:82#>"
        Me.Label48.Text = "Popis :"
        '
        'lblDruh
        '
        Appearance16.TextHAlignAsString = "Right"
        Me.lblDruh.Appearance = Appearance16
        Me.lblDruh.AutoTranslate = True
        Me.lblDruh.Location = New System.Drawing.Point(45, 70)
        Me.lblDruh.Name = "lblDruh"
        Me.lblDruh.Size = New System.Drawing.Size(109, 18)
        Me.lblDruh.TabIndex = 452
        Me.lblDruh.Tag = "<LS:81#>"
        Me.lblDruh.Text = "Druh odměny :"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnOK.Location = New System.Drawing.Point(440, 342)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 447
        Me.BtnOK.Tag = "<LS:90#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(518, 342)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 448
        Me.BtnStorno.Tag = "<LS:91#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'optSrazka
        '
        Me.optSrazka.AutoTranslate = True
        Me.optSrazka.Location = New System.Drawing.Point(263, 40)
        Me.optSrazka.Name = "optSrazka"
        Me.optSrazka.Size = New System.Drawing.Size(97, 24)
        Me.optSrazka.TabIndex = 446
        Me.optSrazka.Tag = "<LS:80#>"
        Me.optSrazka.Text = "Srážka"
        Me.optSrazka.UseVisualStyleBackColor = True
        '
        'optPriplatek
        '
        Me.optPriplatek.AutoTranslate = True
        Me.optPriplatek.Location = New System.Drawing.Point(160, 40)
        Me.optPriplatek.Name = "optPriplatek"
        Me.optPriplatek.Size = New System.Drawing.Size(97, 24)
        Me.optPriplatek.TabIndex = 445
        Me.optPriplatek.Tag = "<LS:79#>"
        Me.optPriplatek.Text = "Příplatek"
        Me.optPriplatek.UseVisualStyleBackColor = True
        '
        'cboRokPosledni
        '
        Me.cboRokPosledni.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Me.cboRokPosledni.Appearance = Appearance17
        Me.cboRokPosledni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboRokPosledni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cboRokPosledni.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboRokPosledni.Location = New System.Drawing.Point(248, 201)
        Me.cboRokPosledni.MaxDropDownItems = 15
        Me.cboRokPosledni.Name = "cboRokPosledni"
        Me.cboRokPosledni.Size = New System.Drawing.Size(84, 19)
        Me.cboRokPosledni.TabIndex = 468
        Me.cboRokPosledni.Tag = "auto"
        '
        'cboMesicPosledni
        '
        Me.cboMesicPosledni.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.cboMesicPosledni.Appearance = Appearance18
        Me.cboMesicPosledni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMesicPosledni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cboMesicPosledni.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboMesicPosledni.Location = New System.Drawing.Point(160, 201)
        Me.cboMesicPosledni.MaxDropDownItems = 15
        Me.cboMesicPosledni.Name = "cboMesicPosledni"
        Me.cboMesicPosledni.Size = New System.Drawing.Size(84, 19)
        Me.cboMesicPosledni.TabIndex = 467
        Me.cboMesicPosledni.Tag = "auto"
        '
        'UltraLabel1
        '
        Appearance19.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance19
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 201)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(145, 18)
        Me.UltraLabel1.TabIndex = 466
        Me.UltraLabel1.Tag = "<LS:84#>"
        Me.UltraLabel1.Text = "Poslední výplata za :"
        '
        'chkBezKonce
        '
        Me.chkBezKonce.AutoTranslate = True
        Me.chkBezKonce.Location = New System.Drawing.Point(338, 201)
        Me.chkBezKonce.Name = "chkBezKonce"
        Me.chkBezKonce.Size = New System.Drawing.Size(252, 20)
        Me.chkBezKonce.TabIndex = 469
        Me.chkBezKonce.Tag = "<LS:88#>"
        Me.chkBezKonce.Text = "Na dobu neurčitou"
        '
        'chkPomerovat
        '
        Me.chkPomerovat.AutoTranslate = True
        Me.chkPomerovat.Location = New System.Drawing.Point(160, 299)
        Me.chkPomerovat.Name = "chkPomerovat"
        Me.chkPomerovat.Size = New System.Drawing.Size(252, 20)
        Me.chkPomerovat.TabIndex = 470
        Me.chkPomerovat.Tag = "<LS:89#>"
        Me.chkPomerovat.Text = "Poměrovat částku počtem odpracovaných dní"
        '
        'AddPriplatekSrazka_Fill_Panel
        '
        Me.AddPriplatekSrazka_Fill_Panel.Controls.Add(Me.chkPomerovat)
        Me.AddPriplatekSrazka_Fill_Panel.Controls.Add(Me.chkBezKonce)
        Me.AddPriplatekSrazka_Fill_Panel.Controls.Add(Me.cboRokPosledni)
        Me.AddPriplatekSrazka_Fill_Panel.Controls.Add(Me.cboMesicPosledni)
        Me.AddPriplatekSrazka_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.AddPriplatekSrazka_Fill_Panel.Controls.Add(Me.CtlUzivatel1)
        Me.AddPriplatekSrazka_Fill_Panel.Controls.Add(Me.cboRokPrvni)
        Me.AddPriplatekSrazka_Fill_Panel.Controls.Add(Me.lblMena)
        Me.AddPriplatekSrazka_Fill_Panel.Controls.Add(Me.lblZavedl)
        Me.AddPriplatekSrazka_Fill_Panel.Controls.Add(Me.lblDatumZavedeni)
        Me.AddPriplatekSrazka_Fill_Panel.Controls.Add(Me.lblDalsiVyplata)
        Me.AddPriplatekSrazka_Fill_Panel.Controls.Add(Me.cboMesicPrvni)
        Me.AddPriplatekSrazka_Fill_Panel.Controls.Add(Me.Label4)
        Me.AddPriplatekSrazka_Fill_Panel.Controls.Add(Me.Label2)
        Me.AddPriplatekSrazka_Fill_Panel.Controls.Add(Me.Label6)
        Me.AddPriplatekSrazka_Fill_Panel.Controls.Add(Me.btnCisDruh)
        Me.AddPriplatekSrazka_Fill_Panel.Controls.Add(Me.nmCastka)
        Me.AddPriplatekSrazka_Fill_Panel.Controls.Add(Me.cboDruhOdmeny)
        Me.AddPriplatekSrazka_Fill_Panel.Controls.Add(Me.txtPopis)
        Me.AddPriplatekSrazka_Fill_Panel.Controls.Add(Me.lblOdmenaPokutaVyse)
        Me.AddPriplatekSrazka_Fill_Panel.Controls.Add(Me.Label48)
        Me.AddPriplatekSrazka_Fill_Panel.Controls.Add(Me.lblDruh)
        Me.AddPriplatekSrazka_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.AddPriplatekSrazka_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.AddPriplatekSrazka_Fill_Panel.Controls.Add(Me.optSrazka)
        Me.AddPriplatekSrazka_Fill_Panel.Controls.Add(Me.optPriplatek)
        Me.AddPriplatekSrazka_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddPriplatekSrazka_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddPriplatekSrazka_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.AddPriplatekSrazka_Fill_Panel.Name = "AddPriplatekSrazka_Fill_Panel"
        Me.AddPriplatekSrazka_Fill_Panel.Size = New System.Drawing.Size(604, 379)
        Me.AddPriplatekSrazka_Fill_Panel.TabIndex = 0
        '
        'AddPriplatekSrazka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(604, 379)
        Me.Controls.Add(Me.AddPriplatekSrazka_Fill_Panel)
        Me.Name = "AddPriplatekSrazka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:77#>"
        Me.Text = "Příplatek/srážka"
        CType(Me.cboRokPrvni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMesicPrvni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCastka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDruhOdmeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRokPosledni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMesicPosledni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBezKonce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPomerovat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddPriplatekSrazka_Fill_Panel.ResumeLayout(False)
        Me.AddPriplatekSrazka_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlUzivatel1 As Core.NETCore.Users.GUI.ctlUzivatel
    Friend WithEvents cboRokPrvni As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents lblMena As Ixleza.Controls.ILabel
    Public WithEvents lblZavedl As Ixleza.Controls.ILabel
    Public WithEvents lblDatumZavedeni As Ixleza.Controls.ILabel
    Public WithEvents lblDalsiVyplata As Ixleza.Controls.ILabel
    Friend WithEvents cboMesicPrvni As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label4 As Ixleza.Controls.ILabel
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Public WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents btnCisDruh As Ixleza.Controls.IStandardButton
    Friend WithEvents nmCastka As Ixleza.Controls.ITextEditor
    Friend WithEvents cboDruhOdmeny As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtPopis As Ixleza.Controls.ITextEditor
    Public WithEvents lblOdmenaPokutaVyse As Ixleza.Controls.ILabel
    Public WithEvents Label48 As Ixleza.Controls.ILabel
    Public WithEvents lblDruh As Ixleza.Controls.ILabel
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents optSrazka As Ixleza.Controls.IStandardOption
    Friend WithEvents optPriplatek As Ixleza.Controls.IStandardOption
    Friend WithEvents cboRokPosledni As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboMesicPosledni As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents chkBezKonce As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkPomerovat As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents AddPriplatekSrazka_Fill_Panel As System.Windows.Forms.Panel
End Class
