<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRozpusteniNakladu
    Inherits Ixleza.Controls.IForm

    'Form je přetížen metodou Dispose k uvolnění seznamu součástí.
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

    'Požadováno Návrhářem formulářů Windows.
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: Následující procedura je pro Návrhář formulářů Windows.
    'Může být upravena v Návrháři formulářů Windows.  
    'Neupravujte ji pomocí editoru kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkRozpustitDoPriplatku = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.Tools_ZmenaKurzu_Fill_Panel = New System.Windows.Forms.Panel()
        Me.ILabel5 = New Ixleza.Controls.ILabel()
        Me.ILabel4 = New Ixleza.Controls.ILabel()
        Me.ILabel3 = New Ixleza.Controls.ILabel()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.lblMenaCizi_4 = New Ixleza.Controls.ILabel()
        Me.lblMena_4 = New Ixleza.Controls.ILabel()
        Me.nmDokladCastkaCizi = New Ixleza.Controls.INumericEditor()
        Me.nmDokladCastka = New Ixleza.Controls.INumericEditor()
        Me.lblMenaCizi_3 = New Ixleza.Controls.ILabel()
        Me.lblMena_3 = New Ixleza.Controls.ILabel()
        Me.nmDokladCastkaZakladCizi = New Ixleza.Controls.INumericEditor()
        Me.nmDokladCastkaZaklad = New Ixleza.Controls.INumericEditor()
        Me.lblMenaCizi_2 = New Ixleza.Controls.ILabel()
        Me.lblMena_2 = New Ixleza.Controls.ILabel()
        Me.nmCastkaCizi = New Ixleza.Controls.INumericEditor()
        Me.nmCastka = New Ixleza.Controls.INumericEditor()
        Me.lblMenaCizi = New Ixleza.Controls.ILabel()
        Me.nmCastkaZakladCizi = New Ixleza.Controls.INumericEditor()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.lblMena = New Ixleza.Controls.ILabel()
        Me.nmCastkaZaklad = New Ixleza.Controls.INumericEditor()
        Me.UltraLabel10 = New Ixleza.Controls.ILabel()
        Me.nmProcento = New Ixleza.Controls.INumericEditor()
        Me.Panel1.SuspendLayout()
        CType(Me.chkRozpustitDoPriplatku, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tools_ZmenaKurzu_Fill_Panel.SuspendLayout()
        CType(Me.nmDokladCastkaCizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmDokladCastka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmDokladCastkaZakladCizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmDokladCastkaZaklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCastkaCizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCastka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCastkaZakladCizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCastkaZaklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmProcento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.chkRozpustitDoPriplatku)
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 246)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(546, 44)
        Me.Panel1.TabIndex = 365
        '
        'chkRozpustitDoPriplatku
        '
        Me.chkRozpustitDoPriplatku.AutoTranslate = True
        Me.chkRozpustitDoPriplatku.Location = New System.Drawing.Point(16, 12)
        Me.chkRozpustitDoPriplatku.Name = "chkRozpustitDoPriplatku"
        Me.chkRozpustitDoPriplatku.Size = New System.Drawing.Size(224, 20)
        Me.chkRozpustitDoPriplatku.TabIndex = 374
        Me.chkRozpustitDoPriplatku.Text = "Rozpustit bez vlivu na doklad"
        '
        'UltraLabel1
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(546, 1)
        Me.UltraLabel1.TabIndex = 8
        Me.UltraLabel1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(463, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 292
        Me.BtnStorno.Tag = "<LS:28#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(385, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 291
        Me.BtnOK.Tag = "<LS:27#>"
        Me.BtnOK.Text = "Provést"
        '
        'Tools_ZmenaKurzu_Fill_Panel
        '
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.ILabel5)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.ILabel4)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.ILabel3)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.ILabel2)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.ILabel1)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.lblMenaCizi_4)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.lblMena_4)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.nmDokladCastkaCizi)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.nmDokladCastka)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.lblMenaCizi_3)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.lblMena_3)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.nmDokladCastkaZakladCizi)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.nmDokladCastkaZaklad)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.lblMenaCizi_2)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.lblMena_2)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.nmCastkaCizi)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.nmCastka)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.lblMenaCizi)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.nmCastkaZakladCizi)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.UltraLabel2)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.lblMena)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.nmCastkaZaklad)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.Panel1)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.UltraLabel10)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.nmProcento)
        Me.Tools_ZmenaKurzu_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tools_ZmenaKurzu_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tools_ZmenaKurzu_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Tools_ZmenaKurzu_Fill_Panel.Name = "Tools_ZmenaKurzu_Fill_Panel"
        Me.Tools_ZmenaKurzu_Fill_Panel.Size = New System.Drawing.Size(546, 290)
        Me.Tools_ZmenaKurzu_Fill_Panel.TabIndex = 1
        '
        'ILabel5
        '
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextVAlignAsString = "Middle"
        Me.ILabel5.Appearance = Appearance21
        Me.ILabel5.AutoTranslate = True
        Me.ILabel5.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.ILabel5.Location = New System.Drawing.Point(16, 152)
        Me.ILabel5.Name = "ILabel5"
        Me.ILabel5.Size = New System.Drawing.Size(208, 19)
        Me.ILabel5.TabIndex = 390
        Me.ILabel5.Text = "Celková částka dokladu po rozpuštění"
        Me.ILabel5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel4
        '
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance20
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.ILabel4.Location = New System.Drawing.Point(16, 128)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Size = New System.Drawing.Size(208, 19)
        Me.ILabel4.TabIndex = 389
        Me.ILabel4.Text = "Částka dokladu bez DPH po rozpuštění"
        Me.ILabel4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel3
        '
        Appearance19.TextHAlignAsString = "Right"
        Appearance19.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance19
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.ILabel3.Location = New System.Drawing.Point(16, 88)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(208, 19)
        Me.ILabel3.TabIndex = 388
        Me.ILabel3.Text = "Navýšit do celkové částky"
        Me.ILabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel2
        '
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance22
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.ILabel2.Location = New System.Drawing.Point(16, 64)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(208, 19)
        Me.ILabel2.TabIndex = 387
        Me.ILabel2.Text = "Navýšit do částky bez DPH"
        Me.ILabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel1
        '
        Appearance27.TextHAlignAsString = "Right"
        Appearance27.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance27
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.ILabel1.Location = New System.Drawing.Point(16, 24)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(208, 19)
        Me.ILabel1.TabIndex = 386
        Me.ILabel1.Text = "Procento navýšení"
        Me.ILabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMenaCizi_4
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblMenaCizi_4.Appearance = Appearance13
        Me.lblMenaCizi_4.AutoTranslate = True
        Me.lblMenaCizi_4.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.lblMenaCizi_4.Location = New System.Drawing.Point(336, 152)
        Me.lblMenaCizi_4.Name = "lblMenaCizi_4"
        Me.lblMenaCizi_4.Size = New System.Drawing.Size(44, 19)
        Me.lblMenaCizi_4.TabIndex = 385
        Me.lblMenaCizi_4.Text = "---"
        Me.lblMenaCizi_4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena_4
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblMena_4.Appearance = Appearance18
        Me.lblMena_4.AutoTranslate = True
        Me.lblMena_4.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.lblMena_4.Location = New System.Drawing.Point(480, 153)
        Me.lblMena_4.Name = "lblMena_4"
        Me.lblMena_4.Size = New System.Drawing.Size(44, 19)
        Me.lblMena_4.TabIndex = 384
        Me.lblMena_4.Text = "---"
        Me.lblMena_4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmDokladCastkaCizi
        '
        Me.nmDokladCastkaCizi.AcceptNegative = False
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Me.nmDokladCastkaCizi.Appearance = Appearance17
        Me.nmDokladCastkaCizi.AutoRound = False
        Me.nmDokladCastkaCizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmDokladCastkaCizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nmDokladCastkaCizi.FormatString = "# ### ##0.00"
        Me.nmDokladCastkaCizi.IsCurrencyEditor = False
        Me.nmDokladCastkaCizi.Location = New System.Drawing.Point(240, 152)
        Me.nmDokladCastkaCizi.MaskInput = "-nnnnnnn.nnn"
        Me.nmDokladCastkaCizi.Name = "nmDokladCastkaCizi"
        Me.nmDokladCastkaCizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmDokladCastkaCizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmDokladCastkaCizi.Size = New System.Drawing.Size(88, 19)
        Me.nmDokladCastkaCizi.TabIndex = 383
        Me.nmDokladCastkaCizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmDokladCastka
        '
        Me.nmDokladCastka.AcceptNegative = False
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Me.nmDokladCastka.Appearance = Appearance14
        Me.nmDokladCastka.AutoRound = False
        Me.nmDokladCastka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmDokladCastka.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nmDokladCastka.FormatString = "# ### ##0.00"
        Me.nmDokladCastka.IsCurrencyEditor = False
        Me.nmDokladCastka.Location = New System.Drawing.Point(384, 153)
        Me.nmDokladCastka.MaskInput = "-nnnnnnn.nnn"
        Me.nmDokladCastka.Name = "nmDokladCastka"
        Me.nmDokladCastka.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmDokladCastka.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmDokladCastka.Size = New System.Drawing.Size(88, 19)
        Me.nmDokladCastka.TabIndex = 382
        Me.nmDokladCastka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMenaCizi_3
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblMenaCizi_3.Appearance = Appearance15
        Me.lblMenaCizi_3.AutoTranslate = True
        Me.lblMenaCizi_3.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.lblMenaCizi_3.Location = New System.Drawing.Point(336, 128)
        Me.lblMenaCizi_3.Name = "lblMenaCizi_3"
        Me.lblMenaCizi_3.Size = New System.Drawing.Size(44, 19)
        Me.lblMenaCizi_3.TabIndex = 381
        Me.lblMenaCizi_3.Text = "---"
        Me.lblMenaCizi_3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena_3
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblMena_3.Appearance = Appearance16
        Me.lblMena_3.AutoTranslate = True
        Me.lblMena_3.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.lblMena_3.Location = New System.Drawing.Point(480, 129)
        Me.lblMena_3.Name = "lblMena_3"
        Me.lblMena_3.Size = New System.Drawing.Size(44, 19)
        Me.lblMena_3.TabIndex = 380
        Me.lblMena_3.Text = "---"
        Me.lblMena_3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmDokladCastkaZakladCizi
        '
        Me.nmDokladCastkaZakladCizi.AcceptNegative = False
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.nmDokladCastkaZakladCizi.Appearance = Appearance2
        Me.nmDokladCastkaZakladCizi.AutoRound = False
        Me.nmDokladCastkaZakladCizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmDokladCastkaZakladCizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nmDokladCastkaZakladCizi.FormatString = "# ### ##0.00"
        Me.nmDokladCastkaZakladCizi.IsCurrencyEditor = False
        Me.nmDokladCastkaZakladCizi.Location = New System.Drawing.Point(240, 128)
        Me.nmDokladCastkaZakladCizi.MaskInput = "-nnnnnnn.nnn"
        Me.nmDokladCastkaZakladCizi.Name = "nmDokladCastkaZakladCizi"
        Me.nmDokladCastkaZakladCizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmDokladCastkaZakladCizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmDokladCastkaZakladCizi.Size = New System.Drawing.Size(88, 19)
        Me.nmDokladCastkaZakladCizi.TabIndex = 379
        Me.nmDokladCastkaZakladCizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmDokladCastkaZaklad
        '
        Me.nmDokladCastkaZaklad.AcceptNegative = False
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.nmDokladCastkaZaklad.Appearance = Appearance3
        Me.nmDokladCastkaZaklad.AutoRound = False
        Me.nmDokladCastkaZaklad.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmDokladCastkaZaklad.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nmDokladCastkaZaklad.FormatString = "# ### ##0.00"
        Me.nmDokladCastkaZaklad.IsCurrencyEditor = False
        Me.nmDokladCastkaZaklad.Location = New System.Drawing.Point(384, 129)
        Me.nmDokladCastkaZaklad.MaskInput = "-nnnnnnn.nnn"
        Me.nmDokladCastkaZaklad.Name = "nmDokladCastkaZaklad"
        Me.nmDokladCastkaZaklad.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmDokladCastkaZaklad.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmDokladCastkaZaklad.Size = New System.Drawing.Size(88, 19)
        Me.nmDokladCastkaZaklad.TabIndex = 378
        Me.nmDokladCastkaZaklad.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMenaCizi_2
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblMenaCizi_2.Appearance = Appearance4
        Me.lblMenaCizi_2.AutoTranslate = True
        Me.lblMenaCizi_2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.lblMenaCizi_2.Location = New System.Drawing.Point(336, 88)
        Me.lblMenaCizi_2.Name = "lblMenaCizi_2"
        Me.lblMenaCizi_2.Size = New System.Drawing.Size(44, 19)
        Me.lblMenaCizi_2.TabIndex = 377
        Me.lblMenaCizi_2.Text = "---"
        Me.lblMenaCizi_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena_2
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblMena_2.Appearance = Appearance5
        Me.lblMena_2.AutoTranslate = True
        Me.lblMena_2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.lblMena_2.Location = New System.Drawing.Point(480, 88)
        Me.lblMena_2.Name = "lblMena_2"
        Me.lblMena_2.Size = New System.Drawing.Size(44, 19)
        Me.lblMena_2.TabIndex = 376
        Me.lblMena_2.Text = "---"
        Me.lblMena_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmCastkaCizi
        '
        Me.nmCastkaCizi.AcceptNegative = False
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.nmCastkaCizi.Appearance = Appearance6
        Me.nmCastkaCizi.AutoRound = False
        Me.nmCastkaCizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmCastkaCizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nmCastkaCizi.FormatString = "# ### ##0.00"
        Me.nmCastkaCizi.IsCurrencyEditor = False
        Me.nmCastkaCizi.Location = New System.Drawing.Point(240, 87)
        Me.nmCastkaCizi.MaskInput = "-nnnnnnn.nnn"
        Me.nmCastkaCizi.Name = "nmCastkaCizi"
        Me.nmCastkaCizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCastkaCizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCastkaCizi.Size = New System.Drawing.Size(88, 19)
        Me.nmCastkaCizi.TabIndex = 375
        Me.nmCastkaCizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmCastka
        '
        Me.nmCastka.AcceptNegative = False
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Me.nmCastka.Appearance = Appearance7
        Me.nmCastka.AutoRound = False
        Me.nmCastka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmCastka.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nmCastka.FormatString = "# ### ##0.00"
        Me.nmCastka.IsCurrencyEditor = False
        Me.nmCastka.Location = New System.Drawing.Point(384, 88)
        Me.nmCastka.MaskInput = "-nnnnnnn.nnn"
        Me.nmCastka.Name = "nmCastka"
        Me.nmCastka.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCastka.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCastka.Size = New System.Drawing.Size(88, 19)
        Me.nmCastka.TabIndex = 374
        Me.nmCastka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMenaCizi
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblMenaCizi.Appearance = Appearance8
        Me.lblMenaCizi.AutoTranslate = True
        Me.lblMenaCizi.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.lblMenaCizi.Location = New System.Drawing.Point(336, 64)
        Me.lblMenaCizi.Name = "lblMenaCizi"
        Me.lblMenaCizi.Size = New System.Drawing.Size(44, 19)
        Me.lblMenaCizi.TabIndex = 373
        Me.lblMenaCizi.Text = "---"
        Me.lblMenaCizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmCastkaZakladCizi
        '
        Me.nmCastkaZakladCizi.AcceptNegative = False
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.nmCastkaZakladCizi.Appearance = Appearance9
        Me.nmCastkaZakladCizi.AutoRound = False
        Me.nmCastkaZakladCizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmCastkaZakladCizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nmCastkaZakladCizi.FormatString = "# ### ##0.00"
        Me.nmCastkaZakladCizi.IsCurrencyEditor = False
        Me.nmCastkaZakladCizi.Location = New System.Drawing.Point(240, 64)
        Me.nmCastkaZakladCizi.MaskInput = "-nnnnnnn.nnn"
        Me.nmCastkaZakladCizi.Name = "nmCastkaZakladCizi"
        Me.nmCastkaZakladCizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCastkaZakladCizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCastkaZakladCizi.Size = New System.Drawing.Size(88, 19)
        Me.nmCastkaZakladCizi.TabIndex = 371
        Me.nmCastkaZakladCizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance10
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Location = New System.Drawing.Point(336, 24)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(45, 19)
        Me.UltraLabel2.TabIndex = 370
        Me.UltraLabel2.Text = "%"
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblMena.Appearance = Appearance11
        Me.lblMena.AutoTranslate = True
        Me.lblMena.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.lblMena.Location = New System.Drawing.Point(480, 64)
        Me.lblMena.Name = "lblMena"
        Me.lblMena.Size = New System.Drawing.Size(44, 19)
        Me.lblMena.TabIndex = 369
        Me.lblMena.Text = "---"
        Me.lblMena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmCastkaZaklad
        '
        Me.nmCastkaZaklad.AcceptNegative = False
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.nmCastkaZaklad.Appearance = Appearance12
        Me.nmCastkaZaklad.AutoRound = False
        Me.nmCastkaZaklad.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmCastkaZaklad.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nmCastkaZaklad.FormatString = "# ### ##0.00"
        Me.nmCastkaZaklad.IsCurrencyEditor = False
        Me.nmCastkaZaklad.Location = New System.Drawing.Point(384, 64)
        Me.nmCastkaZaklad.MaskInput = "-nnnnnnn.nnn"
        Me.nmCastkaZaklad.Name = "nmCastkaZaklad"
        Me.nmCastkaZaklad.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCastkaZaklad.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCastkaZaklad.Size = New System.Drawing.Size(88, 19)
        Me.nmCastkaZaklad.TabIndex = 367
        Me.nmCastkaZaklad.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel10
        '
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel10.Location = New System.Drawing.Point(104, 200)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(323, 32)
        Me.UltraLabel10.TabIndex = 356
        Me.UltraLabel10.Tag = ""
        Me.UltraLabel10.Text = "POZOR : Změna přepočítacího kurzu způsobí zpětnou změnu skladových cen a tím i změ" & _
            "nu hodnoty skladových zásob."
        '
        'nmProcento
        '
        Me.nmProcento.AcceptNegative = False
        Appearance28.BorderColor = System.Drawing.Color.Silver
        Me.nmProcento.Appearance = Appearance28
        Me.nmProcento.AutoRound = False
        Me.nmProcento.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmProcento.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nmProcento.FormatString = "#0.000000"
        Me.nmProcento.IsCurrencyEditor = False
        Me.nmProcento.Location = New System.Drawing.Point(240, 24)
        Me.nmProcento.MaskInput = "-nnnn.nnnnnn"
        Me.nmProcento.Name = "nmProcento"
        Me.nmProcento.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmProcento.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmProcento.Size = New System.Drawing.Size(88, 19)
        Me.nmProcento.TabIndex = 298
        Me.nmProcento.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frmRozpusteniNakladu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(546, 290)
        Me.Controls.Add(Me.Tools_ZmenaKurzu_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmRozpusteniNakladu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rozpuštění nákladů"
        Me.Panel1.ResumeLayout(False)
        CType(Me.chkRozpustitDoPriplatku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tools_ZmenaKurzu_Fill_Panel.ResumeLayout(False)
        Me.Tools_ZmenaKurzu_Fill_Panel.PerformLayout()
        CType(Me.nmDokladCastkaCizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmDokladCastka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmDokladCastkaZakladCizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmDokladCastkaZaklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCastkaCizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCastka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCastkaZakladCizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCastkaZaklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmProcento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Tools_ZmenaKurzu_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents nmCastkaZaklad As Ixleza.Controls.INumericEditor
    Friend WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Friend WithEvents nmProcento As Ixleza.Controls.INumericEditor
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena As Ixleza.Controls.ILabel
    Friend WithEvents lblMenaCizi As Ixleza.Controls.ILabel
    Friend WithEvents nmCastkaZakladCizi As Ixleza.Controls.INumericEditor
    Friend WithEvents chkRozpustitDoPriplatku As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents lblMenaCizi_2 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_2 As Ixleza.Controls.ILabel
    Friend WithEvents nmCastkaCizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nmCastka As Ixleza.Controls.INumericEditor
    Friend WithEvents lblMenaCizi_3 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_3 As Ixleza.Controls.ILabel
    Friend WithEvents nmDokladCastkaZakladCizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nmDokladCastkaZaklad As Ixleza.Controls.INumericEditor
    Friend WithEvents lblMenaCizi_4 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_4 As Ixleza.Controls.ILabel
    Friend WithEvents nmDokladCastkaCizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nmDokladCastka As Ixleza.Controls.INumericEditor
    Friend WithEvents ILabel5 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
End Class
