Partial Class AddPrikazPolozka
    Inherits Ixleza.Controls.NForm

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim HotTrackAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.Label10 = New Ixleza.Controls.ILabel()
        Me.TxtSpecificky = New Ixleza.Controls.ITextEditor()
        Me.TxtUcetCislo = New Ixleza.Controls.ITextEditor()
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.TxtZprava = New Ixleza.Controls.ITextEditor()
        Me.TxtKonstantni = New Ixleza.Controls.ITextEditor()
        Me.LblUcet_Zdroj = New Ixleza.Controls.ILabel()
        Me.lblMena = New Ixleza.Controls.ILabel()
        Me.Label8 = New Ixleza.Controls.ILabel()
        Me.TxtVariabil = New Ixleza.Controls.ITextEditor()
        Me.nm_Castka = New Ixleza.Controls.INumericEditor()
        Me.Label11 = New Ixleza.Controls.ILabel()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.TxtKodBanky = New Ixleza.Controls.ITextEditor()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.TxtUcetPredcisli = New Ixleza.Controls.ITextEditor()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.AX_Zakaznik1 = New Ixleza.Partneri.ctlPartner()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.AddPrikazPolozka_Fill_Panel = New System.Windows.Forms.Panel()
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnCopyInfo = New Ixleza.Controls.NButton(Me.components)
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        CType(Me.TxtSpecificky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUcetCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtZprava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKonstantni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtVariabil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Castka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKodBanky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUcetPredcisli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AddPrikazPolozka_Fill_Panel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance1
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(206, 228)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(202, 16)
        Me.Label2.TabIndex = 302
        Me.Label2.Tag = ""
        Me.Label2.Text = "Číslo účtu"
        '
        'Label10
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.Label10.Appearance = Appearance4
        Me.Label10.AutoTranslate = True
        Me.Label10.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(12, 310)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(136, 20)
        Me.Label10.TabIndex = 317
        Me.Label10.Tag = ""
        Me.Label10.Text = "Specifický symbol:"
        '
        'TxtSpecificky
        '
        Me.TxtSpecificky.AutoTranslate = True
        Me.TxtSpecificky.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtSpecificky.Location = New System.Drawing.Point(150, 310)
        Me.TxtSpecificky.Name = "TxtSpecificky"
        Me.TxtSpecificky.Size = New System.Drawing.Size(134, 19)
        Me.TxtSpecificky.TabIndex = 8
        '
        'TxtUcetCislo
        '
        Me.TxtUcetCislo.AutoTranslate = True
        Me.TxtUcetCislo.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtUcetCislo.Location = New System.Drawing.Point(206, 244)
        Me.TxtUcetCislo.Name = "TxtUcetCislo"
        Me.TxtUcetCislo.Size = New System.Drawing.Size(202, 19)
        Me.TxtUcetCislo.TabIndex = 4
        '
        'Label9
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.Label9.Appearance = Appearance2
        Me.Label9.AutoTranslate = True
        Me.Label9.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(12, 288)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(136, 20)
        Me.Label9.TabIndex = 315
        Me.Label9.Tag = ""
        Me.Label9.Text = "Konstantní symbol:"
        '
        'TxtZprava
        '
        Me.TxtZprava.AutoTranslate = True
        Me.TxtZprava.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtZprava.Location = New System.Drawing.Point(150, 332)
        Me.TxtZprava.MaxLength = 35
        Me.TxtZprava.Name = "TxtZprava"
        Me.TxtZprava.Size = New System.Drawing.Size(336, 19)
        Me.TxtZprava.TabIndex = 9
        '
        'TxtKonstantni
        '
        Me.TxtKonstantni.AutoTranslate = True
        Me.TxtKonstantni.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtKonstantni.Location = New System.Drawing.Point(150, 288)
        Me.TxtKonstantni.Name = "TxtKonstantni"
        Me.TxtKonstantni.Size = New System.Drawing.Size(56, 19)
        Me.TxtKonstantni.TabIndex = 7
        '
        'LblUcet_Zdroj
        '
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.LblUcet_Zdroj.Appearance = Appearance5
        Me.LblUcet_Zdroj.AutoTranslate = True
        Me.LblUcet_Zdroj.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUcet_Zdroj.Location = New System.Drawing.Point(150, 206)
        Me.LblUcet_Zdroj.Name = "LblUcet_Zdroj"
        Me.LblUcet_Zdroj.Size = New System.Drawing.Size(336, 18)
        Me.LblUcet_Zdroj.TabIndex = 2
        Me.LblUcet_Zdroj.Text = "---"
        '
        'lblMena
        '
        Appearance12.TextHAlignAsString = "Center"
        Me.lblMena.Appearance = Appearance12
        Me.lblMena.AutoTranslate = True
        Me.lblMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena.Location = New System.Drawing.Point(286, 356)
        Me.lblMena.Name = "lblMena"
        Me.lblMena.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena.Size = New System.Drawing.Size(36, 20)
        Me.lblMena.TabIndex = 309
        Me.lblMena.Text = "---"
        '
        'Label8
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.Label8.Appearance = Appearance3
        Me.Label8.AutoTranslate = True
        Me.Label8.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(12, 266)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(136, 20)
        Me.Label8.TabIndex = 313
        Me.Label8.Tag = ""
        Me.Label8.Text = "Variabilní symbol:"
        '
        'TxtVariabil
        '
        Me.TxtVariabil.AutoTranslate = True
        Me.TxtVariabil.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtVariabil.Location = New System.Drawing.Point(150, 266)
        Me.TxtVariabil.Name = "TxtVariabil"
        Me.TxtVariabil.Size = New System.Drawing.Size(134, 19)
        Me.TxtVariabil.TabIndex = 6
        '
        'nm_Castka
        '
        Me.nm_Castka.AcceptNegative = False
        Me.nm_Castka.AutoSize = False
        Me.nm_Castka.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Castka.FormatString = "## ### ##0.00"
        Me.nm_Castka.IsCurrencyEditor = False
        Me.nm_Castka.Location = New System.Drawing.Point(150, 354)
        Me.nm_Castka.MaskInput = "nnnnnnnn.nn"
        Me.nm_Castka.Name = "nm_Castka"
        Me.nm_Castka.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
        Me.nm_Castka.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Castka.Size = New System.Drawing.Size(134, 22)
        Me.nm_Castka.TabIndex = 10
        '
        'Label11
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.Label11.Appearance = Appearance6
        Me.Label11.AutoTranslate = True
        Me.Label11.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(12, 332)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(136, 20)
        Me.Label11.TabIndex = 319
        Me.Label11.Tag = ""
        Me.Label11.Text = "Zpráva pro příjemce:"
        '
        'Label7
        '
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.TextVAlignAsString = "Middle"
        Me.Label7.Appearance = Appearance11
        Me.Label7.AutoTranslate = True
        Me.Label7.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(150, 228)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 16)
        Me.Label7.TabIndex = 311
        Me.Label7.Tag = ""
        Me.Label7.Text = "Předčíslí"
        '
        'Label6
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.Label6.Appearance = Appearance7
        Me.Label6.AutoTranslate = True
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(12, 356)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(136, 20)
        Me.Label6.TabIndex = 310
        Me.Label6.Tag = ""
        Me.Label6.Text = "Částku:"
        '
        'Label1
        '
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance8
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(12, 206)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 18)
        Me.Label1.TabIndex = 298
        Me.Label1.Tag = ""
        Me.Label1.Text = "Uhradit z účtu:"
        '
        'TxtKodBanky
        '
        Me.TxtKodBanky.AutoTranslate = True
        Me.TxtKodBanky.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtKodBanky.Location = New System.Drawing.Point(410, 244)
        Me.TxtKodBanky.Name = "TxtKodBanky"
        Me.TxtKodBanky.Size = New System.Drawing.Size(76, 19)
        Me.TxtKodBanky.TabIndex = 5
        '
        'Label5
        '
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.TextVAlignAsString = "Middle"
        Me.Label5.Appearance = Appearance13
        Me.Label5.AutoTranslate = True
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(410, 228)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 16)
        Me.Label5.TabIndex = 306
        Me.Label5.Tag = ""
        Me.Label5.Text = "Kód banky"
        '
        'TxtUcetPredcisli
        '
        Me.TxtUcetPredcisli.AutoTranslate = True
        Me.TxtUcetPredcisli.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtUcetPredcisli.Location = New System.Drawing.Point(150, 244)
        Me.TxtUcetPredcisli.Name = "TxtUcetPredcisli"
        Me.TxtUcetPredcisli.Size = New System.Drawing.Size(54, 19)
        Me.TxtUcetPredcisli.TabIndex = 3
        '
        'Label4
        '
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = Appearance14
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(12, 244)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(136, 20)
        Me.Label4.TabIndex = 304
        Me.Label4.Tag = ""
        Me.Label4.Text = "Na účet - předčíslí:"
        '
        'AX_Zakaznik1
        '
        Me.AX_Zakaznik1.BackColor = System.Drawing.SystemColors.Control
        Me.AX_Zakaznik1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AX_Zakaznik1.HledanyText = ""
        Me.AX_Zakaznik1.HoldSearchHistory = False
        Me.AX_Zakaznik1.IDKontakt = -1
        Me.AX_Zakaznik1.Location = New System.Drawing.Point(5, 5)
        Me.AX_Zakaznik1.Name = "AX_Zakaznik1"
        Me.AX_Zakaznik1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.AX_Zakaznik1.Popisek_NazevFirmy = "Příjemce:"
        Me.AX_Zakaznik1.Size = New System.Drawing.Size(486, 140)
        Me.AX_Zakaznik1.TabIndex = 0
        Me.AX_Zakaznik1.ToolsVisible = True
        Me.AX_Zakaznik1.ViewAddButton = True
        Me.AX_Zakaznik1.ViewAdresa = False
        Me.AX_Zakaznik1.ViewBankUcty = True
        Me.AX_Zakaznik1.ViewClearButton = True
        Me.AX_Zakaznik1.ViewDopravy = False
        Me.AX_Zakaznik1.ViewFormyUhrady = False
        Me.AX_Zakaznik1.ViewHledani = True
        Me.AX_Zakaznik1.ViewIcoDic = True
        Me.AX_Zakaznik1.ViewLokace = False
        Me.AX_Zakaznik1.ViewMena = True
        Me.AX_Zakaznik1.ViewMesto = True
        Me.AX_Zakaznik1.ViewNazev = True
        Me.AX_Zakaznik1.ViewPrijemce = False
        Me.AX_Zakaznik1.ViewProvozovny = False
        Me.AX_Zakaznik1.ViewStat = False
        Me.AX_Zakaznik1.ViewVystrahy = False
        Me.AX_Zakaznik1.ViewZkratka = False
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.TxtPoznamka.Location = New System.Drawing.Point(150, 379)
        Me.TxtPoznamka.MaxLength = 35
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(336, 46)
        Me.TxtPoznamka.TabIndex = 11
        '
        'AddPrikazPolozka_Fill_Panel
        '
        Me.AddPrikazPolozka_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.AddPrikazPolozka_Fill_Panel.Controls.Add(Me.MenuSplitterH1)
        Me.AddPrikazPolozka_Fill_Panel.Controls.Add(Me.Panel1)
        Me.AddPrikazPolozka_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.AddPrikazPolozka_Fill_Panel.Controls.Add(Me.Label2)
        Me.AddPrikazPolozka_Fill_Panel.Controls.Add(Me.Label10)
        Me.AddPrikazPolozka_Fill_Panel.Controls.Add(Me.TxtPoznamka)
        Me.AddPrikazPolozka_Fill_Panel.Controls.Add(Me.TxtSpecificky)
        Me.AddPrikazPolozka_Fill_Panel.Controls.Add(Me.TxtUcetCislo)
        Me.AddPrikazPolozka_Fill_Panel.Controls.Add(Me.Label9)
        Me.AddPrikazPolozka_Fill_Panel.Controls.Add(Me.Label1)
        Me.AddPrikazPolozka_Fill_Panel.Controls.Add(Me.TxtZprava)
        Me.AddPrikazPolozka_Fill_Panel.Controls.Add(Me.Label4)
        Me.AddPrikazPolozka_Fill_Panel.Controls.Add(Me.TxtKonstantni)
        Me.AddPrikazPolozka_Fill_Panel.Controls.Add(Me.TxtUcetPredcisli)
        Me.AddPrikazPolozka_Fill_Panel.Controls.Add(Me.LblUcet_Zdroj)
        Me.AddPrikazPolozka_Fill_Panel.Controls.Add(Me.Label5)
        Me.AddPrikazPolozka_Fill_Panel.Controls.Add(Me.lblMena)
        Me.AddPrikazPolozka_Fill_Panel.Controls.Add(Me.TxtKodBanky)
        Me.AddPrikazPolozka_Fill_Panel.Controls.Add(Me.Label8)
        Me.AddPrikazPolozka_Fill_Panel.Controls.Add(Me.Label6)
        Me.AddPrikazPolozka_Fill_Panel.Controls.Add(Me.TxtVariabil)
        Me.AddPrikazPolozka_Fill_Panel.Controls.Add(Me.Label7)
        Me.AddPrikazPolozka_Fill_Panel.Controls.Add(Me.nm_Castka)
        Me.AddPrikazPolozka_Fill_Panel.Controls.Add(Me.Label11)
        Me.AddPrikazPolozka_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddPrikazPolozka_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddPrikazPolozka_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.AddPrikazPolozka_Fill_Panel.Name = "AddPrikazPolozka_Fill_Panel"
        Me.AddPrikazPolozka_Fill_Panel.Size = New System.Drawing.Size(496, 447)
        Me.AddPrikazPolozka_Fill_Panel.TabIndex = 0
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuSplitterH1.Location = New System.Drawing.Point(0, 187)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(496, 2)
        Me.MenuSplitterH1.TabIndex = 322
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnCopyInfo)
        Me.Panel1.Controls.Add(Me.AX_Zakaznik1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(496, 187)
        Me.Panel1.TabIndex = 321
        '
        'btnCopyInfo
        '
        Me.btnCopyInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.BackColor = System.Drawing.Color.LightGray
        Appearance9.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance9.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance9.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance9.BorderColor = System.Drawing.Color.DarkGray
        Appearance9.FontData.BoldAsString = "False"
        Appearance9.Image = Global.IxleZa.Banka.My.Resources.Resources.Copy
        Appearance9.TextHAlignAsString = "Center"
        Appearance9.TextVAlignAsString = "Middle"
        Me.btnCopyInfo.Appearance = Appearance9
        Me.btnCopyInfo.AutoTranslate = True
        Me.btnCopyInfo.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnCopyInfo.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        HotTrackAppearance1.BackColor = System.Drawing.Color.CornflowerBlue
        HotTrackAppearance1.BackColor2 = System.Drawing.Color.RoyalBlue
        HotTrackAppearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        HotTrackAppearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        HotTrackAppearance1.ForeColor = System.Drawing.Color.White
        Me.btnCopyInfo.HotTrackAppearance = HotTrackAppearance1
        Me.btnCopyInfo.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnCopyInfo.Location = New System.Drawing.Point(304, 147)
        Me.btnCopyInfo.Name = "btnCopyInfo"
        Me.btnCopyInfo.Size = New System.Drawing.Size(184, 29)
        Me.btnCopyInfo.TabIndex = 1
        Me.btnCopyInfo.Text = "Kopírovat nastavení účtu"
        Me.btnCopyInfo.UseAppStyling = False
        Me.btnCopyInfo.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnCopyInfo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance10
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Location = New System.Drawing.Point(12, 380)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(136, 20)
        Me.UltraLabel1.TabIndex = 320
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Poznámka:"
        '
        'AddPrikazPolozka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButtonText = "Storno"
        Me.ClientSize = New System.Drawing.Size(496, 491)
        Me.Controls.Add(Me.AddPrikazPolozka_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "AddPrikazPolozka"
        Me.Tag = ""
        Me.Text = "Položka příkazu k úhradě"
        CType(Me.TxtSpecificky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUcetCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtZprava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKonstantni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtVariabil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Castka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKodBanky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUcetPredcisli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddPrikazPolozka_Fill_Panel.ResumeLayout(False)
        Me.AddPrikazPolozka_Fill_Panel.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents LblUcet_Zdroj As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents TxtUcetCislo As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtUcetPredcisli As Ixleza.Controls.ITextEditor
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Castka As Ixleza.Controls.INumericEditor
    Friend WithEvents Label8 As Ixleza.Controls.ILabel
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents Label10 As Ixleza.Controls.ILabel
    Friend WithEvents Label11 As Ixleza.Controls.ILabel
    Friend WithEvents TxtZprava As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtVariabil As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtKonstantni As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtSpecificky As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtKodBanky As Ixleza.Controls.ITextEditor
    Public WithEvents lblMena As Ixleza.Controls.ILabel
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents AX_Zakaznik1 As Ixleza.Partneri.ctlPartner
    Friend WithEvents AddPrikazPolozka_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents btnCopyInfo As Ixleza.Controls.NButton
End Class
