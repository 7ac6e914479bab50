#Region " Imports "

Imports Ixleza.Controls

#End Region

Partial Class Edit_Skupina
    Inherits IForm

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Edit_Skupina_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As ILabel
    Friend WithEvents lblCena_Cenikova As ILabel
    Public WithEvents lblCena_SkladovaCena_Mena As ILabel
    Friend WithEvents UltraLabel18 As ILabel
    Public WithEvents nmPevnyNakup_Mena As ILabel
    Friend WithEvents UltraLabel12 As ILabel
    Friend WithEvents lblSkladovaCena As ILabel
    Public WithEvents lblMena4 As ILabel
    Public WithEvents lblMena3 As ILabel
    Public WithEvents lblMena2 As ILabel
    Public WithEvents lblMena1 As ILabel
    Friend WithEvents UltraLabel1 As ILabel
    Friend WithEvents lblArea As ILabel
    Public WithEvents lblCena_PosledniNakup_Mena As ILabel
    Friend WithEvents UltraLabel4 As ILabel
    Friend WithEvents lblPosledniNakup As ILabel
    Friend WithEvents UltraLabel8 As ILabel
    Friend WithEvents lblEditace_Zpusob As ILabel
    Friend WithEvents UltraLabel6 As ILabel
    Friend WithEvents lblEditace_Uzivatel As ILabel
    Friend WithEvents UltraLabel3 As ILabel
    Friend WithEvents lblEditace_Datum As ILabel
    Friend WithEvents nmMarze As Ixleza.Controls.INumericEditor
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents chkZamekMarze As Ixleza.Controls.IStandardCheckBox

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub


    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Rabat_Procenta As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Pultova_Cena As Ixleza.Controls.INumericEditor
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Rabat_Castka As Ixleza.Controls.INumericEditor
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents nm_ProdejniCena As Ixleza.Controls.INumericEditor

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Set")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton6 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Set")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.nm_Rabat_Procenta = New Ixleza.Controls.INumericEditor
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.nm_Pultova_Cena = New Ixleza.Controls.INumericEditor
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.nm_Rabat_Castka = New Ixleza.Controls.INumericEditor
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.Label6 = New Ixleza.Controls.ILabel
        Me.nm_ProdejniCena = New Ixleza.Controls.INumericEditor
        Me.Edit_Skupina_Fill_Panel = New System.Windows.Forms.Panel
        Me.chkZamekMarze = New Ixleza.Controls.IStandardCheckBox
        Me.nmMarze = New Ixleza.Controls.INumericEditor
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.lblEditace_Zpusob = New Ixleza.Controls.ILabel
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.lblEditace_Uzivatel = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.lblEditace_Datum = New Ixleza.Controls.ILabel
        Me.lblCena_PosledniNakup_Mena = New Ixleza.Controls.ILabel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.lblPosledniNakup = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.lblArea = New Ixleza.Controls.ILabel
        Me.lblMena4 = New Ixleza.Controls.ILabel
        Me.lblMena3 = New Ixleza.Controls.ILabel
        Me.lblMena2 = New Ixleza.Controls.ILabel
        Me.lblMena1 = New Ixleza.Controls.ILabel
        Me.lblCena_Cenikova = New Ixleza.Controls.ILabel
        Me.lblCena_SkladovaCena_Mena = New Ixleza.Controls.ILabel
        Me.UltraLabel18 = New Ixleza.Controls.ILabel
        Me.nmPevnyNakup_Mena = New Ixleza.Controls.ILabel
        Me.UltraLabel12 = New Ixleza.Controls.ILabel
        Me.lblSkladovaCena = New Ixleza.Controls.ILabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        CType(Me.nm_Rabat_Procenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Pultova_Cena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Rabat_Castka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_ProdejniCena, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Edit_Skupina_Fill_Panel.SuspendLayout()
        CType(Me.chkZamekMarze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMarze, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(372, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 22
        Me.BtnStorno.Tag = "<LS:345#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance4
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(294, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 21
        Me.BtnOK.Tag = "<LS:344#>"
        Me.BtnOK.Text = "Uložit"
        '
        'nm_Rabat_Procenta
        '
        Me.nm_Rabat_Procenta.AcceptNegative = False
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.nm_Rabat_Procenta.Appearance = Appearance5
        Me.nm_Rabat_Procenta.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.nm_Rabat_Procenta.FormatString = "####0.00"
        Me.nm_Rabat_Procenta.IsCurrencyEditor = False
        Me.nm_Rabat_Procenta.Location = New System.Drawing.Point(203, 156)
        Me.nm_Rabat_Procenta.MaskInput = "-nnnn.nn"
        Me.nm_Rabat_Procenta.MaxValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.nm_Rabat_Procenta.MinValue = New Decimal(New Integer() {2000, 0, 0, -2147483648})
        Me.nm_Rabat_Procenta.Name = "nm_Rabat_Procenta"
        Me.nm_Rabat_Procenta.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_Rabat_Procenta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Rabat_Procenta.Size = New System.Drawing.Size(135, 19)
        Me.nm_Rabat_Procenta.TabIndex = 25
        '
        'Label4
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance6
        Me.Label4.AutoTranslate = True
        Me.Label4.Location = New System.Drawing.Point(26, 158)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(171, 18)
        Me.Label4.TabIndex = 23
        Me.Label4.Tag = "<LS:338#>"
        Me.Label4.Text = "Rabat z pultové ceny (%) :"
        '
        'nm_Pultova_Cena
        '
        Me.nm_Pultova_Cena.AcceptNegative = False
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.nm_Pultova_Cena.Appearance = Appearance2
        Me.nm_Pultova_Cena.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance7.Image = My.Resources.Resources.Wizard
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        EditorButton5.Appearance = Appearance7
        EditorButton5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        EditorButton5.Key = "Set"
        Me.nm_Pultova_Cena.ButtonsLeft.Add(EditorButton5)
        Me.nm_Pultova_Cena.FormatString = "# ### ##0.00"
        Me.nm_Pultova_Cena.IsCurrencyEditor = True
        Me.nm_Pultova_Cena.Location = New System.Drawing.Point(203, 135)
        Me.nm_Pultova_Cena.MaskInput = "nnnnnnnn.nn"
        Me.nm_Pultova_Cena.Name = "nm_Pultova_Cena"
        Me.nm_Pultova_Cena.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_Pultova_Cena.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Pultova_Cena.Size = New System.Drawing.Size(135, 19)
        Me.nm_Pultova_Cena.TabIndex = 48
        '
        'Label3
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance8
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(27, 137)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(171, 18)
        Me.Label3.TabIndex = 47
        Me.Label3.Tag = "<LS:337#>"
        Me.Label3.Text = "Pultová cena položky :"
        '
        'nm_Rabat_Castka
        '
        Me.nm_Rabat_Castka.AcceptNegative = False
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.nm_Rabat_Castka.Appearance = Appearance9
        Me.nm_Rabat_Castka.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.nm_Rabat_Castka.FormatString = "# ### ##0.00"
        Me.nm_Rabat_Castka.IsCurrencyEditor = True
        Me.nm_Rabat_Castka.Location = New System.Drawing.Point(203, 177)
        Me.nm_Rabat_Castka.MaskInput = "nnnnnnnn.nn"
        Me.nm_Rabat_Castka.Name = "nm_Rabat_Castka"
        Me.nm_Rabat_Castka.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_Rabat_Castka.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Rabat_Castka.Size = New System.Drawing.Size(135, 19)
        Me.nm_Rabat_Castka.TabIndex = 51
        '
        'Label5
        '
        Appearance21.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance21
        Me.Label5.AutoTranslate = True
        Me.Label5.Location = New System.Drawing.Point(27, 181)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(171, 18)
        Me.Label5.TabIndex = 50
        Me.Label5.Tag = "<LS:339#>"
        Me.Label5.Text = "Rabat z pultové ceny (částka) :"
        '
        'Label6
        '
        Appearance22.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance22
        Me.Label6.AutoTranslate = True
        Me.Label6.Location = New System.Drawing.Point(26, 201)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(171, 18)
        Me.Label6.TabIndex = 55
        Me.Label6.Tag = "<LS:340#>"
        Me.Label6.Text = "Požadovaná prodejní cena :"
        '
        'nm_ProdejniCena
        '
        Me.nm_ProdejniCena.AcceptNegative = False
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.nm_ProdejniCena.Appearance = Appearance10
        Me.nm_ProdejniCena.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance11.Image = My.Resources.Resources.Wizard
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance11.TextHAlignAsString = "Center"
        EditorButton6.Appearance = Appearance11
        EditorButton6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        EditorButton6.Key = "Set"
        Me.nm_ProdejniCena.ButtonsLeft.Add(EditorButton6)
        Me.nm_ProdejniCena.FormatString = "# ### ##0.00"
        Me.nm_ProdejniCena.IsCurrencyEditor = True
        Me.nm_ProdejniCena.Location = New System.Drawing.Point(203, 198)
        Me.nm_ProdejniCena.MaskInput = "nnnnnnnn.nn"
        Me.nm_ProdejniCena.Name = "nm_ProdejniCena"
        Me.nm_ProdejniCena.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_ProdejniCena.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_ProdejniCena.Size = New System.Drawing.Size(135, 19)
        Me.nm_ProdejniCena.TabIndex = 54
        '
        'Edit_Skupina_Fill_Panel
        '
        Me.Edit_Skupina_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.chkZamekMarze)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.nmMarze)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.UltraLabel7)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.UltraLabel8)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.lblEditace_Zpusob)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.UltraLabel6)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.lblEditace_Uzivatel)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.UltraLabel3)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.lblEditace_Datum)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.lblCena_PosledniNakup_Mena)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.UltraLabel4)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.lblPosledniNakup)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.lblArea)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.lblMena4)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.lblMena3)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.lblMena2)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.lblMena1)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.lblCena_Cenikova)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.lblCena_SkladovaCena_Mena)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.UltraLabel18)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.nmPevnyNakup_Mena)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.UltraLabel12)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.lblSkladovaCena)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.Panel1)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.Label6)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.nm_ProdejniCena)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.nm_Rabat_Castka)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.Label5)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.nm_Pultova_Cena)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.Label3)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.nm_Rabat_Procenta)
        Me.Edit_Skupina_Fill_Panel.Controls.Add(Me.Label4)
        Me.Edit_Skupina_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Edit_Skupina_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Edit_Skupina_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Edit_Skupina_Fill_Panel.Name = "Edit_Skupina_Fill_Panel"
        Me.Edit_Skupina_Fill_Panel.Size = New System.Drawing.Size(456, 374)
        Me.Edit_Skupina_Fill_Panel.TabIndex = 0
        '
        'chkZamekMarze
        '
        Me.chkZamekMarze.AutoTranslate = True
        Me.chkZamekMarze.Location = New System.Drawing.Point(344, 114)
        Me.chkZamekMarze.Name = "chkZamekMarze"
        Me.chkZamekMarze.Size = New System.Drawing.Size(82, 19)
        Me.chkZamekMarze.TabIndex = 392
        Me.chkZamekMarze.Text = "Zamknout"
        '
        'nmMarze
        '
        Me.nmMarze.AcceptNegative = False
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.nmMarze.Appearance = Appearance12
        Me.nmMarze.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.nmMarze.FormatString = "####0.00"
        Me.nmMarze.IsCurrencyEditor = False
        Me.nmMarze.Location = New System.Drawing.Point(203, 114)
        Me.nmMarze.MaskInput = "-nnnn.nn"
        Me.nmMarze.MaxValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.nmMarze.MinValue = New Decimal(New Integer() {2000, 0, 0, -2147483648})
        Me.nmMarze.Name = "nmMarze"
        Me.nmMarze.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmMarze.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmMarze.Size = New System.Drawing.Size(135, 19)
        Me.nmMarze.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.nmMarze.SpinIncrement = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nmMarze.TabIndex = 391
        '
        'UltraLabel7
        '
        Appearance13.TextHAlignAsString = "Right"
        Me.UltraLabel7.Appearance = Appearance13
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.Location = New System.Drawing.Point(26, 116)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(171, 18)
        Me.UltraLabel7.TabIndex = 390
        Me.UltraLabel7.Tag = ""
        Me.UltraLabel7.Text = "Marže k pultové ceně (%) :"
        '
        'UltraLabel8
        '
        Appearance14.TextHAlignAsString = "Right"
        Me.UltraLabel8.Appearance = Appearance14
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Location = New System.Drawing.Point(35, 271)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(162, 19)
        Me.UltraLabel8.TabIndex = 388
        Me.UltraLabel8.Tag = "<LS:343#>"
        Me.UltraLabel8.Text = "Poslední úprava (způsob) :"
        '
        'lblEditace_Zpusob
        '
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.FontData.Name = "Tahoma"
        Appearance15.TextHAlignAsString = "Left"
        Me.lblEditace_Zpusob.Appearance = Appearance15
        Me.lblEditace_Zpusob.AutoTranslate = True
        Me.lblEditace_Zpusob.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblEditace_Zpusob.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblEditace_Zpusob.Location = New System.Drawing.Point(203, 271)
        Me.lblEditace_Zpusob.Name = "lblEditace_Zpusob"
        Me.lblEditace_Zpusob.Size = New System.Drawing.Size(220, 19)
        Me.lblEditace_Zpusob.TabIndex = 389
        Me.lblEditace_Zpusob.Text = "Label14"
        '
        'UltraLabel6
        '
        Appearance16.TextHAlignAsString = "Right"
        Me.UltraLabel6.Appearance = Appearance16
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Location = New System.Drawing.Point(35, 251)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(162, 19)
        Me.UltraLabel6.TabIndex = 386
        Me.UltraLabel6.Tag = "<LS:342#>"
        Me.UltraLabel6.Text = "Poslední úprava (uživatel) :"
        '
        'lblEditace_Uzivatel
        '
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.FontData.Name = "Tahoma"
        Appearance17.TextHAlignAsString = "Left"
        Me.lblEditace_Uzivatel.Appearance = Appearance17
        Me.lblEditace_Uzivatel.AutoTranslate = True
        Me.lblEditace_Uzivatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblEditace_Uzivatel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblEditace_Uzivatel.Location = New System.Drawing.Point(203, 251)
        Me.lblEditace_Uzivatel.Name = "lblEditace_Uzivatel"
        Me.lblEditace_Uzivatel.Size = New System.Drawing.Size(220, 19)
        Me.lblEditace_Uzivatel.TabIndex = 387
        Me.lblEditace_Uzivatel.Text = "Label14"
        '
        'UltraLabel3
        '
        Appearance18.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance18
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Location = New System.Drawing.Point(35, 232)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(162, 19)
        Me.UltraLabel3.TabIndex = 384
        Me.UltraLabel3.Tag = "<LS:341#>"
        Me.UltraLabel3.Text = "Poslední úprava (datum) :"
        '
        'lblEditace_Datum
        '
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.FontData.Name = "Tahoma"
        Appearance19.TextHAlignAsString = "Left"
        Me.lblEditace_Datum.Appearance = Appearance19
        Me.lblEditace_Datum.AutoTranslate = True
        Me.lblEditace_Datum.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblEditace_Datum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblEditace_Datum.Location = New System.Drawing.Point(203, 232)
        Me.lblEditace_Datum.Name = "lblEditace_Datum"
        Me.lblEditace_Datum.Size = New System.Drawing.Size(220, 19)
        Me.lblEditace_Datum.TabIndex = 385
        Me.lblEditace_Datum.Text = "Label14"
        '
        'lblCena_PosledniNakup_Mena
        '
        Appearance20.TextHAlignAsString = "Left"
        Me.lblCena_PosledniNakup_Mena.Appearance = Appearance20
        Me.lblCena_PosledniNakup_Mena.AutoTranslate = True
        Me.lblCena_PosledniNakup_Mena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCena_PosledniNakup_Mena.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCena_PosledniNakup_Mena.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCena_PosledniNakup_Mena.Location = New System.Drawing.Point(344, 75)
        Me.lblCena_PosledniNakup_Mena.Name = "lblCena_PosledniNakup_Mena"
        Me.lblCena_PosledniNakup_Mena.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCena_PosledniNakup_Mena.Size = New System.Drawing.Size(44, 19)
        Me.lblCena_PosledniNakup_Mena.TabIndex = 383
        Me.lblCena_PosledniNakup_Mena.Text = "---"
        '
        'UltraLabel4
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.UltraLabel4.Appearance = Appearance1
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Location = New System.Drawing.Point(35, 75)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(162, 14)
        Me.UltraLabel4.TabIndex = 381
        Me.UltraLabel4.Tag = "<LS:335#>"
        Me.UltraLabel4.Text = "Poslední nákupní cena :"
        '
        'lblPosledniNakup
        '
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.FontData.Name = "Tahoma"
        Appearance3.TextHAlignAsString = "Right"
        Me.lblPosledniNakup.Appearance = Appearance3
        Me.lblPosledniNakup.AutoTranslate = True
        Me.lblPosledniNakup.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPosledniNakup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPosledniNakup.Location = New System.Drawing.Point(203, 75)
        Me.lblPosledniNakup.Name = "lblPosledniNakup"
        Me.lblPosledniNakup.Size = New System.Drawing.Size(135, 19)
        Me.lblPosledniNakup.TabIndex = 382
        Me.lblPosledniNakup.Text = "0"
        '
        'UltraLabel1
        '
        Appearance23.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance23
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Location = New System.Drawing.Point(35, 18)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(162, 19)
        Me.UltraLabel1.TabIndex = 379
        Me.UltraLabel1.Tag = "<LS:336#>"
        Me.UltraLabel1.Text = "Regionální ceník :"
        '
        'lblArea
        '
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.FontData.Name = "Tahoma"
        Appearance24.TextHAlignAsString = "Left"
        Me.lblArea.Appearance = Appearance24
        Me.lblArea.AutoTranslate = True
        Me.lblArea.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblArea.Location = New System.Drawing.Point(203, 18)
        Me.lblArea.Name = "lblArea"
        Me.lblArea.Size = New System.Drawing.Size(180, 19)
        Me.lblArea.TabIndex = 380
        Me.lblArea.Text = "Label14"
        '
        'lblMena4
        '
        Appearance40.TextHAlignAsString = "Left"
        Me.lblMena4.Appearance = Appearance40
        Me.lblMena4.AutoTranslate = True
        Me.lblMena4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena4.Location = New System.Drawing.Point(344, 198)
        Me.lblMena4.Name = "lblMena4"
        Me.lblMena4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena4.Size = New System.Drawing.Size(44, 19)
        Me.lblMena4.TabIndex = 378
        Me.lblMena4.Text = "---"
        '
        'lblMena3
        '
        Appearance35.TextHAlignAsString = "Left"
        Me.lblMena3.Appearance = Appearance35
        Me.lblMena3.AutoTranslate = True
        Me.lblMena3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena3.Location = New System.Drawing.Point(344, 177)
        Me.lblMena3.Name = "lblMena3"
        Me.lblMena3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena3.Size = New System.Drawing.Size(44, 19)
        Me.lblMena3.TabIndex = 377
        Me.lblMena3.Text = "---"
        '
        'lblMena2
        '
        Appearance36.TextHAlignAsString = "Left"
        Me.lblMena2.Appearance = Appearance36
        Me.lblMena2.AutoTranslate = True
        Me.lblMena2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena2.Location = New System.Drawing.Point(344, 156)
        Me.lblMena2.Name = "lblMena2"
        Me.lblMena2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena2.Size = New System.Drawing.Size(44, 19)
        Me.lblMena2.TabIndex = 376
        Me.lblMena2.Text = "---"
        '
        'lblMena1
        '
        Appearance34.TextHAlignAsString = "Left"
        Me.lblMena1.Appearance = Appearance34
        Me.lblMena1.AutoTranslate = True
        Me.lblMena1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena1.Location = New System.Drawing.Point(344, 135)
        Me.lblMena1.Name = "lblMena1"
        Me.lblMena1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena1.Size = New System.Drawing.Size(44, 19)
        Me.lblMena1.TabIndex = 375
        Me.lblMena1.Text = "---"
        '
        'lblCena_Cenikova
        '
        Appearance31.FontData.BoldAsString = "True"
        Appearance31.FontData.Name = "Tahoma"
        Appearance31.TextHAlignAsString = "Right"
        Me.lblCena_Cenikova.Appearance = Appearance31
        Me.lblCena_Cenikova.AutoTranslate = True
        Me.lblCena_Cenikova.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCena_Cenikova.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCena_Cenikova.Location = New System.Drawing.Point(203, 37)
        Me.lblCena_Cenikova.Name = "lblCena_Cenikova"
        Me.lblCena_Cenikova.Size = New System.Drawing.Size(135, 19)
        Me.lblCena_Cenikova.TabIndex = 374
        Me.lblCena_Cenikova.Text = "0"
        '
        'lblCena_SkladovaCena_Mena
        '
        Appearance32.TextHAlignAsString = "Left"
        Me.lblCena_SkladovaCena_Mena.Appearance = Appearance32
        Me.lblCena_SkladovaCena_Mena.AutoTranslate = True
        Me.lblCena_SkladovaCena_Mena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCena_SkladovaCena_Mena.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCena_SkladovaCena_Mena.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCena_SkladovaCena_Mena.Location = New System.Drawing.Point(344, 56)
        Me.lblCena_SkladovaCena_Mena.Name = "lblCena_SkladovaCena_Mena"
        Me.lblCena_SkladovaCena_Mena.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCena_SkladovaCena_Mena.Size = New System.Drawing.Size(44, 19)
        Me.lblCena_SkladovaCena_Mena.TabIndex = 373
        Me.lblCena_SkladovaCena_Mena.Text = "---"
        '
        'UltraLabel18
        '
        Appearance33.TextHAlignAsString = "Right"
        Me.UltraLabel18.Appearance = Appearance33
        Me.UltraLabel18.AutoTranslate = True
        Me.UltraLabel18.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel18.Location = New System.Drawing.Point(35, 37)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Size = New System.Drawing.Size(162, 19)
        Me.UltraLabel18.TabIndex = 372
        Me.UltraLabel18.Tag = "<LS:333#>"
        Me.UltraLabel18.Text = "Pevná nákupní cena :"
        '
        'nmPevnyNakup_Mena
        '
        Appearance37.TextHAlignAsString = "Left"
        Me.nmPevnyNakup_Mena.Appearance = Appearance37
        Me.nmPevnyNakup_Mena.AutoTranslate = True
        Me.nmPevnyNakup_Mena.BackColorInternal = System.Drawing.Color.Transparent
        Me.nmPevnyNakup_Mena.Cursor = System.Windows.Forms.Cursors.Default
        Me.nmPevnyNakup_Mena.ForeColor = System.Drawing.SystemColors.ControlText
        Me.nmPevnyNakup_Mena.Location = New System.Drawing.Point(344, 37)
        Me.nmPevnyNakup_Mena.Name = "nmPevnyNakup_Mena"
        Me.nmPevnyNakup_Mena.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nmPevnyNakup_Mena.Size = New System.Drawing.Size(44, 19)
        Me.nmPevnyNakup_Mena.TabIndex = 370
        Me.nmPevnyNakup_Mena.Text = "---"
        '
        'UltraLabel12
        '
        Appearance39.TextHAlignAsString = "Right"
        Me.UltraLabel12.Appearance = Appearance39
        Me.UltraLabel12.AutoTranslate = True
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Location = New System.Drawing.Point(35, 56)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(162, 14)
        Me.UltraLabel12.TabIndex = 368
        Me.UltraLabel12.Tag = "<LS:334#>"
        Me.UltraLabel12.Text = "Skladová cena :"
        '
        'lblSkladovaCena
        '
        Appearance38.FontData.BoldAsString = "True"
        Appearance38.FontData.Name = "Tahoma"
        Appearance38.TextHAlignAsString = "Right"
        Me.lblSkladovaCena.Appearance = Appearance38
        Me.lblSkladovaCena.AutoTranslate = True
        Me.lblSkladovaCena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSkladovaCena.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSkladovaCena.Location = New System.Drawing.Point(203, 56)
        Me.lblSkladovaCena.Name = "lblSkladovaCena"
        Me.lblSkladovaCena.Size = New System.Drawing.Size(135, 19)
        Me.lblSkladovaCena.TabIndex = 369
        Me.lblSkladovaCena.Text = "0"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 330)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(456, 44)
        Me.Panel1.TabIndex = 367
        '
        'UltraLabel2
        '
        Appearance25.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance25.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UltraLabel2.Appearance = Appearance25
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(456, 1)
        Me.UltraLabel2.TabIndex = 8
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.False
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'Edit_Skupina
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(456, 374)
        Me.Controls.Add(Me.Edit_Skupina_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Edit_Skupina"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:332#>"
        Me.Text = "Nastavení ceny produktu"
        CType(Me.nm_Rabat_Procenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Pultova_Cena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Rabat_Castka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_ProdejniCena, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Edit_Skupina_Fill_Panel.ResumeLayout(False)
        Me.Edit_Skupina_Fill_Panel.PerformLayout()
        CType(Me.chkZamekMarze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMarze, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
