<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_Polozka_Bonus
    Inherits Ixleza.Controls.IForm

    Friend WithEvents nmCenaNakupni As Ixleza.Controls.INumericEditor
    Friend WithEvents nmBody As Ixleza.Controls.INumericEditor
    Public WithEvents ILabel1 As Ixleza.Controls.ILabel
    Public WithEvents ILabel2 As Ixleza.Controls.ILabel
    Public WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents nmBodyCelkem As Ixleza.Controls.INumericEditor
    Public WithEvents ILabel4 As Ixleza.Controls.ILabel
    Public WithEvents lblBonusPointsAvailable As Ixleza.Controls.ILabel
    Friend WithEvents CtlVozidlo1 As Ixleza.Partneri.ctlVozidlo
    Friend WithEvents pnContent As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents CtlCeny1 As ctlCeny
    Friend WithEvents CtlProductGroup1 As Core.ctlProductGroup
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents txtAlternativniText As Ixleza.Controls.ITextEditor
    Friend WithEvents btnPravidla As Ixleza.Controls.IStandardButton
    Private components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnRetry As Ixleza.Controls.IStandardButton
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents BtnCleneniDPH As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnPredkontace As Ixleza.Controls.IStandardButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ComponentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_Polozka_Bonus))
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.txtAlternativniText = New Ixleza.Controls.ITextEditor
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnRetry = New Ixleza.Controls.IStandardButton
        Me.BtnCleneniDPH = New Ixleza.Controls.IStandardButton
        Me.BtnPredkontace = New Ixleza.Controls.IStandardButton
        Me.pnContent = New System.Windows.Forms.Panel
        Me.lblBonusPointsAvailable = New Ixleza.Controls.ILabel
        Me.ILabel3 = New Ixleza.Controls.ILabel
        Me.nmBodyCelkem = New Ixleza.Controls.INumericEditor
        Me.ILabel4 = New Ixleza.Controls.ILabel
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.nmBody = New Ixleza.Controls.INumericEditor
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.CtlVozidlo1 = New Ixleza.Partneri.ctlVozidlo
        Me.nmCenaNakupni = New Ixleza.Controls.INumericEditor
        Me.CtlProductGroup1 = New Core.ctlProductGroup
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.btnPravidla = New Ixleza.Controls.IStandardButton
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.InfoLabel1 = New Core.InfoLabel
        Me.CtlCeny1 = New ctlCeny
        CType(Me.txtAlternativniText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnContent.SuspendLayout()
        CType(Me.nmBodyCelkem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmBody, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCenaNakupni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraLabel3
        '
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance8
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(22, 175)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(156, 20)
        Me.UltraLabel3.TabIndex = 432
        Me.UltraLabel3.Tag = "<LS:339#>"
        Me.UltraLabel3.Text = "Alternativní text pro tisk :"
        '
        'txtAlternativniText
        '
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.txtAlternativniText.Appearance = Appearance2
        Me.txtAlternativniText.AutoSize = False
        Me.txtAlternativniText.AutoTranslate = True
        Me.txtAlternativniText.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtAlternativniText.Location = New System.Drawing.Point(180, 175)
        Me.txtAlternativniText.MaxLength = 80
        Me.txtAlternativniText.Name = "txtAlternativniText"
        Me.txtAlternativniText.Size = New System.Drawing.Size(368, 19)
        Me.txtAlternativniText.TabIndex = 3
        Me.txtAlternativniText.TabStop = False
        '
        'TxtPoznamka
        '
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.TxtPoznamka.Appearance = Appearance9
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(180, 197)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(368, 47)
        Me.TxtPoznamka.TabIndex = 4
        Me.TxtPoznamka.TabStop = False
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance4
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(22, 197)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(156, 20)
        Me.UltraLabel2.TabIndex = 376
        Me.UltraLabel2.Tag = "<LS:341#>"
        Me.UltraLabel2.Text = "Poznámka :"
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(576, 225)
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(576, 225)
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(571, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 3
        Me.BtnStorno.Tag = "<LS:348#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(389, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 1
        Me.BtnOK.Tag = "<LS:346#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnRetry
        '
        Me.BtnRetry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRetry.AutoTranslate = True
        Me.BtnRetry.DialogResult = System.Windows.Forms.DialogResult.Retry
        Me.BtnRetry.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnRetry.Location = New System.Drawing.Point(467, 10)
        Me.BtnRetry.Name = "BtnRetry"
        Me.BtnRetry.ShowOutline = False
        Me.BtnRetry.Size = New System.Drawing.Size(98, 25)
        Me.BtnRetry.TabIndex = 2
        Me.BtnRetry.Tag = "<LS:347#>"
        Me.BtnRetry.Text = "Uložit + nová"
        '
        'BtnCleneniDPH
        '
        Me.BtnCleneniDPH.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCleneniDPH.AutoTranslate = True
        Me.BtnCleneniDPH.Location = New System.Drawing.Point(102, 10)
        Me.BtnCleneniDPH.Name = "BtnCleneniDPH"
        Me.BtnCleneniDPH.ShowOutline = False
        Me.BtnCleneniDPH.Size = New System.Drawing.Size(84, 25)
        Me.BtnCleneniDPH.TabIndex = 21
        Me.BtnCleneniDPH.TabStop = False
        Me.BtnCleneniDPH.Tag = "<LS:345#>"
        Me.BtnCleneniDPH.Text = "Členění DPH"
        '
        'BtnPredkontace
        '
        Me.BtnPredkontace.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnPredkontace.AutoTranslate = True
        Me.BtnPredkontace.Location = New System.Drawing.Point(12, 10)
        Me.BtnPredkontace.Name = "BtnPredkontace"
        Me.BtnPredkontace.ShowOutline = False
        Me.BtnPredkontace.Size = New System.Drawing.Size(84, 25)
        Me.BtnPredkontace.TabIndex = 20
        Me.BtnPredkontace.TabStop = False
        Me.BtnPredkontace.Tag = "<LS:344#>"
        Me.BtnPredkontace.Text = "Předkontace"
        '
        'pnContent
        '
        Me.pnContent.BackColor = System.Drawing.SystemColors.Control
        Me.pnContent.Controls.Add(Me.lblBonusPointsAvailable)
        Me.pnContent.Controls.Add(Me.ILabel3)
        Me.pnContent.Controls.Add(Me.nmBodyCelkem)
        Me.pnContent.Controls.Add(Me.ILabel4)
        Me.pnContent.Controls.Add(Me.ILabel2)
        Me.pnContent.Controls.Add(Me.nmBody)
        Me.pnContent.Controls.Add(Me.ILabel1)
        Me.pnContent.Controls.Add(Me.CtlVozidlo1)
        Me.pnContent.Controls.Add(Me.nmCenaNakupni)
        Me.pnContent.Controls.Add(Me.UltraLabel3)
        Me.pnContent.Controls.Add(Me.CtlCeny1)
        Me.pnContent.Controls.Add(Me.txtAlternativniText)
        Me.pnContent.Controls.Add(Me.CtlProductGroup1)
        Me.pnContent.Controls.Add(Me.UltraLabel2)
        Me.pnContent.Controls.Add(Me.TxtPoznamka)
        Me.pnContent.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnContent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnContent.Location = New System.Drawing.Point(0, 22)
        Me.pnContent.Name = "pnContent"
        Me.pnContent.Padding = New System.Windows.Forms.Padding(15)
        Me.pnContent.Size = New System.Drawing.Size(655, 326)
        Me.pnContent.TabIndex = 0
        '
        'lblBonusPointsAvailable
        '
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblBonusPointsAvailable.Appearance = Appearance11
        Me.lblBonusPointsAvailable.AutoTranslate = True
        Me.lblBonusPointsAvailable.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblBonusPointsAvailable.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBonusPointsAvailable.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBonusPointsAvailable.Location = New System.Drawing.Point(329, 136)
        Me.lblBonusPointsAvailable.Name = "lblBonusPointsAvailable"
        Me.lblBonusPointsAvailable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBonusPointsAvailable.Size = New System.Drawing.Size(219, 19)
        Me.lblBonusPointsAvailable.TabIndex = 541
        Me.lblBonusPointsAvailable.Tag = ""
        Me.lblBonusPointsAvailable.Text = "---"
        '
        'ILabel3
        '
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance3
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel3.Location = New System.Drawing.Point(264, 137)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel3.Size = New System.Drawing.Size(34, 19)
        Me.ILabel3.TabIndex = 540
        Me.ILabel3.Tag = ""
        Me.ILabel3.Text = "Body"
        '
        'nmBodyCelkem
        '
        Me.nmBodyCelkem.AcceptNegative = False
        Me.nmBodyCelkem.AutoRound = False
        Me.nmBodyCelkem.AutoSize = False
        Me.nmBodyCelkem.AutoTranslate = True
        Me.nmBodyCelkem.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmBodyCelkem.Enabled = False
        Me.nmBodyCelkem.FormatString = "## ### ##0.00"
        Me.nmBodyCelkem.IsCurrencyEditor = False
        Me.nmBodyCelkem.Location = New System.Drawing.Point(180, 137)
        Me.nmBodyCelkem.MaskInput = "nnnnnnnn.nn"
        Me.nmBodyCelkem.Name = "nmBodyCelkem"
        Me.nmBodyCelkem.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmBodyCelkem.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmBodyCelkem.Size = New System.Drawing.Size(81, 19)
        Me.nmBodyCelkem.TabIndex = 539
        Me.nmBodyCelkem.TabStop = False
        '
        'ILabel4
        '
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance6
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel4.Location = New System.Drawing.Point(9, 137)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel4.Size = New System.Drawing.Size(167, 19)
        Me.ILabel4.TabIndex = 538
        Me.ILabel4.Tag = ""
        Me.ILabel4.Text = "Bodová hodnota celkem:"
        '
        'ILabel2
        '
        Appearance10.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance10
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel2.Location = New System.Drawing.Point(264, 112)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel2.Size = New System.Drawing.Size(34, 19)
        Me.ILabel2.TabIndex = 537
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Body"
        '
        'nmBody
        '
        Me.nmBody.AcceptNegative = False
        Me.nmBody.AutoRound = False
        Me.nmBody.AutoSize = False
        Me.nmBody.AutoTranslate = True
        Me.nmBody.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmBody.Enabled = False
        Me.nmBody.FormatString = "## ### ##0.00"
        Me.nmBody.IsCurrencyEditor = False
        Me.nmBody.Location = New System.Drawing.Point(180, 112)
        Me.nmBody.MaskInput = "nnnnnnnn.nn"
        Me.nmBody.Name = "nmBody"
        Me.nmBody.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmBody.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmBody.Size = New System.Drawing.Size(81, 19)
        Me.nmBody.TabIndex = 536
        Me.nmBody.TabStop = False
        '
        'ILabel1
        '
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance1
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel1.Location = New System.Drawing.Point(9, 112)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel1.Size = New System.Drawing.Size(167, 19)
        Me.ILabel1.TabIndex = 535
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Bodová hodnota:"
        '
        'CtlVozidlo1
        '
        Me.CtlVozidlo1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CtlVozidlo1.IDVozidlo = -1
        Me.CtlVozidlo1.IsReadOnly = False
        Me.CtlVozidlo1.Location = New System.Drawing.Point(180, 249)
        Me.CtlVozidlo1.Name = "CtlVozidlo1"
        Me.CtlVozidlo1.Size = New System.Drawing.Size(368, 24)
        Me.CtlVozidlo1.TabIndex = 534
        '
        'nmCenaNakupni
        '
        Me.nmCenaNakupni.AcceptNegative = False
        Me.nmCenaNakupni.AutoRound = False
        Me.nmCenaNakupni.AutoSize = False
        Me.nmCenaNakupni.AutoTranslate = True
        Me.nmCenaNakupni.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmCenaNakupni.FormatString = "## ### ##0.00"
        Me.nmCenaNakupni.IsCurrencyEditor = False
        Me.nmCenaNakupni.Location = New System.Drawing.Point(180, 278)
        Me.nmCenaNakupni.MaskInput = "nnnnnnnn.nn"
        Me.nmCenaNakupni.Name = "nmCenaNakupni"
        Me.nmCenaNakupni.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCenaNakupni.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCenaNakupni.Size = New System.Drawing.Size(81, 19)
        Me.nmCenaNakupni.TabIndex = 526
        Me.nmCenaNakupni.TabStop = False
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
        Me.CtlProductGroup1.Location = New System.Drawing.Point(15, 15)
        Me.CtlProductGroup1.MinimumSize = New System.Drawing.Size(0, 55)
        Me.CtlProductGroup1.Name = "CtlProductGroup1"
        Me.CtlProductGroup1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.CtlProductGroup1.Size = New System.Drawing.Size(625, 60)
        Me.CtlProductGroup1.TabIndex = 0
        Me.CtlProductGroup1.ViewAddButton = True
        Me.CtlProductGroup1.ViewEditButton = True
        Me.CtlProductGroup1.ViewFindButton = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.btnPravidla)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnCleneniDPH)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.BtnPredkontace)
        Me.Panel6.Controls.Add(Me.BtnRetry)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 348)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(655, 44)
        Me.Panel6.TabIndex = 1
        '
        'btnPravidla
        '
        Me.btnPravidla.AutoTranslate = True
        Me.btnPravidla.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnPravidla.Location = New System.Drawing.Point(192, 10)
        Me.btnPravidla.Name = "btnPravidla"
        Me.btnPravidla.Size = New System.Drawing.Size(138, 25)
        Me.btnPravidla.TabIndex = 520
        Me.btnPravidla.TabStop = False
        Me.btnPravidla.Tag = ""
        Me.btnPravidla.Text = "Nastavení pravidel RC"
        '
        'UltraLabel7
        '
        Appearance5.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance5.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraLabel7.Appearance = Appearance5
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(655, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Warning
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(655, 22)
        Me.InfoLabel1.TabIndex = 368
        Me.InfoLabel1.TabStop = False
        Me.InfoLabel1.UnlockButton = False
        '
        'CtlCeny1
        '
        Me.CtlCeny1.AllowNegative = False
        Me.CtlCeny1.CenaMO = 0
        Me.CtlCeny1.DiscountPercent = 0
        Me.CtlCeny1.EndPriceTotal = 0
        Me.CtlCeny1.EndPriceUnit = 0
        Me.CtlCeny1.IDMena = -1
        Me.CtlCeny1.IDMenaCizi = -1
        Me.CtlCeny1.IDProdukt = -1
        Me.CtlCeny1.Location = New System.Drawing.Point(18, 79)
        Me.CtlCeny1.LogItemType = Core.NETCore.ChangeLog.Enums.RecordTypes.Vydej
        Me.CtlCeny1.Mnozstvi = 1
        Me.CtlCeny1.Name = "CtlCeny1"
        Me.CtlCeny1.Size = New System.Drawing.Size(345, 27)
        Me.CtlCeny1.TabIndex = 1
        '
        'Add_Polozka_Bonus
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(655, 392)
        Me.Controls.Add(Me.pnContent)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.InfoLabel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(ComponentResourceManager.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Add_Polozka_Bonus"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:338#>"
        Me.Text = "Položka dokladu - zboží"
        CType(Me.txtAlternativniText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnContent.ResumeLayout(False)
        Me.pnContent.PerformLayout()
        CType(Me.nmBodyCelkem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmBody, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCenaNakupni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
