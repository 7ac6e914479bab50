<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlCeny
    Inherits System.Windows.Forms.UserControl

    'Control overrides dispose to clean up the component list.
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

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Me.nm_MJ_PredSlevou_sDPH = New Ixleza.Controls.INumericEditor
        Me.lblMena9 = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.lblMena8 = New Ixleza.Controls.ILabel
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.nm_Celkem_PredSlevou_sDPH = New Ixleza.Controls.INumericEditor
        Me.nm_MJ_PoSleve_sDPH = New Ixleza.Controls.INumericEditor
        Me.lblMena7 = New Ixleza.Controls.ILabel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.nmDPHProcenta = New Ixleza.Controls.INumericEditor
        Me.nm_MJ_PoSleve_BezDPH = New Ixleza.Controls.INumericEditor
        Me.lblMena4 = New Ixleza.Controls.ILabel
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.lblMena6 = New Ixleza.Controls.ILabel
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.Label6 = New Ixleza.Controls.ILabel
        Me.nm_Celkem_PoSleve_sDPH = New Ixleza.Controls.INumericEditor
        Me.lblMena2 = New Ixleza.Controls.ILabel
        Me.lblMena5 = New Ixleza.Controls.ILabel
        Me.lblMena1 = New Ixleza.Controls.ILabel
        Me.lblMena3 = New Ixleza.Controls.ILabel
        Me.cboSazbaDPH = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label10 = New Ixleza.Controls.ILabel
        Me.nm_Celkem_PoSleve_BezDPH = New Ixleza.Controls.INumericEditor
        Me.Label12 = New Ixleza.Controls.ILabel
        Me.nmeSlevaCastka = New Ixleza.Controls.INumericEditor
        Me.Label14 = New Ixleza.Controls.ILabel
        Me.nm_MJ_PredSlevou_BezDPH = New Ixleza.Controls.INumericEditor
        Me.Label16 = New Ixleza.Controls.ILabel
        Me.nm_Celkem_PredSlevou_BezDPH = New Ixleza.Controls.INumericEditor
        Me.Label17 = New Ixleza.Controls.ILabel
        Me.nmeSlevaProc = New Ixleza.Controls.INumericEditor
        Me.Label18 = New Ixleza.Controls.ILabel
        Me.nmeMnozstvi = New Ixleza.Controls.INumericEditor
        Me.cboMJednotky = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        CType(Me.nm_MJ_PredSlevou_sDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Celkem_PredSlevou_sDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_MJ_PoSleve_sDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmDPHProcenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_MJ_PoSleve_BezDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Celkem_PoSleve_sDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSazbaDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Celkem_PoSleve_BezDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeSlevaCastka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_MJ_PredSlevou_BezDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Celkem_PredSlevou_BezDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeSlevaProc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeMnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMJednotky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'nm_MJ_PredSlevou_sDPH
        '
        Me.nm_MJ_PredSlevou_sDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_MJ_PredSlevou_sDPH.FormatString = "## ### ##0.00"
        Me.nm_MJ_PredSlevou_sDPH.Location = New System.Drawing.Point(440, 24)
        Me.nm_MJ_PredSlevou_sDPH.MaskInput = "-nnnnnnnn.nn"
        Me.nm_MJ_PredSlevou_sDPH.Name = "nm_MJ_PredSlevou_sDPH"
        Me.nm_MJ_PredSlevou_sDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_MJ_PredSlevou_sDPH.ReadOnly = True
        Me.nm_MJ_PredSlevou_sDPH.Size = New System.Drawing.Size(88, 19)
        Me.nm_MJ_PredSlevou_sDPH.TabIndex = 503
        Me.nm_MJ_PredSlevou_sDPH.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nm_MJ_PredSlevou_sDPH.TabStop = False
        Me.nm_MJ_PredSlevou_sDPH.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        '
        'lblMena9
        '
        Appearance1.TextHAlignAsString = "Left"
        Me.lblMena9.Appearance = Appearance1
        Me.lblMena9.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena9.Location = New System.Drawing.Point(530, 26)
        Me.lblMena9.Name = "lblMena9"
        Me.lblMena9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena9.Size = New System.Drawing.Size(38, 18)
        Me.lblMena9.TabIndex = 464
        Me.lblMena9.Text = "---"
        '
        'UltraLabel8
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance2
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel8.Location = New System.Drawing.Point(272, 24)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel8.Size = New System.Drawing.Size(166, 20)
        Me.UltraLabel8.TabIndex = 463
        Me.UltraLabel8.Tag = "<LS:1037#>"
        Me.UltraLabel8.Text = "Za MJ (bez DPH) :"
        Me.UltraLabel8.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        '
        'lblMena8
        '
        Appearance7.TextHAlignAsString = "Left"
        Me.lblMena8.Appearance = Appearance7
        Me.lblMena8.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena8.Location = New System.Drawing.Point(530, 45)
        Me.lblMena8.Name = "lblMena8"
        Me.lblMena8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena8.Size = New System.Drawing.Size(38, 18)
        Me.lblMena8.TabIndex = 461
        Me.lblMena8.Text = "---"
        '
        'UltraLabel10
        '
        Appearance48.TextHAlignAsString = "Right"
        Appearance48.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance48
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel10.Location = New System.Drawing.Point(278, 45)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel10.Size = New System.Drawing.Size(160, 19)
        Me.UltraLabel10.TabIndex = 460
        Me.UltraLabel10.Tag = "<LS:1039#>"
        Me.UltraLabel10.Text = "Celkem (bez DPH) :"
        Me.UltraLabel10.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        '
        'nm_Celkem_PredSlevou_sDPH
        '
        Me.nm_Celkem_PredSlevou_sDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Celkem_PredSlevou_sDPH.FormatString = "## ### ##0.00"
        Me.nm_Celkem_PredSlevou_sDPH.Location = New System.Drawing.Point(440, 45)
        Me.nm_Celkem_PredSlevou_sDPH.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Celkem_PredSlevou_sDPH.Name = "nm_Celkem_PredSlevou_sDPH"
        Me.nm_Celkem_PredSlevou_sDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Celkem_PredSlevou_sDPH.ReadOnly = True
        Me.nm_Celkem_PredSlevou_sDPH.Size = New System.Drawing.Size(88, 19)
        Me.nm_Celkem_PredSlevou_sDPH.TabIndex = 504
        Me.nm_Celkem_PredSlevou_sDPH.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nm_Celkem_PredSlevou_sDPH.TabStop = False
        Me.nm_Celkem_PredSlevou_sDPH.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        '
        'nm_MJ_PoSleve_sDPH
        '
        Me.nm_MJ_PoSleve_sDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_MJ_PoSleve_sDPH.FormatString = "## ### ##0.00"
        Me.nm_MJ_PoSleve_sDPH.Location = New System.Drawing.Point(440, 109)
        Me.nm_MJ_PoSleve_sDPH.MaskInput = "-nnnnnnnn.nn"
        Me.nm_MJ_PoSleve_sDPH.Name = "nm_MJ_PoSleve_sDPH"
        Me.nm_MJ_PoSleve_sDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_MJ_PoSleve_sDPH.ReadOnly = True
        Me.nm_MJ_PoSleve_sDPH.Size = New System.Drawing.Size(88, 19)
        Me.nm_MJ_PoSleve_sDPH.TabIndex = 505
        Me.nm_MJ_PoSleve_sDPH.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nm_MJ_PoSleve_sDPH.TabStop = False
        Me.nm_MJ_PoSleve_sDPH.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        '
        'lblMena7
        '
        Appearance24.TextHAlignAsString = "Left"
        Me.lblMena7.Appearance = Appearance24
        Me.lblMena7.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena7.Location = New System.Drawing.Point(530, 111)
        Me.lblMena7.Name = "lblMena7"
        Me.lblMena7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena7.Size = New System.Drawing.Size(38, 18)
        Me.lblMena7.TabIndex = 458
        Me.lblMena7.Text = "---"
        '
        'UltraLabel5
        '
        Appearance47.TextHAlignAsString = "Right"
        Appearance47.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance47
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel5.Location = New System.Drawing.Point(272, 109)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel5.Size = New System.Drawing.Size(166, 20)
        Me.UltraLabel5.TabIndex = 457
        Me.UltraLabel5.Tag = "<LS:1043#>"
        Me.UltraLabel5.Text = "Za MJ po slevě (s DPH) :"
        Me.UltraLabel5.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        '
        'UltraLabel3
        '
        Appearance9.TextHAlignAsString = "Left"
        Me.UltraLabel3.Appearance = Appearance9
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(605, 4)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(28, 18)
        Me.UltraLabel3.TabIndex = 455
        Me.UltraLabel3.Text = "%"
        '
        'nmDPHProcenta
        '
        Me.nmDPHProcenta.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmDPHProcenta.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoftFill
        Me.nmDPHProcenta.FormatString = "## ### ##0.00"
        Me.nmDPHProcenta.Location = New System.Drawing.Point(530, 3)
        Me.nmDPHProcenta.MaskInput = "-nn.nn"
        Me.nmDPHProcenta.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nmDPHProcenta.MinValue = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nmDPHProcenta.Name = "nmDPHProcenta"
        Me.nmDPHProcenta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmDPHProcenta.Size = New System.Drawing.Size(69, 19)
        Me.nmDPHProcenta.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmDPHProcenta.TabIndex = 502
        Me.nmDPHProcenta.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmDPHProcenta.TabStop = False
        Me.nmDPHProcenta.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        '
        'nm_MJ_PoSleve_BezDPH
        '
        Me.nm_MJ_PoSleve_BezDPH.AlwaysInEditMode = True
        Me.nm_MJ_PoSleve_BezDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_MJ_PoSleve_BezDPH.FormatString = "## ### ##0.00"
        Me.nm_MJ_PoSleve_BezDPH.Location = New System.Drawing.Point(160, 108)
        Me.nm_MJ_PoSleve_BezDPH.MaskInput = "-nnnnnnnn.nn"
        Me.nm_MJ_PoSleve_BezDPH.Name = "nm_MJ_PoSleve_BezDPH"
        Me.nm_MJ_PoSleve_BezDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_MJ_PoSleve_BezDPH.Size = New System.Drawing.Size(82, 19)
        Me.nm_MJ_PoSleve_BezDPH.TabIndex = 5
        Me.nm_MJ_PoSleve_BezDPH.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nm_MJ_PoSleve_BezDPH.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        '
        'lblMena4
        '
        Appearance23.TextHAlignAsString = "Left"
        Me.lblMena4.Appearance = Appearance23
        Me.lblMena4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena4.Location = New System.Drawing.Point(244, 110)
        Me.lblMena4.Name = "lblMena4"
        Me.lblMena4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena4.Size = New System.Drawing.Size(38, 18)
        Me.lblMena4.TabIndex = 453
        Me.lblMena4.Text = "---"
        '
        'Label1
        '
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance8
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(2, 108)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(156, 20)
        Me.Label1.TabIndex = 452
        Me.Label1.Tag = "<LS:1042#>"
        Me.Label1.Text = "Cena za MJ po slevě :"
        Me.Label1.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        '
        'lblMena6
        '
        Appearance13.TextHAlignAsString = "Left"
        Me.lblMena6.Appearance = Appearance13
        Me.lblMena6.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena6.Location = New System.Drawing.Point(530, 130)
        Me.lblMena6.Name = "lblMena6"
        Me.lblMena6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena6.Size = New System.Drawing.Size(38, 18)
        Me.lblMena6.TabIndex = 451
        Me.lblMena6.Text = "---"
        '
        'Label4
        '
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = Appearance21
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(278, 130)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(160, 19)
        Me.Label4.TabIndex = 450
        Me.Label4.Tag = "<LS:1045#>"
        Me.Label4.Text = "Celkem po slevě (s DPH) :"
        Me.Label4.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        '
        'Label2
        '
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance15
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(362, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(76, 20)
        Me.Label2.TabIndex = 449
        Me.Label2.Tag = "<LS:1035#>"
        Me.Label2.Text = "Sazba DPH :"
        Me.Label2.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        '
        'Label6
        '
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.Label6.Appearance = Appearance17
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(2, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(156, 18)
        Me.Label6.TabIndex = 436
        Me.Label6.Tag = "<LS:1034#>"
        Me.Label6.Text = "Množství MJ :"
        Me.Label6.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        '
        'nm_Celkem_PoSleve_sDPH
        '
        Me.nm_Celkem_PoSleve_sDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Celkem_PoSleve_sDPH.FormatString = "## ### ##0.00"
        Me.nm_Celkem_PoSleve_sDPH.Location = New System.Drawing.Point(440, 130)
        Me.nm_Celkem_PoSleve_sDPH.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Celkem_PoSleve_sDPH.Name = "nm_Celkem_PoSleve_sDPH"
        Me.nm_Celkem_PoSleve_sDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Celkem_PoSleve_sDPH.ReadOnly = True
        Me.nm_Celkem_PoSleve_sDPH.Size = New System.Drawing.Size(88, 19)
        Me.nm_Celkem_PoSleve_sDPH.TabIndex = 506
        Me.nm_Celkem_PoSleve_sDPH.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nm_Celkem_PoSleve_sDPH.TabStop = False
        Me.nm_Celkem_PoSleve_sDPH.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        '
        'lblMena2
        '
        Appearance12.TextHAlignAsString = "Left"
        Me.lblMena2.Appearance = Appearance12
        Me.lblMena2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena2.Location = New System.Drawing.Point(244, 47)
        Me.lblMena2.Name = "lblMena2"
        Me.lblMena2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena2.Size = New System.Drawing.Size(38, 18)
        Me.lblMena2.TabIndex = 443
        Me.lblMena2.Text = "---"
        '
        'lblMena5
        '
        Appearance14.TextHAlignAsString = "Left"
        Me.lblMena5.Appearance = Appearance14
        Me.lblMena5.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena5.Location = New System.Drawing.Point(244, 131)
        Me.lblMena5.Name = "lblMena5"
        Me.lblMena5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena5.Size = New System.Drawing.Size(38, 18)
        Me.lblMena5.TabIndex = 446
        Me.lblMena5.Text = "---"
        '
        'lblMena1
        '
        Appearance5.TextHAlignAsString = "Left"
        Me.lblMena1.Appearance = Appearance5
        Me.lblMena1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena1.Location = New System.Drawing.Point(244, 26)
        Me.lblMena1.Name = "lblMena1"
        Me.lblMena1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena1.Size = New System.Drawing.Size(38, 18)
        Me.lblMena1.TabIndex = 442
        Me.lblMena1.Text = "---"
        '
        'lblMena3
        '
        Appearance16.TextHAlignAsString = "Left"
        Me.lblMena3.Appearance = Appearance16
        Me.lblMena3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena3.Location = New System.Drawing.Point(244, 89)
        Me.lblMena3.Name = "lblMena3"
        Me.lblMena3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena3.Size = New System.Drawing.Size(38, 18)
        Me.lblMena3.TabIndex = 445
        Me.lblMena3.Text = "---"
        '
        'cboSazbaDPH
        '
        Me.cboSazbaDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboSazbaDPH.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaComboButton
        Me.cboSazbaDPH.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboSazbaDPH.Location = New System.Drawing.Point(440, 3)
        Me.cboSazbaDPH.Name = "cboSazbaDPH"
        Me.cboSazbaDPH.Size = New System.Drawing.Size(88, 19)
        Me.cboSazbaDPH.TabIndex = 501
        Me.cboSazbaDPH.TabStop = False
        '
        'Label10
        '
        Appearance18.TextHAlignAsString = "Left"
        Me.Label10.Appearance = Appearance18
        Me.Label10.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(244, 68)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(38, 18)
        Me.Label10.TabIndex = 444
        Me.Label10.Text = "%"
        '
        'nm_Celkem_PoSleve_BezDPH
        '
        Me.nm_Celkem_PoSleve_BezDPH.AlwaysInEditMode = True
        Me.nm_Celkem_PoSleve_BezDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Celkem_PoSleve_BezDPH.FormatString = "## ### ##0.00"
        Me.nm_Celkem_PoSleve_BezDPH.Location = New System.Drawing.Point(160, 129)
        Me.nm_Celkem_PoSleve_BezDPH.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Celkem_PoSleve_BezDPH.Name = "nm_Celkem_PoSleve_BezDPH"
        Me.nm_Celkem_PoSleve_BezDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Celkem_PoSleve_BezDPH.Size = New System.Drawing.Size(82, 19)
        Me.nm_Celkem_PoSleve_BezDPH.TabIndex = 6
        Me.nm_Celkem_PoSleve_BezDPH.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nm_Celkem_PoSleve_BezDPH.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        '
        'Label12
        '
        Appearance19.TextHAlignAsString = "Right"
        Appearance19.TextVAlignAsString = "Middle"
        Me.Label12.Appearance = Appearance19
        Me.Label12.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(2, 129)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(156, 20)
        Me.Label12.TabIndex = 441
        Me.Label12.Tag = "<LS:1044#>"
        Me.Label12.Text = "Cena celkem po slevě :"
        Me.Label12.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        '
        'nmeSlevaCastka
        '
        Me.nmeSlevaCastka.AlwaysInEditMode = True
        Me.nmeSlevaCastka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeSlevaCastka.FormatString = "## ### ##0.00"
        Me.nmeSlevaCastka.Location = New System.Drawing.Point(160, 87)
        Me.nmeSlevaCastka.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeSlevaCastka.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeSlevaCastka.MaskInput = "-nnnnnnnn.nn"
        Me.nmeSlevaCastka.Name = "nmeSlevaCastka"
        Me.nmeSlevaCastka.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeSlevaCastka.Size = New System.Drawing.Size(82, 19)
        Me.nmeSlevaCastka.TabIndex = 4
        Me.nmeSlevaCastka.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmeSlevaCastka.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        '
        'Label14
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.Label14.Appearance = Appearance3
        Me.Label14.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(2, 66)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(156, 20)
        Me.Label14.TabIndex = 440
        Me.Label14.Tag = "<LS:1040#>"
        Me.Label14.Text = "Sleva - % :"
        Me.Label14.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        '
        'nm_MJ_PredSlevou_BezDPH
        '
        Me.nm_MJ_PredSlevou_BezDPH.AlwaysInEditMode = True
        Me.nm_MJ_PredSlevou_BezDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_MJ_PredSlevou_BezDPH.FormatString = "## ### ##0.00"
        Me.nm_MJ_PredSlevou_BezDPH.Location = New System.Drawing.Point(160, 24)
        Me.nm_MJ_PredSlevou_BezDPH.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_MJ_PredSlevou_BezDPH.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_MJ_PredSlevou_BezDPH.MaskInput = "-nnnnnnnn.nn"
        Me.nm_MJ_PredSlevou_BezDPH.Name = "nm_MJ_PredSlevou_BezDPH"
        Me.nm_MJ_PredSlevou_BezDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_MJ_PredSlevou_BezDPH.Size = New System.Drawing.Size(82, 19)
        Me.nm_MJ_PredSlevou_BezDPH.TabIndex = 1
        Me.nm_MJ_PredSlevou_BezDPH.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nm_MJ_PredSlevou_BezDPH.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        '
        'Label16
        '
        Appearance28.TextHAlignAsString = "Right"
        Appearance28.TextVAlignAsString = "Middle"
        Me.Label16.Appearance = Appearance28
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(2, 45)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(156, 20)
        Me.Label16.TabIndex = 438
        Me.Label16.Tag = "<LS:1038#>"
        Me.Label16.Text = "Cena celkem bez DPH :"
        Me.Label16.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        '
        'nm_Celkem_PredSlevou_BezDPH
        '
        Me.nm_Celkem_PredSlevou_BezDPH.AlwaysInEditMode = True
        Me.nm_Celkem_PredSlevou_BezDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Celkem_PredSlevou_BezDPH.FormatString = "## ### ##0.00"
        Me.nm_Celkem_PredSlevou_BezDPH.Location = New System.Drawing.Point(160, 45)
        Me.nm_Celkem_PredSlevou_BezDPH.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_Celkem_PredSlevou_BezDPH.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_Celkem_PredSlevou_BezDPH.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Celkem_PredSlevou_BezDPH.Name = "nm_Celkem_PredSlevou_BezDPH"
        Me.nm_Celkem_PredSlevou_BezDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Celkem_PredSlevou_BezDPH.Size = New System.Drawing.Size(82, 19)
        Me.nm_Celkem_PredSlevou_BezDPH.TabIndex = 2
        Me.nm_Celkem_PredSlevou_BezDPH.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nm_Celkem_PredSlevou_BezDPH.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        '
        'Label17
        '
        Appearance25.TextHAlignAsString = "Right"
        Appearance25.TextVAlignAsString = "Middle"
        Me.Label17.Appearance = Appearance25
        Me.Label17.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(2, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(156, 20)
        Me.Label17.TabIndex = 437
        Me.Label17.Tag = "<LS:1036#>"
        Me.Label17.Text = "Cena za MJ bez DPH :"
        Me.Label17.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        '
        'nmeSlevaProc
        '
        Me.nmeSlevaProc.AlwaysInEditMode = True
        Me.nmeSlevaProc.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeSlevaProc.FormatString = "## ### ##0.00"
        Me.nmeSlevaProc.Location = New System.Drawing.Point(160, 66)
        Me.nmeSlevaProc.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeSlevaProc.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeSlevaProc.MaskInput = "-nnnnnnnn.nn"
        Me.nmeSlevaProc.Name = "nmeSlevaProc"
        Me.nmeSlevaProc.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeSlevaProc.Size = New System.Drawing.Size(82, 19)
        Me.nmeSlevaProc.TabIndex = 3
        Me.nmeSlevaProc.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmeSlevaProc.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        '
        'Label18
        '
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextVAlignAsString = "Middle"
        Me.Label18.Appearance = Appearance26
        Me.Label18.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(2, 87)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(156, 20)
        Me.Label18.TabIndex = 439
        Me.Label18.Tag = "<LS:1041#>"
        Me.Label18.Text = "Sleva - částka :"
        Me.Label18.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        '
        'nmeMnozstvi
        '
        Me.nmeMnozstvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeMnozstvi.FormatString = "### ##0.000"
        Me.nmeMnozstvi.Location = New System.Drawing.Point(160, 3)
        Me.nmeMnozstvi.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeMnozstvi.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeMnozstvi.MaskInput = "nnn nnn.nnn"
        Me.nmeMnozstvi.Name = "nmeMnozstvi"
        Me.nmeMnozstvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeMnozstvi.Size = New System.Drawing.Size(82, 19)
        Me.nmeMnozstvi.TabIndex = 0
        Me.nmeMnozstvi.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmeMnozstvi.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        Me.nmeMnozstvi.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cboMJednotky
        '
        Me.cboMJednotky.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        EditorButton3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoftFill
        EditorButton3.Key = "Get"
        EditorButton3.Text = "..."
        Me.cboMJednotky.ButtonsRight.Add(EditorButton3)
        Me.cboMJednotky.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoftFill
        Me.cboMJednotky.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboMJednotky.Location = New System.Drawing.Point(244, 3)
        Me.cboMJednotky.Name = "cboMJednotky"
        Me.cboMJednotky.Size = New System.Drawing.Size(84, 19)
        Me.cboMJednotky.TabIndex = 500
        Me.cboMJednotky.TabStop = False
        '
        'ctlCeny
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.nm_MJ_PredSlevou_sDPH)
        Me.Controls.Add(Me.lblMena9)
        Me.Controls.Add(Me.UltraLabel8)
        Me.Controls.Add(Me.lblMena8)
        Me.Controls.Add(Me.UltraLabel10)
        Me.Controls.Add(Me.nm_Celkem_PredSlevou_sDPH)
        Me.Controls.Add(Me.nm_MJ_PoSleve_sDPH)
        Me.Controls.Add(Me.lblMena7)
        Me.Controls.Add(Me.UltraLabel5)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.nmDPHProcenta)
        Me.Controls.Add(Me.nm_MJ_PoSleve_BezDPH)
        Me.Controls.Add(Me.lblMena4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblMena6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.nm_Celkem_PoSleve_sDPH)
        Me.Controls.Add(Me.lblMena2)
        Me.Controls.Add(Me.lblMena5)
        Me.Controls.Add(Me.lblMena1)
        Me.Controls.Add(Me.lblMena3)
        Me.Controls.Add(Me.cboSazbaDPH)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.nm_Celkem_PoSleve_BezDPH)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.nmeSlevaCastka)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.nm_MJ_PredSlevou_BezDPH)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.nm_Celkem_PredSlevou_BezDPH)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.nmeSlevaProc)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.nmeMnozstvi)
        Me.Controls.Add(Me.cboMJednotky)
        Me.Name = "ctlCeny"
        Me.Size = New System.Drawing.Size(619, 427)
        CType(Me.nm_MJ_PredSlevou_sDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Celkem_PredSlevou_sDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_MJ_PoSleve_sDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmDPHProcenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_MJ_PoSleve_BezDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Celkem_PoSleve_sDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSazbaDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Celkem_PoSleve_BezDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeSlevaCastka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_MJ_PredSlevou_BezDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Celkem_PredSlevou_BezDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeSlevaProc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeMnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMJednotky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents nm_MJ_PredSlevou_sDPH As Ixleza.Controls.INumericEditor
    Public WithEvents lblMena9 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Public WithEvents lblMena8 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Celkem_PredSlevou_sDPH As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_MJ_PoSleve_sDPH As Ixleza.Controls.INumericEditor
    Public WithEvents lblMena7 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents nmDPHProcenta As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_MJ_PoSleve_BezDPH As Ixleza.Controls.INumericEditor
    Public WithEvents lblMena4 As Ixleza.Controls.ILabel
    Public WithEvents Label1 As Ixleza.Controls.ILabel
    Public WithEvents lblMena6 As Ixleza.Controls.ILabel
    Public WithEvents Label4 As Ixleza.Controls.ILabel
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Public WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Celkem_PoSleve_sDPH As Ixleza.Controls.INumericEditor
    Public WithEvents lblMena2 As Ixleza.Controls.ILabel
    Public WithEvents lblMena5 As Ixleza.Controls.ILabel
    Public WithEvents lblMena1 As Ixleza.Controls.ILabel
    Public WithEvents lblMena3 As Ixleza.Controls.ILabel
    Public WithEvents cboSazbaDPH As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label10 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Celkem_PoSleve_BezDPH As Ixleza.Controls.INumericEditor
    Public WithEvents Label12 As Ixleza.Controls.ILabel
    Friend WithEvents nmeSlevaCastka As Ixleza.Controls.INumericEditor
    Public WithEvents Label14 As Ixleza.Controls.ILabel
    Friend WithEvents nm_MJ_PredSlevou_BezDPH As Ixleza.Controls.INumericEditor
    Public WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Celkem_PredSlevou_BezDPH As Ixleza.Controls.INumericEditor
    Public WithEvents Label17 As Ixleza.Controls.ILabel
    Friend WithEvents nmeSlevaProc As Ixleza.Controls.INumericEditor
    Public WithEvents Label18 As Ixleza.Controls.ILabel
    Friend WithEvents nmeMnozstvi As Ixleza.Controls.INumericEditor
    Public WithEvents cboMJednotky As Infragistics.Win.UltraWinEditors.UltraComboEditor

End Class
