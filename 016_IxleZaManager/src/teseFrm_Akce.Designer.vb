<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class teseFrm_Akce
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.nmPozadavek = New Ixleza.Controls.INumericEditor
        Me.nm_Skladem = New Ixleza.Controls.INumericEditor
        Me.nm_Objednat = New Ixleza.Controls.INumericEditor
        Me.Label7 = New Ixleza.Controls.ILabel
        Me.ChkNeuctovat = New Ixleza.Controls.IStandardCheckBox
        Me.nmeSlevaCastka = New Ixleza.Controls.INumericEditor
        Me.nmeSlevaProc = New Ixleza.Controls.INumericEditor
        Me.nmeCenaCelkem_Pult = New Ixleza.Controls.INumericEditor
        Me.nmeCenaPoSleve_ZaMJ = New Ixleza.Controls.INumericEditor
        Me.nmeCenaMJ_Pult = New Ixleza.Controls.INumericEditor
        Me.lblCenaPoSleve = New Ixleza.Controls.ILabel
        Me.lblSlevaProc = New Ixleza.Controls.ILabel
        Me.lblSlevaCastka = New Ixleza.Controls.ILabel
        Me.lblCenaCelkem = New Ixleza.Controls.ILabel
        Me.lblCenaMJ = New Ixleza.Controls.ILabel
        Me.Label8 = New Ixleza.Controls.ILabel
        Me.nm_SlevaProcenta_Dalsi = New Ixleza.Controls.INumericEditor
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.nmVydat = New Ixleza.Controls.INumericEditor
        Me.optNB_NeniSkladem = New Ixleza.Controls.IStandardOption
        Me.optNB_VysokaCena = New Ixleza.Controls.IStandardOption
        Me.optZpracovat = New Ixleza.Controls.IStandardOption
        Me.optOzveSe = New Ixleza.Controls.IStandardOption
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.LblMJ_4 = New Ixleza.Controls.ILabel
        Me.nmeCenaPoSleve_Celkem = New Ixleza.Controls.INumericEditor
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.Frm_Akce_Fill_Panel = New System.Windows.Forms.Panel
        Me.chkZobrazitNC = New Ixleza.Controls.IStandardCheckBox
        Me.gb3 = New Ixleza.Controls.IGroupBox
        Me.UltraLabel17 = New Ixleza.Controls.ILabel
        Me.lblMarzeReferencni = New Ixleza.Controls.ILabel
        Me.UltraLabel19 = New Ixleza.Controls.ILabel
        Me.UltraLabel13 = New Ixleza.Controls.ILabel
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.lblMarzeMinimalni = New Ixleza.Controls.ILabel
        Me.lblMarze = New Ixleza.Controls.ILabel
        Me.UltraLabel12 = New Ixleza.Controls.ILabel
        Me.UltraLabel11 = New Ixleza.Controls.ILabel
        Me.UltraLabel9 = New Ixleza.Controls.ILabel
        Me.lblMenaNakupniCena = New Ixleza.Controls.ILabel
        Me.nmNakupniCena = New Ixleza.Controls.INumericEditor
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.nmNakupniCena_Cenik = New Ixleza.Controls.INumericEditor
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.lblMenaSklad = New Ixleza.Controls.ILabel
        Me.nmNakupniCena_Sklad = New Ixleza.Controls.INumericEditor
        Me.lblMenaCenik = New Ixleza.Controls.ILabel
        Me.gb2 = New Ixleza.Controls.IGroupBox
        Me.btnPriceHistory = New Ixleza.Controls.IStandardButton
        Me.UltraLabel16 = New Ixleza.Controls.ILabel
        Me.UltraLabel15 = New Ixleza.Controls.ILabel
        Me.nmeCenaPoSleve_Celkem_DPH = New Ixleza.Controls.INumericEditor
        Me.nmeCenaCelkem_Pult_DPH = New Ixleza.Controls.INumericEditor
        Me.nmeSlevaCastka_DPH = New Ixleza.Controls.INumericEditor
        Me.nmeCenaPoSleve_ZaMJ_DPH = New Ixleza.Controls.INumericEditor
        Me.nmeCenaMJ_Pult_DPH = New Ixleza.Controls.INumericEditor
        Me.lblMena_5 = New Ixleza.Controls.ILabel
        Me.lblMena_4 = New Ixleza.Controls.ILabel
        Me.lblMena_3 = New Ixleza.Controls.ILabel
        Me.lblMena_2 = New Ixleza.Controls.ILabel
        Me.lblMena_1 = New Ixleza.Controls.ILabel
        Me.gb1 = New Ixleza.Controls.IGroupBox
        Me.OptRezervaceUkoncena = New Ixleza.Controls.IStandardOption
        Me.nmRezervaceMinuty = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.nmRezervaceHodiny = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.dtRezervace = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.OptRezervace = New Ixleza.Controls.IStandardOption
        Me.UltraLabel14 = New Ixleza.Controls.ILabel
        Me.lblDodavatel = New Ixleza.Controls.ILabel
        Me.chkNerezervovat = New Ixleza.Controls.IStandardCheckBox
        Me.chkNeobjednavat = New Ixleza.Controls.IStandardCheckBox
        Me.lblNazev = New Ixleza.Controls.ILabel
        Me.lblPolozka = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.InfoLabel1 = New Core.InfoLabel
        CType(Me.nmPozadavek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Skladem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Objednat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkNeuctovat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeSlevaCastka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeSlevaProc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeCenaCelkem_Pult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeCenaPoSleve_ZaMJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeCenaMJ_Pult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_SlevaProcenta_Dalsi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmVydat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeCenaPoSleve_Celkem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frm_Akce_Fill_Panel.SuspendLayout()
        CType(Me.chkZobrazitNC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gb3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb3.SuspendLayout()
        CType(Me.nmNakupniCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmNakupniCena_Cenik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmNakupniCena_Sklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gb2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb2.SuspendLayout()
        CType(Me.nmeCenaPoSleve_Celkem_DPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeCenaCelkem_Pult_DPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeSlevaCastka_DPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeCenaPoSleve_ZaMJ_DPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeCenaMJ_Pult_DPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gb1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb1.SuspendLayout()
        CType(Me.nmRezervaceMinuty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmRezervaceHodiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtRezervace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNerezervovat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNeobjednavat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010BackstageButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(725, 8)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = ""
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010BackstageButton
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(647, 8)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = ""
        Me.BtnOK.Text = "Uložit"
        '
        'Label2
        '
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance18
        Me.Label2.Location = New System.Drawing.Point(19, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 26)
        Me.Label2.TabIndex = 13
        Me.Label2.Tag = ""
        Me.Label2.Text = "Množství:"
        '
        'nmPozadavek
        '
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Appearance17.FontData.SizeInPoints = 12.0!
        Appearance17.ForeColorDisabled = System.Drawing.Color.Black
        Me.nmPozadavek.Appearance = Appearance17
        Me.nmPozadavek.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.nmPozadavek.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.nmPozadavek.FormatString = "#0.00"
        Me.nmPozadavek.Location = New System.Drawing.Point(101, 47)
        Me.nmPozadavek.MaskInput = "nnnnnn.nn"
        Me.nmPozadavek.Name = "nmPozadavek"
        Me.nmPozadavek.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmPozadavek.Size = New System.Drawing.Size(75, 29)
        Me.nmPozadavek.TabIndex = 0
        Me.nmPozadavek.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.nmPozadavek.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.nmPozadavek.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nm_Skladem
        '
        Appearance26.BackColor = System.Drawing.Color.LightYellow
        Appearance26.FontData.SizeInPoints = 12.0!
        Appearance26.ForeColorDisabled = System.Drawing.Color.Black
        Me.nm_Skladem.Appearance = Appearance26
        Me.nm_Skladem.BackColor = System.Drawing.Color.LightYellow
        Me.nm_Skladem.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.nm_Skladem.Enabled = False
        Me.nm_Skladem.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.nm_Skladem.FormatString = "#0.00"
        Me.nm_Skladem.Location = New System.Drawing.Point(178, 47)
        Me.nm_Skladem.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_Skladem.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_Skladem.MaskInput = ""
        Me.nm_Skladem.Name = "nm_Skladem"
        Me.nm_Skladem.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Skladem.ReadOnly = True
        Me.nm_Skladem.Size = New System.Drawing.Size(75, 29)
        Me.nm_Skladem.TabIndex = 1
        Me.nm_Skladem.TabStop = False
        Me.nm_Skladem.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Objednat
        '
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Appearance23.FontData.SizeInPoints = 12.0!
        Appearance23.ForeColorDisabled = System.Drawing.Color.Black
        Me.nm_Objednat.Appearance = Appearance23
        Me.nm_Objednat.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.nm_Objednat.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.nm_Objednat.FormatString = "#0.00"
        Me.nm_Objednat.Location = New System.Drawing.Point(332, 47)
        Me.nm_Objednat.MaskInput = "nnnnnn.nn"
        Me.nm_Objednat.Name = "nm_Objednat"
        Me.nm_Objednat.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Objednat.Size = New System.Drawing.Size(75, 29)
        Me.nm_Objednat.TabIndex = 3
        Me.nm_Objednat.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.nm_Objednat.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label7
        '
        Appearance40.TextHAlignAsString = "Left"
        Appearance40.TextVAlignAsString = "Bottom"
        Me.Label7.Appearance = Appearance40
        Me.Label7.Location = New System.Drawing.Point(334, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 20)
        Me.Label7.TabIndex = 121
        Me.Label7.Tag = ""
        Me.Label7.Text = "Objednat"
        '
        'ChkNeuctovat
        '
        Me.ChkNeuctovat.ForeColor = System.Drawing.Color.Red
        Me.ChkNeuctovat.Location = New System.Drawing.Point(12, 10)
        Me.ChkNeuctovat.Name = "ChkNeuctovat"
        Me.ChkNeuctovat.Size = New System.Drawing.Size(160, 20)
        Me.ChkNeuctovat.TabIndex = 10
        Me.ChkNeuctovat.TabStop = False
        Me.ChkNeuctovat.Text = "Nezaúčtovat"
        Me.ChkNeuctovat.Visible = False
        '
        'nmeSlevaCastka
        '
        Appearance46.BorderColor = System.Drawing.Color.Silver
        Me.nmeSlevaCastka.Appearance = Appearance46
        Me.nmeSlevaCastka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeSlevaCastka.FormatString = "## ### ##0.00"
        Me.nmeSlevaCastka.Location = New System.Drawing.Point(190, 113)
        Me.nmeSlevaCastka.MaskInput = "nnnnnnnn.nn"
        Me.nmeSlevaCastka.Name = "nmeSlevaCastka"
        Me.nmeSlevaCastka.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeSlevaCastka.ReadOnly = True
        Me.nmeSlevaCastka.Size = New System.Drawing.Size(100, 19)
        Me.nmeSlevaCastka.TabIndex = 4
        Me.nmeSlevaCastka.TabStop = False
        Me.nmeSlevaCastka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmeSlevaProc
        '
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Me.nmeSlevaProc.Appearance = Appearance47
        Me.nmeSlevaProc.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeSlevaProc.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010BackstageButton
        Me.nmeSlevaProc.FormatString = "## ### ##0.00"
        Me.nmeSlevaProc.Location = New System.Drawing.Point(190, 71)
        Me.nmeSlevaProc.MaskInput = "-nnnnn.nn"
        Me.nmeSlevaProc.Name = "nmeSlevaProc"
        Me.nmeSlevaProc.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeSlevaProc.ReadOnly = True
        Me.nmeSlevaProc.Size = New System.Drawing.Size(100, 19)
        Me.nmeSlevaProc.SpinIncrement = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nmeSlevaProc.TabIndex = 2
        Me.nmeSlevaProc.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.nmeSlevaProc.TabStop = False
        Me.nmeSlevaProc.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmeCenaCelkem_Pult
        '
        Appearance49.BorderColor = System.Drawing.Color.Silver
        Me.nmeCenaCelkem_Pult.Appearance = Appearance49
        Me.nmeCenaCelkem_Pult.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeCenaCelkem_Pult.FormatString = "## ### ##0.00"
        Me.nmeCenaCelkem_Pult.Location = New System.Drawing.Point(190, 50)
        Me.nmeCenaCelkem_Pult.MaskInput = "nnnnnnnn.nn"
        Me.nmeCenaCelkem_Pult.Name = "nmeCenaCelkem_Pult"
        Me.nmeCenaCelkem_Pult.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeCenaCelkem_Pult.ReadOnly = True
        Me.nmeCenaCelkem_Pult.Size = New System.Drawing.Size(100, 19)
        Me.nmeCenaCelkem_Pult.TabIndex = 1
        Me.nmeCenaCelkem_Pult.TabStop = False
        Me.nmeCenaCelkem_Pult.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmeCenaPoSleve_ZaMJ
        '
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.nmeCenaPoSleve_ZaMJ.Appearance = Appearance9
        Me.nmeCenaPoSleve_ZaMJ.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeCenaPoSleve_ZaMJ.FormatString = "## ### ##0.00"
        Me.nmeCenaPoSleve_ZaMJ.Location = New System.Drawing.Point(190, 134)
        Me.nmeCenaPoSleve_ZaMJ.MaskInput = "nnnnnnnn.nn"
        Me.nmeCenaPoSleve_ZaMJ.Name = "nmeCenaPoSleve_ZaMJ"
        Me.nmeCenaPoSleve_ZaMJ.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeCenaPoSleve_ZaMJ.Size = New System.Drawing.Size(100, 19)
        Me.nmeCenaPoSleve_ZaMJ.TabIndex = 5
        Me.nmeCenaPoSleve_ZaMJ.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.nmeCenaPoSleve_ZaMJ.TabStop = False
        Me.nmeCenaPoSleve_ZaMJ.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmeCenaMJ_Pult
        '
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Me.nmeCenaMJ_Pult.Appearance = Appearance22
        Me.nmeCenaMJ_Pult.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeCenaMJ_Pult.FormatString = "## ### ##0.00"
        Me.nmeCenaMJ_Pult.Location = New System.Drawing.Point(190, 29)
        Me.nmeCenaMJ_Pult.MaskInput = "nnnnnnnn.nn"
        Me.nmeCenaMJ_Pult.Name = "nmeCenaMJ_Pult"
        Me.nmeCenaMJ_Pult.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeCenaMJ_Pult.ReadOnly = True
        Me.nmeCenaMJ_Pult.Size = New System.Drawing.Size(100, 19)
        Me.nmeCenaMJ_Pult.TabIndex = 0
        Me.nmeCenaMJ_Pult.TabStop = False
        Me.nmeCenaMJ_Pult.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblCenaPoSleve
        '
        Appearance12.TextHAlignAsString = "Right"
        Me.lblCenaPoSleve.Appearance = Appearance12
        Me.lblCenaPoSleve.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaPoSleve.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaPoSleve.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaPoSleve.Location = New System.Drawing.Point(10, 136)
        Me.lblCenaPoSleve.Name = "lblCenaPoSleve"
        Me.lblCenaPoSleve.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaPoSleve.Size = New System.Drawing.Size(178, 18)
        Me.lblCenaPoSleve.TabIndex = 8
        Me.lblCenaPoSleve.Tag = "<LS:254#>"
        Me.lblCenaPoSleve.Text = "Za MJ bez DPH po slevě :"
        '
        'lblSlevaProc
        '
        Appearance65.TextHAlignAsString = "Right"
        Me.lblSlevaProc.Appearance = Appearance65
        Me.lblSlevaProc.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaProc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaProc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSlevaProc.Location = New System.Drawing.Point(10, 73)
        Me.lblSlevaProc.Name = "lblSlevaProc"
        Me.lblSlevaProc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaProc.Size = New System.Drawing.Size(178, 18)
        Me.lblSlevaProc.TabIndex = 5
        Me.lblSlevaProc.Tag = "<LS:251#>"
        Me.lblSlevaProc.Text = "Sleva - % :"
        '
        'lblSlevaCastka
        '
        Appearance14.TextHAlignAsString = "Right"
        Me.lblSlevaCastka.Appearance = Appearance14
        Me.lblSlevaCastka.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaCastka.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaCastka.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSlevaCastka.Location = New System.Drawing.Point(10, 115)
        Me.lblSlevaCastka.Name = "lblSlevaCastka"
        Me.lblSlevaCastka.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaCastka.Size = New System.Drawing.Size(178, 18)
        Me.lblSlevaCastka.TabIndex = 7
        Me.lblSlevaCastka.Tag = ""
        Me.lblSlevaCastka.Text = "Sleva celkem :"
        '
        'lblCenaCelkem
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.lblCenaCelkem.Appearance = Appearance6
        Me.lblCenaCelkem.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaCelkem.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaCelkem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaCelkem.Location = New System.Drawing.Point(10, 52)
        Me.lblCenaCelkem.Name = "lblCenaCelkem"
        Me.lblCenaCelkem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaCelkem.Size = New System.Drawing.Size(178, 18)
        Me.lblCenaCelkem.TabIndex = 4
        Me.lblCenaCelkem.Tag = "<LS:250#>"
        Me.lblCenaCelkem.Text = "Pultová cena celkem bez DPH :"
        '
        'lblCenaMJ
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.lblCenaMJ.Appearance = Appearance7
        Me.lblCenaMJ.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaMJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaMJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaMJ.Location = New System.Drawing.Point(10, 31)
        Me.lblCenaMJ.Name = "lblCenaMJ"
        Me.lblCenaMJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaMJ.Size = New System.Drawing.Size(178, 20)
        Me.lblCenaMJ.TabIndex = 3
        Me.lblCenaMJ.Tag = "<LS:249#>"
        Me.lblCenaMJ.Text = "Pultová cena za MJ bez DPH :"
        '
        'Label8
        '
        Appearance54.TextHAlignAsString = "Right"
        Me.Label8.Appearance = Appearance54
        Me.Label8.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(10, 94)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(178, 18)
        Me.Label8.TabIndex = 6
        Me.Label8.Tag = "<LS:252#>"
        Me.Label8.Text = "Dodatečná sleva - % :"
        '
        'nm_SlevaProcenta_Dalsi
        '
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.nm_SlevaProcenta_Dalsi.Appearance = Appearance11
        Me.nm_SlevaProcenta_Dalsi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_SlevaProcenta_Dalsi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010BackstageButton
        Me.nm_SlevaProcenta_Dalsi.FormatString = "## ### ##0.00"
        Me.nm_SlevaProcenta_Dalsi.Location = New System.Drawing.Point(190, 92)
        Me.nm_SlevaProcenta_Dalsi.MaskInput = "-nnnn.nn"
        Me.nm_SlevaProcenta_Dalsi.Name = "nm_SlevaProcenta_Dalsi"
        Me.nm_SlevaProcenta_Dalsi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_SlevaProcenta_Dalsi.Size = New System.Drawing.Size(100, 19)
        Me.nm_SlevaProcenta_Dalsi.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_SlevaProcenta_Dalsi.SpinIncrement = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_SlevaProcenta_Dalsi.TabIndex = 3
        Me.nm_SlevaProcenta_Dalsi.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.nm_SlevaProcenta_Dalsi.TabStop = False
        Me.nm_SlevaProcenta_Dalsi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel7
        '
        Appearance20.TextHAlignAsString = "Left"
        Appearance20.TextVAlignAsString = "Bottom"
        Me.UltraLabel7.Appearance = Appearance20
        Me.UltraLabel7.Location = New System.Drawing.Point(255, 25)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(75, 20)
        Me.UltraLabel7.TabIndex = 504
        Me.UltraLabel7.Tag = ""
        Me.UltraLabel7.Text = "Vydat"
        '
        'nmVydat
        '
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Appearance21.FontData.SizeInPoints = 12.0!
        Appearance21.ForeColorDisabled = System.Drawing.Color.Black
        Me.nmVydat.Appearance = Appearance21
        Me.nmVydat.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.nmVydat.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.nmVydat.FormatString = "#0.00"
        Me.nmVydat.Location = New System.Drawing.Point(255, 47)
        Me.nmVydat.MaskInput = "nnnnnn.nn"
        Me.nmVydat.Name = "nmVydat"
        Me.nmVydat.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmVydat.Size = New System.Drawing.Size(75, 29)
        Me.nmVydat.TabIndex = 2
        Me.nmVydat.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.nmVydat.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.nmVydat.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'optNB_NeniSkladem
        '
        Me.optNB_NeniSkladem.Location = New System.Drawing.Point(516, 167)
        Me.optNB_NeniSkladem.Name = "optNB_NeniSkladem"
        Me.optNB_NeniSkladem.Size = New System.Drawing.Size(229, 20)
        Me.optNB_NeniSkladem.TabIndex = 13
        Me.optNB_NeniSkladem.Text = "Žádný obchod - není skladem"
        Me.optNB_NeniSkladem.UseVisualStyleBackColor = True
        '
        'optNB_VysokaCena
        '
        Me.optNB_VysokaCena.Location = New System.Drawing.Point(516, 147)
        Me.optNB_VysokaCena.Name = "optNB_VysokaCena"
        Me.optNB_VysokaCena.Size = New System.Drawing.Size(229, 20)
        Me.optNB_VysokaCena.TabIndex = 12
        Me.optNB_VysokaCena.Text = "Žádný obchod - vysoká cena"
        Me.optNB_VysokaCena.UseVisualStyleBackColor = True
        '
        'optZpracovat
        '
        Me.optZpracovat.Checked = True
        Me.optZpracovat.Location = New System.Drawing.Point(516, 9)
        Me.optZpracovat.Name = "optZpracovat"
        Me.optZpracovat.Size = New System.Drawing.Size(229, 20)
        Me.optZpracovat.TabIndex = 4
        Me.optZpracovat.TabStop = True
        Me.optZpracovat.Text = "Zpracovat požadavek standartně"
        Me.optZpracovat.UseVisualStyleBackColor = True
        '
        'optOzveSe
        '
        Me.optOzveSe.Location = New System.Drawing.Point(516, 127)
        Me.optOzveSe.Name = "optOzveSe"
        Me.optOzveSe.Size = New System.Drawing.Size(229, 20)
        Me.optOzveSe.TabIndex = 11
        Me.optOzveSe.Text = "Zákazník se ještě ozve (zavolá)"
        Me.optOzveSe.UseVisualStyleBackColor = True
        '
        'UltraLabel6
        '
        Appearance25.TextHAlignAsString = "Left"
        Appearance25.TextVAlignAsString = "Bottom"
        Me.UltraLabel6.Appearance = Appearance25
        Me.UltraLabel6.Location = New System.Drawing.Point(101, 25)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(75, 20)
        Me.UltraLabel6.TabIndex = 502
        Me.UltraLabel6.Tag = ""
        Me.UltraLabel6.Text = "Požadavek"
        '
        'UltraLabel4
        '
        Appearance27.TextHAlignAsString = "Left"
        Appearance27.TextVAlignAsString = "Bottom"
        Me.UltraLabel4.Appearance = Appearance27
        Me.UltraLabel4.Location = New System.Drawing.Point(178, 25)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(75, 20)
        Me.UltraLabel4.TabIndex = 501
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Skladem"
        '
        'LblMJ_4
        '
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextVAlignAsString = "Middle"
        Me.LblMJ_4.Appearance = Appearance8
        Me.LblMJ_4.Location = New System.Drawing.Point(413, 47)
        Me.LblMJ_4.Name = "LblMJ_4"
        Me.LblMJ_4.Size = New System.Drawing.Size(28, 26)
        Me.LblMJ_4.TabIndex = 145
        Me.LblMJ_4.Text = "---"
        '
        'nmeCenaPoSleve_Celkem
        '
        Appearance48.BorderColor = System.Drawing.Color.Silver
        Me.nmeCenaPoSleve_Celkem.Appearance = Appearance48
        Me.nmeCenaPoSleve_Celkem.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeCenaPoSleve_Celkem.Enabled = False
        Me.nmeCenaPoSleve_Celkem.FormatString = "## ### ##0.00"
        Me.nmeCenaPoSleve_Celkem.Location = New System.Drawing.Point(190, 155)
        Me.nmeCenaPoSleve_Celkem.MaskInput = "nnnnnnnn.nn"
        Me.nmeCenaPoSleve_Celkem.Name = "nmeCenaPoSleve_Celkem"
        Me.nmeCenaPoSleve_Celkem.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeCenaPoSleve_Celkem.ReadOnly = True
        Me.nmeCenaPoSleve_Celkem.Size = New System.Drawing.Size(100, 19)
        Me.nmeCenaPoSleve_Celkem.TabIndex = 6
        Me.nmeCenaPoSleve_Celkem.TabStop = False
        Me.nmeCenaPoSleve_Celkem.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance19.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance19
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(10, 157)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(178, 18)
        Me.UltraLabel1.TabIndex = 9
        Me.UltraLabel1.Tag = "<LS:255#>"
        Me.UltraLabel1.Text = "Celkem bez DPH po slevě :"
        '
        'Frm_Akce_Fill_Panel
        '
        Me.Frm_Akce_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.Frm_Akce_Fill_Panel.Controls.Add(Me.chkZobrazitNC)
        Me.Frm_Akce_Fill_Panel.Controls.Add(Me.gb3)
        Me.Frm_Akce_Fill_Panel.Controls.Add(Me.gb2)
        Me.Frm_Akce_Fill_Panel.Controls.Add(Me.gb1)
        Me.Frm_Akce_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frm_Akce_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Frm_Akce_Fill_Panel.Location = New System.Drawing.Point(0, 22)
        Me.Frm_Akce_Fill_Panel.Name = "Frm_Akce_Fill_Panel"
        Me.Frm_Akce_Fill_Panel.Size = New System.Drawing.Size(805, 465)
        Me.Frm_Akce_Fill_Panel.TabIndex = 0
        '
        'chkZobrazitNC
        '
        Appearance28.ForeColor = System.Drawing.Color.Black
        Me.chkZobrazitNC.Appearance = Appearance28
        Me.chkZobrazitNC.ForeColor = System.Drawing.Color.Red
        Me.chkZobrazitNC.Location = New System.Drawing.Point(457, 222)
        Me.chkZobrazitNC.Name = "chkZobrazitNC"
        Me.chkZobrazitNC.Size = New System.Drawing.Size(321, 20)
        Me.chkZobrazitNC.TabIndex = 11
        Me.chkZobrazitNC.TabStop = False
        Me.chkZobrazitNC.Text = "Zobrazit informace o ceně"
        '
        'gb3
        '
        Me.gb3.Controls.Add(Me.UltraLabel17)
        Me.gb3.Controls.Add(Me.lblMarzeReferencni)
        Me.gb3.Controls.Add(Me.UltraLabel19)
        Me.gb3.Controls.Add(Me.UltraLabel13)
        Me.gb3.Controls.Add(Me.UltraLabel10)
        Me.gb3.Controls.Add(Me.lblMarzeMinimalni)
        Me.gb3.Controls.Add(Me.lblMarze)
        Me.gb3.Controls.Add(Me.UltraLabel12)
        Me.gb3.Controls.Add(Me.UltraLabel11)
        Me.gb3.Controls.Add(Me.UltraLabel9)
        Me.gb3.Controls.Add(Me.lblMenaNakupniCena)
        Me.gb3.Controls.Add(Me.nmNakupniCena)
        Me.gb3.Controls.Add(Me.UltraLabel3)
        Me.gb3.Controls.Add(Me.nmNakupniCena_Cenik)
        Me.gb3.Controls.Add(Me.UltraLabel2)
        Me.gb3.Controls.Add(Me.lblMenaSklad)
        Me.gb3.Controls.Add(Me.nmNakupniCena_Sklad)
        Me.gb3.Controls.Add(Me.lblMenaCenik)
        Me.gb3.Location = New System.Drawing.Point(457, 248)
        Me.gb3.Name = "gb3"
        Me.gb3.Size = New System.Drawing.Size(332, 193)
        Me.gb3.TabIndex = 10
        '
        'UltraLabel17
        '
        Appearance29.TextHAlignAsString = "Left"
        Appearance29.TextVAlignAsString = "Middle"
        Me.UltraLabel17.Appearance = Appearance29
        Me.UltraLabel17.Location = New System.Drawing.Point(288, 92)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Size = New System.Drawing.Size(37, 18)
        Me.UltraLabel17.TabIndex = 513
        Me.UltraLabel17.Text = "%"
        '
        'lblMarzeReferencni
        '
        Appearance30.FontData.BoldAsString = "True"
        Appearance30.TextHAlignAsString = "Right"
        Appearance30.TextVAlignAsString = "Middle"
        Me.lblMarzeReferencni.Appearance = Appearance30
        Me.lblMarzeReferencni.Location = New System.Drawing.Point(174, 92)
        Me.lblMarzeReferencni.Name = "lblMarzeReferencni"
        Me.lblMarzeReferencni.Size = New System.Drawing.Size(108, 20)
        Me.lblMarzeReferencni.TabIndex = 512
        Me.lblMarzeReferencni.Tag = ""
        Me.lblMarzeReferencni.Text = "0.00"
        '
        'UltraLabel19
        '
        Appearance31.TextHAlignAsString = "Right"
        Me.UltraLabel19.Appearance = Appearance31
        Me.UltraLabel19.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel19.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel19.Location = New System.Drawing.Point(15, 93)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel19.Size = New System.Drawing.Size(157, 18)
        Me.UltraLabel19.TabIndex = 511
        Me.UltraLabel19.Tag = ""
        Me.UltraLabel19.Text = "Referenční marže:"
        '
        'UltraLabel13
        '
        Appearance32.TextHAlignAsString = "Left"
        Appearance32.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance32
        Me.UltraLabel13.Location = New System.Drawing.Point(289, 112)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(37, 18)
        Me.UltraLabel13.TabIndex = 510
        Me.UltraLabel13.Text = "%"
        '
        'UltraLabel10
        '
        Appearance33.TextHAlignAsString = "Left"
        Appearance33.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance33
        Me.UltraLabel10.Location = New System.Drawing.Point(289, 132)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(37, 18)
        Me.UltraLabel10.TabIndex = 509
        Me.UltraLabel10.Text = "%"
        '
        'lblMarzeMinimalni
        '
        Appearance34.FontData.BoldAsString = "True"
        Appearance34.TextHAlignAsString = "Right"
        Appearance34.TextVAlignAsString = "Middle"
        Me.lblMarzeMinimalni.Appearance = Appearance34
        Me.lblMarzeMinimalni.Location = New System.Drawing.Point(175, 112)
        Me.lblMarzeMinimalni.Name = "lblMarzeMinimalni"
        Me.lblMarzeMinimalni.Size = New System.Drawing.Size(108, 20)
        Me.lblMarzeMinimalni.TabIndex = 508
        Me.lblMarzeMinimalni.Tag = ""
        Me.lblMarzeMinimalni.Text = "0.00"
        '
        'lblMarze
        '
        Appearance35.FontData.BoldAsString = "True"
        Appearance35.TextHAlignAsString = "Right"
        Appearance35.TextVAlignAsString = "Middle"
        Me.lblMarze.Appearance = Appearance35
        Me.lblMarze.Location = New System.Drawing.Point(175, 131)
        Me.lblMarze.Name = "lblMarze"
        Me.lblMarze.Size = New System.Drawing.Size(108, 20)
        Me.lblMarze.TabIndex = 507
        Me.lblMarze.Tag = ""
        Me.lblMarze.Text = "0.00"
        '
        'UltraLabel12
        '
        Appearance36.TextHAlignAsString = "Right"
        Me.UltraLabel12.Appearance = Appearance36
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel12.Location = New System.Drawing.Point(16, 113)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel12.Size = New System.Drawing.Size(157, 18)
        Me.UltraLabel12.TabIndex = 12
        Me.UltraLabel12.Tag = ""
        Me.UltraLabel12.Text = "Minimální povolená marže:"
        '
        'UltraLabel11
        '
        Appearance37.TextHAlignAsString = "Right"
        Me.UltraLabel11.Appearance = Appearance37
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel11.Location = New System.Drawing.Point(16, 133)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel11.Size = New System.Drawing.Size(157, 18)
        Me.UltraLabel11.TabIndex = 11
        Me.UltraLabel11.Tag = ""
        Me.UltraLabel11.Text = "Aktuální marže:"
        '
        'UltraLabel9
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.UltraLabel9.Appearance = Appearance4
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel9.Location = New System.Drawing.Point(16, 60)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel9.Size = New System.Drawing.Size(157, 18)
        Me.UltraLabel9.TabIndex = 8
        Me.UltraLabel9.Tag = ""
        Me.UltraLabel9.Text = "Nákupní cena:"
        '
        'lblMenaNakupniCena
        '
        Appearance41.TextHAlignAsString = "Left"
        Appearance41.TextVAlignAsString = "Middle"
        Me.lblMenaNakupniCena.Appearance = Appearance41
        Me.lblMenaNakupniCena.Location = New System.Drawing.Point(289, 57)
        Me.lblMenaNakupniCena.Name = "lblMenaNakupniCena"
        Me.lblMenaNakupniCena.Size = New System.Drawing.Size(37, 20)
        Me.lblMenaNakupniCena.TabIndex = 10
        Me.lblMenaNakupniCena.Text = "---"
        '
        'nmNakupniCena
        '
        Appearance42.BorderColor = System.Drawing.Color.Silver
        Appearance42.FontData.BoldAsString = "True"
        Me.nmNakupniCena.Appearance = Appearance42
        Me.nmNakupniCena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmNakupniCena.FormatString = "## ### ##0.00"
        Me.nmNakupniCena.Location = New System.Drawing.Point(175, 58)
        Me.nmNakupniCena.MaskInput = "nnnnnnnn.nn"
        Me.nmNakupniCena.Name = "nmNakupniCena"
        Me.nmNakupniCena.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmNakupniCena.ReadOnly = True
        Me.nmNakupniCena.Size = New System.Drawing.Size(108, 19)
        Me.nmNakupniCena.TabIndex = 9
        Me.nmNakupniCena.TabStop = False
        Me.nmNakupniCena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Appearance43.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance43
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(16, 39)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(157, 18)
        Me.UltraLabel3.TabIndex = 2
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Nákupní cena (ceník):"
        '
        'nmNakupniCena_Cenik
        '
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Me.nmNakupniCena_Cenik.Appearance = Appearance44
        Me.nmNakupniCena_Cenik.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmNakupniCena_Cenik.FormatString = "## ### ##0.00"
        Me.nmNakupniCena_Cenik.Location = New System.Drawing.Point(175, 37)
        Me.nmNakupniCena_Cenik.MaskInput = "nnnnnnnn.nn"
        Me.nmNakupniCena_Cenik.Name = "nmNakupniCena_Cenik"
        Me.nmNakupniCena_Cenik.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmNakupniCena_Cenik.ReadOnly = True
        Me.nmNakupniCena_Cenik.Size = New System.Drawing.Size(108, 19)
        Me.nmNakupniCena_Cenik.TabIndex = 4
        Me.nmNakupniCena_Cenik.TabStop = False
        Me.nmNakupniCena_Cenik.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance66.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance66
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(16, 18)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(157, 18)
        Me.UltraLabel2.TabIndex = 3
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Skladová cena:"
        '
        'lblMenaSklad
        '
        Appearance58.TextHAlignAsString = "Left"
        Appearance58.TextVAlignAsString = "Middle"
        Me.lblMenaSklad.Appearance = Appearance58
        Me.lblMenaSklad.Location = New System.Drawing.Point(289, 15)
        Me.lblMenaSklad.Name = "lblMenaSklad"
        Me.lblMenaSklad.Size = New System.Drawing.Size(37, 20)
        Me.lblMenaSklad.TabIndex = 7
        Me.lblMenaSklad.Text = "---"
        '
        'nmNakupniCena_Sklad
        '
        Appearance59.BorderColor = System.Drawing.Color.Silver
        Me.nmNakupniCena_Sklad.Appearance = Appearance59
        Me.nmNakupniCena_Sklad.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmNakupniCena_Sklad.FormatString = "## ### ##0.00"
        Me.nmNakupniCena_Sklad.Location = New System.Drawing.Point(175, 16)
        Me.nmNakupniCena_Sklad.MaskInput = "nnnnnnnn.nn"
        Me.nmNakupniCena_Sklad.Name = "nmNakupniCena_Sklad"
        Me.nmNakupniCena_Sklad.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmNakupniCena_Sklad.ReadOnly = True
        Me.nmNakupniCena_Sklad.Size = New System.Drawing.Size(108, 19)
        Me.nmNakupniCena_Sklad.TabIndex = 5
        Me.nmNakupniCena_Sklad.TabStop = False
        Me.nmNakupniCena_Sklad.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMenaCenik
        '
        Appearance60.TextHAlignAsString = "Left"
        Appearance60.TextVAlignAsString = "Middle"
        Me.lblMenaCenik.Appearance = Appearance60
        Me.lblMenaCenik.Location = New System.Drawing.Point(289, 37)
        Me.lblMenaCenik.Name = "lblMenaCenik"
        Me.lblMenaCenik.Size = New System.Drawing.Size(37, 20)
        Me.lblMenaCenik.TabIndex = 6
        Me.lblMenaCenik.Text = "---"
        '
        'gb2
        '
        Me.gb2.Controls.Add(Me.btnPriceHistory)
        Me.gb2.Controls.Add(Me.UltraLabel16)
        Me.gb2.Controls.Add(Me.UltraLabel15)
        Me.gb2.Controls.Add(Me.nmeCenaPoSleve_Celkem_DPH)
        Me.gb2.Controls.Add(Me.nmeCenaCelkem_Pult_DPH)
        Me.gb2.Controls.Add(Me.nmeSlevaCastka_DPH)
        Me.gb2.Controls.Add(Me.nmeCenaPoSleve_ZaMJ_DPH)
        Me.gb2.Controls.Add(Me.nmeCenaMJ_Pult_DPH)
        Me.gb2.Controls.Add(Me.lblMena_5)
        Me.gb2.Controls.Add(Me.lblMena_4)
        Me.gb2.Controls.Add(Me.lblMena_3)
        Me.gb2.Controls.Add(Me.lblMena_2)
        Me.gb2.Controls.Add(Me.lblMena_1)
        Me.gb2.Controls.Add(Me.nmeCenaPoSleve_Celkem)
        Me.gb2.Controls.Add(Me.lblCenaMJ)
        Me.gb2.Controls.Add(Me.UltraLabel1)
        Me.gb2.Controls.Add(Me.nmeCenaCelkem_Pult)
        Me.gb2.Controls.Add(Me.lblSlevaCastka)
        Me.gb2.Controls.Add(Me.nmeSlevaProc)
        Me.gb2.Controls.Add(Me.nmeSlevaCastka)
        Me.gb2.Controls.Add(Me.Label8)
        Me.gb2.Controls.Add(Me.nm_SlevaProcenta_Dalsi)
        Me.gb2.Controls.Add(Me.nmeCenaPoSleve_ZaMJ)
        Me.gb2.Controls.Add(Me.lblCenaCelkem)
        Me.gb2.Controls.Add(Me.nmeCenaMJ_Pult)
        Me.gb2.Controls.Add(Me.lblSlevaProc)
        Me.gb2.Controls.Add(Me.lblCenaPoSleve)
        Me.gb2.Location = New System.Drawing.Point(15, 220)
        Me.gb2.Name = "gb2"
        Me.gb2.Size = New System.Drawing.Size(434, 221)
        Me.gb2.TabIndex = 9
        '
        'btnPriceHistory
        '
        Me.btnPriceHistory.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance39.Image = My.Resources.Resources.Info_16
        Appearance39.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnPriceHistory.Appearance = Appearance39
        Me.btnPriceHistory.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010BackstageButton
        Me.btnPriceHistory.Location = New System.Drawing.Point(190, 180)
        Me.btnPriceHistory.Name = "btnPriceHistory"
        Me.btnPriceHistory.Padding = New System.Drawing.Size(5, 0)
        Me.btnPriceHistory.ShowFocusRect = False
        Me.btnPriceHistory.ShowOutline = False
        Me.btnPriceHistory.Size = New System.Drawing.Size(204, 30)
        Me.btnPriceHistory.TabIndex = 515
        Me.btnPriceHistory.TabStop = False
        Me.btnPriceHistory.Tag = ""
        Me.btnPriceHistory.Text = "Ukázat předchozí prodejní ceny"
        '
        'UltraLabel16
        '
        Appearance38.TextHAlignAsString = "Left"
        Appearance38.TextVAlignAsString = "Middle"
        Me.UltraLabel16.Appearance = Appearance38
        Me.UltraLabel16.Location = New System.Drawing.Point(294, 5)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(100, 20)
        Me.UltraLabel16.TabIndex = 514
        Me.UltraLabel16.Text = "Včetně DPH"
        '
        'UltraLabel15
        '
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = Appearance2
        Me.UltraLabel15.Location = New System.Drawing.Point(190, 5)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(100, 20)
        Me.UltraLabel15.TabIndex = 513
        Me.UltraLabel15.Text = "Bez DPH"
        '
        'nmeCenaPoSleve_Celkem_DPH
        '
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.nmeCenaPoSleve_Celkem_DPH.Appearance = Appearance13
        Me.nmeCenaPoSleve_Celkem_DPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeCenaPoSleve_Celkem_DPH.FormatString = "## ### ##0.00"
        Me.nmeCenaPoSleve_Celkem_DPH.Location = New System.Drawing.Point(294, 155)
        Me.nmeCenaPoSleve_Celkem_DPH.MaskInput = "nnnnnnnn.nn"
        Me.nmeCenaPoSleve_Celkem_DPH.Name = "nmeCenaPoSleve_Celkem_DPH"
        Me.nmeCenaPoSleve_Celkem_DPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeCenaPoSleve_Celkem_DPH.ReadOnly = True
        Me.nmeCenaPoSleve_Celkem_DPH.Size = New System.Drawing.Size(100, 19)
        Me.nmeCenaPoSleve_Celkem_DPH.TabIndex = 512
        Me.nmeCenaPoSleve_Celkem_DPH.TabStop = False
        Me.nmeCenaPoSleve_Celkem_DPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmeCenaCelkem_Pult_DPH
        '
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Me.nmeCenaCelkem_Pult_DPH.Appearance = Appearance24
        Me.nmeCenaCelkem_Pult_DPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeCenaCelkem_Pult_DPH.FormatString = "## ### ##0.00"
        Me.nmeCenaCelkem_Pult_DPH.Location = New System.Drawing.Point(294, 50)
        Me.nmeCenaCelkem_Pult_DPH.MaskInput = "nnnnnnnn.nn"
        Me.nmeCenaCelkem_Pult_DPH.Name = "nmeCenaCelkem_Pult_DPH"
        Me.nmeCenaCelkem_Pult_DPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeCenaCelkem_Pult_DPH.ReadOnly = True
        Me.nmeCenaCelkem_Pult_DPH.Size = New System.Drawing.Size(100, 19)
        Me.nmeCenaCelkem_Pult_DPH.TabIndex = 508
        Me.nmeCenaCelkem_Pult_DPH.TabStop = False
        Me.nmeCenaCelkem_Pult_DPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmeSlevaCastka_DPH
        '
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.nmeSlevaCastka_DPH.Appearance = Appearance10
        Me.nmeSlevaCastka_DPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeSlevaCastka_DPH.FormatString = "## ### ##0.00"
        Me.nmeSlevaCastka_DPH.Location = New System.Drawing.Point(294, 113)
        Me.nmeSlevaCastka_DPH.MaskInput = "nnnnnnnn.nn"
        Me.nmeSlevaCastka_DPH.Name = "nmeSlevaCastka_DPH"
        Me.nmeSlevaCastka_DPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeSlevaCastka_DPH.ReadOnly = True
        Me.nmeSlevaCastka_DPH.Size = New System.Drawing.Size(100, 19)
        Me.nmeSlevaCastka_DPH.TabIndex = 510
        Me.nmeSlevaCastka_DPH.TabStop = False
        Me.nmeSlevaCastka_DPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmeCenaPoSleve_ZaMJ_DPH
        '
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.nmeCenaPoSleve_ZaMJ_DPH.Appearance = Appearance3
        Me.nmeCenaPoSleve_ZaMJ_DPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeCenaPoSleve_ZaMJ_DPH.FormatString = "## ### ##0.00"
        Me.nmeCenaPoSleve_ZaMJ_DPH.Location = New System.Drawing.Point(294, 134)
        Me.nmeCenaPoSleve_ZaMJ_DPH.MaskInput = "nnnnnnnn.nn"
        Me.nmeCenaPoSleve_ZaMJ_DPH.Name = "nmeCenaPoSleve_ZaMJ_DPH"
        Me.nmeCenaPoSleve_ZaMJ_DPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeCenaPoSleve_ZaMJ_DPH.Size = New System.Drawing.Size(100, 19)
        Me.nmeCenaPoSleve_ZaMJ_DPH.TabIndex = 511
        Me.nmeCenaPoSleve_ZaMJ_DPH.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.nmeCenaPoSleve_ZaMJ_DPH.TabStop = False
        Me.nmeCenaPoSleve_ZaMJ_DPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmeCenaMJ_Pult_DPH
        '
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.nmeCenaMJ_Pult_DPH.Appearance = Appearance5
        Me.nmeCenaMJ_Pult_DPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeCenaMJ_Pult_DPH.FormatString = "## ### ##0.00"
        Me.nmeCenaMJ_Pult_DPH.Location = New System.Drawing.Point(294, 29)
        Me.nmeCenaMJ_Pult_DPH.MaskInput = "nnnnnnnn.nn"
        Me.nmeCenaMJ_Pult_DPH.Name = "nmeCenaMJ_Pult_DPH"
        Me.nmeCenaMJ_Pult_DPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeCenaMJ_Pult_DPH.ReadOnly = True
        Me.nmeCenaMJ_Pult_DPH.Size = New System.Drawing.Size(100, 19)
        Me.nmeCenaMJ_Pult_DPH.TabIndex = 507
        Me.nmeCenaMJ_Pult_DPH.TabStop = False
        Me.nmeCenaMJ_Pult_DPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena_5
        '
        Appearance61.TextHAlignAsString = "Left"
        Appearance61.TextVAlignAsString = "Middle"
        Me.lblMena_5.Appearance = Appearance61
        Me.lblMena_5.Location = New System.Drawing.Point(400, 154)
        Me.lblMena_5.Name = "lblMena_5"
        Me.lblMena_5.Size = New System.Drawing.Size(28, 20)
        Me.lblMena_5.TabIndex = 506
        Me.lblMena_5.Text = "---"
        '
        'lblMena_4
        '
        Appearance62.TextHAlignAsString = "Left"
        Appearance62.TextVAlignAsString = "Middle"
        Me.lblMena_4.Appearance = Appearance62
        Me.lblMena_4.Location = New System.Drawing.Point(400, 134)
        Me.lblMena_4.Name = "lblMena_4"
        Me.lblMena_4.Size = New System.Drawing.Size(28, 20)
        Me.lblMena_4.TabIndex = 505
        Me.lblMena_4.Text = "---"
        '
        'lblMena_3
        '
        Appearance63.TextHAlignAsString = "Left"
        Appearance63.TextVAlignAsString = "Middle"
        Me.lblMena_3.Appearance = Appearance63
        Me.lblMena_3.Location = New System.Drawing.Point(400, 112)
        Me.lblMena_3.Name = "lblMena_3"
        Me.lblMena_3.Size = New System.Drawing.Size(28, 20)
        Me.lblMena_3.TabIndex = 504
        Me.lblMena_3.Text = "---"
        '
        'lblMena_2
        '
        Appearance64.TextHAlignAsString = "Left"
        Appearance64.TextVAlignAsString = "Middle"
        Me.lblMena_2.Appearance = Appearance64
        Me.lblMena_2.Location = New System.Drawing.Point(400, 49)
        Me.lblMena_2.Name = "lblMena_2"
        Me.lblMena_2.Size = New System.Drawing.Size(28, 20)
        Me.lblMena_2.TabIndex = 503
        Me.lblMena_2.Text = "---"
        '
        'lblMena_1
        '
        Appearance45.TextHAlignAsString = "Left"
        Appearance45.TextVAlignAsString = "Middle"
        Me.lblMena_1.Appearance = Appearance45
        Me.lblMena_1.Location = New System.Drawing.Point(400, 28)
        Me.lblMena_1.Name = "lblMena_1"
        Me.lblMena_1.Size = New System.Drawing.Size(28, 20)
        Me.lblMena_1.TabIndex = 502
        Me.lblMena_1.Text = "---"
        '
        'gb1
        '
        Me.gb1.Controls.Add(Me.OptRezervaceUkoncena)
        Me.gb1.Controls.Add(Me.nmRezervaceMinuty)
        Me.gb1.Controls.Add(Me.nmRezervaceHodiny)
        Me.gb1.Controls.Add(Me.dtRezervace)
        Me.gb1.Controls.Add(Me.OptRezervace)
        Me.gb1.Controls.Add(Me.UltraLabel14)
        Me.gb1.Controls.Add(Me.lblDodavatel)
        Me.gb1.Controls.Add(Me.chkNerezervovat)
        Me.gb1.Controls.Add(Me.chkNeobjednavat)
        Me.gb1.Controls.Add(Me.lblNazev)
        Me.gb1.Controls.Add(Me.lblPolozka)
        Me.gb1.Controls.Add(Me.UltraLabel8)
        Me.gb1.Controls.Add(Me.UltraLabel7)
        Me.gb1.Controls.Add(Me.Label2)
        Me.gb1.Controls.Add(Me.nmVydat)
        Me.gb1.Controls.Add(Me.optNB_NeniSkladem)
        Me.gb1.Controls.Add(Me.Label7)
        Me.gb1.Controls.Add(Me.optNB_VysokaCena)
        Me.gb1.Controls.Add(Me.nm_Objednat)
        Me.gb1.Controls.Add(Me.optZpracovat)
        Me.gb1.Controls.Add(Me.nm_Skladem)
        Me.gb1.Controls.Add(Me.optOzveSe)
        Me.gb1.Controls.Add(Me.nmPozadavek)
        Me.gb1.Controls.Add(Me.UltraLabel6)
        Me.gb1.Controls.Add(Me.UltraLabel4)
        Me.gb1.Controls.Add(Me.LblMJ_4)
        Me.gb1.Location = New System.Drawing.Point(15, 14)
        Me.gb1.Name = "gb1"
        Me.gb1.Size = New System.Drawing.Size(774, 200)
        Me.gb1.TabIndex = 8
        '
        'OptRezervaceUkoncena
        '
        Me.OptRezervaceUkoncena.Location = New System.Drawing.Point(605, 74)
        Me.OptRezervaceUkoncena.Name = "OptRezervaceUkoncena"
        Me.OptRezervaceUkoncena.Size = New System.Drawing.Size(140, 20)
        Me.OptRezervaceUkoncena.TabIndex = 515
        Me.OptRezervaceUkoncena.Text = "Ukončená rezervace"
        Me.OptRezervaceUkoncena.UseVisualStyleBackColor = True
        '
        'nmRezervaceMinuty
        '
        Me.nmRezervaceMinuty.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.ScenicRibbon
        Me.nmRezervaceMinuty.FormatString = "#00"
        Me.nmRezervaceMinuty.Location = New System.Drawing.Point(675, 100)
        Me.nmRezervaceMinuty.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmRezervaceMinuty.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmRezervaceMinuty.MaskInput = "nn"
        Me.nmRezervaceMinuty.MaxValue = 60
        Me.nmRezervaceMinuty.MinValue = 0
        Me.nmRezervaceMinuty.Name = "nmRezervaceMinuty"
        Me.nmRezervaceMinuty.NullText = "0"
        Me.nmRezervaceMinuty.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmRezervaceMinuty.Size = New System.Drawing.Size(50, 21)
        Me.nmRezervaceMinuty.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmRezervaceMinuty.SpinIncrement = 15
        Me.nmRezervaceMinuty.TabIndex = 10
        '
        'nmRezervaceHodiny
        '
        Me.nmRezervaceHodiny.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.ScenicRibbon
        Me.nmRezervaceHodiny.FormatString = "#00"
        Me.nmRezervaceHodiny.Location = New System.Drawing.Point(624, 100)
        Me.nmRezervaceHodiny.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmRezervaceHodiny.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmRezervaceHodiny.MaskInput = "nn"
        Me.nmRezervaceHodiny.MaxValue = 24
        Me.nmRezervaceHodiny.MinValue = 0
        Me.nmRezervaceHodiny.Name = "nmRezervaceHodiny"
        Me.nmRezervaceHodiny.NullText = "0"
        Me.nmRezervaceHodiny.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmRezervaceHodiny.Size = New System.Drawing.Size(50, 21)
        Me.nmRezervaceHodiny.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmRezervaceHodiny.TabIndex = 9
        '
        'dtRezervace
        '
        Appearance51.BorderColor = System.Drawing.Color.Silver
        Me.dtRezervace.Appearance = Appearance51
        Me.dtRezervace.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dtRezervace.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010BackstageButton
        Me.dtRezervace.DateButtons.Add(DateButton3)
        Me.dtRezervace.Format = "dd.MM.yyyy"
        Me.dtRezervace.Location = New System.Drawing.Point(535, 100)
        Me.dtRezervace.Name = "dtRezervace"
        Me.dtRezervace.NonAutoSizeHeight = 23
        Me.dtRezervace.Size = New System.Drawing.Size(87, 21)
        Me.dtRezervace.TabIndex = 8
        Me.dtRezervace.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'OptRezervace
        '
        Me.OptRezervace.Location = New System.Drawing.Point(516, 74)
        Me.OptRezervace.Name = "OptRezervace"
        Me.OptRezervace.Size = New System.Drawing.Size(83, 20)
        Me.OptRezervace.TabIndex = 7
        Me.OptRezervace.Text = "Rezervace"
        Me.OptRezervace.UseVisualStyleBackColor = True
        '
        'UltraLabel14
        '
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel14.Appearance = Appearance15
        Me.UltraLabel14.Location = New System.Drawing.Point(19, 123)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(78, 22)
        Me.UltraLabel14.TabIndex = 510
        Me.UltraLabel14.Tag = ""
        Me.UltraLabel14.Text = "Dodavatel:"
        '
        'lblDodavatel
        '
        Appearance55.FontData.BoldAsString = "False"
        Appearance55.TextHAlignAsString = "Left"
        Appearance55.TextVAlignAsString = "Middle"
        Me.lblDodavatel.Appearance = Appearance55
        Me.lblDodavatel.Location = New System.Drawing.Point(101, 123)
        Me.lblDodavatel.Name = "lblDodavatel"
        Me.lblDodavatel.Size = New System.Drawing.Size(306, 22)
        Me.lblDodavatel.TabIndex = 509
        Me.lblDodavatel.Tag = ""
        Me.lblDodavatel.Text = "(zkratka) - Dodavatel"
        '
        'chkNerezervovat
        '
        Appearance16.ForeColor = System.Drawing.Color.Black
        Me.chkNerezervovat.Appearance = Appearance16
        Me.chkNerezervovat.ForeColor = System.Drawing.Color.Red
        Me.chkNerezervovat.Location = New System.Drawing.Point(535, 53)
        Me.chkNerezervovat.Name = "chkNerezervovat"
        Me.chkNerezervovat.Size = New System.Drawing.Size(210, 20)
        Me.chkNerezervovat.TabIndex = 6
        Me.chkNerezervovat.TabStop = False
        Me.chkNerezervovat.Text = "Nerezervovat (neblokovat sklad)"
        '
        'chkNeobjednavat
        '
        Appearance52.ForeColor = System.Drawing.Color.Black
        Me.chkNeobjednavat.Appearance = Appearance52
        Me.chkNeobjednavat.ForeColor = System.Drawing.Color.Red
        Me.chkNeobjednavat.Location = New System.Drawing.Point(535, 31)
        Me.chkNeobjednavat.Name = "chkNeobjednavat"
        Me.chkNeobjednavat.Size = New System.Drawing.Size(210, 20)
        Me.chkNeobjednavat.TabIndex = 5
        Me.chkNeobjednavat.TabStop = False
        Me.chkNeobjednavat.Text = "Neobjednávat u dodavatele"
        '
        'lblNazev
        '
        Appearance56.FontData.BoldAsString = "False"
        Appearance56.TextHAlignAsString = "Left"
        Appearance56.TextVAlignAsString = "Middle"
        Me.lblNazev.Appearance = Appearance56
        Me.lblNazev.Location = New System.Drawing.Point(101, 100)
        Me.lblNazev.Name = "lblNazev"
        Me.lblNazev.Size = New System.Drawing.Size(306, 22)
        Me.lblNazev.TabIndex = 508
        Me.lblNazev.Tag = ""
        Me.lblNazev.Text = "Nazev polozky"
        '
        'lblPolozka
        '
        Appearance57.FontData.BoldAsString = "True"
        Appearance57.TextHAlignAsString = "Left"
        Appearance57.TextVAlignAsString = "Middle"
        Me.lblPolozka.Appearance = Appearance57
        Me.lblPolozka.Location = New System.Drawing.Point(101, 77)
        Me.lblPolozka.Name = "lblPolozka"
        Me.lblPolozka.Size = New System.Drawing.Size(306, 22)
        Me.lblPolozka.TabIndex = 506
        Me.lblPolozka.Tag = ""
        Me.lblPolozka.Text = "Cislo polozky"
        '
        'UltraLabel8
        '
        Appearance50.TextHAlignAsString = "Right"
        Appearance50.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance50
        Me.UltraLabel8.Location = New System.Drawing.Point(19, 77)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(78, 22)
        Me.UltraLabel8.TabIndex = 505
        Me.UltraLabel8.Tag = ""
        Me.UltraLabel8.Text = "Položka:"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel5)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Controls.Add(Me.ChkNeuctovat)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 487)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(805, 40)
        Me.Panel1.TabIndex = 0
        '
        'UltraLabel5
        '
        Appearance53.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance53.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel5.Appearance = Appearance53
        Me.UltraLabel5.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel5.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(805, 1)
        Me.UltraLabel5.TabIndex = 1
        Me.UltraLabel5.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Warning
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(805, 22)
        Me.InfoLabel1.TabIndex = 1
        Me.InfoLabel1.UnlockButton = False
        Me.InfoLabel1.Visible = False
        '
        'teseFrm_Akce
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(805, 527)
        Me.Controls.Add(Me.Frm_Akce_Fill_Panel)
        Me.Controls.Add(Me.InfoLabel1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Akce"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:240#>"
        Me.Text = "Nastavení akce"
        CType(Me.nmPozadavek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Skladem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Objednat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkNeuctovat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeSlevaCastka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeSlevaProc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeCenaCelkem_Pult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeCenaPoSleve_ZaMJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeCenaMJ_Pult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_SlevaProcenta_Dalsi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmVydat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeCenaPoSleve_Celkem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frm_Akce_Fill_Panel.ResumeLayout(False)
        CType(Me.chkZobrazitNC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gb3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb3.ResumeLayout(False)
        Me.gb3.PerformLayout()
        CType(Me.nmNakupniCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmNakupniCena_Cenik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmNakupniCena_Sklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gb2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb2.ResumeLayout(False)
        Me.gb2.PerformLayout()
        CType(Me.nmeCenaPoSleve_Celkem_DPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeCenaCelkem_Pult_DPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeSlevaCastka_DPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeCenaPoSleve_ZaMJ_DPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeCenaMJ_Pult_DPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gb1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb1.ResumeLayout(False)
        Me.gb1.PerformLayout()
        CType(Me.nmRezervaceMinuty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmRezervaceHodiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtRezervace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNerezervovat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNeobjednavat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents OptRezervace As Ixleza.Controls.IStandardOption
    Friend WithEvents dtRezervace As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents nmRezervaceMinuty As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmRezervaceHodiny As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents OptRezervaceUkoncena As Ixleza.Controls.IStandardOption
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents optNB_NeniSkladem As Ixleza.Controls.IStandardOption
    Friend WithEvents optNB_VysokaCena As Ixleza.Controls.IStandardOption
    Friend WithEvents optZpracovat As Ixleza.Controls.IStandardOption
    Friend WithEvents optOzveSe As Ixleza.Controls.IStandardOption
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents nmVydat As Ixleza.Controls.INumericEditor
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents gb3 As Ixleza.Controls.IGroupBox
    Friend WithEvents gb2 As Ixleza.Controls.IGroupBox
    Friend WithEvents gb1 As Ixleza.Controls.IGroupBox
    Friend WithEvents lblMena_5 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_4 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_3 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_2 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_1 As Ixleza.Controls.ILabel
    Friend WithEvents lblNazev As Ixleza.Controls.ILabel
    Friend WithEvents lblPolozka As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents lblMenaNakupniCena As Ixleza.Controls.ILabel
    Friend WithEvents nmNakupniCena As Ixleza.Controls.INumericEditor
    Friend WithEvents lblMarzeMinimalni As Ixleza.Controls.ILabel
    Friend WithEvents lblMarze As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel12 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel11 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel13 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Friend WithEvents chkNeobjednavat As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkNerezervovat As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkZobrazitNC As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents lblDodavatel As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel14 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel16 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel15 As Ixleza.Controls.ILabel
    Friend WithEvents nmeCenaPoSleve_Celkem_DPH As Ixleza.Controls.INumericEditor
    Friend WithEvents nmeCenaCelkem_Pult_DPH As Ixleza.Controls.INumericEditor
    Friend WithEvents nmeSlevaCastka_DPH As Ixleza.Controls.INumericEditor
    Friend WithEvents nmeCenaPoSleve_ZaMJ_DPH As Ixleza.Controls.INumericEditor
    Friend WithEvents nmeCenaMJ_Pult_DPH As Ixleza.Controls.INumericEditor
    Friend WithEvents UltraLabel17 As Ixleza.Controls.ILabel
    Friend WithEvents lblMarzeReferencni As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel19 As Ixleza.Controls.ILabel
    Friend WithEvents btnPriceHistory As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Skladem As Ixleza.Controls.INumericEditor
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents nmPozadavek As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Objednat As Ixleza.Controls.INumericEditor
    Friend WithEvents ChkNeuctovat As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents nmeSlevaCastka As Ixleza.Controls.INumericEditor
    Friend WithEvents nmeSlevaProc As Ixleza.Controls.INumericEditor
    Friend WithEvents nmeCenaPoSleve_ZaMJ As Ixleza.Controls.INumericEditor
    Public WithEvents lblCenaPoSleve As Ixleza.Controls.ILabel
    Public WithEvents lblSlevaProc As Ixleza.Controls.ILabel
    Public WithEvents lblSlevaCastka As Ixleza.Controls.ILabel
    Public WithEvents lblCenaCelkem As Ixleza.Controls.ILabel
    Public WithEvents lblCenaMJ As Ixleza.Controls.ILabel
    Friend WithEvents nmeCenaCelkem_Pult As Ixleza.Controls.INumericEditor
    Friend WithEvents nmeCenaMJ_Pult As Ixleza.Controls.INumericEditor
    Public WithEvents Label8 As Ixleza.Controls.ILabel
    Friend WithEvents nm_SlevaProcenta_Dalsi As Ixleza.Controls.INumericEditor
    Friend WithEvents LblMJ_4 As Ixleza.Controls.ILabel
    Friend WithEvents Frm_Akce_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents nmeCenaPoSleve_Celkem As Ixleza.Controls.INumericEditor
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents nmNakupniCena_Sklad As Ixleza.Controls.INumericEditor
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents nmNakupniCena_Cenik As Ixleza.Controls.INumericEditor
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents lblMenaSklad As Ixleza.Controls.ILabel
    Friend WithEvents lblMenaCenik As Ixleza.Controls.ILabel

End Class
