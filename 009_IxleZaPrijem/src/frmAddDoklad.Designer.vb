<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddDoklad
    Inherits Ixleza.Controls.NForm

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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddDoklad))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton4 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton5 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton6 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton7 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Copy")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.DT_DPH = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.chkZavazekMimoIS = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.cboEDIType = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtEDIFile = New Ixleza.Controls.ITextEditor
        Me.chkUseEDI = New Ixleza.Controls.IStandardCheckBox
        Me.Label27 = New Ixleza.Controls.ILabel
        Me.UltraLabel11 = New Ixleza.Controls.ILabel
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.lblDPHKurzInfo = New Ixleza.Controls.ILabel
        Me.CboStredisko = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label29 = New Ixleza.Controls.ILabel
        Me.nm_KurzDPH = New Ixleza.Controls.INumericEditor
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.nm_Kurz = New Ixleza.Controls.INumericEditor
        Me.TxtCisloDokladu = New Ixleza.Controls.ITextEditor
        Me.ChkCiziMena = New Ixleza.Controls.IStandardCheckBox
        Me.CboMena1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lblSlevaProc = New Ixleza.Controls.ILabel
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.ChkBezDPH = New Ixleza.Controls.IStandardCheckBox
        Me.DT_Splatnost = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.DT_DUZP = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Cbo_Mesic = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.nm_Rok_Mesic = New Ixleza.Controls.INumericEditor
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.DT_Vystaveni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.CboDruhDokladu = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.OptFaktura = New Ixleza.Controls.IStandardOption
        Me.OptDodaciList = New Ixleza.Controls.IStandardOption
        Me.OptZaloha = New Ixleza.Controls.IStandardOption
        Me.ctlDodavatel = New Ixleza.Partneri.ctlPartner
        Me.OptPolozkyRucne = New Ixleza.Controls.IStandardOption
        Me.OptPolozkyObjednavky = New Ixleza.Controls.IStandardOption
        Me.OptPolozkySoubor = New Ixleza.Controls.IStandardOption
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.TxtVarSymbol = New Ixleza.Controls.ITextEditor
        Me.Label36 = New Ixleza.Controls.ILabel
        CType(Me.DT_DPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkZavazekMimoIS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEDIType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEDIFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUseEDI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_KurzDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCisloDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkCiziMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMena1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkBezDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Splatnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_DUZP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cbo_Mesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Rok_Mesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Vystaveni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDruhDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.TxtVarSymbol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraLabel4
        '
        Appearance1.TextHAlignAsString = "Left"
        Me.UltraLabel4.Appearance = Appearance1
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel4.Location = New System.Drawing.Point(505, 323)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel4.Size = New System.Drawing.Size(92, 16)
        Me.UltraLabel4.TabIndex = 398
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "DPH"
        '
        'DT_DPH
        '
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.DT_DPH.Appearance = Appearance18
        Me.DT_DPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_DPH.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.DT_DPH.DateButtons.Add(DateButton1)
        Me.DT_DPH.DateButtons.Add(DateButton2)
        Me.DT_DPH.Location = New System.Drawing.Point(505, 341)
        Me.DT_DPH.Name = "DT_DPH"
        Me.DT_DPH.NonAutoSizeHeight = 23
        Me.DT_DPH.Size = New System.Drawing.Size(100, 21)
        Me.DT_DPH.TabIndex = 8
        Me.DT_DPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_DPH.Value = resources.GetObject("DT_DPH.Value")
        '
        'chkZavazekMimoIS
        '
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.chkZavazekMimoIS.Appearance = Appearance2
        Me.chkZavazekMimoIS.AutoTranslate = True
        Me.chkZavazekMimoIS.BackColor = System.Drawing.Color.Transparent
        Me.chkZavazekMimoIS.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkZavazekMimoIS.Location = New System.Drawing.Point(199, 545)
        Me.chkZavazekMimoIS.Name = "chkZavazekMimoIS"
        Me.chkZavazekMimoIS.Size = New System.Drawing.Size(407, 18)
        Me.chkZavazekMimoIS.TabIndex = 24
        Me.chkZavazekMimoIS.TabStop = False
        Me.chkZavazekMimoIS.Tag = "<LS:1526#>"
        Me.chkZavazekMimoIS.Text = "Závazek z jiného informačního systému"
        '
        'UltraLabel3
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance3
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(30, 237)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(167, 18)
        Me.UltraLabel3.TabIndex = 397
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Soubor pro elektronický import:"
        '
        'cboEDIType
        '
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Me.cboEDIType.Appearance = Appearance4
        Me.cboEDIType.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboEDIType.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.cboEDIType.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.cboEDIType.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboEDIType.Location = New System.Drawing.Point(199, 214)
        Me.cboEDIType.Name = "cboEDIType"
        Me.cboEDIType.Size = New System.Drawing.Size(406, 19)
        Me.cboEDIType.TabIndex = 5
        Me.cboEDIType.TabStop = False
        '
        'txtEDIFile
        '
        Me.txtEDIFile.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.txtEDIFile.Appearance = Appearance5
        Me.txtEDIFile.AutoTranslate = True
        Me.txtEDIFile.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance6.TextHAlignAsString = "Center"
        Appearance6.TextVAlignAsString = "Middle"
        EditorButton1.Appearance = Appearance6
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        EditorButton1.Key = "Get"
        EditorButton1.Text = "Procházet..."
        EditorButton1.Width = 80
        Me.txtEDIFile.ButtonsRight.Add(EditorButton1)
        Me.txtEDIFile.Enabled = False
        Me.txtEDIFile.Location = New System.Drawing.Point(199, 236)
        Me.txtEDIFile.Name = "txtEDIFile"
        Me.txtEDIFile.Size = New System.Drawing.Size(406, 19)
        Me.txtEDIFile.TabIndex = 6
        Me.txtEDIFile.TabStop = False
        Me.txtEDIFile.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkUseEDI
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.chkUseEDI.Appearance = Appearance7
        Me.chkUseEDI.AutoTranslate = True
        Me.chkUseEDI.BackColor = System.Drawing.Color.Transparent
        Me.chkUseEDI.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkUseEDI.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUseEDI.Location = New System.Drawing.Point(0, 215)
        Me.chkUseEDI.Name = "chkUseEDI"
        Me.chkUseEDI.Size = New System.Drawing.Size(193, 18)
        Me.chkUseEDI.TabIndex = 4
        Me.chkUseEDI.TabStop = False
        Me.chkUseEDI.Tag = ""
        Me.chkUseEDI.Text = "Použít elektronický import"
        '
        'Label27
        '
        Appearance8.TextHAlignAsString = "Left"
        Me.Label27.Appearance = Appearance8
        Me.Label27.AutoTranslate = True
        Me.Label27.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(199, 323)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(92, 16)
        Me.Label27.TabIndex = 394
        Me.Label27.Tag = "<LS:1054#>"
        Me.Label27.Text = "Vystavení"
        '
        'UltraLabel11
        '
        Appearance9.TextHAlignAsString = "Left"
        Me.UltraLabel11.Appearance = Appearance9
        Me.UltraLabel11.AutoTranslate = True
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel11.Location = New System.Drawing.Point(403, 323)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel11.Size = New System.Drawing.Size(92, 16)
        Me.UltraLabel11.TabIndex = 396
        Me.UltraLabel11.Tag = "<LS:1056#>"
        Me.UltraLabel11.Text = "DUZP"
        '
        'UltraLabel6
        '
        Appearance10.TextHAlignAsString = "Left"
        Me.UltraLabel6.Appearance = Appearance10
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel6.Location = New System.Drawing.Point(301, 323)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel6.Size = New System.Drawing.Size(92, 16)
        Me.UltraLabel6.TabIndex = 395
        Me.UltraLabel6.Tag = "<LS:1055#>"
        Me.UltraLabel6.Text = "Splatnost"
        '
        'lblDPHKurzInfo
        '
        Appearance11.Image = My.Resources.Resources.Warning_16
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblDPHKurzInfo.Appearance = Appearance11
        Me.lblDPHKurzInfo.AutoTranslate = True
        Me.lblDPHKurzInfo.Location = New System.Drawing.Point(199, 431)
        Me.lblDPHKurzInfo.Name = "lblDPHKurzInfo"
        Me.lblDPHKurzInfo.Size = New System.Drawing.Size(406, 31)
        Me.lblDPHKurzInfo.TabIndex = 382
        Me.lblDPHKurzInfo.Tag = "<LS:1063#>"
        Me.lblDPHKurzInfo.Text = "Správný kurz pro DPH (denní) není k dispozici. Byl nastaven obchodní kurz."
        Me.lblDPHKurzInfo.Visible = False
        '
        'CboStredisko
        '
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.CboStredisko.Appearance = Appearance12
        Me.CboStredisko.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboStredisko.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.CboStredisko.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.CboStredisko.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboStredisko.Location = New System.Drawing.Point(199, 273)
        Me.CboStredisko.Name = "CboStredisko"
        Me.CboStredisko.Size = New System.Drawing.Size(406, 19)
        Me.CboStredisko.TabIndex = 2
        '
        'Label29
        '
        Appearance13.TextHAlignAsString = "Right"
        Me.Label29.Appearance = Appearance13
        Me.Label29.AutoTranslate = True
        Me.Label29.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(79, 273)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(118, 18)
        Me.Label29.TabIndex = 393
        Me.Label29.Tag = "<LS:1051#>"
        Me.Label29.Text = "Středisko :"
        '
        'nm_KurzDPH
        '
        Me.nm_KurzDPH.AcceptNegative = False
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Me.nm_KurzDPH.Appearance = Appearance14
        Me.nm_KurzDPH.AutoRound = False
        Me.nm_KurzDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_KurzDPH.FormatString = "##0.000000"
        Me.nm_KurzDPH.IsCurrencyEditor = False
        Me.nm_KurzDPH.Location = New System.Drawing.Point(519, 386)
        Me.nm_KurzDPH.MaskInput = "nnnn.nnnnnn"
        Me.nm_KurzDPH.Name = "nm_KurzDPH"
        Me.nm_KurzDPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_KurzDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_KurzDPH.Size = New System.Drawing.Size(86, 19)
        Me.nm_KurzDPH.TabIndex = 13
        Me.nm_KurzDPH.TabStop = False
        Me.nm_KurzDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance15
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(420, 386)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(97, 18)
        Me.UltraLabel2.TabIndex = 392
        Me.UltraLabel2.Tag = "<LS:1061#>"
        Me.UltraLabel2.Text = "Kurz (pro DPH) :"
        '
        'nm_Kurz
        '
        Me.nm_Kurz.AcceptNegative = False
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Me.nm_Kurz.Appearance = Appearance16
        Me.nm_Kurz.AutoRound = False
        Me.nm_Kurz.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Kurz.FormatString = "##0.000000"
        Me.nm_Kurz.IsCurrencyEditor = False
        Me.nm_Kurz.Location = New System.Drawing.Point(333, 385)
        Me.nm_Kurz.MaskInput = "nnnn.nnnnnn"
        Me.nm_Kurz.Name = "nm_Kurz"
        Me.nm_Kurz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Kurz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kurz.Size = New System.Drawing.Size(86, 19)
        Me.nm_Kurz.TabIndex = 12
        Me.nm_Kurz.TabStop = False
        Me.nm_Kurz.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtCisloDokladu
        '
        Me.TxtCisloDokladu.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Me.TxtCisloDokladu.Appearance = Appearance17
        Me.TxtCisloDokladu.AutoTranslate = True
        Me.TxtCisloDokladu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtCisloDokladu.Location = New System.Drawing.Point(199, 364)
        Me.TxtCisloDokladu.MaxLength = 40
        Me.TxtCisloDokladu.Name = "TxtCisloDokladu"
        Me.TxtCisloDokladu.Size = New System.Drawing.Size(220, 19)
        Me.TxtCisloDokladu.TabIndex = 9
        Me.TxtCisloDokladu.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ChkCiziMena
        '
        Appearance19.TextHAlignAsString = "Right"
        Appearance19.TextVAlignAsString = "Middle"
        Me.ChkCiziMena.Appearance = Appearance19
        Me.ChkCiziMena.AutoTranslate = True
        Me.ChkCiziMena.BackColor = System.Drawing.Color.Transparent
        Me.ChkCiziMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkCiziMena.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkCiziMena.Location = New System.Drawing.Point(0, 385)
        Me.ChkCiziMena.Name = "ChkCiziMena"
        Me.ChkCiziMena.Size = New System.Drawing.Size(197, 19)
        Me.ChkCiziMena.TabIndex = 10
        Me.ChkCiziMena.TabStop = False
        Me.ChkCiziMena.Tag = "<LS:1059#>"
        Me.ChkCiziMena.Text = "Doklad v cizí měně :"
        '
        'CboMena1
        '
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Me.CboMena1.Appearance = Appearance20
        Me.CboMena1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboMena1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.CboMena1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboMena1.Location = New System.Drawing.Point(199, 385)
        Me.CboMena1.Name = "CboMena1"
        Me.CboMena1.Size = New System.Drawing.Size(86, 19)
        Me.CboMena1.TabIndex = 11
        Me.CboMena1.TabStop = False
        Me.CboMena1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblSlevaProc
        '
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblSlevaProc.Appearance = Appearance21
        Me.lblSlevaProc.AutoTranslate = True
        Me.lblSlevaProc.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaProc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaProc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSlevaProc.Location = New System.Drawing.Point(290, 385)
        Me.lblSlevaProc.Name = "lblSlevaProc"
        Me.lblSlevaProc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaProc.Size = New System.Drawing.Size(39, 18)
        Me.lblSlevaProc.TabIndex = 384
        Me.lblSlevaProc.Tag = ""
        Me.lblSlevaProc.Text = "Kurz:"
        '
        'Label5
        '
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.Label5.Appearance = Appearance22
        Me.Label5.AutoTranslate = True
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(79, 364)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(118, 19)
        Me.Label5.TabIndex = 391
        Me.Label5.Tag = "<LS:1058#>"
        Me.Label5.Text = "Číslo dokladu :"
        '
        'ChkBezDPH
        '
        Appearance23.TextHAlignAsString = "Left"
        Appearance23.TextVAlignAsString = "Middle"
        Me.ChkBezDPH.Appearance = Appearance23
        Me.ChkBezDPH.AutoTranslate = True
        Me.ChkBezDPH.BackColor = System.Drawing.Color.Transparent
        Me.ChkBezDPH.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkBezDPH.Location = New System.Drawing.Point(199, 410)
        Me.ChkBezDPH.Name = "ChkBezDPH"
        Me.ChkBezDPH.Size = New System.Drawing.Size(164, 18)
        Me.ChkBezDPH.TabIndex = 14
        Me.ChkBezDPH.TabStop = False
        Me.ChkBezDPH.Tag = "<LS:1062#>"
        Me.ChkBezDPH.Text = "Doklad bez DPH"
        '
        'DT_Splatnost
        '
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Me.DT_Splatnost.Appearance = Appearance24
        Me.DT_Splatnost.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Splatnost.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.DT_Splatnost.DateButtons.Add(DateButton3)
        Me.DT_Splatnost.DateButtons.Add(DateButton4)
        Me.DT_Splatnost.Location = New System.Drawing.Point(301, 341)
        Me.DT_Splatnost.Name = "DT_Splatnost"
        Me.DT_Splatnost.NonAutoSizeHeight = 23
        Me.DT_Splatnost.Size = New System.Drawing.Size(100, 21)
        Me.DT_Splatnost.TabIndex = 6
        Me.DT_Splatnost.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Splatnost.Value = resources.GetObject("DT_Splatnost.Value")
        '
        'Label1
        '
        Appearance25.TextHAlignAsString = "Right"
        Appearance25.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance25
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(35, 341)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(158, 21)
        Me.Label1.TabIndex = 390
        Me.Label1.Tag = "<LS:1057#>"
        Me.Label1.Text = "Datum :"
        '
        'DT_DUZP
        '
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Me.DT_DUZP.Appearance = Appearance26
        Me.DT_DUZP.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_DUZP.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.DT_DUZP.DateButtons.Add(DateButton5)
        Me.DT_DUZP.DateButtons.Add(DateButton6)
        Me.DT_DUZP.Location = New System.Drawing.Point(403, 341)
        Me.DT_DUZP.Name = "DT_DUZP"
        Me.DT_DUZP.NonAutoSizeHeight = 23
        Me.DT_DUZP.Size = New System.Drawing.Size(100, 21)
        Me.DT_DUZP.TabIndex = 7
        Me.DT_DUZP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_DUZP.Value = resources.GetObject("DT_DUZP.Value")
        '
        'Cbo_Mesic
        '
        Appearance27.BorderColor = System.Drawing.Color.Silver
        Me.Cbo_Mesic.Appearance = Appearance27
        Me.Cbo_Mesic.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Cbo_Mesic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.Cbo_Mesic.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.Cbo_Mesic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.Cbo_Mesic.Location = New System.Drawing.Point(199, 295)
        Me.Cbo_Mesic.Name = "Cbo_Mesic"
        Me.Cbo_Mesic.Size = New System.Drawing.Size(220, 19)
        Me.Cbo_Mesic.TabIndex = 3
        Me.Cbo_Mesic.TabStop = False
        '
        'nm_Rok_Mesic
        '
        Me.nm_Rok_Mesic.AcceptNegative = False
        Appearance28.BorderColor = System.Drawing.Color.Silver
        Me.nm_Rok_Mesic.Appearance = Appearance28
        Me.nm_Rok_Mesic.AutoRound = False
        Me.nm_Rok_Mesic.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Rok_Mesic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.nm_Rok_Mesic.FormatString = "####"
        Me.nm_Rok_Mesic.IsCurrencyEditor = False
        Me.nm_Rok_Mesic.Location = New System.Drawing.Point(528, 295)
        Me.nm_Rok_Mesic.MaskInput = "nnnn"
        Me.nm_Rok_Mesic.MaxValue = New Decimal(New Integer() {2050, 0, 0, 0})
        Me.nm_Rok_Mesic.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nm_Rok_Mesic.Name = "nm_Rok_Mesic"
        Me.nm_Rok_Mesic.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Rok_Mesic.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Rok_Mesic.Size = New System.Drawing.Size(76, 19)
        Me.nm_Rok_Mesic.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.[Always]
        Me.nm_Rok_Mesic.TabIndex = 4
        Me.nm_Rok_Mesic.TabStop = False
        Me.nm_Rok_Mesic.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.nm_Rok_Mesic.Value = 1995.0R
        '
        'Label3
        '
        Appearance29.TextHAlignAsString = "Right"
        Appearance29.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance29
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(39, 297)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(158, 18)
        Me.Label3.TabIndex = 389
        Me.Label3.Tag = "<LS:1052#>"
        Me.Label3.Text = "Účetní měsíc :"
        '
        'DT_Vystaveni
        '
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Me.DT_Vystaveni.Appearance = Appearance30
        Me.DT_Vystaveni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Vystaveni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.DT_Vystaveni.DateButtons.Add(DateButton7)
        Me.DT_Vystaveni.Location = New System.Drawing.Point(199, 341)
        Me.DT_Vystaveni.Name = "DT_Vystaveni"
        Me.DT_Vystaveni.NonAutoSizeHeight = 23
        Me.DT_Vystaveni.Size = New System.Drawing.Size(100, 21)
        Me.DT_Vystaveni.TabIndex = 5
        Me.DT_Vystaveni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Vystaveni.Value = resources.GetObject("DT_Vystaveni.Value")
        '
        'Label2
        '
        Appearance31.TextHAlignAsString = "Right"
        Appearance31.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance31
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(427, 295)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(101, 20)
        Me.Label2.TabIndex = 372
        Me.Label2.Tag = "<LS:1053#>"
        Me.Label2.Text = "Účetní rok :"
        '
        'CboDruhDokladu
        '
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Me.CboDruhDokladu.Appearance = Appearance32
        Me.CboDruhDokladu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDruhDokladu.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.CboDruhDokladu.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.CboDruhDokladu.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDruhDokladu.Location = New System.Drawing.Point(199, 140)
        Me.CboDruhDokladu.Name = "CboDruhDokladu"
        Me.CboDruhDokladu.Size = New System.Drawing.Size(406, 19)
        Me.CboDruhDokladu.TabIndex = 1
        '
        'OptFaktura
        '
        Me.OptFaktura.AutoTranslate = True
        Me.OptFaktura.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptFaktura.Checked = True
        Me.OptFaktura.Location = New System.Drawing.Point(25, 140)
        Me.OptFaktura.Name = "OptFaktura"
        Me.OptFaktura.Size = New System.Drawing.Size(172, 19)
        Me.OptFaktura.TabIndex = 0
        Me.OptFaktura.TabStop = True
        Me.OptFaktura.Tag = ""
        Me.OptFaktura.Text = "Přijatý daňový doklad"
        Me.OptFaktura.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OptDodaciList
        '
        Me.OptDodaciList.AutoTranslate = True
        Me.OptDodaciList.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptDodaciList.Location = New System.Drawing.Point(25, 162)
        Me.OptDodaciList.Name = "OptDodaciList"
        Me.OptDodaciList.Size = New System.Drawing.Size(172, 20)
        Me.OptDodaciList.TabIndex = 1
        Me.OptDodaciList.Tag = "<LS:1048#>"
        Me.OptDodaciList.Text = "Přijatý dodací list"
        Me.OptDodaciList.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OptZaloha
        '
        Me.OptZaloha.AutoTranslate = True
        Me.OptZaloha.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptZaloha.Location = New System.Drawing.Point(25, 185)
        Me.OptZaloha.Name = "OptZaloha"
        Me.OptZaloha.Size = New System.Drawing.Size(172, 20)
        Me.OptZaloha.TabIndex = 2
        Me.OptZaloha.Tag = "<LS:1047#>"
        Me.OptZaloha.Text = "Přijatá zálohová faktura"
        Me.OptZaloha.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ctlDodavatel
        '
        Me.ctlDodavatel.BackColor = System.Drawing.Color.Transparent
        Me.ctlDodavatel.HledanyText = ""
        Me.ctlDodavatel.HoldSearchHistory = False
        Me.ctlDodavatel.IDKontakt = -1
        Me.ctlDodavatel.Location = New System.Drawing.Point(103, 46)
        Me.ctlDodavatel.Name = "ctlDodavatel"
        Me.ctlDodavatel.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.ctlDodavatel.Popisek_NazevFirmy = "Dodavatel:"
        Me.ctlDodavatel.Size = New System.Drawing.Size(502, 91)
        Me.ctlDodavatel.TabIndex = 0
        Me.ctlDodavatel.TabStop = False
        Me.ctlDodavatel.ToolsVisible = False
        Me.ctlDodavatel.ViewAddButton = True
        Me.ctlDodavatel.ViewAdresa = False
        Me.ctlDodavatel.ViewBankUcty = False
        Me.ctlDodavatel.ViewClearButton = True
        Me.ctlDodavatel.ViewDopravy = False
        Me.ctlDodavatel.ViewFormyUhrady = False
        Me.ctlDodavatel.ViewHledani = False
        Me.ctlDodavatel.ViewIcoDic = False
        Me.ctlDodavatel.ViewLokace = True
        Me.ctlDodavatel.ViewMena = False
        Me.ctlDodavatel.ViewMesto = True
        Me.ctlDodavatel.ViewNazev = True
        Me.ctlDodavatel.ViewPrijemce = False
        Me.ctlDodavatel.ViewProvozovny = False
        Me.ctlDodavatel.ViewStat = True
        Me.ctlDodavatel.ViewVystrahy = False
        Me.ctlDodavatel.ViewZkratka = False
        '
        'OptPolozkyRucne
        '
        Me.OptPolozkyRucne.AutoTranslate = True
        Me.OptPolozkyRucne.Checked = True
        Me.OptPolozkyRucne.Location = New System.Drawing.Point(3, 3)
        Me.OptPolozkyRucne.Name = "OptPolozkyRucne"
        Me.OptPolozkyRucne.Size = New System.Drawing.Size(240, 20)
        Me.OptPolozkyRucne.TabIndex = 0
        Me.OptPolozkyRucne.TabStop = True
        Me.OptPolozkyRucne.Tag = "<LS:1064#>"
        Me.OptPolozkyRucne.Text = "Položky vyplnit ručně"
        '
        'OptPolozkyObjednavky
        '
        Me.OptPolozkyObjednavky.AutoTranslate = True
        Me.OptPolozkyObjednavky.Location = New System.Drawing.Point(3, 43)
        Me.OptPolozkyObjednavky.Name = "OptPolozkyObjednavky"
        Me.OptPolozkyObjednavky.Size = New System.Drawing.Size(240, 20)
        Me.OptPolozkyObjednavky.TabIndex = 22
        Me.OptPolozkyObjednavky.Tag = "<LS:1066#>"
        Me.OptPolozkyObjednavky.Text = "Položky importovat z objednávek"
        '
        'OptPolozkySoubor
        '
        Me.OptPolozkySoubor.AutoTranslate = True
        Me.OptPolozkySoubor.Location = New System.Drawing.Point(3, 23)
        Me.OptPolozkySoubor.Name = "OptPolozkySoubor"
        Me.OptPolozkySoubor.Size = New System.Drawing.Size(240, 20)
        Me.OptPolozkySoubor.TabIndex = 21
        Me.OptPolozkySoubor.Tag = "<LS:1065#>"
        Me.OptPolozkySoubor.Text = "Položky importovat ze souboru"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.OptPolozkyRucne)
        Me.Panel4.Controls.Add(Me.OptPolozkyObjednavky)
        Me.Panel4.Controls.Add(Me.OptPolozkySoubor)
        Me.Panel4.Location = New System.Drawing.Point(199, 467)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(406, 72)
        Me.Panel4.TabIndex = 404
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Nový přijatý doklad"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Document_Add_24
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(622, 42)
        Me.ICaptionEditForm1.TabIndex = 10003
        '
        'TxtVarSymbol
        '
        Me.TxtVarSymbol.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.TxtVarSymbol.AutoTranslate = True
        Me.TxtVarSymbol.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        EditorButton2.Key = "Copy"
        EditorButton2.Text = ">"
        Me.TxtVarSymbol.ButtonsLeft.Add(EditorButton2)
        Me.TxtVarSymbol.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.TxtVarSymbol.Location = New System.Drawing.Point(474, 364)
        Me.TxtVarSymbol.Name = "TxtVarSymbol"
        Me.TxtVarSymbol.Size = New System.Drawing.Size(131, 19)
        Me.TxtVarSymbol.TabIndex = 10007
        Me.TxtVarSymbol.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label36
        '
        Appearance33.BackColor = System.Drawing.Color.Transparent
        Appearance33.TextHAlignAsString = "Right"
        Appearance33.TextVAlignAsString = "Middle"
        Me.Label36.Appearance = Appearance33
        Me.Label36.AutoTranslate = True
        Me.Label36.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(425, 364)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(43, 19)
        Me.Label36.TabIndex = 10006
        Me.Label36.Text = "VS :"
        '
        'frmAddDoklad
        '
        Me.AcceptButtonText = "Uložit"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButtonText = "Storno"
        Me.ClientSize = New System.Drawing.Size(622, 643)
        Me.Controls.Add(Me.TxtVarSymbol)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.ctlDodavatel)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.DT_DPH)
        Me.Controls.Add(Me.chkZavazekMimoIS)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.cboEDIType)
        Me.Controls.Add(Me.txtEDIFile)
        Me.Controls.Add(Me.chkUseEDI)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.UltraLabel11)
        Me.Controls.Add(Me.UltraLabel6)
        Me.Controls.Add(Me.lblDPHKurzInfo)
        Me.Controls.Add(Me.CboStredisko)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.nm_KurzDPH)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.nm_Kurz)
        Me.Controls.Add(Me.TxtCisloDokladu)
        Me.Controls.Add(Me.ChkCiziMena)
        Me.Controls.Add(Me.CboMena1)
        Me.Controls.Add(Me.lblSlevaProc)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ChkBezDPH)
        Me.Controls.Add(Me.DT_Splatnost)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DT_DUZP)
        Me.Controls.Add(Me.Cbo_Mesic)
        Me.Controls.Add(Me.nm_Rok_Mesic)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DT_Vystaveni)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CboDruhDokladu)
        Me.Controls.Add(Me.OptFaktura)
        Me.Controls.Add(Me.OptDodaciList)
        Me.Controls.Add(Me.OptZaloha)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.LastControl = Me.OptPolozkyRucne
        Me.MaximizeBox = False
        Me.Name = "frmAddDoklad"
        Me.Text = "Nový doklad"
        Me.Controls.SetChildIndex(Me.ICaptionEditForm1, 0)
        Me.Controls.SetChildIndex(Me.OptZaloha, 0)
        Me.Controls.SetChildIndex(Me.OptDodaciList, 0)
        Me.Controls.SetChildIndex(Me.OptFaktura, 0)
        Me.Controls.SetChildIndex(Me.CboDruhDokladu, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.DT_Vystaveni, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.nm_Rok_Mesic, 0)
        Me.Controls.SetChildIndex(Me.Cbo_Mesic, 0)
        Me.Controls.SetChildIndex(Me.DT_DUZP, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.DT_Splatnost, 0)
        Me.Controls.SetChildIndex(Me.ChkBezDPH, 0)
        Me.Controls.SetChildIndex(Me.Label5, 0)
        Me.Controls.SetChildIndex(Me.lblSlevaProc, 0)
        Me.Controls.SetChildIndex(Me.CboMena1, 0)
        Me.Controls.SetChildIndex(Me.ChkCiziMena, 0)
        Me.Controls.SetChildIndex(Me.TxtCisloDokladu, 0)
        Me.Controls.SetChildIndex(Me.nm_Kurz, 0)
        Me.Controls.SetChildIndex(Me.UltraLabel2, 0)
        Me.Controls.SetChildIndex(Me.nm_KurzDPH, 0)
        Me.Controls.SetChildIndex(Me.Label29, 0)
        Me.Controls.SetChildIndex(Me.CboStredisko, 0)
        Me.Controls.SetChildIndex(Me.lblDPHKurzInfo, 0)
        Me.Controls.SetChildIndex(Me.UltraLabel6, 0)
        Me.Controls.SetChildIndex(Me.UltraLabel11, 0)
        Me.Controls.SetChildIndex(Me.Label27, 0)
        Me.Controls.SetChildIndex(Me.chkUseEDI, 0)
        Me.Controls.SetChildIndex(Me.txtEDIFile, 0)
        Me.Controls.SetChildIndex(Me.cboEDIType, 0)
        Me.Controls.SetChildIndex(Me.UltraLabel3, 0)
        Me.Controls.SetChildIndex(Me.chkZavazekMimoIS, 0)
        Me.Controls.SetChildIndex(Me.DT_DPH, 0)
        Me.Controls.SetChildIndex(Me.UltraLabel4, 0)
        Me.Controls.SetChildIndex(Me.ctlDodavatel, 0)
        Me.Controls.SetChildIndex(Me.Panel4, 0)
        Me.Controls.SetChildIndex(Me.Label36, 0)
        Me.Controls.SetChildIndex(Me.TxtVarSymbol, 0)
        CType(Me.DT_DPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkZavazekMimoIS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEDIType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEDIFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUseEDI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_KurzDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCisloDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkCiziMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMena1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkBezDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Splatnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_DUZP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cbo_Mesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Rok_Mesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Vystaveni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDruhDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.TxtVarSymbol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Public WithEvents DT_DPH As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents chkZavazekMimoIS As Ixleza.Controls.IStandardCheckBox
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents cboEDIType As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents txtEDIFile As Ixleza.Controls.ITextEditor
    Friend WithEvents chkUseEDI As Ixleza.Controls.IStandardCheckBox
    Public WithEvents Label27 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel11 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents lblDPHKurzInfo As Ixleza.Controls.ILabel
    Friend WithEvents CboStredisko As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label29 As Ixleza.Controls.ILabel
    Friend WithEvents nm_KurzDPH As Ixleza.Controls.INumericEditor
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Kurz As Ixleza.Controls.INumericEditor
    Public WithEvents TxtCisloDokladu As Ixleza.Controls.ITextEditor
    Friend WithEvents ChkCiziMena As Ixleza.Controls.IStandardCheckBox
    Public WithEvents CboMena1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents lblSlevaProc As Ixleza.Controls.ILabel
    Public WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents ChkBezDPH As Ixleza.Controls.IStandardCheckBox
    Public WithEvents DT_Splatnost As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Public WithEvents Label1 As Ixleza.Controls.ILabel
    Public WithEvents DT_DUZP As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Public WithEvents Cbo_Mesic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents nm_Rok_Mesic As Ixleza.Controls.INumericEditor
    Public WithEvents Label3 As Ixleza.Controls.ILabel
    Public WithEvents DT_Vystaveni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents CboDruhDokladu As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents OptFaktura As Ixleza.Controls.IStandardOption
    Friend WithEvents OptDodaciList As Ixleza.Controls.IStandardOption
    Friend WithEvents OptZaloha As Ixleza.Controls.IStandardOption
    Public WithEvents ctlDodavatel As Ixleza.Partneri.ctlPartner
    Friend WithEvents OptPolozkyRucne As Ixleza.Controls.IStandardOption
    Friend WithEvents OptPolozkyObjednavky As Ixleza.Controls.IStandardOption
    Friend WithEvents OptPolozkySoubor As Ixleza.Controls.IStandardOption
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Public WithEvents TxtVarSymbol As Ixleza.Controls.ITextEditor
    Public WithEvents Label36 As Ixleza.Controls.ILabel
End Class
