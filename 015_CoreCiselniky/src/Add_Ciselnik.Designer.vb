<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_Ciselnik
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_Ciselnik))
        Me.TxtZnak_7 = New Ixleza.Controls.ITextEditor()
        Me.Chk_6 = New Ixleza.Controls.IStandardCheckBox()
        Me.CboTyp_6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.TxtZnak_6 = New Ixleza.Controls.ITextEditor()
        Me.Chk_5 = New Ixleza.Controls.IStandardCheckBox()
        Me.CboTyp_5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.TxtZnak_5 = New Ixleza.Controls.ITextEditor()
        Me.Chk_4 = New Ixleza.Controls.IStandardCheckBox()
        Me.CboTyp_4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.TxtZnak_4 = New Ixleza.Controls.ITextEditor()
        Me.Chk_3 = New Ixleza.Controls.IStandardCheckBox()
        Me.CboTyp_3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.TxtZnak_3 = New Ixleza.Controls.ITextEditor()
        Me.Chk_2 = New Ixleza.Controls.IStandardCheckBox()
        Me.CboTyp_2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.TxtZnak_2 = New Ixleza.Controls.ITextEditor()
        Me.CboTyp_1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.TxtZnak_1 = New Ixleza.Controls.ITextEditor()
        Me.Chk_8 = New Ixleza.Controls.IStandardCheckBox()
        Me.CboTyp_8 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.TxtZnak_8 = New Ixleza.Controls.ITextEditor()
        Me.Chk_7 = New Ixleza.Controls.IStandardCheckBox()
        Me.CboTyp_7 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.TxtNazev = New System.Windows.Forms.TextBox()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.ChkHledani = New Ixleza.Controls.IStandardCheckBox()
        Me.ChkIndivRazeni = New Ixleza.Controls.IStandardCheckBox()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.CboSkupina = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.Add_Ciselnik_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        CType(Me.TxtZnak_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chk_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTyp_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtZnak_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chk_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTyp_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtZnak_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chk_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTyp_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtZnak_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chk_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTyp_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtZnak_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chk_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTyp_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtZnak_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTyp_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtZnak_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chk_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTyp_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtZnak_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chk_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTyp_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkHledani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkIndivRazeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Add_Ciselnik_Fill_Panel.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtZnak_7
        '
        Me.TxtZnak_7.AutoTranslate = True
        Me.TxtZnak_7.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtZnak_7.Location = New System.Drawing.Point(139, 227)
        Me.TxtZnak_7.Name = "TxtZnak_7"
        Me.TxtZnak_7.Size = New System.Drawing.Size(244, 19)
        Me.TxtZnak_7.TabIndex = 126
        Me.TxtZnak_7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Chk_6
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Chk_6.Appearance = Appearance1
        Me.Chk_6.AutoTranslate = True
        Me.Chk_6.BackColor = System.Drawing.Color.Transparent
        Me.Chk_6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Chk_6.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chk_6.Location = New System.Drawing.Point(22, 207)
        Me.Chk_6.Name = "Chk_6"
        Me.Chk_6.Size = New System.Drawing.Size(114, 20)
        Me.Chk_6.TabIndex = 125
        Me.Chk_6.Tag = "<LS:12#>"
        Me.Chk_6.Text = "Sloupec 6"
        '
        'CboTyp_6
        '
        Me.CboTyp_6.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboTyp_6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CboTyp_6.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTyp_6.Location = New System.Drawing.Point(385, 207)
        Me.CboTyp_6.Name = "CboTyp_6"
        Me.CboTyp_6.Size = New System.Drawing.Size(84, 19)
        Me.CboTyp_6.TabIndex = 124
        Me.CboTyp_6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtZnak_6
        '
        Me.TxtZnak_6.AutoTranslate = True
        Me.TxtZnak_6.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtZnak_6.Location = New System.Drawing.Point(139, 207)
        Me.TxtZnak_6.Name = "TxtZnak_6"
        Me.TxtZnak_6.Size = New System.Drawing.Size(244, 19)
        Me.TxtZnak_6.TabIndex = 123
        Me.TxtZnak_6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Chk_5
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Chk_5.Appearance = Appearance2
        Me.Chk_5.AutoTranslate = True
        Me.Chk_5.BackColor = System.Drawing.Color.Transparent
        Me.Chk_5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Chk_5.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chk_5.Location = New System.Drawing.Point(22, 187)
        Me.Chk_5.Name = "Chk_5"
        Me.Chk_5.Size = New System.Drawing.Size(114, 20)
        Me.Chk_5.TabIndex = 122
        Me.Chk_5.Tag = "<LS:11#>"
        Me.Chk_5.Text = "Sloupec 5"
        '
        'CboTyp_5
        '
        Me.CboTyp_5.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboTyp_5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CboTyp_5.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTyp_5.Location = New System.Drawing.Point(385, 187)
        Me.CboTyp_5.Name = "CboTyp_5"
        Me.CboTyp_5.Size = New System.Drawing.Size(84, 19)
        Me.CboTyp_5.TabIndex = 121
        Me.CboTyp_5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtZnak_5
        '
        Me.TxtZnak_5.AutoTranslate = True
        Me.TxtZnak_5.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtZnak_5.Location = New System.Drawing.Point(139, 187)
        Me.TxtZnak_5.Name = "TxtZnak_5"
        Me.TxtZnak_5.Size = New System.Drawing.Size(244, 19)
        Me.TxtZnak_5.TabIndex = 120
        Me.TxtZnak_5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Chk_4
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Chk_4.Appearance = Appearance3
        Me.Chk_4.AutoTranslate = True
        Me.Chk_4.BackColor = System.Drawing.Color.Transparent
        Me.Chk_4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Chk_4.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chk_4.Location = New System.Drawing.Point(22, 167)
        Me.Chk_4.Name = "Chk_4"
        Me.Chk_4.Size = New System.Drawing.Size(114, 20)
        Me.Chk_4.TabIndex = 119
        Me.Chk_4.Tag = "<LS:10#>"
        Me.Chk_4.Text = "Sloupec 4"
        '
        'CboTyp_4
        '
        Me.CboTyp_4.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboTyp_4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CboTyp_4.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTyp_4.Location = New System.Drawing.Point(385, 167)
        Me.CboTyp_4.Name = "CboTyp_4"
        Me.CboTyp_4.Size = New System.Drawing.Size(84, 19)
        Me.CboTyp_4.TabIndex = 118
        Me.CboTyp_4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtZnak_4
        '
        Me.TxtZnak_4.AutoTranslate = True
        Me.TxtZnak_4.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtZnak_4.Location = New System.Drawing.Point(139, 167)
        Me.TxtZnak_4.Name = "TxtZnak_4"
        Me.TxtZnak_4.Size = New System.Drawing.Size(244, 19)
        Me.TxtZnak_4.TabIndex = 117
        Me.TxtZnak_4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Chk_3
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Chk_3.Appearance = Appearance4
        Me.Chk_3.AutoTranslate = True
        Me.Chk_3.BackColor = System.Drawing.Color.Transparent
        Me.Chk_3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Chk_3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chk_3.Location = New System.Drawing.Point(22, 147)
        Me.Chk_3.Name = "Chk_3"
        Me.Chk_3.Size = New System.Drawing.Size(114, 20)
        Me.Chk_3.TabIndex = 116
        Me.Chk_3.Tag = "<LS:9#>"
        Me.Chk_3.Text = "Sloupec 3"
        '
        'CboTyp_3
        '
        Me.CboTyp_3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboTyp_3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CboTyp_3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTyp_3.Location = New System.Drawing.Point(385, 147)
        Me.CboTyp_3.Name = "CboTyp_3"
        Me.CboTyp_3.Size = New System.Drawing.Size(84, 19)
        Me.CboTyp_3.TabIndex = 115
        Me.CboTyp_3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtZnak_3
        '
        Me.TxtZnak_3.AutoTranslate = True
        Me.TxtZnak_3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtZnak_3.Location = New System.Drawing.Point(139, 147)
        Me.TxtZnak_3.Name = "TxtZnak_3"
        Me.TxtZnak_3.Size = New System.Drawing.Size(244, 19)
        Me.TxtZnak_3.TabIndex = 114
        Me.TxtZnak_3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Chk_2
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Chk_2.Appearance = Appearance5
        Me.Chk_2.AutoTranslate = True
        Me.Chk_2.BackColor = System.Drawing.Color.Transparent
        Me.Chk_2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Chk_2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chk_2.Location = New System.Drawing.Point(22, 126)
        Me.Chk_2.Name = "Chk_2"
        Me.Chk_2.Size = New System.Drawing.Size(114, 20)
        Me.Chk_2.TabIndex = 113
        Me.Chk_2.Tag = "<LS:8#>"
        Me.Chk_2.Text = "Sloupec 2"
        '
        'CboTyp_2
        '
        Me.CboTyp_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboTyp_2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CboTyp_2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTyp_2.Location = New System.Drawing.Point(385, 127)
        Me.CboTyp_2.Name = "CboTyp_2"
        Me.CboTyp_2.Size = New System.Drawing.Size(84, 19)
        Me.CboTyp_2.TabIndex = 112
        Me.CboTyp_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtZnak_2
        '
        Me.TxtZnak_2.AutoTranslate = True
        Me.TxtZnak_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtZnak_2.Location = New System.Drawing.Point(139, 127)
        Me.TxtZnak_2.Name = "TxtZnak_2"
        Me.TxtZnak_2.Size = New System.Drawing.Size(244, 19)
        Me.TxtZnak_2.TabIndex = 111
        Me.TxtZnak_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboTyp_1
        '
        Me.CboTyp_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboTyp_1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CboTyp_1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTyp_1.Location = New System.Drawing.Point(385, 107)
        Me.CboTyp_1.Name = "CboTyp_1"
        Me.CboTyp_1.Size = New System.Drawing.Size(84, 19)
        Me.CboTyp_1.TabIndex = 109
        Me.CboTyp_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtZnak_1
        '
        Me.TxtZnak_1.AutoTranslate = True
        Me.TxtZnak_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtZnak_1.Location = New System.Drawing.Point(139, 107)
        Me.TxtZnak_1.Name = "TxtZnak_1"
        Me.TxtZnak_1.Size = New System.Drawing.Size(244, 19)
        Me.TxtZnak_1.TabIndex = 108
        Me.TxtZnak_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Chk_8
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Chk_8.Appearance = Appearance6
        Me.Chk_8.AutoTranslate = True
        Me.Chk_8.BackColor = System.Drawing.Color.Transparent
        Me.Chk_8.BackColorInternal = System.Drawing.Color.Transparent
        Me.Chk_8.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chk_8.Location = New System.Drawing.Point(22, 247)
        Me.Chk_8.Name = "Chk_8"
        Me.Chk_8.Size = New System.Drawing.Size(114, 20)
        Me.Chk_8.TabIndex = 131
        Me.Chk_8.Tag = "<LS:14#>"
        Me.Chk_8.Text = "Sloupec 8"
        '
        'CboTyp_8
        '
        Me.CboTyp_8.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboTyp_8.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CboTyp_8.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTyp_8.Location = New System.Drawing.Point(385, 247)
        Me.CboTyp_8.Name = "CboTyp_8"
        Me.CboTyp_8.Size = New System.Drawing.Size(84, 19)
        Me.CboTyp_8.TabIndex = 130
        Me.CboTyp_8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtZnak_8
        '
        Me.TxtZnak_8.AutoTranslate = True
        Me.TxtZnak_8.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtZnak_8.Location = New System.Drawing.Point(139, 247)
        Me.TxtZnak_8.Name = "TxtZnak_8"
        Me.TxtZnak_8.Size = New System.Drawing.Size(244, 19)
        Me.TxtZnak_8.TabIndex = 129
        Me.TxtZnak_8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Chk_7
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.Chk_7.Appearance = Appearance7
        Me.Chk_7.AutoTranslate = True
        Me.Chk_7.BackColor = System.Drawing.Color.Transparent
        Me.Chk_7.BackColorInternal = System.Drawing.Color.Transparent
        Me.Chk_7.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chk_7.Location = New System.Drawing.Point(22, 227)
        Me.Chk_7.Name = "Chk_7"
        Me.Chk_7.Size = New System.Drawing.Size(114, 20)
        Me.Chk_7.TabIndex = 128
        Me.Chk_7.Tag = "<LS:13#>"
        Me.Chk_7.Text = "Sloupec 7"
        '
        'CboTyp_7
        '
        Me.CboTyp_7.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboTyp_7.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CboTyp_7.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTyp_7.Location = New System.Drawing.Point(385, 227)
        Me.CboTyp_7.Name = "CboTyp_7"
        Me.CboTyp_7.Size = New System.Drawing.Size(84, 19)
        Me.CboTyp_7.TabIndex = 127
        Me.CboTyp_7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtNazev
        '
        Me.TxtNazev.Location = New System.Drawing.Point(139, 17)
        Me.TxtNazev.Name = "TxtNazev"
        Me.TxtNazev.Size = New System.Drawing.Size(332, 20)
        Me.InboxControlStyler1.SetStyleSettings(Me.TxtNazev, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.TxtNazev.TabIndex = 109
        '
        'Label1
        '
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance8.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance8
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(19, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(118, 18)
        Me.Label1.TabIndex = 108
        Me.Label1.Tag = "<LS:4#>"
        Me.Label1.Text = "Název číselníku :"
        '
        'ChkHledani
        '
        Me.ChkHledani.AutoTranslate = True
        Me.ChkHledani.BackColor = System.Drawing.Color.Transparent
        Me.ChkHledani.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkHledani.Location = New System.Drawing.Point(139, 65)
        Me.ChkHledani.Name = "ChkHledani"
        Me.ChkHledani.Size = New System.Drawing.Size(246, 16)
        Me.ChkHledani.TabIndex = 135
        Me.ChkHledani.Tag = "<LS:6#>"
        Me.ChkHledani.Text = "Zobrazit v číselníku panel hledání"
        '
        'ChkIndivRazeni
        '
        Me.ChkIndivRazeni.AutoTranslate = True
        Me.ChkIndivRazeni.BackColor = System.Drawing.Color.Transparent
        Me.ChkIndivRazeni.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkIndivRazeni.Location = New System.Drawing.Point(139, 85)
        Me.ChkIndivRazeni.Name = "ChkIndivRazeni"
        Me.ChkIndivRazeni.Size = New System.Drawing.Size(246, 16)
        Me.ChkIndivRazeni.TabIndex = 137
        Me.ChkIndivRazeni.Tag = "<LS:7#>"
        Me.ChkIndivRazeni.Text = "Povolit individuální řazení"
        '
        'Label3
        '
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance9.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance9
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(19, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(118, 18)
        Me.Label3.TabIndex = 112
        Me.Label3.Tag = "<LS:5#>"
        Me.Label3.Text = "Skupina :"
        '
        'CboSkupina
        '
        Me.CboSkupina.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboSkupina.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CboSkupina.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboSkupina.Location = New System.Drawing.Point(139, 39)
        Me.CboSkupina.Name = "CboSkupina"
        Me.CboSkupina.Size = New System.Drawing.Size(332, 19)
        Me.CboSkupina.TabIndex = 110
        Me.CboSkupina.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(409, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 71
        Me.BtnStorno.Tag = "<LS:16#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance10
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(332, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 70
        Me.BtnOK.Tag = "<LS:15#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Add_Ciselnik_Fill_Panel
        '
        Me.Add_Ciselnik_Fill_Panel.Controls.Add(Me.TxtZnak_7)
        Me.Add_Ciselnik_Fill_Panel.Controls.Add(Me.TxtNazev)
        Me.Add_Ciselnik_Fill_Panel.Controls.Add(Me.Chk_6)
        Me.Add_Ciselnik_Fill_Panel.Controls.Add(Me.Label1)
        Me.Add_Ciselnik_Fill_Panel.Controls.Add(Me.CboTyp_6)
        Me.Add_Ciselnik_Fill_Panel.Controls.Add(Me.ChkHledani)
        Me.Add_Ciselnik_Fill_Panel.Controls.Add(Me.TxtZnak_6)
        Me.Add_Ciselnik_Fill_Panel.Controls.Add(Me.Chk_5)
        Me.Add_Ciselnik_Fill_Panel.Controls.Add(Me.ChkIndivRazeni)
        Me.Add_Ciselnik_Fill_Panel.Controls.Add(Me.CboTyp_5)
        Me.Add_Ciselnik_Fill_Panel.Controls.Add(Me.CboSkupina)
        Me.Add_Ciselnik_Fill_Panel.Controls.Add(Me.TxtZnak_5)
        Me.Add_Ciselnik_Fill_Panel.Controls.Add(Me.Label3)
        Me.Add_Ciselnik_Fill_Panel.Controls.Add(Me.Chk_4)
        Me.Add_Ciselnik_Fill_Panel.Controls.Add(Me.TxtZnak_1)
        Me.Add_Ciselnik_Fill_Panel.Controls.Add(Me.CboTyp_4)
        Me.Add_Ciselnik_Fill_Panel.Controls.Add(Me.CboTyp_7)
        Me.Add_Ciselnik_Fill_Panel.Controls.Add(Me.TxtZnak_4)
        Me.Add_Ciselnik_Fill_Panel.Controls.Add(Me.Chk_7)
        Me.Add_Ciselnik_Fill_Panel.Controls.Add(Me.Chk_3)
        Me.Add_Ciselnik_Fill_Panel.Controls.Add(Me.TxtZnak_8)
        Me.Add_Ciselnik_Fill_Panel.Controls.Add(Me.CboTyp_3)
        Me.Add_Ciselnik_Fill_Panel.Controls.Add(Me.CboTyp_8)
        Me.Add_Ciselnik_Fill_Panel.Controls.Add(Me.TxtZnak_3)
        Me.Add_Ciselnik_Fill_Panel.Controls.Add(Me.Chk_8)
        Me.Add_Ciselnik_Fill_Panel.Controls.Add(Me.Chk_2)
        Me.Add_Ciselnik_Fill_Panel.Controls.Add(Me.CboTyp_1)
        Me.Add_Ciselnik_Fill_Panel.Controls.Add(Me.CboTyp_2)
        Me.Add_Ciselnik_Fill_Panel.Controls.Add(Me.TxtZnak_2)
        Me.Add_Ciselnik_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Ciselnik_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_Ciselnik_Fill_Panel.Location = New System.Drawing.Point(0, 35)
        Me.Add_Ciselnik_Fill_Panel.Name = "Add_Ciselnik_Fill_Panel"
        Me.Add_Ciselnik_Fill_Panel.Size = New System.Drawing.Size(489, 293)
        Me.InboxControlStyler1.SetStyleSettings(Me.Add_Ciselnik_Fill_Panel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Add_Ciselnik_Fill_Panel.TabIndex = 0
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 328)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(489, 44)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel6, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel6.TabIndex = 430
        '
        'UltraLabel7
        '
        Appearance11.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance11.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance11
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(489, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDIPlus
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2015, 10, 19, 0, 0, 0, 0)
        Me.IFormMainBar1.DateTo = New Date(2015, 10, 19, 0, 0, 0, 0)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.Contains
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.FilterDateFrom = True
        Me.IFormMainBar1.FilterDateTo = True
        Me.IFormMainBar1.Image = Nothing
        Me.IFormMainBar1.ImageSize = New System.Drawing.Size(32, 32)
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.MainToolbar = Nothing
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.IFormMainBar1.SearchText = ""
        Me.IFormMainBar1.Size = New System.Drawing.Size(489, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.LastDay
        Me.InboxControlStyler1.SetStyleSettings(Me.IFormMainBar1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.IFormMainBar1.TabIndex = 431
        Me.IFormMainBar1.Text = "Číselník"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'Add_Ciselnik
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(489, 372)
        Me.Controls.Add(Me.Add_Ciselnik_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Add_Ciselnik"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Tag = "<LS:1#>"
        Me.Text = "Číselník"
        CType(Me.TxtZnak_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chk_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTyp_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtZnak_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chk_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTyp_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtZnak_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chk_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTyp_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtZnak_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chk_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTyp_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtZnak_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chk_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTyp_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtZnak_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTyp_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtZnak_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chk_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTyp_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtZnak_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chk_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTyp_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkHledani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkIndivRazeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Add_Ciselnik_Fill_Panel.ResumeLayout(False)
        Me.Add_Ciselnik_Fill_Panel.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents CboSkupina As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtNazev As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Chk_8 As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents CboTyp_8 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtZnak_8 As Ixleza.Controls.ITextEditor
    Friend WithEvents Chk_7 As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents CboTyp_7 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtZnak_7 As Ixleza.Controls.ITextEditor
    Friend WithEvents Chk_6 As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents CboTyp_6 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtZnak_6 As Ixleza.Controls.ITextEditor
    Friend WithEvents Chk_5 As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents CboTyp_5 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtZnak_5 As Ixleza.Controls.ITextEditor
    Friend WithEvents Chk_4 As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents CboTyp_4 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtZnak_4 As Ixleza.Controls.ITextEditor
    Friend WithEvents Chk_3 As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents CboTyp_3 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtZnak_3 As Ixleza.Controls.ITextEditor
    Friend WithEvents Chk_2 As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents CboTyp_2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtZnak_2 As Ixleza.Controls.ITextEditor
    Friend WithEvents CboTyp_1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtZnak_1 As Ixleza.Controls.ITextEditor
    Friend WithEvents ChkIndivRazeni As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ChkHledani As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents Add_Ciselnik_Fill_Panel As System.Windows.Forms.Panel
End Class
