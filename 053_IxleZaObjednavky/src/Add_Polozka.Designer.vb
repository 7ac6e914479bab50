Partial Class Add_Polozka
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
    Friend WithEvents btnZmeny As Ixleza.Controls.NButton
    Friend WithEvents CtlVozidlo1 As Ixleza.Partneri.ctlVozidlo
    Public WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents chkEnforceRelease As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlExpeditionHistory1 As ctlExpeditionHistory
    Friend WithEvents cboStavZpracovani As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents nmDodano As Ixleza.Controls.INumericEditor
    Public WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents nmExpedovat As Ixleza.Controls.INumericEditor
    Public WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents nmDispozice As Ixleza.Controls.INumericEditor
    Friend WithEvents Add_Polozka_Fill_Panel As System.Windows.Forms.Panel
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents chkNeobjednavat As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents CtlProductGroup1 As Core.ctlProductGroup
    Friend WithEvents tbPhones_Customer As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents chkNerezervovat As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents txtCi3 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents txtCi2 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents txtCi1 As Ixleza.Controls.ITextEditor
    Friend WithEvents txtKodOdberateleVyrobce As Ixleza.Controls.ITextEditor
    Friend WithEvents txtKodOdberatele As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel13 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel12 As Ixleza.Controls.ILabel
    Friend WithEvents btnRefreshPrice As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents CtlCeny1 As ctlCeny
    Friend WithEvents nmeMnozstvi As Ixleza.Controls.INumericEditor
    Public WithEvents cboMJednotky As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents nm_Zruseno As Ixleza.Controls.INumericEditor
    Public WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents BtnRetry As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Vazby_Objednavky_Dodavatele1 As Vazby_Objednavky_Dodavatele

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ultraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim ultraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim ultraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim ultraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim ultraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Edit")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Go")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Pause")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.CtlVozidlo1 = New Ixleza.Partneri.ctlVozidlo()
        Me.CtlCeny1 = New ctlCeny()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.btnRefreshPrice = New Ixleza.Controls.IStandardButton()
        Me.chkNerezervovat = New Ixleza.Controls.IStandardCheckBox()
        Me.chkNeobjednavat = New Ixleza.Controls.IStandardCheckBox()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.nmDispozice = New Ixleza.Controls.INumericEditor()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.nmDodano = New Ixleza.Controls.INumericEditor()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.nmExpedovat = New Ixleza.Controls.INumericEditor()
        Me.nmeMnozstvi = New Ixleza.Controls.INumericEditor()
        Me.cboMJednotky = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.nm_Zruseno = New Ixleza.Controls.INumericEditor()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Vazby_Objednavky_Dodavatele1 = New Vazby_Objednavky_Dodavatele()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.chkEnforceRelease = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlExpeditionHistory1 = New ctlExpeditionHistory()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel13 = New Ixleza.Controls.ILabel()
        Me.UltraLabel12 = New Ixleza.Controls.ILabel()
        Me.txtKodOdberateleVyrobce = New Ixleza.Controls.ITextEditor()
        Me.txtKodOdberatele = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.txtCi3 = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.txtCi2 = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.txtCi1 = New Ixleza.Controls.ITextEditor()
        Me.BtnRetry = New Ixleza.Controls.IStandardButton()
        Me.BtnCancel = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.Add_Polozka_Fill_Panel = New System.Windows.Forms.Panel()
        Me.tbPhones_Customer = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.CtlProductGroup1 = New Core.ctlProductGroup()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cboStavZpracovani = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.btnZmeny = New Ixleza.Controls.NButton(Me.components)
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.chkNerezervovat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNeobjednavat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmDispozice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmDodano, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmExpedovat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeMnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMJednotky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Zruseno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.chkEnforceRelease, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.txtKodOdberateleVyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKodOdberatele, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCi3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCi2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCi1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Add_Polozka_Fill_Panel.SuspendLayout()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPhones_Customer.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.cboStavZpracovani, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.ILabel1)
        Me.UltraTabPageControl2.Controls.Add(Me.CtlVozidlo1)
        Me.UltraTabPageControl2.Controls.Add(Me.CtlCeny1)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl2.Controls.Add(Me.btnRefreshPrice)
        Me.UltraTabPageControl2.Controls.Add(Me.chkNerezervovat)
        Me.UltraTabPageControl2.Controls.Add(Me.chkNeobjednavat)
        Me.UltraTabPageControl2.Controls.Add(Me.Label5)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl2.Controls.Add(Me.TxtPoznamka)
        Me.UltraTabPageControl2.Controls.Add(Me.Label6)
        Me.UltraTabPageControl2.Controls.Add(Me.nmDispozice)
        Me.UltraTabPageControl2.Controls.Add(Me.Label4)
        Me.UltraTabPageControl2.Controls.Add(Me.nmDodano)
        Me.UltraTabPageControl2.Controls.Add(Me.Label3)
        Me.UltraTabPageControl2.Controls.Add(Me.nmExpedovat)
        Me.UltraTabPageControl2.Controls.Add(Me.nmeMnozstvi)
        Me.UltraTabPageControl2.Controls.Add(Me.cboMJednotky)
        Me.UltraTabPageControl2.Controls.Add(Me.Label1)
        Me.UltraTabPageControl2.Controls.Add(Me.nm_Zruseno)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(668, 410)
        '
        'ILabel1
        '
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance1
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel1.Location = New System.Drawing.Point(260, 23)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel1.Size = New System.Drawing.Size(382, 31)
        Me.ILabel1.TabIndex = 514
        Me.ILabel1.Text = "(rezervace se neberou v úvahu)"
        '
        'CtlVozidlo1
        '
        Me.CtlVozidlo1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CtlVozidlo1.IDVozidlo = -1
        Me.CtlVozidlo1.IsReadOnly = False
        Me.CtlVozidlo1.Location = New System.Drawing.Point(166, 347)
        Me.CtlVozidlo1.Name = "CtlVozidlo1"
        Me.CtlVozidlo1.Size = New System.Drawing.Size(476, 24)
        Me.CtlVozidlo1.TabIndex = 513
        '
        'CtlCeny1
        '
        Me.CtlCeny1.CenaMO = 0.0R
        Me.CtlCeny1.CenaPC = 0.0R
        Me.CtlCeny1.DPHSazba = 20.0R
        Me.CtlCeny1.IDMena = -1
        Me.CtlCeny1.IDMenaCizi = -1
        Me.CtlCeny1.IDProdukt = -1
        Me.CtlCeny1.Location = New System.Drawing.Point(4, 114)
        Me.CtlCeny1.Mnozstvi = 0.0R
        Me.CtlCeny1.Name = "CtlCeny1"
        Me.CtlCeny1.Size = New System.Drawing.Size(589, 130)
        Me.CtlCeny1.Sleva_Procenta = 0.0R
        Me.CtlCeny1.TabIndex = 4
        '
        'UltraLabel6
        '
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance5
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel6.Location = New System.Drawing.Point(166, 64)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel6.Size = New System.Drawing.Size(82, 16)
        Me.UltraLabel6.TabIndex = 512
        Me.UltraLabel6.Text = "Požadováno"
        '
        'btnRefreshPrice
        '
        Me.btnRefreshPrice.AutoTranslate = True
        Me.btnRefreshPrice.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnRefreshPrice.ImageSize = New System.Drawing.Size(12, 12)
        Me.btnRefreshPrice.Location = New System.Drawing.Point(526, 305)
        Me.btnRefreshPrice.Name = "btnRefreshPrice"
        Me.btnRefreshPrice.ShowOutline = False
        Me.btnRefreshPrice.Size = New System.Drawing.Size(116, 36)
        Me.btnRefreshPrice.TabIndex = 511
        Me.btnRefreshPrice.TabStop = False
        Me.btnRefreshPrice.Text = "Aktualizovat cenu"
        '
        'chkNerezervovat
        '
        Appearance2.ForeColor = System.Drawing.Color.Black
        Me.chkNerezervovat.Appearance = Appearance2
        Me.chkNerezervovat.AutoTranslate = True
        Me.chkNerezervovat.ForeColor = System.Drawing.Color.Red
        Me.chkNerezervovat.Location = New System.Drawing.Point(166, 321)
        Me.chkNerezervovat.Name = "chkNerezervovat"
        Me.chkNerezervovat.Size = New System.Drawing.Size(210, 20)
        Me.chkNerezervovat.TabIndex = 6
        Me.chkNerezervovat.TabStop = False
        Me.chkNerezervovat.Text = "Nerezervovat (neblokovat sklad)"
        '
        'chkNeobjednavat
        '
        Appearance7.ForeColor = System.Drawing.Color.Black
        Me.chkNeobjednavat.Appearance = Appearance7
        Me.chkNeobjednavat.AutoTranslate = True
        Me.chkNeobjednavat.ForeColor = System.Drawing.Color.Red
        Me.chkNeobjednavat.Location = New System.Drawing.Point(166, 295)
        Me.chkNeobjednavat.Name = "chkNeobjednavat"
        Me.chkNeobjednavat.Size = New System.Drawing.Size(210, 20)
        Me.chkNeobjednavat.TabIndex = 5
        Me.chkNeobjednavat.TabStop = False
        Me.chkNeobjednavat.Text = "Neobjednávat u dodavatele"
        '
        'Label5
        '
        Appearance19.TextHAlignAsString = "Right"
        Appearance19.TextVAlignAsString = "Middle"
        Me.Label5.Appearance = Appearance19
        Me.Label5.AutoTranslate = True
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(13, 82)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(151, 29)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = "Množství:"
        '
        'UltraLabel1
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance4
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(8, 250)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(156, 20)
        Me.UltraLabel1.TabIndex = 394
        Me.UltraLabel1.Text = "Poznámka :"
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(166, 250)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(476, 39)
        Me.TxtPoznamka.TabIndex = 12
        Me.TxtPoznamka.TabStop = False
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label6
        '
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.Label6.Appearance = Appearance8
        Me.Label6.AutoTranslate = True
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(36, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(124, 31)
        Me.Label6.TabIndex = 393
        Me.Label6.Text = "Skladem:"
        '
        'nmDispozice
        '
        Me.nmDispozice.AcceptNegative = False
        Appearance3.BackColor = System.Drawing.Color.LightYellow
        Appearance3.FontData.SizeInPoints = 14.0!
        Me.nmDispozice.Appearance = Appearance3
        Me.nmDispozice.AutoRound = False
        Me.nmDispozice.AutoTranslate = True
        Me.nmDispozice.BackColor = System.Drawing.Color.LightYellow
        Me.nmDispozice.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.nmDispozice.FormatString = "#0.00"
        Me.nmDispozice.IsCurrencyEditor = False
        Me.nmDispozice.Location = New System.Drawing.Point(166, 23)
        Me.nmDispozice.MaskInput = "nnnnnn.nn"
        Me.nmDispozice.Name = "nmDispozice"
        Me.nmDispozice.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmDispozice.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmDispozice.ReadOnly = True
        Me.nmDispozice.Size = New System.Drawing.Size(88, 31)
        Me.nmDispozice.TabIndex = 392
        Me.nmDispozice.TabStop = False
        Me.nmDispozice.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.nmDispozice.Value = 1.0R
        '
        'Label4
        '
        Appearance21.TextHAlignAsString = "Center"
        Appearance21.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = Appearance21
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(251, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(82, 16)
        Me.Label4.TabIndex = 391
        Me.Label4.Text = "Dodáno"
        '
        'nmDodano
        '
        Me.nmDodano.AcceptNegative = False
        Me.nmDodano.AutoRound = False
        Me.nmDodano.AutoTranslate = True
        Me.nmDodano.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmDodano.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.nmDodano.FormatString = "#0.00"
        Me.nmDodano.IsCurrencyEditor = False
        Me.nmDodano.Location = New System.Drawing.Point(251, 82)
        Me.nmDodano.MaskInput = "nnnnnn.nn"
        Me.nmDodano.Name = "nmDodano"
        Me.nmDodano.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmDodano.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmDodano.ReadOnly = True
        Me.nmDodano.Size = New System.Drawing.Size(82, 29)
        Me.nmDodano.TabIndex = 3
        Me.nmDodano.TabStop = False
        Me.nmDodano.Value = 1.0R
        '
        'Label3
        '
        Appearance9.TextHAlignAsString = "Center"
        Appearance9.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance9
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(420, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(82, 16)
        Me.Label3.TabIndex = 389
        Me.Label3.Text = "Expedovat"
        '
        'nmExpedovat
        '
        Me.nmExpedovat.AcceptNegative = False
        Me.nmExpedovat.AutoRound = False
        Me.nmExpedovat.AutoTranslate = True
        Me.nmExpedovat.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmExpedovat.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.nmExpedovat.FormatString = "#0.00"
        Me.nmExpedovat.IsCurrencyEditor = False
        Me.nmExpedovat.Location = New System.Drawing.Point(420, 82)
        Me.nmExpedovat.MaskInput = "nnnnnn.nn"
        Me.nmExpedovat.Name = "nmExpedovat"
        Me.nmExpedovat.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmExpedovat.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmExpedovat.Size = New System.Drawing.Size(82, 29)
        Me.nmExpedovat.TabIndex = 2
        Me.nmExpedovat.Value = 1.0R
        '
        'nmeMnozstvi
        '
        Me.nmeMnozstvi.AcceptNegative = False
        Me.nmeMnozstvi.AutoRound = False
        Me.nmeMnozstvi.AutoTranslate = True
        Me.nmeMnozstvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmeMnozstvi.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.nmeMnozstvi.FormatString = "#0.00"
        Me.nmeMnozstvi.IsCurrencyEditor = False
        Me.nmeMnozstvi.Location = New System.Drawing.Point(166, 82)
        Me.nmeMnozstvi.MaskInput = "nnnnnn.nn"
        Me.nmeMnozstvi.Name = "nmeMnozstvi"
        Me.nmeMnozstvi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmeMnozstvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeMnozstvi.Size = New System.Drawing.Size(82, 29)
        Me.nmeMnozstvi.TabIndex = 0
        Me.nmeMnozstvi.Value = 1.0R
        '
        'cboMJednotky
        '
        Me.cboMJednotky.AutoSize = False
        Me.cboMJednotky.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Appearance6.FontData.SizeInPoints = 12.0!
        Appearance6.TextHAlignAsString = "Center"
        Appearance6.TextVAlignAsString = "Middle"
        EditorButton2.Appearance = Appearance6
        EditorButton2.Key = "Get"
        EditorButton2.Text = "..."
        EditorButton2.Width = 30
        Me.cboMJednotky.ButtonsRight.Add(EditorButton2)
        Me.cboMJednotky.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.cboMJednotky.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboMJednotky.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboMJednotky.Location = New System.Drawing.Point(505, 82)
        Me.cboMJednotky.Name = "cboMJednotky"
        Me.cboMJednotky.Size = New System.Drawing.Size(137, 29)
        Me.cboMJednotky.TabIndex = 3
        Me.cboMJednotky.TabStop = False
        '
        'Label1
        '
        Appearance10.TextHAlignAsString = "Center"
        Appearance10.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance10
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(336, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(82, 16)
        Me.Label1.TabIndex = 105
        Me.Label1.Text = "Zrušeno"
        '
        'nm_Zruseno
        '
        Me.nm_Zruseno.AcceptNegative = False
        Me.nm_Zruseno.AutoRound = False
        Me.nm_Zruseno.AutoTranslate = True
        Me.nm_Zruseno.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Zruseno.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.nm_Zruseno.FormatString = "#0.00"
        Me.nm_Zruseno.IsCurrencyEditor = False
        Me.nm_Zruseno.Location = New System.Drawing.Point(336, 82)
        Me.nm_Zruseno.MaskInput = "nnnnnn.nn"
        Me.nm_Zruseno.Name = "nm_Zruseno"
        Me.nm_Zruseno.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Zruseno.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Zruseno.Size = New System.Drawing.Size(82, 29)
        Me.nm_Zruseno.TabIndex = 1
        Me.nm_Zruseno.Value = 1.0R
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.Vazby_Objednavky_Dodavatele1)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(668, 410)
        '
        'Vazby_Objednavky_Dodavatele1
        '
        Me.Vazby_Objednavky_Dodavatele1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Vazby_Objednavky_Dodavatele1.Location = New System.Drawing.Point(0, 0)
        Me.Vazby_Objednavky_Dodavatele1.Name = "Vazby_Objednavky_Dodavatele1"
        Me.Vazby_Objednavky_Dodavatele1.Size = New System.Drawing.Size(668, 410)
        Me.Vazby_Objednavky_Dodavatele1.TabIndex = 0
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.chkEnforceRelease)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(668, 410)
        '
        'chkEnforceRelease
        '
        Me.chkEnforceRelease.AutoTranslate = True
        Me.chkEnforceRelease.Location = New System.Drawing.Point(19, 17)
        Me.chkEnforceRelease.Name = "chkEnforceRelease"
        Me.chkEnforceRelease.Size = New System.Drawing.Size(432, 20)
        Me.chkEnforceRelease.TabIndex = 0
        Me.chkEnforceRelease.Text = "Vynutit uvolnění přípravy expedice"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.CtlExpeditionHistory1)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(668, 410)
        '
        'CtlExpeditionHistory1
        '
        Me.CtlExpeditionHistory1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlExpeditionHistory1.Location = New System.Drawing.Point(0, 0)
        Me.CtlExpeditionHistory1.Name = "CtlExpeditionHistory1"
        Me.CtlExpeditionHistory1.Size = New System.Drawing.Size(668, 410)
        Me.CtlExpeditionHistory1.TabIndex = 0
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel13)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel12)
        Me.UltraTabPageControl1.Controls.Add(Me.txtKodOdberateleVyrobce)
        Me.UltraTabPageControl1.Controls.Add(Me.txtKodOdberatele)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl1.Controls.Add(Me.txtCi3)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl1.Controls.Add(Me.txtCi2)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl1.Controls.Add(Me.txtCi1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(668, 410)
        '
        'UltraLabel13
        '
        Appearance11.ForeColor = System.Drawing.Color.Black
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance11
        Me.UltraLabel13.AutoTranslate = True
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel13.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel13.Location = New System.Drawing.Point(22, 126)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(231, 19)
        Me.UltraLabel13.TabIndex = 534
        Me.UltraLabel13.Tag = ""
        Me.UltraLabel13.Text = "Výrobce objednacího čísla odběratele:"
        '
        'UltraLabel12
        '
        Appearance12.ForeColor = System.Drawing.Color.Black
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance12
        Me.UltraLabel12.AutoTranslate = True
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel12.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel12.Location = New System.Drawing.Point(22, 105)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(231, 19)
        Me.UltraLabel12.TabIndex = 533
        Me.UltraLabel12.Tag = ""
        Me.UltraLabel12.Text = "Objednací číslo odběratele:"
        '
        'txtKodOdberateleVyrobce
        '
        Me.txtKodOdberateleVyrobce.AutoTranslate = True
        Me.txtKodOdberateleVyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtKodOdberateleVyrobce.Location = New System.Drawing.Point(259, 127)
        Me.txtKodOdberateleVyrobce.Name = "txtKodOdberateleVyrobce"
        Me.txtKodOdberateleVyrobce.Size = New System.Drawing.Size(331, 19)
        Me.txtKodOdberateleVyrobce.TabIndex = 403
        Me.txtKodOdberateleVyrobce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtKodOdberatele
        '
        Me.txtKodOdberatele.AutoTranslate = True
        Me.txtKodOdberatele.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtKodOdberatele.Location = New System.Drawing.Point(259, 105)
        Me.txtKodOdberatele.Name = "txtKodOdberatele"
        Me.txtKodOdberatele.Size = New System.Drawing.Size(331, 19)
        Me.txtKodOdberatele.TabIndex = 401
        Me.txtKodOdberatele.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel5
        '
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance13
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel5.Location = New System.Drawing.Point(101, 56)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel5.Size = New System.Drawing.Size(152, 20)
        Me.UltraLabel5.TabIndex = 400
        Me.UltraLabel5.Text = "Info zákazníka 3"
        '
        'txtCi3
        '
        Me.txtCi3.AutoTranslate = True
        Me.txtCi3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtCi3.Location = New System.Drawing.Point(259, 56)
        Me.txtCi3.Name = "txtCi3"
        Me.txtCi3.Size = New System.Drawing.Size(331, 19)
        Me.txtCi3.TabIndex = 399
        Me.txtCi3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance14
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel4.Location = New System.Drawing.Point(101, 34)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel4.Size = New System.Drawing.Size(152, 20)
        Me.UltraLabel4.TabIndex = 398
        Me.UltraLabel4.Text = "Info zákazníka 2"
        '
        'txtCi2
        '
        Me.txtCi2.AutoTranslate = True
        Me.txtCi2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtCi2.Location = New System.Drawing.Point(259, 34)
        Me.txtCi2.Name = "txtCi2"
        Me.txtCi2.Size = New System.Drawing.Size(331, 19)
        Me.txtCi2.TabIndex = 397
        Me.txtCi2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance15
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(101, 12)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(152, 20)
        Me.UltraLabel3.TabIndex = 396
        Me.UltraLabel3.Text = "Info zákazníka 1"
        '
        'txtCi1
        '
        Me.txtCi1.AutoTranslate = True
        Me.txtCi1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtCi1.Location = New System.Drawing.Point(259, 12)
        Me.txtCi1.Name = "txtCi1"
        Me.txtCi1.Size = New System.Drawing.Size(331, 19)
        Me.txtCi1.TabIndex = 395
        Me.txtCi1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnRetry
        '
        Me.BtnRetry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRetry.AutoTranslate = True
        Me.BtnRetry.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnRetry.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnRetry.Location = New System.Drawing.Point(503, 10)
        Me.BtnRetry.Name = "BtnRetry"
        Me.BtnRetry.ShowOutline = False
        Me.BtnRetry.Size = New System.Drawing.Size(89, 25)
        Me.BtnRetry.TabIndex = 1
        Me.BtnRetry.Text = "Uložit + nová"
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoTranslate = True
        Me.BtnCancel.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(598, 10)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.ShowOutline = False
        Me.BtnCancel.Size = New System.Drawing.Size(72, 25)
        Me.BtnCancel.TabIndex = 2
        Me.BtnCancel.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(425, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Text = "Uložit"
        '
        'Add_Polozka_Fill_Panel
        '
        Me.Add_Polozka_Fill_Panel.Controls.Add(Me.tbPhones_Customer)
        Me.Add_Polozka_Fill_Panel.Controls.Add(Me.CtlProductGroup1)
        Me.Add_Polozka_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Polozka_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_Polozka_Fill_Panel.Location = New System.Drawing.Point(0, 30)
        Me.Add_Polozka_Fill_Panel.Name = "Add_Polozka_Fill_Panel"
        Me.Add_Polozka_Fill_Panel.Padding = New System.Windows.Forms.Padding(5)
        Me.Add_Polozka_Fill_Panel.Size = New System.Drawing.Size(680, 510)
        Me.Add_Polozka_Fill_Panel.TabIndex = 1
        '
        'tbPhones_Customer
        '
        Me.tbPhones_Customer.AccessibleName = ""
        Appearance20.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance20.BackColor2 = System.Drawing.Color.White
        Appearance20.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance20.BorderColor = System.Drawing.Color.DarkGray
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.FontData.Name = "Tahoma"
        Me.tbPhones_Customer.ActiveTabAppearance = Appearance20
        Appearance22.BackColor = System.Drawing.SystemColors.Control
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Me.tbPhones_Customer.Appearance = Appearance22
        Me.tbPhones_Customer.AutoTranslate = True
        Appearance23.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance23.BorderColor = System.Drawing.Color.DarkGray
        Me.tbPhones_Customer.ClientAreaAppearance = Appearance23
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl2)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl6)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl1)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl3)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl4)
        Me.tbPhones_Customer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbPhones_Customer.Location = New System.Drawing.Point(5, 60)
        Me.tbPhones_Customer.Name = "tbPhones_Customer"
        Me.tbPhones_Customer.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tbPhones_Customer.Size = New System.Drawing.Size(670, 445)
        Me.tbPhones_Customer.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance28.BackColor = System.Drawing.SystemColors.Control
        Me.tbPhones_Customer.TabHeaderAreaAppearance = Appearance28
        Me.tbPhones_Customer.TabIndex = 0
        Me.tbPhones_Customer.TabPadding = New System.Drawing.Size(2, 8)
        ultraTab1.Key = "ItemInfo"
        ultraTab1.TabPage = Me.UltraTabPageControl2
        ultraTab1.Text = "Položka objednávky"
        ultraTab2.Key = "OrdersToSuppliers"
        ultraTab2.TabPage = Me.UltraTabPageControl6
        ultraTab2.Text = "Objednávky u dodavatele"
        ultraTab3.Key = "Processing"
        ultraTab3.TabPage = Me.UltraTabPageControl3
        ultraTab3.Text = "Zpracování"
        ultraTab4.Key = "Expedition"
        ultraTab4.TabPage = Me.UltraTabPageControl4
        ultraTab4.Text = "Expedice"
        ultraTab5.Key = "CustomerInfo"
        ultraTab5.TabPage = Me.UltraTabPageControl1
        ultraTab5.Text = "Info zákazníka"
        Me.tbPhones_Customer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {ultraTab1, ultraTab2, ultraTab3, ultraTab4, ultraTab5})
        Me.tbPhones_Customer.TabStop = False
        Me.tbPhones_Customer.UseAppStyling = False
        Me.tbPhones_Customer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPhones_Customer.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(668, 410)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'CtlProductGroup1
        '
        Me.CtlProductGroup1.BackColor = System.Drawing.Color.Transparent
        Me.CtlProductGroup1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CtlProductGroup1.GetPodprodukt = True
        Me.CtlProductGroup1.GroupCode = "ABC123456"
        Me.CtlProductGroup1.IDDodavatel = -1
        Me.CtlProductGroup1.IDPodprodukt = -1
        Me.CtlProductGroup1.IDSklad = -1
        Me.CtlProductGroup1.IDSkupina = -1
        Me.CtlProductGroup1.isReadOnly = False
        Me.CtlProductGroup1.Location = New System.Drawing.Point(5, 5)
        Me.CtlProductGroup1.MinimumSize = New System.Drawing.Size(0, 55)
        Me.CtlProductGroup1.Name = "CtlProductGroup1"
        Me.CtlProductGroup1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.CtlProductGroup1.Size = New System.Drawing.Size(670, 55)
        Me.CtlProductGroup1.TabIndex = 0
        Me.CtlProductGroup1.ViewAddButton = True
        Me.CtlProductGroup1.ViewEditButton = True
        Me.CtlProductGroup1.ViewFindButton = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.cboStavZpracovani)
        Me.Panel1.Controls.Add(Me.btnZmeny)
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.BtnCancel)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Controls.Add(Me.BtnRetry)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 540)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(680, 44)
        Me.Panel1.TabIndex = 2
        '
        'cboStavZpracovani
        '
        Appearance25.BorderColor = System.Drawing.Color.DarkGray
        Me.cboStavZpracovani.Appearance = Appearance25
        Me.cboStavZpracovani.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance26.Image = My.Resources.Resources.view_list_16
        Appearance26.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance26.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance26.TextHAlignAsString = "Center"
        EditorButton1.Appearance = Appearance26
        EditorButton1.Key = "Edit"
        EditorButton1.Text = ""
        EditorButton1.Width = 22
        Appearance27.Image = My.Resources.Resources.media_playback_start
        Appearance27.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance27.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance27.TextVAlignAsString = "Middle"
        EditorButton3.Appearance = Appearance27
        EditorButton3.Key = "Go"
        EditorButton3.Width = 22
        Appearance24.Image = My.Resources.Resources.media_playback_pause
        Appearance24.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance24.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance24.TextVAlignAsString = "Middle"
        EditorButton4.Appearance = Appearance24
        EditorButton4.Key = "Pause"
        EditorButton4.Width = 22
        Me.cboStavZpracovani.ButtonsRight.Add(EditorButton1)
        Me.cboStavZpracovani.ButtonsRight.Add(EditorButton3)
        Me.cboStavZpracovani.ButtonsRight.Add(EditorButton4)
        Me.cboStavZpracovani.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboStavZpracovani.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboStavZpracovani.Location = New System.Drawing.Point(61, 13)
        Me.cboStavZpracovani.MaxDropDownItems = 20
        Me.cboStavZpracovani.Name = "cboStavZpracovani"
        Me.cboStavZpracovani.Size = New System.Drawing.Size(281, 19)
        Me.cboStavZpracovani.TabIndex = 515
        '
        'btnZmeny
        '
        Appearance16.BackColor = System.Drawing.Color.LightGray
        Appearance16.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance16.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance16.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance16.BorderColor = System.Drawing.Color.DarkGray
        Appearance16.FontData.BoldAsString = "False"
        Appearance16.Image = My.Resources.Resources.Pen_16
        Appearance16.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance16.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance16.TextHAlignAsString = "Center"
        Appearance16.TextVAlignAsString = "Middle"
        Me.btnZmeny.Appearance = Appearance16
        Me.btnZmeny.AutoTranslate = False
        Me.btnZmeny.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnZmeny.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnZmeny.Checked = False
        Appearance17.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance17.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance17.ForeColor = System.Drawing.Color.White
        Me.btnZmeny.HotTrackAppearance = Appearance17
        Me.btnZmeny.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnZmeny.Location = New System.Drawing.Point(6, 8)
        Me.btnZmeny.Name = "btnZmeny"
        Me.btnZmeny.Size = New System.Drawing.Size(28, 29)
        Me.btnZmeny.TabIndex = 7
        Me.btnZmeny.Text = " "
        Me.btnZmeny.UseAppStyling = False
        Me.btnZmeny.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnZmeny.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance18.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance18.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance18.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel2.Appearance = Appearance18
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(680, 1)
        Me.UltraLabel2.TabIndex = 8
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(680, 30)
        Me.IxlezaInfoPanel1.TabIndex = 3
        Me.IxlezaInfoPanel1.Visible = False
        '
        'Add_Polozka
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(680, 584)
        Me.Controls.Add(Me.Add_Polozka_Fill_Panel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Add_Polozka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Položka objednávky"
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.chkNerezervovat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNeobjednavat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmDispozice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmDodano, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmExpedovat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeMnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMJednotky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Zruseno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.chkEnforceRelease, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.txtKodOdberateleVyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKodOdberatele, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCi3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCi2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCi1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Add_Polozka_Fill_Panel.ResumeLayout(False)
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPhones_Customer.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.cboStavZpracovani, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
