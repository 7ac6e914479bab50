<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Polozka_Zaloha
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Polozka_Zaloha_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Public WithEvents ILabel1 As Ixleza.Controls.ILabel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents nmeMnozstvi As Ixleza.Controls.INumericEditor
    Public WithEvents lblCenaPoSleve As Ixleza.Controls.ILabel
    Public WithEvents lblSlevaProc As Ixleza.Controls.ILabel
    Public WithEvents lblSlevaCastka As Ixleza.Controls.ILabel
    Public WithEvents lblCenaCelkem As Ixleza.Controls.ILabel
    Public WithEvents lblCenaMJ As Ixleza.Controls.ILabel
    Public WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents btnCiselnikMJ As Ixleza.Controls.IStandardButton
    Public WithEvents cboMJednotky As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents nm_Cena_PoSleve_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_MJ_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Sleva_Castka_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Sleva_Procenta As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_Celkem_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_MJ As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_Celkem As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_PoSleve As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Sleva_Castka As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_MJ_PoSleve_Cizi As Ixleza.Controls.INumericEditor
    Public WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Cena_MJ_PoSleve As Ixleza.Controls.INumericEditor
    Public WithEvents lblMena_Cizi4 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_4 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi5 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi3 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi2 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi1 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_2 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_3 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_1 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_5 As Ixleza.Controls.ILabel
    Friend WithEvents LblKurz_1 As Ixleza.Controls.ILabel
    Friend WithEvents LblKurz_3 As Ixleza.Controls.ILabel
    Friend WithEvents LblKurz_4 As Ixleza.Controls.ILabel
    Friend WithEvents LblKurz_5 As Ixleza.Controls.ILabel
    Friend WithEvents LblKurz_2 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnRetry As Ixleza.Controls.IStandardButton
    Friend WithEvents TxtZaloha As Ixleza.Controls.ITextEditor
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Polozka_Zaloha))
        Dim Appearance29 As New Infragistics.Win.Appearance
        Dim Appearance19 As New Infragistics.Win.Appearance
        Dim Appearance35 As New Infragistics.Win.Appearance
        Dim Appearance16 As New Infragistics.Win.Appearance
        Dim Appearance40 As New Infragistics.Win.Appearance
        Dim Appearance12 As New Infragistics.Win.Appearance
        Dim Appearance42 As New Infragistics.Win.Appearance
        Dim Appearance10 As New Infragistics.Win.Appearance
        Dim Appearance20 As New Infragistics.Win.Appearance
        Dim Appearance18 As New Infragistics.Win.Appearance
        Dim Appearance34 As New Infragistics.Win.Appearance
        Dim Appearance36 As New Infragistics.Win.Appearance
        Dim Appearance21 As New Infragistics.Win.Appearance
        Dim Appearance15 As New Infragistics.Win.Appearance
        Dim Appearance26 As New Infragistics.Win.Appearance
        Dim Appearance41 As New Infragistics.Win.Appearance
        Dim Appearance43 As New Infragistics.Win.Appearance
        Dim ILabel1_Appearance As New Infragistics.Win.Appearance
        Me.LblKurz_5 = New Ixleza.Controls.ILabel
        Me.LblKurz_4 = New Ixleza.Controls.ILabel
        Me.LblKurz_3 = New Ixleza.Controls.ILabel
        Me.LblKurz_2 = New Ixleza.Controls.ILabel
        Me.nm_Cena_MJ_PoSleve_Cizi = New Ixleza.Controls.INumericEditor
        Me.lblMena_Cizi4 = New Ixleza.Controls.ILabel
        Me.Label9 = New Ixleza.Controls.ILabel
        Me.nm_Cena_MJ_PoSleve = New Ixleza.Controls.INumericEditor
        Me.lblMena_4 = New Ixleza.Controls.ILabel
        Me.nmeMnozstvi = New Ixleza.Controls.INumericEditor
        Me.btnCiselnikMJ = New Ixleza.Controls.IStandardButton
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.cboMJednotky = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.nm_Cena_PoSleve_Cizi = New Ixleza.Controls.INumericEditor
        Me.nm_Cena_MJ_Cizi = New Ixleza.Controls.INumericEditor
        Me.lblMena_Cizi5 = New Ixleza.Controls.ILabel
        Me.lblMena_Cizi3 = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.lblMena_Cizi2 = New Ixleza.Controls.ILabel
        Me.lblMena_Cizi1 = New Ixleza.Controls.ILabel
        Me.lblCenaPoSleve = New Ixleza.Controls.ILabel
        Me.lblSlevaProc = New Ixleza.Controls.ILabel
        Me.nm_Sleva_Castka_Cizi = New Ixleza.Controls.INumericEditor
        Me.lblCenaCelkem = New Ixleza.Controls.ILabel
        Me.lblCenaMJ = New Ixleza.Controls.ILabel
        Me.nm_Sleva_Procenta = New Ixleza.Controls.INumericEditor
        Me.lblSlevaCastka = New Ixleza.Controls.ILabel
        Me.nm_Cena_Celkem_Cizi = New Ixleza.Controls.INumericEditor
        Me.nm_Cena_MJ = New Ixleza.Controls.INumericEditor
        Me.lblMena_2 = New Ixleza.Controls.ILabel
        Me.nm_Cena_Celkem = New Ixleza.Controls.INumericEditor
        Me.nm_Cena_PoSleve = New Ixleza.Controls.INumericEditor
        Me.nm_Sleva_Castka = New Ixleza.Controls.INumericEditor
        Me.lblMena_3 = New Ixleza.Controls.ILabel
        Me.lblMena_1 = New Ixleza.Controls.ILabel
        Me.lblMena_5 = New Ixleza.Controls.ILabel
        Me.LblKurz_1 = New Ixleza.Controls.ILabel
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.TxtZaloha = New Ixleza.Controls.ITextEditor
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnRetry = New Ixleza.Controls.IStandardButton
        Me.InfoLabel1 = New Core.InfoLabel
        Me.Polozka_Zaloha_Fill_Panel = New System.Windows.Forms.Panel
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.ILabel1 = New Ixleza.Controls.ILabel
        CType(Me.nm_Cena_MJ_PoSleve_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_MJ_PoSleve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeMnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMJednotky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_PoSleve_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_MJ_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Sleva_Castka_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Sleva_Procenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_Celkem_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_MJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_Celkem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_PoSleve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Sleva_Castka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtZaloha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Polozka_Zaloha_Fill_Panel.SuspendLayout()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblKurz_5
        '
        Appearance14.TextHAlignAsString = "Center"
        Me.LblKurz_5.Appearance = Appearance14
        Me.LblKurz_5.AutoTranslate = True
        Me.LblKurz_5.Location = New System.Drawing.Point(303, 238)
        Me.LblKurz_5.Name = "LblKurz_5"
        Me.LblKurz_5.Size = New System.Drawing.Size(120, 18)
        Me.LblKurz_5.TabIndex = 366
        Me.LblKurz_5.Text = "0.0"
        '
        'LblKurz_4
        '
        Appearance9.TextHAlignAsString = "Center"
        Me.LblKurz_4.Appearance = Appearance9
        Me.LblKurz_4.AutoTranslate = True
        Me.LblKurz_4.Location = New System.Drawing.Point(303, 216)
        Me.LblKurz_4.Name = "LblKurz_4"
        Me.LblKurz_4.Size = New System.Drawing.Size(120, 18)
        Me.LblKurz_4.TabIndex = 365
        Me.LblKurz_4.Text = "0.0"
        '
        'LblKurz_3
        '
        Appearance25.TextHAlignAsString = "Center"
        Me.LblKurz_3.Appearance = Appearance25
        Me.LblKurz_3.AutoTranslate = True
        Me.LblKurz_3.Location = New System.Drawing.Point(303, 194)
        Me.LblKurz_3.Name = "LblKurz_3"
        Me.LblKurz_3.Size = New System.Drawing.Size(120, 18)
        Me.LblKurz_3.TabIndex = 364
        Me.LblKurz_3.Text = "0.0"
        '
        'LblKurz_2
        '
        Appearance17.TextHAlignAsString = "Center"
        Me.LblKurz_2.Appearance = Appearance17
        Me.LblKurz_2.AutoTranslate = True
        Me.LblKurz_2.Location = New System.Drawing.Point(303, 150)
        Me.LblKurz_2.Name = "LblKurz_2"
        Me.LblKurz_2.Size = New System.Drawing.Size(120, 18)
        Me.LblKurz_2.TabIndex = 363
        Me.LblKurz_2.Text = "0.0"
        '
        'nm_Cena_MJ_PoSleve_Cizi
        '
        Me.nm_Cena_MJ_PoSleve_Cizi.AcceptNegative = False
        Me.nm_Cena_MJ_PoSleve_Cizi.AutoRound = False
        Me.nm_Cena_MJ_PoSleve_Cizi.AutoTranslate = True
        Me.nm_Cena_MJ_PoSleve_Cizi.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Cena_MJ_PoSleve_Cizi.FormatString = "## ### ##0.000"
        Me.nm_Cena_MJ_PoSleve_Cizi.IsCurrencyEditor = False
        Me.nm_Cena_MJ_PoSleve_Cizi.Location = New System.Drawing.Point(179, 214)
        Me.nm_Cena_MJ_PoSleve_Cizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Cena_MJ_PoSleve_Cizi.Name = "nm_Cena_MJ_PoSleve_Cizi"
        Me.nm_Cena_MJ_PoSleve_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Cena_MJ_PoSleve_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_MJ_PoSleve_Cizi.ReadOnly = True
        Me.nm_Cena_MJ_PoSleve_Cizi.Size = New System.Drawing.Size(82, 19)
        Me.nm_Cena_MJ_PoSleve_Cizi.TabIndex = 8
        '
        'lblMena_Cizi4
        '
        Appearance38.TextHAlignAsString = "Left"
        Me.lblMena_Cizi4.Appearance = Appearance38
        Me.lblMena_Cizi4.AutoTranslate = True
        Me.lblMena_Cizi4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi4.Location = New System.Drawing.Point(263, 216)
        Me.lblMena_Cizi4.Name = "lblMena_Cizi4"
        Me.lblMena_Cizi4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi4.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi4.TabIndex = 359
        Me.lblMena_Cizi4.Text = "---"
        '
        'Label9
        '
        Appearance37.TextHAlignAsString = "Right"
        Me.Label9.Appearance = Appearance37
        Me.Label9.AutoTranslate = True
        Me.Label9.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(21, 214)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(156, 20)
        Me.Label9.TabIndex = 358
        Me.Label9.Tag = "<LS:450#>"
        Me.Label9.Text = "Za MJ po slevě :"
        '
        'nm_Cena_MJ_PoSleve
        '
        Me.nm_Cena_MJ_PoSleve.AcceptNegative = False
        Me.nm_Cena_MJ_PoSleve.AutoRound = False
        Me.nm_Cena_MJ_PoSleve.AutoTranslate = True
        Me.nm_Cena_MJ_PoSleve.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Cena_MJ_PoSleve.FormatString = "## ### ##0.00"
        Me.nm_Cena_MJ_PoSleve.IsCurrencyEditor = False
        Me.nm_Cena_MJ_PoSleve.Location = New System.Drawing.Point(425, 214)
        Me.nm_Cena_MJ_PoSleve.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Cena_MJ_PoSleve.Name = "nm_Cena_MJ_PoSleve"
        Me.nm_Cena_MJ_PoSleve.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Cena_MJ_PoSleve.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_MJ_PoSleve.ReadOnly = True
        Me.nm_Cena_MJ_PoSleve.Size = New System.Drawing.Size(89, 19)
        Me.nm_Cena_MJ_PoSleve.TabIndex = 361
        '
        'lblMena_4
        '
        Appearance8.TextHAlignAsString = "Left"
        Me.lblMena_4.Appearance = Appearance8
        Me.lblMena_4.AutoTranslate = True
        Me.lblMena_4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_4.Location = New System.Drawing.Point(517, 214)
        Me.lblMena_4.Name = "lblMena_4"
        Me.lblMena_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_4.Size = New System.Drawing.Size(36, 20)
        Me.lblMena_4.TabIndex = 360
        Me.lblMena_4.Text = "---"
        '
        'nmeMnozstvi
        '
        Me.nmeMnozstvi.AcceptNegative = False
        Me.nmeMnozstvi.AutoRound = False
        Me.nmeMnozstvi.AutoTranslate = True
        Me.nmeMnozstvi.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nmeMnozstvi.FormatString = "### ##0.000"
        Me.nmeMnozstvi.IsCurrencyEditor = False
        Me.nmeMnozstvi.Location = New System.Drawing.Point(179, 98)
        Me.nmeMnozstvi.MaskInput = "-nnn nnn.nnn"
        Me.nmeMnozstvi.Name = "nmeMnozstvi"
        Me.nmeMnozstvi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmeMnozstvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeMnozstvi.Size = New System.Drawing.Size(82, 19)
        Me.nmeMnozstvi.TabIndex = 3
        Me.nmeMnozstvi.Value = 1.0R
        '
        'btnCiselnikMJ
        '
        Appearance28.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Me.btnCiselnikMJ.Appearance = Appearance28
        Me.btnCiselnikMJ.AutoTranslate = True
        Me.btnCiselnikMJ.ForeColor = System.Drawing.Color.Black
        Me.btnCiselnikMJ.Location = New System.Drawing.Point(517, 98)
        Me.btnCiselnikMJ.Name = "btnCiselnikMJ"
        Me.btnCiselnikMJ.Size = New System.Drawing.Size(21, 19)
        Me.btnCiselnikMJ.TabIndex = 103
        Me.btnCiselnikMJ.TabStop = False
        '
        'Label5
        '
        Appearance29.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance29
        Me.Label5.AutoTranslate = True
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(21, 98)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(156, 18)
        Me.Label5.TabIndex = 35
        Me.Label5.Tag = "<LS:445#>"
        Me.Label5.Text = "Množství MJ :"
        '
        'cboMJednotky
        '
        Me.cboMJednotky.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.cboMJednotky.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.cboMJednotky.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboMJednotky.Location = New System.Drawing.Point(263, 98)
        Me.cboMJednotky.Name = "cboMJednotky"
        Me.cboMJednotky.Size = New System.Drawing.Size(252, 19)
        Me.cboMJednotky.TabIndex = 102
        '
        'nm_Cena_PoSleve_Cizi
        '
        Me.nm_Cena_PoSleve_Cizi.AcceptNegative = False
        Me.nm_Cena_PoSleve_Cizi.AutoRound = False
        Me.nm_Cena_PoSleve_Cizi.AutoTranslate = True
        Me.nm_Cena_PoSleve_Cizi.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Cena_PoSleve_Cizi.FormatString = "## ### ##0.000"
        Me.nm_Cena_PoSleve_Cizi.IsCurrencyEditor = False
        Me.nm_Cena_PoSleve_Cizi.Location = New System.Drawing.Point(179, 236)
        Me.nm_Cena_PoSleve_Cizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Cena_PoSleve_Cizi.Name = "nm_Cena_PoSleve_Cizi"
        Me.nm_Cena_PoSleve_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Cena_PoSleve_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_PoSleve_Cizi.ReadOnly = True
        Me.nm_Cena_PoSleve_Cizi.Size = New System.Drawing.Size(82, 19)
        Me.nm_Cena_PoSleve_Cizi.TabIndex = 9
        '
        'nm_Cena_MJ_Cizi
        '
        Me.nm_Cena_MJ_Cizi.AcceptNegative = False
        Me.nm_Cena_MJ_Cizi.AutoRound = False
        Me.nm_Cena_MJ_Cizi.AutoTranslate = True
        Me.nm_Cena_MJ_Cizi.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Cena_MJ_Cizi.FormatString = "## ### ##0.000"
        Me.nm_Cena_MJ_Cizi.IsCurrencyEditor = False
        Me.nm_Cena_MJ_Cizi.Location = New System.Drawing.Point(179, 126)
        Me.nm_Cena_MJ_Cizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Cena_MJ_Cizi.Name = "nm_Cena_MJ_Cizi"
        Me.nm_Cena_MJ_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Cena_MJ_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_MJ_Cizi.Size = New System.Drawing.Size(82, 19)
        Me.nm_Cena_MJ_Cizi.TabIndex = 4
        '
        'lblMena_Cizi5
        '
        Appearance19.TextHAlignAsString = "Left"
        Me.lblMena_Cizi5.Appearance = Appearance19
        Me.lblMena_Cizi5.AutoTranslate = True
        Me.lblMena_Cizi5.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi5.Location = New System.Drawing.Point(263, 238)
        Me.lblMena_Cizi5.Name = "lblMena_Cizi5"
        Me.lblMena_Cizi5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi5.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi5.TabIndex = 53
        Me.lblMena_Cizi5.Text = "---"
        '
        'lblMena_Cizi3
        '
        Appearance35.TextHAlignAsString = "Left"
        Me.lblMena_Cizi3.Appearance = Appearance35
        Me.lblMena_Cizi3.AutoTranslate = True
        Me.lblMena_Cizi3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi3.Location = New System.Drawing.Point(263, 194)
        Me.lblMena_Cizi3.Name = "lblMena_Cizi3"
        Me.lblMena_Cizi3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi3.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi3.TabIndex = 52
        Me.lblMena_Cizi3.Text = "---"
        '
        'Label3
        '
        Appearance16.TextHAlignAsString = "Left"
        Me.Label3.Appearance = Appearance16
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(263, 172)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(38, 18)
        Me.Label3.TabIndex = 51
        Me.Label3.Text = "%"
        '
        'lblMena_Cizi2
        '
        Appearance40.TextHAlignAsString = "Left"
        Me.lblMena_Cizi2.Appearance = Appearance40
        Me.lblMena_Cizi2.AutoTranslate = True
        Me.lblMena_Cizi2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi2.Location = New System.Drawing.Point(263, 150)
        Me.lblMena_Cizi2.Name = "lblMena_Cizi2"
        Me.lblMena_Cizi2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi2.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi2.TabIndex = 50
        Me.lblMena_Cizi2.Text = "---"
        '
        'lblMena_Cizi1
        '
        Appearance12.TextHAlignAsString = "Left"
        Me.lblMena_Cizi1.Appearance = Appearance12
        Me.lblMena_Cizi1.AutoTranslate = True
        Me.lblMena_Cizi1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi1.Location = New System.Drawing.Point(263, 128)
        Me.lblMena_Cizi1.Name = "lblMena_Cizi1"
        Me.lblMena_Cizi1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi1.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi1.TabIndex = 48
        Me.lblMena_Cizi1.Text = "---"
        '
        'lblCenaPoSleve
        '
        Appearance42.TextHAlignAsString = "Right"
        Me.lblCenaPoSleve.Appearance = Appearance42
        Me.lblCenaPoSleve.AutoTranslate = True
        Me.lblCenaPoSleve.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaPoSleve.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaPoSleve.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaPoSleve.Location = New System.Drawing.Point(21, 236)
        Me.lblCenaPoSleve.Name = "lblCenaPoSleve"
        Me.lblCenaPoSleve.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaPoSleve.Size = New System.Drawing.Size(156, 20)
        Me.lblCenaPoSleve.TabIndex = 45
        Me.lblCenaPoSleve.Tag = "<LS:451#>"
        Me.lblCenaPoSleve.Text = "Celkem po slevě :"
        '
        'lblSlevaProc
        '
        Appearance10.TextHAlignAsString = "Right"
        Me.lblSlevaProc.Appearance = Appearance10
        Me.lblSlevaProc.AutoTranslate = True
        Me.lblSlevaProc.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaProc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaProc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSlevaProc.Location = New System.Drawing.Point(21, 170)
        Me.lblSlevaProc.Name = "lblSlevaProc"
        Me.lblSlevaProc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaProc.Size = New System.Drawing.Size(156, 20)
        Me.lblSlevaProc.TabIndex = 43
        Me.lblSlevaProc.Tag = "<LS:448#>"
        Me.lblSlevaProc.Text = "Sleva - % :"
        '
        'nm_Sleva_Castka_Cizi
        '
        Me.nm_Sleva_Castka_Cizi.AcceptNegative = False
        Me.nm_Sleva_Castka_Cizi.AutoRound = False
        Me.nm_Sleva_Castka_Cizi.AutoTranslate = True
        Me.nm_Sleva_Castka_Cizi.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Sleva_Castka_Cizi.FormatString = "## ### ##0.000"
        Me.nm_Sleva_Castka_Cizi.IsCurrencyEditor = False
        Me.nm_Sleva_Castka_Cizi.Location = New System.Drawing.Point(179, 192)
        Me.nm_Sleva_Castka_Cizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Sleva_Castka_Cizi.Name = "nm_Sleva_Castka_Cizi"
        Me.nm_Sleva_Castka_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Sleva_Castka_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Sleva_Castka_Cizi.Size = New System.Drawing.Size(82, 19)
        Me.nm_Sleva_Castka_Cizi.TabIndex = 7
        '
        'lblCenaCelkem
        '
        Appearance20.TextHAlignAsString = "Right"
        Me.lblCenaCelkem.Appearance = Appearance20
        Me.lblCenaCelkem.AutoTranslate = True
        Me.lblCenaCelkem.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaCelkem.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaCelkem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaCelkem.Location = New System.Drawing.Point(21, 148)
        Me.lblCenaCelkem.Name = "lblCenaCelkem"
        Me.lblCenaCelkem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaCelkem.Size = New System.Drawing.Size(156, 20)
        Me.lblCenaCelkem.TabIndex = 39
        Me.lblCenaCelkem.Tag = "<LS:447#>"
        Me.lblCenaCelkem.Text = "Cena celkem :"
        '
        'lblCenaMJ
        '
        Appearance18.TextHAlignAsString = "Right"
        Me.lblCenaMJ.Appearance = Appearance18
        Me.lblCenaMJ.AutoTranslate = True
        Me.lblCenaMJ.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaMJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaMJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaMJ.Location = New System.Drawing.Point(21, 126)
        Me.lblCenaMJ.Name = "lblCenaMJ"
        Me.lblCenaMJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaMJ.Size = New System.Drawing.Size(156, 20)
        Me.lblCenaMJ.TabIndex = 37
        Me.lblCenaMJ.Tag = "<LS:446#>"
        Me.lblCenaMJ.Text = "Cena za MJ :"
        '
        'nm_Sleva_Procenta
        '
        Me.nm_Sleva_Procenta.AcceptNegative = False
        Me.nm_Sleva_Procenta.AutoRound = False
        Me.nm_Sleva_Procenta.AutoTranslate = True
        Me.nm_Sleva_Procenta.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Sleva_Procenta.FormatString = "## ### ##0.000"
        Me.nm_Sleva_Procenta.IsCurrencyEditor = False
        Me.nm_Sleva_Procenta.Location = New System.Drawing.Point(179, 170)
        Me.nm_Sleva_Procenta.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Sleva_Procenta.Name = "nm_Sleva_Procenta"
        Me.nm_Sleva_Procenta.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Sleva_Procenta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Sleva_Procenta.Size = New System.Drawing.Size(82, 19)
        Me.nm_Sleva_Procenta.TabIndex = 6
        '
        'lblSlevaCastka
        '
        Appearance34.TextHAlignAsString = "Right"
        Me.lblSlevaCastka.Appearance = Appearance34
        Me.lblSlevaCastka.AutoTranslate = True
        Me.lblSlevaCastka.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaCastka.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaCastka.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSlevaCastka.Location = New System.Drawing.Point(21, 192)
        Me.lblSlevaCastka.Name = "lblSlevaCastka"
        Me.lblSlevaCastka.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaCastka.Size = New System.Drawing.Size(156, 20)
        Me.lblSlevaCastka.TabIndex = 41
        Me.lblSlevaCastka.Tag = "<LS:449#>"
        Me.lblSlevaCastka.Text = "Sleva - částka :"
        '
        'nm_Cena_Celkem_Cizi
        '
        Me.nm_Cena_Celkem_Cizi.AcceptNegative = False
        Me.nm_Cena_Celkem_Cizi.AutoRound = False
        Me.nm_Cena_Celkem_Cizi.AutoTranslate = True
        Me.nm_Cena_Celkem_Cizi.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Cena_Celkem_Cizi.FormatString = "## ### ##0.000"
        Me.nm_Cena_Celkem_Cizi.IsCurrencyEditor = False
        Me.nm_Cena_Celkem_Cizi.Location = New System.Drawing.Point(179, 148)
        Me.nm_Cena_Celkem_Cizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Cena_Celkem_Cizi.Name = "nm_Cena_Celkem_Cizi"
        Me.nm_Cena_Celkem_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Cena_Celkem_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_Celkem_Cizi.Size = New System.Drawing.Size(82, 19)
        Me.nm_Cena_Celkem_Cizi.TabIndex = 5
        '
        'nm_Cena_MJ
        '
        Me.nm_Cena_MJ.AcceptNegative = False
        Me.nm_Cena_MJ.AutoRound = False
        Me.nm_Cena_MJ.AutoTranslate = True
        Me.nm_Cena_MJ.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Cena_MJ.FormatString = "## ### ##0.00"
        Me.nm_Cena_MJ.IsCurrencyEditor = False
        Me.nm_Cena_MJ.Location = New System.Drawing.Point(425, 126)
        Me.nm_Cena_MJ.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Cena_MJ.Name = "nm_Cena_MJ"
        Me.nm_Cena_MJ.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Cena_MJ.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_MJ.ReadOnly = True
        Me.nm_Cena_MJ.Size = New System.Drawing.Size(89, 19)
        Me.nm_Cena_MJ.TabIndex = 57
        '
        'lblMena_2
        '
        Appearance36.TextHAlignAsString = "Left"
        Me.lblMena_2.Appearance = Appearance36
        Me.lblMena_2.AutoTranslate = True
        Me.lblMena_2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_2.Location = New System.Drawing.Point(517, 150)
        Me.lblMena_2.Name = "lblMena_2"
        Me.lblMena_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_2.Size = New System.Drawing.Size(36, 18)
        Me.lblMena_2.TabIndex = 60
        Me.lblMena_2.Text = "---"
        '
        'nm_Cena_Celkem
        '
        Me.nm_Cena_Celkem.AcceptNegative = False
        Me.nm_Cena_Celkem.AutoRound = False
        Me.nm_Cena_Celkem.AutoTranslate = True
        Me.nm_Cena_Celkem.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Cena_Celkem.FormatString = "## ### ##0.00"
        Me.nm_Cena_Celkem.IsCurrencyEditor = False
        Me.nm_Cena_Celkem.Location = New System.Drawing.Point(425, 148)
        Me.nm_Cena_Celkem.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Cena_Celkem.Name = "nm_Cena_Celkem"
        Me.nm_Cena_Celkem.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Cena_Celkem.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_Celkem.ReadOnly = True
        Me.nm_Cena_Celkem.Size = New System.Drawing.Size(89, 19)
        Me.nm_Cena_Celkem.TabIndex = 61
        '
        'nm_Cena_PoSleve
        '
        Me.nm_Cena_PoSleve.AcceptNegative = False
        Me.nm_Cena_PoSleve.AutoRound = False
        Me.nm_Cena_PoSleve.AutoTranslate = True
        Me.nm_Cena_PoSleve.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Cena_PoSleve.FormatString = "## ### ##0.00"
        Me.nm_Cena_PoSleve.IsCurrencyEditor = False
        Me.nm_Cena_PoSleve.Location = New System.Drawing.Point(425, 236)
        Me.nm_Cena_PoSleve.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Cena_PoSleve.Name = "nm_Cena_PoSleve"
        Me.nm_Cena_PoSleve.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Cena_PoSleve.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_PoSleve.ReadOnly = True
        Me.nm_Cena_PoSleve.Size = New System.Drawing.Size(89, 19)
        Me.nm_Cena_PoSleve.TabIndex = 67
        '
        'nm_Sleva_Castka
        '
        Me.nm_Sleva_Castka.AcceptNegative = False
        Me.nm_Sleva_Castka.AutoRound = False
        Me.nm_Sleva_Castka.AutoTranslate = True
        Me.nm_Sleva_Castka.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Sleva_Castka.FormatString = "## ### ##0.00"
        Me.nm_Sleva_Castka.IsCurrencyEditor = False
        Me.nm_Sleva_Castka.Location = New System.Drawing.Point(425, 192)
        Me.nm_Sleva_Castka.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Sleva_Castka.Name = "nm_Sleva_Castka"
        Me.nm_Sleva_Castka.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Sleva_Castka.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Sleva_Castka.ReadOnly = True
        Me.nm_Sleva_Castka.Size = New System.Drawing.Size(89, 19)
        Me.nm_Sleva_Castka.TabIndex = 64
        '
        'lblMena_3
        '
        Appearance21.TextHAlignAsString = "Left"
        Me.lblMena_3.Appearance = Appearance21
        Me.lblMena_3.AutoTranslate = True
        Me.lblMena_3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_3.Location = New System.Drawing.Point(517, 192)
        Me.lblMena_3.Name = "lblMena_3"
        Me.lblMena_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_3.Size = New System.Drawing.Size(36, 20)
        Me.lblMena_3.TabIndex = 63
        Me.lblMena_3.Text = "---"
        '
        'lblMena_1
        '
        Appearance15.TextHAlignAsString = "Left"
        Me.lblMena_1.Appearance = Appearance15
        Me.lblMena_1.AutoTranslate = True
        Me.lblMena_1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_1.Location = New System.Drawing.Point(517, 128)
        Me.lblMena_1.Name = "lblMena_1"
        Me.lblMena_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_1.Size = New System.Drawing.Size(36, 18)
        Me.lblMena_1.TabIndex = 58
        Me.lblMena_1.Text = "---"
        '
        'lblMena_5
        '
        Appearance26.TextHAlignAsString = "Left"
        Me.lblMena_5.Appearance = Appearance26
        Me.lblMena_5.AutoTranslate = True
        Me.lblMena_5.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_5.Location = New System.Drawing.Point(517, 236)
        Me.lblMena_5.Name = "lblMena_5"
        Me.lblMena_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_5.Size = New System.Drawing.Size(36, 20)
        Me.lblMena_5.TabIndex = 66
        Me.lblMena_5.Text = "---"
        '
        'LblKurz_1
        '
        Appearance41.TextHAlignAsString = "Center"
        Me.LblKurz_1.Appearance = Appearance41
        Me.LblKurz_1.AutoTranslate = True
        Me.LblKurz_1.Location = New System.Drawing.Point(303, 128)
        Me.LblKurz_1.Name = "LblKurz_1"
        Me.LblKurz_1.Size = New System.Drawing.Size(120, 18)
        Me.LblKurz_1.TabIndex = 104
        Me.LblKurz_1.Text = "0.0"
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.TxtPoznamka.Location = New System.Drawing.Point(179, 282)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(378, 77)
        Me.TxtPoznamka.TabIndex = 0
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtZaloha
        '
        Me.TxtZaloha.AutoTranslate = True
        Me.TxtZaloha.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.TxtZaloha.Location = New System.Drawing.Point(11, 28)
        Me.TxtZaloha.Multiline = True
        Me.TxtZaloha.Name = "TxtZaloha"
        Me.TxtZaloha.NullText = "Zadejte popis položky..."
        Appearance43.ForeColor = System.Drawing.Color.Gray
        Me.TxtZaloha.NullTextAppearance = Appearance43
        Me.TxtZaloha.Size = New System.Drawing.Size(546, 59)
        Me.TxtZaloha.TabIndex = 308
        Me.TxtZaloha.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(485, 425)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(82, 28)
        Me.BtnStorno.TabIndex = 12
        Me.BtnStorno.Tag = "<LS:455#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(303, 425)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(82, 28)
        Me.BtnOK.TabIndex = 10
        Me.BtnOK.Tag = "<LS:453#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnRetry
        '
        Me.BtnRetry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRetry.AutoTranslate = True
        Me.BtnRetry.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnRetry.Location = New System.Drawing.Point(389, 425)
        Me.BtnRetry.Name = "BtnRetry"
        Me.BtnRetry.ShowOutline = False
        Me.BtnRetry.Size = New System.Drawing.Size(92, 28)
        Me.BtnRetry.TabIndex = 11
        Me.BtnRetry.Tag = "<LS:454#>"
        Me.BtnRetry.Text = "Uložit + nová"
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Standard
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(575, 22)
        Me.InfoLabel1.TabIndex = 370
        Me.InfoLabel1.UnlockButton = False
        '
        'Polozka_Zaloha_Fill_Panel
        '
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.ILabel1)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.TxtPoznamka)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.LblKurz_5)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.TxtZaloha)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.LblKurz_4)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.InfoLabel1)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.LblKurz_3)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.BtnRetry)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.LblKurz_2)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.nm_Cena_MJ_PoSleve_Cizi)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.lblMena_Cizi4)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.Label9)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.nm_Cena_MJ_PoSleve)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.Label5)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.lblMena_4)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.LblKurz_1)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.lblMena_5)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.nmeMnozstvi)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.lblMena_1)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.btnCiselnikMJ)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.lblMena_3)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.nm_Sleva_Castka)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.cboMJednotky)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.nm_Cena_PoSleve)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.nm_Cena_PoSleve_Cizi)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.nm_Cena_Celkem)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.nm_Cena_MJ_Cizi)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.lblMena_2)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.lblMena_Cizi5)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.nm_Cena_MJ)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.lblMena_Cizi3)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.nm_Cena_Celkem_Cizi)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.Label3)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.lblSlevaCastka)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.lblMena_Cizi2)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.nm_Sleva_Procenta)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.lblMena_Cizi1)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.lblCenaMJ)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.lblCenaPoSleve)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.lblCenaCelkem)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.lblSlevaProc)
        Me.Polozka_Zaloha_Fill_Panel.Controls.Add(Me.nm_Sleva_Castka_Cizi)
        Me.Polozka_Zaloha_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Polozka_Zaloha_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Polozka_Zaloha_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Polozka_Zaloha_Fill_Panel.Name = "Polozka_Zaloha_Fill_Panel"
        Me.Polozka_Zaloha_Fill_Panel.Size = New System.Drawing.Size(575, 461)
        Me.InboxControlStyler1.SetStyleSettings(Me.Polozka_Zaloha_Fill_Panel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Polozka_Zaloha_Fill_Panel.TabIndex = 0
        '
        'ILabel1
        '
        ILabel1_Appearance.TextHAlignAsString = "Right"
        Me.ILabel1.Appearance = ILabel1_Appearance
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel1.Location = New System.Drawing.Point(21, 284)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel1.Size = New System.Drawing.Size(152, 20)
        Me.ILabel1.TabIndex = 371
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Poznámka"
        '
        'Polozka_Zaloha
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(575, 461)
        Me.ControlBox = False
        Me.Controls.Add(Me.Polozka_Zaloha_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Polozka_Zaloha"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Tag = "<LS:444#>"
        Me.Text = "Položka přijatého dokladu (Zálohová platba)"
        CType(Me.nm_Cena_MJ_PoSleve_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_MJ_PoSleve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeMnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMJednotky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_PoSleve_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_MJ_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Sleva_Castka_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Sleva_Procenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_Celkem_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_MJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_Celkem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_PoSleve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Sleva_Castka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtZaloha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Polozka_Zaloha_Fill_Panel.ResumeLayout(False)
        Me.Polozka_Zaloha_Fill_Panel.PerformLayout()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
