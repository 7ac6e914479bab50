<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeliveryNote
    Inherits Ixleza.Controls.NForm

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
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.btnVyhodnoceni = New Ixleza.Controls.IStandardButton
        Me.btnPrevodChyb = New Ixleza.Controls.IStandardButton
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.btnPriceDetail = New Ixleza.Controls.IStandardButton
        Me.btnFaktura = New Ixleza.Controls.IStandardButton
        Me.btnVydejka = New Ixleza.Controls.IStandardButton
        Me.lblDodaciListy = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.btnDodaciListy = New Ixleza.Controls.IStandardButton
        Me.nm_BezDPH = New Ixleza.Controls.ILabel
        Me.nm_DPH = New Ixleza.Controls.ILabel
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.nm_Celkem = New Ixleza.Controls.ILabel
        Me.LblMena_Cizi_4 = New Ixleza.Controls.ILabel
        Me.LblMena_Nase_1 = New Ixleza.Controls.ILabel
        Me.Label20 = New Ixleza.Controls.ILabel
        Me.LblMena_Cizi_2 = New Ixleza.Controls.ILabel
        Me.LblMena_Cizi_7 = New Ixleza.Controls.ILabel
        Me.LblMena_Cizi_1 = New Ixleza.Controls.ILabel
        Me.nm_Zalohy = New Ixleza.Controls.ILabel
        Me.nm_Celkem_Cizi = New Ixleza.Controls.ILabel
        Me.LblMena_Cizi_6 = New Ixleza.Controls.ILabel
        Me.LblMena_Nase_2 = New Ixleza.Controls.ILabel
        Me.nm_Zalohy_Cizi = New Ixleza.Controls.ILabel
        Me.LblMena_Nase_3 = New Ixleza.Controls.ILabel
        Me.Label22 = New Ixleza.Controls.ILabel
        Me.nm_sDPH = New Ixleza.Controls.ILabel
        Me.nm_sDPH_Cizi = New Ixleza.Controls.ILabel
        Me.LblMena_Nase_5 = New Ixleza.Controls.ILabel
        Me.Label24 = New Ixleza.Controls.ILabel
        Me.nm_DPH_Cizi = New Ixleza.Controls.ILabel
        Me.LblMena_Nase_6 = New Ixleza.Controls.ILabel
        Me.nm_BezDPH_Cizi = New Ixleza.Controls.ILabel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.tbPhones_Customer = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl24 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPhones_Customer, System.Windows.Forms.Control).SuspendLayout()
        Me.SuspendLayout()
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Dodací list"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Document
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(941, 42)
        Me.ICaptionEditForm1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.tbPhones_Customer)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(941, 373)
        Me.Panel1.TabIndex = 10003
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.UltraLabel8)
        Me.Panel2.Controls.Add(Me.UltraLabel7)
        Me.Panel2.Controls.Add(Me.btnVyhodnoceni)
        Me.Panel2.Controls.Add(Me.btnPrevodChyb)
        Me.Panel2.Controls.Add(Me.UltraLabel1)
        Me.Panel2.Controls.Add(Me.btnPriceDetail)
        Me.Panel2.Controls.Add(Me.btnFaktura)
        Me.Panel2.Controls.Add(Me.btnVydejka)
        Me.Panel2.Controls.Add(Me.lblDodaciListy)
        Me.Panel2.Controls.Add(Me.UltraLabel3)
        Me.Panel2.Controls.Add(Me.btnDodaciListy)
        Me.Panel2.Controls.Add(Me.nm_BezDPH)
        Me.Panel2.Controls.Add(Me.nm_DPH)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.nm_Celkem)
        Me.Panel2.Controls.Add(Me.LblMena_Cizi_4)
        Me.Panel2.Controls.Add(Me.LblMena_Nase_1)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.LblMena_Cizi_2)
        Me.Panel2.Controls.Add(Me.LblMena_Cizi_7)
        Me.Panel2.Controls.Add(Me.LblMena_Cizi_1)
        Me.Panel2.Controls.Add(Me.nm_Zalohy)
        Me.Panel2.Controls.Add(Me.nm_Celkem_Cizi)
        Me.Panel2.Controls.Add(Me.LblMena_Cizi_6)
        Me.Panel2.Controls.Add(Me.LblMena_Nase_2)
        Me.Panel2.Controls.Add(Me.nm_Zalohy_Cizi)
        Me.Panel2.Controls.Add(Me.LblMena_Nase_3)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.nm_sDPH)
        Me.Panel2.Controls.Add(Me.nm_sDPH_Cizi)
        Me.Panel2.Controls.Add(Me.LblMena_Nase_5)
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Controls.Add(Me.nm_DPH_Cizi)
        Me.Panel2.Controls.Add(Me.LblMena_Nase_6)
        Me.Panel2.Controls.Add(Me.nm_BezDPH_Cizi)
        Me.Panel2.Controls.Add(Me.UltraLabel5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 415)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(941, 110)
        Me.Panel2.TabIndex = 10004
        '
        'UltraLabel8
        '
        Appearance13.FontData.ItalicAsString = "False"
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance13
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(188, 9)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel8.Size = New System.Drawing.Size(143, 20)
        Me.UltraLabel8.TabIndex = 434
        Me.UltraLabel8.Tag = ""
        Me.UltraLabel8.Text = "Další možnosti:"
        '
        'UltraLabel7
        '
        Appearance14.FontData.ItalicAsString = "False"
        Appearance14.ForeColor = System.Drawing.Color.Black
        Appearance14.TextHAlignAsString = "Left"
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance14
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel7.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel7.Location = New System.Drawing.Point(11, 9)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel7.Size = New System.Drawing.Size(143, 20)
        Me.UltraLabel7.TabIndex = 433
        Me.UltraLabel7.Tag = ""
        Me.UltraLabel7.Text = "Nástroje:"
        '
        'btnVyhodnoceni
        '
        Appearance16.Image = My.Resources.Resources.ok_161
        Me.btnVyhodnoceni.Appearance = Appearance16
        Me.btnVyhodnoceni.AutoTranslate = True
        Me.btnVyhodnoceni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.btnVyhodnoceni.Location = New System.Drawing.Point(11, 65)
        Me.btnVyhodnoceni.Name = "btnVyhodnoceni"
        Me.btnVyhodnoceni.ShowOutline = False
        Me.btnVyhodnoceni.Size = New System.Drawing.Size(143, 31)
        Me.btnVyhodnoceni.TabIndex = 431
        Me.btnVyhodnoceni.Tag = ""
        Me.btnVyhodnoceni.Text = "Kontrola vykrytí"
        '
        'btnPrevodChyb
        '
        Me.btnPrevodChyb.AutoTranslate = True
        Me.btnPrevodChyb.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.btnPrevodChyb.Location = New System.Drawing.Point(11, 31)
        Me.btnPrevodChyb.Name = "btnPrevodChyb"
        Me.btnPrevodChyb.ShowOutline = False
        Me.btnPrevodChyb.Size = New System.Drawing.Size(143, 31)
        Me.btnPrevodChyb.TabIndex = 432
        Me.btnPrevodChyb.Tag = ""
        Me.btnPrevodChyb.Text = "Převod chyb"
        '
        'UltraLabel1
        '
        Appearance12.BackColor = System.Drawing.Color.Silver
        Appearance12.BackColor2 = System.Drawing.Color.SteelBlue
        Me.UltraLabel1.Appearance = Appearance12
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(941, 1)
        Me.UltraLabel1.TabIndex = 388
        Me.UltraLabel1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnPriceDetail
        '
        Me.btnPriceDetail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance34.Image = My.Resources.Resources.Info_161
        Me.btnPriceDetail.Appearance = Appearance34
        Me.btnPriceDetail.AutoTranslate = True
        Me.btnPriceDetail.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.btnPriceDetail.Location = New System.Drawing.Point(799, 9)
        Me.btnPriceDetail.Name = "btnPriceDetail"
        Me.btnPriceDetail.ShowOutline = False
        Me.btnPriceDetail.Size = New System.Drawing.Size(125, 30)
        Me.btnPriceDetail.TabIndex = 352
        Me.btnPriceDetail.Tag = ""
        Me.btnPriceDetail.Text = "Detaily částek"
        '
        'btnFaktura
        '
        Me.btnFaktura.AutoTranslate = True
        Me.btnFaktura.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.btnFaktura.Location = New System.Drawing.Point(188, 65)
        Me.btnFaktura.Name = "btnFaktura"
        Me.btnFaktura.ShowOutline = False
        Me.btnFaktura.Size = New System.Drawing.Size(143, 31)
        Me.btnFaktura.TabIndex = 427
        Me.btnFaktura.Tag = ""
        Me.btnFaktura.Text = "Vytvořit fakturu/paragon"
        '
        'btnVydejka
        '
        Me.btnVydejka.AutoTranslate = True
        Me.btnVydejka.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.btnVydejka.Location = New System.Drawing.Point(188, 31)
        Me.btnVydejka.Name = "btnVydejka"
        Me.btnVydejka.ShowOutline = False
        Me.btnVydejka.Size = New System.Drawing.Size(143, 31)
        Me.btnVydejka.TabIndex = 355
        Me.btnVydejka.Tag = ""
        Me.btnVydejka.Text = "Vytvořit výdejku"
        '
        'lblDodaciListy
        '
        Appearance3.FontData.Name = "Tahoma"
        Appearance3.FontData.SizeInPoints = 8.25!
        Appearance3.ForeColor = System.Drawing.Color.Black
        Appearance3.TextHAlignAsString = "Left"
        Me.lblDodaciListy.Appearance = Appearance3
        Me.lblDodaciListy.AutoTranslate = False
        Me.lblDodaciListy.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDodaciListy.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDodaciListy.ForeColor = System.Drawing.Color.Crimson
        Me.lblDodaciListy.Location = New System.Drawing.Point(991, 81)
        Me.lblDodaciListy.Name = "lblDodaciListy"
        Me.lblDodaciListy.Size = New System.Drawing.Size(43, 18)
        Me.lblDodaciListy.TabIndex = 355
        Me.lblDodaciListy.Text = "---"
        Me.lblDodaciListy.WrapText = False
        '
        'UltraLabel3
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Top"
        Me.UltraLabel3.Appearance = Appearance2
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Location = New System.Drawing.Point(800, 81)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(76, 18)
        Me.UltraLabel3.TabIndex = 354
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Dodací listy:"
        '
        'btnDodaciListy
        '
        Me.btnDodaciListy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.Image = My.Resources.Resources.Zastupce
        Me.btnDodaciListy.Appearance = Appearance9
        Me.btnDodaciListy.AutoTranslate = True
        Me.btnDodaciListy.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.btnDodaciListy.Location = New System.Drawing.Point(800, 45)
        Me.btnDodaciListy.Name = "btnDodaciListy"
        Me.btnDodaciListy.ShowOutline = False
        Me.btnDodaciListy.Size = New System.Drawing.Size(125, 30)
        Me.btnDodaciListy.TabIndex = 353
        Me.btnDodaciListy.Tag = ""
        Me.btnDodaciListy.Text = "Dodací listy"
        '
        'nm_BezDPH
        '
        Me.nm_BezDPH.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.nm_BezDPH.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.BackColor2 = System.Drawing.Color.Transparent
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.nm_BezDPH.Appearance = Appearance5
        Me.nm_BezDPH.AutoTranslate = True
        Me.nm_BezDPH.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_BezDPH.Location = New System.Drawing.Point(477, 2)
        Me.nm_BezDPH.Name = "nm_BezDPH"
        Me.nm_BezDPH.Size = New System.Drawing.Size(121, 17)
        Me.nm_BezDPH.TabIndex = 361
        Me.nm_BezDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_DPH
        '
        Me.nm_DPH.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.nm_DPH.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.BackColor2 = System.Drawing.Color.Transparent
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.nm_DPH.Appearance = Appearance4
        Me.nm_DPH.AutoTranslate = False
        Me.nm_DPH.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_DPH.Location = New System.Drawing.Point(477, 21)
        Me.nm_DPH.Name = "nm_DPH"
        Me.nm_DPH.Size = New System.Drawing.Size(121, 17)
        Me.nm_DPH.TabIndex = 376
        Me.nm_DPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.FontData.ItalicAsString = "False"
        Appearance8.ForeColor = System.Drawing.Color.Black
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.Label5.Appearance = Appearance8
        Me.Label5.AutoTranslate = True
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(360, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(116, 20)
        Me.Label5.TabIndex = 360
        Me.Label5.Tag = "<LS:1009#>"
        Me.Label5.Text = "Zaplacené zálohy :"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.FontData.ItalicAsString = "False"
        Appearance7.ForeColor = System.Drawing.Color.Black
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = Appearance7
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(360, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(116, 20)
        Me.Label4.TabIndex = 378
        Me.Label4.Tag = "<LS:1006#>"
        Me.Label4.Text = "DPH :"
        '
        'nm_Celkem
        '
        Me.nm_Celkem.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.nm_Celkem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Appearance17.BackColor2 = System.Drawing.Color.Transparent
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.FontData.Name = "Tahoma"
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.nm_Celkem.Appearance = Appearance17
        Me.nm_Celkem.AutoTranslate = False
        Me.nm_Celkem.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_Celkem.Location = New System.Drawing.Point(477, 83)
        Me.nm_Celkem.Name = "nm_Celkem"
        Me.nm_Celkem.Size = New System.Drawing.Size(121, 18)
        Me.nm_Celkem.TabIndex = 357
        Me.nm_Celkem.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblMena_Cizi_4
        '
        Me.LblMena_Cizi_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.TextHAlignAsString = "Left"
        Appearance10.TextVAlignAsString = "Middle"
        Me.LblMena_Cizi_4.Appearance = Appearance10
        Me.LblMena_Cizi_4.AutoTranslate = False
        Me.LblMena_Cizi_4.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi_4.Location = New System.Drawing.Point(750, 41)
        Me.LblMena_Cizi_4.Name = "LblMena_Cizi_4"
        Me.LblMena_Cizi_4.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Cizi_4.TabIndex = 371
        Me.LblMena_Cizi_4.Text = "---"
        '
        'LblMena_Nase_1
        '
        Me.LblMena_Nase_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance15.TextHAlignAsString = "Left"
        Appearance15.TextVAlignAsString = "Middle"
        Me.LblMena_Nase_1.Appearance = Appearance15
        Me.LblMena_Nase_1.AutoTranslate = False
        Me.LblMena_Nase_1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Nase_1.Location = New System.Drawing.Point(602, 22)
        Me.LblMena_Nase_1.Name = "LblMena_Nase_1"
        Me.LblMena_Nase_1.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Nase_1.TabIndex = 379
        Me.LblMena_Nase_1.Text = "---"
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.FontData.ItalicAsString = "False"
        Appearance11.ForeColor = System.Drawing.Color.Black
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.Label20.Appearance = Appearance11
        Me.Label20.AutoTranslate = True
        Me.Label20.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Gray
        Me.Label20.Location = New System.Drawing.Point(360, 84)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(116, 20)
        Me.Label20.TabIndex = 358
        Me.Label20.Tag = "<LS:1010#>"
        Me.Label20.Text = "Celkem k úhradě :"
        '
        'LblMena_Cizi_2
        '
        Me.LblMena_Cizi_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.TextHAlignAsString = "Left"
        Appearance18.TextVAlignAsString = "Middle"
        Me.LblMena_Cizi_2.Appearance = Appearance18
        Me.LblMena_Cizi_2.AutoTranslate = False
        Me.LblMena_Cizi_2.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi_2.Location = New System.Drawing.Point(750, 22)
        Me.LblMena_Cizi_2.Name = "LblMena_Cizi_2"
        Me.LblMena_Cizi_2.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Cizi_2.TabIndex = 368
        Me.LblMena_Cizi_2.Text = "---"
        '
        'LblMena_Cizi_7
        '
        Me.LblMena_Cizi_7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance30.TextHAlignAsString = "Left"
        Appearance30.TextVAlignAsString = "Middle"
        Me.LblMena_Cizi_7.Appearance = Appearance30
        Me.LblMena_Cizi_7.AutoTranslate = False
        Me.LblMena_Cizi_7.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi_7.Location = New System.Drawing.Point(750, 84)
        Me.LblMena_Cizi_7.Name = "LblMena_Cizi_7"
        Me.LblMena_Cizi_7.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Cizi_7.TabIndex = 381
        Me.LblMena_Cizi_7.Text = "---"
        '
        'LblMena_Cizi_1
        '
        Me.LblMena_Cizi_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance20.TextHAlignAsString = "Left"
        Appearance20.TextVAlignAsString = "Middle"
        Me.LblMena_Cizi_1.Appearance = Appearance20
        Me.LblMena_Cizi_1.AutoTranslate = False
        Me.LblMena_Cizi_1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi_1.Location = New System.Drawing.Point(750, 3)
        Me.LblMena_Cizi_1.Name = "LblMena_Cizi_1"
        Me.LblMena_Cizi_1.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Cizi_1.TabIndex = 367
        Me.LblMena_Cizi_1.Text = "---"
        '
        'nm_Zalohy
        '
        Me.nm_Zalohy.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.nm_Zalohy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.BackColor2 = System.Drawing.Color.Transparent
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.nm_Zalohy.Appearance = Appearance1
        Me.nm_Zalohy.AutoTranslate = False
        Me.nm_Zalohy.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_Zalohy.Location = New System.Drawing.Point(477, 58)
        Me.nm_Zalohy.Name = "nm_Zalohy"
        Me.nm_Zalohy.Size = New System.Drawing.Size(121, 17)
        Me.nm_Zalohy.TabIndex = 359
        Me.nm_Zalohy.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Celkem_Cizi
        '
        Me.nm_Celkem_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.nm_Celkem_Cizi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance19.BackColor = System.Drawing.Color.Transparent
        Appearance19.BackColor2 = System.Drawing.Color.Transparent
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.FontData.Name = "Tahoma"
        Appearance19.TextHAlignAsString = "Right"
        Appearance19.TextVAlignAsString = "Middle"
        Me.nm_Celkem_Cizi.Appearance = Appearance19
        Me.nm_Celkem_Cizi.AutoTranslate = False
        Me.nm_Celkem_Cizi.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_Celkem_Cizi.Location = New System.Drawing.Point(636, 83)
        Me.nm_Celkem_Cizi.Name = "nm_Celkem_Cizi"
        Me.nm_Celkem_Cizi.Size = New System.Drawing.Size(110, 18)
        Me.nm_Celkem_Cizi.TabIndex = 380
        Me.nm_Celkem_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblMena_Cizi_6
        '
        Me.LblMena_Cizi_6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance21.TextHAlignAsString = "Left"
        Appearance21.TextVAlignAsString = "Middle"
        Me.LblMena_Cizi_6.Appearance = Appearance21
        Me.LblMena_Cizi_6.AutoTranslate = False
        Me.LblMena_Cizi_6.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi_6.Location = New System.Drawing.Point(750, 59)
        Me.LblMena_Cizi_6.Name = "LblMena_Cizi_6"
        Me.LblMena_Cizi_6.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Cizi_6.TabIndex = 377
        Me.LblMena_Cizi_6.Text = "---"
        '
        'LblMena_Nase_2
        '
        Me.LblMena_Nase_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance22.TextHAlignAsString = "Left"
        Appearance22.TextVAlignAsString = "Middle"
        Me.LblMena_Nase_2.Appearance = Appearance22
        Me.LblMena_Nase_2.AutoTranslate = False
        Me.LblMena_Nase_2.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Nase_2.Location = New System.Drawing.Point(602, 84)
        Me.LblMena_Nase_2.Name = "LblMena_Nase_2"
        Me.LblMena_Nase_2.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Nase_2.TabIndex = 375
        Me.LblMena_Nase_2.Text = "---"
        '
        'nm_Zalohy_Cizi
        '
        Me.nm_Zalohy_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.nm_Zalohy_Cizi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance23.BackColor = System.Drawing.Color.Transparent
        Appearance23.BackColor2 = System.Drawing.Color.Transparent
        Appearance23.TextHAlignAsString = "Right"
        Appearance23.TextVAlignAsString = "Middle"
        Me.nm_Zalohy_Cizi.Appearance = Appearance23
        Me.nm_Zalohy_Cizi.AutoTranslate = False
        Me.nm_Zalohy_Cizi.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_Zalohy_Cizi.Location = New System.Drawing.Point(636, 58)
        Me.nm_Zalohy_Cizi.Name = "nm_Zalohy_Cizi"
        Me.nm_Zalohy_Cizi.Size = New System.Drawing.Size(110, 17)
        Me.nm_Zalohy_Cizi.TabIndex = 382
        Me.nm_Zalohy_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblMena_Nase_3
        '
        Me.LblMena_Nase_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance24.TextHAlignAsString = "Left"
        Appearance24.TextVAlignAsString = "Middle"
        Me.LblMena_Nase_3.Appearance = Appearance24
        Me.LblMena_Nase_3.AutoTranslate = False
        Me.LblMena_Nase_3.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Nase_3.Location = New System.Drawing.Point(602, 59)
        Me.LblMena_Nase_3.Name = "LblMena_Nase_3"
        Me.LblMena_Nase_3.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Nase_3.TabIndex = 373
        Me.LblMena_Nase_3.Text = "---"
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance25.FontData.ItalicAsString = "False"
        Appearance25.ForeColor = System.Drawing.Color.Black
        Appearance25.TextHAlignAsString = "Right"
        Appearance25.TextVAlignAsString = "Middle"
        Me.Label22.Appearance = Appearance25
        Me.Label22.AutoTranslate = True
        Me.Label22.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(360, 3)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(116, 20)
        Me.Label22.TabIndex = 362
        Me.Label22.Tag = "<LS:1005#>"
        Me.Label22.Text = "Bez DPH :"
        '
        'nm_sDPH
        '
        Me.nm_sDPH.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.nm_sDPH.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance26.BackColor = System.Drawing.Color.Transparent
        Appearance26.BackColor2 = System.Drawing.Color.Transparent
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextVAlignAsString = "Middle"
        Me.nm_sDPH.Appearance = Appearance26
        Me.nm_sDPH.AutoTranslate = False
        Me.nm_sDPH.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_sDPH.Location = New System.Drawing.Point(477, 40)
        Me.nm_sDPH.Name = "nm_sDPH"
        Me.nm_sDPH.Size = New System.Drawing.Size(121, 17)
        Me.nm_sDPH.TabIndex = 363
        Me.nm_sDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_sDPH_Cizi
        '
        Me.nm_sDPH_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.nm_sDPH_Cizi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance28.BackColor = System.Drawing.Color.Transparent
        Appearance28.BackColor2 = System.Drawing.Color.Transparent
        Appearance28.TextHAlignAsString = "Right"
        Appearance28.TextVAlignAsString = "Middle"
        Me.nm_sDPH_Cizi.Appearance = Appearance28
        Me.nm_sDPH_Cizi.AutoTranslate = False
        Me.nm_sDPH_Cizi.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_sDPH_Cizi.Location = New System.Drawing.Point(636, 40)
        Me.nm_sDPH_Cizi.Name = "nm_sDPH_Cizi"
        Me.nm_sDPH_Cizi.Size = New System.Drawing.Size(110, 17)
        Me.nm_sDPH_Cizi.TabIndex = 384
        Me.nm_sDPH_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblMena_Nase_5
        '
        Me.LblMena_Nase_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance31.TextHAlignAsString = "Left"
        Appearance31.TextVAlignAsString = "Middle"
        Me.LblMena_Nase_5.Appearance = Appearance31
        Me.LblMena_Nase_5.AutoTranslate = False
        Me.LblMena_Nase_5.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Nase_5.Location = New System.Drawing.Point(602, 41)
        Me.LblMena_Nase_5.Name = "LblMena_Nase_5"
        Me.LblMena_Nase_5.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Nase_5.TabIndex = 370
        Me.LblMena_Nase_5.Text = "---"
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance27.FontData.ItalicAsString = "False"
        Appearance27.ForeColor = System.Drawing.Color.Black
        Appearance27.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance27.TextHAlignAsString = "Right"
        Appearance27.TextVAlignAsString = "Middle"
        Me.Label24.Appearance = Appearance27
        Me.Label24.AutoTranslate = True
        Me.Label24.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Gray
        Me.Label24.Location = New System.Drawing.Point(360, 41)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(116, 20)
        Me.Label24.TabIndex = 364
        Me.Label24.Tag = "<LS:1007#>"
        Me.Label24.Text = "Celkem s DPH :"
        '
        'nm_DPH_Cizi
        '
        Me.nm_DPH_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.nm_DPH_Cizi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance29.BackColor = System.Drawing.Color.Transparent
        Appearance29.BackColor2 = System.Drawing.Color.Transparent
        Appearance29.TextHAlignAsString = "Right"
        Appearance29.TextVAlignAsString = "Middle"
        Me.nm_DPH_Cizi.Appearance = Appearance29
        Me.nm_DPH_Cizi.AutoTranslate = False
        Me.nm_DPH_Cizi.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_DPH_Cizi.Location = New System.Drawing.Point(636, 21)
        Me.nm_DPH_Cizi.Name = "nm_DPH_Cizi"
        Me.nm_DPH_Cizi.Size = New System.Drawing.Size(110, 17)
        Me.nm_DPH_Cizi.TabIndex = 385
        Me.nm_DPH_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblMena_Nase_6
        '
        Me.LblMena_Nase_6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance32.TextHAlignAsString = "Left"
        Appearance32.TextVAlignAsString = "Middle"
        Me.LblMena_Nase_6.Appearance = Appearance32
        Me.LblMena_Nase_6.AutoTranslate = False
        Me.LblMena_Nase_6.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Nase_6.Location = New System.Drawing.Point(602, 3)
        Me.LblMena_Nase_6.Name = "LblMena_Nase_6"
        Me.LblMena_Nase_6.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Nase_6.TabIndex = 369
        Me.LblMena_Nase_6.Text = "---"
        '
        'nm_BezDPH_Cizi
        '
        Me.nm_BezDPH_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.nm_BezDPH_Cizi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance33.BackColor = System.Drawing.Color.Transparent
        Appearance33.BackColor2 = System.Drawing.Color.Transparent
        Appearance33.TextHAlignAsString = "Right"
        Appearance33.TextVAlignAsString = "Middle"
        Me.nm_BezDPH_Cizi.Appearance = Appearance33
        Me.nm_BezDPH_Cizi.AutoTranslate = True
        Me.nm_BezDPH_Cizi.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_BezDPH_Cizi.Location = New System.Drawing.Point(636, 2)
        Me.nm_BezDPH_Cizi.Name = "nm_BezDPH_Cizi"
        Me.nm_BezDPH_Cizi.Size = New System.Drawing.Size(110, 17)
        Me.nm_BezDPH_Cizi.TabIndex = 386
        Me.nm_BezDPH_Cizi.Text = "0"
        Me.nm_BezDPH_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.BackColor = System.Drawing.Color.Gray
        Me.UltraLabel5.Appearance = Appearance6
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Crimson
        Me.UltraLabel5.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel5.Location = New System.Drawing.Point(381, 81)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(400, 1)
        Me.UltraLabel5.TabIndex = 387
        '
        'tbPhones_Customer
        '
        Me.tbPhones_Customer.AccessibleName = ""
        Appearance35.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance35.BackColor2 = System.Drawing.Color.White
        Appearance35.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance35.BorderColor = System.Drawing.Color.DarkGray
        Appearance35.FontData.BoldAsString = "True"
        Appearance35.FontData.Name = "Tahoma"
        Me.tbPhones_Customer.ActiveTabAppearance = Appearance35
        Appearance36.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance36.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.tbPhones_Customer.Appearance = Appearance36
        Me.tbPhones_Customer.AutoTranslate = True
        Appearance37.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance37.BorderColor = System.Drawing.Color.DarkGray
        Me.tbPhones_Customer.ClientAreaAppearance = Appearance37
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl6)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl7)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl8)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl24)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl1)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl2)
        Me.tbPhones_Customer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbPhones_Customer.Location = New System.Drawing.Point(5, 5)
        Me.tbPhones_Customer.Name = "tbPhones_Customer"
        Me.tbPhones_Customer.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbPhones_Customer.Size = New System.Drawing.Size(931, 363)
        Me.tbPhones_Customer.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance38.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbPhones_Customer.TabHeaderAreaAppearance = Appearance38
        Me.tbPhones_Customer.TabIndex = 343
        Me.tbPhones_Customer.TabPadding = New System.Drawing.Size(2, 8)
        UltraTab1.Key = "HomePage"
        UltraTab1.TabPage = Me.UltraTabPageControl6
        UltraTab1.Text = "Obecné"
        UltraTab4.Key = "Manager"
        UltraTab4.TabPage = Me.UltraTabPageControl8
        UltraTab4.Text = "Položky"
        UltraTab5.Key = "Email"
        UltraTab5.TabPage = Me.UltraTabPageControl7
        UltraTab5.Text = "Emailový účet"
        UltraTab7.Key = "Komunikator"
        UltraTab7.TabPage = Me.UltraTabPageControl24
        UltraTab7.Text = "Komunikátor"
        UltraTab8.Key = "Objednavky"
        UltraTab8.TabPage = Me.UltraTabPageControl1
        UltraTab8.Text = "Objednávky"
        UltraTab9.Key = "PBX"
        UltraTab9.TabPage = Me.UltraTabPageControl2
        UltraTab9.Text = "Sledování tel.ústředny"
        UltraTab10.TabPage = Me.UltraTabSharedControlsPage4
        Me.tbPhones_Customer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab4, UltraTab5, UltraTab7, UltraTab8, UltraTab9, UltraTab10})
        Me.tbPhones_Customer.UseAppStyling = False
        Me.tbPhones_Customer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPhones_Customer.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(929, 328)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(694, 392)
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(929, 328)
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(929, 328)
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(929, 328)
        '
        'UltraTabPageControl24
        '
        Me.UltraTabPageControl24.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl24.Name = "UltraTabPageControl24"
        Me.UltraTabPageControl24.Size = New System.Drawing.Size(929, 328)
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(929, 328)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(929, 328)
        '
        'frmDeliveryNote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(941, 569)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "frmDeliveryNote"
        Me.Text = "Dodací list"
        Me.Controls.SetChildIndex(Me.ICaptionEditForm1, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbPhones_Customer, System.Windows.Forms.Control).ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents btnVyhodnoceni As Ixleza.Controls.IStandardButton
    Friend WithEvents btnPrevodChyb As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents btnPriceDetail As Ixleza.Controls.IStandardButton
    Friend WithEvents btnFaktura As Ixleza.Controls.IStandardButton
    Friend WithEvents btnVydejka As Ixleza.Controls.IStandardButton
    Friend WithEvents lblDodaciListy As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents btnDodaciListy As Ixleza.Controls.IStandardButton
    Friend WithEvents nm_BezDPH As Ixleza.Controls.ILabel
    Friend WithEvents nm_DPH As Ixleza.Controls.ILabel
    Public WithEvents Label5 As Ixleza.Controls.ILabel
    Public WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Celkem As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Cizi_4 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Nase_1 As Ixleza.Controls.ILabel
    Public WithEvents Label20 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Cizi_2 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Cizi_7 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Cizi_1 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Zalohy As Ixleza.Controls.ILabel
    Friend WithEvents nm_Celkem_Cizi As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Cizi_6 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Nase_2 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Zalohy_Cizi As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Nase_3 As Ixleza.Controls.ILabel
    Public WithEvents Label22 As Ixleza.Controls.ILabel
    Friend WithEvents nm_sDPH As Ixleza.Controls.ILabel
    Friend WithEvents nm_sDPH_Cizi As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Nase_5 As Ixleza.Controls.ILabel
    Public WithEvents Label24 As Ixleza.Controls.ILabel
    Friend WithEvents nm_DPH_Cizi As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Nase_6 As Ixleza.Controls.ILabel
    Friend WithEvents nm_BezDPH_Cizi As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents tbPhones_Customer As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl24 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
End Class
