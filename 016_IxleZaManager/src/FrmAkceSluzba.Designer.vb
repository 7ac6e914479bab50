<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAkceSluzba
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.gb2 = New System.Windows.Forms.Panel
        Me.CtlVozidlo1 = New Ixleza.Partneri.ctlVozidlo
        Me.lblCenaMJ = New Ixleza.Controls.ILabel
        Me.lblCenaPoSleve = New Ixleza.Controls.ILabel
        Me.txtPoznamka = New Ixleza.Controls.ITextEditor
        Me.UltraLabel16 = New Ixleza.Controls.ILabel
        Me.lblSlevaProc = New Ixleza.Controls.ILabel
        Me.UltraLabel15 = New Ixleza.Controls.ILabel
        Me.nmeCenaMJ_Pult = New Ixleza.Controls.INumericEditor
        Me.nmeCenaPoSleve_Celkem_DPH = New Ixleza.Controls.INumericEditor
        Me.lblCenaCelkem = New Ixleza.Controls.ILabel
        Me.nmeCenaCelkem_Pult_DPH = New Ixleza.Controls.INumericEditor
        Me.nmeCenaPoSleve_ZaMJ = New Ixleza.Controls.INumericEditor
        Me.nmeSlevaCastka_DPH = New Ixleza.Controls.INumericEditor
        Me.nm_SlevaProcenta_Dalsi = New Ixleza.Controls.INumericEditor
        Me.nmeCenaPoSleve_ZaMJ_DPH = New Ixleza.Controls.INumericEditor
        Me.Label8 = New Ixleza.Controls.ILabel
        Me.nmeCenaMJ_Pult_DPH = New Ixleza.Controls.INumericEditor
        Me.nmeSlevaCastka = New Ixleza.Controls.INumericEditor
        Me.lblMena_5 = New Ixleza.Controls.ILabel
        Me.nmeSlevaProc = New Ixleza.Controls.INumericEditor
        Me.lblMena_4 = New Ixleza.Controls.ILabel
        Me.lblSlevaCastka = New Ixleza.Controls.ILabel
        Me.lblMena_3 = New Ixleza.Controls.ILabel
        Me.nmeCenaCelkem_Pult = New Ixleza.Controls.INumericEditor
        Me.lblMena_2 = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.lblMena_1 = New Ixleza.Controls.ILabel
        Me.nmeCenaPoSleve_Celkem = New Ixleza.Controls.INumericEditor
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.gb1a = New Infragistics.Win.Misc.UltraPanel
        Me.lblMJednotky = New Ixleza.Controls.ILabel
        Me.optZpracovat = New Ixleza.Controls.IStandardOption
        Me.optOzveSe = New Ixleza.Controls.IStandardOption
        Me.nmPozadavek = New Ixleza.Controls.INumericEditor
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.lblPolozka = New Ixleza.Controls.ILabel
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.gb1 = New System.Windows.Forms.Panel
        Me.Frm_Akce_Fill_Panel = New System.Windows.Forms.Panel
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel
        Me.gb2.SuspendLayout()
        CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeCenaMJ_Pult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeCenaPoSleve_Celkem_DPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeCenaCelkem_Pult_DPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeCenaPoSleve_ZaMJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeSlevaCastka_DPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_SlevaProcenta_Dalsi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeCenaPoSleve_ZaMJ_DPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeCenaMJ_Pult_DPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeSlevaCastka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeSlevaProc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeCenaCelkem_Pult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeCenaPoSleve_Celkem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.gb1a.ClientArea.SuspendLayout()
        Me.gb1a.SuspendLayout()
        CType(Me.nmPozadavek, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb1.SuspendLayout()
        Me.Frm_Akce_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'gb2
        '
        Me.gb2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gb2.Controls.Add(Me.CtlVozidlo1)
        Me.gb2.Controls.Add(Me.lblCenaMJ)
        Me.gb2.Controls.Add(Me.lblCenaPoSleve)
        Me.gb2.Controls.Add(Me.txtPoznamka)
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
        Me.gb2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gb2.Location = New System.Drawing.Point(0, 174)
        Me.gb2.Name = "gb2"
        Me.gb2.Size = New System.Drawing.Size(476, 359)
        Me.gb2.TabIndex = 0
        '
        'CtlVozidlo1
        '
        Me.CtlVozidlo1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CtlVozidlo1.IDVozidlo = -1
        Me.CtlVozidlo1.IsReadOnly = False
        Me.CtlVozidlo1.Location = New System.Drawing.Point(49, 272)
        Me.CtlVozidlo1.Name = "CtlVozidlo1"
        Me.CtlVozidlo1.Size = New System.Drawing.Size(377, 24)
        Me.CtlVozidlo1.TabIndex = 8
        Me.CtlVozidlo1.TabStop = False
        '
        'lblCenaMJ
        '
        Appearance10.TextHAlignAsString = "Left"
        Me.lblCenaMJ.Appearance = Appearance10
        Me.lblCenaMJ.AutoTranslate = True
        Me.lblCenaMJ.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaMJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaMJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaMJ.Location = New System.Drawing.Point(49, 44)
        Me.lblCenaMJ.Name = "lblCenaMJ"
        Me.lblCenaMJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaMJ.Size = New System.Drawing.Size(171, 20)
        Me.lblCenaMJ.TabIndex = 3
        Me.lblCenaMJ.Tag = "<LS:249#>"
        Me.lblCenaMJ.Text = "Pultová cena za MJ bez DPH :"
        '
        'lblCenaPoSleve
        '
        Appearance1.TextHAlignAsString = "Left"
        Me.lblCenaPoSleve.Appearance = Appearance1
        Me.lblCenaPoSleve.AutoTranslate = True
        Me.lblCenaPoSleve.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaPoSleve.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaPoSleve.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaPoSleve.Location = New System.Drawing.Point(49, 159)
        Me.lblCenaPoSleve.Name = "lblCenaPoSleve"
        Me.lblCenaPoSleve.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaPoSleve.Size = New System.Drawing.Size(171, 18)
        Me.lblCenaPoSleve.TabIndex = 8
        Me.lblCenaPoSleve.Tag = "<LS:254#>"
        Me.lblCenaPoSleve.Text = "Za MJ bez DPH po slevě :"
        '
        'txtPoznamka
        '
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Me.txtPoznamka.Appearance = Appearance17
        Me.txtPoznamka.AutoTranslate = True
        Me.txtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtPoznamka.Location = New System.Drawing.Point(49, 228)
        Me.txtPoznamka.MaxLength = 150
        Me.txtPoznamka.Multiline = True
        Me.txtPoznamka.Name = "txtPoznamka"
        Me.txtPoznamka.NullText = "Poznámka..."
        Appearance2.ForeColor = System.Drawing.Color.Gray
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        Me.txtPoznamka.NullTextAppearance = Appearance2
        Me.txtPoznamka.Size = New System.Drawing.Size(377, 45)
        Me.txtPoznamka.TabIndex = 7
        Me.txtPoznamka.TabStop = False
        Me.txtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraLabel16
        '
        Appearance19.TextHAlignAsString = "Left"
        Appearance19.TextVAlignAsString = "Middle"
        Me.UltraLabel16.Appearance = Appearance19
        Me.UltraLabel16.AutoTranslate = True
        Me.UltraLabel16.Location = New System.Drawing.Point(326, 18)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(100, 20)
        Me.UltraLabel16.TabIndex = 514
        Me.UltraLabel16.Text = "Včetně DPH"
        '
        'lblSlevaProc
        '
        Appearance28.TextHAlignAsString = "Left"
        Me.lblSlevaProc.Appearance = Appearance28
        Me.lblSlevaProc.AutoTranslate = True
        Me.lblSlevaProc.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaProc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaProc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSlevaProc.Location = New System.Drawing.Point(49, 90)
        Me.lblSlevaProc.Name = "lblSlevaProc"
        Me.lblSlevaProc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaProc.Size = New System.Drawing.Size(171, 18)
        Me.lblSlevaProc.TabIndex = 5
        Me.lblSlevaProc.Tag = "<LS:251#>"
        Me.lblSlevaProc.Text = "Sleva - % :"
        '
        'UltraLabel15
        '
        Appearance27.TextHAlignAsString = "Left"
        Appearance27.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = Appearance27
        Me.UltraLabel15.AutoTranslate = True
        Me.UltraLabel15.Location = New System.Drawing.Point(222, 18)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(100, 20)
        Me.UltraLabel15.TabIndex = 513
        Me.UltraLabel15.Text = "Bez DPH"
        '
        'nmeCenaMJ_Pult
        '
        Me.nmeCenaMJ_Pult.AcceptNegative = False
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Appearance5.FontData.SizeInPoints = 10.0!
        Me.nmeCenaMJ_Pult.Appearance = Appearance5
        Me.nmeCenaMJ_Pult.AutoRound = True
        Me.nmeCenaMJ_Pult.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.nmeCenaMJ_Pult.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeCenaMJ_Pult.FormatString = "# ### ##0.00"
        Me.nmeCenaMJ_Pult.IsCurrencyEditor = True
        Me.nmeCenaMJ_Pult.Location = New System.Drawing.Point(222, 42)
        Me.nmeCenaMJ_Pult.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaMJ_Pult.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaMJ_Pult.MaskInput = "nnnnnnnn.nn"
        Me.nmeCenaMJ_Pult.Name = "nmeCenaMJ_Pult"
        Me.nmeCenaMJ_Pult.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmeCenaMJ_Pult.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeCenaMJ_Pult.ReadOnly = True
        Me.nmeCenaMJ_Pult.Size = New System.Drawing.Size(100, 22)
        Me.nmeCenaMJ_Pult.TabIndex = 0
        Me.nmeCenaMJ_Pult.TabStop = False
        Me.nmeCenaMJ_Pult.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'nmeCenaPoSleve_Celkem_DPH
        '
        Me.nmeCenaPoSleve_Celkem_DPH.AcceptNegative = False
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Appearance4.FontData.SizeInPoints = 10.0!
        Me.nmeCenaPoSleve_Celkem_DPH.Appearance = Appearance4
        Me.nmeCenaPoSleve_Celkem_DPH.AutoRound = True
        Me.nmeCenaPoSleve_Celkem_DPH.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.nmeCenaPoSleve_Celkem_DPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeCenaPoSleve_Celkem_DPH.FormatString = "# ### ##0.00"
        Me.nmeCenaPoSleve_Celkem_DPH.IsCurrencyEditor = True
        Me.nmeCenaPoSleve_Celkem_DPH.Location = New System.Drawing.Point(326, 180)
        Me.nmeCenaPoSleve_Celkem_DPH.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaPoSleve_Celkem_DPH.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaPoSleve_Celkem_DPH.MaskInput = "nnnnnnnn.nn"
        Me.nmeCenaPoSleve_Celkem_DPH.Name = "nmeCenaPoSleve_Celkem_DPH"
        Me.nmeCenaPoSleve_Celkem_DPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmeCenaPoSleve_Celkem_DPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeCenaPoSleve_Celkem_DPH.ReadOnly = True
        Me.nmeCenaPoSleve_Celkem_DPH.Size = New System.Drawing.Size(100, 22)
        Me.nmeCenaPoSleve_Celkem_DPH.TabIndex = 6
        Me.nmeCenaPoSleve_Celkem_DPH.TabStop = False
        Me.nmeCenaPoSleve_Celkem_DPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblCenaCelkem
        '
        Appearance6.TextHAlignAsString = "Left"
        Me.lblCenaCelkem.Appearance = Appearance6
        Me.lblCenaCelkem.AutoTranslate = True
        Me.lblCenaCelkem.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaCelkem.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaCelkem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaCelkem.Location = New System.Drawing.Point(49, 67)
        Me.lblCenaCelkem.Name = "lblCenaCelkem"
        Me.lblCenaCelkem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaCelkem.Size = New System.Drawing.Size(171, 18)
        Me.lblCenaCelkem.TabIndex = 4
        Me.lblCenaCelkem.Tag = "<LS:250#>"
        Me.lblCenaCelkem.Text = "Pultová cena celkem bez DPH :"
        '
        'nmeCenaCelkem_Pult_DPH
        '
        Me.nmeCenaCelkem_Pult_DPH.AcceptNegative = False
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Appearance9.FontData.SizeInPoints = 10.0!
        Me.nmeCenaCelkem_Pult_DPH.Appearance = Appearance9
        Me.nmeCenaCelkem_Pult_DPH.AutoRound = True
        Me.nmeCenaCelkem_Pult_DPH.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.nmeCenaCelkem_Pult_DPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeCenaCelkem_Pult_DPH.FormatString = "# ### ##0.00"
        Me.nmeCenaCelkem_Pult_DPH.IsCurrencyEditor = True
        Me.nmeCenaCelkem_Pult_DPH.Location = New System.Drawing.Point(326, 65)
        Me.nmeCenaCelkem_Pult_DPH.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaCelkem_Pult_DPH.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaCelkem_Pult_DPH.MaskInput = "nnnnnnnn.nn"
        Me.nmeCenaCelkem_Pult_DPH.Name = "nmeCenaCelkem_Pult_DPH"
        Me.nmeCenaCelkem_Pult_DPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmeCenaCelkem_Pult_DPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeCenaCelkem_Pult_DPH.ReadOnly = True
        Me.nmeCenaCelkem_Pult_DPH.Size = New System.Drawing.Size(100, 22)
        Me.nmeCenaCelkem_Pult_DPH.TabIndex = 508
        Me.nmeCenaCelkem_Pult_DPH.TabStop = False
        Me.nmeCenaCelkem_Pult_DPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'nmeCenaPoSleve_ZaMJ
        '
        Me.nmeCenaPoSleve_ZaMJ.AcceptNegative = False
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Appearance15.FontData.SizeInPoints = 10.0!
        Me.nmeCenaPoSleve_ZaMJ.Appearance = Appearance15
        Me.nmeCenaPoSleve_ZaMJ.AutoRound = True
        Me.nmeCenaPoSleve_ZaMJ.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeCenaPoSleve_ZaMJ.FormatString = "# ### ##0.00"
        Me.nmeCenaPoSleve_ZaMJ.IsCurrencyEditor = True
        Me.nmeCenaPoSleve_ZaMJ.Location = New System.Drawing.Point(222, 157)
        Me.nmeCenaPoSleve_ZaMJ.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaPoSleve_ZaMJ.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaPoSleve_ZaMJ.MaskInput = "nnnnnnnn.nn"
        Me.nmeCenaPoSleve_ZaMJ.Name = "nmeCenaPoSleve_ZaMJ"
        Me.nmeCenaPoSleve_ZaMJ.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmeCenaPoSleve_ZaMJ.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeCenaPoSleve_ZaMJ.Size = New System.Drawing.Size(100, 22)
        Me.nmeCenaPoSleve_ZaMJ.TabIndex = 3
        Me.nmeCenaPoSleve_ZaMJ.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmeCenaPoSleve_ZaMJ.TabStop = False
        Me.nmeCenaPoSleve_ZaMJ.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'nmeSlevaCastka_DPH
        '
        Me.nmeSlevaCastka_DPH.AcceptNegative = False
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Appearance16.FontData.SizeInPoints = 10.0!
        Me.nmeSlevaCastka_DPH.Appearance = Appearance16
        Me.nmeSlevaCastka_DPH.AutoRound = True
        Me.nmeSlevaCastka_DPH.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.nmeSlevaCastka_DPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeSlevaCastka_DPH.FormatString = "# ### ##0.00"
        Me.nmeSlevaCastka_DPH.IsCurrencyEditor = True
        Me.nmeSlevaCastka_DPH.Location = New System.Drawing.Point(326, 134)
        Me.nmeSlevaCastka_DPH.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeSlevaCastka_DPH.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeSlevaCastka_DPH.MaskInput = "nnnnnnnn.nn"
        Me.nmeSlevaCastka_DPH.Name = "nmeSlevaCastka_DPH"
        Me.nmeSlevaCastka_DPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmeSlevaCastka_DPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeSlevaCastka_DPH.ReadOnly = True
        Me.nmeSlevaCastka_DPH.Size = New System.Drawing.Size(100, 22)
        Me.nmeSlevaCastka_DPH.TabIndex = 2
        Me.nmeSlevaCastka_DPH.TabStop = False
        Me.nmeSlevaCastka_DPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'nm_SlevaProcenta_Dalsi
        '
        Me.nm_SlevaProcenta_Dalsi.AcceptNegative = False
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Appearance7.FontData.SizeInPoints = 10.0!
        Me.nm_SlevaProcenta_Dalsi.Appearance = Appearance7
        Me.nm_SlevaProcenta_Dalsi.AutoRound = False
        Me.nm_SlevaProcenta_Dalsi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_SlevaProcenta_Dalsi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.nm_SlevaProcenta_Dalsi.FormatString = "## ### ##0.00"
        Me.nm_SlevaProcenta_Dalsi.IsCurrencyEditor = False
        Me.nm_SlevaProcenta_Dalsi.Location = New System.Drawing.Point(222, 111)
        Me.nm_SlevaProcenta_Dalsi.MaskInput = "-nnnn.nn"
        Me.nm_SlevaProcenta_Dalsi.Name = "nm_SlevaProcenta_Dalsi"
        Me.nm_SlevaProcenta_Dalsi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_SlevaProcenta_Dalsi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_SlevaProcenta_Dalsi.Size = New System.Drawing.Size(100, 22)
        Me.nm_SlevaProcenta_Dalsi.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_SlevaProcenta_Dalsi.SpinIncrement = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_SlevaProcenta_Dalsi.TabIndex = 0
        Me.nm_SlevaProcenta_Dalsi.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nm_SlevaProcenta_Dalsi.TabStop = False
        Me.nm_SlevaProcenta_Dalsi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'nmeCenaPoSleve_ZaMJ_DPH
        '
        Me.nmeCenaPoSleve_ZaMJ_DPH.AcceptNegative = False
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Appearance3.FontData.SizeInPoints = 10.0!
        Me.nmeCenaPoSleve_ZaMJ_DPH.Appearance = Appearance3
        Me.nmeCenaPoSleve_ZaMJ_DPH.AutoRound = True
        Me.nmeCenaPoSleve_ZaMJ_DPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeCenaPoSleve_ZaMJ_DPH.FormatString = "# ### ##0.00"
        Me.nmeCenaPoSleve_ZaMJ_DPH.IsCurrencyEditor = True
        Me.nmeCenaPoSleve_ZaMJ_DPH.Location = New System.Drawing.Point(326, 157)
        Me.nmeCenaPoSleve_ZaMJ_DPH.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaPoSleve_ZaMJ_DPH.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaPoSleve_ZaMJ_DPH.MaskInput = "nnnnnnnn.nn"
        Me.nmeCenaPoSleve_ZaMJ_DPH.Name = "nmeCenaPoSleve_ZaMJ_DPH"
        Me.nmeCenaPoSleve_ZaMJ_DPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmeCenaPoSleve_ZaMJ_DPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeCenaPoSleve_ZaMJ_DPH.Size = New System.Drawing.Size(100, 22)
        Me.nmeCenaPoSleve_ZaMJ_DPH.TabIndex = 4
        Me.nmeCenaPoSleve_ZaMJ_DPH.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmeCenaPoSleve_ZaMJ_DPH.TabStop = False
        Me.nmeCenaPoSleve_ZaMJ_DPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'Label8
        '
        Appearance8.TextHAlignAsString = "Left"
        Me.Label8.Appearance = Appearance8
        Me.Label8.AutoTranslate = True
        Me.Label8.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(49, 113)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(171, 18)
        Me.Label8.TabIndex = 6
        Me.Label8.Tag = "<LS:252#>"
        Me.Label8.Text = "Dodatečná sleva - % :"
        '
        'nmeCenaMJ_Pult_DPH
        '
        Me.nmeCenaMJ_Pult_DPH.AcceptNegative = False
        Appearance42.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance42.BorderColor = System.Drawing.Color.Silver
        Appearance42.FontData.SizeInPoints = 10.0!
        Me.nmeCenaMJ_Pult_DPH.Appearance = Appearance42
        Me.nmeCenaMJ_Pult_DPH.AutoRound = True
        Me.nmeCenaMJ_Pult_DPH.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.nmeCenaMJ_Pult_DPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeCenaMJ_Pult_DPH.FormatString = "# ### ##0.00"
        Me.nmeCenaMJ_Pult_DPH.IsCurrencyEditor = True
        Me.nmeCenaMJ_Pult_DPH.Location = New System.Drawing.Point(326, 42)
        Me.nmeCenaMJ_Pult_DPH.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaMJ_Pult_DPH.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaMJ_Pult_DPH.MaskInput = "nnnnnnnn.nn"
        Me.nmeCenaMJ_Pult_DPH.Name = "nmeCenaMJ_Pult_DPH"
        Me.nmeCenaMJ_Pult_DPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmeCenaMJ_Pult_DPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeCenaMJ_Pult_DPH.ReadOnly = True
        Me.nmeCenaMJ_Pult_DPH.Size = New System.Drawing.Size(100, 22)
        Me.nmeCenaMJ_Pult_DPH.TabIndex = 507
        Me.nmeCenaMJ_Pult_DPH.TabStop = False
        Me.nmeCenaMJ_Pult_DPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'nmeSlevaCastka
        '
        Me.nmeSlevaCastka.AcceptNegative = False
        Appearance40.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance40.BorderColor = System.Drawing.Color.Silver
        Appearance40.FontData.SizeInPoints = 10.0!
        Me.nmeSlevaCastka.Appearance = Appearance40
        Me.nmeSlevaCastka.AutoRound = True
        Me.nmeSlevaCastka.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.nmeSlevaCastka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeSlevaCastka.FormatString = "# ### ##0.00"
        Me.nmeSlevaCastka.IsCurrencyEditor = True
        Me.nmeSlevaCastka.Location = New System.Drawing.Point(222, 134)
        Me.nmeSlevaCastka.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeSlevaCastka.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeSlevaCastka.MaskInput = "nnnnnnnn.nn"
        Me.nmeSlevaCastka.Name = "nmeSlevaCastka"
        Me.nmeSlevaCastka.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmeSlevaCastka.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeSlevaCastka.ReadOnly = True
        Me.nmeSlevaCastka.Size = New System.Drawing.Size(100, 22)
        Me.nmeSlevaCastka.TabIndex = 1
        Me.nmeSlevaCastka.TabStop = False
        Me.nmeSlevaCastka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblMena_5
        '
        Appearance34.TextHAlignAsString = "Left"
        Appearance34.TextVAlignAsString = "Middle"
        Me.lblMena_5.Appearance = Appearance34
        Me.lblMena_5.AutoTranslate = False
        Me.lblMena_5.Location = New System.Drawing.Point(432, 179)
        Me.lblMena_5.Name = "lblMena_5"
        Me.lblMena_5.Size = New System.Drawing.Size(28, 20)
        Me.lblMena_5.TabIndex = 506
        Me.lblMena_5.Text = "---"
        '
        'nmeSlevaProc
        '
        Me.nmeSlevaProc.AcceptNegative = False
        Appearance41.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance41.BorderColor = System.Drawing.Color.Silver
        Appearance41.FontData.SizeInPoints = 10.0!
        Me.nmeSlevaProc.Appearance = Appearance41
        Me.nmeSlevaProc.AutoRound = False
        Me.nmeSlevaProc.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.nmeSlevaProc.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeSlevaProc.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.nmeSlevaProc.FormatString = "## ### ##0.00"
        Me.nmeSlevaProc.IsCurrencyEditor = False
        Me.nmeSlevaProc.Location = New System.Drawing.Point(222, 88)
        Me.nmeSlevaProc.MaskInput = "-nnnnn.nn"
        Me.nmeSlevaProc.Name = "nmeSlevaProc"
        Me.nmeSlevaProc.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmeSlevaProc.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeSlevaProc.ReadOnly = True
        Me.nmeSlevaProc.Size = New System.Drawing.Size(100, 22)
        Me.nmeSlevaProc.SpinIncrement = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nmeSlevaProc.TabIndex = 2
        Me.nmeSlevaProc.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmeSlevaProc.TabStop = False
        Me.nmeSlevaProc.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblMena_4
        '
        Appearance30.TextHAlignAsString = "Left"
        Appearance30.TextVAlignAsString = "Middle"
        Me.lblMena_4.Appearance = Appearance30
        Me.lblMena_4.AutoTranslate = False
        Me.lblMena_4.Location = New System.Drawing.Point(432, 157)
        Me.lblMena_4.Name = "lblMena_4"
        Me.lblMena_4.Size = New System.Drawing.Size(28, 20)
        Me.lblMena_4.TabIndex = 505
        Me.lblMena_4.Text = "---"
        '
        'lblSlevaCastka
        '
        Appearance32.TextHAlignAsString = "Left"
        Me.lblSlevaCastka.Appearance = Appearance32
        Me.lblSlevaCastka.AutoTranslate = True
        Me.lblSlevaCastka.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaCastka.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaCastka.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSlevaCastka.Location = New System.Drawing.Point(49, 136)
        Me.lblSlevaCastka.Name = "lblSlevaCastka"
        Me.lblSlevaCastka.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaCastka.Size = New System.Drawing.Size(171, 18)
        Me.lblSlevaCastka.TabIndex = 7
        Me.lblSlevaCastka.Tag = ""
        Me.lblSlevaCastka.Text = "Sleva celkem :"
        '
        'lblMena_3
        '
        Appearance31.TextHAlignAsString = "Left"
        Appearance31.TextVAlignAsString = "Middle"
        Me.lblMena_3.Appearance = Appearance31
        Me.lblMena_3.AutoTranslate = False
        Me.lblMena_3.Location = New System.Drawing.Point(432, 133)
        Me.lblMena_3.Name = "lblMena_3"
        Me.lblMena_3.Size = New System.Drawing.Size(28, 20)
        Me.lblMena_3.TabIndex = 504
        Me.lblMena_3.Text = "---"
        '
        'nmeCenaCelkem_Pult
        '
        Me.nmeCenaCelkem_Pult.AcceptNegative = False
        Appearance36.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance36.BorderColor = System.Drawing.Color.Silver
        Appearance36.FontData.SizeInPoints = 10.0!
        Me.nmeCenaCelkem_Pult.Appearance = Appearance36
        Me.nmeCenaCelkem_Pult.AutoRound = True
        Me.nmeCenaCelkem_Pult.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.nmeCenaCelkem_Pult.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeCenaCelkem_Pult.FormatString = "# ### ##0.00"
        Me.nmeCenaCelkem_Pult.IsCurrencyEditor = True
        Me.nmeCenaCelkem_Pult.Location = New System.Drawing.Point(222, 65)
        Me.nmeCenaCelkem_Pult.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaCelkem_Pult.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaCelkem_Pult.MaskInput = "nnnnnnnn.nn"
        Me.nmeCenaCelkem_Pult.Name = "nmeCenaCelkem_Pult"
        Me.nmeCenaCelkem_Pult.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmeCenaCelkem_Pult.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeCenaCelkem_Pult.ReadOnly = True
        Me.nmeCenaCelkem_Pult.Size = New System.Drawing.Size(100, 22)
        Me.nmeCenaCelkem_Pult.TabIndex = 1
        Me.nmeCenaCelkem_Pult.TabStop = False
        Me.nmeCenaCelkem_Pult.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblMena_2
        '
        Appearance20.TextHAlignAsString = "Left"
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblMena_2.Appearance = Appearance20
        Me.lblMena_2.AutoTranslate = False
        Me.lblMena_2.Location = New System.Drawing.Point(432, 64)
        Me.lblMena_2.Name = "lblMena_2"
        Me.lblMena_2.Size = New System.Drawing.Size(28, 20)
        Me.lblMena_2.TabIndex = 503
        Me.lblMena_2.Text = "---"
        '
        'UltraLabel1
        '
        Appearance49.TextHAlignAsString = "Left"
        Me.UltraLabel1.Appearance = Appearance49
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(49, 182)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(171, 18)
        Me.UltraLabel1.TabIndex = 9
        Me.UltraLabel1.Tag = "<LS:255#>"
        Me.UltraLabel1.Text = "Celkem bez DPH po slevě :"
        '
        'lblMena_1
        '
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblMena_1.Appearance = Appearance11
        Me.lblMena_1.AutoTranslate = False
        Me.lblMena_1.Location = New System.Drawing.Point(432, 41)
        Me.lblMena_1.Name = "lblMena_1"
        Me.lblMena_1.Size = New System.Drawing.Size(28, 20)
        Me.lblMena_1.TabIndex = 502
        Me.lblMena_1.Text = "---"
        '
        'nmeCenaPoSleve_Celkem
        '
        Me.nmeCenaPoSleve_Celkem.AcceptNegative = False
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Appearance12.FontData.SizeInPoints = 10.0!
        Me.nmeCenaPoSleve_Celkem.Appearance = Appearance12
        Me.nmeCenaPoSleve_Celkem.AutoRound = True
        Me.nmeCenaPoSleve_Celkem.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.nmeCenaPoSleve_Celkem.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeCenaPoSleve_Celkem.Enabled = False
        Me.nmeCenaPoSleve_Celkem.FormatString = "# ### ##0.00"
        Me.nmeCenaPoSleve_Celkem.IsCurrencyEditor = True
        Me.nmeCenaPoSleve_Celkem.Location = New System.Drawing.Point(222, 180)
        Me.nmeCenaPoSleve_Celkem.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaPoSleve_Celkem.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeCenaPoSleve_Celkem.MaskInput = "nnnnnnnn.nn"
        Me.nmeCenaPoSleve_Celkem.Name = "nmeCenaPoSleve_Celkem"
        Me.nmeCenaPoSleve_Celkem.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmeCenaPoSleve_Celkem.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeCenaPoSleve_Celkem.ReadOnly = True
        Me.nmeCenaPoSleve_Celkem.Size = New System.Drawing.Size(100, 22)
        Me.nmeCenaPoSleve_Celkem.TabIndex = 5
        Me.nmeCenaPoSleve_Celkem.TabStop = False
        Me.nmeCenaPoSleve_Celkem.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Silver
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Location = New System.Drawing.Point(0, 174)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1, 359)
        Me.Panel6.TabIndex = 16
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.Controls.Add(Me.UltraLabel5)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 523)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(476, 40)
        Me.Panel1.TabIndex = 0
        '
        'UltraLabel5
        '
        Appearance13.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance13.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel5.Appearance = Appearance13
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel5.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(476, 1)
        Me.UltraLabel5.TabIndex = 1
        Me.UltraLabel5.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraLabel5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(396, 8)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 51
        Me.BtnStorno.Tag = ""
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance37.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance37
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(318, 8)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 50
        Me.BtnOK.Tag = ""
        Me.BtnOK.Text = "Uložit"
        '
        'gb1a
        '
        Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance14.BackColor2 = System.Drawing.Color.White
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.gb1a.Appearance = Appearance14
        '
        'gb1a.ClientArea
        '
        Me.gb1a.ClientArea.Controls.Add(Me.lblMJednotky)
        Me.gb1a.ClientArea.Controls.Add(Me.optZpracovat)
        Me.gb1a.ClientArea.Controls.Add(Me.optOzveSe)
        Me.gb1a.ClientArea.Controls.Add(Me.nmPozadavek)
        Me.gb1a.ClientArea.Controls.Add(Me.UltraLabel6)
        Me.gb1a.ClientArea.Controls.Add(Me.lblPolozka)
        Me.gb1a.ClientArea.Controls.Add(Me.Label2)
        Me.gb1a.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gb1a.Location = New System.Drawing.Point(0, 0)
        Me.gb1a.Name = "gb1a"
        Me.gb1a.Size = New System.Drawing.Size(475, 173)
        Me.gb1a.TabIndex = 0
        '
        'lblMJednotky
        '
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Appearance18.TextHAlignAsString = "Left"
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblMJednotky.Appearance = Appearance18
        Me.lblMJednotky.AutoTranslate = True
        Me.lblMJednotky.Location = New System.Drawing.Point(202, 93)
        Me.lblMJednotky.Name = "lblMJednotky"
        Me.lblMJednotky.Size = New System.Drawing.Size(58, 29)
        Me.lblMJednotky.TabIndex = 511
        Me.lblMJednotky.Text = "---"
        '
        'optZpracovat
        '
        Me.optZpracovat.AutoTranslate = True
        Me.optZpracovat.BackColor = System.Drawing.Color.Transparent
        Me.optZpracovat.Checked = True
        Me.optZpracovat.Location = New System.Drawing.Point(260, 85)
        Me.optZpracovat.Name = "optZpracovat"
        Me.optZpracovat.Size = New System.Drawing.Size(197, 20)
        Me.optZpracovat.TabIndex = 1
        Me.optZpracovat.TabStop = True
        Me.optZpracovat.Text = "Zpracovat požadavek standardně"
        Me.optZpracovat.UseVisualStyleBackColor = False
        '
        'optOzveSe
        '
        Me.optOzveSe.AutoTranslate = True
        Me.optOzveSe.BackColor = System.Drawing.Color.Transparent
        Me.optOzveSe.Location = New System.Drawing.Point(260, 107)
        Me.optOzveSe.Name = "optOzveSe"
        Me.optOzveSe.Size = New System.Drawing.Size(197, 20)
        Me.optOzveSe.TabIndex = 2
        Me.optOzveSe.Text = "Zákazník se ještě ozve (zavolá)"
        Me.optOzveSe.UseVisualStyleBackColor = False
        '
        'nmPozadavek
        '
        Me.nmPozadavek.AcceptNegative = False
        Appearance21.BorderColor = System.Drawing.Color.DarkGray
        Appearance21.BorderColor2 = System.Drawing.Color.DarkGray
        Appearance21.FontData.SizeInPoints = 12.0!
        Appearance21.ForeColorDisabled = System.Drawing.Color.Black
        Me.nmPozadavek.Appearance = Appearance21
        Me.nmPozadavek.AutoRound = False
        Me.nmPozadavek.BorderStyle = Infragistics.Win.UIElementBorderStyle.TwoColor
        Me.nmPozadavek.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.nmPozadavek.FormatString = "#0.00"
        Me.nmPozadavek.IsCurrencyEditor = False
        Me.nmPozadavek.Location = New System.Drawing.Point(110, 93)
        Me.nmPozadavek.MaskInput = "nnnnnn.nn"
        Me.nmPozadavek.Name = "nmPozadavek"
        Me.nmPozadavek.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmPozadavek.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmPozadavek.Size = New System.Drawing.Size(86, 29)
        Me.nmPozadavek.TabIndex = 0
        Me.nmPozadavek.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmPozadavek.UseAppStyling = False
        Me.nmPozadavek.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        Me.nmPozadavek.Value = 1.0R
        '
        'UltraLabel6
        '
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.FontData.SizeInPoints = 9.0!
        Appearance22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(156, Byte), Integer))
        Appearance22.TextHAlignAsString = "Center"
        Appearance22.TextVAlignAsString = "Bottom"
        Me.UltraLabel6.Appearance = Appearance22
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.Location = New System.Drawing.Point(110, 66)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(86, 20)
        Me.UltraLabel6.TabIndex = 502
        Me.UltraLabel6.Tag = ""
        Me.UltraLabel6.Text = "Požadavek"
        '
        'lblPolozka
        '
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.FontData.Name = "Calibri"
        Appearance23.FontData.SizeInPoints = 12.0!
        Appearance23.ForeColor = System.Drawing.Color.Black
        Appearance23.TextHAlignAsString = "Left"
        Appearance23.TextVAlignAsString = "Middle"
        Me.lblPolozka.Appearance = Appearance23
        Me.lblPolozka.AutoTranslate = False
        Me.lblPolozka.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblPolozka.Location = New System.Drawing.Point(0, 0)
        Me.lblPolozka.Name = "lblPolozka"
        Me.lblPolozka.Padding = New System.Drawing.Size(10, 0)
        Me.lblPolozka.Size = New System.Drawing.Size(475, 51)
        Me.lblPolozka.TabIndex = 506
        Me.lblPolozka.Tag = ""
        Me.lblPolozka.Text = "Cislo polozky"
        '
        'Label2
        '
        Appearance24.BackColor = System.Drawing.Color.Transparent
        Appearance24.TextHAlignAsString = "Right"
        Appearance24.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance24
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(16, 93)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 29)
        Me.Label2.TabIndex = 13
        Me.Label2.Tag = ""
        Me.Label2.Text = "Množství:"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Silver
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel5.Location = New System.Drawing.Point(475, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1, 173)
        Me.Panel5.TabIndex = 15
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Silver
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 173)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(476, 1)
        Me.Panel7.TabIndex = 17
        '
        'gb1
        '
        Me.gb1.Controls.Add(Me.gb1a)
        Me.gb1.Controls.Add(Me.Panel5)
        Me.gb1.Dock = System.Windows.Forms.DockStyle.Top
        Me.gb1.Location = New System.Drawing.Point(0, 0)
        Me.gb1.Name = "gb1"
        Me.gb1.Size = New System.Drawing.Size(476, 173)
        Me.gb1.TabIndex = 14
        '
        'Frm_Akce_Fill_Panel
        '
        Me.Frm_Akce_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.Frm_Akce_Fill_Panel.Controls.Add(Me.Panel6)
        Me.Frm_Akce_Fill_Panel.Controls.Add(Me.gb2)
        Me.Frm_Akce_Fill_Panel.Controls.Add(Me.Panel7)
        Me.Frm_Akce_Fill_Panel.Controls.Add(Me.gb1)
        Me.Frm_Akce_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frm_Akce_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Frm_Akce_Fill_Panel.Location = New System.Drawing.Point(0, 30)
        Me.Frm_Akce_Fill_Panel.Name = "Frm_Akce_Fill_Panel"
        Me.Frm_Akce_Fill_Panel.Size = New System.Drawing.Size(476, 533)
        Me.Frm_Akce_Fill_Panel.TabIndex = 4
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(476, 30)
        Me.IxlezaInfoPanel1.TabIndex = 5
        Me.IxlezaInfoPanel1.Visible = False
        '
        'FrmAkceSluzba
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(476, 563)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Frm_Akce_Fill_Panel)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAkceSluzba"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Položka košíku - služba"
        Me.gb2.ResumeLayout(False)
        Me.gb2.PerformLayout()
        CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeCenaMJ_Pult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeCenaPoSleve_Celkem_DPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeCenaCelkem_Pult_DPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeCenaPoSleve_ZaMJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeSlevaCastka_DPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_SlevaProcenta_Dalsi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeCenaPoSleve_ZaMJ_DPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeCenaMJ_Pult_DPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeSlevaCastka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeSlevaProc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeCenaCelkem_Pult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeCenaPoSleve_Celkem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.gb1a.ClientArea.ResumeLayout(False)
        Me.gb1a.ClientArea.PerformLayout()
        Me.gb1a.ResumeLayout(False)
        CType(Me.nmPozadavek, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb1.ResumeLayout(False)
        Me.Frm_Akce_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gb2 As System.Windows.Forms.Panel
    Friend WithEvents CtlVozidlo1 As Ixleza.Partneri.ctlVozidlo
    Public WithEvents lblCenaMJ As Ixleza.Controls.ILabel
    Public WithEvents lblCenaPoSleve As Ixleza.Controls.ILabel
    Friend WithEvents txtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel16 As Ixleza.Controls.ILabel
    Public WithEvents lblSlevaProc As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel15 As Ixleza.Controls.ILabel
    Friend WithEvents nmeCenaMJ_Pult As Ixleza.Controls.INumericEditor
    Friend WithEvents nmeCenaPoSleve_Celkem_DPH As Ixleza.Controls.INumericEditor
    Public WithEvents lblCenaCelkem As Ixleza.Controls.ILabel
    Friend WithEvents nmeCenaCelkem_Pult_DPH As Ixleza.Controls.INumericEditor
    Friend WithEvents nmeCenaPoSleve_ZaMJ As Ixleza.Controls.INumericEditor
    Friend WithEvents nmeSlevaCastka_DPH As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_SlevaProcenta_Dalsi As Ixleza.Controls.INumericEditor
    Friend WithEvents nmeCenaPoSleve_ZaMJ_DPH As Ixleza.Controls.INumericEditor
    Public WithEvents Label8 As Ixleza.Controls.ILabel
    Friend WithEvents nmeCenaMJ_Pult_DPH As Ixleza.Controls.INumericEditor
    Friend WithEvents nmeSlevaCastka As Ixleza.Controls.INumericEditor
    Friend WithEvents lblMena_5 As Ixleza.Controls.ILabel
    Friend WithEvents nmeSlevaProc As Ixleza.Controls.INumericEditor
    Friend WithEvents lblMena_4 As Ixleza.Controls.ILabel
    Public WithEvents lblSlevaCastka As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_3 As Ixleza.Controls.ILabel
    Friend WithEvents nmeCenaCelkem_Pult As Ixleza.Controls.INumericEditor
    Friend WithEvents lblMena_2 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_1 As Ixleza.Controls.ILabel
    Friend WithEvents nmeCenaPoSleve_Celkem As Ixleza.Controls.INumericEditor
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents gb1a As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents nmPozadavek As Ixleza.Controls.INumericEditor
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents lblPolozka As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents gb1 As System.Windows.Forms.Panel
    Friend WithEvents Frm_Akce_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents optZpracovat As Ixleza.Controls.IStandardOption
    Friend WithEvents optOzveSe As Ixleza.Controls.IStandardOption
    Friend WithEvents lblMJednotky As Ixleza.Controls.ILabel
    Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
End Class
