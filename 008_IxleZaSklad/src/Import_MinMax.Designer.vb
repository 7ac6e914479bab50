<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Import_MinMax
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Refresh")
        Appearance8 = New Infragistics.Win.Appearance
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Open")
        Appearance9 = New Infragistics.Win.Appearance
        Appearance11 = New Infragistics.Win.Appearance
        Appearance12 = New Infragistics.Win.Appearance
        Appearance13 = New Infragistics.Win.Appearance
        Appearance10 = New Infragistics.Win.Appearance
        Appearance2 = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Import_MinMax))
        Me.pnImportedData = New System.Windows.Forms.Panel()
        Me.UPGTotal = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.lblImportInfo = New Ixleza.Controls.ILabel()
        Me.cboSklad = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.optNaSkupinu = New Ixleza.Controls.IStandardOption()
        Me.optNaDodavatele = New Ixleza.Controls.IStandardOption()
        Me.chkSkladKarty = New Ixleza.Controls.IStandardCheckBox()
        Me.cboDodavatel = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cbo_CisloSkupiny = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.cbo_Vyrobce = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CtlDataSource1 = New Core.ctlDataSource()
        Me.cbo_Minimum = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.Label16 = New Ixleza.Controls.ILabel()
        Me.cbo_Maximum = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.BtnStart = New Ixleza.Controls.IStandardButton()
        Me.pnButtons = New System.Windows.Forms.Panel()
        Me.btnStop = New Ixleza.Controls.IStandardButton()
        Me.btnCancel = New Ixleza.Controls.IStandardButton()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.chkLockMinMax = New Ixleza.Controls.IStandardCheckBox()
        Me.pnImportedData.SuspendLayout()
        CType(Me.cboSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSkladKarty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_CisloSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Vyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Minimum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Maximum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnButtons.SuspendLayout()
        CType(Me.chkLockMinMax, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnImportedData
        '
        Me.pnImportedData.BackColor = System.Drawing.SystemColors.Control
        Me.pnImportedData.Controls.Add(Me.chkLockMinMax)
        Me.pnImportedData.Controls.Add(Me.UPGTotal)
        Me.pnImportedData.Controls.Add(Me.lblImportInfo)
        Me.pnImportedData.Controls.Add(Me.cboSklad)
        Me.pnImportedData.Controls.Add(Me.UltraLabel1)
        Me.pnImportedData.Controls.Add(Me.optNaSkupinu)
        Me.pnImportedData.Controls.Add(Me.optNaDodavatele)
        Me.pnImportedData.Controls.Add(Me.chkSkladKarty)
        Me.pnImportedData.Controls.Add(Me.cboDodavatel)
        Me.pnImportedData.Controls.Add(Me.cbo_CisloSkupiny)
        Me.pnImportedData.Controls.Add(Me.UltraLabel8)
        Me.pnImportedData.Controls.Add(Me.cbo_Vyrobce)
        Me.pnImportedData.Controls.Add(Me.CtlDataSource1)
        Me.pnImportedData.Controls.Add(Me.cbo_Minimum)
        Me.pnImportedData.Controls.Add(Me.UltraLabel5)
        Me.pnImportedData.Controls.Add(Me.Label16)
        Me.pnImportedData.Controls.Add(Me.cbo_Maximum)
        Me.pnImportedData.Controls.Add(Me.UltraLabel2)
        Me.pnImportedData.Controls.Add(Me.UltraLabel4)
        Me.pnImportedData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnImportedData.Location = New System.Drawing.Point(0, 35)
        Me.pnImportedData.Name = "pnImportedData"
        Me.pnImportedData.Padding = New System.Windows.Forms.Padding(15)
        Me.pnImportedData.Size = New System.Drawing.Size(695, 335)
        Me.pnImportedData.TabIndex = 251
        '
        'UPGTotal
        '
        Me.UPGTotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Me.UPGTotal.Appearance = Appearance4
        Me.UPGTotal.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance7.BackColor = System.Drawing.Color.Gold
        Appearance7.BackColor2 = System.Drawing.Color.Orange
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UPGTotal.FillAppearance = Appearance7
        Me.UPGTotal.Location = New System.Drawing.Point(285, 290)
        Me.UPGTotal.Name = "UPGTotal"
        Me.UPGTotal.Size = New System.Drawing.Size(392, 16)
        Me.UPGTotal.TabIndex = 368
        Me.UPGTotal.Text = "[Formatted]"
        Me.UPGTotal.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UPGTotal.Value = 70
        '
        'lblImportInfo
        '
        Me.lblImportInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblImportInfo.Appearance = Appearance5
        Me.lblImportInfo.AutoTranslate = True
        Me.lblImportInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo.Location = New System.Drawing.Point(285, 264)
        Me.lblImportInfo.Name = "lblImportInfo"
        Me.lblImportInfo.Size = New System.Drawing.Size(392, 20)
        Me.lblImportInfo.TabIndex = 344
        Me.lblImportInfo.Tag = ""
        Me.lblImportInfo.Text = "---"
        '
        'cboSklad
        '
        Me.cboSklad.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboSklad.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboSklad.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2010
        Me.cboSklad.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboSklad.Location = New System.Drawing.Point(285, 49)
        Me.cboSklad.Name = "cboSklad"
        Me.cboSklad.Size = New System.Drawing.Size(392, 19)
        Me.cboSklad.TabIndex = 366
        Me.cboSklad.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance6.ForeColor = System.Drawing.Color.Black
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance6
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel1.Location = New System.Drawing.Point(28, 49)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(251, 19)
        Me.UltraLabel1.TabIndex = 367
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Sklad :"
        '
        'optNaSkupinu
        '
        Me.optNaSkupinu.AutoTranslate = True
        Me.optNaSkupinu.BackColor = System.Drawing.SystemColors.Control
        Me.optNaSkupinu.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optNaSkupinu.Location = New System.Drawing.Point(41, 95)
        Me.optNaSkupinu.Name = "optNaSkupinu"
        Me.optNaSkupinu.Size = New System.Drawing.Size(238, 19)
        Me.optNaSkupinu.TabIndex = 365
        Me.optNaSkupinu.Text = "Nastavení pro karty skupin"
        Me.optNaSkupinu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optNaSkupinu.UseVisualStyleBackColor = False
        '
        'optNaDodavatele
        '
        Me.optNaDodavatele.AutoTranslate = True
        Me.optNaDodavatele.BackColor = System.Drawing.SystemColors.Control
        Me.optNaDodavatele.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optNaDodavatele.Checked = True
        Me.optNaDodavatele.Location = New System.Drawing.Point(28, 70)
        Me.optNaDodavatele.Name = "optNaDodavatele"
        Me.optNaDodavatele.Size = New System.Drawing.Size(251, 19)
        Me.optNaDodavatele.TabIndex = 364
        Me.optNaDodavatele.TabStop = True
        Me.optNaDodavatele.Text = "Nastavení pro karty produktů (dodavatele)"
        Me.optNaDodavatele.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optNaDodavatele.UseVisualStyleBackColor = False
        '
        'chkSkladKarty
        '
        Me.chkSkladKarty.AutoTranslate = True
        Me.chkSkladKarty.BackColor = System.Drawing.Color.Transparent
        Me.chkSkladKarty.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkSkladKarty.Checked = True
        Me.chkSkladKarty.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSkladKarty.Location = New System.Drawing.Point(285, 233)
        Me.chkSkladKarty.Name = "chkSkladKarty"
        Me.chkSkladKarty.Size = New System.Drawing.Size(361, 20)
        Me.chkSkladKarty.TabIndex = 363
        Me.chkSkladKarty.Tag = "<LS:371#>"
        Me.chkSkladKarty.Text = "Vytvořit neexistující skladové karty"
        '
        'cboDodavatel
        '
        Me.cboDodavatel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance8.Image = My.Resources.Resources.refresh_16
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance8.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton1.Appearance = Appearance8
        EditorButton1.Key = "Refresh"
        Appearance9.Image = My.Resources.Resources.Zastupce
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton2.Appearance = Appearance9
        EditorButton2.Key = "Open"
        Me.cboDodavatel.ButtonsRight.Add(EditorButton1)
        Me.cboDodavatel.ButtonsRight.Add(EditorButton2)
        Me.cboDodavatel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboDodavatel.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2010
        Me.cboDodavatel.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDodavatel.Location = New System.Drawing.Point(285, 70)
        Me.cboDodavatel.Name = "cboDodavatel"
        Me.cboDodavatel.Size = New System.Drawing.Size(392, 19)
        Me.cboDodavatel.TabIndex = 361
        Me.cboDodavatel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cbo_CisloSkupiny
        '
        Me.cbo_CisloSkupiny.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_CisloSkupiny.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cbo_CisloSkupiny.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2010
        Me.cbo_CisloSkupiny.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_CisloSkupiny.Location = New System.Drawing.Point(285, 119)
        Me.cbo_CisloSkupiny.Name = "cbo_CisloSkupiny"
        Me.cbo_CisloSkupiny.Size = New System.Drawing.Size(392, 19)
        Me.cbo_CisloSkupiny.TabIndex = 338
        Me.cbo_CisloSkupiny.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel8
        '
        Appearance11.ForeColor = System.Drawing.Color.Black
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance11
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(33, 26)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(246, 19)
        Me.UltraLabel8.TabIndex = 360
        Me.UltraLabel8.Tag = "<LS:366#>"
        Me.UltraLabel8.Text = "Databáze k importu :"
        '
        'cbo_Vyrobce
        '
        Me.cbo_Vyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Vyrobce.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cbo_Vyrobce.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2010
        Me.cbo_Vyrobce.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_Vyrobce.Location = New System.Drawing.Point(285, 140)
        Me.cbo_Vyrobce.Name = "cbo_Vyrobce"
        Me.cbo_Vyrobce.Size = New System.Drawing.Size(392, 19)
        Me.cbo_Vyrobce.TabIndex = 340
        Me.cbo_Vyrobce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CtlDataSource1
        '
        Me.CtlDataSource1.ImportFileType = Core.ctlDataSource.ImportType.Access
        Me.CtlDataSource1.Location = New System.Drawing.Point(285, 26)
        Me.CtlDataSource1.Name = "CtlDataSource1"
        Me.CtlDataSource1.Size = New System.Drawing.Size(392, 21)
        Me.CtlDataSource1.TabIndex = 346
        '
        'cbo_Minimum
        '
        Me.cbo_Minimum.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Minimum.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cbo_Minimum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2010
        Me.cbo_Minimum.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_Minimum.Location = New System.Drawing.Point(285, 161)
        Me.cbo_Minimum.Name = "cbo_Minimum"
        Me.cbo_Minimum.Size = New System.Drawing.Size(392, 19)
        Me.cbo_Minimum.TabIndex = 342
        Me.cbo_Minimum.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel5
        '
        Appearance12.ForeColor = System.Drawing.Color.Black
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance12
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel5.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel5.Location = New System.Drawing.Point(28, 181)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(251, 19)
        Me.UltraLabel5.TabIndex = 349
        Me.UltraLabel5.Tag = "<LS:370#>"
        Me.UltraLabel5.Text = "Maximum :"
        '
        'Label16
        '
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.Label16.Appearance = Appearance13
        Me.Label16.AutoTranslate = True
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(28, 119)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(251, 19)
        Me.Label16.TabIndex = 343
        Me.Label16.Tag = "<LS:367#>"
        Me.Label16.Text = "Číslo skupiny :"
        '
        'cbo_Maximum
        '
        Me.cbo_Maximum.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Maximum.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cbo_Maximum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2010
        Me.cbo_Maximum.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_Maximum.Location = New System.Drawing.Point(285, 182)
        Me.cbo_Maximum.Name = "cbo_Maximum"
        Me.cbo_Maximum.Size = New System.Drawing.Size(392, 19)
        Me.cbo_Maximum.TabIndex = 348
        Me.cbo_Maximum.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance10.ForeColor = System.Drawing.Color.Black
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance10
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel2.Location = New System.Drawing.Point(28, 140)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(251, 19)
        Me.UltraLabel2.TabIndex = 345
        Me.UltraLabel2.Tag = "<LS:368#>"
        Me.UltraLabel2.Text = "Výrobce/značka (TecDoc) :"
        '
        'UltraLabel4
        '
        Appearance2.ForeColor = System.Drawing.Color.Black
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance2
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel4.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel4.Location = New System.Drawing.Point(28, 160)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(251, 19)
        Me.UltraLabel4.TabIndex = 347
        Me.UltraLabel4.Tag = "<LS:369#>"
        Me.UltraLabel4.Text = "Minimum :"
        '
        'BtnStart
        '
        Me.BtnStart.AutoTranslate = True
        Me.BtnStart.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnStart.Location = New System.Drawing.Point(470, 12)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(67, 23)
        Me.BtnStart.TabIndex = 345
        Me.BtnStart.Tag = "<LS:373#>"
        Me.BtnStart.Text = "Spustit"
        '
        'pnButtons
        '
        Me.pnButtons.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnButtons.Controls.Add(Me.btnStop)
        Me.pnButtons.Controls.Add(Me.BtnStart)
        Me.pnButtons.Controls.Add(Me.btnCancel)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 370)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(695, 46)
        Me.pnButtons.TabIndex = 250
        '
        'btnStop
        '
        Me.btnStop.AutoTranslate = True
        Me.btnStop.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnStop.Location = New System.Drawing.Point(543, 12)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(67, 23)
        Me.btnStop.TabIndex = 346
        Me.btnStop.Tag = "<LS:374#>"
        Me.btnStop.Text = "Zastavit"
        '
        'btnCancel
        '
        Me.btnCancel.AutoTranslate = True
        Me.btnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(616, 12)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(67, 23)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Tag = "<LS:375#>"
        Me.btnCancel.Text = "Zavřít"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 6, 22, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 6, 22, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.Name
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Import_24
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(695, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Normal
        Me.ICaptionEditForm1.TabIndex = 253
        Me.ICaptionEditForm1.Text = "Import minim a maxim"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'chkLockMinMax
        '
        Me.chkLockMinMax.AutoTranslate = True
        Me.chkLockMinMax.BackColor = System.Drawing.Color.Transparent
        Me.chkLockMinMax.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkLockMinMax.Checked = True
        Me.chkLockMinMax.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLockMinMax.Location = New System.Drawing.Point(285, 207)
        Me.chkLockMinMax.Name = "chkLockMinMax"
        Me.chkLockMinMax.Size = New System.Drawing.Size(361, 20)
        Me.chkLockMinMax.TabIndex = 369
        Me.chkLockMinMax.Tag = ""
        Me.chkLockMinMax.Text = "Uzamknout minima a maxima"
        '
        'Import_MinMax
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(695, 416)
        Me.Controls.Add(Me.pnImportedData)
        Me.Controls.Add(Me.pnButtons)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.MaximizeBox = False
        Me.Name = "Import_MinMax"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:364#>"
        Me.Text = "Import minim a maxim"
        Me.pnImportedData.ResumeLayout(False)
        Me.pnImportedData.PerformLayout()
        CType(Me.cboSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSkladKarty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_CisloSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Vyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Minimum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Maximum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnButtons.ResumeLayout(False)
        CType(Me.chkLockMinMax, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnImportedData As System.Windows.Forms.Panel
    Friend WithEvents pnButtons As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents cbo_Minimum As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_Vyrobce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_CisloSkupiny As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents cbo_Maximum As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblImportInfo As Ixleza.Controls.ILabel
    Friend WithEvents BtnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents CtlDataSource1 As Core.ctlDataSource
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents btnStop As Ixleza.Controls.IStandardButton
    Friend WithEvents cboDodavatel As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkSkladKarty As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents optNaSkupinu As Ixleza.Controls.IStandardOption
    Friend WithEvents optNaDodavatele As Ixleza.Controls.IStandardOption
    Friend WithEvents cboSklad As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents UPGTotal As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents chkLockMinMax As Ixleza.Controls.IStandardCheckBox
End Class
