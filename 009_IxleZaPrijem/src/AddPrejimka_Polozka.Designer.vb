Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class AddPrejimka_Polozka
    Inherits Ixleza.Controls.IForm

    Friend WithEvents AddPrejimka_Polozka_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents nm_MJObjednavkovyRozdil As Ixleza.Controls.INumericEditor
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents chkIgnorovatPoskozene As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkIgnorovatObjednavky As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkIgnorovatFyzicke As Ixleza.Controls.IStandardCheckBox

    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents nm_MJDodano As Ixleza.Controls.INumericEditor
    Public WithEvents lblCenaMJ As Ixleza.Controls.ILabel
    Public WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents Polozka_Produkt1 As Core.NETCore.Produkty.ActiveXControls.Polozka_Produkt
    Public WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents nm_MJFakturace As Ixleza.Controls.INumericEditor
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents nm_MJFyzickyRozdil As Ixleza.Controls.INumericEditor
    Public WithEvents Label3 As Ixleza.Controls.ILabel
    Public WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents nm_CenaFakturace As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_CenaCenik As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_CenaRozdil As Ixleza.Controls.INumericEditor
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Public WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents nm_MJPoskozeno As Ixleza.Controls.INumericEditor
    Public WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents mn_Objednano As Ixleza.Controls.INumericEditor

    'Poznámka: Následující procedura je vyžadována Windows Form Designerem.
    'Mùže být upravována pomocí Windows Form Designeru.
    'Neupravujte ji prostoøedníkem editoru kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Polozka_Produkt1 = New Core.NETCore.Produkty.ActiveXControls.Polozka_Produkt()
        Me.mn_Objednano = New Ixleza.Controls.INumericEditor()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.nm_MJPoskozeno = New Ixleza.Controls.INumericEditor()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.nm_CenaRozdil = New Ixleza.Controls.INumericEditor()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.nm_CenaFakturace = New Ixleza.Controls.INumericEditor()
        Me.nm_MJDodano = New Ixleza.Controls.INumericEditor()
        Me.lblCenaMJ = New Ixleza.Controls.ILabel()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.nm_MJFakturace = New Ixleza.Controls.INumericEditor()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.nm_MJFyzickyRozdil = New Ixleza.Controls.INumericEditor()
        Me.nm_CenaCenik = New Ixleza.Controls.INumericEditor()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.AddPrejimka_Polozka_Fill_Panel = New System.Windows.Forms.Panel()
        Me.chkIgnorovatPoskozene = New Ixleza.Controls.IStandardCheckBox()
        Me.chkIgnorovatObjednavky = New Ixleza.Controls.IStandardCheckBox()
        Me.chkIgnorovatFyzicke = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.nm_MJObjednavkovyRozdil = New Ixleza.Controls.INumericEditor()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        CType(Me.mn_Objednano, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_MJPoskozeno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_CenaRozdil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_CenaFakturace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_MJDodano, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_MJFakturace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_MJFyzickyRozdil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_CenaCenik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AddPrejimka_Polozka_Fill_Panel.SuspendLayout()
        CType(Me.nm_MJObjednavkovyRozdil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Polozka_Produkt1
        '
        Me.Polozka_Produkt1.BackColor = System.Drawing.Color.Transparent
        Me.Polozka_Produkt1.GetPodprodukt = False
        Me.Polozka_Produkt1.HledatProdukty = False
        Me.Polozka_Produkt1.IDDodavatel = -1
        Me.Polozka_Produkt1.IDPodprodukt = -1
        Me.Polozka_Produkt1.IDSklad = -1
        Me.Polozka_Produkt1.IDSkupina = -1
        Me.Polozka_Produkt1.isReadOnly = False
        Me.Polozka_Produkt1.Location = New System.Drawing.Point(59, 38)
        Me.Polozka_Produkt1.Name = "Polozka_Produkt1"
        Me.Polozka_Produkt1.ProductLabel = "Skupina :"
        Me.Polozka_Produkt1.Size = New System.Drawing.Size(672, 22)
        Me.Polozka_Produkt1.TabIndex = 338
        Me.Polozka_Produkt1.ViewAddButton = True
        Me.Polozka_Produkt1.ViewClearButton = True
        Me.Polozka_Produkt1.ViewEditButton = True
        Me.Polozka_Produkt1.ViewFindButton = True
        '
        'mn_Objednano
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.mn_Objednano.Appearance = Appearance1
        Me.mn_Objednano.AutoSize = False
        Me.mn_Objednano.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.mn_Objednano.FormatString = "### ##0.000"
        Me.mn_Objednano.Location = New System.Drawing.Point(330, 82)
        Me.mn_Objednano.MaskInput = "-nnnnn.nnn"
        Me.mn_Objednano.Name = "mn_Objednano"
        Me.mn_Objednano.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.mn_Objednano.ReadOnly = True
        Me.mn_Objednano.Size = New System.Drawing.Size(82, 19)
        Me.mn_Objednano.TabIndex = 349
        Me.mn_Objednano.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label7
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label7.Appearance = Appearance4
        Me.Label7.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(9, 83)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(315, 18)
        Me.Label7.TabIndex = 350
        Me.Label7.Tag = "<LS:1240#>"
        Me.Label7.Text = "Množství -  objednané (z objednávek u dodavatele) :"
        '
        'nm_MJPoskozeno
        '
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.nm_MJPoskozeno.Appearance = Appearance2
        Me.nm_MJPoskozeno.AutoSize = False
        Me.nm_MJPoskozeno.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_MJPoskozeno.FormatString = "### ##0.000"
        Me.nm_MJPoskozeno.Location = New System.Drawing.Point(330, 187)
        Me.nm_MJPoskozeno.MaskInput = "-nnnnn.nnn"
        Me.nm_MJPoskozeno.Name = "nm_MJPoskozeno"
        Me.nm_MJPoskozeno.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_MJPoskozeno.Size = New System.Drawing.Size(82, 19)
        Me.nm_MJPoskozeno.TabIndex = 347
        Me.nm_MJPoskozeno.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label6
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance5
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(9, 188)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(315, 18)
        Me.Label6.TabIndex = 348
        Me.Label6.Tag = "<LS:1245#>"
        Me.Label6.Text = "Množství -  poškozené :"
        '
        'Label3
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance3
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(427, 106)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(194, 20)
        Me.Label3.TabIndex = 344
        Me.Label3.Tag = "<LS:1248#>"
        Me.Label3.Text = "Cena za MJ - z ceníku :"
        '
        'nm_CenaRozdil
        '
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.nm_CenaRozdil.Appearance = Appearance6
        Me.nm_CenaRozdil.AutoSize = False
        Me.nm_CenaRozdil.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_CenaRozdil.FormatString = "## ### ##0.000"
        Me.nm_CenaRozdil.Location = New System.Drawing.Point(623, 129)
        Me.nm_CenaRozdil.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_CenaRozdil.Name = "nm_CenaRozdil"
        Me.nm_CenaRozdil.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_CenaRozdil.ReadOnly = True
        Me.nm_CenaRozdil.Size = New System.Drawing.Size(108, 20)
        Me.nm_CenaRozdil.TabIndex = 345
        '
        'Label4
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance7
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(427, 129)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(194, 20)
        Me.Label4.TabIndex = 346
        Me.Label4.Tag = "<LS:1249#>"
        Me.Label4.Text = "Cena za MJ - rozdíl :"
        '
        'nm_CenaFakturace
        '
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Me.nm_CenaFakturace.Appearance = Appearance8
        Me.nm_CenaFakturace.AutoSize = False
        Me.nm_CenaFakturace.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_CenaFakturace.FormatString = "## ### ##0.000"
        Me.nm_CenaFakturace.Location = New System.Drawing.Point(623, 83)
        Me.nm_CenaFakturace.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_CenaFakturace.Name = "nm_CenaFakturace"
        Me.nm_CenaFakturace.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_CenaFakturace.ReadOnly = True
        Me.nm_CenaFakturace.Size = New System.Drawing.Size(108, 20)
        Me.nm_CenaFakturace.TabIndex = 335
        '
        'nm_MJDodano
        '
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Me.nm_MJDodano.Appearance = Appearance14
        Me.nm_MJDodano.AutoSize = False
        Me.nm_MJDodano.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_MJDodano.FormatString = "### ##0.000"
        Me.nm_MJDodano.Location = New System.Drawing.Point(330, 124)
        Me.nm_MJDodano.MaskInput = "-nnnnn.nnn"
        Me.nm_MJDodano.Name = "nm_MJDodano"
        Me.nm_MJDodano.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_MJDodano.Size = New System.Drawing.Size(82, 19)
        Me.nm_MJDodano.TabIndex = 334
        Me.nm_MJDodano.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblCenaMJ
        '
        Appearance9.TextHAlignAsString = "Right"
        Me.lblCenaMJ.Appearance = Appearance9
        Me.lblCenaMJ.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaMJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaMJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaMJ.Location = New System.Drawing.Point(427, 83)
        Me.lblCenaMJ.Name = "lblCenaMJ"
        Me.lblCenaMJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaMJ.Size = New System.Drawing.Size(194, 20)
        Me.lblCenaMJ.TabIndex = 337
        Me.lblCenaMJ.Tag = "<LS:1247#>"
        Me.lblCenaMJ.Text = "Cena za MJ - fakturováno :"
        '
        'Label5
        '
        Appearance10.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance10
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(9, 125)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(315, 18)
        Me.Label5.TabIndex = 336
        Me.Label5.Tag = "<LS:1242#>"
        Me.Label5.Text = "Množství - fyzicky dodáno :"
        '
        'Label1
        '
        Appearance11.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance11
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(9, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(315, 18)
        Me.Label1.TabIndex = 339
        Me.Label1.Tag = "<LS:1241#>"
        Me.Label1.Text = "Množství - fakturováno :"
        '
        'nm_MJFakturace
        '
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.nm_MJFakturace.Appearance = Appearance13
        Me.nm_MJFakturace.AutoSize = False
        Me.nm_MJFakturace.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_MJFakturace.FormatString = "### ##0.000"
        Me.nm_MJFakturace.Location = New System.Drawing.Point(330, 103)
        Me.nm_MJFakturace.MaskInput = "n.nnn"
        Me.nm_MJFakturace.Name = "nm_MJFakturace"
        Me.nm_MJFakturace.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_MJFakturace.ReadOnly = True
        Me.nm_MJFakturace.Size = New System.Drawing.Size(82, 19)
        Me.nm_MJFakturace.TabIndex = 340
        Me.nm_MJFakturace.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Appearance12.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance12
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(9, 146)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(315, 18)
        Me.Label2.TabIndex = 341
        Me.Label2.Tag = "<LS:1243#>"
        Me.Label2.Text = "Množství - fyzicky přebývající(+) /chybějící(-) :"
        '
        'nm_MJFyzickyRozdil
        '
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Me.nm_MJFyzickyRozdil.Appearance = Appearance15
        Me.nm_MJFyzickyRozdil.AutoSize = False
        Me.nm_MJFyzickyRozdil.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_MJFyzickyRozdil.FormatString = "### ##0.000"
        Me.nm_MJFyzickyRozdil.Location = New System.Drawing.Point(330, 145)
        Me.nm_MJFyzickyRozdil.MaskInput = "-nnnnn.nnn"
        Me.nm_MJFyzickyRozdil.Name = "nm_MJFyzickyRozdil"
        Me.nm_MJFyzickyRozdil.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_MJFyzickyRozdil.ReadOnly = True
        Me.nm_MJFyzickyRozdil.Size = New System.Drawing.Size(82, 19)
        Me.nm_MJFyzickyRozdil.TabIndex = 342
        Me.nm_MJFyzickyRozdil.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nm_CenaCenik
        '
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Me.nm_CenaCenik.Appearance = Appearance16
        Me.nm_CenaCenik.AutoSize = False
        Me.nm_CenaCenik.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_CenaCenik.FormatString = "## ### ##0.000"
        Me.nm_CenaCenik.Location = New System.Drawing.Point(623, 106)
        Me.nm_CenaCenik.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_CenaCenik.Name = "nm_CenaCenik"
        Me.nm_CenaCenik.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_CenaCenik.ReadOnly = True
        Me.nm_CenaCenik.Size = New System.Drawing.Size(108, 20)
        Me.nm_CenaCenik.TabIndex = 343
        '
        'TxtPoznamka
        '
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Me.TxtPoznamka.Appearance = Appearance17
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(330, 208)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(401, 41)
        Me.TxtPoznamka.TabIndex = 347
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(671, 297)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 333
        Me.BtnStorno.Tag = "<LS:1252#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance18
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(593, 297)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 332
        Me.BtnOK.Tag = "<LS:1251#>"
        Me.BtnOK.Text = "Uložit"
        '
        'AddPrejimka_Polozka_Fill_Panel
        '
        Me.AddPrejimka_Polozka_Fill_Panel.Controls.Add(Me.chkIgnorovatPoskozene)
        Me.AddPrejimka_Polozka_Fill_Panel.Controls.Add(Me.chkIgnorovatObjednavky)
        Me.AddPrejimka_Polozka_Fill_Panel.Controls.Add(Me.chkIgnorovatFyzicke)
        Me.AddPrejimka_Polozka_Fill_Panel.Controls.Add(Me.UltraLabel2)
        Me.AddPrejimka_Polozka_Fill_Panel.Controls.Add(Me.TxtPoznamka)
        Me.AddPrejimka_Polozka_Fill_Panel.Controls.Add(Me.Polozka_Produkt1)
        Me.AddPrejimka_Polozka_Fill_Panel.Controls.Add(Me.nm_MJObjednavkovyRozdil)
        Me.AddPrejimka_Polozka_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.AddPrejimka_Polozka_Fill_Panel.Controls.Add(Me.mn_Objednano)
        Me.AddPrejimka_Polozka_Fill_Panel.Controls.Add(Me.Label7)
        Me.AddPrejimka_Polozka_Fill_Panel.Controls.Add(Me.nm_MJPoskozeno)
        Me.AddPrejimka_Polozka_Fill_Panel.Controls.Add(Me.Label6)
        Me.AddPrejimka_Polozka_Fill_Panel.Controls.Add(Me.Label3)
        Me.AddPrejimka_Polozka_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.AddPrejimka_Polozka_Fill_Panel.Controls.Add(Me.nm_CenaRozdil)
        Me.AddPrejimka_Polozka_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.AddPrejimka_Polozka_Fill_Panel.Controls.Add(Me.Label4)
        Me.AddPrejimka_Polozka_Fill_Panel.Controls.Add(Me.nm_CenaCenik)
        Me.AddPrejimka_Polozka_Fill_Panel.Controls.Add(Me.nm_CenaFakturace)
        Me.AddPrejimka_Polozka_Fill_Panel.Controls.Add(Me.nm_MJFyzickyRozdil)
        Me.AddPrejimka_Polozka_Fill_Panel.Controls.Add(Me.nm_MJDodano)
        Me.AddPrejimka_Polozka_Fill_Panel.Controls.Add(Me.Label2)
        Me.AddPrejimka_Polozka_Fill_Panel.Controls.Add(Me.lblCenaMJ)
        Me.AddPrejimka_Polozka_Fill_Panel.Controls.Add(Me.nm_MJFakturace)
        Me.AddPrejimka_Polozka_Fill_Panel.Controls.Add(Me.Label5)
        Me.AddPrejimka_Polozka_Fill_Panel.Controls.Add(Me.Label1)
        Me.AddPrejimka_Polozka_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddPrejimka_Polozka_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddPrejimka_Polozka_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.AddPrejimka_Polozka_Fill_Panel.Name = "AddPrejimka_Polozka_Fill_Panel"
        Me.AddPrejimka_Polozka_Fill_Panel.Size = New System.Drawing.Size(755, 334)
        Me.AddPrejimka_Polozka_Fill_Panel.TabIndex = 0
        '
        'chkIgnorovatPoskozene
        '
        Me.chkIgnorovatPoskozene.Location = New System.Drawing.Point(418, 187)
        Me.chkIgnorovatPoskozene.Name = "chkIgnorovatPoskozene"
        Me.chkIgnorovatPoskozene.Size = New System.Drawing.Size(120, 19)
        Me.chkIgnorovatPoskozene.TabIndex = 356
        Me.chkIgnorovatPoskozene.Tag = "<LS:1250#>"
        Me.chkIgnorovatPoskozene.Text = "Ignorovat chybu"
        '
        'chkIgnorovatObjednavky
        '
        Me.chkIgnorovatObjednavky.Location = New System.Drawing.Point(418, 166)
        Me.chkIgnorovatObjednavky.Name = "chkIgnorovatObjednavky"
        Me.chkIgnorovatObjednavky.Size = New System.Drawing.Size(120, 19)
        Me.chkIgnorovatObjednavky.TabIndex = 355
        Me.chkIgnorovatObjednavky.Tag = "<LS:1250#>"
        Me.chkIgnorovatObjednavky.Text = "Ignorovat chybu"
        '
        'chkIgnorovatFyzicke
        '
        Me.chkIgnorovatFyzicke.Location = New System.Drawing.Point(418, 145)
        Me.chkIgnorovatFyzicke.Name = "chkIgnorovatFyzicke"
        Me.chkIgnorovatFyzicke.Size = New System.Drawing.Size(120, 19)
        Me.chkIgnorovatFyzicke.TabIndex = 354
        Me.chkIgnorovatFyzicke.Tag = "<LS:1250#>"
        Me.chkIgnorovatFyzicke.Text = "Ignorovat chybu"
        '
        'UltraLabel2
        '
        Appearance19.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance19
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(12, 209)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(312, 18)
        Me.UltraLabel2.TabIndex = 353
        Me.UltraLabel2.Tag = "<LS:1246#>"
        Me.UltraLabel2.Text = "Poznámka :"
        '
        'nm_MJObjednavkovyRozdil
        '
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Me.nm_MJObjednavkovyRozdil.Appearance = Appearance20
        Me.nm_MJObjednavkovyRozdil.AutoSize = False
        Me.nm_MJObjednavkovyRozdil.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_MJObjednavkovyRozdil.FormatString = "### ##0.000"
        Me.nm_MJObjednavkovyRozdil.Location = New System.Drawing.Point(330, 166)
        Me.nm_MJObjednavkovyRozdil.MaskInput = "-nnnnn.nnn"
        Me.nm_MJObjednavkovyRozdil.Name = "nm_MJObjednavkovyRozdil"
        Me.nm_MJObjednavkovyRozdil.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_MJObjednavkovyRozdil.ReadOnly = True
        Me.nm_MJObjednavkovyRozdil.Size = New System.Drawing.Size(82, 19)
        Me.nm_MJObjednavkovyRozdil.TabIndex = 352
        Me.nm_MJObjednavkovyRozdil.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'UltraLabel1
        '
        Appearance21.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance21
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 167)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(315, 18)
        Me.UltraLabel1.TabIndex = 351
        Me.UltraLabel1.Tag = "<LS:1244#>"
        Me.UltraLabel1.Text = "Množství - dle objednávek neobjednané(+) /nedodané(-) :"
        '
        'AddPrejimka_Polozka
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(755, 334)
        Me.Controls.Add(Me.AddPrejimka_Polozka_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "AddPrejimka_Polozka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Položka přejímacího protokolu"
        CType(Me.mn_Objednano, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_MJPoskozeno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_CenaRozdil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_CenaFakturace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_MJDodano, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_MJFakturace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_MJFyzickyRozdil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_CenaCenik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddPrejimka_Polozka_Fill_Panel.ResumeLayout(False)
        Me.AddPrejimka_Polozka_Fill_Panel.PerformLayout()
        CType(Me.nm_MJObjednavkovyRozdil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
