Namespace Forms.Vydejky
Partial Class Add_Polozka_Zbozi
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnRetry As Ixleza.Controls.IStandardButton
    Friend WithEvents ChkStaryKus As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents BtnCleneniDPH As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnPredkontace As Ixleza.Controls.IStandardButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_Polozka_Zbozi))
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Set")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1_1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ChkStaryKus = New Ixleza.Controls.IStandardCheckBox
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnRetry = New Ixleza.Controls.IStandardButton
        Me.BtnCleneniDPH = New Ixleza.Controls.IStandardButton
        Me.BtnPredkontace = New Ixleza.Controls.IStandardButton
        Me.Add_Polozka_Zbozi_Fill_Panel = New System.Windows.Forms.Panel
        Me.btnSerCisla = New Ixleza.Controls.IStandardButton
        Me.btnSetPevna = New Ixleza.Controls.IStandardButton
        Me.btnPriceHistory = New Ixleza.Controls.IStandardButton
        Me.chkMinusem = New Ixleza.Controls.IStandardCheckBox
        Me.btnNacenitRC = New Ixleza.Controls.IStandardButton
        Me.cboRefCena = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkVzdyPravidlem = New Ixleza.Controls.IStandardCheckBox
        Me.nmCenaNakupni = New Ixleza.Controls.INumericEditor
        Me.lblNC = New Ixleza.Controls.ILabel
        Me.CtlProductGroup1 = New Core.ctlProductGroup
        Me.txeZakukaDo = New Ixleza.Controls.ITextEditor
        Me.Label7 = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.CtlCeny1 = New IxleZa.Vydej.ctlCeny
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.btnPravidla = New Ixleza.Controls.IStandardButton
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.InfoLabel1 = New Core.InfoLabel
        Me.CtlVozidlo1 = New Ixleza.Partneri.ctlVozidlo
        CType(Me.ChkStaryKus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Add_Polozka_Zbozi_Fill_Panel.SuspendLayout()
        CType(Me.chkMinusem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRefCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVzdyPravidlem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCenaNakupni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txeZakukaDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(576, 225)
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
        'ChkStaryKus
        '
        Me.ChkStaryKus.AutoTranslate = True
        Me.ChkStaryKus.Location = New System.Drawing.Point(178, 330)
        Me.ChkStaryKus.Name = "ChkStaryKus"
        Me.ChkStaryKus.Size = New System.Drawing.Size(162, 19)
        Me.ChkStaryKus.TabIndex = 69
        Me.ChkStaryKus.Tag = "<LS:644#>"
        Me.ChkStaryKus.Text = "Zákazník vrátil starý kus"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(567, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 9
        Me.BtnStorno.Tag = "<LS:650#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(400, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 7
        Me.BtnOK.Tag = "<LS:648#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnRetry
        '
        Me.BtnRetry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRetry.AutoTranslate = True
        Me.BtnRetry.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.BtnRetry.DialogResult = System.Windows.Forms.DialogResult.Retry
        Me.BtnRetry.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnRetry.Location = New System.Drawing.Point(478, 10)
        Me.BtnRetry.Name = "BtnRetry"
        Me.BtnRetry.ShowOutline = False
        Me.BtnRetry.Size = New System.Drawing.Size(83, 25)
        Me.BtnRetry.TabIndex = 8
        Me.BtnRetry.Tag = "<LS:649#>"
        Me.BtnRetry.Text = "Uložit + nová"
        '
        'BtnCleneniDPH
        '
        Me.BtnCleneniDPH.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        Me.BtnCleneniDPH.Appearance = Appearance1
        Me.BtnCleneniDPH.AutoTranslate = True
        Me.BtnCleneniDPH.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.BtnCleneniDPH.Location = New System.Drawing.Point(115, 10)
        Me.BtnCleneniDPH.Name = "BtnCleneniDPH"
        Me.BtnCleneniDPH.ShowOutline = False
        Me.BtnCleneniDPH.Size = New System.Drawing.Size(98, 25)
        Me.BtnCleneniDPH.TabIndex = 372
        Me.BtnCleneniDPH.Tag = "<LS:647#>"
        Me.BtnCleneniDPH.Text = "Členění DPH"
        '
        'BtnPredkontace
        '
        Me.BtnPredkontace.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance22.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        Me.BtnPredkontace.Appearance = Appearance22
        Me.BtnPredkontace.AutoTranslate = True
        Me.BtnPredkontace.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.BtnPredkontace.Location = New System.Drawing.Point(13, 10)
        Me.BtnPredkontace.Name = "BtnPredkontace"
        Me.BtnPredkontace.ShowOutline = False
        Me.BtnPredkontace.Size = New System.Drawing.Size(98, 25)
        Me.BtnPredkontace.TabIndex = 371
        Me.BtnPredkontace.Tag = "<LS:646#>"
        Me.BtnPredkontace.Text = "Předkontace"
        '
        'Add_Polozka_Zbozi_Fill_Panel
        '
        Me.Add_Polozka_Zbozi_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.Add_Polozka_Zbozi_Fill_Panel.Controls.Add(Me.CtlVozidlo1)
        Me.Add_Polozka_Zbozi_Fill_Panel.Controls.Add(Me.btnSerCisla)
        Me.Add_Polozka_Zbozi_Fill_Panel.Controls.Add(Me.btnSetPevna)
        Me.Add_Polozka_Zbozi_Fill_Panel.Controls.Add(Me.btnPriceHistory)
        Me.Add_Polozka_Zbozi_Fill_Panel.Controls.Add(Me.chkMinusem)
        Me.Add_Polozka_Zbozi_Fill_Panel.Controls.Add(Me.btnNacenitRC)
        Me.Add_Polozka_Zbozi_Fill_Panel.Controls.Add(Me.cboRefCena)
        Me.Add_Polozka_Zbozi_Fill_Panel.Controls.Add(Me.chkVzdyPravidlem)
        Me.Add_Polozka_Zbozi_Fill_Panel.Controls.Add(Me.nmCenaNakupni)
        Me.Add_Polozka_Zbozi_Fill_Panel.Controls.Add(Me.lblNC)
        Me.Add_Polozka_Zbozi_Fill_Panel.Controls.Add(Me.CtlProductGroup1)
        Me.Add_Polozka_Zbozi_Fill_Panel.Controls.Add(Me.txeZakukaDo)
        Me.Add_Polozka_Zbozi_Fill_Panel.Controls.Add(Me.Label7)
        Me.Add_Polozka_Zbozi_Fill_Panel.Controls.Add(Me.UltraLabel2)
        Me.Add_Polozka_Zbozi_Fill_Panel.Controls.Add(Me.TxtPoznamka)
        Me.Add_Polozka_Zbozi_Fill_Panel.Controls.Add(Me.ChkStaryKus)
        Me.Add_Polozka_Zbozi_Fill_Panel.Controls.Add(Me.CtlCeny1)
        Me.Add_Polozka_Zbozi_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Polozka_Zbozi_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_Polozka_Zbozi_Fill_Panel.Location = New System.Drawing.Point(0, 22)
        Me.Add_Polozka_Zbozi_Fill_Panel.Name = "Add_Polozka_Zbozi_Fill_Panel"
        Me.Add_Polozka_Zbozi_Fill_Panel.Size = New System.Drawing.Size(649, 450)
        Me.Add_Polozka_Zbozi_Fill_Panel.TabIndex = 0
        '
        'btnSerCisla
        '
        Appearance2.Image = Global.IxleZa.Vydej.My.Resources.Resources.barcode_16
        Me.btnSerCisla.Appearance = Appearance2
        Me.btnSerCisla.AutoTranslate = True
        Me.btnSerCisla.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.btnSerCisla.Location = New System.Drawing.Point(59, 298)
        Me.btnSerCisla.Name = "btnSerCisla"
        Me.btnSerCisla.ShowOutline = False
        Me.btnSerCisla.Size = New System.Drawing.Size(113, 26)
        Me.btnSerCisla.TabIndex = 528
        Me.btnSerCisla.Tag = ""
        Me.btnSerCisla.Text = "Sériová čísla"
        '
        'btnSetPevna
        '
        Appearance3.Image = Global.IxleZa.Vydej.My.Resources.Resources.Save16
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.btnSetPevna.Appearance = Appearance3
        Me.btnSetPevna.AutoTranslate = True
        Me.btnSetPevna.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.btnSetPevna.Location = New System.Drawing.Point(359, 368)
        Me.btnSetPevna.Name = "btnSetPevna"
        Me.btnSetPevna.Padding = New System.Drawing.Size(5, 0)
        Me.btnSetPevna.ShowFocusRect = False
        Me.btnSetPevna.ShowOutline = False
        Me.btnSetPevna.Size = New System.Drawing.Size(176, 30)
        Me.btnSetPevna.TabIndex = 527
        Me.btnSetPevna.TabStop = False
        Me.btnSetPevna.Tag = ""
        Me.btnSetPevna.Text = "Uložit cenu k zákazníkovi"
        '
        'btnPriceHistory
        '
        Appearance4.Image = Global.IxleZa.Vydej.My.Resources.Resources.Info_161
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.btnPriceHistory.Appearance = Appearance4
        Me.btnPriceHistory.AutoTranslate = True
        Me.btnPriceHistory.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.btnPriceHistory.Location = New System.Drawing.Point(178, 368)
        Me.btnPriceHistory.Name = "btnPriceHistory"
        Me.btnPriceHistory.Padding = New System.Drawing.Size(5, 0)
        Me.btnPriceHistory.ShowFocusRect = False
        Me.btnPriceHistory.ShowOutline = False
        Me.btnPriceHistory.Size = New System.Drawing.Size(175, 30)
        Me.btnPriceHistory.TabIndex = 526
        Me.btnPriceHistory.TabStop = False
        Me.btnPriceHistory.Tag = ""
        Me.btnPriceHistory.Text = "Ukázat předchozí ceny"
        '
        'chkMinusem
        '
        Me.chkMinusem.AutoTranslate = True
        Me.chkMinusem.Location = New System.Drawing.Point(178, 68)
        Me.chkMinusem.Name = "chkMinusem"
        Me.chkMinusem.Size = New System.Drawing.Size(307, 19)
        Me.chkMinusem.TabIndex = 525
        Me.chkMinusem.Tag = ""
        Me.chkMinusem.Text = "Zavést položku mínusem (příjem na sklad)"
        '
        'btnNacenitRC
        '
        Me.btnNacenitRC.AutoTranslate = True
        Me.btnNacenitRC.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.btnNacenitRC.Location = New System.Drawing.Point(547, 87)
        Me.btnNacenitRC.Name = "btnNacenitRC"
        Me.btnNacenitRC.ShowOutline = False
        Me.btnNacenitRC.Size = New System.Drawing.Size(70, 25)
        Me.btnNacenitRC.TabIndex = 521
        Me.btnNacenitRC.TabStop = False
        Me.btnNacenitRC.Tag = ""
        Me.btnNacenitRC.Text = "Nacenit RC"
        '
        'cboRefCena
        '
        Me.cboRefCena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.cboRefCena.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cboRefCena.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboRefCena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboRefCena.Location = New System.Drawing.Point(260, 91)
        Me.cboRefCena.Name = "cboRefCena"
        Me.cboRefCena.Size = New System.Drawing.Size(225, 19)
        Me.cboRefCena.TabIndex = 523
        Me.cboRefCena.TabStop = False
        Me.cboRefCena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'chkVzdyPravidlem
        '
        Me.chkVzdyPravidlem.AutoTranslate = True
        Me.chkVzdyPravidlem.Location = New System.Drawing.Point(489, 91)
        Me.chkVzdyPravidlem.Name = "chkVzdyPravidlem"
        Me.chkVzdyPravidlem.Size = New System.Drawing.Size(57, 20)
        Me.chkVzdyPravidlem.TabIndex = 524
        Me.chkVzdyPravidlem.TabStop = False
        Me.chkVzdyPravidlem.Text = "Vždy"
        '
        'nmCenaNakupni
        '
        Me.nmCenaNakupni.AutoSize = False
        Me.nmCenaNakupni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmCenaNakupni.FormatString = "## ### ##0.00"
        Me.nmCenaNakupni.Location = New System.Drawing.Point(178, 91)
        Me.nmCenaNakupni.MaskInput = "nnnnnnnn.nn"
        Me.nmCenaNakupni.Name = "nmCenaNakupni"
        Me.nmCenaNakupni.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCenaNakupni.Size = New System.Drawing.Size(80, 19)
        Me.nmCenaNakupni.TabIndex = 520
        '
        'lblNC
        '
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblNC.Appearance = Appearance13
        Me.lblNC.AutoTranslate = True
        Me.lblNC.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblNC.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNC.Location = New System.Drawing.Point(4, 91)
        Me.lblNC.Name = "lblNC"
        Me.lblNC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNC.Size = New System.Drawing.Size(172, 19)
        Me.lblNC.TabIndex = 522
        Me.lblNC.Tag = ""
        Me.lblNC.Text = "Nákupní cena za MJ bez DPH:"
        '
        'CtlProductGroup1
        '
        Me.CtlProductGroup1.BackColor = System.Drawing.Color.Transparent
        Me.CtlProductGroup1.GetPodprodukt = True
        Me.CtlProductGroup1.IDDodavatel = -1
        Me.CtlProductGroup1.IDPodprodukt = -1
        Me.CtlProductGroup1.IDSklad = -1
        Me.CtlProductGroup1.IDSkupina = -1
        Me.CtlProductGroup1.isReadOnly = False
        Me.CtlProductGroup1.Location = New System.Drawing.Point(20, 10)
        Me.CtlProductGroup1.MinimumSize = New System.Drawing.Size(0, 55)
        Me.CtlProductGroup1.Name = "CtlProductGroup1"
        Me.CtlProductGroup1.Size = New System.Drawing.Size(597, 55)
        Me.CtlProductGroup1.TabIndex = 437
        Me.CtlProductGroup1.ViewAddButton = True
        Me.CtlProductGroup1.ViewEditButton = True
        Me.CtlProductGroup1.ViewFindButton = True
        '
        'txeZakukaDo
        '
        Appearance9.TextHAlignAsString = "Center"
        Me.txeZakukaDo.Appearance = Appearance9
        Me.txeZakukaDo.AutoSize = False
        Me.txeZakukaDo.AutoTranslate = True
        Me.txeZakukaDo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        EditorButton2.Key = "Set"
        EditorButton2.Text = "..."
        Me.txeZakukaDo.ButtonsRight.Add(EditorButton2)
        Me.txeZakukaDo.Enabled = False
        Me.txeZakukaDo.Location = New System.Drawing.Point(434, 330)
        Me.txeZakukaDo.Name = "txeZakukaDo"
        Me.txeZakukaDo.ReadOnly = True
        Me.txeZakukaDo.Size = New System.Drawing.Size(101, 20)
        Me.txeZakukaDo.TabIndex = 433
        Me.txeZakukaDo.Text = "12.12.2004"
        '
        'Label7
        '
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.Label7.Appearance = Appearance10
        Me.Label7.AutoTranslate = True
        Me.Label7.Location = New System.Drawing.Point(342, 330)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 20)
        Me.Label7.TabIndex = 434
        Me.Label7.Tag = "<LS:645#>"
        Me.Label7.Text = "Záruka do :"
        '
        'UltraLabel2
        '
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance11
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(20, 277)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(156, 20)
        Me.UltraLabel2.TabIndex = 432
        Me.UltraLabel2.Tag = "<LS:643#>"
        Me.UltraLabel2.Text = "Poznámka :"
        '
        'TxtPoznamka
        '
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.TxtPoznamka.Appearance = Appearance12
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.TxtPoznamka.Location = New System.Drawing.Point(178, 277)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(357, 47)
        Me.TxtPoznamka.TabIndex = 431
        Me.TxtPoznamka.TabStop = False
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'CtlCeny1
        '
        Me.CtlCeny1.AllowNegative = False
        Me.CtlCeny1.CenaMO = 0
        Me.CtlCeny1.IDMena = -1
        Me.CtlCeny1.IDMenaCizi = -1
        Me.CtlCeny1.Location = New System.Drawing.Point(17, 116)
        Me.CtlCeny1.Mnozstvi = 1
        Me.CtlCeny1.Name = "CtlCeny1"
        Me.CtlCeny1.Size = New System.Drawing.Size(625, 177)
        Me.CtlCeny1.TabIndex = 429
        Me.CtlCeny1.LogItemType = Core.NETCore.ChangeLog.Enums.RecordTypes.Doklady_Polozky
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.btnPravidla)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.BtnRetry)
        Me.Panel6.Controls.Add(Me.BtnCleneniDPH)
        Me.Panel6.Controls.Add(Me.BtnPredkontace)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 472)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(649, 44)
        Me.Panel6.TabIndex = 430
        '
        'btnPravidla
        '
        Me.btnPravidla.AutoTranslate = True
        Me.btnPravidla.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.btnPravidla.Location = New System.Drawing.Point(217, 10)
        Me.btnPravidla.Name = "btnPravidla"
        Me.btnPravidla.Size = New System.Drawing.Size(138, 25)
        Me.btnPravidla.TabIndex = 519
        Me.btnPravidla.TabStop = False
        Me.btnPravidla.Tag = ""
        Me.btnPravidla.Text = "Nastavení pravidel RC"
        '
        'UltraLabel7
        '
        Appearance1_1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1_1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1_1.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraLabel7.Appearance = Appearance1_1
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(649, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.infoConfirmation
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(649, 22)
        Me.InfoLabel1.TabIndex = 369
        Me.InfoLabel1.UnlockButton = False
        '
        'CtlVozidlo1
        '
        Me.CtlVozidlo1.Location = New System.Drawing.Point(178, 406)
        Me.CtlVozidlo1.Name = "CtlVozidlo1"
        Me.CtlVozidlo1.Size = New System.Drawing.Size(357, 23)
        Me.CtlVozidlo1.TabIndex = 529
        '
        'Add_Polozka_Zbozi
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(649, 516)
        Me.Controls.Add(Me.Add_Polozka_Zbozi_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.InfoLabel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Add_Polozka_Zbozi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Položka skladové výdejky - zboží"
        CType(Me.ChkStaryKus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Add_Polozka_Zbozi_Fill_Panel.ResumeLayout(False)
        Me.Add_Polozka_Zbozi_Fill_Panel.PerformLayout()
        CType(Me.chkMinusem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRefCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVzdyPravidlem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCenaNakupni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txeZakukaDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Add_Polozka_Zbozi_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents CtlCeny1 As ctlCeny
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents txeZakukaDo As Ixleza.Controls.ITextEditor
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents CtlProductGroup1 As Core.ctlProductGroup
    Friend WithEvents btnNacenitRC As Ixleza.Controls.IStandardButton
    Friend WithEvents cboRefCena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkVzdyPravidlem As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents nmCenaNakupni As Ixleza.Controls.INumericEditor
    Public WithEvents lblNC As Ixleza.Controls.ILabel
    Friend WithEvents btnPravidla As Ixleza.Controls.IStandardButton
    Friend WithEvents chkMinusem As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents btnSetPevna As Ixleza.Controls.IStandardButton
    Friend WithEvents btnPriceHistory As Ixleza.Controls.IStandardButton
    Friend WithEvents btnSerCisla As Ixleza.Controls.IStandardButton
    Friend WithEvents CtlVozidlo1 As Ixleza.Partneri.ctlVozidlo
End Class
End Namespace
