<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlCeny
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lblMena1 = New Ixleza.Controls.ILabel
        Me.nm_MJ_PredSlevou_sDPH = New Ixleza.Controls.INumericEditor
        Me.lblMena9 = New Ixleza.Controls.ILabel
        Me.Label18 = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.lblMena8 = New Ixleza.Controls.ILabel
        Me.Label17 = New Ixleza.Controls.ILabel
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.nm_Celkem_PredSlevou_BezDPH = New Ixleza.Controls.INumericEditor
        Me.nm_Celkem_PredSlevou_sDPH = New Ixleza.Controls.INumericEditor
        Me.Label16 = New Ixleza.Controls.ILabel
        Me.nm_MJ_PoSleve_sDPH = New Ixleza.Controls.INumericEditor
        Me.nm_MJ_PredSlevou_BezDPH = New Ixleza.Controls.INumericEditor
        Me.lblMena7 = New Ixleza.Controls.ILabel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.nmeSlevaCastka = New Ixleza.Controls.INumericEditor
        Me.Label12 = New Ixleza.Controls.ILabel
        Me.nm_Celkem_PoSleve_BezDPH = New Ixleza.Controls.INumericEditor
        Me.nm_MJ_PoSleve_BezDPH = New Ixleza.Controls.INumericEditor
        Me.lblMena4 = New Ixleza.Controls.ILabel
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.lblMena3 = New Ixleza.Controls.ILabel
        Me.lblMena6 = New Ixleza.Controls.ILabel
        Me.lblMena5 = New Ixleza.Controls.ILabel
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.lblMena2 = New Ixleza.Controls.ILabel
        Me.nm_Celkem_PoSleve_sDPH = New Ixleza.Controls.INumericEditor
        Me.Label10 = New Ixleza.Controls.ILabel
        Me.Label14 = New Ixleza.Controls.ILabel
        Me.nmeSlevaProc = New Ixleza.Controls.INumericEditor
        Me.ILabel1 = New Ixleza.Controls.ILabel
        CType(Me.nm_MJ_PredSlevou_sDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Celkem_PredSlevou_BezDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Celkem_PredSlevou_sDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_MJ_PoSleve_sDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_MJ_PredSlevou_BezDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeSlevaCastka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Celkem_PoSleve_BezDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_MJ_PoSleve_BezDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Celkem_PoSleve_sDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeSlevaProc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblMena1
        '
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblMena1.Appearance = Appearance1
        Me.lblMena1.AutoTranslate = True
        Me.lblMena1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena1.Location = New System.Drawing.Point(246, 5)
        Me.lblMena1.Name = "lblMena1"
        Me.lblMena1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena1.Size = New System.Drawing.Size(38, 18)
        Me.lblMena1.TabIndex = 507
        Me.lblMena1.Text = "---"
        '
        'nm_MJ_PredSlevou_sDPH
        '
        Me.nm_MJ_PredSlevou_sDPH.AcceptNegative = True
        Me.nm_MJ_PredSlevou_sDPH.AutoRound = True
        Me.nm_MJ_PredSlevou_sDPH.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_MJ_PredSlevou_sDPH.FormatString = "# ### ##0.00"
        Me.nm_MJ_PredSlevou_sDPH.IsCurrencyEditor = True
        Me.nm_MJ_PredSlevou_sDPH.Location = New System.Drawing.Point(430, 4)
        Me.nm_MJ_PredSlevou_sDPH.MaskClipMode = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskMode)
        Me.nm_MJ_PredSlevou_sDPH.MaskDisplayMode = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskMode)
        Me.nm_MJ_PredSlevou_sDPH.MaskInput = "-nnnnnnnn.nn"
        Me.nm_MJ_PredSlevou_sDPH.Name = "nm_MJ_PredSlevou_sDPH"
        Me.nm_MJ_PredSlevou_sDPH.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
        Me.nm_MJ_PredSlevou_sDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_MJ_PredSlevou_sDPH.Size = New System.Drawing.Size(88, 19)
        Me.nm_MJ_PredSlevou_sDPH.TabIndex = 503
        Me.nm_MJ_PredSlevou_sDPH.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.nm_MJ_PredSlevou_sDPH.TabStop = False
        '
        'lblMena9
        '
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblMena9.Appearance = Appearance2
        Me.lblMena9.AutoTranslate = True
        Me.lblMena9.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena9.Location = New System.Drawing.Point(520, 6)
        Me.lblMena9.Name = "lblMena9"
        Me.lblMena9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena9.Size = New System.Drawing.Size(38, 18)
        Me.lblMena9.TabIndex = 464
        Me.lblMena9.Text = "---"
        '
        'Label18
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.Label18.Appearance = Appearance3
        Me.Label18.AutoTranslate = True
        Me.Label18.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(4, 67)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(156, 20)
        Me.Label18.TabIndex = 439
        Me.Label18.Tag = "<LS:477#>"
        Me.Label18.Text = "Sleva - částka :"
        '
        'UltraLabel8
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance4
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel8.Location = New System.Drawing.Point(280, 4)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel8.Size = New System.Drawing.Size(146, 20)
        Me.UltraLabel8.TabIndex = 463
        Me.UltraLabel8.Tag = ""
        Me.UltraLabel8.Text = "Za MJ (s DPH) :"
        '
        'lblMena8
        '
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblMena8.Appearance = Appearance5
        Me.lblMena8.AutoTranslate = True
        Me.lblMena8.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena8.Location = New System.Drawing.Point(520, 25)
        Me.lblMena8.Name = "lblMena8"
        Me.lblMena8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena8.Size = New System.Drawing.Size(38, 18)
        Me.lblMena8.TabIndex = 461
        Me.lblMena8.Text = "---"
        '
        'Label17
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.Label17.Appearance = Appearance6
        Me.Label17.AutoTranslate = True
        Me.Label17.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(4, 4)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(156, 20)
        Me.Label17.TabIndex = 437
        Me.Label17.Tag = "<LS:474#>"
        Me.Label17.Text = "Cena za MJ bez DPH :"
        '
        'UltraLabel10
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance7
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel10.Location = New System.Drawing.Point(280, 25)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel10.Size = New System.Drawing.Size(146, 19)
        Me.UltraLabel10.TabIndex = 460
        Me.UltraLabel10.Tag = ""
        Me.UltraLabel10.Text = "Celkem (s DPH) :"
        '
        'nm_Celkem_PredSlevou_BezDPH
        '
        Me.nm_Celkem_PredSlevou_BezDPH.AcceptNegative = True
        Me.nm_Celkem_PredSlevou_BezDPH.AlwaysInEditMode = True
        Me.nm_Celkem_PredSlevou_BezDPH.AutoRound = True
        Me.nm_Celkem_PredSlevou_BezDPH.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Celkem_PredSlevou_BezDPH.FormatString = "# ### ##0.00"
        Me.nm_Celkem_PredSlevou_BezDPH.IsCurrencyEditor = True
        Me.nm_Celkem_PredSlevou_BezDPH.Location = New System.Drawing.Point(162, 25)
        Me.nm_Celkem_PredSlevou_BezDPH.MaskClipMode = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskMode)
        Me.nm_Celkem_PredSlevou_BezDPH.MaskDisplayMode = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskMode)
        Me.nm_Celkem_PredSlevou_BezDPH.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Celkem_PredSlevou_BezDPH.Name = "nm_Celkem_PredSlevou_BezDPH"
        Me.nm_Celkem_PredSlevou_BezDPH.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
        Me.nm_Celkem_PredSlevou_BezDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Celkem_PredSlevou_BezDPH.Size = New System.Drawing.Size(82, 19)
        Me.nm_Celkem_PredSlevou_BezDPH.TabIndex = 1
        Me.nm_Celkem_PredSlevou_BezDPH.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'nm_Celkem_PredSlevou_sDPH
        '
        Me.nm_Celkem_PredSlevou_sDPH.AcceptNegative = True
        Me.nm_Celkem_PredSlevou_sDPH.AutoRound = False
        Me.nm_Celkem_PredSlevou_sDPH.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Celkem_PredSlevou_sDPH.FormatString = "# ### ##0.00"
        Me.nm_Celkem_PredSlevou_sDPH.IsCurrencyEditor = True
        Me.nm_Celkem_PredSlevou_sDPH.Location = New System.Drawing.Point(430, 25)
        Me.nm_Celkem_PredSlevou_sDPH.MaskClipMode = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskMode)
        Me.nm_Celkem_PredSlevou_sDPH.MaskDisplayMode = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskMode)
        Me.nm_Celkem_PredSlevou_sDPH.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Celkem_PredSlevou_sDPH.Name = "nm_Celkem_PredSlevou_sDPH"
        Me.nm_Celkem_PredSlevou_sDPH.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
        Me.nm_Celkem_PredSlevou_sDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Celkem_PredSlevou_sDPH.ReadOnly = True
        Me.nm_Celkem_PredSlevou_sDPH.Size = New System.Drawing.Size(88, 19)
        Me.nm_Celkem_PredSlevou_sDPH.TabIndex = 504
        Me.nm_Celkem_PredSlevou_sDPH.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.nm_Celkem_PredSlevou_sDPH.TabStop = False
        '
        'Label16
        '
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.Label16.Appearance = Appearance8
        Me.Label16.AutoTranslate = True
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(4, 25)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(156, 20)
        Me.Label16.TabIndex = 438
        Me.Label16.Tag = "<LS:475#>"
        Me.Label16.Text = "Cena celkem bez DPH :"
        '
        'nm_MJ_PoSleve_sDPH
        '
        Me.nm_MJ_PoSleve_sDPH.AcceptNegative = True
        Me.nm_MJ_PoSleve_sDPH.AutoRound = True
        Me.nm_MJ_PoSleve_sDPH.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_MJ_PoSleve_sDPH.FormatString = "# ### ##0.00"
        Me.nm_MJ_PoSleve_sDPH.IsCurrencyEditor = True
        Me.nm_MJ_PoSleve_sDPH.Location = New System.Drawing.Point(430, 89)
        Me.nm_MJ_PoSleve_sDPH.MaskClipMode = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskMode)
        Me.nm_MJ_PoSleve_sDPH.MaskDisplayMode = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskMode)
        Me.nm_MJ_PoSleve_sDPH.MaskInput = "-nnnnnnnn.nn"
        Me.nm_MJ_PoSleve_sDPH.Name = "nm_MJ_PoSleve_sDPH"
        Me.nm_MJ_PoSleve_sDPH.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
        Me.nm_MJ_PoSleve_sDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_MJ_PoSleve_sDPH.Size = New System.Drawing.Size(88, 19)
        Me.nm_MJ_PoSleve_sDPH.TabIndex = 505
        Me.nm_MJ_PoSleve_sDPH.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.nm_MJ_PoSleve_sDPH.TabStop = False
        '
        'nm_MJ_PredSlevou_BezDPH
        '
        Me.nm_MJ_PredSlevou_BezDPH.AcceptNegative = True
        Me.nm_MJ_PredSlevou_BezDPH.AlwaysInEditMode = True
        Me.nm_MJ_PredSlevou_BezDPH.AutoRound = True
        Me.nm_MJ_PredSlevou_BezDPH.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_MJ_PredSlevou_BezDPH.FormatString = "# ### ##0.00"
        Me.nm_MJ_PredSlevou_BezDPH.IsCurrencyEditor = True
        Me.nm_MJ_PredSlevou_BezDPH.Location = New System.Drawing.Point(162, 4)
        Me.nm_MJ_PredSlevou_BezDPH.MaskClipMode = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskMode)
        Me.nm_MJ_PredSlevou_BezDPH.MaskDisplayMode = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskMode)
        Me.nm_MJ_PredSlevou_BezDPH.MaskInput = "-nnnnnnnn.nn"
        Me.nm_MJ_PredSlevou_BezDPH.Name = "nm_MJ_PredSlevou_BezDPH"
        Me.nm_MJ_PredSlevou_BezDPH.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
        Me.nm_MJ_PredSlevou_BezDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_MJ_PredSlevou_BezDPH.Size = New System.Drawing.Size(82, 19)
        Me.nm_MJ_PredSlevou_BezDPH.TabIndex = 0
        Me.nm_MJ_PredSlevou_BezDPH.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'lblMena7
        '
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblMena7.Appearance = Appearance9
        Me.lblMena7.AutoTranslate = True
        Me.lblMena7.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena7.Location = New System.Drawing.Point(520, 91)
        Me.lblMena7.Name = "lblMena7"
        Me.lblMena7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena7.Size = New System.Drawing.Size(38, 18)
        Me.lblMena7.TabIndex = 458
        Me.lblMena7.Text = "---"
        '
        'UltraLabel5
        '
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance10
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel5.Location = New System.Drawing.Point(177, 7)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel5.Size = New System.Drawing.Size(10, 10)
        Me.UltraLabel5.TabIndex = 457
        Me.UltraLabel5.Tag = "<LS:483#>"
        Me.UltraLabel5.Text = "Za MJ po slevě (s DPH) :"
        '
        'nmeSlevaCastka
        '
        Me.nmeSlevaCastka.AcceptNegative = True
        Me.nmeSlevaCastka.AlwaysInEditMode = True
        Me.nmeSlevaCastka.AutoRound = True
        Me.nmeSlevaCastka.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nmeSlevaCastka.FormatString = "# ### ##0.00"
        Me.nmeSlevaCastka.IsCurrencyEditor = False
        Me.nmeSlevaCastka.Location = New System.Drawing.Point(162, 67)
        Me.nmeSlevaCastka.MaskClipMode = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskMode)
        Me.nmeSlevaCastka.MaskDisplayMode = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskMode)
        Me.nmeSlevaCastka.MaskInput = "-nnnnnnnn.nn"
        Me.nmeSlevaCastka.Name = "nmeSlevaCastka"
        Me.nmeSlevaCastka.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
        Me.nmeSlevaCastka.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeSlevaCastka.Size = New System.Drawing.Size(82, 19)
        Me.nmeSlevaCastka.TabIndex = 3
        Me.nmeSlevaCastka.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'Label12
        '
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.Label12.Appearance = Appearance11
        Me.Label12.AutoTranslate = True
        Me.Label12.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(4, 109)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(156, 20)
        Me.Label12.TabIndex = 441
        Me.Label12.Tag = "<LS:479#>"
        Me.Label12.Text = "Cena celkem po slevě :"
        '
        'nm_Celkem_PoSleve_BezDPH
        '
        Me.nm_Celkem_PoSleve_BezDPH.AcceptNegative = True
        Me.nm_Celkem_PoSleve_BezDPH.AlwaysInEditMode = True
        Me.nm_Celkem_PoSleve_BezDPH.AutoRound = True
        Me.nm_Celkem_PoSleve_BezDPH.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Celkem_PoSleve_BezDPH.FormatString = "# ### ##0.00"
        Me.nm_Celkem_PoSleve_BezDPH.IsCurrencyEditor = True
        Me.nm_Celkem_PoSleve_BezDPH.Location = New System.Drawing.Point(162, 109)
        Me.nm_Celkem_PoSleve_BezDPH.MaskClipMode = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskMode)
        Me.nm_Celkem_PoSleve_BezDPH.MaskDisplayMode = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskMode)
        Me.nm_Celkem_PoSleve_BezDPH.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Celkem_PoSleve_BezDPH.Name = "nm_Celkem_PoSleve_BezDPH"
        Me.nm_Celkem_PoSleve_BezDPH.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
        Me.nm_Celkem_PoSleve_BezDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Celkem_PoSleve_BezDPH.Size = New System.Drawing.Size(82, 19)
        Me.nm_Celkem_PoSleve_BezDPH.TabIndex = 5
        Me.nm_Celkem_PoSleve_BezDPH.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'nm_MJ_PoSleve_BezDPH
        '
        Me.nm_MJ_PoSleve_BezDPH.AcceptNegative = True
        Me.nm_MJ_PoSleve_BezDPH.AlwaysInEditMode = True
        Me.nm_MJ_PoSleve_BezDPH.AutoRound = True
        Me.nm_MJ_PoSleve_BezDPH.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_MJ_PoSleve_BezDPH.FormatString = "# ### ##0.00"
        Me.nm_MJ_PoSleve_BezDPH.IsCurrencyEditor = True
        Me.nm_MJ_PoSleve_BezDPH.Location = New System.Drawing.Point(162, 88)
        Me.nm_MJ_PoSleve_BezDPH.MaskClipMode = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskMode)
        Me.nm_MJ_PoSleve_BezDPH.MaskDisplayMode = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskMode)
        Me.nm_MJ_PoSleve_BezDPH.MaskInput = "-nnnnnnnn.nn"
        Me.nm_MJ_PoSleve_BezDPH.Name = "nm_MJ_PoSleve_BezDPH"
        Me.nm_MJ_PoSleve_BezDPH.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
        Me.nm_MJ_PoSleve_BezDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_MJ_PoSleve_BezDPH.Size = New System.Drawing.Size(82, 19)
        Me.nm_MJ_PoSleve_BezDPH.TabIndex = 4
        Me.nm_MJ_PoSleve_BezDPH.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'lblMena4
        '
        Appearance12.TextHAlignAsString = "Left"
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblMena4.Appearance = Appearance12
        Me.lblMena4.AutoTranslate = True
        Me.lblMena4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena4.Location = New System.Drawing.Point(246, 90)
        Me.lblMena4.Name = "lblMena4"
        Me.lblMena4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena4.Size = New System.Drawing.Size(38, 18)
        Me.lblMena4.TabIndex = 453
        Me.lblMena4.Text = "---"
        '
        'Label1
        '
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance13
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(4, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(156, 20)
        Me.Label1.TabIndex = 452
        Me.Label1.Tag = "<LS:478#>"
        Me.Label1.Text = "Cena za MJ po slevě :"
        '
        'lblMena3
        '
        Appearance14.TextHAlignAsString = "Left"
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblMena3.Appearance = Appearance14
        Me.lblMena3.AutoTranslate = True
        Me.lblMena3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena3.Location = New System.Drawing.Point(246, 69)
        Me.lblMena3.Name = "lblMena3"
        Me.lblMena3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena3.Size = New System.Drawing.Size(38, 18)
        Me.lblMena3.TabIndex = 445
        Me.lblMena3.Text = "---"
        '
        'lblMena6
        '
        Appearance15.TextHAlignAsString = "Left"
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblMena6.Appearance = Appearance15
        Me.lblMena6.AutoTranslate = True
        Me.lblMena6.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena6.Location = New System.Drawing.Point(520, 110)
        Me.lblMena6.Name = "lblMena6"
        Me.lblMena6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena6.Size = New System.Drawing.Size(38, 18)
        Me.lblMena6.TabIndex = 451
        Me.lblMena6.Text = "---"
        '
        'lblMena5
        '
        Appearance16.TextHAlignAsString = "Left"
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblMena5.Appearance = Appearance16
        Me.lblMena5.AutoTranslate = True
        Me.lblMena5.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena5.Location = New System.Drawing.Point(246, 111)
        Me.lblMena5.Name = "lblMena5"
        Me.lblMena5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena5.Size = New System.Drawing.Size(38, 18)
        Me.lblMena5.TabIndex = 446
        Me.lblMena5.Text = "---"
        '
        'Label4
        '
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = Appearance17
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(280, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(146, 19)
        Me.Label4.TabIndex = 450
        Me.Label4.Tag = "<LS:484#>"
        Me.Label4.Text = "Celkem po slevě (s DPH) :"
        '
        'lblMena2
        '
        Appearance18.TextHAlignAsString = "Left"
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblMena2.Appearance = Appearance18
        Me.lblMena2.AutoTranslate = True
        Me.lblMena2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena2.Location = New System.Drawing.Point(246, 27)
        Me.lblMena2.Name = "lblMena2"
        Me.lblMena2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena2.Size = New System.Drawing.Size(38, 18)
        Me.lblMena2.TabIndex = 443
        Me.lblMena2.Text = "---"
        '
        'nm_Celkem_PoSleve_sDPH
        '
        Me.nm_Celkem_PoSleve_sDPH.AcceptNegative = True
        Me.nm_Celkem_PoSleve_sDPH.AutoRound = False
        Me.nm_Celkem_PoSleve_sDPH.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Celkem_PoSleve_sDPH.FormatString = "# ### ##0.00"
        Me.nm_Celkem_PoSleve_sDPH.IsCurrencyEditor = True
        Me.nm_Celkem_PoSleve_sDPH.Location = New System.Drawing.Point(430, 110)
        Me.nm_Celkem_PoSleve_sDPH.MaskClipMode = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskMode)
        Me.nm_Celkem_PoSleve_sDPH.MaskDisplayMode = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskMode)
        Me.nm_Celkem_PoSleve_sDPH.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Celkem_PoSleve_sDPH.Name = "nm_Celkem_PoSleve_sDPH"
        Me.nm_Celkem_PoSleve_sDPH.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
        Me.nm_Celkem_PoSleve_sDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Celkem_PoSleve_sDPH.ReadOnly = True
        Me.nm_Celkem_PoSleve_sDPH.Size = New System.Drawing.Size(88, 19)
        Me.nm_Celkem_PoSleve_sDPH.TabIndex = 506
        Me.nm_Celkem_PoSleve_sDPH.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.nm_Celkem_PoSleve_sDPH.TabStop = False
        '
        'Label10
        '
        Appearance19.TextHAlignAsString = "Left"
        Appearance19.TextVAlignAsString = "Middle"
        Me.Label10.Appearance = Appearance19
        Me.Label10.AutoTranslate = True
        Me.Label10.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(246, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(38, 18)
        Me.Label10.TabIndex = 444
        Me.Label10.Text = "%"
        '
        'Label14
        '
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextVAlignAsString = "Middle"
        Me.Label14.Appearance = Appearance20
        Me.Label14.AutoTranslate = True
        Me.Label14.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(4, 46)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(156, 20)
        Me.Label14.TabIndex = 440
        Me.Label14.Tag = "<LS:476#>"
        Me.Label14.Text = "Sleva - % :"
        '
        'nmeSlevaProc
        '
        Me.nmeSlevaProc.AcceptNegative = True
        Me.nmeSlevaProc.AlwaysInEditMode = True
        Me.nmeSlevaProc.AutoRound = False
        Me.nmeSlevaProc.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nmeSlevaProc.FormatString = "#0.00"
        Me.nmeSlevaProc.IsCurrencyEditor = False
        Me.nmeSlevaProc.Location = New System.Drawing.Point(162, 46)
        Me.nmeSlevaProc.MaskClipMode = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskMode)
        Me.nmeSlevaProc.MaskDisplayMode = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskMode)
        Me.nmeSlevaProc.MaskInput = "-nnnnn.nnn"
        Me.nmeSlevaProc.Name = "nmeSlevaProc"
        Me.nmeSlevaProc.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
        Me.nmeSlevaProc.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeSlevaProc.Size = New System.Drawing.Size(82, 19)
        Me.nmeSlevaProc.TabIndex = 2
        Me.nmeSlevaProc.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'ILabel1
        '
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance21
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel1.Location = New System.Drawing.Point(280, 88)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel1.Size = New System.Drawing.Size(146, 19)
        Me.ILabel1.TabIndex = 509
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Za MJ po slevě (s DPH) :"
        '
        'ctlCeny
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ILabel1)
        Me.Controls.Add(Me.lblMena1)
        Me.Controls.Add(Me.nmeSlevaProc)
        Me.Controls.Add(Me.nm_MJ_PredSlevou_sDPH)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.lblMena9)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.UltraLabel8)
        Me.Controls.Add(Me.lblMena8)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.nm_Celkem_PoSleve_sDPH)
        Me.Controls.Add(Me.UltraLabel10)
        Me.Controls.Add(Me.lblMena2)
        Me.Controls.Add(Me.nm_Celkem_PredSlevou_BezDPH)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.nm_Celkem_PredSlevou_sDPH)
        Me.Controls.Add(Me.lblMena5)
        Me.Controls.Add(Me.lblMena6)
        Me.Controls.Add(Me.nm_MJ_PoSleve_sDPH)
        Me.Controls.Add(Me.lblMena3)
        Me.Controls.Add(Me.nm_MJ_PredSlevou_BezDPH)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblMena7)
        Me.Controls.Add(Me.lblMena4)
        Me.Controls.Add(Me.UltraLabel5)
        Me.Controls.Add(Me.nm_MJ_PoSleve_BezDPH)
        Me.Controls.Add(Me.nmeSlevaCastka)
        Me.Controls.Add(Me.nm_Celkem_PoSleve_BezDPH)
        Me.Controls.Add(Me.Label12)
        Me.Name = "ctlCeny"
        Me.Size = New System.Drawing.Size(612, 250)
        CType(Me.nm_MJ_PredSlevou_sDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Celkem_PredSlevou_BezDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Celkem_PredSlevou_sDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_MJ_PoSleve_sDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_MJ_PredSlevou_BezDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeSlevaCastka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Celkem_PoSleve_BezDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_MJ_PoSleve_BezDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Celkem_PoSleve_sDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeSlevaProc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents nm_MJ_PredSlevou_sDPH As Ixleza.Controls.INumericEditor
    Public WithEvents lblMena9 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Public WithEvents lblMena8 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Public WithEvents nm_Celkem_PredSlevou_sDPH As Ixleza.Controls.INumericEditor
    Public WithEvents lblMena2 As Ixleza.Controls.ILabel
    Public WithEvents lblMena3 As Ixleza.Controls.ILabel
    Public WithEvents Label16 As Ixleza.Controls.ILabel
    Public WithEvents Label17 As Ixleza.Controls.ILabel
    Public WithEvents Label18 As Ixleza.Controls.ILabel
    Public WithEvents Label12 As Ixleza.Controls.ILabel
    Public WithEvents lblMena5 As Ixleza.Controls.ILabel
    Public WithEvents nm_Celkem_PoSleve_sDPH As Ixleza.Controls.INumericEditor
    Public WithEvents Label4 As Ixleza.Controls.ILabel
    Public WithEvents lblMena6 As Ixleza.Controls.ILabel
    Public WithEvents Label1 As Ixleza.Controls.ILabel
    Public WithEvents lblMena4 As Ixleza.Controls.ILabel
    Public WithEvents nm_MJ_PoSleve_sDPH As Ixleza.Controls.INumericEditor
    Public WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Public WithEvents lblMena7 As Ixleza.Controls.ILabel
    Public WithEvents lblMena1 As Ixleza.Controls.ILabel
    Public WithEvents Label10 As Ixleza.Controls.ILabel
    Public WithEvents Label14 As Ixleza.Controls.ILabel
    Private WithEvents nmeSlevaCastka As Ixleza.Controls.INumericEditor
    Private WithEvents nm_MJ_PredSlevou_BezDPH As Ixleza.Controls.INumericEditor
    Private WithEvents nm_Celkem_PredSlevou_BezDPH As Ixleza.Controls.INumericEditor
    Private WithEvents nm_Celkem_PoSleve_BezDPH As Ixleza.Controls.INumericEditor
    Private WithEvents nm_MJ_PoSleve_BezDPH As Ixleza.Controls.INumericEditor
    Private WithEvents nmeSlevaProc As Ixleza.Controls.INumericEditor
    Public WithEvents ILabel1 As Ixleza.Controls.ILabel

End Class
