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
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.cboSazbaDPH = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboMJednotky = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label6 = New Ixleza.Controls.ILabel
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.nmeMnozstvi = New Ixleza.Controls.INumericEditor
        Me.nmDPHProcenta = New Ixleza.Controls.INumericEditor
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.lblMena1 = New Ixleza.Controls.ILabel
        Me.nmeSlevaProc = New Ixleza.Controls.INumericEditor
        Me.nm_MJ_PredSlevou_sDPH = New Ixleza.Controls.INumericEditor
        Me.Label14 = New Ixleza.Controls.ILabel
        Me.lblMena9 = New Ixleza.Controls.ILabel
        Me.Label18 = New Ixleza.Controls.ILabel
        Me.Label10 = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.lblMena8 = New Ixleza.Controls.ILabel
        Me.Label16 = New Ixleza.Controls.ILabel
        Me.Label17 = New Ixleza.Controls.ILabel
        Me.nm_Celkem_PoSleve_sDPH = New Ixleza.Controls.INumericEditor
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.lblMena2 = New Ixleza.Controls.ILabel
        Me.nm_Celkem_PredSlevou_BezDPH = New Ixleza.Controls.INumericEditor
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.nm_Celkem_PredSlevou_sDPH = New Ixleza.Controls.INumericEditor
        Me.lblMena5 = New Ixleza.Controls.ILabel
        Me.lblMena6 = New Ixleza.Controls.ILabel
        Me.nm_MJ_PoSleve_sDPH = New Ixleza.Controls.INumericEditor
        Me.lblMena3 = New Ixleza.Controls.ILabel
        Me.nm_MJ_PredSlevou_BezDPH = New Ixleza.Controls.INumericEditor
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.lblMena7 = New Ixleza.Controls.ILabel
        Me.lblMena4 = New Ixleza.Controls.ILabel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.nm_MJ_PoSleve_BezDPH = New Ixleza.Controls.INumericEditor
        Me.nmeSlevaCastka = New Ixleza.Controls.INumericEditor
        Me.nm_Celkem_PoSleve_BezDPH = New Ixleza.Controls.INumericEditor
        Me.Label12 = New Ixleza.Controls.ILabel
        CType(Me.cboSazbaDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMJednotky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.nmeMnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmDPHProcenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeSlevaProc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_MJ_PredSlevou_sDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Celkem_PoSleve_sDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Celkem_PredSlevou_BezDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Celkem_PredSlevou_sDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_MJ_PoSleve_sDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_MJ_PredSlevou_BezDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_MJ_PoSleve_BezDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeSlevaCastka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Celkem_PoSleve_BezDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboSazbaDPH
        '
        Me.cboSazbaDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboSazbaDPH.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.cboSazbaDPH.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboSazbaDPH.Location = New System.Drawing.Point(430, 4)
        Me.cboSazbaDPH.Name = "cboSazbaDPH"
        Me.cboSazbaDPH.Size = New System.Drawing.Size(88, 19)
        Me.cboSazbaDPH.TabIndex = 501
        Me.cboSazbaDPH.TabStop = False
        '
        'cboMJednotky
        '
        Me.cboMJednotky.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        EditorButton1.Key = "Get"
        EditorButton1.Text = "..."
        Me.cboMJednotky.ButtonsRight.Add(EditorButton1)
        Me.cboMJednotky.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cboMJednotky.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboMJednotky.Location = New System.Drawing.Point(246, 4)
        Me.cboMJednotky.Name = "cboMJednotky"
        Me.cboMJednotky.Size = New System.Drawing.Size(84, 19)
        Me.cboMJednotky.TabIndex = 500
        Me.cboMJednotky.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.cboMJednotky)
        Me.Panel1.Controls.Add(Me.cboSazbaDPH)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.nmeMnozstvi)
        Me.Panel1.Controls.Add(Me.nmDPHProcenta)
        Me.Panel1.Controls.Add(Me.UltraLabel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(612, 28)
        Me.Panel1.TabIndex = 0
        '
        'Label6
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.Label6.Appearance = Appearance1
        Me.Label6.AutoTranslate = True
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(4, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(156, 18)
        Me.Label6.TabIndex = 436
        Me.Label6.Tag = "<LS:473#>"
        Me.Label6.Text = "Množství MJ :"
        '
        'Label2
        '
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance12
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(352, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(76, 20)
        Me.Label2.TabIndex = 449
        Me.Label2.Tag = "<LS:480#>"
        Me.Label2.Text = "Sazba DPH :"
        '
        'nmeMnozstvi
        '
        Me.nmeMnozstvi.AcceptNegative = False
        Me.nmeMnozstvi.AutoRound = False
        Me.nmeMnozstvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeMnozstvi.FormatString = "#0.00"
        Me.nmeMnozstvi.IsCurrencyEditor = False
        Me.nmeMnozstvi.Location = New System.Drawing.Point(162, 4)
        Me.nmeMnozstvi.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeMnozstvi.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeMnozstvi.MaskInput = "-nnnnnnn.nn"
        Me.nmeMnozstvi.Name = "nmeMnozstvi"
        Me.nmeMnozstvi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmeMnozstvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeMnozstvi.Size = New System.Drawing.Size(82, 19)
        Me.nmeMnozstvi.TabIndex = 0
        Me.nmeMnozstvi.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmeMnozstvi.Value = 1.0R
        '
        'nmDPHProcenta
        '
        Me.nmDPHProcenta.AcceptNegative = False
        Me.nmDPHProcenta.AutoRound = False
        Me.nmDPHProcenta.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmDPHProcenta.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.nmDPHProcenta.FormatString = "## ### ##0.00"
        Me.nmDPHProcenta.IsCurrencyEditor = False
        Me.nmDPHProcenta.Location = New System.Drawing.Point(520, 4)
        Me.nmDPHProcenta.MaskInput = "-nn.nn"
        Me.nmDPHProcenta.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nmDPHProcenta.MinValue = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nmDPHProcenta.Name = "nmDPHProcenta"
        Me.nmDPHProcenta.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmDPHProcenta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmDPHProcenta.Size = New System.Drawing.Size(69, 19)
        Me.nmDPHProcenta.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmDPHProcenta.TabIndex = 502
        Me.nmDPHProcenta.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmDPHProcenta.TabStop = False
        '
        'UltraLabel3
        '
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance2
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(595, 4)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(27, 20)
        Me.UltraLabel3.TabIndex = 455
        Me.UltraLabel3.Text = "%"
        '
        'ILabel1
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance3
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel1.Location = New System.Drawing.Point(280, 115)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel1.Size = New System.Drawing.Size(146, 19)
        Me.ILabel1.TabIndex = 508
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Za MJ po slevě (s DPH) :"
        '
        'lblMena1
        '
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblMena1.Appearance = Appearance4
        Me.lblMena1.AutoTranslate = True
        Me.lblMena1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena1.Location = New System.Drawing.Point(246, 31)
        Me.lblMena1.Name = "lblMena1"
        Me.lblMena1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena1.Size = New System.Drawing.Size(38, 18)
        Me.lblMena1.TabIndex = 507
        Me.lblMena1.Text = "---"
        '
        'nmeSlevaProc
        '
        Me.nmeSlevaProc.AcceptNegative = True
        Me.nmeSlevaProc.AlwaysInEditMode = True
        Me.nmeSlevaProc.AutoRound = False
        Me.nmeSlevaProc.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeSlevaProc.FormatString = "#0.00"
        Me.nmeSlevaProc.IsCurrencyEditor = False
        Me.nmeSlevaProc.Location = New System.Drawing.Point(162, 72)
        Me.nmeSlevaProc.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeSlevaProc.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeSlevaProc.MaskInput = "-nnnnn.nnn"
        Me.nmeSlevaProc.Name = "nmeSlevaProc"
        Me.nmeSlevaProc.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmeSlevaProc.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeSlevaProc.Size = New System.Drawing.Size(82, 19)
        Me.nmeSlevaProc.TabIndex = 2
        Me.nmeSlevaProc.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'nm_MJ_PredSlevou_sDPH
        '
        Me.nm_MJ_PredSlevou_sDPH.AcceptNegative = True
        Me.nm_MJ_PredSlevou_sDPH.AutoRound = True
        Me.nm_MJ_PredSlevou_sDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_MJ_PredSlevou_sDPH.FormatString = "# ### ##0.00"
        Me.nm_MJ_PredSlevou_sDPH.IsCurrencyEditor = True
        Me.nm_MJ_PredSlevou_sDPH.Location = New System.Drawing.Point(430, 30)
        Me.nm_MJ_PredSlevou_sDPH.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_MJ_PredSlevou_sDPH.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_MJ_PredSlevou_sDPH.MaskInput = "-nnnnnnnn.nn"
        Me.nm_MJ_PredSlevou_sDPH.Name = "nm_MJ_PredSlevou_sDPH"
        Me.nm_MJ_PredSlevou_sDPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_MJ_PredSlevou_sDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_MJ_PredSlevou_sDPH.Size = New System.Drawing.Size(88, 19)
        Me.nm_MJ_PredSlevou_sDPH.TabIndex = 503
        Me.nm_MJ_PredSlevou_sDPH.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nm_MJ_PredSlevou_sDPH.TabStop = False
        '
        'Label14
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.Label14.Appearance = Appearance5
        Me.Label14.AutoTranslate = True
        Me.Label14.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(4, 72)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(156, 20)
        Me.Label14.TabIndex = 440
        Me.Label14.Tag = "<LS:476#>"
        Me.Label14.Text = "Sleva - % :"
        '
        'lblMena9
        '
        Appearance6.TextHAlignAsString = "Left"
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblMena9.Appearance = Appearance6
        Me.lblMena9.AutoTranslate = True
        Me.lblMena9.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena9.Location = New System.Drawing.Point(520, 32)
        Me.lblMena9.Name = "lblMena9"
        Me.lblMena9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena9.Size = New System.Drawing.Size(38, 18)
        Me.lblMena9.TabIndex = 464
        Me.lblMena9.Text = "---"
        '
        'Label18
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.Label18.Appearance = Appearance7
        Me.Label18.AutoTranslate = True
        Me.Label18.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(4, 93)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(156, 20)
        Me.Label18.TabIndex = 439
        Me.Label18.Tag = "<LS:477#>"
        Me.Label18.Text = "Sleva - částka :"
        '
        'Label10
        '
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextVAlignAsString = "Middle"
        Me.Label10.Appearance = Appearance8
        Me.Label10.AutoTranslate = True
        Me.Label10.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(246, 74)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(38, 18)
        Me.Label10.TabIndex = 444
        Me.Label10.Text = "%"
        '
        'UltraLabel8
        '
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance9
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel8.Location = New System.Drawing.Point(280, 30)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel8.Size = New System.Drawing.Size(146, 20)
        Me.UltraLabel8.TabIndex = 463
        Me.UltraLabel8.Tag = ""
        Me.UltraLabel8.Text = "Za MJ (s DPH) :"
        '
        'lblMena8
        '
        Appearance10.TextHAlignAsString = "Left"
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblMena8.Appearance = Appearance10
        Me.lblMena8.AutoTranslate = True
        Me.lblMena8.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena8.Location = New System.Drawing.Point(520, 51)
        Me.lblMena8.Name = "lblMena8"
        Me.lblMena8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena8.Size = New System.Drawing.Size(38, 18)
        Me.lblMena8.TabIndex = 461
        Me.lblMena8.Text = "---"
        '
        'Label16
        '
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.Label16.Appearance = Appearance11
        Me.Label16.AutoTranslate = True
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(4, 51)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(156, 20)
        Me.Label16.TabIndex = 438
        Me.Label16.Tag = "<LS:475#>"
        Me.Label16.Text = "Cena celkem bez DPH :"
        '
        'Label17
        '
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.Label17.Appearance = Appearance13
        Me.Label17.AutoTranslate = True
        Me.Label17.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(4, 30)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(156, 20)
        Me.Label17.TabIndex = 437
        Me.Label17.Tag = "<LS:474#>"
        Me.Label17.Text = "Cena za MJ bez DPH :"
        '
        'nm_Celkem_PoSleve_sDPH
        '
        Me.nm_Celkem_PoSleve_sDPH.AcceptNegative = True
        Me.nm_Celkem_PoSleve_sDPH.AutoRound = True
        Me.nm_Celkem_PoSleve_sDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Celkem_PoSleve_sDPH.FormatString = "# ### ##0.00"
        Me.nm_Celkem_PoSleve_sDPH.IsCurrencyEditor = True
        Me.nm_Celkem_PoSleve_sDPH.Location = New System.Drawing.Point(430, 136)
        Me.nm_Celkem_PoSleve_sDPH.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_Celkem_PoSleve_sDPH.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_Celkem_PoSleve_sDPH.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Celkem_PoSleve_sDPH.Name = "nm_Celkem_PoSleve_sDPH"
        Me.nm_Celkem_PoSleve_sDPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_Celkem_PoSleve_sDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Celkem_PoSleve_sDPH.ReadOnly = True
        Me.nm_Celkem_PoSleve_sDPH.Size = New System.Drawing.Size(88, 19)
        Me.nm_Celkem_PoSleve_sDPH.TabIndex = 506
        Me.nm_Celkem_PoSleve_sDPH.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nm_Celkem_PoSleve_sDPH.TabStop = False
        '
        'UltraLabel10
        '
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance14
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel10.Location = New System.Drawing.Point(280, 51)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel10.Size = New System.Drawing.Size(146, 19)
        Me.UltraLabel10.TabIndex = 460
        Me.UltraLabel10.Tag = ""
        Me.UltraLabel10.Text = "Celkem (s DPH) :"
        '
        'lblMena2
        '
        Appearance15.TextHAlignAsString = "Left"
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblMena2.Appearance = Appearance15
        Me.lblMena2.AutoTranslate = True
        Me.lblMena2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena2.Location = New System.Drawing.Point(246, 53)
        Me.lblMena2.Name = "lblMena2"
        Me.lblMena2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena2.Size = New System.Drawing.Size(38, 18)
        Me.lblMena2.TabIndex = 443
        Me.lblMena2.Text = "---"
        '
        'nm_Celkem_PredSlevou_BezDPH
        '
        Me.nm_Celkem_PredSlevou_BezDPH.AcceptNegative = True
        Me.nm_Celkem_PredSlevou_BezDPH.AlwaysInEditMode = True
        Me.nm_Celkem_PredSlevou_BezDPH.AutoRound = True
        Me.nm_Celkem_PredSlevou_BezDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Celkem_PredSlevou_BezDPH.FormatString = "# ### ##0.00"
        Me.nm_Celkem_PredSlevou_BezDPH.IsCurrencyEditor = True
        Me.nm_Celkem_PredSlevou_BezDPH.Location = New System.Drawing.Point(162, 51)
        Me.nm_Celkem_PredSlevou_BezDPH.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_Celkem_PredSlevou_BezDPH.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_Celkem_PredSlevou_BezDPH.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Celkem_PredSlevou_BezDPH.Name = "nm_Celkem_PredSlevou_BezDPH"
        Me.nm_Celkem_PredSlevou_BezDPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_Celkem_PredSlevou_BezDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Celkem_PredSlevou_BezDPH.Size = New System.Drawing.Size(82, 19)
        Me.nm_Celkem_PredSlevou_BezDPH.TabIndex = 1
        Me.nm_Celkem_PredSlevou_BezDPH.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'Label4
        '
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = Appearance16
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(280, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(146, 19)
        Me.Label4.TabIndex = 450
        Me.Label4.Tag = "<LS:484#>"
        Me.Label4.Text = "Celkem po slevě (s DPH) :"
        '
        'nm_Celkem_PredSlevou_sDPH
        '
        Me.nm_Celkem_PredSlevou_sDPH.AcceptNegative = True
        Me.nm_Celkem_PredSlevou_sDPH.AutoRound = True
        Me.nm_Celkem_PredSlevou_sDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Celkem_PredSlevou_sDPH.FormatString = "# ### ##0.00"
        Me.nm_Celkem_PredSlevou_sDPH.IsCurrencyEditor = True
        Me.nm_Celkem_PredSlevou_sDPH.Location = New System.Drawing.Point(430, 51)
        Me.nm_Celkem_PredSlevou_sDPH.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_Celkem_PredSlevou_sDPH.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_Celkem_PredSlevou_sDPH.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Celkem_PredSlevou_sDPH.Name = "nm_Celkem_PredSlevou_sDPH"
        Me.nm_Celkem_PredSlevou_sDPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_Celkem_PredSlevou_sDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Celkem_PredSlevou_sDPH.ReadOnly = True
        Me.nm_Celkem_PredSlevou_sDPH.Size = New System.Drawing.Size(88, 19)
        Me.nm_Celkem_PredSlevou_sDPH.TabIndex = 504
        Me.nm_Celkem_PredSlevou_sDPH.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nm_Celkem_PredSlevou_sDPH.TabStop = False
        '
        'lblMena5
        '
        Appearance17.TextHAlignAsString = "Left"
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblMena5.Appearance = Appearance17
        Me.lblMena5.AutoTranslate = True
        Me.lblMena5.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena5.Location = New System.Drawing.Point(246, 137)
        Me.lblMena5.Name = "lblMena5"
        Me.lblMena5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena5.Size = New System.Drawing.Size(38, 18)
        Me.lblMena5.TabIndex = 446
        Me.lblMena5.Text = "---"
        '
        'lblMena6
        '
        Appearance18.TextHAlignAsString = "Left"
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblMena6.Appearance = Appearance18
        Me.lblMena6.AutoTranslate = True
        Me.lblMena6.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena6.Location = New System.Drawing.Point(520, 136)
        Me.lblMena6.Name = "lblMena6"
        Me.lblMena6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena6.Size = New System.Drawing.Size(38, 18)
        Me.lblMena6.TabIndex = 451
        Me.lblMena6.Text = "---"
        '
        'nm_MJ_PoSleve_sDPH
        '
        Me.nm_MJ_PoSleve_sDPH.AcceptNegative = True
        Me.nm_MJ_PoSleve_sDPH.AutoRound = True
        Me.nm_MJ_PoSleve_sDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_MJ_PoSleve_sDPH.FormatString = "# ### ##0.00"
        Me.nm_MJ_PoSleve_sDPH.IsCurrencyEditor = True
        Me.nm_MJ_PoSleve_sDPH.Location = New System.Drawing.Point(430, 115)
        Me.nm_MJ_PoSleve_sDPH.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_MJ_PoSleve_sDPH.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_MJ_PoSleve_sDPH.MaskInput = "-nnnnnnnn.nn"
        Me.nm_MJ_PoSleve_sDPH.Name = "nm_MJ_PoSleve_sDPH"
        Me.nm_MJ_PoSleve_sDPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_MJ_PoSleve_sDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_MJ_PoSleve_sDPH.Size = New System.Drawing.Size(88, 19)
        Me.nm_MJ_PoSleve_sDPH.TabIndex = 505
        Me.nm_MJ_PoSleve_sDPH.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nm_MJ_PoSleve_sDPH.TabStop = False
        '
        'lblMena3
        '
        Appearance19.TextHAlignAsString = "Left"
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblMena3.Appearance = Appearance19
        Me.lblMena3.AutoTranslate = True
        Me.lblMena3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena3.Location = New System.Drawing.Point(246, 95)
        Me.lblMena3.Name = "lblMena3"
        Me.lblMena3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena3.Size = New System.Drawing.Size(38, 18)
        Me.lblMena3.TabIndex = 445
        Me.lblMena3.Text = "---"
        '
        'nm_MJ_PredSlevou_BezDPH
        '
        Me.nm_MJ_PredSlevou_BezDPH.AcceptNegative = True
        Me.nm_MJ_PredSlevou_BezDPH.AlwaysInEditMode = True
        Me.nm_MJ_PredSlevou_BezDPH.AutoRound = True
        Me.nm_MJ_PredSlevou_BezDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_MJ_PredSlevou_BezDPH.FormatString = "# ### ##0.00"
        Me.nm_MJ_PredSlevou_BezDPH.IsCurrencyEditor = True
        Me.nm_MJ_PredSlevou_BezDPH.Location = New System.Drawing.Point(162, 30)
        Me.nm_MJ_PredSlevou_BezDPH.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_MJ_PredSlevou_BezDPH.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_MJ_PredSlevou_BezDPH.MaskInput = "-nnnnnnnn.nn"
        Me.nm_MJ_PredSlevou_BezDPH.Name = "nm_MJ_PredSlevou_BezDPH"
        Me.nm_MJ_PredSlevou_BezDPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_MJ_PredSlevou_BezDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_MJ_PredSlevou_BezDPH.Size = New System.Drawing.Size(82, 19)
        Me.nm_MJ_PredSlevou_BezDPH.TabIndex = 0
        Me.nm_MJ_PredSlevou_BezDPH.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'Label1
        '
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance20
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(4, 114)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(156, 20)
        Me.Label1.TabIndex = 452
        Me.Label1.Tag = "<LS:478#>"
        Me.Label1.Text = "Cena za MJ po slevě :"
        '
        'lblMena7
        '
        Appearance21.TextHAlignAsString = "Left"
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblMena7.Appearance = Appearance21
        Me.lblMena7.AutoTranslate = True
        Me.lblMena7.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena7.Location = New System.Drawing.Point(520, 117)
        Me.lblMena7.Name = "lblMena7"
        Me.lblMena7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena7.Size = New System.Drawing.Size(38, 18)
        Me.lblMena7.TabIndex = 458
        Me.lblMena7.Text = "---"
        '
        'lblMena4
        '
        Appearance22.TextHAlignAsString = "Left"
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblMena4.Appearance = Appearance22
        Me.lblMena4.AutoTranslate = True
        Me.lblMena4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena4.Location = New System.Drawing.Point(246, 116)
        Me.lblMena4.Name = "lblMena4"
        Me.lblMena4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena4.Size = New System.Drawing.Size(38, 18)
        Me.lblMena4.TabIndex = 453
        Me.lblMena4.Text = "---"
        '
        'UltraLabel5
        '
        Appearance24.TextHAlignAsString = "Right"
        Appearance24.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance24
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel5.Location = New System.Drawing.Point(177, 33)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel5.Size = New System.Drawing.Size(10, 10)
        Me.UltraLabel5.TabIndex = 457
        Me.UltraLabel5.Tag = "<LS:483#>"
        Me.UltraLabel5.Text = "Za MJ po slevě (s DPH) :"
        '
        'nm_MJ_PoSleve_BezDPH
        '
        Me.nm_MJ_PoSleve_BezDPH.AcceptNegative = True
        Me.nm_MJ_PoSleve_BezDPH.AlwaysInEditMode = True
        Me.nm_MJ_PoSleve_BezDPH.AutoRound = True
        Me.nm_MJ_PoSleve_BezDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_MJ_PoSleve_BezDPH.FormatString = "# ### ##0.00"
        Me.nm_MJ_PoSleve_BezDPH.IsCurrencyEditor = True
        Me.nm_MJ_PoSleve_BezDPH.Location = New System.Drawing.Point(162, 114)
        Me.nm_MJ_PoSleve_BezDPH.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_MJ_PoSleve_BezDPH.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_MJ_PoSleve_BezDPH.MaskInput = "-nnnnnnnn.nn"
        Me.nm_MJ_PoSleve_BezDPH.Name = "nm_MJ_PoSleve_BezDPH"
        Me.nm_MJ_PoSleve_BezDPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_MJ_PoSleve_BezDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_MJ_PoSleve_BezDPH.Size = New System.Drawing.Size(82, 19)
        Me.nm_MJ_PoSleve_BezDPH.TabIndex = 4
        Me.nm_MJ_PoSleve_BezDPH.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'nmeSlevaCastka
        '
        Me.nmeSlevaCastka.AcceptNegative = True
        Me.nmeSlevaCastka.AlwaysInEditMode = True
        Me.nmeSlevaCastka.AutoRound = True
        Me.nmeSlevaCastka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeSlevaCastka.FormatString = "# ### ##0.00"
        Me.nmeSlevaCastka.IsCurrencyEditor = False
        Me.nmeSlevaCastka.Location = New System.Drawing.Point(162, 93)
        Me.nmeSlevaCastka.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeSlevaCastka.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeSlevaCastka.MaskInput = "-nnnnnnnn.nn"
        Me.nmeSlevaCastka.Name = "nmeSlevaCastka"
        Me.nmeSlevaCastka.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmeSlevaCastka.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeSlevaCastka.Size = New System.Drawing.Size(82, 19)
        Me.nmeSlevaCastka.TabIndex = 3
        Me.nmeSlevaCastka.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'nm_Celkem_PoSleve_BezDPH
        '
        Me.nm_Celkem_PoSleve_BezDPH.AcceptNegative = True
        Me.nm_Celkem_PoSleve_BezDPH.AlwaysInEditMode = True
        Me.nm_Celkem_PoSleve_BezDPH.AutoRound = True
        Me.nm_Celkem_PoSleve_BezDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Celkem_PoSleve_BezDPH.FormatString = "# ### ##0.00"
        Me.nm_Celkem_PoSleve_BezDPH.IsCurrencyEditor = True
        Me.nm_Celkem_PoSleve_BezDPH.Location = New System.Drawing.Point(162, 135)
        Me.nm_Celkem_PoSleve_BezDPH.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_Celkem_PoSleve_BezDPH.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_Celkem_PoSleve_BezDPH.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Celkem_PoSleve_BezDPH.Name = "nm_Celkem_PoSleve_BezDPH"
        Me.nm_Celkem_PoSleve_BezDPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_Celkem_PoSleve_BezDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Celkem_PoSleve_BezDPH.Size = New System.Drawing.Size(82, 19)
        Me.nm_Celkem_PoSleve_BezDPH.TabIndex = 5
        Me.nm_Celkem_PoSleve_BezDPH.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'Label12
        '
        Appearance23.TextHAlignAsString = "Right"
        Appearance23.TextVAlignAsString = "Middle"
        Me.Label12.Appearance = Appearance23
        Me.Label12.AutoTranslate = True
        Me.Label12.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(4, 135)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(156, 20)
        Me.Label12.TabIndex = 441
        Me.Label12.Tag = "<LS:479#>"
        Me.Label12.Text = "Cena celkem po slevě :"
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
        Me.Controls.Add(Me.Panel1)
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
        CType(Me.cboSazbaDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMJednotky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.nmeMnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmDPHProcenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeSlevaProc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_MJ_PredSlevou_sDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Celkem_PoSleve_sDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Celkem_PredSlevou_BezDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Celkem_PredSlevou_sDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_MJ_PoSleve_sDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_MJ_PredSlevou_BezDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_MJ_PoSleve_BezDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeSlevaCastka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Celkem_PoSleve_BezDPH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents nm_MJ_PredSlevou_sDPH As Ixleza.Controls.INumericEditor
    Public WithEvents lblMena9 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Public WithEvents lblMena8 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Public WithEvents nm_Celkem_PredSlevou_sDPH As Ixleza.Controls.INumericEditor
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Public WithEvents nmDPHProcenta As Ixleza.Controls.INumericEditor
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Public WithEvents Label6 As Ixleza.Controls.ILabel
    Public WithEvents lblMena2 As Ixleza.Controls.ILabel
    Public WithEvents lblMena3 As Ixleza.Controls.ILabel
    Public WithEvents cboSazbaDPH As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label16 As Ixleza.Controls.ILabel
    Public WithEvents Label17 As Ixleza.Controls.ILabel
    Public WithEvents Label18 As Ixleza.Controls.ILabel
    Public WithEvents nmeMnozstvi As Ixleza.Controls.INumericEditor
    Public WithEvents cboMJednotky As Infragistics.Win.UltraWinEditors.UltraComboEditor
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
    Public WithEvents Panel1 As System.Windows.Forms.Panel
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
