Partial Class Polozka_ASTPriplatek
    Inherits Ixleza.Controls.IForm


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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Polozka_ASTPriplatek))
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.InfoLabel1 = New Core.InfoLabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.UltraGroupBox1 = New Ixleza.Controls.IGroupBox
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.lblMena_Cizi6 = New Ixleza.Controls.ILabel
        Me.lblMena_Cizi2 = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.nm_Cena_PoSleve_SDPH_Cizi = New Ixleza.Controls.INumericEditor
        Me.lblMena_Cizi1 = New Ixleza.Controls.ILabel
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.nmDPHProcenta = New Ixleza.Controls.INumericEditor
        Me.lblMena_1 = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.nm_Cena_PoSleve_SDPH = New Ixleza.Controls.INumericEditor
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.nm_Cena_Celkem = New Ixleza.Controls.INumericEditor
        Me.LblMnozstviInfo = New Ixleza.Controls.ILabel
        Me.lblMena_6 = New Ixleza.Controls.ILabel
        Me.optMinusem = New Ixleza.Controls.IStandardOption
        Me.cboSazbaDPH = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lblMena_2 = New Ixleza.Controls.ILabel
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.nm_Cena_MJ_Cizi = New Ixleza.Controls.INumericEditor
        Me.LblKurz_1 = New Ixleza.Controls.ILabel
        Me.nm_Cena_MJ = New Ixleza.Controls.INumericEditor
        Me.lblCenaCelkem = New Ixleza.Controls.ILabel
        Me.optPlusem = New Ixleza.Controls.IStandardOption
        Me.nmeMnozstvi = New Ixleza.Controls.INumericEditor
        Me.nm_Cena_Celkem_Cizi = New Ixleza.Controls.INumericEditor
        Me.lblCenaMJ = New Ixleza.Controls.ILabel
        Me.cboMJednotky = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Polozka_Zbozi_Fill_Panel = New System.Windows.Forms.Panel
        Me.CtlProductGroup1 = New Core.ctlProductGroup
        Me.CtlMinicrossItem1 = New Core.ctlMinicrossItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnCleneniDPH = New Ixleza.Controls.IStandardButton
        Me.BtnRetry = New Ixleza.Controls.IStandardButton
        Me.BtnPredkontace = New Ixleza.Controls.IStandardButton
        Me.Panel3 = New System.Windows.Forms.Panel
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.nm_Cena_PoSleve_SDPH_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmDPHProcenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_PoSleve_SDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_Celkem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSazbaDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_MJ_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_MJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeMnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_Celkem_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMJednotky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Polozka_Zbozi_Fill_Panel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = CType(1, Core.InfoLabel.InfoLabelType)
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(564, 22)
        Me.InfoLabel1.TabIndex = 512
        Me.InfoLabel1.UnlockButton = False
        Me.InfoLabel1.Visible = False
        '
        'UltraLabel2
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(564, 1)
        Me.UltraLabel2.TabIndex = 8
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox1
        '
        Appearance51.TextVAlignAsString = "Middle"
        Me.UltraGroupBox1.Appearance = Appearance51
        Me.UltraGroupBox1.Controls.Add(Me.Label5)
        Me.UltraGroupBox1.Controls.Add(Me.lblMena_Cizi6)
        Me.UltraGroupBox1.Controls.Add(Me.lblMena_Cizi2)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox1.Controls.Add(Me.nm_Cena_PoSleve_SDPH_Cizi)
        Me.UltraGroupBox1.Controls.Add(Me.lblMena_Cizi1)
        Me.UltraGroupBox1.Controls.Add(Me.Label4)
        Me.UltraGroupBox1.Controls.Add(Me.nmDPHProcenta)
        Me.UltraGroupBox1.Controls.Add(Me.lblMena_1)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Controls.Add(Me.nm_Cena_PoSleve_SDPH)
        Me.UltraGroupBox1.Controls.Add(Me.TxtPoznamka)
        Me.UltraGroupBox1.Controls.Add(Me.nm_Cena_Celkem)
        Me.UltraGroupBox1.Controls.Add(Me.LblMnozstviInfo)
        Me.UltraGroupBox1.Controls.Add(Me.lblMena_6)
        Me.UltraGroupBox1.Controls.Add(Me.optMinusem)
        Me.UltraGroupBox1.Controls.Add(Me.cboSazbaDPH)
        Me.UltraGroupBox1.Controls.Add(Me.lblMena_2)
        Me.UltraGroupBox1.Controls.Add(Me.Label1)
        Me.UltraGroupBox1.Controls.Add(Me.nm_Cena_MJ_Cizi)
        Me.UltraGroupBox1.Controls.Add(Me.LblKurz_1)
        Me.UltraGroupBox1.Controls.Add(Me.nm_Cena_MJ)
        Me.UltraGroupBox1.Controls.Add(Me.lblCenaCelkem)
        Me.UltraGroupBox1.Controls.Add(Me.optPlusem)
        Me.UltraGroupBox1.Controls.Add(Me.nmeMnozstvi)
        Me.UltraGroupBox1.Controls.Add(Me.nm_Cena_Celkem_Cizi)
        Me.UltraGroupBox1.Controls.Add(Me.lblCenaMJ)
        Me.UltraGroupBox1.Controls.Add(Me.cboMJednotky)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(5, 115)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(554, 224)
        Me.UltraGroupBox1.TabIndex = 2
        '
        'Label5
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.Label5.Appearance = Appearance2
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(6, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(156, 18)
        Me.Label5.TabIndex = 35
        Me.Label5.Tag = "<LS:420#>"
        Me.Label5.Text = "Množství MJ :"
        '
        'lblMena_Cizi6
        '
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi6.Appearance = Appearance3
        Me.lblMena_Cizi6.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi6.Location = New System.Drawing.Point(248, 109)
        Me.lblMena_Cizi6.Name = "lblMena_Cizi6"
        Me.lblMena_Cizi6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi6.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi6.TabIndex = 354
        Me.lblMena_Cizi6.Text = "---"
        '
        'lblMena_Cizi2
        '
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi2.Appearance = Appearance4
        Me.lblMena_Cizi2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi2.Location = New System.Drawing.Point(248, 65)
        Me.lblMena_Cizi2.Name = "lblMena_Cizi2"
        Me.lblMena_Cizi2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi2.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi2.TabIndex = 50
        Me.lblMena_Cizi2.Text = "---"
        '
        'UltraLabel3
        '
        Appearance20.TextHAlignAsString = "Left"
        Me.UltraLabel3.Appearance = Appearance20
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(323, 86)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(28, 18)
        Me.UltraLabel3.TabIndex = 503
        Me.UltraLabel3.Text = "%"
        '
        'nm_Cena_PoSleve_SDPH_Cizi
        '
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_PoSleve_SDPH_Cizi.Appearance = Appearance16
        Me.nm_Cena_PoSleve_SDPH_Cizi.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Cena_PoSleve_SDPH_Cizi.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.nm_Cena_PoSleve_SDPH_Cizi.FormatString = "## ### ##0.0000"
        Me.nm_Cena_PoSleve_SDPH_Cizi.Location = New System.Drawing.Point(164, 107)
        Me.nm_Cena_PoSleve_SDPH_Cizi.MaskInput = "nnnnnnn.nnnn"
        Me.nm_Cena_PoSleve_SDPH_Cizi.Name = "nm_Cena_PoSleve_SDPH_Cizi"
        Me.nm_Cena_PoSleve_SDPH_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_PoSleve_SDPH_Cizi.ReadOnly = True
        Me.nm_Cena_PoSleve_SDPH_Cizi.Size = New System.Drawing.Size(82, 19)
        Me.nm_Cena_PoSleve_SDPH_Cizi.TabIndex = 12
        Me.nm_Cena_PoSleve_SDPH_Cizi.TabStop = False
        Me.nm_Cena_PoSleve_SDPH_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena_Cizi1
        '
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi1.Appearance = Appearance5
        Me.lblMena_Cizi1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi1.Location = New System.Drawing.Point(248, 43)
        Me.lblMena_Cizi1.Name = "lblMena_Cizi1"
        Me.lblMena_Cizi1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi1.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi1.TabIndex = 48
        Me.lblMena_Cizi1.Text = "---"
        '
        'Label4
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = Appearance6
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(6, 107)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(156, 20)
        Me.Label4.TabIndex = 353
        Me.Label4.Tag = "<LS:428#>"
        Me.Label4.Text = "Celkem po slevě (s DPH) :"
        '
        'nmDPHProcenta
        '
        Me.nmDPHProcenta.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nmDPHProcenta.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.nmDPHProcenta.FormatString = "## ### ##0.00"
        Me.nmDPHProcenta.Location = New System.Drawing.Point(248, 85)
        Me.nmDPHProcenta.MaskInput = "-nn.nn"
        Me.nmDPHProcenta.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nmDPHProcenta.MinValue = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nmDPHProcenta.Name = "nmDPHProcenta"
        Me.nmDPHProcenta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmDPHProcenta.Size = New System.Drawing.Size(69, 19)
        Me.nmDPHProcenta.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.nmDPHProcenta.TabIndex = 504
        Me.nmDPHProcenta.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmDPHProcenta.TabStop = False
        '
        'lblMena_1
        '
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblMena_1.Appearance = Appearance7
        Me.lblMena_1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_1.Location = New System.Drawing.Point(502, 43)
        Me.lblMena_1.Name = "lblMena_1"
        Me.lblMena_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_1.Size = New System.Drawing.Size(36, 18)
        Me.lblMena_1.TabIndex = 58
        Me.lblMena_1.Text = "---"
        '
        'UltraLabel1
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance8
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(6, 132)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(156, 20)
        Me.UltraLabel1.TabIndex = 372
        Me.UltraLabel1.Tag = "<LS:429#>"
        Me.UltraLabel1.Text = "Poznámka :"
        '
        'nm_Cena_PoSleve_SDPH
        '
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_PoSleve_SDPH.Appearance = Appearance9
        Me.nm_Cena_PoSleve_SDPH.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Cena_PoSleve_SDPH.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.nm_Cena_PoSleve_SDPH.Enabled = False
        Me.nm_Cena_PoSleve_SDPH.FormatString = "## ### ##0.0000"
        Me.nm_Cena_PoSleve_SDPH.Location = New System.Drawing.Point(410, 107)
        Me.nm_Cena_PoSleve_SDPH.MaskInput = "n nnn nnn.nn"
        Me.nm_Cena_PoSleve_SDPH.Name = "nm_Cena_PoSleve_SDPH"
        Me.nm_Cena_PoSleve_SDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_PoSleve_SDPH.ReadOnly = True
        Me.nm_Cena_PoSleve_SDPH.Size = New System.Drawing.Size(89, 19)
        Me.nm_Cena_PoSleve_SDPH.TabIndex = 356
        Me.nm_Cena_PoSleve_SDPH.TabStop = False
        Me.nm_Cena_PoSleve_SDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtPoznamka
        '
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.TxtPoznamka.Appearance = Appearance10
        Me.TxtPoznamka.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.TxtPoznamka.Location = New System.Drawing.Point(164, 130)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(335, 46)
        Me.TxtPoznamka.TabIndex = 15
        Me.TxtPoznamka.TabStop = False
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Cena_Celkem
        '
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_Celkem.Appearance = Appearance11
        Me.nm_Cena_Celkem.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Cena_Celkem.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.nm_Cena_Celkem.Enabled = False
        Me.nm_Cena_Celkem.FormatString = "## ### ##0.0000"
        Me.nm_Cena_Celkem.Location = New System.Drawing.Point(410, 63)
        Me.nm_Cena_Celkem.MaskInput = "n nnn nnn.nn"
        Me.nm_Cena_Celkem.Name = "nm_Cena_Celkem"
        Me.nm_Cena_Celkem.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_Celkem.ReadOnly = True
        Me.nm_Cena_Celkem.Size = New System.Drawing.Size(89, 19)
        Me.nm_Cena_Celkem.TabIndex = 61
        Me.nm_Cena_Celkem.TabStop = False
        Me.nm_Cena_Celkem.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblMnozstviInfo
        '
        Appearance12.TextHAlignAsString = "Left"
        Appearance12.TextVAlignAsString = "Middle"
        Me.LblMnozstviInfo.Appearance = Appearance12
        Me.LblMnozstviInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMnozstviInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblMnozstviInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMnozstviInfo.Location = New System.Drawing.Point(331, 19)
        Me.LblMnozstviInfo.Name = "LblMnozstviInfo"
        Me.LblMnozstviInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblMnozstviInfo.Size = New System.Drawing.Size(52, 20)
        Me.LblMnozstviInfo.TabIndex = 368
        '
        'lblMena_6
        '
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblMena_6.Appearance = Appearance13
        Me.lblMena_6.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_6.Location = New System.Drawing.Point(502, 107)
        Me.lblMena_6.Name = "lblMena_6"
        Me.lblMena_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_6.Size = New System.Drawing.Size(36, 20)
        Me.lblMena_6.TabIndex = 355
        Me.lblMena_6.Text = "---"
        '
        'optMinusem
        '
        Me.optMinusem.BackColor = System.Drawing.Color.Transparent
        Me.optMinusem.Location = New System.Drawing.Point(288, 182)
        Me.optMinusem.Name = "optMinusem"
        Me.optMinusem.Size = New System.Drawing.Size(143, 22)
        Me.optMinusem.TabIndex = 21
        Me.optMinusem.Tag = "<LS:431#>"
        Me.optMinusem.Text = "Zavést mínusem"
        Me.optMinusem.UseVisualStyleBackColor = False
        '
        'cboSazbaDPH
        '
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Me.cboSazbaDPH.Appearance = Appearance14
        Me.cboSazbaDPH.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.cboSazbaDPH.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboSazbaDPH.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboSazbaDPH.Location = New System.Drawing.Point(164, 85)
        Me.cboSazbaDPH.Name = "cboSazbaDPH"
        Me.cboSazbaDPH.Size = New System.Drawing.Size(82, 19)
        Me.cboSazbaDPH.TabIndex = 10
        Me.cboSazbaDPH.TabStop = False
        Me.cboSazbaDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena_2
        '
        Appearance17.TextHAlignAsString = "Left"
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblMena_2.Appearance = Appearance17
        Me.lblMena_2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_2.Location = New System.Drawing.Point(502, 65)
        Me.lblMena_2.Name = "lblMena_2"
        Me.lblMena_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_2.Size = New System.Drawing.Size(36, 18)
        Me.lblMena_2.TabIndex = 60
        Me.lblMena_2.Text = "---"
        '
        'Label1
        '
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance15
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(6, 85)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(156, 20)
        Me.Label1.TabIndex = 351
        Me.Label1.Tag = "<LS:427#>"
        Me.Label1.Text = "Sazba DPH :"
        '
        'nm_Cena_MJ_Cizi
        '
        Appearance52.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_MJ_Cizi.Appearance = Appearance52
        Me.nm_Cena_MJ_Cizi.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Cena_MJ_Cizi.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.nm_Cena_MJ_Cizi.FormatString = "## ### ##0.0000"
        Me.nm_Cena_MJ_Cizi.Location = New System.Drawing.Point(164, 41)
        Me.nm_Cena_MJ_Cizi.MaskInput = "nnnnnnn.nnnn"
        Me.nm_Cena_MJ_Cizi.Name = "nm_Cena_MJ_Cizi"
        Me.nm_Cena_MJ_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_MJ_Cizi.Size = New System.Drawing.Size(82, 19)
        Me.nm_Cena_MJ_Cizi.TabIndex = 1
        Me.nm_Cena_MJ_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblKurz_1
        '
        Appearance53.TextHAlignAsString = "Center"
        Appearance53.TextVAlignAsString = "Middle"
        Me.LblKurz_1.Appearance = Appearance53
        Me.LblKurz_1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKurz_1.Location = New System.Drawing.Point(410, 17)
        Me.LblKurz_1.Name = "LblKurz_1"
        Me.LblKurz_1.Size = New System.Drawing.Size(120, 18)
        Me.LblKurz_1.TabIndex = 104
        Me.LblKurz_1.Text = "0.0"
        '
        'nm_Cena_MJ
        '
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_MJ.Appearance = Appearance18
        Me.nm_Cena_MJ.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Cena_MJ.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.nm_Cena_MJ.Enabled = False
        Me.nm_Cena_MJ.FormatString = "## ### ##0.0000"
        Me.nm_Cena_MJ.Location = New System.Drawing.Point(410, 41)
        Me.nm_Cena_MJ.MaskInput = "n nnn nnn.nn"
        Me.nm_Cena_MJ.Name = "nm_Cena_MJ"
        Me.nm_Cena_MJ.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_MJ.ReadOnly = True
        Me.nm_Cena_MJ.Size = New System.Drawing.Size(89, 19)
        Me.nm_Cena_MJ.TabIndex = 57
        Me.nm_Cena_MJ.TabStop = False
        Me.nm_Cena_MJ.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblCenaCelkem
        '
        Appearance54.TextHAlignAsString = "Right"
        Appearance54.TextVAlignAsString = "Middle"
        Me.lblCenaCelkem.Appearance = Appearance54
        Me.lblCenaCelkem.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaCelkem.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaCelkem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaCelkem.Location = New System.Drawing.Point(6, 63)
        Me.lblCenaCelkem.Name = "lblCenaCelkem"
        Me.lblCenaCelkem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaCelkem.Size = New System.Drawing.Size(156, 20)
        Me.lblCenaCelkem.TabIndex = 39
        Me.lblCenaCelkem.Tag = "<LS:422#>"
        Me.lblCenaCelkem.Text = "Cena celkem :"
        '
        'optPlusem
        '
        Me.optPlusem.BackColor = System.Drawing.Color.Transparent
        Me.optPlusem.Checked = True
        Me.optPlusem.Location = New System.Drawing.Point(163, 182)
        Me.optPlusem.Name = "optPlusem"
        Me.optPlusem.Size = New System.Drawing.Size(112, 22)
        Me.optPlusem.TabIndex = 20
        Me.optPlusem.TabStop = True
        Me.optPlusem.Tag = "<LS:430#>"
        Me.optPlusem.Text = "Zavést plusem"
        Me.optPlusem.UseVisualStyleBackColor = False
        '
        'nmeMnozstvi
        '
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Me.nmeMnozstvi.Appearance = Appearance19
        Me.nmeMnozstvi.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.nmeMnozstvi.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.nmeMnozstvi.FormatString = "#0.00"
        Me.nmeMnozstvi.Location = New System.Drawing.Point(164, 19)
        Me.nmeMnozstvi.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeMnozstvi.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeMnozstvi.MaskInput = "-nnnnnn.nn"
        Me.nmeMnozstvi.Name = "nmeMnozstvi"
        Me.nmeMnozstvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeMnozstvi.Size = New System.Drawing.Size(82, 19)
        Me.nmeMnozstvi.TabIndex = 0
        Me.nmeMnozstvi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.nmeMnozstvi.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nm_Cena_Celkem_Cizi
        '
        Appearance55.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_Celkem_Cizi.Appearance = Appearance55
        Me.nm_Cena_Celkem_Cizi.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Cena_Celkem_Cizi.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.nm_Cena_Celkem_Cizi.FormatString = "## ### ##0.0000"
        Me.nm_Cena_Celkem_Cizi.Location = New System.Drawing.Point(164, 63)
        Me.nm_Cena_Celkem_Cizi.MaskInput = "nnnnnnn.nnnn"
        Me.nm_Cena_Celkem_Cizi.Name = "nm_Cena_Celkem_Cizi"
        Me.nm_Cena_Celkem_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_Celkem_Cizi.Size = New System.Drawing.Size(82, 19)
        Me.nm_Cena_Celkem_Cizi.TabIndex = 2
        Me.nm_Cena_Celkem_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblCenaMJ
        '
        Appearance56.TextHAlignAsString = "Right"
        Appearance56.TextVAlignAsString = "Middle"
        Me.lblCenaMJ.Appearance = Appearance56
        Me.lblCenaMJ.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaMJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaMJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaMJ.Location = New System.Drawing.Point(68, 41)
        Me.lblCenaMJ.Name = "lblCenaMJ"
        Me.lblCenaMJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaMJ.Size = New System.Drawing.Size(94, 20)
        Me.lblCenaMJ.TabIndex = 37
        Me.lblCenaMJ.Tag = "<LS:421#>"
        Me.lblCenaMJ.Text = "Cena za MJ :"
        '
        'cboMJednotky
        '
        Appearance57.BorderColor = System.Drawing.Color.Silver
        Me.cboMJednotky.Appearance = Appearance57
        Me.cboMJednotky.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        EditorButton1.Key = "Get"
        EditorButton1.Text = "..."
        Me.cboMJednotky.ButtonsRight.Add(EditorButton1)
        Me.cboMJednotky.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboMJednotky.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboMJednotky.Location = New System.Drawing.Point(248, 19)
        Me.cboMJednotky.Name = "cboMJednotky"
        Me.cboMJednotky.Size = New System.Drawing.Size(77, 19)
        Me.cboMJednotky.TabIndex = 102
        Me.cboMJednotky.TabStop = False
        Me.cboMJednotky.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Polozka_Zbozi_Fill_Panel
        '
        Me.Polozka_Zbozi_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.Polozka_Zbozi_Fill_Panel.Controls.Add(Me.UltraGroupBox1)
        Me.Polozka_Zbozi_Fill_Panel.Controls.Add(Me.CtlProductGroup1)
        Me.Polozka_Zbozi_Fill_Panel.Controls.Add(Me.CtlMinicrossItem1)
        Me.Polozka_Zbozi_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Polozka_Zbozi_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Polozka_Zbozi_Fill_Panel.Location = New System.Drawing.Point(0, 22)
        Me.Polozka_Zbozi_Fill_Panel.Name = "Polozka_Zbozi_Fill_Panel"
        Me.Polozka_Zbozi_Fill_Panel.Padding = New System.Windows.Forms.Padding(5)
        Me.Polozka_Zbozi_Fill_Panel.Size = New System.Drawing.Size(564, 344)
        Me.Polozka_Zbozi_Fill_Panel.TabIndex = 511
        '
        'CtlProductGroup1
        '
        Me.CtlProductGroup1.BackColor = System.Drawing.Color.Transparent
        Me.CtlProductGroup1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CtlProductGroup1.GetPodprodukt = False
        Me.CtlProductGroup1.IDDodavatel = -1
        Me.CtlProductGroup1.IDPodprodukt = -1
        Me.CtlProductGroup1.IDSklad = -1
        Me.CtlProductGroup1.IDSkupina = -1
        Me.CtlProductGroup1.isReadOnly = False
        Me.CtlProductGroup1.Location = New System.Drawing.Point(5, 60)
        Me.CtlProductGroup1.MinimumSize = New System.Drawing.Size(0, 55)
        Me.CtlProductGroup1.Name = "CtlProductGroup1"
        Me.CtlProductGroup1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.CtlProductGroup1.Size = New System.Drawing.Size(554, 55)
        Me.CtlProductGroup1.TabIndex = 1
        Me.CtlProductGroup1.ViewAddButton = True
        Me.CtlProductGroup1.ViewEditButton = True
        Me.CtlProductGroup1.ViewFindButton = True
        '
        'CtlMinicrossItem1
        '
        Me.CtlMinicrossItem1.BackColor = System.Drawing.Color.Transparent
        Me.CtlMinicrossItem1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CtlMinicrossItem1.isReadOnly = False
        Me.CtlMinicrossItem1.Kod = ""
        Me.CtlMinicrossItem1.Location = New System.Drawing.Point(5, 5)
        Me.CtlMinicrossItem1.MinimumSize = New System.Drawing.Size(0, 55)
        Me.CtlMinicrossItem1.Name = "CtlMinicrossItem1"
        Me.CtlMinicrossItem1.Nazev = "Ložisko kola - 234235 mm (obsahuje neco nceo)"
        Me.CtlMinicrossItem1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.CtlMinicrossItem1.Size = New System.Drawing.Size(554, 55)
        Me.CtlMinicrossItem1.TabIndex = 0
        Me.CtlMinicrossItem1.ViewAddButton = True
        Me.CtlMinicrossItem1.ViewEditButton = True
        Me.CtlMinicrossItem1.ViewFindButton = True
        Me.CtlMinicrossItem1.Znacka = "FEBI BILSTEIN"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Controls.Add(Me.BtnCleneniDPH)
        Me.Panel1.Controls.Add(Me.BtnRetry)
        Me.Panel1.Controls.Add(Me.BtnPredkontace)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 366)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(564, 44)
        Me.Panel1.TabIndex = 510
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(477, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 2
        Me.BtnStorno.Tag = "<LS:438#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(313, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:436#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnCleneniDPH
        '
        Appearance44.Image = resources.GetObject("Appearance44.Image")
        Me.BtnCleneniDPH.Appearance = Appearance44
        Me.BtnCleneniDPH.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnCleneniDPH.Location = New System.Drawing.Point(110, 10)
        Me.BtnCleneniDPH.Name = "BtnCleneniDPH"
        Me.BtnCleneniDPH.ShowOutline = False
        Me.BtnCleneniDPH.Size = New System.Drawing.Size(94, 25)
        Me.BtnCleneniDPH.TabIndex = 370
        Me.BtnCleneniDPH.Tag = "<LS:435#>"
        Me.BtnCleneniDPH.Text = "Členění DPH"
        '
        'BtnRetry
        '
        Me.BtnRetry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRetry.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnRetry.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnRetry.Location = New System.Drawing.Point(391, 10)
        Me.BtnRetry.Name = "BtnRetry"
        Me.BtnRetry.ShowOutline = False
        Me.BtnRetry.Size = New System.Drawing.Size(80, 25)
        Me.BtnRetry.TabIndex = 1
        Me.BtnRetry.Tag = "<LS:437#>"
        Me.BtnRetry.Text = "Uložit + nová"
        '
        'BtnPredkontace
        '
        Appearance79.Image = resources.GetObject("Appearance79.Image")
        Me.BtnPredkontace.Appearance = Appearance79
        Me.BtnPredkontace.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnPredkontace.Location = New System.Drawing.Point(10, 10)
        Me.BtnPredkontace.Name = "BtnPredkontace"
        Me.BtnPredkontace.ShowOutline = False
        Me.BtnPredkontace.Size = New System.Drawing.Size(94, 25)
        Me.BtnPredkontace.TabIndex = 353
        Me.BtnPredkontace.Tag = "<LS:434#>"
        Me.BtnPredkontace.Text = "Předkontace"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(564, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1, 410)
        Me.Panel3.TabIndex = 514
        '
        'Polozka_ASTPriplatek
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(565, 410)
        Me.Controls.Add(Me.Polozka_Zbozi_Fill_Panel)
        Me.Controls.Add(Me.InfoLabel1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Polozka_ASTPriplatek"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "<LS:821#>"
        Me.Text = "Položka přijatého dokladu (AST Příplatek)"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.nm_Cena_PoSleve_SDPH_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmDPHProcenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_PoSleve_SDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_Celkem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSazbaDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_MJ_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_MJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeMnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_Celkem_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMJednotky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Polozka_Zbozi_Fill_Panel.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraGroupBox1 As Ixleza.Controls.IGroupBox
    Public WithEvents Label5 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi6 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi2 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Cena_PoSleve_SDPH_Cizi As Ixleza.Controls.INumericEditor
    Public WithEvents lblMena_Cizi1 As Ixleza.Controls.ILabel
    Public WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents nmDPHProcenta As Ixleza.Controls.INumericEditor
    Public WithEvents lblMena_1 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Cena_PoSleve_SDPH As Ixleza.Controls.INumericEditor
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents nm_Cena_Celkem As Ixleza.Controls.INumericEditor
    Public WithEvents LblMnozstviInfo As Ixleza.Controls.ILabel
    Public WithEvents lblMena_6 As Ixleza.Controls.ILabel
    Friend WithEvents optMinusem As Ixleza.Controls.IStandardOption
    Public WithEvents cboSazbaDPH As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents lblMena_2 As Ixleza.Controls.ILabel
    Public WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Cena_MJ_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents LblKurz_1 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Cena_MJ As Ixleza.Controls.INumericEditor
    Public WithEvents lblCenaCelkem As Ixleza.Controls.ILabel
    Friend WithEvents optPlusem As Ixleza.Controls.IStandardOption
    Friend WithEvents nmeMnozstvi As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_Celkem_Cizi As Ixleza.Controls.INumericEditor
    Public WithEvents lblCenaMJ As Ixleza.Controls.ILabel
    Public WithEvents cboMJednotky As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Polozka_Zbozi_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents CtlProductGroup1 As Core.ctlProductGroup
    Friend WithEvents CtlMinicrossItem1 As Core.ctlMinicrossItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnCleneniDPH As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnRetry As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnPredkontace As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
End Class
