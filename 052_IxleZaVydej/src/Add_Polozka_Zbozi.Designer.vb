Partial Class Add_Polozka_Zbozi
#Disable Warning IDE1006 ' Naming Styles
Inherits Ixleza.Controls.IForm
#Enable Warning IDE1006 ' Naming Styles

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
Friend WithEvents Label7 As Ixleza.Controls.ILabel
Friend WithEvents txeZakukaDo As Ixleza.Controls.ITextEditor
Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
Friend WithEvents ChkStaryKus As Ixleza.Controls.IStandardCheckBox
Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
Friend WithEvents InfoLabel1 As Core.InfoLabel
Friend WithEvents BtnCleneniDPH As Ixleza.Controls.IStandardButton
Friend WithEvents BtnPredkontace As Ixleza.Controls.IStandardButton

'Required by the Windows Form Designer
Private components As System.ComponentModel.IContainer

'NOTE: The following procedure is required by the Windows Form Designer
'It can be modified using the Windows Form Designer.  
'Do not modify it using the code editor.
<System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponent()
    Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Set")
    Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_Polozka_Zbozi))
    Me.UltraLabel3 = New Ixleza.Controls.ILabel()
    Me.CtlCeny1 = New Ixleza.Vydej.ctlCeny()
    Me.txtAlternativniText = New Ixleza.Controls.ITextEditor()
    Me.ChkStaryKus = New Ixleza.Controls.IStandardCheckBox()
    Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
    Me.Label7 = New Ixleza.Controls.ILabel()
    Me.txeZakukaDo = New Ixleza.Controls.ITextEditor()
    Me.UltraLabel2 = New Ixleza.Controls.ILabel()
    Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
    Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
    Me.BtnStorno = New Ixleza.Controls.IStandardButton()
    Me.BtnOK = New Ixleza.Controls.IStandardButton()
    Me.BtnRetry = New Ixleza.Controls.IStandardButton()
    Me.BtnCleneniDPH = New Ixleza.Controls.IStandardButton()
    Me.BtnPredkontace = New Ixleza.Controls.IStandardButton()
    Me.pnContent = New System.Windows.Forms.Panel()
    Me.lblPD = New Ixleza.Controls.ILabel()
    Me.AX_Doklad1 = New Core.AX_Doklad()
    Me.chkMinusem = New Ixleza.Controls.IStandardCheckBox()
    Me.btnNacenitRC = New Ixleza.Controls.IStandardButton()
    Me.cboRefCena = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
    Me.chkVzdyPravidlem = New Ixleza.Controls.IStandardCheckBox()
    Me.nmCenaNakupni = New Ixleza.Controls.INumericEditor()
    Me.lblNC = New Ixleza.Controls.ILabel()
    Me.CtlProductGroup1 = New Core.ctlProductGroup()
    Me.Panel6 = New System.Windows.Forms.Panel()
    Me.btnPravidla = New Ixleza.Controls.IStandardButton()
    Me.UltraLabel7 = New Ixleza.Controls.ILabel()
    Me.InfoLabel1 = New Core.InfoLabel()
    Me.CtlVozidlo1 = New Ixleza.Partneri.ctlVozidlo()
    CType(Me.txtAlternativniText, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ChkStaryKus, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txeZakukaDo, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.pnContent.SuspendLayout()
    CType(Me.chkMinusem, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cboRefCena, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.chkVzdyPravidlem, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.nmCenaNakupni, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel6.SuspendLayout()
    Me.SuspendLayout()
    '
    'UltraLabel3
    '
    Appearance1.TextHAlignAsString = "Right"
    Appearance1.TextVAlignAsString = "Middle"
    Me.UltraLabel3.Appearance = Appearance1
    Me.UltraLabel3.AutoTranslate = True
    Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
    Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
    Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
    Me.UltraLabel3.Location = New System.Drawing.Point(20, 282)
    Me.UltraLabel3.Name = "UltraLabel3"
    Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.UltraLabel3.Size = New System.Drawing.Size(156, 20)
    Me.UltraLabel3.TabIndex = 432
    Me.UltraLabel3.Tag = "<LS:339#>"
    Me.UltraLabel3.Text = "Alternativní text pro tisk :"
    '
    'CtlCeny1
    '
    Me.CtlCeny1.AllowNegative = False
    Me.CtlCeny1.CenaMO = 0.0R
    Me.CtlCeny1.IDMena = -1
    Me.CtlCeny1.IDMenaCizi = -1
    Me.CtlCeny1.Location = New System.Drawing.Point(17, 115)
    Me.CtlCeny1.Mnozstvi = 1.0R
    Me.CtlCeny1.Name = "CtlCeny1"
    Me.CtlCeny1.Size = New System.Drawing.Size(625, 166)
    Me.CtlCeny1.TabIndex = 1
    Me.CtlCeny1.LogItemType = Core.NETCore.ChangeLog.Enums.RecordTypes.DokladPolozkaZbozi
    '
    'txtAlternativniText
    '
    Appearance2.BorderColor = System.Drawing.Color.Silver
    Me.txtAlternativniText.Appearance = Appearance2
    Me.txtAlternativniText.AutoSize = False
    Me.txtAlternativniText.AutoTranslate = True
    Me.txtAlternativniText.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Me.txtAlternativniText.Location = New System.Drawing.Point(178, 282)
    Me.txtAlternativniText.MaxLength = 80
    Me.txtAlternativniText.Name = "txtAlternativniText"
    Me.txtAlternativniText.Size = New System.Drawing.Size(368, 19)
    Me.txtAlternativniText.TabIndex = 3
    Me.txtAlternativniText.TabStop = False
    '
    'ChkStaryKus
    '
    Me.ChkStaryKus.AutoTranslate = True
    Me.ChkStaryKus.Location = New System.Drawing.Point(178, 357)
    Me.ChkStaryKus.Name = "ChkStaryKus"
    Me.ChkStaryKus.Size = New System.Drawing.Size(171, 20)
    Me.ChkStaryKus.TabIndex = 22
    Me.ChkStaryKus.TabStop = False
    Me.ChkStaryKus.Tag = "<LS:342#>"
    Me.ChkStaryKus.Text = "Zákazník vrátil starý kus"
    Me.ChkStaryKus.Visible = False
    '
    'TxtPoznamka
    '
    Appearance3.BorderColor = System.Drawing.Color.Silver
    Me.TxtPoznamka.Appearance = Appearance3
    Me.TxtPoznamka.AutoTranslate = True
    Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Me.TxtPoznamka.Location = New System.Drawing.Point(178, 304)
    Me.TxtPoznamka.Multiline = True
    Me.TxtPoznamka.Name = "TxtPoznamka"
    Me.TxtPoznamka.Size = New System.Drawing.Size(368, 47)
    Me.TxtPoznamka.TabIndex = 4
    Me.TxtPoznamka.TabStop = False
    Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'Label7
    '
    Appearance4.TextHAlignAsString = "Right"
    Appearance4.TextVAlignAsString = "Middle"
    Me.Label7.Appearance = Appearance4
    Me.Label7.AutoTranslate = True
    Me.Label7.Location = New System.Drawing.Point(342, 357)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(86, 20)
    Me.Label7.TabIndex = 111
    Me.Label7.Tag = "<LS:343#>"
    Me.Label7.Text = "Záruka do :"
    '
    'txeZakukaDo
    '
    Appearance6.TextHAlignAsString = "Center"
    Me.txeZakukaDo.Appearance = Appearance6
    Me.txeZakukaDo.AutoSize = False
    Me.txeZakukaDo.AutoTranslate = True
    Me.txeZakukaDo.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
    EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3DWhenSelected
    EditorButton1.Key = "Set"
    EditorButton1.Text = "..."
    Me.txeZakukaDo.ButtonsRight.Add(EditorButton1)
    Me.txeZakukaDo.Enabled = False
    Me.txeZakukaDo.Location = New System.Drawing.Point(434, 357)
    Me.txeZakukaDo.Name = "txeZakukaDo"
    Me.txeZakukaDo.ReadOnly = True
    Me.txeZakukaDo.Size = New System.Drawing.Size(112, 20)
    Me.txeZakukaDo.TabIndex = 23
    Me.txeZakukaDo.TabStop = False
    Me.txeZakukaDo.Text = "12.12.2004"
    '
    'UltraLabel2
    '
    Appearance7.TextHAlignAsString = "Right"
    Appearance7.TextVAlignAsString = "Middle"
    Me.UltraLabel2.Appearance = Appearance7
    Me.UltraLabel2.AutoTranslate = True
    Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
    Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
    Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
    Me.UltraLabel2.Location = New System.Drawing.Point(20, 304)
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
    Me.pnContent.Controls.Add(Me.CtlVozidlo1)
    Me.pnContent.Controls.Add(Me.lblPD)
    Me.pnContent.Controls.Add(Me.AX_Doklad1)
    Me.pnContent.Controls.Add(Me.chkMinusem)
    Me.pnContent.Controls.Add(Me.btnNacenitRC)
    Me.pnContent.Controls.Add(Me.cboRefCena)
    Me.pnContent.Controls.Add(Me.chkVzdyPravidlem)
    Me.pnContent.Controls.Add(Me.nmCenaNakupni)
    Me.pnContent.Controls.Add(Me.lblNC)
    Me.pnContent.Controls.Add(Me.UltraLabel3)
    Me.pnContent.Controls.Add(Me.CtlCeny1)
    Me.pnContent.Controls.Add(Me.txtAlternativniText)
    Me.pnContent.Controls.Add(Me.CtlProductGroup1)
    Me.pnContent.Controls.Add(Me.UltraLabel2)
    Me.pnContent.Controls.Add(Me.ChkStaryKus)
    Me.pnContent.Controls.Add(Me.txeZakukaDo)
    Me.pnContent.Controls.Add(Me.TxtPoznamka)
    Me.pnContent.Controls.Add(Me.Label7)
    Me.pnContent.Cursor = System.Windows.Forms.Cursors.Default
    Me.pnContent.Dock = System.Windows.Forms.DockStyle.Fill
    Me.pnContent.Location = New System.Drawing.Point(0, 22)
    Me.pnContent.Name = "pnContent"
    Me.pnContent.Padding = New System.Windows.Forms.Padding(15)
    Me.pnContent.Size = New System.Drawing.Size(655, 452)
    Me.pnContent.TabIndex = 0
    '
    'lblPD
    '
    Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
    Appearance9.TextHAlignAsString = "Right"
    Appearance9.TextVAlignAsString = "Middle"
    Me.lblPD.Appearance = Appearance9
    Me.lblPD.AutoTranslate = True
    Me.lblPD.Location = New System.Drawing.Point(18, 383)
    Me.lblPD.Name = "lblPD"
    Me.lblPD.Size = New System.Drawing.Size(154, 26)
    Me.lblPD.TabIndex = 533
    Me.lblPD.Tag = ""
    Me.lblPD.Text = "Původní doklad:"
    '
    'AX_Doklad1
    '
    Me.AX_Doklad1.BackColor = System.Drawing.Color.Transparent
    Me.AX_Doklad1.BackColor_Label = System.Drawing.Color.White
    Me.AX_Doklad1.ForeColor_Label = System.Drawing.SystemColors.ControlText
    Me.AX_Doklad1.Format = Core.AX_Doklad.AXFormat.Vydane_FV
    Me.AX_Doklad1.IDDoklad = -1
    Me.AX_Doklad1.IDKontakt = -1
    Me.AX_Doklad1.IsReadOnly = False
    Me.AX_Doklad1.Location = New System.Drawing.Point(178, 383)
    Me.AX_Doklad1.Name = "AX_Doklad1"
    Me.AX_Doklad1.Size = New System.Drawing.Size(368, 26)
    Me.AX_Doklad1.TabIndex = 532
    Me.AX_Doklad1.VeiwPrijateDoklady = True
    Me.AX_Doklad1.View_ClearButton = False
    Me.AX_Doklad1.View_EditButton = True
    Me.AX_Doklad1.View_GetButton = False
    Me.AX_Doklad1.View_StavUhrady = True
    Me.AX_Doklad1.ViewFactoring = True
    Me.AX_Doklad1.ViewInterniDoklady = True
    Me.AX_Doklad1.ViewPrijateDodaciListy = CType(-1, Core.GrmGetDoklady.ZobrazeniDodacichListu)
    Me.AX_Doklad1.ViewStavUhrady = CType(-1, Core.NETCore.Doklady.Vydane.Enums.StavUhrady)
    Me.AX_Doklad1.ViewVydaneDoklady = True
    Me.AX_Doklad1.ViewZapocty = True
    '
    'chkMinusem
    '
    Me.chkMinusem.AutoTranslate = True
    Me.chkMinusem.Location = New System.Drawing.Point(181, 71)
    Me.chkMinusem.Name = "chkMinusem"
    Me.chkMinusem.Size = New System.Drawing.Size(307, 19)
    Me.chkMinusem.TabIndex = 531
    Me.chkMinusem.TabStop = False
    Me.chkMinusem.Tag = ""
    Me.chkMinusem.Text = "Zavést položku mínusem (příjem na sklad)"
    '
    'btnNacenitRC
    '
    Me.btnNacenitRC.AutoTranslate = True
    Me.btnNacenitRC.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3DWhenSelected
    Me.btnNacenitRC.Location = New System.Drawing.Point(550, 90)
    Me.btnNacenitRC.Name = "btnNacenitRC"
    Me.btnNacenitRC.ShowOutline = False
    Me.btnNacenitRC.Size = New System.Drawing.Size(70, 25)
    Me.btnNacenitRC.TabIndex = 527
    Me.btnNacenitRC.TabStop = False
    Me.btnNacenitRC.Tag = ""
    Me.btnNacenitRC.Text = "Nacenit RC"
    '
    'cboRefCena
    '
    Me.cboRefCena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Me.cboRefCena.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3DWhenSelected
    Me.cboRefCena.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.StandardInsetBorder
    Me.cboRefCena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
    Me.cboRefCena.Location = New System.Drawing.Point(263, 94)
    Me.cboRefCena.Name = "cboRefCena"
    Me.cboRefCena.Size = New System.Drawing.Size(225, 19)
    Me.cboRefCena.TabIndex = 529
    Me.cboRefCena.TabStop = False
    Me.cboRefCena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'chkVzdyPravidlem
    '
    Me.chkVzdyPravidlem.AutoTranslate = True
    Me.chkVzdyPravidlem.Location = New System.Drawing.Point(492, 94)
    Me.chkVzdyPravidlem.Name = "chkVzdyPravidlem"
    Me.chkVzdyPravidlem.Size = New System.Drawing.Size(57, 20)
    Me.chkVzdyPravidlem.TabIndex = 530
    Me.chkVzdyPravidlem.TabStop = False
    Me.chkVzdyPravidlem.Text = "Vždy"
    '
    'nmCenaNakupni
    '
    Me.nmCenaNakupni.AutoSize = False
    Me.nmCenaNakupni.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
    Me.nmCenaNakupni.FormatString = "## ### ##0.00"
    Me.nmCenaNakupni.Location = New System.Drawing.Point(180, 94)
    Me.nmCenaNakupni.MaskInput = "nnnnnnnn.nn"
    Me.nmCenaNakupni.Name = "nmCenaNakupni"
    Me.nmCenaNakupni.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    Me.nmCenaNakupni.Size = New System.Drawing.Size(81, 19)
    Me.nmCenaNakupni.TabIndex = 526
    Me.nmCenaNakupni.TabStop = False
    '
    'lblNC
    '
    Appearance10.ImageVAlign = Infragistics.Win.VAlign.Middle
    Appearance10.TextHAlignAsString = "Right"
    Appearance10.TextVAlignAsString = "Middle"
    Me.lblNC.Appearance = Appearance10
    Me.lblNC.AutoTranslate = True
    Me.lblNC.BackColorInternal = System.Drawing.Color.Transparent
    Me.lblNC.Cursor = System.Windows.Forms.Cursors.Default
    Me.lblNC.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblNC.Location = New System.Drawing.Point(7, 94)
    Me.lblNC.Name = "lblNC"
    Me.lblNC.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.lblNC.Size = New System.Drawing.Size(167, 19)
    Me.lblNC.TabIndex = 528
    Me.lblNC.Tag = ""
    Me.lblNC.Text = "Nákupní cena za MJ bez DPH:"
    '
    'CtlProductGroup1
    '
    Me.CtlProductGroup1.BackColor = System.Drawing.Color.Transparent
    Me.CtlProductGroup1.Dock = System.Windows.Forms.DockStyle.Top
    Me.CtlProductGroup1.GetPodprodukt = True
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
    Me.Panel6.Location = New System.Drawing.Point(0, 474)
    Me.Panel6.Name = "Panel6"
    Me.Panel6.Size = New System.Drawing.Size(655, 44)
    Me.Panel6.TabIndex = 1
    '
    'btnPravidla
    '
    Me.btnPravidla.AutoTranslate = True
    Me.btnPravidla.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3DWhenSelected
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
    Appearance8.BackColor = System.Drawing.Color.DeepSkyBlue
    Appearance8.BackColor2 = System.Drawing.Color.SteelBlue
    Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.UltraLabel7.Appearance = Appearance8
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
    Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Information
    Me.InfoLabel1.Location = New System.Drawing.Point(0, 0)
    Me.InfoLabel1.Name = "InfoLabel1"
    Me.InfoLabel1.Size = New System.Drawing.Size(655, 22)
    Me.InfoLabel1.TabIndex = 368
    Me.InfoLabel1.TabStop = False
    Me.InfoLabel1.UnlockButton = False
    '
    'CtlVozidlo1
    '
    Me.CtlVozidlo1.Location = New System.Drawing.Point(178, 415)
    Me.CtlVozidlo1.Name = "CtlVozidlo1"
    Me.CtlVozidlo1.Size = New System.Drawing.Size(368, 24)
    Me.CtlVozidlo1.TabIndex = 534
    '
    'Add_Polozka_Zbozi
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.BackColor = System.Drawing.Color.WhiteSmoke
    Me.CancelButton = Me.BtnStorno
    Me.ClientSize = New System.Drawing.Size(655, 518)
    Me.Controls.Add(Me.pnContent)
    Me.Controls.Add(Me.Panel6)
    Me.Controls.Add(Me.InfoLabel1)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.KeyPreview = True
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "Add_Polozka_Zbozi"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Tag = "<LS:338#>"
    Me.Text = "Položka dokladu - zboží"
    CType(Me.txtAlternativniText, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ChkStaryKus, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txeZakukaDo, System.ComponentModel.ISupportInitialize).EndInit()
    Me.pnContent.ResumeLayout(False)
    Me.pnContent.PerformLayout()
    CType(Me.chkMinusem, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cboRefCena, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.chkVzdyPravidlem, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.nmCenaNakupni, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel6.ResumeLayout(False)
    Me.ResumeLayout(False)

End Sub

Friend WithEvents CtlVozidlo1 As Ixleza.Partneri.ctlVozidlo
Friend WithEvents pnContent As System.Windows.Forms.Panel
Friend WithEvents Panel6 As System.Windows.Forms.Panel
Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
Friend WithEvents CtlCeny1 As Ixleza.Vydej.ctlCeny
Friend WithEvents CtlProductGroup1 As Core.ctlProductGroup
Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
Friend WithEvents txtAlternativniText As Ixleza.Controls.ITextEditor
Friend WithEvents chkMinusem As Ixleza.Controls.IStandardCheckBox
Friend WithEvents btnNacenitRC As Ixleza.Controls.IStandardButton
Friend WithEvents cboRefCena As Infragistics.Win.UltraWinEditors.UltraComboEditor
Friend WithEvents chkVzdyPravidlem As Ixleza.Controls.IStandardCheckBox
Friend WithEvents nmCenaNakupni As Ixleza.Controls.INumericEditor
Public WithEvents lblNC As Ixleza.Controls.ILabel
Friend WithEvents btnPravidla As Ixleza.Controls.IStandardButton
Friend WithEvents lblPD As Ixleza.Controls.ILabel
Friend WithEvents AX_Doklad1 As Core.AX_Doklad

End Class
