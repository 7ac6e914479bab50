<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Polozka
    Inherits Ixleza.Controls.IForm

    Friend WithEvents Polozka_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents nmDispozice As Ixleza.Controls.INumericEditor
    Public WithEvents Label3 As Ixleza.Controls.ILabel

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
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Polozka))
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.nmDispozice = New Ixleza.Controls.INumericEditor
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.nmeMnozstvi = New Ixleza.Controls.INumericEditor
        Me.btnCiselnikMJ = New Ixleza.Controls.IStandardButton
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.cboMJednotky = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.nm_Cena_MJ_Cizi = New Ixleza.Controls.INumericEditor
        Me.lblMena_Cizi2 = New Ixleza.Controls.ILabel
        Me.lblMena_Cizi1 = New Ixleza.Controls.ILabel
        Me.lblCenaCelkem = New Ixleza.Controls.ILabel
        Me.lblCenaMJ = New Ixleza.Controls.ILabel
        Me.nm_Cena_Celkem_Cizi = New Ixleza.Controls.INumericEditor
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.CboSkladZdroj = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.CboSkladCil = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnRetry = New Ixleza.Controls.IStandardButton
        Me.BtnPredkontace = New Ixleza.Controls.IStandardButton
        Me.Polozka_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.Polozka_Produkt2 = New Core.NETCore.Produkty.ActiveXControls.Polozka_Produkt
        Me.Polozka_Produkt1 = New Core.NETCore.Produkty.ActiveXControls.Polozka_Produkt
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.InfoLabel1 = New Core.InfoLabel
        CType(Me.nmDispozice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeMnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMJednotky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_MJ_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_Celkem_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboSkladZdroj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboSkladCil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Polozka_Fill_Panel.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'nmDispozice
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.nmDispozice.Appearance = Appearance1
        Me.nmDispozice.BackColor = System.Drawing.Color.White
        Me.nmDispozice.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmDispozice.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.nmDispozice.FormatString = "### ##0.000"
        Me.nmDispozice.Location = New System.Drawing.Point(167, 119)
        Me.nmDispozice.MaskInput = "-nnn nnn.nnn"
        Me.nmDispozice.Name = "nmDispozice"
        Me.nmDispozice.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmDispozice.ReadOnly = True
        Me.nmDispozice.Size = New System.Drawing.Size(82, 19)
        Me.nmDispozice.TabIndex = 351
        Me.nmDispozice.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label3
        '
        Appearance14.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance14
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(11, 119)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(154, 18)
        Me.Label3.TabIndex = 352
        Me.Label3.Tag = "<LS:25#>"
        Me.Label3.Text = "Množství k dispozici :"
        '
        'nmeMnozstvi
        '
        Appearance94.BackColor = System.Drawing.Color.White
        Appearance94.BorderColor = System.Drawing.Color.Silver
        Me.nmeMnozstvi.Appearance = Appearance94
        Me.nmeMnozstvi.BackColor = System.Drawing.Color.White
        Me.nmeMnozstvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeMnozstvi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.nmeMnozstvi.FormatString = "### ##0.000"
        Me.nmeMnozstvi.Location = New System.Drawing.Point(167, 141)
        Me.nmeMnozstvi.MaskInput = "-nnn nnn.nnn"
        Me.nmeMnozstvi.Name = "nmeMnozstvi"
        Me.nmeMnozstvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeMnozstvi.Size = New System.Drawing.Size(82, 19)
        Me.nmeMnozstvi.TabIndex = 3
        Me.nmeMnozstvi.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnCiselnikMJ
        '
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Me.btnCiselnikMJ.Appearance = Appearance4
        Me.btnCiselnikMJ.ForeColor = System.Drawing.Color.Black
        Me.btnCiselnikMJ.Location = New System.Drawing.Point(317, 141)
        Me.btnCiselnikMJ.Name = "btnCiselnikMJ"
        Me.btnCiselnikMJ.Size = New System.Drawing.Size(21, 19)
        Me.btnCiselnikMJ.TabIndex = 103
        Me.btnCiselnikMJ.TabStop = False
        '
        'Label5
        '
        Appearance95.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance95
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(9, 141)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(156, 18)
        Me.Label5.TabIndex = 35
        Me.Label5.Tag = "<LS:26#>"
        Me.Label5.Text = "Množství k převedení :"
        '
        'cboMJednotky
        '
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.cboMJednotky.Appearance = Appearance9
        Me.cboMJednotky.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMJednotky.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboMJednotky.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboMJednotky.Location = New System.Drawing.Point(251, 141)
        Me.cboMJednotky.Name = "cboMJednotky"
        Me.cboMJednotky.Size = New System.Drawing.Size(60, 19)
        Me.cboMJednotky.TabIndex = 102
        '
        'nm_Cena_MJ_Cizi
        '
        Appearance10.BackColor = System.Drawing.Color.White
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_MJ_Cizi.Appearance = Appearance10
        Me.nm_Cena_MJ_Cizi.BackColor = System.Drawing.Color.White
        Me.nm_Cena_MJ_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_MJ_Cizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.nm_Cena_MJ_Cizi.FormatString = "## ### ##0.000"
        Me.nm_Cena_MJ_Cizi.Location = New System.Drawing.Point(167, 164)
        Me.nm_Cena_MJ_Cizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Cena_MJ_Cizi.Name = "nm_Cena_MJ_Cizi"
        Me.nm_Cena_MJ_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_MJ_Cizi.ReadOnly = True
        Me.nm_Cena_MJ_Cizi.Size = New System.Drawing.Size(82, 19)
        Me.nm_Cena_MJ_Cizi.TabIndex = 4
        '
        'lblMena_Cizi2
        '
        Appearance11.TextHAlignAsString = "Left"
        Me.lblMena_Cizi2.Appearance = Appearance11
        Me.lblMena_Cizi2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi2.Location = New System.Drawing.Point(251, 188)
        Me.lblMena_Cizi2.Name = "lblMena_Cizi2"
        Me.lblMena_Cizi2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi2.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi2.TabIndex = 50
        Me.lblMena_Cizi2.Text = "---"
        '
        'lblMena_Cizi1
        '
        Appearance7.TextHAlignAsString = "Left"
        Me.lblMena_Cizi1.Appearance = Appearance7
        Me.lblMena_Cizi1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi1.Location = New System.Drawing.Point(251, 166)
        Me.lblMena_Cizi1.Name = "lblMena_Cizi1"
        Me.lblMena_Cizi1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi1.Size = New System.Drawing.Size(38, 18)
        Me.lblMena_Cizi1.TabIndex = 48
        Me.lblMena_Cizi1.Text = "---"
        '
        'lblCenaCelkem
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.lblCenaCelkem.Appearance = Appearance8
        Me.lblCenaCelkem.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaCelkem.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaCelkem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaCelkem.Location = New System.Drawing.Point(9, 186)
        Me.lblCenaCelkem.Name = "lblCenaCelkem"
        Me.lblCenaCelkem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaCelkem.Size = New System.Drawing.Size(156, 20)
        Me.lblCenaCelkem.TabIndex = 39
        Me.lblCenaCelkem.Tag = "<LS:28#>"
        Me.lblCenaCelkem.Text = "Cena celkem :"
        '
        'lblCenaMJ
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.lblCenaMJ.Appearance = Appearance3
        Me.lblCenaMJ.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaMJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaMJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaMJ.Location = New System.Drawing.Point(9, 164)
        Me.lblCenaMJ.Name = "lblCenaMJ"
        Me.lblCenaMJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaMJ.Size = New System.Drawing.Size(156, 20)
        Me.lblCenaMJ.TabIndex = 37
        Me.lblCenaMJ.Tag = "<LS:27#>"
        Me.lblCenaMJ.Text = "Cena za MJ :"
        '
        'nm_Cena_Celkem_Cizi
        '
        Appearance6.BackColor = System.Drawing.Color.White
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.nm_Cena_Celkem_Cizi.Appearance = Appearance6
        Me.nm_Cena_Celkem_Cizi.BackColor = System.Drawing.Color.White
        Me.nm_Cena_Celkem_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena_Celkem_Cizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.nm_Cena_Celkem_Cizi.FormatString = "## ### ##0.000"
        Me.nm_Cena_Celkem_Cizi.Location = New System.Drawing.Point(167, 186)
        Me.nm_Cena_Celkem_Cizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Cena_Celkem_Cizi.Name = "nm_Cena_Celkem_Cizi"
        Me.nm_Cena_Celkem_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_Celkem_Cizi.ReadOnly = True
        Me.nm_Cena_Celkem_Cizi.Size = New System.Drawing.Size(82, 19)
        Me.nm_Cena_Celkem_Cizi.TabIndex = 5
        '
        'TxtPoznamka
        '
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.TxtPoznamka.Appearance = Appearance2
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(167, 212)
        Me.TxtPoznamka.MaxLength = 250
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(430, 63)
        Me.TxtPoznamka.TabIndex = 0
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboSkladZdroj
        '
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.CboSkladZdroj.Appearance = Appearance12
        Me.CboSkladZdroj.BackColor = System.Drawing.Color.White
        Me.CboSkladZdroj.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboSkladZdroj.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboSkladZdroj.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboSkladZdroj.Location = New System.Drawing.Point(167, 44)
        Me.CboSkladZdroj.Name = "CboSkladZdroj"
        Me.CboSkladZdroj.ReadOnly = True
        Me.CboSkladZdroj.Size = New System.Drawing.Size(430, 19)
        Me.CboSkladZdroj.TabIndex = 114
        '
        'Label1
        '
        Appearance16.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance16
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(39, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(121, 20)
        Me.Label1.TabIndex = 113
        Me.Label1.Tag = "<LS:23#>"
        Me.Label1.Text = "Zdrojový sklad :"
        '
        'CboSkladCil
        '
        Appearance17.BackColor = System.Drawing.Color.White
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Me.CboSkladCil.Appearance = Appearance17
        Me.CboSkladCil.BackColor = System.Drawing.Color.White
        Me.CboSkladCil.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboSkladCil.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboSkladCil.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboSkladCil.Location = New System.Drawing.Point(166, 96)
        Me.CboSkladCil.Name = "CboSkladCil"
        Me.CboSkladCil.ReadOnly = True
        Me.CboSkladCil.Size = New System.Drawing.Size(431, 19)
        Me.CboSkladCil.TabIndex = 116
        '
        'Label2
        '
        Appearance18.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance18
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(39, 95)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(121, 20)
        Me.Label2.TabIndex = 115
        Me.Label2.Tag = "<LS:24#>"
        Me.Label2.Text = "Cílový sklad :"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(542, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 12
        Me.BtnStorno.Tag = "<LS:34#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance19.Image = My.Resources.Resources.Save
        Me.BtnOK.Appearance = Appearance19
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnOK.Location = New System.Drawing.Point(353, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 10
        Me.BtnOK.Tag = "<LS:32#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnRetry
        '
        Me.BtnRetry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.Image = My.Resources.Resources.Save_Add
        Me.BtnRetry.Appearance = Appearance5
        Me.BtnRetry.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnRetry.Location = New System.Drawing.Point(431, 10)
        Me.BtnRetry.Name = "BtnRetry"
        Me.BtnRetry.ShowOutline = False
        Me.BtnRetry.Size = New System.Drawing.Size(105, 25)
        Me.BtnRetry.TabIndex = 11
        Me.BtnRetry.Tag = "<LS:33#>"
        Me.BtnRetry.Text = "Uložit + nová"
        '
        'BtnPredkontace
        '
        Me.BtnPredkontace.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnPredkontace.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnPredkontace.Location = New System.Drawing.Point(12, 10)
        Me.BtnPredkontace.Name = "BtnPredkontace"
        Me.BtnPredkontace.ShowOutline = False
        Me.BtnPredkontace.Size = New System.Drawing.Size(84, 25)
        Me.BtnPredkontace.TabIndex = 353
        Me.BtnPredkontace.Tag = "<LS:31#>"
        Me.BtnPredkontace.Text = "Předkontace"
        Me.BtnPredkontace.Visible = False
        '
        'Polozka_Fill_Panel
        '
        Me.Polozka_Fill_Panel.Controls.Add(Me.UltraLabel3)
        Me.Polozka_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.Polozka_Fill_Panel.Controls.Add(Me.TxtPoznamka)
        Me.Polozka_Fill_Panel.Controls.Add(Me.CboSkladZdroj)
        Me.Polozka_Fill_Panel.Controls.Add(Me.Label2)
        Me.Polozka_Fill_Panel.Controls.Add(Me.nmDispozice)
        Me.Polozka_Fill_Panel.Controls.Add(Me.Polozka_Produkt2)
        Me.Polozka_Fill_Panel.Controls.Add(Me.CboSkladCil)
        Me.Polozka_Fill_Panel.Controls.Add(Me.Label3)
        Me.Polozka_Fill_Panel.Controls.Add(Me.Label1)
        Me.Polozka_Fill_Panel.Controls.Add(Me.Polozka_Produkt1)
        Me.Polozka_Fill_Panel.Controls.Add(Me.nmeMnozstvi)
        Me.Polozka_Fill_Panel.Controls.Add(Me.btnCiselnikMJ)
        Me.Polozka_Fill_Panel.Controls.Add(Me.Label5)
        Me.Polozka_Fill_Panel.Controls.Add(Me.cboMJednotky)
        Me.Polozka_Fill_Panel.Controls.Add(Me.nm_Cena_Celkem_Cizi)
        Me.Polozka_Fill_Panel.Controls.Add(Me.nm_Cena_MJ_Cizi)
        Me.Polozka_Fill_Panel.Controls.Add(Me.lblCenaMJ)
        Me.Polozka_Fill_Panel.Controls.Add(Me.lblMena_Cizi2)
        Me.Polozka_Fill_Panel.Controls.Add(Me.lblCenaCelkem)
        Me.Polozka_Fill_Panel.Controls.Add(Me.lblMena_Cizi1)
        Me.Polozka_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Polozka_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Polozka_Fill_Panel.Location = New System.Drawing.Point(0, 22)
        Me.Polozka_Fill_Panel.Name = "Polozka_Fill_Panel"
        Me.Polozka_Fill_Panel.Padding = New System.Windows.Forms.Padding(15)
        Me.Polozka_Fill_Panel.Size = New System.Drawing.Size(625, 297)
        Me.Polozka_Fill_Panel.TabIndex = 0
        '
        'UltraLabel3
        '
        Appearance13.Image = My.Resources.Resources.Info_16
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance13.TextHAlignAsString = "Left"
        Me.UltraLabel3.Appearance = Appearance13
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(353, 163)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(244, 42)
        Me.UltraLabel3.TabIndex = 354
        Me.UltraLabel3.Tag = "<LS:30#>"
        Me.UltraLabel3.Text = "Cena je pouze orinetační. Po zápisu převodu se může změnit."
        '
        'UltraLabel1
        '
        Appearance15.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance15
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 212)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(156, 20)
        Me.UltraLabel1.TabIndex = 353
        Me.UltraLabel1.Tag = "<LS:29#>"
        Me.UltraLabel1.Text = "Poznámka :"
        '
        'Polozka_Produkt2
        '
        Me.Polozka_Produkt2.BackColor = System.Drawing.Color.Transparent
        Me.Polozka_Produkt2.GetPodprodukt = True
        Me.Polozka_Produkt2.HledatProdukty = False
        Me.Polozka_Produkt2.IDDodavatel = -1
        Me.Polozka_Produkt2.IDPodprodukt = -1
        Me.Polozka_Produkt2.IDSklad = -1
        Me.Polozka_Produkt2.IDSkupina = -1
        Me.Polozka_Produkt2.isReadOnly = False
        Me.Polozka_Produkt2.Location = New System.Drawing.Point(76, 68)
        Me.Polozka_Produkt2.Name = "Polozka_Produkt2"
        Me.Polozka_Produkt2.ProductLabel = "Cílová karta :"
        Me.Polozka_Produkt2.Size = New System.Drawing.Size(521, 22)
        Me.Polozka_Produkt2.TabIndex = 2
        Me.Polozka_Produkt2.Tag = ""
        Me.Polozka_Produkt2.ViewAddButton = True
        Me.Polozka_Produkt2.ViewClearButton = True
        Me.Polozka_Produkt2.ViewEditButton = True
        Me.Polozka_Produkt2.ViewFindButton = True
        '
        'Polozka_Produkt1
        '
        Me.Polozka_Produkt1.BackColor = System.Drawing.Color.Transparent
        Me.Polozka_Produkt1.GetPodprodukt = True
        Me.Polozka_Produkt1.HledatProdukty = False
        Me.Polozka_Produkt1.IDDodavatel = -1
        Me.Polozka_Produkt1.IDPodprodukt = -1
        Me.Polozka_Produkt1.IDSklad = -1
        Me.Polozka_Produkt1.IDSkupina = -1
        Me.Polozka_Produkt1.isReadOnly = False
        Me.Polozka_Produkt1.Location = New System.Drawing.Point(77, 18)
        Me.Polozka_Produkt1.Name = "Polozka_Produkt1"
        Me.Polozka_Produkt1.ProductLabel = "Zdrojová karta :"
        Me.Polozka_Produkt1.Size = New System.Drawing.Size(520, 22)
        Me.Polozka_Produkt1.TabIndex = 2
        Me.Polozka_Produkt1.ViewAddButton = True
        Me.Polozka_Produkt1.ViewClearButton = True
        Me.Polozka_Produkt1.ViewEditButton = True
        Me.Polozka_Produkt1.ViewFindButton = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.UltraLabel2)
        Me.Panel3.Controls.Add(Me.BtnPredkontace)
        Me.Panel3.Controls.Add(Me.BtnStorno)
        Me.Panel3.Controls.Add(Me.BtnRetry)
        Me.Panel3.Controls.Add(Me.BtnOK)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 319)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(625, 44)
        Me.Panel3.TabIndex = 371
        '
        'UltraLabel2
        '
        Appearance96.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance96.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance96.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel2.Appearance = Appearance96
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(625, 1)
        Me.UltraLabel2.TabIndex = 8
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Warning
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(625, 22)
        Me.InfoLabel1.TabIndex = 372
        Me.InfoLabel1.UnlockButton = False
        Me.InfoLabel1.Visible = False
        '
        'Polozka
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(625, 363)
        Me.Controls.Add(Me.Polozka_Fill_Panel)
        Me.Controls.Add(Me.InfoLabel1)
        Me.Controls.Add(Me.Panel3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Polozka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:22#>"
        Me.Text = "Položka interního převodu mezi sklady/kartami"
        CType(Me.nmDispozice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeMnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMJednotky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_MJ_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_Celkem_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboSkladZdroj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboSkladCil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Polozka_Fill_Panel.ResumeLayout(False)
        Me.Polozka_Fill_Panel.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents nmeMnozstvi As Ixleza.Controls.INumericEditor
    Public WithEvents lblCenaCelkem As Ixleza.Controls.ILabel
    Public WithEvents lblCenaMJ As Ixleza.Controls.ILabel
    Friend WithEvents btnCiselnikMJ As Ixleza.Controls.IStandardButton
    Public WithEvents cboMJednotky As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents Polozka_Produkt1 As Core.NETCore.Produkty.ActiveXControls.Polozka_Produkt
    Friend WithEvents nm_Cena_MJ_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_Celkem_Cizi As Ixleza.Controls.INumericEditor
    Public WithEvents lblMena_Cizi2 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi1 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnRetry As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnPredkontace As Ixleza.Controls.IStandardButton
    Friend WithEvents Polozka_Produkt2 As Core.NETCore.Produkty.ActiveXControls.Polozka_Produkt
    Public WithEvents Label1 As Ixleza.Controls.ILabel
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Public WithEvents CboSkladZdroj As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents CboSkladCil As Infragistics.Win.UltraWinEditors.UltraComboEditor

End Class
