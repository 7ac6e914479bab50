Partial Class Frm_Akce
    Inherits Ixleza.Controls.IForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance0 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton12 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Me.optNB_NeniSklademb = New Ixleza.Controls.IStandardOption
        Me.optNB_VysokaCenab = New Ixleza.Controls.IStandardOption
        Me.optZpracovat = New Ixleza.Controls.IStandardOption
        Me.optOzveSe = New Ixleza.Controls.IStandardOption
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.LblMJ_4 = New Ixleza.Controls.ILabel
        Me.nmeCenaPoSleve_Celkem = New Ixleza.Controls.INumericEditor
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.Frm_Akce_Fill_Panel = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.gb3 = New System.Windows.Forms.Panel
        Me.lblMena_0 = New Ixleza.Controls.ILabel
        Me.lblMarzeCastka = New Ixleza.Controls.ILabel
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.UltraLabel17 = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.lblMarzeReferencni = New Ixleza.Controls.ILabel
        Me.lblMenaCenik = New Ixleza.Controls.ILabel
        Me.UltraLabel19 = New Ixleza.Controls.ILabel
        Me.UltraLabel13 = New Ixleza.Controls.ILabel
        Me.lblMenaSklad = New Ixleza.Controls.ILabel
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.lblMarzeMinimalni = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.lblMarze = New Ixleza.Controls.ILabel
        Me.nmNakupniCena = New Ixleza.Controls.INumericEditor
        Me.UltraLabel12 = New Ixleza.Controls.ILabel
        Me.lblMena = New Ixleza.Controls.ILabel
        Me.UltraLabel11 = New Ixleza.Controls.ILabel
        Me.UltraLabel9 = New Ixleza.Controls.ILabel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.chkZobrazitNC = New Ixleza.Controls.IStandardCheckBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.gb2 = New System.Windows.Forms.Panel
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.btnSetPevna = New Ixleza.Controls.IStandardButton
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
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.gb1 = New System.Windows.Forms.Panel
        Me.gb1a = New Infragistics.Win.Misc.UltraPanel
        Me.btnFullEdi = New Ixleza.Controls.NButton(Me.components)
        Me.CtlVozidlo1 = New Ixleza.Partneri.ctlVozidlo
        Me.txtPoznamka = New Ixleza.Controls.ITextEditor
        Me.UltraLabel14 = New Ixleza.Controls.ILabel
        Me.lblDodavatel = New Ixleza.Controls.ILabel
        Me.lblNazev = New Ixleza.Controls.ILabel
        Me.lblPolozka = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.gb1b = New System.Windows.Forms.Panel
        Me.lblCaption = New Ixleza.Controls.ILabelEmboss(Me.components)
        Me.nmRezervaceMinuty = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.nmRezervaceHodiny = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.OptRezervaceUkoncena = New Ixleza.Controls.IStandardOption
        Me.chkNeobjednavat = New Ixleza.Controls.IStandardCheckBox
        Me.chkNerezervovat = New Ixleza.Controls.IStandardCheckBox
        Me.dtRezervace = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.OptRezervace = New Ixleza.Controls.IStandardOption
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnParagon = New Ixleza.Controls.NButton(Me.components)
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel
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
        Me.Panel8.SuspendLayout()
        Me.gb3.SuspendLayout()
        CType(Me.nmNakupniCena, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.chkZobrazitNC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb2.SuspendLayout()
        CType(Me.nmeCenaPoSleve_Celkem_DPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeCenaCelkem_Pult_DPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeSlevaCastka_DPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeCenaPoSleve_ZaMJ_DPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeCenaMJ_Pult_DPH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb1.SuspendLayout()
        Me.gb1a.ClientArea.SuspendLayout()
        Me.gb1a.SuspendLayout()
        CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb1b.SuspendLayout()
        CType(Me.nmRezervaceMinuty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmRezervaceHodiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNeobjednavat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNerezervovat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtRezervace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(802, 8)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = ""
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Appearance26.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance26
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(724, 8)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = ""
        Me.BtnOK.Text = "Uložit"
        '
        'Label2
        '
        Appearance44.BackColor = System.Drawing.Color.Transparent
        Appearance44.TextHAlignAsString = "Right"
        Appearance44.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance44
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(17, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 29)
        Me.Label2.TabIndex = 13
        Me.Label2.Tag = ""
        Me.Label2.Text = "Množství:"
        '
        'nmPozadavek
        '
        Me.nmPozadavek.AcceptNegative = False
        Appearance43.BorderColor = System.Drawing.Color.DarkGray
        Appearance43.BorderColor2 = System.Drawing.Color.DarkGray
        Appearance43.FontData.SizeInPoints = 12.0!
        Appearance43.ForeColorDisabled = System.Drawing.Color.Black
        Me.nmPozadavek.Appearance = Appearance43
        Me.nmPozadavek.AutoRound = False
        Me.nmPozadavek.AutoTranslate = True
        Me.nmPozadavek.BorderStyle = Infragistics.Win.UIElementBorderStyle.TwoColor
        Me.nmPozadavek.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.nmPozadavek.FormatString = "#0.00"
        Me.nmPozadavek.IsCurrencyEditor = False
        Me.nmPozadavek.Location = New System.Drawing.Point(111, 47)
        Me.nmPozadavek.MaskInput = "nnnnnn.nn"
        Me.nmPozadavek.Name = "nmPozadavek"
        Me.nmPozadavek.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmPozadavek.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmPozadavek.Size = New System.Drawing.Size(86, 29)
        Me.nmPozadavek.TabIndex = 0
        Me.nmPozadavek.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmPozadavek.UseAppStyling = False
        Me.nmPozadavek.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.nmPozadavek.Value = 1.0R
        '
        'nm_Skladem
        '
        Me.nm_Skladem.AcceptNegative = False
        Appearance17.BackColor = System.Drawing.Color.LightYellow
        Appearance17.BorderColor = System.Drawing.Color.DarkGray
        Appearance17.BorderColor2 = System.Drawing.Color.DarkGray
        Appearance17.FontData.SizeInPoints = 12.0!
        Appearance17.ForeColorDisabled = System.Drawing.Color.Black
        Me.nm_Skladem.Appearance = Appearance17
        Me.nm_Skladem.AutoRound = False
        Me.nm_Skladem.AutoTranslate = True
        Me.nm_Skladem.BackColor = System.Drawing.Color.LightYellow
        Me.nm_Skladem.BorderStyle = Infragistics.Win.UIElementBorderStyle.TwoColor
        Me.nm_Skladem.Enabled = False
        Me.nm_Skladem.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.nm_Skladem.FormatString = "#0.00"
        Me.nm_Skladem.IsCurrencyEditor = False
        Me.nm_Skladem.Location = New System.Drawing.Point(211, 47)
        Me.nm_Skladem.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_Skladem.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_Skladem.Name = "nm_Skladem"
        Me.nm_Skladem.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_Skladem.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Skladem.ReadOnly = True
        Me.nm_Skladem.Size = New System.Drawing.Size(86, 29)
        Me.nm_Skladem.TabIndex = 1
        Me.nm_Skladem.TabStop = False
        Me.nm_Skladem.UseAppStyling = False
        Me.nm_Skladem.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Objednat
        '
        Me.nm_Objednat.AcceptNegative = False
        Appearance46.BorderColor = System.Drawing.Color.DarkGray
        Appearance46.BorderColor2 = System.Drawing.Color.DarkGray
        Appearance46.FontData.SizeInPoints = 12.0!
        Appearance46.ForeColorDisabled = System.Drawing.Color.Black
        Me.nm_Objednat.Appearance = Appearance46
        Me.nm_Objednat.AutoRound = False
        Me.nm_Objednat.AutoTranslate = True
        Me.nm_Objednat.BorderStyle = Infragistics.Win.UIElementBorderStyle.TwoColor
        Me.nm_Objednat.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.nm_Objednat.FormatString = "#0.00"
        Me.nm_Objednat.IsCurrencyEditor = False
        Me.nm_Objednat.Location = New System.Drawing.Point(410, 47)
        Me.nm_Objednat.MaskInput = "nnnnnn.nn"
        Me.nm_Objednat.Name = "nm_Objednat"
        Me.nm_Objednat.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_Objednat.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Objednat.Size = New System.Drawing.Size(86, 29)
        Me.nm_Objednat.TabIndex = 3
        Me.nm_Objednat.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nm_Objednat.UseAppStyling = False
        Me.nm_Objednat.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label7
        '
        Appearance49.BackColor = System.Drawing.Color.Transparent
        Appearance49.FontData.BoldAsString = "True"
        Appearance49.FontData.SizeInPoints = 9.0!
        Appearance49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(156, Byte), Integer))
        Appearance49.TextHAlignAsString = "Center"
        Appearance49.TextVAlignAsString = "Bottom"
        Me.Label7.Appearance = Appearance49
        Me.Label7.AutoTranslate = True
        Me.Label7.Location = New System.Drawing.Point(410, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 20)
        Me.Label7.TabIndex = 121
        Me.Label7.Tag = ""
        Me.Label7.Text = "Objednat"
        '
        'ChkNeuctovat
        '
        Me.ChkNeuctovat.AutoTranslate = True
        Me.ChkNeuctovat.ForeColor = System.Drawing.Color.Red
        Me.ChkNeuctovat.Location = New System.Drawing.Point(339, 8)
        Me.ChkNeuctovat.Name = "ChkNeuctovat"
        Me.ChkNeuctovat.Size = New System.Drawing.Size(160, 20)
        Me.ChkNeuctovat.TabIndex = 10
        Me.ChkNeuctovat.TabStop = False
        Me.ChkNeuctovat.Text = "Nezaúčtovat"
        Me.ChkNeuctovat.Visible = False
        '
        'nmeSlevaCastka
        '
        Me.nmeSlevaCastka.AcceptNegative = False
        Appearance54.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance54.BorderColor = System.Drawing.Color.Silver
        Appearance54.FontData.SizeInPoints = 10.0!
        Me.nmeSlevaCastka.Appearance = Appearance54
        Me.nmeSlevaCastka.AutoRound = True
        Me.nmeSlevaCastka.AutoTranslate = True
        Me.nmeSlevaCastka.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.nmeSlevaCastka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeSlevaCastka.FormatString = "# ### ##0.00"
        Me.nmeSlevaCastka.IsCurrencyEditor = True
        Me.nmeSlevaCastka.Location = New System.Drawing.Point(213, 132)
        Me.nmeSlevaCastka.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeSlevaCastka.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeSlevaCastka.MaskInput = "nnnnnnnn.nn"
        Me.nmeSlevaCastka.Name = "nmeSlevaCastka"
        Me.nmeSlevaCastka.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmeSlevaCastka.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeSlevaCastka.ReadOnly = True
        Me.nmeSlevaCastka.Size = New System.Drawing.Size(100, 22)
        Me.nmeSlevaCastka.TabIndex = 4
        Me.nmeSlevaCastka.TabStop = False
        Me.nmeSlevaCastka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmeSlevaProc
        '
        Me.nmeSlevaProc.AcceptNegative = False
        Appearance53.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance53.BorderColor = System.Drawing.Color.Silver
        Appearance53.FontData.SizeInPoints = 10.0!
        Me.nmeSlevaProc.Appearance = Appearance53
        Me.nmeSlevaProc.AutoRound = False
        Me.nmeSlevaProc.AutoTranslate = True
        Me.nmeSlevaProc.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.nmeSlevaProc.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeSlevaProc.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.nmeSlevaProc.FormatString = "## ### ##0.00"
        Me.nmeSlevaProc.IsCurrencyEditor = False
        Me.nmeSlevaProc.Location = New System.Drawing.Point(213, 86)
        Me.nmeSlevaProc.MaskInput = "-nnnnn.nn"
        Me.nmeSlevaProc.Name = "nmeSlevaProc"
        Me.nmeSlevaProc.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmeSlevaProc.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeSlevaProc.ReadOnly = True
        Me.nmeSlevaProc.Size = New System.Drawing.Size(100, 22)
        Me.nmeSlevaProc.SpinIncrement = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nmeSlevaProc.TabIndex = 2
        Me.nmeSlevaProc.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmeSlevaProc.TabStop = False
        Me.nmeSlevaProc.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmeCenaCelkem_Pult
        '
        Me.nmeCenaCelkem_Pult.AcceptNegative = False
        Appearance48.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance48.BorderColor = System.Drawing.Color.Silver
        Appearance48.FontData.SizeInPoints = 10.0!
        Me.nmeCenaCelkem_Pult.Appearance = Appearance48
        Me.nmeCenaCelkem_Pult.AutoRound = True
        Me.nmeCenaCelkem_Pult.AutoTranslate = True
        Me.nmeCenaCelkem_Pult.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.nmeCenaCelkem_Pult.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeCenaCelkem_Pult.FormatString = "# ### ##0.00"
        Me.nmeCenaCelkem_Pult.IsCurrencyEditor = True
        Me.nmeCenaCelkem_Pult.Location = New System.Drawing.Point(213, 63)
        Me.nmeCenaCelkem_Pult.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaCelkem_Pult.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaCelkem_Pult.MaskInput = "nnnnnnnn.nn"
        Me.nmeCenaCelkem_Pult.Name = "nmeCenaCelkem_Pult"
        Me.nmeCenaCelkem_Pult.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmeCenaCelkem_Pult.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeCenaCelkem_Pult.ReadOnly = True
        Me.nmeCenaCelkem_Pult.Size = New System.Drawing.Size(100, 22)
        Me.nmeCenaCelkem_Pult.TabIndex = 1
        Me.nmeCenaCelkem_Pult.TabStop = False
        Me.nmeCenaCelkem_Pult.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmeCenaPoSleve_ZaMJ
        '
        Me.nmeCenaPoSleve_ZaMJ.AcceptNegative = False
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Appearance30.FontData.SizeInPoints = 10.0!
        Me.nmeCenaPoSleve_ZaMJ.Appearance = Appearance30
        Me.nmeCenaPoSleve_ZaMJ.AutoRound = True
        Me.nmeCenaPoSleve_ZaMJ.AutoTranslate = True
        Me.nmeCenaPoSleve_ZaMJ.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeCenaPoSleve_ZaMJ.FormatString = "# ### ##0.00"
        Me.nmeCenaPoSleve_ZaMJ.IsCurrencyEditor = True
        Me.nmeCenaPoSleve_ZaMJ.Location = New System.Drawing.Point(213, 155)
        Me.nmeCenaPoSleve_ZaMJ.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaPoSleve_ZaMJ.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaPoSleve_ZaMJ.MaskInput = "nnnnnnnn.nn"
        Me.nmeCenaPoSleve_ZaMJ.Name = "nmeCenaPoSleve_ZaMJ"
        Me.nmeCenaPoSleve_ZaMJ.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmeCenaPoSleve_ZaMJ.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeCenaPoSleve_ZaMJ.Size = New System.Drawing.Size(100, 22)
        Me.nmeCenaPoSleve_ZaMJ.TabIndex = 5
        Me.nmeCenaPoSleve_ZaMJ.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmeCenaPoSleve_ZaMJ.TabStop = False
        Me.nmeCenaPoSleve_ZaMJ.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmeCenaMJ_Pult
        '
        Me.nmeCenaMJ_Pult.AcceptNegative = False
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Appearance13.FontData.SizeInPoints = 10.0!
        Me.nmeCenaMJ_Pult.Appearance = Appearance13
        Me.nmeCenaMJ_Pult.AutoRound = True
        Me.nmeCenaMJ_Pult.AutoTranslate = True
        Me.nmeCenaMJ_Pult.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.nmeCenaMJ_Pult.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeCenaMJ_Pult.FormatString = "# ### ##0.00"
        Me.nmeCenaMJ_Pult.IsCurrencyEditor = True
        Me.nmeCenaMJ_Pult.Location = New System.Drawing.Point(213, 40)
        Me.nmeCenaMJ_Pult.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaMJ_Pult.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaMJ_Pult.MaskInput = "nnnnnnnn.nn"
        Me.nmeCenaMJ_Pult.Name = "nmeCenaMJ_Pult"
        Me.nmeCenaMJ_Pult.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmeCenaMJ_Pult.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeCenaMJ_Pult.ReadOnly = True
        Me.nmeCenaMJ_Pult.Size = New System.Drawing.Size(100, 22)
        Me.nmeCenaMJ_Pult.TabIndex = 0
        Me.nmeCenaMJ_Pult.TabStop = False
        Me.nmeCenaMJ_Pult.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblCenaPoSleve
        '
        Appearance3.TextHAlignAsString = "Left"
        Me.lblCenaPoSleve.Appearance = Appearance3
        Me.lblCenaPoSleve.AutoTranslate = True
        Me.lblCenaPoSleve.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaPoSleve.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaPoSleve.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaPoSleve.Location = New System.Drawing.Point(40, 157)
        Me.lblCenaPoSleve.Name = "lblCenaPoSleve"
        Me.lblCenaPoSleve.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaPoSleve.Size = New System.Drawing.Size(171, 18)
        Me.lblCenaPoSleve.TabIndex = 8
        Me.lblCenaPoSleve.Tag = "<LS:254#>"
        Me.lblCenaPoSleve.Text = "Za MJ po slevě :"
        '
        'lblSlevaProc
        '
        Appearance4.TextHAlignAsString = "Left"
        Me.lblSlevaProc.Appearance = Appearance4
        Me.lblSlevaProc.AutoTranslate = True
        Me.lblSlevaProc.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaProc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaProc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSlevaProc.Location = New System.Drawing.Point(40, 88)
        Me.lblSlevaProc.Name = "lblSlevaProc"
        Me.lblSlevaProc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaProc.Size = New System.Drawing.Size(171, 18)
        Me.lblSlevaProc.TabIndex = 5
        Me.lblSlevaProc.Tag = "<LS:251#>"
        Me.lblSlevaProc.Text = "Sleva - % :"
        '
        'lblSlevaCastka
        '
        Appearance5.TextHAlignAsString = "Left"
        Me.lblSlevaCastka.Appearance = Appearance5
        Me.lblSlevaCastka.AutoTranslate = True
        Me.lblSlevaCastka.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaCastka.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaCastka.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSlevaCastka.Location = New System.Drawing.Point(40, 134)
        Me.lblSlevaCastka.Name = "lblSlevaCastka"
        Me.lblSlevaCastka.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaCastka.Size = New System.Drawing.Size(171, 18)
        Me.lblSlevaCastka.TabIndex = 7
        Me.lblSlevaCastka.Tag = ""
        Me.lblSlevaCastka.Text = "Sleva celkem :"
        '
        'lblCenaCelkem
        '
        Appearance6.TextHAlignAsString = "Left"
        Me.lblCenaCelkem.Appearance = Appearance6
        Me.lblCenaCelkem.AutoTranslate = True
        Me.lblCenaCelkem.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaCelkem.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaCelkem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaCelkem.Location = New System.Drawing.Point(40, 65)
        Me.lblCenaCelkem.Name = "lblCenaCelkem"
        Me.lblCenaCelkem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaCelkem.Size = New System.Drawing.Size(171, 18)
        Me.lblCenaCelkem.TabIndex = 4
        Me.lblCenaCelkem.Tag = "<LS:250#>"
        Me.lblCenaCelkem.Text = "Pultová cena celkem :"
        '
        'lblCenaMJ
        '
        Appearance7.TextHAlignAsString = "Left"
        Me.lblCenaMJ.Appearance = Appearance7
        Me.lblCenaMJ.AutoTranslate = True
        Me.lblCenaMJ.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaMJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaMJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaMJ.Location = New System.Drawing.Point(40, 42)
        Me.lblCenaMJ.Name = "lblCenaMJ"
        Me.lblCenaMJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaMJ.Size = New System.Drawing.Size(171, 20)
        Me.lblCenaMJ.TabIndex = 3
        Me.lblCenaMJ.Tag = "<LS:249#>"
        Me.lblCenaMJ.Text = "Pultová cena za MJ :"
        '
        'Label8
        '
        Appearance8.TextHAlignAsString = "Left"
        Me.Label8.Appearance = Appearance8
        Me.Label8.AutoTranslate = True
        Me.Label8.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(40, 111)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(171, 18)
        Me.Label8.TabIndex = 6
        Me.Label8.Tag = "<LS:252#>"
        Me.Label8.Text = "Dodatečná sleva - % :"
        '
        'nm_SlevaProcenta_Dalsi
        '
        Me.nm_SlevaProcenta_Dalsi.AcceptNegative = False
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Appearance10.FontData.SizeInPoints = 10.0!
        Me.nm_SlevaProcenta_Dalsi.Appearance = Appearance10
        Me.nm_SlevaProcenta_Dalsi.AutoRound = False
        Me.nm_SlevaProcenta_Dalsi.AutoTranslate = True
        Me.nm_SlevaProcenta_Dalsi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_SlevaProcenta_Dalsi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.nm_SlevaProcenta_Dalsi.FormatString = "## ### ##0.00"
        Me.nm_SlevaProcenta_Dalsi.IsCurrencyEditor = False
        Me.nm_SlevaProcenta_Dalsi.Location = New System.Drawing.Point(213, 109)
        Me.nm_SlevaProcenta_Dalsi.MaskInput = "-nnnn.nn"
        Me.nm_SlevaProcenta_Dalsi.Name = "nm_SlevaProcenta_Dalsi"
        Me.nm_SlevaProcenta_Dalsi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_SlevaProcenta_Dalsi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_SlevaProcenta_Dalsi.Size = New System.Drawing.Size(100, 22)
        Me.nm_SlevaProcenta_Dalsi.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_SlevaProcenta_Dalsi.SpinIncrement = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_SlevaProcenta_Dalsi.TabIndex = 3
        Me.nm_SlevaProcenta_Dalsi.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nm_SlevaProcenta_Dalsi.TabStop = False
        Me.nm_SlevaProcenta_Dalsi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel7
        '
        Appearance19.BackColor = System.Drawing.Color.Transparent
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.FontData.SizeInPoints = 9.0!
        Appearance19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(156, Byte), Integer))
        Appearance19.TextHAlignAsString = "Center"
        Appearance19.TextVAlignAsString = "Bottom"
        Me.UltraLabel7.Appearance = Appearance19
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.Location = New System.Drawing.Point(310, 20)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(86, 20)
        Me.UltraLabel7.TabIndex = 504
        Me.UltraLabel7.Tag = ""
        Me.UltraLabel7.Text = "Vydat"
        '
        'nmVydat
        '
        Me.nmVydat.AcceptNegative = False
        Appearance18.BorderColor = System.Drawing.Color.DarkGray
        Appearance18.BorderColor2 = System.Drawing.Color.DarkGray
        Appearance18.FontData.SizeInPoints = 12.0!
        Appearance18.ForeColorDisabled = System.Drawing.Color.Black
        Me.nmVydat.Appearance = Appearance18
        Me.nmVydat.AutoRound = False
        Me.nmVydat.AutoTranslate = True
        Me.nmVydat.BorderStyle = Infragistics.Win.UIElementBorderStyle.TwoColor
        Me.nmVydat.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.nmVydat.FormatString = "#0.00"
        Me.nmVydat.IsCurrencyEditor = False
        Me.nmVydat.Location = New System.Drawing.Point(310, 47)
        Me.nmVydat.MaskInput = "nnnnnn.nn"
        Me.nmVydat.Name = "nmVydat"
        Me.nmVydat.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmVydat.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmVydat.Size = New System.Drawing.Size(86, 29)
        Me.nmVydat.TabIndex = 2
        Me.nmVydat.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmVydat.UseAppStyling = False
        Me.nmVydat.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.nmVydat.Value = 1.0R
        '
        'optNB_NeniSklademb
        '
        Me.optNB_NeniSklademb.AutoTranslate = True
        Me.optNB_NeniSklademb.Location = New System.Drawing.Point(39, 215)
        Me.optNB_NeniSklademb.Name = "optNB_NeniSklademb"
        Me.optNB_NeniSklademb.Size = New System.Drawing.Size(229, 20)
        Me.optNB_NeniSklademb.TabIndex = 13
        Me.optNB_NeniSklademb.Text = "Poptávka - není skladem"
        Me.optNB_NeniSklademb.UseVisualStyleBackColor = True
        '
        'optNB_VysokaCenab
        '
        Me.optNB_VysokaCenab.AutoTranslate = True
        Me.optNB_VysokaCenab.Location = New System.Drawing.Point(39, 195)
        Me.optNB_VysokaCenab.Name = "optNB_VysokaCenab"
        Me.optNB_VysokaCenab.Size = New System.Drawing.Size(229, 20)
        Me.optNB_VysokaCenab.TabIndex = 12
        Me.optNB_VysokaCenab.Text = "Poptávka - vysoká cena"
        Me.optNB_VysokaCenab.UseVisualStyleBackColor = True
        '
        'optZpracovat
        '
        Me.optZpracovat.AutoTranslate = True
        Me.optZpracovat.Checked = True
        Me.optZpracovat.Location = New System.Drawing.Point(39, 57)
        Me.optZpracovat.Name = "optZpracovat"
        Me.optZpracovat.Size = New System.Drawing.Size(229, 20)
        Me.optZpracovat.TabIndex = 4
        Me.optZpracovat.TabStop = True
        Me.optZpracovat.Text = "Zpracovat požadavek standardně"
        Me.optZpracovat.UseVisualStyleBackColor = True
        '
        'optOzveSe
        '
        Me.optOzveSe.AutoTranslate = True
        Me.optOzveSe.Location = New System.Drawing.Point(39, 175)
        Me.optOzveSe.Name = "optOzveSe"
        Me.optOzveSe.Size = New System.Drawing.Size(229, 20)
        Me.optOzveSe.TabIndex = 11
        Me.optOzveSe.Text = "Zákazník se ještě ozve (zavolá)"
        Me.optOzveSe.UseVisualStyleBackColor = True
        '
        'UltraLabel6
        '
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.FontData.SizeInPoints = 9.0!
        Appearance20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(156, Byte), Integer))
        Appearance20.TextHAlignAsString = "Center"
        Appearance20.TextVAlignAsString = "Bottom"
        Me.UltraLabel6.Appearance = Appearance20
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.Location = New System.Drawing.Point(111, 20)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(86, 20)
        Me.UltraLabel6.TabIndex = 502
        Me.UltraLabel6.Tag = ""
        Me.UltraLabel6.Text = "Požadavek"
        '
        'UltraLabel4
        '
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.FontData.SizeInPoints = 9.0!
        Appearance21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(156, Byte), Integer))
        Appearance21.TextHAlignAsString = "Center"
        Appearance21.TextVAlignAsString = "Bottom"
        Me.UltraLabel4.Appearance = Appearance21
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Location = New System.Drawing.Point(211, 20)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(86, 20)
        Me.UltraLabel4.TabIndex = 501
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Skladem"
        '
        'LblMJ_4
        '
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Appearance22.TextHAlignAsString = "Left"
        Appearance22.TextVAlignAsString = "Middle"
        Me.LblMJ_4.Appearance = Appearance22
        Me.LblMJ_4.AutoTranslate = False
        Me.LblMJ_4.Location = New System.Drawing.Point(502, 46)
        Me.LblMJ_4.Name = "LblMJ_4"
        Me.LblMJ_4.Size = New System.Drawing.Size(57, 29)
        Me.LblMJ_4.TabIndex = 145
        Me.LblMJ_4.Text = "---"
        '
        'nmeCenaPoSleve_Celkem
        '
        Me.nmeCenaPoSleve_Celkem.AcceptNegative = False
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Appearance23.FontData.SizeInPoints = 10.0!
        Me.nmeCenaPoSleve_Celkem.Appearance = Appearance23
        Me.nmeCenaPoSleve_Celkem.AutoRound = True
        Me.nmeCenaPoSleve_Celkem.AutoTranslate = True
        Me.nmeCenaPoSleve_Celkem.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.nmeCenaPoSleve_Celkem.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeCenaPoSleve_Celkem.Enabled = False
        Me.nmeCenaPoSleve_Celkem.FormatString = "# ### ##0.00"
        Me.nmeCenaPoSleve_Celkem.IsCurrencyEditor = True
        Me.nmeCenaPoSleve_Celkem.Location = New System.Drawing.Point(213, 178)
        Me.nmeCenaPoSleve_Celkem.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaPoSleve_Celkem.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaPoSleve_Celkem.MaskInput = "nnnnnnnn.nn"
        Me.nmeCenaPoSleve_Celkem.Name = "nmeCenaPoSleve_Celkem"
        Me.nmeCenaPoSleve_Celkem.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmeCenaPoSleve_Celkem.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeCenaPoSleve_Celkem.ReadOnly = True
        Me.nmeCenaPoSleve_Celkem.Size = New System.Drawing.Size(100, 22)
        Me.nmeCenaPoSleve_Celkem.TabIndex = 6
        Me.nmeCenaPoSleve_Celkem.TabStop = False
        Me.nmeCenaPoSleve_Celkem.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance2.TextHAlignAsString = "Left"
        Me.UltraLabel1.Appearance = Appearance2
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(40, 180)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(171, 18)
        Me.UltraLabel1.TabIndex = 9
        Me.UltraLabel1.Tag = "<LS:255#>"
        Me.UltraLabel1.Text = "Celkem po slevě :"
        '
        'Frm_Akce_Fill_Panel
        '
        Me.Frm_Akce_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.Frm_Akce_Fill_Panel.Controls.Add(Me.Panel8)
        Me.Frm_Akce_Fill_Panel.Controls.Add(Me.Panel6)
        Me.Frm_Akce_Fill_Panel.Controls.Add(Me.gb2)
        Me.Frm_Akce_Fill_Panel.Controls.Add(Me.Panel7)
        Me.Frm_Akce_Fill_Panel.Controls.Add(Me.gb1)
        Me.Frm_Akce_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frm_Akce_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Frm_Akce_Fill_Panel.Location = New System.Drawing.Point(0, 30)
        Me.Frm_Akce_Fill_Panel.Name = "Frm_Akce_Fill_Panel"
        Me.Frm_Akce_Fill_Panel.Size = New System.Drawing.Size(882, 532)
        Me.Frm_Akce_Fill_Panel.TabIndex = 0
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.Controls.Add(Me.gb3)
        Me.Panel8.Controls.Add(Me.Panel2)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(500, 254)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(382, 278)
        Me.Panel8.TabIndex = 18
        '
        'gb3
        '
        Me.gb3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gb3.Controls.Add(Me.lblMena_0)
        Me.gb3.Controls.Add(Me.lblMarzeCastka)
        Me.gb3.Controls.Add(Me.ILabel2)
        Me.gb3.Controls.Add(Me.UltraLabel17)
        Me.gb3.Controls.Add(Me.UltraLabel2)
        Me.gb3.Controls.Add(Me.lblMarzeReferencni)
        Me.gb3.Controls.Add(Me.lblMenaCenik)
        Me.gb3.Controls.Add(Me.UltraLabel19)
        Me.gb3.Controls.Add(Me.UltraLabel13)
        Me.gb3.Controls.Add(Me.lblMenaSklad)
        Me.gb3.Controls.Add(Me.UltraLabel10)
        Me.gb3.Controls.Add(Me.lblMarzeMinimalni)
        Me.gb3.Controls.Add(Me.UltraLabel3)
        Me.gb3.Controls.Add(Me.lblMarze)
        Me.gb3.Controls.Add(Me.nmNakupniCena)
        Me.gb3.Controls.Add(Me.UltraLabel12)
        Me.gb3.Controls.Add(Me.lblMena)
        Me.gb3.Controls.Add(Me.UltraLabel11)
        Me.gb3.Controls.Add(Me.UltraLabel9)
        Me.gb3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gb3.Location = New System.Drawing.Point(0, 50)
        Me.gb3.Name = "gb3"
        Me.gb3.Size = New System.Drawing.Size(382, 228)
        Me.gb3.TabIndex = 13
        '
        'lblMena_0
        '
        Appearance31.TextHAlignAsString = "Left"
        Appearance31.TextVAlignAsString = "Middle"
        Me.lblMena_0.Appearance = Appearance31
        Me.lblMena_0.AutoTranslate = False
        Me.lblMena_0.Location = New System.Drawing.Point(289, 72)
        Me.lblMena_0.Name = "lblMena_0"
        Me.lblMena_0.Size = New System.Drawing.Size(36, 22)
        Me.lblMena_0.TabIndex = 516
        Me.lblMena_0.Text = "---"
        '
        'lblMarzeCastka
        '
        Appearance16.FontData.BoldAsString = "True"
        Appearance16.FontData.SizeInPoints = 10.0!
        Appearance16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(170, Byte), Integer))
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblMarzeCastka.Appearance = Appearance16
        Me.lblMarzeCastka.AutoTranslate = False
        Me.lblMarzeCastka.Location = New System.Drawing.Point(174, 176)
        Me.lblMarzeCastka.Name = "lblMarzeCastka"
        Me.lblMarzeCastka.Size = New System.Drawing.Size(108, 20)
        Me.lblMarzeCastka.TabIndex = 515
        Me.lblMarzeCastka.Tag = ""
        Me.lblMarzeCastka.Text = "0.00"
        '
        'ILabel2
        '
        Appearance27.TextHAlignAsString = "Left"
        Appearance27.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance27
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel2.Location = New System.Drawing.Point(15, 176)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel2.Size = New System.Drawing.Size(157, 20)
        Me.ILabel2.TabIndex = 514
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Aktuální marže - částka:"
        '
        'UltraLabel17
        '
        Appearance29.TextHAlignAsString = "Left"
        Appearance29.TextVAlignAsString = "Middle"
        Me.UltraLabel17.Appearance = Appearance29
        Me.UltraLabel17.AutoTranslate = False
        Me.UltraLabel17.Location = New System.Drawing.Point(288, 102)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Size = New System.Drawing.Size(37, 18)
        Me.UltraLabel17.TabIndex = 513
        Me.UltraLabel17.Text = "%"
        '
        'UltraLabel2
        '
        Appearance24.TextHAlignAsString = "Left"
        Appearance24.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance24
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(16, 28)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(157, 18)
        Me.UltraLabel2.TabIndex = 3
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Skladová cena:"
        Me.UltraLabel2.Visible = False
        '
        'lblMarzeReferencni
        '
        Appearance28.FontData.BoldAsString = "True"
        Appearance28.FontData.SizeInPoints = 10.0!
        Appearance28.TextHAlignAsString = "Right"
        Appearance28.TextVAlignAsString = "Middle"
        Me.lblMarzeReferencni.Appearance = Appearance28
        Me.lblMarzeReferencni.AutoTranslate = False
        Me.lblMarzeReferencni.Location = New System.Drawing.Point(174, 102)
        Me.lblMarzeReferencni.Name = "lblMarzeReferencni"
        Me.lblMarzeReferencni.Size = New System.Drawing.Size(108, 20)
        Me.lblMarzeReferencni.TabIndex = 512
        Me.lblMarzeReferencni.Tag = ""
        Me.lblMarzeReferencni.Text = "0.00"
        '
        'lblMenaCenik
        '
        Appearance34.TextHAlignAsString = "Left"
        Appearance34.TextVAlignAsString = "Middle"
        Me.lblMenaCenik.Appearance = Appearance34
        Me.lblMenaCenik.AutoTranslate = False
        Me.lblMenaCenik.Location = New System.Drawing.Point(289, 49)
        Me.lblMenaCenik.Name = "lblMenaCenik"
        Me.lblMenaCenik.Size = New System.Drawing.Size(37, 20)
        Me.lblMenaCenik.TabIndex = 6
        Me.lblMenaCenik.Text = "---"
        Me.lblMenaCenik.Visible = False
        '
        'UltraLabel19
        '
        Appearance25.TextHAlignAsString = "Left"
        Appearance25.TextVAlignAsString = "Middle"
        Me.UltraLabel19.Appearance = Appearance25
        Me.UltraLabel19.AutoTranslate = True
        Me.UltraLabel19.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel19.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel19.Location = New System.Drawing.Point(15, 103)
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
        Me.UltraLabel13.AutoTranslate = False
        Me.UltraLabel13.Location = New System.Drawing.Point(289, 122)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(37, 18)
        Me.UltraLabel13.TabIndex = 510
        Me.UltraLabel13.Text = "%"
        '
        'lblMenaSklad
        '
        Appearance33.TextHAlignAsString = "Left"
        Appearance33.TextVAlignAsString = "Middle"
        Me.lblMenaSklad.Appearance = Appearance33
        Me.lblMenaSklad.AutoTranslate = False
        Me.lblMenaSklad.Location = New System.Drawing.Point(289, 25)
        Me.lblMenaSklad.Name = "lblMenaSklad"
        Me.lblMenaSklad.Size = New System.Drawing.Size(37, 20)
        Me.lblMenaSklad.TabIndex = 7
        Me.lblMenaSklad.Text = "---"
        Me.lblMenaSklad.Visible = False
        '
        'UltraLabel10
        '
        Appearance35.TextHAlignAsString = "Left"
        Appearance35.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance35
        Me.UltraLabel10.AutoTranslate = False
        Me.UltraLabel10.Location = New System.Drawing.Point(289, 142)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(37, 18)
        Me.UltraLabel10.TabIndex = 509
        Me.UltraLabel10.Text = "%"
        '
        'lblMarzeMinimalni
        '
        Appearance36.FontData.BoldAsString = "True"
        Appearance36.FontData.SizeInPoints = 10.0!
        Appearance36.TextHAlignAsString = "Right"
        Appearance36.TextVAlignAsString = "Middle"
        Me.lblMarzeMinimalni.Appearance = Appearance36
        Me.lblMarzeMinimalni.AutoTranslate = False
        Me.lblMarzeMinimalni.Location = New System.Drawing.Point(175, 122)
        Me.lblMarzeMinimalni.Name = "lblMarzeMinimalni"
        Me.lblMarzeMinimalni.Size = New System.Drawing.Size(108, 20)
        Me.lblMarzeMinimalni.TabIndex = 508
        Me.lblMarzeMinimalni.Tag = ""
        Me.lblMarzeMinimalni.Text = "0.00"
        '
        'UltraLabel3
        '
        Appearance37.TextHAlignAsString = "Left"
        Appearance37.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance37
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(16, 51)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(157, 18)
        Me.UltraLabel3.TabIndex = 2
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Nákupní cena (ceník dod.):"
        Me.UltraLabel3.Visible = False
        '
        'lblMarze
        '
        Appearance38.FontData.BoldAsString = "True"
        Appearance38.FontData.SizeInPoints = 10.0!
        Appearance38.TextHAlignAsString = "Right"
        Appearance38.TextVAlignAsString = "Middle"
        Me.lblMarze.Appearance = Appearance38
        Me.lblMarze.AutoTranslate = False
        Me.lblMarze.Location = New System.Drawing.Point(175, 141)
        Me.lblMarze.Name = "lblMarze"
        Me.lblMarze.Size = New System.Drawing.Size(108, 20)
        Me.lblMarze.TabIndex = 507
        Me.lblMarze.Tag = ""
        Me.lblMarze.Text = "0.00"
        '
        'nmNakupniCena
        '
        Me.nmNakupniCena.AcceptNegative = False
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.FontData.SizeInPoints = 10.0!
        Me.nmNakupniCena.Appearance = Appearance15
        Me.nmNakupniCena.AutoRound = False
        Me.nmNakupniCena.AutoTranslate = True
        Me.nmNakupniCena.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.nmNakupniCena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmNakupniCena.FormatString = "## ### ##0.00"
        Me.nmNakupniCena.IsCurrencyEditor = False
        Me.nmNakupniCena.Location = New System.Drawing.Point(175, 72)
        Me.nmNakupniCena.MaskInput = "nnnnnnnn.nn"
        Me.nmNakupniCena.Name = "nmNakupniCena"
        Me.nmNakupniCena.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmNakupniCena.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmNakupniCena.ReadOnly = True
        Me.nmNakupniCena.Size = New System.Drawing.Size(108, 22)
        Me.nmNakupniCena.TabIndex = 9
        Me.nmNakupniCena.TabStop = False
        Me.nmNakupniCena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel12
        '
        Appearance40.TextHAlignAsString = "Left"
        Appearance40.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance40
        Me.UltraLabel12.AutoTranslate = True
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel12.Location = New System.Drawing.Point(16, 123)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel12.Size = New System.Drawing.Size(157, 18)
        Me.UltraLabel12.TabIndex = 12
        Me.UltraLabel12.Tag = ""
        Me.UltraLabel12.Text = "Minimální povolená marže:"
        '
        'lblMena
        '
        Appearance0.ForeColor = System.Drawing.Color.Gray
        Appearance0.TextHAlignAsString = "Left"
        Appearance0.TextVAlignAsString = "Middle"
        Me.lblMena.Appearance = Appearance0
        Me.lblMena.AutoTranslate = False
        Me.lblMena.Location = New System.Drawing.Point(289, 176)
        Me.lblMena.Name = "lblMena"
        Me.lblMena.Size = New System.Drawing.Size(36, 20)
        Me.lblMena.TabIndex = 10
        Me.lblMena.Text = "---"
        '
        'UltraLabel11
        '
        Appearance39.TextHAlignAsString = "Left"
        Appearance39.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance39
        Me.UltraLabel11.AutoTranslate = True
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel11.Location = New System.Drawing.Point(16, 143)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel11.Size = New System.Drawing.Size(157, 18)
        Me.UltraLabel11.TabIndex = 11
        Me.UltraLabel11.Tag = ""
        Me.UltraLabel11.Text = "Aktuální marže:"
        '
        'UltraLabel9
        '
        Appearance41.TextHAlignAsString = "Left"
        Appearance41.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance41
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel9.Location = New System.Drawing.Point(16, 74)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel9.Size = New System.Drawing.Size(157, 18)
        Me.UltraLabel9.TabIndex = 8
        Me.UltraLabel9.Tag = ""
        Me.UltraLabel9.Text = "Aktuální nákupní cena:"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.chkZobrazitNC)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(20, 5, 5, 5)
        Me.Panel2.Size = New System.Drawing.Size(382, 50)
        Me.Panel2.TabIndex = 0
        '
        'chkZobrazitNC
        '
        Appearance42.ForeColor = System.Drawing.Color.Black
        Me.chkZobrazitNC.Appearance = Appearance42
        Me.chkZobrazitNC.AutoTranslate = True
        Me.chkZobrazitNC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkZobrazitNC.ForeColor = System.Drawing.Color.Red
        Me.chkZobrazitNC.Location = New System.Drawing.Point(20, 5)
        Me.chkZobrazitNC.Name = "chkZobrazitNC"
        Me.chkZobrazitNC.Size = New System.Drawing.Size(357, 40)
        Me.chkZobrazitNC.TabIndex = 11
        Me.chkZobrazitNC.TabStop = False
        Me.chkZobrazitNC.Text = "Zobrazit informace o ceně"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Silver
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Location = New System.Drawing.Point(499, 254)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1, 278)
        Me.Panel6.TabIndex = 16
        '
        'gb2
        '
        Me.gb2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gb2.Controls.Add(Me.ILabel1)
        Me.gb2.Controls.Add(Me.btnSetPevna)
        Me.gb2.Controls.Add(Me.lblCenaMJ)
        Me.gb2.Controls.Add(Me.btnPriceHistory)
        Me.gb2.Controls.Add(Me.lblCenaPoSleve)
        Me.gb2.Controls.Add(Me.UltraLabel16)
        Me.gb2.Controls.Add(Me.lblSlevaProc)
        Me.gb2.Controls.Add(Me.UltraLabel15)
        Me.gb2.Controls.Add(Me.nmeCenaMJ_Pult)
        Me.gb2.Controls.Add(Me.nmeCenaPoSleve_Celkem_DPH)
        Me.gb2.Controls.Add(Me.lblCenaCelkem)
        Me.gb2.Controls.Add(Me.nmeCenaCelkem_Pult_DPH)
        Me.gb2.Controls.Add(Me.nmeCenaPoSleve_ZaMJ)
        Me.gb2.Controls.Add(Me.nmeSlevaCastka_DPH)
        Me.gb2.Controls.Add(Me.nm_SlevaProcenta_Dalsi)
        Me.gb2.Controls.Add(Me.nmeCenaPoSleve_ZaMJ_DPH)
        Me.gb2.Controls.Add(Me.Label8)
        Me.gb2.Controls.Add(Me.nmeCenaMJ_Pult_DPH)
        Me.gb2.Controls.Add(Me.nmeSlevaCastka)
        Me.gb2.Controls.Add(Me.lblMena_5)
        Me.gb2.Controls.Add(Me.nmeSlevaProc)
        Me.gb2.Controls.Add(Me.lblMena_4)
        Me.gb2.Controls.Add(Me.lblSlevaCastka)
        Me.gb2.Controls.Add(Me.lblMena_3)
        Me.gb2.Controls.Add(Me.nmeCenaCelkem_Pult)
        Me.gb2.Controls.Add(Me.lblMena_2)
        Me.gb2.Controls.Add(Me.UltraLabel1)
        Me.gb2.Controls.Add(Me.lblMena_1)
        Me.gb2.Controls.Add(Me.nmeCenaPoSleve_Celkem)
        Me.gb2.Dock = System.Windows.Forms.DockStyle.Left
        Me.gb2.Location = New System.Drawing.Point(0, 254)
        Me.gb2.Name = "gb2"
        Me.gb2.Size = New System.Drawing.Size(499, 278)
        Me.gb2.TabIndex = 0
        '
        'ILabel1
        '
        Appearance51.ForeColor = System.Drawing.Color.DimGray
        Appearance51.Image = Global.IxleZa.Manager.My.Resources.Resources.security__1_
        Appearance51.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance51.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance51.TextHAlignAsString = "Right"
        Appearance51.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance51
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(40, 237)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Padding = New System.Drawing.Size(4, 0)
        Me.ILabel1.Size = New System.Drawing.Size(171, 30)
        Me.ILabel1.TabIndex = 517
        Me.ILabel1.Text = "Zvláštní ceník"
        '
        'btnSetPevna
        '
        Appearance1.Image = Global.IxleZa.Manager.My.Resources.Resources.Save16
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnSetPevna.Appearance = Appearance1
        Me.btnSetPevna.AutoTranslate = True
        Me.btnSetPevna.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.btnSetPevna.Location = New System.Drawing.Point(213, 237)
        Me.btnSetPevna.Name = "btnSetPevna"
        Me.btnSetPevna.Padding = New System.Drawing.Size(5, 0)
        Me.btnSetPevna.ShowFocusRect = False
        Me.btnSetPevna.ShowOutline = False
        Me.btnSetPevna.Size = New System.Drawing.Size(230, 30)
        Me.btnSetPevna.TabIndex = 516
        Me.btnSetPevna.TabStop = False
        Me.btnSetPevna.Tag = ""
        Me.btnSetPevna.Text = "Uložit cenu k zákazníkovi"
        '
        'btnPriceHistory
        '
        Appearance11.Image = Global.IxleZa.Manager.My.Resources.Resources.Info_16
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnPriceHistory.Appearance = Appearance11
        Me.btnPriceHistory.AutoTranslate = True
        Me.btnPriceHistory.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.btnPriceHistory.Location = New System.Drawing.Point(213, 204)
        Me.btnPriceHistory.Name = "btnPriceHistory"
        Me.btnPriceHistory.Padding = New System.Drawing.Size(5, 0)
        Me.btnPriceHistory.ShowFocusRect = False
        Me.btnPriceHistory.ShowOutline = False
        Me.btnPriceHistory.Size = New System.Drawing.Size(230, 30)
        Me.btnPriceHistory.TabIndex = 515
        Me.btnPriceHistory.TabStop = False
        Me.btnPriceHistory.Tag = ""
        Me.btnPriceHistory.Text = "Ukázat předchozí prodejní ceny"
        '
        'UltraLabel16
        '
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel16.Appearance = Appearance9
        Me.UltraLabel16.AutoTranslate = True
        Me.UltraLabel16.Location = New System.Drawing.Point(317, 16)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(100, 20)
        Me.UltraLabel16.TabIndex = 514
        Me.UltraLabel16.Text = "Včetně DPH"
        '
        'UltraLabel15
        '
        Appearance110.TextHAlignAsString = "Left"
        Appearance110.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = Appearance110
        Me.UltraLabel15.AutoTranslate = True
        Me.UltraLabel15.Location = New System.Drawing.Point(213, 16)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(100, 20)
        Me.UltraLabel15.TabIndex = 513
        Me.UltraLabel15.Text = "Bez DPH"
        '
        'nmeCenaPoSleve_Celkem_DPH
        '
        Me.nmeCenaPoSleve_Celkem_DPH.AcceptNegative = False
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Appearance12.FontData.SizeInPoints = 10.0!
        Me.nmeCenaPoSleve_Celkem_DPH.Appearance = Appearance12
        Me.nmeCenaPoSleve_Celkem_DPH.AutoRound = True
        Me.nmeCenaPoSleve_Celkem_DPH.AutoTranslate = True
        Me.nmeCenaPoSleve_Celkem_DPH.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.nmeCenaPoSleve_Celkem_DPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeCenaPoSleve_Celkem_DPH.FormatString = "# ### ##0.00"
        Me.nmeCenaPoSleve_Celkem_DPH.IsCurrencyEditor = True
        Me.nmeCenaPoSleve_Celkem_DPH.Location = New System.Drawing.Point(317, 178)
        Me.nmeCenaPoSleve_Celkem_DPH.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaPoSleve_Celkem_DPH.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaPoSleve_Celkem_DPH.MaskInput = "nnnnnnnn.nn"
        Me.nmeCenaPoSleve_Celkem_DPH.Name = "nmeCenaPoSleve_Celkem_DPH"
        Me.nmeCenaPoSleve_Celkem_DPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmeCenaPoSleve_Celkem_DPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeCenaPoSleve_Celkem_DPH.ReadOnly = True
        Me.nmeCenaPoSleve_Celkem_DPH.Size = New System.Drawing.Size(100, 22)
        Me.nmeCenaPoSleve_Celkem_DPH.TabIndex = 512
        Me.nmeCenaPoSleve_Celkem_DPH.TabStop = False
        Me.nmeCenaPoSleve_Celkem_DPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmeCenaCelkem_Pult_DPH
        '
        Me.nmeCenaCelkem_Pult_DPH.AcceptNegative = False
        Appearance45.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance45.BorderColor = System.Drawing.Color.Silver
        Appearance45.FontData.SizeInPoints = 10.0!
        Me.nmeCenaCelkem_Pult_DPH.Appearance = Appearance45
        Me.nmeCenaCelkem_Pult_DPH.AutoRound = True
        Me.nmeCenaCelkem_Pult_DPH.AutoTranslate = True
        Me.nmeCenaCelkem_Pult_DPH.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.nmeCenaCelkem_Pult_DPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeCenaCelkem_Pult_DPH.FormatString = "# ### ##0.00"
        Me.nmeCenaCelkem_Pult_DPH.IsCurrencyEditor = True
        Me.nmeCenaCelkem_Pult_DPH.Location = New System.Drawing.Point(317, 63)
        Me.nmeCenaCelkem_Pult_DPH.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaCelkem_Pult_DPH.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaCelkem_Pult_DPH.MaskInput = "nnnnnnnn.nn"
        Me.nmeCenaCelkem_Pult_DPH.Name = "nmeCenaCelkem_Pult_DPH"
        Me.nmeCenaCelkem_Pult_DPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmeCenaCelkem_Pult_DPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeCenaCelkem_Pult_DPH.ReadOnly = True
        Me.nmeCenaCelkem_Pult_DPH.Size = New System.Drawing.Size(100, 22)
        Me.nmeCenaCelkem_Pult_DPH.TabIndex = 508
        Me.nmeCenaCelkem_Pult_DPH.TabStop = False
        Me.nmeCenaCelkem_Pult_DPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmeSlevaCastka_DPH
        '
        Me.nmeSlevaCastka_DPH.AcceptNegative = False
        Appearance47.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Appearance47.FontData.SizeInPoints = 10.0!
        Me.nmeSlevaCastka_DPH.Appearance = Appearance47
        Me.nmeSlevaCastka_DPH.AutoRound = True
        Me.nmeSlevaCastka_DPH.AutoTranslate = True
        Me.nmeSlevaCastka_DPH.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.nmeSlevaCastka_DPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeSlevaCastka_DPH.FormatString = "# ### ##0.00"
        Me.nmeSlevaCastka_DPH.IsCurrencyEditor = True
        Me.nmeSlevaCastka_DPH.Location = New System.Drawing.Point(317, 132)
        Me.nmeSlevaCastka_DPH.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeSlevaCastka_DPH.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeSlevaCastka_DPH.MaskInput = "nnnnnnnn.nn"
        Me.nmeSlevaCastka_DPH.Name = "nmeSlevaCastka_DPH"
        Me.nmeSlevaCastka_DPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmeSlevaCastka_DPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeSlevaCastka_DPH.ReadOnly = True
        Me.nmeSlevaCastka_DPH.Size = New System.Drawing.Size(100, 22)
        Me.nmeSlevaCastka_DPH.TabIndex = 510
        Me.nmeSlevaCastka_DPH.TabStop = False
        Me.nmeSlevaCastka_DPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmeCenaPoSleve_ZaMJ_DPH
        '
        Me.nmeCenaPoSleve_ZaMJ_DPH.AcceptNegative = False
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Appearance14.FontData.SizeInPoints = 10.0!
        Me.nmeCenaPoSleve_ZaMJ_DPH.Appearance = Appearance14
        Me.nmeCenaPoSleve_ZaMJ_DPH.AutoRound = True
        Me.nmeCenaPoSleve_ZaMJ_DPH.AutoTranslate = True
        Me.nmeCenaPoSleve_ZaMJ_DPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeCenaPoSleve_ZaMJ_DPH.FormatString = "# ### ##0.00"
        Me.nmeCenaPoSleve_ZaMJ_DPH.IsCurrencyEditor = True
        Me.nmeCenaPoSleve_ZaMJ_DPH.Location = New System.Drawing.Point(317, 155)
        Me.nmeCenaPoSleve_ZaMJ_DPH.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaPoSleve_ZaMJ_DPH.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaPoSleve_ZaMJ_DPH.MaskInput = "nnnnnnnn.nn"
        Me.nmeCenaPoSleve_ZaMJ_DPH.Name = "nmeCenaPoSleve_ZaMJ_DPH"
        Me.nmeCenaPoSleve_ZaMJ_DPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmeCenaPoSleve_ZaMJ_DPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeCenaPoSleve_ZaMJ_DPH.Size = New System.Drawing.Size(100, 22)
        Me.nmeCenaPoSleve_ZaMJ_DPH.TabIndex = 511
        Me.nmeCenaPoSleve_ZaMJ_DPH.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmeCenaPoSleve_ZaMJ_DPH.TabStop = False
        Me.nmeCenaPoSleve_ZaMJ_DPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmeCenaMJ_Pult_DPH
        '
        Me.nmeCenaMJ_Pult_DPH.AcceptNegative = False
        Appearance50.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance50.BorderColor = System.Drawing.Color.Silver
        Appearance50.FontData.SizeInPoints = 10.0!
        Me.nmeCenaMJ_Pult_DPH.Appearance = Appearance50
        Me.nmeCenaMJ_Pult_DPH.AutoRound = True
        Me.nmeCenaMJ_Pult_DPH.AutoTranslate = True
        Me.nmeCenaMJ_Pult_DPH.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.nmeCenaMJ_Pult_DPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeCenaMJ_Pult_DPH.FormatString = "# ### ##0.00"
        Me.nmeCenaMJ_Pult_DPH.IsCurrencyEditor = True
        Me.nmeCenaMJ_Pult_DPH.Location = New System.Drawing.Point(317, 40)
        Me.nmeCenaMJ_Pult_DPH.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaMJ_Pult_DPH.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaMJ_Pult_DPH.MaskInput = "nnnnnnnn.nn"
        Me.nmeCenaMJ_Pult_DPH.Name = "nmeCenaMJ_Pult_DPH"
        Me.nmeCenaMJ_Pult_DPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmeCenaMJ_Pult_DPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeCenaMJ_Pult_DPH.ReadOnly = True
        Me.nmeCenaMJ_Pult_DPH.Size = New System.Drawing.Size(100, 22)
        Me.nmeCenaMJ_Pult_DPH.TabIndex = 507
        Me.nmeCenaMJ_Pult_DPH.TabStop = False
        Me.nmeCenaMJ_Pult_DPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena_5
        '
        Appearance55.TextHAlignAsString = "Left"
        Appearance55.TextVAlignAsString = "Middle"
        Me.lblMena_5.Appearance = Appearance55
        Me.lblMena_5.AutoTranslate = False
        Me.lblMena_5.Location = New System.Drawing.Point(423, 177)
        Me.lblMena_5.Name = "lblMena_5"
        Me.lblMena_5.Size = New System.Drawing.Size(28, 20)
        Me.lblMena_5.TabIndex = 506
        Me.lblMena_5.Text = "---"
        '
        'lblMena_4
        '
        Appearance52.TextHAlignAsString = "Left"
        Appearance52.TextVAlignAsString = "Middle"
        Me.lblMena_4.Appearance = Appearance52
        Me.lblMena_4.AutoTranslate = False
        Me.lblMena_4.Location = New System.Drawing.Point(423, 155)
        Me.lblMena_4.Name = "lblMena_4"
        Me.lblMena_4.Size = New System.Drawing.Size(28, 20)
        Me.lblMena_4.TabIndex = 505
        Me.lblMena_4.Text = "---"
        '
        'lblMena_3
        '
        Appearance56.TextHAlignAsString = "Left"
        Appearance56.TextVAlignAsString = "Middle"
        Me.lblMena_3.Appearance = Appearance56
        Me.lblMena_3.AutoTranslate = False
        Me.lblMena_3.Location = New System.Drawing.Point(423, 131)
        Me.lblMena_3.Name = "lblMena_3"
        Me.lblMena_3.Size = New System.Drawing.Size(28, 20)
        Me.lblMena_3.TabIndex = 504
        Me.lblMena_3.Text = "---"
        '
        'lblMena_2
        '
        Appearance57.TextHAlignAsString = "Left"
        Appearance57.TextVAlignAsString = "Middle"
        Me.lblMena_2.Appearance = Appearance57
        Me.lblMena_2.AutoTranslate = False
        Me.lblMena_2.Location = New System.Drawing.Point(423, 62)
        Me.lblMena_2.Name = "lblMena_2"
        Me.lblMena_2.Size = New System.Drawing.Size(28, 20)
        Me.lblMena_2.TabIndex = 503
        Me.lblMena_2.Text = "---"
        '
        'lblMena_1
        '
        Appearance58.TextHAlignAsString = "Left"
        Appearance58.TextVAlignAsString = "Middle"
        Me.lblMena_1.Appearance = Appearance58
        Me.lblMena_1.AutoTranslate = False
        Me.lblMena_1.Location = New System.Drawing.Point(423, 39)
        Me.lblMena_1.Name = "lblMena_1"
        Me.lblMena_1.Size = New System.Drawing.Size(28, 20)
        Me.lblMena_1.TabIndex = 502
        Me.lblMena_1.Text = "---"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Silver
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 253)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(882, 1)
        Me.Panel7.TabIndex = 17
        '
        'gb1
        '
        Me.gb1.Controls.Add(Me.gb1a)
        Me.gb1.Controls.Add(Me.Panel5)
        Me.gb1.Controls.Add(Me.gb1b)
        Me.gb1.Dock = System.Windows.Forms.DockStyle.Top
        Me.gb1.Location = New System.Drawing.Point(0, 0)
        Me.gb1.Name = "gb1"
        Me.gb1.Size = New System.Drawing.Size(882, 253)
        Me.gb1.TabIndex = 14
        '
        'gb1a
        '
        Appearance59.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance59.BackColor2 = System.Drawing.Color.White
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.gb1a.Appearance = Appearance59
        '
        'gb1a.ClientArea
        '
        Me.gb1a.ClientArea.Controls.Add(Me.btnFullEdi)
        Me.gb1a.ClientArea.Controls.Add(Me.CtlVozidlo1)
        Me.gb1a.ClientArea.Controls.Add(Me.nmPozadavek)
        Me.gb1a.ClientArea.Controls.Add(Me.LblMJ_4)
        Me.gb1a.ClientArea.Controls.Add(Me.txtPoznamka)
        Me.gb1a.ClientArea.Controls.Add(Me.UltraLabel4)
        Me.gb1a.ClientArea.Controls.Add(Me.UltraLabel6)
        Me.gb1a.ClientArea.Controls.Add(Me.nm_Skladem)
        Me.gb1a.ClientArea.Controls.Add(Me.UltraLabel14)
        Me.gb1a.ClientArea.Controls.Add(Me.nm_Objednat)
        Me.gb1a.ClientArea.Controls.Add(Me.lblDodavatel)
        Me.gb1a.ClientArea.Controls.Add(Me.Label7)
        Me.gb1a.ClientArea.Controls.Add(Me.lblNazev)
        Me.gb1a.ClientArea.Controls.Add(Me.nmVydat)
        Me.gb1a.ClientArea.Controls.Add(Me.lblPolozka)
        Me.gb1a.ClientArea.Controls.Add(Me.Label2)
        Me.gb1a.ClientArea.Controls.Add(Me.UltraLabel8)
        Me.gb1a.ClientArea.Controls.Add(Me.UltraLabel7)
        Me.gb1a.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gb1a.Location = New System.Drawing.Point(0, 0)
        Me.gb1a.Name = "gb1a"
        Me.gb1a.Size = New System.Drawing.Size(585, 253)
        Me.gb1a.TabIndex = 0
        '
        'btnFullEdi
        '
        Appearance61.BackColor = System.Drawing.Color.LightGray
        Appearance61.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance61.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance61.BorderColor = System.Drawing.Color.DarkGray
        Appearance61.FontData.BoldAsString = "True"
        Appearance61.FontData.SizeInPoints = 14.0!
        Appearance61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance61.Image = Global.IxleZa.Manager.My.Resources.Resources.edi_get_24
        Appearance61.TextHAlignAsString = "Center"
        Appearance61.TextVAlignAsString = "Middle"
        Me.btnFullEdi.Appearance = Appearance61
        Me.btnFullEdi.AutoTranslate = True
        Me.btnFullEdi.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnFullEdi.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnFullEdi.Checked = False
        Appearance62.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance62.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance62.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance62.ForeColor = System.Drawing.Color.White
        Me.btnFullEdi.HotTrackAppearance = Appearance62
        Me.btnFullEdi.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnFullEdi.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnFullEdi.Location = New System.Drawing.Point(410, 80)
        Me.btnFullEdi.Name = "btnFullEdi"
        Me.btnFullEdi.Size = New System.Drawing.Size(86, 37)
        Me.btnFullEdi.TabIndex = 11
        Me.btnFullEdi.Text = "EDI"
        Me.btnFullEdi.UseAppStyling = False
        Me.btnFullEdi.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnFullEdi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CtlVozidlo1
        '
        Me.CtlVozidlo1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CtlVozidlo1.IDVozidlo = -1
        Me.CtlVozidlo1.IsReadOnly = False
        Me.CtlVozidlo1.Location = New System.Drawing.Point(111, 214)
        Me.CtlVozidlo1.Name = "CtlVozidlo1"
        Me.CtlVozidlo1.Size = New System.Drawing.Size(385, 24)
        Me.CtlVozidlo1.TabIndex = 517
        Me.CtlVozidlo1.TabStop = False
        '
        'txtPoznamka
        '
        Appearance63.BorderColor = System.Drawing.Color.Silver
        Me.txtPoznamka.Appearance = Appearance63
        Me.txtPoznamka.AutoTranslate = True
        Me.txtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtPoznamka.Location = New System.Drawing.Point(111, 170)
        Me.txtPoznamka.MaxLength = 150
        Me.txtPoznamka.Multiline = True
        Me.txtPoznamka.Name = "txtPoznamka"
        Me.txtPoznamka.NullText = "Poznámka..."
        Appearance64.ForeColor = System.Drawing.Color.Gray
        Appearance64.TextHAlignAsString = "Center"
        Appearance64.TextVAlignAsString = "Middle"
        Me.txtPoznamka.NullTextAppearance = Appearance64
        Me.txtPoznamka.Size = New System.Drawing.Size(385, 45)
        Me.txtPoznamka.TabIndex = 0
        Me.txtPoznamka.TabStop = False
        Me.txtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel14
        '
        Appearance60.BackColor = System.Drawing.Color.Transparent
        Appearance60.TextHAlignAsString = "Right"
        Appearance60.TextVAlignAsString = "Middle"
        Me.UltraLabel14.Appearance = Appearance60
        Me.UltraLabel14.AutoTranslate = True
        Me.UltraLabel14.Location = New System.Drawing.Point(29, 143)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(78, 22)
        Me.UltraLabel14.TabIndex = 510
        Me.UltraLabel14.Tag = ""
        Me.UltraLabel14.Text = "Dodavatel:"
        '
        'lblDodavatel
        '
        Appearance66.BackColor = System.Drawing.Color.Transparent
        Appearance66.FontData.BoldAsString = "True"
        Appearance66.TextHAlignAsString = "Left"
        Appearance66.TextVAlignAsString = "Middle"
        Me.lblDodavatel.Appearance = Appearance66
        Me.lblDodavatel.AutoTranslate = False
        Me.lblDodavatel.Location = New System.Drawing.Point(111, 143)
        Me.lblDodavatel.Name = "lblDodavatel"
        Me.lblDodavatel.Size = New System.Drawing.Size(385, 22)
        Me.lblDodavatel.TabIndex = 509
        Me.lblDodavatel.Tag = ""
        Me.lblDodavatel.Text = "(zkratka) - Dodavatel"
        '
        'lblNazev
        '
        Appearance65.BackColor = System.Drawing.Color.Transparent
        Appearance65.FontData.BoldAsString = "True"
        Appearance65.TextHAlignAsString = "Left"
        Appearance65.TextVAlignAsString = "Middle"
        Me.lblNazev.Appearance = Appearance65
        Me.lblNazev.AutoTranslate = False
        Me.lblNazev.Location = New System.Drawing.Point(111, 120)
        Me.lblNazev.Name = "lblNazev"
        Me.lblNazev.Size = New System.Drawing.Size(385, 22)
        Me.lblNazev.TabIndex = 508
        Me.lblNazev.Tag = ""
        Me.lblNazev.Text = "Nazev polozky"
        '
        'lblPolozka
        '
        Appearance67.BackColor = System.Drawing.Color.Transparent
        Appearance67.FontData.BoldAsString = "True"
        Appearance67.TextHAlignAsString = "Left"
        Appearance67.TextVAlignAsString = "Middle"
        Me.lblPolozka.Appearance = Appearance67
        Me.lblPolozka.AutoTranslate = False
        Me.lblPolozka.Location = New System.Drawing.Point(111, 97)
        Me.lblPolozka.Name = "lblPolozka"
        Me.lblPolozka.Size = New System.Drawing.Size(385, 22)
        Me.lblPolozka.TabIndex = 506
        Me.lblPolozka.Tag = ""
        Me.lblPolozka.Text = "Cislo polozky"
        '
        'UltraLabel8
        '
        Appearance68.BackColor = System.Drawing.Color.Transparent
        Appearance68.TextHAlignAsString = "Right"
        Appearance68.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance68
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.Location = New System.Drawing.Point(29, 97)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(78, 22)
        Me.UltraLabel8.TabIndex = 505
        Me.UltraLabel8.Tag = ""
        Me.UltraLabel8.Text = "Položka:"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Silver
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel5.Location = New System.Drawing.Point(585, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1, 253)
        Me.Panel5.TabIndex = 15
        '
        'gb1b
        '
        Me.gb1b.BackColor = System.Drawing.Color.White
        Me.gb1b.Controls.Add(Me.lblCaption)
        Me.gb1b.Controls.Add(Me.nmRezervaceMinuty)
        Me.gb1b.Controls.Add(Me.optZpracovat)
        Me.gb1b.Controls.Add(Me.nmRezervaceHodiny)
        Me.gb1b.Controls.Add(Me.optOzveSe)
        Me.gb1b.Controls.Add(Me.OptRezervaceUkoncena)
        Me.gb1b.Controls.Add(Me.optNB_VysokaCenab)
        Me.gb1b.Controls.Add(Me.optNB_NeniSklademb)
        Me.gb1b.Controls.Add(Me.chkNeobjednavat)
        Me.gb1b.Controls.Add(Me.chkNerezervovat)
        Me.gb1b.Controls.Add(Me.dtRezervace)
        Me.gb1b.Controls.Add(Me.OptRezervace)
        Me.gb1b.Dock = System.Windows.Forms.DockStyle.Right
        Me.gb1b.Location = New System.Drawing.Point(586, 0)
        Me.gb1b.Name = "gb1b"
        Me.gb1b.Size = New System.Drawing.Size(296, 253)
        Me.gb1b.TabIndex = 1
        '
        'lblCaption
        '
        Appearance69.BackColor = System.Drawing.Color.Transparent
        Appearance69.BackColor2 = System.Drawing.Color.Transparent
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance69.BorderColor = System.Drawing.Color.LightGray
        Appearance69.FontData.BoldAsString = "False"
        Appearance69.FontData.SizeInPoints = 11.0!
        Appearance69.FontData.UnderlineAsString = "False"
        Appearance69.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(156, Byte), Integer))
        Appearance69.Image = Global.IxleZa.Manager.My.Resources.Resources.gear_settings_cog_preferences_24
        Appearance69.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance69.TextHAlignAsString = "Left"
        Appearance69.TextVAlignAsString = "Middle"
        Me.lblCaption.Appearance = Appearance69
        Me.lblCaption.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.lblCaption.Caption = "Zpracování položky"
        Me.lblCaption.EmbossColor = System.Drawing.Color.LightGray
        Me.lblCaption.EmbossMode = Ixleza.Controls.ILabelEmboss.EmbossModeList.PredefinedMode5
        Me.lblCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCaption.ImageSize = New System.Drawing.Size(24, 24)
        Me.lblCaption.Location = New System.Drawing.Point(26, 9)
        Me.lblCaption.MinimumSize = New System.Drawing.Size(152, 40)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Padding = New System.Drawing.Size(6, 0)
        Me.lblCaption.Size = New System.Drawing.Size(247, 40)
        Me.lblCaption.TabIndex = 518
        Me.lblCaption.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.lblCaption.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.lblCaption.WrapText = False
        Me.lblCaption.XOffset = 0.0!
        Me.lblCaption.YOffset = 0.0!
        '
        'nmRezervaceMinuty
        '
        Me.nmRezervaceMinuty.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.nmRezervaceMinuty.FormatString = "#00"
        Me.nmRezervaceMinuty.Location = New System.Drawing.Point(198, 148)
        Me.nmRezervaceMinuty.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmRezervaceMinuty.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmRezervaceMinuty.MaskInput = "nn"
        Me.nmRezervaceMinuty.MaxValue = 59
        Me.nmRezervaceMinuty.MinValue = 0
        Me.nmRezervaceMinuty.Name = "nmRezervaceMinuty"
        Me.nmRezervaceMinuty.NullText = "0"
        Me.nmRezervaceMinuty.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmRezervaceMinuty.Size = New System.Drawing.Size(50, 21)
        Me.nmRezervaceMinuty.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmRezervaceMinuty.SpinIncrement = 15
        Me.nmRezervaceMinuty.TabIndex = 10
        '
        'nmRezervaceHodiny
        '
        Me.nmRezervaceHodiny.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.nmRezervaceHodiny.FormatString = "#00"
        Me.nmRezervaceHodiny.Location = New System.Drawing.Point(147, 148)
        Me.nmRezervaceHodiny.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmRezervaceHodiny.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmRezervaceHodiny.MaskInput = "nn"
        Me.nmRezervaceHodiny.MaxValue = 24
        Me.nmRezervaceHodiny.MinValue = 0
        Me.nmRezervaceHodiny.Name = "nmRezervaceHodiny"
        Me.nmRezervaceHodiny.NullText = "0"
        Me.nmRezervaceHodiny.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmRezervaceHodiny.Size = New System.Drawing.Size(50, 21)
        Me.nmRezervaceHodiny.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmRezervaceHodiny.TabIndex = 9
        '
        'OptRezervaceUkoncena
        '
        Me.OptRezervaceUkoncena.AutoTranslate = True
        Me.OptRezervaceUkoncena.Location = New System.Drawing.Point(128, 122)
        Me.OptRezervaceUkoncena.Name = "OptRezervaceUkoncena"
        Me.OptRezervaceUkoncena.Size = New System.Drawing.Size(140, 20)
        Me.OptRezervaceUkoncena.TabIndex = 515
        Me.OptRezervaceUkoncena.Text = "Ukončená rezervace"
        Me.OptRezervaceUkoncena.UseVisualStyleBackColor = True
        '
        'chkNeobjednavat
        '
        Appearance71.ForeColor = System.Drawing.Color.Black
        Me.chkNeobjednavat.Appearance = Appearance71
        Me.chkNeobjednavat.AutoTranslate = True
        Me.chkNeobjednavat.ForeColor = System.Drawing.Color.Red
        Me.chkNeobjednavat.Location = New System.Drawing.Point(58, 79)
        Me.chkNeobjednavat.Name = "chkNeobjednavat"
        Me.chkNeobjednavat.Size = New System.Drawing.Size(233, 20)
        Me.chkNeobjednavat.TabIndex = 5
        Me.chkNeobjednavat.TabStop = False
        Me.chkNeobjednavat.Text = "Neobjednávat u dodavatele"
        '
        'chkNerezervovat
        '
        Appearance70.ForeColor = System.Drawing.Color.Black
        Me.chkNerezervovat.Appearance = Appearance70
        Me.chkNerezervovat.AutoTranslate = True
        Me.chkNerezervovat.ForeColor = System.Drawing.Color.Red
        Me.chkNerezervovat.Location = New System.Drawing.Point(58, 99)
        Me.chkNerezervovat.Name = "chkNerezervovat"
        Me.chkNerezervovat.Size = New System.Drawing.Size(233, 20)
        Me.chkNerezervovat.TabIndex = 6
        Me.chkNerezervovat.TabStop = False
        Me.chkNerezervovat.Text = "Nerezervovat (neblokovat sklad)"
        '
        'dtRezervace
        '
        Appearance72.BorderColor = System.Drawing.Color.Silver
        Me.dtRezervace.Appearance = Appearance72
        Me.dtRezervace.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dtRezervace.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.dtRezervace.DateButtons.Add(DateButton12)
        Me.dtRezervace.Format = "dd.MM.yyyy"
        Me.dtRezervace.Location = New System.Drawing.Point(58, 148)
        Me.dtRezervace.Name = "dtRezervace"
        Me.dtRezervace.NonAutoSizeHeight = 23
        Me.dtRezervace.Size = New System.Drawing.Size(87, 21)
        Me.dtRezervace.TabIndex = 8
        Me.dtRezervace.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'OptRezervace
        '
        Me.OptRezervace.AutoTranslate = True
        Me.OptRezervace.Location = New System.Drawing.Point(39, 122)
        Me.OptRezervace.Name = "OptRezervace"
        Me.OptRezervace.Size = New System.Drawing.Size(83, 20)
        Me.OptRezervace.TabIndex = 7
        Me.OptRezervace.Text = "Rezervace"
        Me.OptRezervace.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.Controls.Add(Me.btnParagon)
        Me.Panel1.Controls.Add(Me.UltraLabel5)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Controls.Add(Me.ChkNeuctovat)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 562)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(882, 40)
        Me.Panel1.TabIndex = 0
        '
        'btnParagon
        '
        Appearance73.BackColor = System.Drawing.Color.LightGray
        Appearance73.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance73.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance73.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance73.BorderColor = System.Drawing.Color.DarkGray
        Appearance73.FontData.BoldAsString = "False"
        Appearance73.TextHAlignAsString = "Center"
        Appearance73.TextVAlignAsString = "Middle"
        Me.btnParagon.Appearance = Appearance73
        Me.btnParagon.AutoTranslate = True
        Me.btnParagon.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnParagon.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnParagon.Checked = False
        Appearance74.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance74.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance74.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance74.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance74.ForeColor = System.Drawing.Color.White
        Me.btnParagon.HotTrackAppearance = Appearance74
        Me.btnParagon.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnParagon.Location = New System.Drawing.Point(5, 5)
        Me.btnParagon.Name = "btnParagon"
        Me.btnParagon.Size = New System.Drawing.Size(135, 29)
        Me.btnParagon.TabIndex = 7
        Me.btnParagon.Text = "Paragon (přímo)"
        Me.btnParagon.UseAppStyling = False
        Me.btnParagon.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnParagon.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel5
        '
        Appearance75.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance75.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance75.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel5.Appearance = Appearance75
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel5.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(882, 1)
        Me.UltraLabel5.TabIndex = 1
        Me.UltraLabel5.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(882, 30)
        Me.IxlezaInfoPanel1.TabIndex = 2
        Me.IxlezaInfoPanel1.Visible = False
        '
        'Frm_Akce
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(882, 602)
        Me.Controls.Add(Me.Frm_Akce_Fill_Panel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Akce"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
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
        Me.Panel8.ResumeLayout(False)
        Me.gb3.ResumeLayout(False)
        Me.gb3.PerformLayout()
        CType(Me.nmNakupniCena, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.chkZobrazitNC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb2.ResumeLayout(False)
        Me.gb2.PerformLayout()
        CType(Me.nmeCenaPoSleve_Celkem_DPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeCenaCelkem_Pult_DPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeSlevaCastka_DPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeCenaPoSleve_ZaMJ_DPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeCenaMJ_Pult_DPH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb1.ResumeLayout(False)
        Me.gb1a.ClientArea.ResumeLayout(False)
        Me.gb1a.ClientArea.PerformLayout()
        Me.gb1a.ResumeLayout(False)
        CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb1b.ResumeLayout(False)
        Me.gb1b.PerformLayout()
        CType(Me.nmRezervaceMinuty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmRezervaceHodiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNeobjednavat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNerezervovat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtRezervace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
