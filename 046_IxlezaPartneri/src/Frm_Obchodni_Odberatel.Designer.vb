Partial Class Frm_Obchodni_Odberatel
    Inherits Ixleza.Controls.IForm

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Public WithEvents TxtStaniceUrceni As Ixleza.Controls.ITextEditor
    Public WithEvents Label7 As Ixleza.Controls.ILabel
    Public WithEvents ChkDopravaDen_3 As Ixleza.Controls.IStandardCheckBox
    Public WithEvents ChkDopravaDen_4 As Ixleza.Controls.IStandardCheckBox
    Public WithEvents ChkDopravaDen_5 As Ixleza.Controls.IStandardCheckBox
    Public WithEvents ChkDopravaDen_7 As Ixleza.Controls.IStandardCheckBox
    Public WithEvents ChkDopravaDen_1 As Ixleza.Controls.IStandardCheckBox
    Public WithEvents ChkDopravaDen_2 As Ixleza.Controls.IStandardCheckBox
    Public WithEvents ChkDopravaDen_0 As Ixleza.Controls.IStandardCheckBox
    Public WithEvents ChkDopravaDen_6 As Ixleza.Controls.IStandardCheckBox
    Public WithEvents CboDoprava_0 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents CboDoprava_1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents CboDoprava_2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents CboDoprava_3 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents CboDoprava_4 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents CboDoprava_5 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents CboDoprava_6 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents CboDoprava_7 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents CboKamDodat_0 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents CboKamDodat_1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents CboKamDodat_2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents CboKamDodat_3 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents CboKamDodat_4 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents CboKamDodat_5 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents CboKamDodat_6 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Frm_Obchodni_Odberatel_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraGroupBox1 As Ixleza.Controls.IGroupBox
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Public WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents chkGEIS_TelAvizo As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkGEIS_SMSAvizo As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkGEIS_D12 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Public WithEvents CboKamDodat_7 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private components As System.ComponentModel.IContainer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Obchodni_Odberatel))
        Me.ChkDopravaDen_3 = New Ixleza.Controls.IStandardCheckBox
        Me.ChkDopravaDen_0 = New Ixleza.Controls.IStandardCheckBox
        Me.ChkDopravaDen_4 = New Ixleza.Controls.IStandardCheckBox
        Me.CboKamDodat_2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ChkDopravaDen_5 = New Ixleza.Controls.IStandardCheckBox
        Me.CboKamDodat_1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.TxtStaniceUrceni = New Ixleza.Controls.ITextEditor
        Me.Label7 = New Ixleza.Controls.ILabel
        Me.ChkDopravaDen_7 = New Ixleza.Controls.IStandardCheckBox
        Me.CboKamDodat_4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ChkDopravaDen_1 = New Ixleza.Controls.IStandardCheckBox
        Me.CboKamDodat_7 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ChkDopravaDen_2 = New Ixleza.Controls.IStandardCheckBox
        Me.CboKamDodat_6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CboKamDodat_5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ChkDopravaDen_6 = New Ixleza.Controls.IStandardCheckBox
        Me.CboKamDodat_3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CboDoprava_0 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CboKamDodat_0 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CboDoprava_1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CboDoprava_7 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CboDoprava_2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CboDoprava_6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CboDoprava_3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CboDoprava_5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CboDoprava_4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.Frm_Obchodni_Odberatel_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraGroupBox1 = New Ixleza.Controls.IGroupBox
        Me.ILabel3 = New Ixleza.Controls.ILabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.chkGEIS_TelAvizo = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chkGEIS_SMSAvizo = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chkGEIS_D12 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        CType(Me.ChkDopravaDen_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkDopravaDen_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkDopravaDen_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboKamDodat_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkDopravaDen_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboKamDodat_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtStaniceUrceni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkDopravaDen_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboKamDodat_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkDopravaDen_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboKamDodat_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkDopravaDen_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboKamDodat_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboKamDodat_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkDopravaDen_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboKamDodat_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDoprava_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboKamDodat_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDoprava_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDoprava_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDoprava_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDoprava_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDoprava_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDoprava_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDoprava_4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frm_Obchodni_Odberatel_Fill_Panel.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.chkGEIS_TelAvizo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGEIS_SMSAvizo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGEIS_D12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ChkDopravaDen_3
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.ChkDopravaDen_3.Appearance = Appearance1
        Me.ChkDopravaDen_3.AutoTranslate = True
        Me.ChkDopravaDen_3.BackColor = System.Drawing.Color.Transparent
        Me.ChkDopravaDen_3.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkDopravaDen_3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkDopravaDen_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkDopravaDen_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ChkDopravaDen_3.Location = New System.Drawing.Point(7, 82)
        Me.ChkDopravaDen_3.Name = "ChkDopravaDen_3"
        Me.ChkDopravaDen_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkDopravaDen_3.Size = New System.Drawing.Size(72, 21)
        Me.ChkDopravaDen_3.TabIndex = 263
        Me.ChkDopravaDen_3.Tag = "<LS:586#>"
        Me.ChkDopravaDen_3.Text = "ST :"
        '
        'ChkDopravaDen_0
        '
        Appearance18.TextHAlignAsString = "Right"
        Me.ChkDopravaDen_0.Appearance = Appearance18
        Me.ChkDopravaDen_0.AutoTranslate = True
        Me.ChkDopravaDen_0.BackColor = System.Drawing.Color.Transparent
        Me.ChkDopravaDen_0.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkDopravaDen_0.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkDopravaDen_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkDopravaDen_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ChkDopravaDen_0.Location = New System.Drawing.Point(7, 14)
        Me.ChkDopravaDen_0.Name = "ChkDopravaDen_0"
        Me.ChkDopravaDen_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkDopravaDen_0.Size = New System.Drawing.Size(72, 21)
        Me.ChkDopravaDen_0.TabIndex = 258
        Me.ChkDopravaDen_0.Tag = "<LS:583#>"
        Me.ChkDopravaDen_0.Text = "Vždy :"
        '
        'ChkDopravaDen_4
        '
        Appearance22.TextHAlignAsString = "Right"
        Me.ChkDopravaDen_4.Appearance = Appearance22
        Me.ChkDopravaDen_4.AutoTranslate = True
        Me.ChkDopravaDen_4.BackColor = System.Drawing.Color.Transparent
        Me.ChkDopravaDen_4.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkDopravaDen_4.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkDopravaDen_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkDopravaDen_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ChkDopravaDen_4.Location = New System.Drawing.Point(7, 102)
        Me.ChkDopravaDen_4.Name = "ChkDopravaDen_4"
        Me.ChkDopravaDen_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkDopravaDen_4.Size = New System.Drawing.Size(72, 21)
        Me.ChkDopravaDen_4.TabIndex = 262
        Me.ChkDopravaDen_4.Tag = "<LS:587#>"
        Me.ChkDopravaDen_4.Text = "ČT :"
        '
        'CboKamDodat_2
        '
        Me.CboKamDodat_2.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.CboKamDodat_2.Appearance = Appearance12
        Me.CboKamDodat_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboKamDodat_2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CboKamDodat_2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboKamDodat_2.Location = New System.Drawing.Point(248, 60)
        Me.CboKamDodat_2.Name = "CboKamDodat_2"
        Me.CboKamDodat_2.Size = New System.Drawing.Size(418, 19)
        Me.CboKamDodat_2.TabIndex = 322
        '
        'ChkDopravaDen_5
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.ChkDopravaDen_5.Appearance = Appearance5
        Me.ChkDopravaDen_5.AutoTranslate = True
        Me.ChkDopravaDen_5.BackColor = System.Drawing.Color.Transparent
        Me.ChkDopravaDen_5.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkDopravaDen_5.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkDopravaDen_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkDopravaDen_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ChkDopravaDen_5.Location = New System.Drawing.Point(7, 124)
        Me.ChkDopravaDen_5.Name = "ChkDopravaDen_5"
        Me.ChkDopravaDen_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkDopravaDen_5.Size = New System.Drawing.Size(72, 21)
        Me.ChkDopravaDen_5.TabIndex = 261
        Me.ChkDopravaDen_5.Tag = "<LS:588#>"
        Me.ChkDopravaDen_5.Text = "PÁ :"
        '
        'CboKamDodat_1
        '
        Me.CboKamDodat_1.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Me.CboKamDodat_1.Appearance = Appearance14
        Me.CboKamDodat_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboKamDodat_1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CboKamDodat_1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboKamDodat_1.Location = New System.Drawing.Point(248, 38)
        Me.CboKamDodat_1.Name = "CboKamDodat_1"
        Me.CboKamDodat_1.Size = New System.Drawing.Size(418, 19)
        Me.CboKamDodat_1.TabIndex = 321
        '
        'TxtStaniceUrceni
        '
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Me.TxtStaniceUrceni.Appearance = Appearance24
        Me.TxtStaniceUrceni.AutoTranslate = True
        Me.TxtStaniceUrceni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtStaniceUrceni.Location = New System.Drawing.Point(200, 195)
        Me.TxtStaniceUrceni.Name = "TxtStaniceUrceni"
        Me.TxtStaniceUrceni.Size = New System.Drawing.Size(466, 19)
        Me.TxtStaniceUrceni.TabIndex = 311
        '
        'Label7
        '
        Appearance26.TextHAlignAsString = "Right"
        Me.Label7.Appearance = Appearance26
        Me.Label7.AutoTranslate = True
        Me.Label7.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(10, 198)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(184, 18)
        Me.Label7.TabIndex = 310
        Me.Label7.Tag = "<LS:591#>"
        Me.Label7.Text = "Stanice určení (ČD) :"
        '
        'ChkDopravaDen_7
        '
        Appearance27.TextHAlignAsString = "Right"
        Me.ChkDopravaDen_7.Appearance = Appearance27
        Me.ChkDopravaDen_7.AutoTranslate = True
        Me.ChkDopravaDen_7.BackColor = System.Drawing.Color.Transparent
        Me.ChkDopravaDen_7.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkDopravaDen_7.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkDopravaDen_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkDopravaDen_7.ForeColor = System.Drawing.Color.Brown
        Me.ChkDopravaDen_7.Location = New System.Drawing.Point(7, 168)
        Me.ChkDopravaDen_7.Name = "ChkDopravaDen_7"
        Me.ChkDopravaDen_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkDopravaDen_7.Size = New System.Drawing.Size(72, 21)
        Me.ChkDopravaDen_7.TabIndex = 259
        Me.ChkDopravaDen_7.Tag = "<LS:590#>"
        Me.ChkDopravaDen_7.Text = "NE :"
        '
        'CboKamDodat_4
        '
        Me.CboKamDodat_4.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.CboKamDodat_4.Appearance = Appearance2
        Me.CboKamDodat_4.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboKamDodat_4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CboKamDodat_4.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboKamDodat_4.Location = New System.Drawing.Point(248, 104)
        Me.CboKamDodat_4.Name = "CboKamDodat_4"
        Me.CboKamDodat_4.Size = New System.Drawing.Size(418, 19)
        Me.CboKamDodat_4.TabIndex = 324
        '
        'ChkDopravaDen_1
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.ChkDopravaDen_1.Appearance = Appearance4
        Me.ChkDopravaDen_1.AutoTranslate = True
        Me.ChkDopravaDen_1.BackColor = System.Drawing.Color.Transparent
        Me.ChkDopravaDen_1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkDopravaDen_1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkDopravaDen_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkDopravaDen_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ChkDopravaDen_1.Location = New System.Drawing.Point(7, 38)
        Me.ChkDopravaDen_1.Name = "ChkDopravaDen_1"
        Me.ChkDopravaDen_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkDopravaDen_1.Size = New System.Drawing.Size(72, 21)
        Me.ChkDopravaDen_1.TabIndex = 265
        Me.ChkDopravaDen_1.Tag = "<LS:584#>"
        Me.ChkDopravaDen_1.Text = "PO :"
        '
        'CboKamDodat_7
        '
        Me.CboKamDodat_7.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.CboKamDodat_7.Appearance = Appearance6
        Me.CboKamDodat_7.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboKamDodat_7.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CboKamDodat_7.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboKamDodat_7.Location = New System.Drawing.Point(248, 170)
        Me.CboKamDodat_7.Name = "CboKamDodat_7"
        Me.CboKamDodat_7.Size = New System.Drawing.Size(418, 19)
        Me.CboKamDodat_7.TabIndex = 327
        '
        'ChkDopravaDen_2
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.ChkDopravaDen_2.Appearance = Appearance3
        Me.ChkDopravaDen_2.AutoTranslate = True
        Me.ChkDopravaDen_2.BackColor = System.Drawing.Color.Transparent
        Me.ChkDopravaDen_2.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkDopravaDen_2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkDopravaDen_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkDopravaDen_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ChkDopravaDen_2.Location = New System.Drawing.Point(7, 60)
        Me.ChkDopravaDen_2.Name = "ChkDopravaDen_2"
        Me.ChkDopravaDen_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkDopravaDen_2.Size = New System.Drawing.Size(72, 21)
        Me.ChkDopravaDen_2.TabIndex = 264
        Me.ChkDopravaDen_2.Tag = "<LS:585#>"
        Me.ChkDopravaDen_2.Text = "ÚT :"
        '
        'CboKamDodat_6
        '
        Me.CboKamDodat_6.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Me.CboKamDodat_6.Appearance = Appearance8
        Me.CboKamDodat_6.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboKamDodat_6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CboKamDodat_6.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboKamDodat_6.Location = New System.Drawing.Point(248, 148)
        Me.CboKamDodat_6.Name = "CboKamDodat_6"
        Me.CboKamDodat_6.Size = New System.Drawing.Size(418, 19)
        Me.CboKamDodat_6.TabIndex = 326
        '
        'CboKamDodat_5
        '
        Me.CboKamDodat_5.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Me.CboKamDodat_5.Appearance = Appearance7
        Me.CboKamDodat_5.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboKamDodat_5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CboKamDodat_5.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboKamDodat_5.Location = New System.Drawing.Point(248, 126)
        Me.CboKamDodat_5.Name = "CboKamDodat_5"
        Me.CboKamDodat_5.Size = New System.Drawing.Size(418, 19)
        Me.CboKamDodat_5.TabIndex = 325
        '
        'ChkDopravaDen_6
        '
        Appearance25.TextHAlignAsString = "Right"
        Me.ChkDopravaDen_6.Appearance = Appearance25
        Me.ChkDopravaDen_6.AutoTranslate = True
        Me.ChkDopravaDen_6.BackColor = System.Drawing.Color.Transparent
        Me.ChkDopravaDen_6.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkDopravaDen_6.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkDopravaDen_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkDopravaDen_6.ForeColor = System.Drawing.Color.DarkGreen
        Me.ChkDopravaDen_6.Location = New System.Drawing.Point(7, 146)
        Me.ChkDopravaDen_6.Name = "ChkDopravaDen_6"
        Me.ChkDopravaDen_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkDopravaDen_6.Size = New System.Drawing.Size(72, 21)
        Me.ChkDopravaDen_6.TabIndex = 260
        Me.ChkDopravaDen_6.Tag = "<LS:589#>"
        Me.ChkDopravaDen_6.Text = "SO :"
        '
        'CboKamDodat_3
        '
        Me.CboKamDodat_3.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.CboKamDodat_3.Appearance = Appearance9
        Me.CboKamDodat_3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboKamDodat_3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CboKamDodat_3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboKamDodat_3.Location = New System.Drawing.Point(248, 82)
        Me.CboKamDodat_3.Name = "CboKamDodat_3"
        Me.CboKamDodat_3.Size = New System.Drawing.Size(418, 19)
        Me.CboKamDodat_3.TabIndex = 323
        '
        'CboDoprava_0
        '
        Me.CboDoprava_0.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.CboDoprava_0.Appearance = Appearance10
        Me.CboDoprava_0.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDoprava_0.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CboDoprava_0.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDoprava_0.Location = New System.Drawing.Point(82, 16)
        Me.CboDoprava_0.Name = "CboDoprava_0"
        Me.CboDoprava_0.Size = New System.Drawing.Size(164, 19)
        Me.CboDoprava_0.TabIndex = 312
        '
        'CboKamDodat_0
        '
        Me.CboKamDodat_0.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.CboKamDodat_0.Appearance = Appearance11
        Me.CboKamDodat_0.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboKamDodat_0.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CboKamDodat_0.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboKamDodat_0.Location = New System.Drawing.Point(248, 16)
        Me.CboKamDodat_0.Name = "CboKamDodat_0"
        Me.CboKamDodat_0.Size = New System.Drawing.Size(418, 19)
        Me.CboKamDodat_0.TabIndex = 320
        '
        'CboDoprava_1
        '
        Me.CboDoprava_1.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.CboDoprava_1.Appearance = Appearance13
        Me.CboDoprava_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDoprava_1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CboDoprava_1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDoprava_1.Location = New System.Drawing.Point(82, 38)
        Me.CboDoprava_1.Name = "CboDoprava_1"
        Me.CboDoprava_1.Size = New System.Drawing.Size(164, 19)
        Me.CboDoprava_1.TabIndex = 313
        '
        'CboDoprava_7
        '
        Me.CboDoprava_7.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Me.CboDoprava_7.Appearance = Appearance16
        Me.CboDoprava_7.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDoprava_7.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CboDoprava_7.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDoprava_7.Location = New System.Drawing.Point(82, 170)
        Me.CboDoprava_7.Name = "CboDoprava_7"
        Me.CboDoprava_7.Size = New System.Drawing.Size(164, 19)
        Me.CboDoprava_7.TabIndex = 319
        '
        'CboDoprava_2
        '
        Me.CboDoprava_2.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Me.CboDoprava_2.Appearance = Appearance17
        Me.CboDoprava_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDoprava_2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CboDoprava_2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDoprava_2.Location = New System.Drawing.Point(82, 60)
        Me.CboDoprava_2.Name = "CboDoprava_2"
        Me.CboDoprava_2.Size = New System.Drawing.Size(164, 19)
        Me.CboDoprava_2.TabIndex = 314
        '
        'CboDoprava_6
        '
        Me.CboDoprava_6.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Me.CboDoprava_6.Appearance = Appearance20
        Me.CboDoprava_6.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDoprava_6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CboDoprava_6.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDoprava_6.Location = New System.Drawing.Point(82, 148)
        Me.CboDoprava_6.Name = "CboDoprava_6"
        Me.CboDoprava_6.Size = New System.Drawing.Size(164, 19)
        Me.CboDoprava_6.TabIndex = 318
        '
        'CboDoprava_3
        '
        Me.CboDoprava_3.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Me.CboDoprava_3.Appearance = Appearance21
        Me.CboDoprava_3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDoprava_3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CboDoprava_3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDoprava_3.Location = New System.Drawing.Point(82, 82)
        Me.CboDoprava_3.Name = "CboDoprava_3"
        Me.CboDoprava_3.Size = New System.Drawing.Size(164, 19)
        Me.CboDoprava_3.TabIndex = 315
        '
        'CboDoprava_5
        '
        Me.CboDoprava_5.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.CboDoprava_5.Appearance = Appearance23
        Me.CboDoprava_5.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDoprava_5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CboDoprava_5.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDoprava_5.Location = New System.Drawing.Point(82, 126)
        Me.CboDoprava_5.Name = "CboDoprava_5"
        Me.CboDoprava_5.Size = New System.Drawing.Size(164, 19)
        Me.CboDoprava_5.TabIndex = 317
        '
        'CboDoprava_4
        '
        Me.CboDoprava_4.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Me.CboDoprava_4.Appearance = Appearance19
        Me.CboDoprava_4.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDoprava_4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CboDoprava_4.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDoprava_4.Location = New System.Drawing.Point(82, 104)
        Me.CboDoprava_4.Name = "CboDoprava_4"
        Me.CboDoprava_4.Size = New System.Drawing.Size(164, 19)
        Me.CboDoprava_4.TabIndex = 316
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(628, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 13
        Me.BtnStorno.Tag = "<LS:593#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance15
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(550, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 12
        Me.BtnOK.Tag = "<LS:592#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Frm_Obchodni_Odberatel_Fill_Panel
        '
        Me.Frm_Obchodni_Odberatel_Fill_Panel.Controls.Add(Me.UltraGroupBox1)
        Me.Frm_Obchodni_Odberatel_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frm_Obchodni_Odberatel_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Frm_Obchodni_Odberatel_Fill_Panel.Location = New System.Drawing.Point(0, 35)
        Me.Frm_Obchodni_Odberatel_Fill_Panel.Name = "Frm_Obchodni_Odberatel_Fill_Panel"
        Me.Frm_Obchodni_Odberatel_Fill_Panel.Padding = New System.Windows.Forms.Padding(5)
        Me.Frm_Obchodni_Odberatel_Fill_Panel.Size = New System.Drawing.Size(710, 321)
        Me.Frm_Obchodni_Odberatel_Fill_Panel.TabIndex = 0
        '
        'UltraGroupBox1
        '
        Appearance28.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance28.BackColor2 = System.Drawing.Color.White
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.UltraGroupBox1.Appearance = Appearance28
        Me.UltraGroupBox1.AutoTranslate = True
        Appearance29.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance29.BackColor2 = System.Drawing.Color.WhiteSmoke
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance29
        Me.UltraGroupBox1.ContentPadding.Top = 3
        Me.UltraGroupBox1.Controls.Add(Me.chkGEIS_TelAvizo)
        Me.UltraGroupBox1.Controls.Add(Me.chkGEIS_SMSAvizo)
        Me.UltraGroupBox1.Controls.Add(Me.chkGEIS_D12)
        Me.UltraGroupBox1.Controls.Add(Me.ILabel3)
        Me.UltraGroupBox1.Controls.Add(Me.ChkDopravaDen_3)
        Me.UltraGroupBox1.Controls.Add(Me.ChkDopravaDen_2)
        Me.UltraGroupBox1.Controls.Add(Me.ChkDopravaDen_0)
        Me.UltraGroupBox1.Controls.Add(Me.CboDoprava_4)
        Me.UltraGroupBox1.Controls.Add(Me.ChkDopravaDen_4)
        Me.UltraGroupBox1.Controls.Add(Me.CboDoprava_5)
        Me.UltraGroupBox1.Controls.Add(Me.CboKamDodat_2)
        Me.UltraGroupBox1.Controls.Add(Me.CboDoprava_3)
        Me.UltraGroupBox1.Controls.Add(Me.ChkDopravaDen_5)
        Me.UltraGroupBox1.Controls.Add(Me.CboDoprava_6)
        Me.UltraGroupBox1.Controls.Add(Me.CboKamDodat_1)
        Me.UltraGroupBox1.Controls.Add(Me.CboDoprava_2)
        Me.UltraGroupBox1.Controls.Add(Me.TxtStaniceUrceni)
        Me.UltraGroupBox1.Controls.Add(Me.CboDoprava_7)
        Me.UltraGroupBox1.Controls.Add(Me.Label7)
        Me.UltraGroupBox1.Controls.Add(Me.CboDoprava_1)
        Me.UltraGroupBox1.Controls.Add(Me.ChkDopravaDen_7)
        Me.UltraGroupBox1.Controls.Add(Me.CboKamDodat_0)
        Me.UltraGroupBox1.Controls.Add(Me.CboKamDodat_4)
        Me.UltraGroupBox1.Controls.Add(Me.CboDoprava_0)
        Me.UltraGroupBox1.Controls.Add(Me.ChkDopravaDen_1)
        Me.UltraGroupBox1.Controls.Add(Me.CboKamDodat_3)
        Me.UltraGroupBox1.Controls.Add(Me.CboKamDodat_7)
        Me.UltraGroupBox1.Controls.Add(Me.ChkDopravaDen_6)
        Me.UltraGroupBox1.Controls.Add(Me.CboKamDodat_5)
        Me.UltraGroupBox1.Controls.Add(Me.CboKamDodat_6)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(5, 5)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(700, 311)
        Me.UltraGroupBox1.TabIndex = 405
        '
        'ILabel3
        '
        Appearance30.TextHAlignAsString = "Right"
        Me.ILabel3.Appearance = Appearance30
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel3.Location = New System.Drawing.Point(50, 222)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel3.Size = New System.Drawing.Size(144, 18)
        Me.ILabel3.TabIndex = 328
        Me.ILabel3.Tag = ""
        Me.ILabel3.Text = "GEIS doplňkové služby :"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 356)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(710, 44)
        Me.Panel1.TabIndex = 358
        '
        'UltraLabel2
        '
        Appearance31.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance31.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel2.Appearance = Appearance31
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(710, 1)
        Me.UltraLabel2.TabIndex = 9
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 4, 28, 14, 15, 17, 253)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 4, 28, 14, 15, 17, 253)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.Classic
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = Global.Ixleza.Partneri.My.Resources.Resources.system_settings
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(710, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.CurrentMonth
        Me.ICaptionEditForm1.TabIndex = 374
        Me.ICaptionEditForm1.Text = "Nastavení dopravy"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'chkGEIS_TelAvizo
        '
        Me.chkGEIS_TelAvizo.Location = New System.Drawing.Point(200, 274)
        Me.chkGEIS_TelAvizo.Name = "chkGEIS_TelAvizo"
        Me.chkGEIS_TelAvizo.Size = New System.Drawing.Size(175, 20)
        Me.chkGEIS_TelAvizo.TabIndex = 332
        Me.chkGEIS_TelAvizo.Text = "Telefonické avízo"
        '
        'chkGEIS_SMSAvizo
        '
        Me.chkGEIS_SMSAvizo.Location = New System.Drawing.Point(200, 248)
        Me.chkGEIS_SMSAvizo.Name = "chkGEIS_SMSAvizo"
        Me.chkGEIS_SMSAvizo.Size = New System.Drawing.Size(175, 20)
        Me.chkGEIS_SMSAvizo.TabIndex = 331
        Me.chkGEIS_SMSAvizo.Text = "SMS avízo"
        '
        'chkGEIS_D12
        '
        Me.chkGEIS_D12.Location = New System.Drawing.Point(200, 222)
        Me.chkGEIS_D12.Name = "chkGEIS_D12"
        Me.chkGEIS_D12.Size = New System.Drawing.Size(175, 20)
        Me.chkGEIS_D12.TabIndex = 330
        Me.chkGEIS_D12.Text = "Doručení do 12. hodin (D12)"
        '
        'Frm_Obchodni_Odberatel
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(710, 400)
        Me.Controls.Add(Me.Frm_Obchodni_Odberatel_Fill_Panel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Obchodni_Odberatel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Doprava"
        CType(Me.ChkDopravaDen_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkDopravaDen_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkDopravaDen_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboKamDodat_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkDopravaDen_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboKamDodat_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtStaniceUrceni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkDopravaDen_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboKamDodat_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkDopravaDen_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboKamDodat_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkDopravaDen_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboKamDodat_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboKamDodat_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkDopravaDen_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboKamDodat_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDoprava_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboKamDodat_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDoprava_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDoprava_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDoprava_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDoprava_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDoprava_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDoprava_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDoprava_4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frm_Obchodni_Odberatel_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.chkGEIS_TelAvizo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGEIS_SMSAvizo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGEIS_D12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
