<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_Polozka_Sleva
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Button1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_Polozka_Sleva))
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.nmDPHProcenta = New Ixleza.Controls.INumericEditor()
        Me.TxtDuvodSlevy = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.SlevaBezDPH = New Ixleza.Controls.INumericEditor()
        Me.lblMena0 = New Ixleza.Controls.ILabel()
        Me.lblCenaMJ = New Ixleza.Controls.ILabel()
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.lblMenaPr0 = New Ixleza.Controls.ILabel()
        Me.SlevasDPH = New Ixleza.Controls.INumericEditor()
        Me.lblDPHSazba = New Ixleza.Controls.ILabel()
        Me.cboSazbaDPH = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.BtnCancel = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnCleneniDPH = New Ixleza.Controls.IStandardButton()
        Me.BtnPredkontace = New Ixleza.Controls.IStandardButton()
        Me.Add_Polozka_Sleva_Fill_Panel = New System.Windows.Forms.Panel()
        Me.lblBonusPointsAvailable = New Ixleza.Controls.ILabel()
        Me.nmBonusPoints = New Ixleza.Controls.INumericEditor()
        Me.OptSlevaJinaSleva = New Ixleza.Controls.IStandardOption()
        Me.OptSlevaBody = New Ixleza.Controls.IStandardOption()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.InfoLabel1 = New Core.InfoLabel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        CType(Me.nmDPHProcenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDuvodSlevy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SlevaBezDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SlevasDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSazbaDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Add_Polozka_Sleva_Fill_Panel.SuspendLayout()
        CType(Me.nmBonusPoints, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraLabel2
        '
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance3
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(526, 84)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(20, 18)
        Me.UltraLabel2.TabIndex = 422
        Me.UltraLabel2.Text = "%"
        '
        'nmDPHProcenta
        '
        Me.nmDPHProcenta.AutoSize = False
        Me.nmDPHProcenta.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmDPHProcenta.FormatString = "## ### ##0.00"
        Me.nmDPHProcenta.Location = New System.Drawing.Point(478, 82)
        Me.nmDPHProcenta.MaskInput = "-nnnnnnnn.nn"
        Me.nmDPHProcenta.Name = "nmDPHProcenta"
        Me.nmDPHProcenta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmDPHProcenta.Size = New System.Drawing.Size(42, 20)
        Me.nmDPHProcenta.TabIndex = 421
        '
        'TxtDuvodSlevy
        '
        Me.TxtDuvodSlevy.AutoSize = False
        Me.TxtDuvodSlevy.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Appearance1.Image = Global.IxleZa.Vydej.My.Resources.Resources.Options_16
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Button1.Appearance = Appearance1
        Button1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Button1.Key = "Get"
        Me.TxtDuvodSlevy.ButtonsRight.Add(Button1)
        Me.TxtDuvodSlevy.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.TxtDuvodSlevy.Location = New System.Drawing.Point(158, 16)
        Me.TxtDuvodSlevy.Name = "TxtDuvodSlevy"
        Me.TxtDuvodSlevy.Size = New System.Drawing.Size(362, 20)
        Me.TxtDuvodSlevy.TabIndex = 2
        '
        'SlevaBezDPH
        '
        Me.SlevaBezDPH.AutoSize = False
        Me.SlevaBezDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.SlevaBezDPH.FormatString = "## ### ##0.00"
        Me.SlevaBezDPH.Location = New System.Drawing.Point(158, 60)
        Me.SlevaBezDPH.MaskInput = "nnnnnnnn.nn"
        Me.SlevaBezDPH.Name = "SlevaBezDPH"
        Me.SlevaBezDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.SlevaBezDPH.Size = New System.Drawing.Size(89, 20)
        Me.SlevaBezDPH.TabIndex = 4
        '
        'lblMena0
        '
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblMena0.Appearance = Appearance2
        Me.lblMena0.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena0.Location = New System.Drawing.Point(250, 60)
        Me.lblMena0.Name = "lblMena0"
        Me.lblMena0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena0.Size = New System.Drawing.Size(28, 20)
        Me.lblMena0.TabIndex = 48
        Me.lblMena0.Text = "---"
        '
        'lblCenaMJ
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.lblCenaMJ.Appearance = Appearance4
        Me.lblCenaMJ.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaMJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaMJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaMJ.Location = New System.Drawing.Point(16, 60)
        Me.lblCenaMJ.Name = "lblCenaMJ"
        Me.lblCenaMJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaMJ.Size = New System.Drawing.Size(140, 20)
        Me.lblCenaMJ.TabIndex = 37
        Me.lblCenaMJ.Tag = "<LS:307#>"
        Me.lblCenaMJ.Text = "Sleva (bez DPH) :"
        '
        'Label9
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label9.Appearance = Appearance5
        Me.Label9.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(16, 104)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(140, 20)
        Me.Label9.TabIndex = 56
        Me.Label9.Tag = "<LS:309#>"
        Me.Label9.Text = "Sleva (s DPH) :"
        '
        'lblMenaPr0
        '
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance6.TextHAlignAsString = "Left"
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblMenaPr0.Appearance = Appearance6
        Me.lblMenaPr0.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMenaPr0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMenaPr0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMenaPr0.Location = New System.Drawing.Point(250, 104)
        Me.lblMenaPr0.Name = "lblMenaPr0"
        Me.lblMenaPr0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMenaPr0.Size = New System.Drawing.Size(28, 20)
        Me.lblMenaPr0.TabIndex = 58
        Me.lblMenaPr0.Text = "---"
        '
        'SlevasDPH
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Me.SlevasDPH.Appearance = Appearance7
        Me.SlevasDPH.AutoSize = False
        Me.SlevasDPH.BackColor = System.Drawing.Color.Transparent
        Me.SlevasDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.SlevasDPH.FormatString = "## ### ##0.00"
        Me.SlevasDPH.Location = New System.Drawing.Point(158, 104)
        Me.SlevasDPH.MaskInput = "nnnnnnnn.nn"
        Me.SlevasDPH.Name = "SlevasDPH"
        Me.SlevasDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.SlevasDPH.ReadOnly = True
        Me.SlevasDPH.Size = New System.Drawing.Size(90, 20)
        Me.SlevasDPH.TabIndex = 57
        '
        'lblDPHSazba
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.lblDPHSazba.Appearance = Appearance8
        Me.lblDPHSazba.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDPHSazba.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDPHSazba.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDPHSazba.Location = New System.Drawing.Point(16, 82)
        Me.lblDPHSazba.Name = "lblDPHSazba"
        Me.lblDPHSazba.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDPHSazba.Size = New System.Drawing.Size(140, 20)
        Me.lblDPHSazba.TabIndex = 46
        Me.lblDPHSazba.Tag = "<LS:308#>"
        Me.lblDPHSazba.Text = " Sazba DPH :"
        '
        'cboSazbaDPH
        '
        Me.cboSazbaDPH.AutoSize = False
        Me.cboSazbaDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.cboSazbaDPH.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboSazbaDPH.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboSazbaDPH.Location = New System.Drawing.Point(158, 82)
        Me.cboSazbaDPH.Name = "cboSazbaDPH"
        Me.cboSazbaDPH.Size = New System.Drawing.Size(316, 20)
        Me.cboSazbaDPH.TabIndex = 10
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(483, 10)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.ShowOutline = False
        Me.BtnCancel.Size = New System.Drawing.Size(72, 25)
        Me.BtnCancel.TabIndex = 6
        Me.BtnCancel.Tag = "<LS:314#>"
        Me.BtnCancel.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(405, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 5
        Me.BtnOK.Tag = "<LS:313#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnCleneniDPH
        '
        Me.BtnCleneniDPH.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCleneniDPH.Location = New System.Drawing.Point(102, 10)
        Me.BtnCleneniDPH.Name = "BtnCleneniDPH"
        Me.BtnCleneniDPH.ShowOutline = False
        Me.BtnCleneniDPH.Size = New System.Drawing.Size(84, 25)
        Me.BtnCleneniDPH.TabIndex = 372
        Me.BtnCleneniDPH.Tag = "<LS:312#>"
        Me.BtnCleneniDPH.Text = "Členění DPH"
        '
        'BtnPredkontace
        '
        Me.BtnPredkontace.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnPredkontace.Location = New System.Drawing.Point(12, 10)
        Me.BtnPredkontace.Name = "BtnPredkontace"
        Me.BtnPredkontace.ShowOutline = False
        Me.BtnPredkontace.Size = New System.Drawing.Size(84, 25)
        Me.BtnPredkontace.TabIndex = 371
        Me.BtnPredkontace.Tag = "<LS:311#>"
        Me.BtnPredkontace.Text = "Předkontace"
        '
        'Add_Polozka_Sleva_Fill_Panel
        '
        Me.Add_Polozka_Sleva_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.Add_Polozka_Sleva_Fill_Panel.Controls.Add(Me.lblBonusPointsAvailable)
        Me.Add_Polozka_Sleva_Fill_Panel.Controls.Add(Me.nmBonusPoints)
        Me.Add_Polozka_Sleva_Fill_Panel.Controls.Add(Me.OptSlevaJinaSleva)
        Me.Add_Polozka_Sleva_Fill_Panel.Controls.Add(Me.OptSlevaBody)
        Me.Add_Polozka_Sleva_Fill_Panel.Controls.Add(Me.TxtPoznamka)
        Me.Add_Polozka_Sleva_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.Add_Polozka_Sleva_Fill_Panel.Controls.Add(Me.UltraLabel2)
        Me.Add_Polozka_Sleva_Fill_Panel.Controls.Add(Me.nmDPHProcenta)
        Me.Add_Polozka_Sleva_Fill_Panel.Controls.Add(Me.TxtDuvodSlevy)
        Me.Add_Polozka_Sleva_Fill_Panel.Controls.Add(Me.cboSazbaDPH)
        Me.Add_Polozka_Sleva_Fill_Panel.Controls.Add(Me.SlevaBezDPH)
        Me.Add_Polozka_Sleva_Fill_Panel.Controls.Add(Me.lblDPHSazba)
        Me.Add_Polozka_Sleva_Fill_Panel.Controls.Add(Me.lblMena0)
        Me.Add_Polozka_Sleva_Fill_Panel.Controls.Add(Me.SlevasDPH)
        Me.Add_Polozka_Sleva_Fill_Panel.Controls.Add(Me.lblCenaMJ)
        Me.Add_Polozka_Sleva_Fill_Panel.Controls.Add(Me.lblMenaPr0)
        Me.Add_Polozka_Sleva_Fill_Panel.Controls.Add(Me.Label9)
        Me.Add_Polozka_Sleva_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Polozka_Sleva_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_Polozka_Sleva_Fill_Panel.Location = New System.Drawing.Point(0, 22)
        Me.Add_Polozka_Sleva_Fill_Panel.Name = "Add_Polozka_Sleva_Fill_Panel"
        Me.Add_Polozka_Sleva_Fill_Panel.Size = New System.Drawing.Size(564, 218)
        Me.Add_Polozka_Sleva_Fill_Panel.TabIndex = 0
        '
        'lblBonusPointsAvailable
        '
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblBonusPointsAvailable.Appearance = Appearance9
        Me.lblBonusPointsAvailable.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblBonusPointsAvailable.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBonusPointsAvailable.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBonusPointsAvailable.Location = New System.Drawing.Point(250, 38)
        Me.lblBonusPointsAvailable.Name = "lblBonusPointsAvailable"
        Me.lblBonusPointsAvailable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBonusPointsAvailable.Size = New System.Drawing.Size(270, 20)
        Me.lblBonusPointsAvailable.TabIndex = 427
        Me.lblBonusPointsAvailable.Text = "---"
        '
        'nmBonusPoints
        '
        Me.nmBonusPoints.AutoSize = False
        Me.nmBonusPoints.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmBonusPoints.FormatString = "#0.00"
        Me.nmBonusPoints.Location = New System.Drawing.Point(158, 38)
        Me.nmBonusPoints.MaskInput = "nnnnnnn.nn"
        Me.nmBonusPoints.Name = "nmBonusPoints"
        Me.nmBonusPoints.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmBonusPoints.Size = New System.Drawing.Size(89, 20)
        Me.nmBonusPoints.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmBonusPoints.TabIndex = 3
        '
        'OptSlevaJinaSleva
        '
        Me.OptSlevaJinaSleva.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptSlevaJinaSleva.Location = New System.Drawing.Point(12, 16)
        Me.OptSlevaJinaSleva.Name = "OptSlevaJinaSleva"
        Me.OptSlevaJinaSleva.Size = New System.Drawing.Size(142, 20)
        Me.OptSlevaJinaSleva.TabIndex = 0
        Me.OptSlevaJinaSleva.TabStop = True
        Me.OptSlevaJinaSleva.Tag = "<LS:1200#>"
        Me.OptSlevaJinaSleva.Text = "Jiná sleva:"
        Me.OptSlevaJinaSleva.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptSlevaJinaSleva.UseVisualStyleBackColor = True
        '
        'OptSlevaBody
        '
        Me.OptSlevaBody.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptSlevaBody.Location = New System.Drawing.Point(12, 38)
        Me.OptSlevaBody.Name = "OptSlevaBody"
        Me.OptSlevaBody.Size = New System.Drawing.Size(142, 20)
        Me.OptSlevaBody.TabIndex = 1
        Me.OptSlevaBody.TabStop = True
        Me.OptSlevaBody.Tag = "<LS:1201#>"
        Me.OptSlevaBody.Text = "Sleva za body:"
        Me.OptSlevaBody.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptSlevaBody.UseVisualStyleBackColor = True
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(158, 127)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(362, 39)
        Me.TxtPoznamka.TabIndex = 0
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance10.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance10
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(16, 127)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(140, 20)
        Me.UltraLabel1.TabIndex = 423
        Me.UltraLabel1.Tag = "<LS:1046#>"
        Me.UltraLabel1.Text = "Poznámka:"
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Prominent
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(564, 22)
        Me.InfoLabel1.TabIndex = 370
        Me.InfoLabel1.UnlockButton = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnCleneniDPH)
        Me.Panel6.Controls.Add(Me.BtnCancel)
        Me.Panel6.Controls.Add(Me.BtnPredkontace)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 240)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(564, 44)
        Me.Panel6.TabIndex = 430
        '
        'UltraLabel7
        '
        Appearance11.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance11.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance11
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(564, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Add_Polozka_Sleva
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(564, 284)
        Me.Controls.Add(Me.Add_Polozka_Sleva_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.InfoLabel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Add_Polozka_Sleva"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:304#>"
        Me.Text = "Položka dokladu - sleva"
        CType(Me.nmDPHProcenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDuvodSlevy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SlevaBezDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SlevasDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSazbaDPH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Add_Polozka_Sleva_Fill_Panel.ResumeLayout(False)
        Me.Add_Polozka_Sleva_Fill_Panel.PerformLayout()
        CType(Me.nmBonusPoints, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Add_Polozka_Sleva_Fill_Panel As System.Windows.Forms.Panel
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents nmDPHProcenta As Ixleza.Controls.INumericEditor
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents OptSlevaJinaSleva As Ixleza.Controls.IStandardOption
    Friend WithEvents OptSlevaBody As Ixleza.Controls.IStandardOption
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents nmBonusPoints As Ixleza.Controls.INumericEditor
    Public WithEvents lblBonusPointsAvailable As Ixleza.Controls.ILabel
    Public WithEvents lblMenaPr0 As Ixleza.Controls.ILabel
    Public WithEvents Label9 As Ixleza.Controls.ILabel
    Public WithEvents lblDPHSazba As Ixleza.Controls.ILabel
    Public WithEvents cboSazbaDPH As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents lblMena0 As Ixleza.Controls.ILabel
    Public WithEvents lblCenaMJ As Ixleza.Controls.ILabel
    Friend WithEvents SlevasDPH As Ixleza.Controls.INumericEditor
    Friend WithEvents SlevaBezDPH As Ixleza.Controls.INumericEditor
    Public WithEvents TxtDuvodSlevy As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnCleneniDPH As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnPredkontace As Ixleza.Controls.IStandardButton
End Class
